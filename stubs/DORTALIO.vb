' Stand-in for the maker's DORTALIO library: the list of POS types.
Namespace DORTALIO

Public Class PSPosTypeComboBox
    Inherits SharedLibrary.SLComboList

    Public Sub New()
        MyBase.New("PSPosType")
    End Sub
End Class

End Namespace
