' Form subclass that removes the first entry of the user list once loading finishes.
Imports SharedLibrary
Imports TalsaLia

Public Class RSTMobileDevice
    Inherits LannoTor

    ' Constructors

    Public Sub New()
        InitializeComponent()
    End Sub

    'Load Event

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The base load runs first, so index zero points into the list as the base left it.
        MyBase.OnLoad(e)
        '
        'Remove "all" Item
        '
        Me.cboUser.List.Items.RemoveAt(0)
    End Sub


End Class
