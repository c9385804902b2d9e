' Stand-in for the maker's TalsaLia library: its form, text box and label are MNCommonLibrary's
' under other names.
Namespace TalsaLia

' A form whose data binder, the navigator bar at its foot, reads its rows when the form loads.
Public Class LannoTor
    Inherits MNCommonLibrary.MNForm

    Protected gDataBinder As New SharedLibrary.SLDataBinder

    Public Sub New()
        Controls.Add(gDataBinder)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        gDataBinder.Fill(0)
        MyBase.OnLoad(e)
    End Sub
End Class

Public Class NorbeTra
    Inherits MNCommonLibrary.MNTextBox

    Public ReadOnly Binding As New SharedLibrary.SLDataBindingBase With {.Control = Me}
End Class

Public Class BrideTix
    Inherits MNCommonLibrary.MNControlLabel
End Class

End Namespace
