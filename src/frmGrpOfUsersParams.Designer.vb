<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrpOfUsersParams
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UsrnameLabel As System.Windows.Forms.Label
        Dim MenuShortcuts As System.Windows.Forms.Label
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar
        Me.SdStatus1 = New SD.SDStatus
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl
        Me.SellDor_msh_nameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.BLGrpOfUsersParamsBindingSource = New System.Windows.Forms.BindingSource
        Me.UsrnameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.SdValidator1 = New SD.SDValidator
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
        UsrnameLabel = New System.Windows.Forms.Label
        MenuShortcuts = New System.Windows.Forms.Label
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.SellDor_msh_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLGrpOfUsersParamsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsrnameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsrnameLabel
        '
        UsrnameLabel.AutoSize = True
        UsrnameLabel.Location = New System.Drawing.Point(10, 14)
        UsrnameLabel.Name = "UsrnameLabel"
        UsrnameLabel.Size = New System.Drawing.Size(81, 13)
        UsrnameLabel.TabIndex = 1
        UsrnameLabel.Text = "Group Of Users"
        '
        'MenuShortcuts
        '
        MenuShortcuts.AutoSize = True
        MenuShortcuts.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)
        MenuShortcuts.Location = New System.Drawing.Point(10, 51)
        MenuShortcuts.Name = "SellDor_msh_nameLabel"
        MenuShortcuts.Size = New System.Drawing.Size(160, 13)
        MenuShortcuts.TabIndex = 3
        MenuShortcuts.Text = "SellDor Menu Shortuts Template"
        '
        'SdNavigatorBar1
        '
        Me.SdNavigatorBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SdNavigatorBar1.Location = New System.Drawing.Point(0, 0)
        FormSecurityCustom1.AllowAdd = False
        FormSecurityCustom1.AllowDelete = False
        FormSecurityCustom1.AllowEdit = False
        FormSecurityCustom1.AllowPrint = False
        FormSecurityCustom1.AllowView = False
        FormSecurityCustom1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = FormSecurityCustom1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(461, 26)
        Me.SdNavigatorBar1.TabIndex = 21
        '
        'SdStatus1
        '
        Me.SdStatus1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2009, 6, 26, 8, 22, 40, 0)
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(2, 210)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2009, 6, 26, 8, 22, 40, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(458, 27)
        Me.SdStatus1.TabIndex = 22
        '
        'pnlHeader
        '
        Me.pnlHeader.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHeader.Controls.Add(Me.SellDor_msh_nameTextEdit)
        Me.pnlHeader.Controls.Add(Me.UsrnameTextEdit)
        Me.pnlHeader.Controls.Add(MenuShortcuts)
        Me.pnlHeader.Controls.Add(UsrnameLabel)
        Me.pnlHeader.Location = New System.Drawing.Point(2, 29)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(458, 175)
        Me.pnlHeader.TabIndex = 23
        '
        'SellDor_msh_nameTextEdit
        '
        Me.SellDor_msh_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGrpOfUsersParamsBindingSource, "SellDor_msh_name", True))
        Me.SellDor_msh_nameTextEdit.Location = New System.Drawing.Point(176, 48)
        Me.SellDor_msh_nameTextEdit.Name = "SellDor_msh_nameTextEdit"
        Me.SellDor_msh_nameTextEdit.Size = New System.Drawing.Size(272, 20)
        Me.SellDor_msh_nameTextEdit.TabIndex = 4
        '
        'BLGrpOfUsersParamsBindingSource
        '
        Me.BLGrpOfUsersParamsBindingSource.DataSource = GetType(MobileAdmin.BLGrpOfUsersParams)
        '
        'UsrnameTextEdit
        '
        Me.UsrnameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGrpOfUsersParamsBindingSource, "usrname", True))
        Me.UsrnameTextEdit.Enabled = False
        Me.UsrnameTextEdit.Location = New System.Drawing.Point(176, 11)
        Me.UsrnameTextEdit.Name = "UsrnameTextEdit"
        Me.UsrnameTextEdit.Size = New System.Drawing.Size(126, 20)
        Me.UsrnameTextEdit.TabIndex = 2
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLGrpOfUsersParamsBindingSource
        '
        'frmGrpOfUsersParams
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 239)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Name = "frmGrpOfUsersParams"
        Me.Text = "Group Of Users Parameters"
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.SellDor_msh_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLGrpOfUsersParamsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsrnameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents pnlHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DSInitialization As MobileAdmin.DSInitialization
    Friend WithEvents Spwm_getGrpOfUsersParamsTableAdapter As MobileAdmin.DSInitializationTableAdapters.spwm_getGrpOfUsersParamsTableAdapter
    Friend WithEvents TableAdapterManager As MobileAdmin.DSInitializationTableAdapters.TableAdapterManager
    Friend WithEvents SellDor_msh_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLGrpOfUsersParamsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UsrnameTextEdit As DevExpress.XtraEditors.TextEdit
End Class
