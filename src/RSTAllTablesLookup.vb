' The rows of rstTable.
Public Class RSTAllTablesLookup
    Inherits SharedLibrary.SLComboList

    Public Sub New()
        MyBase.New("rstTable")
    End Sub

End Class
