<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSTMobileDevice
    Inherits TalsaLia.LannoTor

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents RemarksTextBox As TalsaLia.NorbeTra
    Friend WithEvents RemarksControlLabel As TalsaLia.BrideTix
    Friend WithEvents cboUser As SylaVan.SeUserComboBox
    Friend WithEvents lblUser As TalsaLia.BrideTix
    Friend WithEvents txtMobileImie As TalsaLia.NorbeTra
    Friend WithEvents lblMobileImie As TalsaLia.BrideTix
    Friend WithEvents cboPosType As DORTALIO.PSPosTypeComboBox
    Friend WithEvents lblPosType As TalsaLia.BrideTix
    Friend WithEvents txtNameE As TalsaLia.NorbeTra
    Friend WithEvents lblNameE As TalsaLia.BrideTix
    Friend WithEvents txtCode As TalsaLia.NorbeTra
    Friend WithEvents lblCode As TalsaLia.BrideTix
    Friend WithEvents txtNameA As TalsaLia.NorbeTra
    Friend WithEvents lblNameA As TalsaLia.BrideTix

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RemarksTextBox = New TalsaLia.NorbeTra
        Me.RemarksControlLabel = New TalsaLia.BrideTix
        Me.txtNameE = New TalsaLia.NorbeTra
        Me.lblNameE = New TalsaLia.BrideTix
        Me.txtCode = New TalsaLia.NorbeTra
        Me.lblCode = New TalsaLia.BrideTix
        Me.txtNameA = New TalsaLia.NorbeTra
        Me.lblNameA = New TalsaLia.BrideTix
        Me.cboUser = New SylaVan.SeUserComboBox
        Me.lblUser = New TalsaLia.BrideTix
        Me.txtMobileImie = New TalsaLia.NorbeTra
        Me.lblMobileImie = New TalsaLia.BrideTix
        Me.cboPosType = New DORTALIO.PSPosTypeComboBox
        Me.lblPosType = New TalsaLia.BrideTix
        CType(Me.gDataBinder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPosType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gDataBinder
        '
        Me.gDataBinder.DatabaseSideCommitter.DeleteStoredProcedureName = ""
        Me.gDataBinder.DatabaseSideCommitter.InsertStatementLockLevel = SharedLibrary.SLDatabaseSideCommitter.DmlLockLevel.None
        Me.gDataBinder.DatabaseSideCommitter.SaveStoredProcedureName = ""
        Me.gDataBinder.Location = New System.Drawing.Point(0, 193)
        Me.gDataBinder.Name = "gDataBinder"
        Me.gDataBinder.QueryStatment = "Select * from rstMobileDevice Order by LEN(Code), Code "
        Me.gDataBinder.Size = New System.Drawing.Size(506, 26)
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarksTextBox.Binding.DataBinder = Me.gDataBinder
        Me.RemarksTextBox.Binding.ReadColumnName = "Remarks"
        Me.RemarksTextBox.Location = New System.Drawing.Point(8, 168)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(360, 20)
        Me.RemarksTextBox.TabIndex = 13
        '
        'RemarksControlLabel
        '
        Me.RemarksControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarksControlLabel.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
        Me.RemarksControlLabel.Control = Me.RemarksTextBox
        Me.RemarksControlLabel.Location = New System.Drawing.Point(368, 171)
        Me.RemarksControlLabel.Name = "RemarksControlLabel"
        Me.RemarksControlLabel.Size = New System.Drawing.Size(128, 14)
        Me.RemarksControlLabel.TabIndex = 12
        '
        'txtNameE
        '
        Me.txtNameE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNameE.Binding.DataBinder = Me.gDataBinder
        Me.txtNameE.Binding.ReadColumnName = "NameE"
        Me.txtNameE.Location = New System.Drawing.Point(8, 56)
        Me.txtNameE.Name = "txtNameE"
        Me.txtNameE.Size = New System.Drawing.Size(360, 20)
        Me.txtNameE.TabIndex = 5
        '
        'lblNameE
        '
        Me.lblNameE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNameE.Caption = New SharedLibrary.DualStrings("الاسم اللاتيني:", "Latin Name:")
        Me.lblNameE.Control = Me.txtNameE
        Me.lblNameE.Location = New System.Drawing.Point(368, 59)
        Me.lblNameE.Name = "lblNameE"
        Me.lblNameE.Size = New System.Drawing.Size(128, 14)
        Me.lblNameE.TabIndex = 4
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.ReadOnly
        Me.txtCode.Binding.DataBinder = Me.gDataBinder
        Me.txtCode.Binding.ReadColumnName = "Code"
        Me.txtCode.Location = New System.Drawing.Point(280, 8)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(88, 20)
        Me.txtCode.TabIndex = 1
        '
        'lblCode
        '
        Me.lblCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCode.Caption = New SharedLibrary.DualStrings("الرمز:", "Code:")
        Me.lblCode.Control = Me.txtCode
        Me.lblCode.Location = New System.Drawing.Point(368, 11)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(128, 14)
        Me.lblCode.TabIndex = 0
        '
        'txtNameA
        '
        Me.txtNameA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNameA.Binding.DataBinder = Me.gDataBinder
        Me.txtNameA.Binding.ReadColumnName = "NameA"
        Me.txtNameA.Location = New System.Drawing.Point(8, 32)
        Me.txtNameA.Name = "txtNameA"
        Me.txtNameA.Size = New System.Drawing.Size(360, 20)
        Me.txtNameA.TabIndex = 3
        '
        'lblNameA
        '
        Me.lblNameA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNameA.Caption = New SharedLibrary.DualStrings("الاسم:", "Name:")
        Me.lblNameA.Control = Me.txtNameA
        Me.lblNameA.Location = New System.Drawing.Point(368, 35)
        Me.lblNameA.Name = "lblNameA"
        Me.lblNameA.Size = New System.Drawing.Size(128, 14)
        Me.lblNameA.TabIndex = 2
        '
        'cboUser
        '
        Me.cboUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboUser.Binding.DataBinder = Me.gDataBinder
        Me.cboUser.Binding.ReadColumnName = "SeUsers_ID"
        Me.cboUser.Location = New System.Drawing.Point(8, 112)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(360, 20)
        Me.cboUser.TabIndex = 9
        '
        'lblUser
        '
        Me.lblUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUser.Caption = New SharedLibrary.DualStrings("اسم المستخدم:", "User Name:")
        Me.lblUser.Control = Me.cboUser
        Me.lblUser.Location = New System.Drawing.Point(368, 115)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(128, 14)
        Me.lblUser.TabIndex = 8
        '
        'txtMobileImie
        '
        Me.txtMobileImie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMobileImie.Binding.DataBinder = Me.gDataBinder
        Me.txtMobileImie.Binding.ReadColumnName = "Imie"
        Me.txtMobileImie.Location = New System.Drawing.Point(8, 88)
        Me.txtMobileImie.Name = "txtMobileImie"
        Me.txtMobileImie.Size = New System.Drawing.Size(360, 20)
        Me.txtMobileImie.TabIndex = 7
        '
        'lblMobileImie
        '
        Me.lblMobileImie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMobileImie.Caption = New SharedLibrary.DualStrings("الرقم التسلسلي للجهاز:", "Device Serial Number:")
        Me.lblMobileImie.Control = Me.txtMobileImie
        Me.lblMobileImie.Location = New System.Drawing.Point(368, 91)
        Me.lblMobileImie.Name = "lblMobileImie"
        Me.lblMobileImie.Size = New System.Drawing.Size(128, 14)
        Me.lblMobileImie.TabIndex = 6
        '
        'cboPosType
        '
        Me.cboPosType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPosType.Binding.DataBinder = Me.gDataBinder
        Me.cboPosType.Binding.ReadColumnName = "posType_ID"
        Me.cboPosType.Location = New System.Drawing.Point(9, 136)
        Me.cboPosType.Name = "cboPosType"
        Me.cboPosType.Size = New System.Drawing.Size(360, 20)
        Me.cboPosType.TabIndex = 11
        '
        'lblPosType
        '
        Me.lblPosType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosType.Caption = New SharedLibrary.DualStrings("نوع نقطة البيع:", "Pos Type:")
        Me.lblPosType.Control = Me.cboPosType
        Me.lblPosType.Location = New System.Drawing.Point(369, 139)
        Me.lblPosType.Name = "lblPosType"
        Me.lblPosType.Size = New System.Drawing.Size(128, 14)
        Me.lblPosType.TabIndex = 10
        '
        'RSTMobileDevice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = New SharedLibrary.DualStrings("الجوال", "Mobile")
        Me.ClientSize = New System.Drawing.Size(506, 219)
        Me.Controls.Add(Me.cboPosType)
        Me.Controls.Add(Me.lblPosType)
        Me.Controls.Add(Me.RemarksTextBox)
        Me.Controls.Add(Me.RemarksControlLabel)
        Me.Controls.Add(Me.txtNameE)
        Me.Controls.Add(Me.lblNameE)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtNameA)
        Me.Controls.Add(Me.lblNameA)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.txtMobileImie)
        Me.Controls.Add(Me.lblMobileImie)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "RSTMobileDevice"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Controls.SetChildIndex(Me.lblMobileImie, 0)
        Me.Controls.SetChildIndex(Me.txtMobileImie, 0)
        Me.Controls.SetChildIndex(Me.lblUser, 0)
        Me.Controls.SetChildIndex(Me.cboUser, 0)
        Me.Controls.SetChildIndex(Me.lblNameA, 0)
        Me.Controls.SetChildIndex(Me.txtNameA, 0)
        Me.Controls.SetChildIndex(Me.lblCode, 0)
        Me.Controls.SetChildIndex(Me.txtCode, 0)
        Me.Controls.SetChildIndex(Me.lblNameE, 0)
        Me.Controls.SetChildIndex(Me.txtNameE, 0)
        Me.Controls.SetChildIndex(Me.RemarksControlLabel, 0)
        Me.Controls.SetChildIndex(Me.RemarksTextBox, 0)
        Me.Controls.SetChildIndex(Me.gDataBinder, 0)
        Me.Controls.SetChildIndex(Me.lblPosType, 0)
        Me.Controls.SetChildIndex(Me.cboPosType, 0)
        CType(Me.gDataBinder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPosType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
