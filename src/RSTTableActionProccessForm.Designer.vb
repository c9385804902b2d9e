Partial Class RSTTableActionProccessForm
    Inherits MNCommonLibrary.MNForm

#Region "#Region Windows Form Designer generated code "

    Friend WithEvents imcSeLevels As MNCommonLibrary.MNImageContainer

    Friend WithEvents DGDuration As MNCommonLibrary.MNTimeBox

    Friend WithEvents MnTimeBox1 As MNCommonLibrary.MNTimeBox

    Friend WithEvents MnTimeBox2 As MNCommonLibrary.MNTimeBox

    Friend WithEvents cmActions As MNCommonLibrary.MNContextMenu
#End Region

End Class
