Partial Class RSTTableActionProccessForm
    Inherits MNCommonLibrary.MNForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
        AddHandler Me.mnuOpenAction.Click, AddressOf Me.mnuOpenAction_Click
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New MNGroupBox
        Me.FromCodeTextBox = New MNTextBox
        Me.CodeControlLabel = New MNControlLabel
        Me.ToCodeTextBox = New MNTextBox
        Me.MnControlLabel1 = New MNControlLabel
        Me.FromEditDateDateBox = New MNDateBox
        Me.MnControlLabel6 = New MNControlLabel
        Me.ToEditDateDateBox = New MNDateBox
        Me.MnControlLabel2 = New MNControlLabel
        Me.FromEditTimeTimeBox = New MNTimeBox
        Me.lblTimeStart = New MNControlLabel
        Me.ToEditTimeTimeBox = New MNTimeBox
        Me.lblTimeEnd = New MNControlLabel
        Me.GroupBox2 = New MNGroupBox
        Me.FromActionDateDateBox = New MNDateBox
        Me.MnControlLabel3 = New MNControlLabel
        Me.ToActionDateDateBox = New MNDateBox
        Me.MnControlLabel5 = New MNControlLabel
        Me.FromActionTimeTimeBox = New MNTimeBox
        Me.MnControlLabel7 = New MNControlLabel
        Me.ToActionTimeTimeBox = New MNTimeBox
        Me.MnControlLabel8 = New MNControlLabel
        Me.FromDurationTimeBox = New MNTimeBox
        Me.MnControlLabel4 = New MNControlLabel
        Me.ToDurationTimeBox = New MNTimeBox
        Me.MnControlLabel9 = New MNControlLabel
        Me.GroupBox3 = New MNGroupBox
        Me.TableLookup = New RSTAllTablesLookup
        Me.Label1 = New MNControlLabel
        Me.ColorComboBox = New MNColorComboBox
        Me.Label2 = New MNControlLabel
        Me.txtAddress = New MNTextBox
        Me.lblAddress = New MNControlLabel
        Me.GroupBox4 = New MNGroupBox
        Me.clSeLevels = New MNSecurityLevelCheckedListBox
        Me.lblSeLevels = New MNControlLabel
        Me.ActionTypeCheckedListBox = New RSTTableActionTypeCheckListBox
        Me.MnControlLabel11 = New MNControlLabel
        Me.btnView = New MNButton
        Me.btnPrint = New MNButton
        Me.btnColumns = New MNButton
        Me.btnClose = New MNActionButton
        Me.MnDataGrid1 = New MNDataGrid
        Me.cmActions = New MNContextMenu
        Me.mnuOpenAction = New MNMenuItem
        CType(Me.TableLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.GroupBox1.Controls.AddRange(New Control() {Me.FromCodeTextBox, Me.ToCodeTextBox, Me.FromEditDateDateBox, Me.ToEditDateDateBox, Me.FromEditTimeTimeBox, Me.ToEditTimeTimeBox, Me.CodeControlLabel, Me.MnControlLabel1, Me.MnControlLabel6, Me.MnControlLabel2, Me.lblTimeStart, Me.lblTimeEnd})
        Me.GroupBox1.Location = New Point(8, 8)
        Me.GroupBox1.Size = New Size(360, 96)
        Me.FromCodeTextBox.Location = New Point(112, 20)
        Me.CodeControlLabel.Caption = New DualStrings("من رمز:", "From Code:")
        Me.CodeControlLabel.Control = Me.FromCodeTextBox
        Me.CodeControlLabel.Location = New Point(8, 23)
        Me.ToCodeTextBox.Location = New Point(252, 20)
        Me.MnControlLabel1.Caption = New DualStrings("إلى:", "To:")
        Me.MnControlLabel1.Control = Me.ToCodeTextBox
        Me.MnControlLabel1.Location = New Point(220, 23)
        Me.FromEditDateDateBox.Location = New Point(112, 44)
        Me.MnControlLabel6.Caption = New DualStrings("من تاريخ التعديل:", "From Edit Date:")
        Me.MnControlLabel6.Control = Me.FromEditDateDateBox
        Me.MnControlLabel6.Location = New Point(8, 47)
        Me.ToEditDateDateBox.Location = New Point(252, 44)
        Me.MnControlLabel2.Caption = New DualStrings("إلى:", "To:")
        Me.MnControlLabel2.Control = Me.ToEditDateDateBox
        Me.MnControlLabel2.Location = New Point(220, 47)
        Me.FromEditTimeTimeBox.Location = New Point(112, 68)
        Me.lblTimeStart.Caption = New DualStrings("من وقت التعديل:", "From Edit Time:")
        Me.lblTimeStart.Control = Me.FromEditTimeTimeBox
        Me.lblTimeStart.Location = New Point(8, 71)
        Me.ToEditTimeTimeBox.Location = New Point(252, 68)
        Me.lblTimeEnd.Caption = New DualStrings("إلى:", "To:")
        Me.lblTimeEnd.Control = Me.ToEditTimeTimeBox
        Me.lblTimeEnd.Location = New Point(220, 71)
        Me.GroupBox2.Controls.AddRange(New Control() {Me.FromActionDateDateBox, Me.ToActionDateDateBox, Me.FromActionTimeTimeBox, Me.ToActionTimeTimeBox, Me.FromDurationTimeBox, Me.ToDurationTimeBox, Me.MnControlLabel3, Me.MnControlLabel5, Me.MnControlLabel7, Me.MnControlLabel8, Me.MnControlLabel4, Me.MnControlLabel9})
        Me.GroupBox2.Location = New Point(376, 8)
        Me.GroupBox2.Size = New Size(360, 96)
        Me.FromActionDateDateBox.Location = New Point(112, 20)
        Me.MnControlLabel3.Caption = New DualStrings("من تاريخ الحركة:", "From Action Date:")
        Me.MnControlLabel3.Control = Me.FromActionDateDateBox
        Me.MnControlLabel3.Location = New Point(8, 23)
        Me.ToActionDateDateBox.Location = New Point(252, 20)
        Me.MnControlLabel5.Caption = New DualStrings("إلى:", "To:")
        Me.MnControlLabel5.Control = Me.ToActionDateDateBox
        Me.MnControlLabel5.Location = New Point(220, 23)
        Me.FromActionTimeTimeBox.Location = New Point(112, 44)
        Me.MnControlLabel7.Caption = New DualStrings("من وقت الحركة:", "From Action Time:")
        Me.MnControlLabel7.Control = Me.FromActionTimeTimeBox
        Me.MnControlLabel7.Location = New Point(8, 47)
        Me.ToActionTimeTimeBox.Location = New Point(252, 44)
        Me.MnControlLabel8.Caption = New DualStrings("إلى:", "To:")
        Me.MnControlLabel8.Control = Me.ToActionTimeTimeBox
        Me.MnControlLabel8.Location = New Point(220, 47)
        Me.FromDurationTimeBox.Location = New Point(112, 68)
        Me.MnControlLabel4.Caption = New DualStrings("من مدة:", "From Duration:")
        Me.MnControlLabel4.Control = Me.FromDurationTimeBox
        Me.MnControlLabel4.Location = New Point(8, 71)
        Me.ToDurationTimeBox.Location = New Point(252, 68)
        Me.MnControlLabel9.Caption = New DualStrings("إلى:", "To:")
        Me.MnControlLabel9.Control = Me.ToDurationTimeBox
        Me.MnControlLabel9.Location = New Point(220, 71)
        Me.GroupBox3.Controls.AddRange(New Control() {Me.TableLookup, Me.ColorComboBox, Me.txtAddress, Me.Label1, Me.Label2, Me.lblAddress})
        Me.GroupBox3.Location = New Point(8, 112)
        Me.GroupBox3.Size = New Size(360, 136)
        Me.TableLookup.Location = New Point(112, 20)
        Me.Label1.Caption = New DualStrings("الطاولة:", "Table:")
        Me.Label1.Control = Me.TableLookup
        Me.Label1.Location = New Point(8, 23)
        Me.ColorComboBox.Location = New Point(112, 44)
        Me.Label2.Caption = New DualStrings("اللون:", "Colour:")
        Me.Label2.Control = Me.ColorComboBox
        Me.Label2.Location = New Point(8, 47)
        Me.txtAddress.Location = New Point(112, 68)
        Me.lblAddress.Caption = New DualStrings("العنوان:", "Address:")
        Me.lblAddress.Control = Me.txtAddress
        Me.lblAddress.Location = New Point(8, 71)
        Me.GroupBox4.Controls.AddRange(New Control() {Me.clSeLevels, Me.ActionTypeCheckedListBox, Me.lblSeLevels, Me.MnControlLabel11})
        Me.GroupBox4.Location = New Point(376, 112)
        Me.GroupBox4.Size = New Size(360, 136)
        Me.clSeLevels.Location = New Point(8, 32)
        Me.lblSeLevels.Caption = New DualStrings("مستويات الأمان:", "Security Levels:")
        Me.lblSeLevels.Control = Me.clSeLevels
        Me.lblSeLevels.Location = New Point(8, 16)
        Me.ActionTypeCheckedListBox.Location = New Point(180, 32)
        Me.MnControlLabel11.Caption = New DualStrings("أنواع الحركات:", "Action Types:")
        Me.MnControlLabel11.Control = Me.ActionTypeCheckedListBox
        Me.MnControlLabel11.Location = New Point(180, 16)
        Me.btnView.Caption = New DualStrings("عرض", "View")
        Me.btnView.Location = New Point(8, 256)
        Me.btnPrint.Caption = New DualStrings("طباعة", "Print")
        Me.btnPrint.Location = New Point(88, 256)
        Me.btnColumns.Caption = New DualStrings("الأعمدة", "Columns")
        Me.btnColumns.Location = New Point(168, 256)
        Me.btnClose.Caption = New DualStrings("إغلاق", "Close")
        Me.btnClose.Location = New Point(661, 256)
        Me.MnDataGrid1.ContextMenu = Me.cmActions
        Me.MnDataGrid1.Location = New Point(8, 288)
        Me.MnDataGrid1.Size = New Size(728, 224)
        Me.cmActions.MenuItems.AddRange(New MenuItem() {Me.mnuOpenAction})
        Me.mnuOpenAction.Caption = New DualStrings("فتح الحركة", "Open Action")
        Me.Caption = New DualStrings("معالجة حركات الطاولات", "Table Actions")
        Me.ClientSize = New Size(744, 520)
        Me.Controls.AddRange(New Control() {Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.btnView, Me.btnPrint, Me.btnColumns, Me.btnClose, Me.MnDataGrid1})
        CType(Me.TableLookup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents imcSeLevels As MNCommonLibrary.MNImageContainer

    Friend WithEvents DGDuration As MNCommonLibrary.MNTimeBox

    Friend WithEvents MnTimeBox1 As MNCommonLibrary.MNTimeBox

    Friend WithEvents MnTimeBox2 As MNCommonLibrary.MNTimeBox

    Friend WithEvents cmActions As MNCommonLibrary.MNContextMenu
#End Region

End Class
