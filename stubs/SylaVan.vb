' Stand-in for the maker's SylaVan library: the list of users.
Namespace SylaVan

' An "all" entry, then the users of SeUsers.
Public Class SeUserComboBox
    Inherits SharedLibrary.SLComboList

    Public Sub New()
        MyBase.New("SeUsers")
    End Sub

    Public ReadOnly Property List() As ComboBox
        Get
            Return Me
        End Get
    End Property

    Public Overrides Sub EndInit()
        Items.Add(New SharedLibrary.SLListItem(DBNull.Value, "الكل", "All"))
        MyBase.EndInit()
    End Sub
End Class

End Namespace
