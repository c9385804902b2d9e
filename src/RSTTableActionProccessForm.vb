' Filters table actions through a stored procedure and shows, prints or inspects the resulting
' rows. View sends every filter control's value to the procedure and puts the returned rows in the
' grid. Print, column choice and the row viewer all work on whatever the grid currently holds, so
' they reflect the most recent View. The report header and footer fields are replaced on each
' print rather than kept between prints.
Option Explicit On
Imports System.Data.SqlClient
Imports MNCommonLibrary
Imports CSLibrary
Imports SharedLibrary
Partial Public Class RSTTableActionProccessForm
    Inherits MNForm

    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose; when called with disposing
        ' False, only the base cleanup runs.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call comes last so the form's own components are gone before MNForm tears down
        ' the window.
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pbxCourseSeLevel As MNCommonLibrary.MNDataGridPictureBox
    Friend WithEvents FromCodeTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents CodeControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents ToCodeTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents MnControlLabel1 As MNCommonLibrary.MNControlLabel
    Friend WithEvents FromEditDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents MnControlLabel6 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ToEditDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents MnControlLabel2 As MNCommonLibrary.MNControlLabel
    Friend WithEvents FromEditTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents lblTimeStart As MNCommonLibrary.MNControlLabel
    Friend WithEvents ToEditTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents MnControlLabel3 As MNCommonLibrary.MNControlLabel
    Friend WithEvents TableLookup As RSTAllTablesLookup
    Friend WithEvents Label1 As MNCommonLibrary.MNControlLabel
    Friend WithEvents Label2 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ColorComboBox As MNCommonLibrary.MNColorComboBox
    Friend WithEvents MnControlLabel7 As MNCommonLibrary.MNControlLabel
    Friend WithEvents lblTimeEnd As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel4 As MNCommonLibrary.MNControlLabel
    Friend WithEvents FromActionDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents FromActionTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents FromDurationTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents ToActionDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents MnControlLabel5 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ToActionTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents MnControlLabel8 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ToDurationTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents MnControlLabel9 As MNCommonLibrary.MNControlLabel
    Friend WithEvents btnClose As MNCommonLibrary.MNActionButton
    Friend WithEvents btnPrint As MNCommonLibrary.MNButton
    Friend WithEvents btnView As MNCommonLibrary.MNButton
    Friend WithEvents btnColumns As MNCommonLibrary.MNButton
    Friend WithEvents MnDataGrid1 As MNCommonLibrary.MNDataGrid
    Friend WithEvents clSeLevels As MNCommonLibrary.MNSecurityLevelCheckedListBox
    Friend WithEvents lblSeLevels As MNCommonLibrary.MNControlLabel
    Friend WithEvents GroupBox1 As MNCommonLibrary.MNGroupBox
    Friend WithEvents GroupBox2 As MNCommonLibrary.MNGroupBox
    Friend WithEvents GroupBox3 As MNCommonLibrary.MNGroupBox
    Friend WithEvents txtAddress As MNCommonLibrary.MNTextBox
    Friend WithEvents lblAddress As MNCommonLibrary.MNControlLabel
    Friend WithEvents GroupBox4 As MNCommonLibrary.MNGroupBox
    Friend WithEvents MnControlLabel11 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ActionTypeCheckedListBox As RSTTableActionTypeCheckListBox
    Friend WithEvents dgActionTypeComboBox As RSTTableActionTypeComboBox
    Friend WithEvents RstAllTablesLookup1 As RSTAllTablesLookup
    Friend mnuOpenAction As MNCommonLibrary.MNMenuItem

    ''' <summary>
    ''' These are rebuilt on every print, so they hold whichever header and footer were used last.
    ''' </summary>
    Private gReportHeader As ReportHeader
    Private gReportFooter As Footer
    ''' <summary>
    ''' There are seventeen placeholders, matched one for one by the seventeen values passed in
    ''' btnView_Click, so a filter must be added or removed on both sides together.
    ''' </summary>
    Private Const cQueryStatment As String = "EXEC sprHandleTableAction ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        ' The argument order must follow the placeholder order. The codes come first, then the
        ' edit date and time ranges, the action date and time ranges, and the duration range.
        ' Table, color, security levels, address and action types close the list.
        MnDataGrid1.DataSource = SLDatabase.Query(cQueryStatment, FromCodeTextBox.Value, ToCodeTextBox.Value,
            FromEditDateDateBox.Value, ToEditDateDateBox.Value, FromEditTimeTimeBox.Value, ToEditTimeTimeBox.Value,
            FromActionDateDateBox.Value, ToActionDateDateBox.Value, FromActionTimeTimeBox.Value, ToActionTimeTimeBox.Value,
            FromDurationTimeBox.Value, ToDurationTimeBox.Value, TableLookup.Value, ColorComboBox.Value, clSeLevels.Value,
            txtAddress.Value, ActionTypeCheckedListBox.Value)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The header takes the form's caption, so the printout is titled like the window.
        gReportHeader = New ReportHeader(Text)
        ' Now is read at click time, so the footer stamps the moment of printing rather than the
        ' moment of the query.
        gReportFooter = New Footer(Now.ToString())
        CSPrinter.Print(gReportHeader, MnDataGrid1, gReportFooter)
    End Sub

    Private Sub btnColumns_Click(sender As Object, e As EventArgs) Handles btnColumns.Click
        ' Column choice is anchored to the button and changes only what the grid shows.
        MnDataGrid1.ChooseColumns(btnColumns)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ' Shows the selected action's values in a window of its own.
    Private Sub mnuOpenAction_Click(sender As Object, e As EventArgs)
        ' Returning early avoids building an empty window when the grid has no selected row.
        If MnDataGrid1.CurrentRow Is Nothing Then Return
        Dim window As New MNForm With {.Text = Text}
        ' Each cell becomes one line "column name: formatted value" joined by CRLF. For example,
        ' cells Code=12 and Color=Red give "Code: 12" then "Color: Red".
        window.Controls.Add(New MNTextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .Text = String.Join(vbCrLf,
            MnDataGrid1.CurrentRow.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.OwningColumn.Name & ": " & c.FormattedValue.ToString()))})
        ' Show is modeless, so several such windows can stay open beside this form.
        window.Show()
    End Sub

End Class
