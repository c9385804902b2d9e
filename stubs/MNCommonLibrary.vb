' Stand-in for the maker's MNCommonLibrary: its form, boxes, labels, buttons, lists, grid and menus.
Namespace MNCommonLibrary

Public Class MNForm
    Inherits Form

    Public WriteOnly Property Caption() As SharedLibrary.DualStrings
        Set(value As SharedLibrary.DualStrings)
            Text = value.ToString()
        End Set
    End Property
End Class

Public Class MNTextBox
    Inherits TextBox

    ' The entered text, or DBNull while the box is empty.
    Public Property Value() As Object
        Get
            Return If(Text = "", DBNull.Value, Text)
        End Get
        Set(value As Object)
            Text = value.ToString()
        End Set
    End Property
End Class

' A date, entered as yyyy-mm-dd.
Public Class MNDateBox
    Inherits MNTextBox
End Class

' A time, entered as hh:mm.
Public Class MNTimeBox
    Inherits MNTextBox
End Class

Public Class MNControlLabel
    Inherits Label

    Public Control As Control

    Public WriteOnly Property Caption() As SharedLibrary.DualStrings
        Set(value As SharedLibrary.DualStrings)
            Text = value.ToString()
        End Set
    End Property
End Class

Public Class MNButton
    Inherits Button

    Public WriteOnly Property Caption() As SharedLibrary.DualStrings
        Set(value As SharedLibrary.DualStrings)
            Text = value.ToString()
        End Set
    End Property
End Class

Public Class MNActionButton
    Inherits MNButton
End Class

Public Class MNGroupBox
    Inherits GroupBox
End Class

Public Class MNColorComboBox
    Inherits ComboBox

    Public Sub New()
        Items.AddRange([Enum].GetNames(GetType(KnownColor)))
    End Sub

    Public ReadOnly Property Value() As Object
        Get
            Return If(Text = "", DBNull.Value, Text)
        End Get
    End Property
End Class

Public Class MNSecurityLevelCheckedListBox
    Inherits SharedLibrary.SLCheckedList

    Public Sub New()
        MyBase.New("SeLevels")
    End Sub
End Class

' Shows a table's rows read-only.
Public Class MNDataGrid
    Inherits DataGridView

    Public ColumnChooser As ContextMenuStrip

    Public Sub New()
        [ReadOnly] = True
        AllowUserToAddRows = False
    End Sub

    ' Lists the columns below the control, each ticked while it shows; a click shows or hides it.
    Public Sub ChooseColumns(control As Control)
        ColumnChooser = New ContextMenuStrip
        For Each column As DataGridViewColumn In Columns
            Dim item As New ToolStripMenuItem(column.HeaderText) With {.Checked = column.Visible, .CheckOnClick = True}
            AddHandler item.CheckedChanged, Sub() column.Visible = item.Checked
            ColumnChooser.Items.Add(item)
        Next
        ColumnChooser.Show(control, 0, control.Height)
    End Sub
End Class

Public Class MNDataGridPictureBox
End Class

Public Class MNImageContainer
End Class

Public Class MNContextMenu
    Inherits ContextMenu
End Class

Public Class MNMenuItem
    Inherits MenuItem

    Public WriteOnly Property Caption() As SharedLibrary.DualStrings
        Set(value As SharedLibrary.DualStrings)
            Text = value.ToString()
        End Set
    End Property
End Class

End Namespace
