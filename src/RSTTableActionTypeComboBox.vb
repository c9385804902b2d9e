' The rows of rstTableActionType.
Public Class RSTTableActionTypeComboBox
    Inherits SharedLibrary.SLComboList

    Public Sub New()
        MyBase.New("rstTableActionType")
    End Sub

End Class
