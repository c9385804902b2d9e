' The rows of rstTableActionType.
Public Class RSTTableActionTypeCheckListBox
    Inherits SharedLibrary.SLCheckedList

    Public Sub New()
        MyBase.New("rstTableActionType")
    End Sub

End Class
