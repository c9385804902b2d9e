' Stand-in for the maker's CSLibrary: a report's header and footer, and the printer, a device that is
' not here: it writes the page as text to zenderio-print.txt in the temporary folder.
Namespace CSLibrary

Public Class ReportHeader
    Public ReadOnly Text As String

    Public Sub New(text As String)
        Me.Text = text
    End Sub
End Class

Public Class Footer
    Inherits ReportHeader

    Public Sub New(text As String)
        MyBase.New(text)
    End Sub
End Class

Public Module CSPrinter
    Public ReadOnly PrintFile As String = IO.Path.GetTempPath() & "zenderio-print.txt"

    ' The grid's shown columns and rows between the header and the footer.
    Public Sub Print(header As ReportHeader, grid As DataGridView, footer As Footer)
        Dim columns = grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).ToList()
        Dim page As New List(Of String) From {header.Text, String.Join(vbTab, columns.Select(Function(c) c.HeaderText))}
        For Each row As DataGridViewRow In grid.Rows
            page.Add(String.Join(vbTab, columns.Select(Function(c) row.Cells(c.Index).FormattedValue)))
        Next
        page.Add(footer.Text)
        IO.File.WriteAllLines(PrintFile, page)
    End Sub
End Module

End Namespace
