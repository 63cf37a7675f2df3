<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSecurity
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
        Me.components = New System.ComponentModel.Container
        Dim CustomMenuSecurity1 As SD.FormSecurityCustom = New SD.FormSecurityCustom
        Dim UidLabel As System.Windows.Forms.Label
        Dim IssqlroleLabel As System.Windows.Forms.Label
        Dim UsrnameLabel As System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lstRoleModule = New DevExpress.XtraTreeList.TreeList
        Me.LstClName = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.BLModulesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lstMenuByModuleRole = New DevExpress.XtraTreeList.TreeList
        Me.LstClMnu_title = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.LstClView = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.LstClAdd = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.LstClEdit = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.LstClDelete = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.LstClPrint = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.LstClOfflineMode = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.RepositoryItemLookUpEditOfflineMode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.CustomMnuContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BLMenuSecurityBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl
        Me.lblUserType = New DevExpress.XtraEditors.LabelControl
        Me.LookUpEditUserType = New DevExpress.XtraEditors.LookUpEdit
        Me.SqlRoleCheckEdit = New DevExpress.XtraEditors.CheckEdit
        Me.BLLoginNamesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UsrnameTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.UidSpinEdit = New DevExpress.XtraEditors.SpinEdit
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar
        Me.SdStatus1 = New SD.SDStatus
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        UidLabel = New System.Windows.Forms.Label
        IssqlroleLabel = New System.Windows.Forms.Label
        UsrnameLabel = New System.Windows.Forms.Label
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.lstRoleModule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLModulesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstMenuByModuleRole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditOfflineMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLMenuSecurityBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.LookUpEditUserType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SqlRoleCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLLoginNamesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsrnameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UidSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UidLabel
        '
        UidLabel.AutoSize = True
        UidLabel.Location = New System.Drawing.Point(32, 17)
        UidLabel.Name = "UidLabel"
        UidLabel.Size = New System.Drawing.Size(47, 13)
        UidLabel.TabIndex = 11
        UidLabel.Text = "User ID:"
        '
        'IssqlroleLabel
        '
        IssqlroleLabel.AutoSize = True
        IssqlroleLabel.Location = New System.Drawing.Point(35, 70)
        IssqlroleLabel.Name = "IssqlroleLabel"
        IssqlroleLabel.Size = New System.Drawing.Size(58, 13)
        IssqlroleLabel.TabIndex = 14
        IssqlroleLabel.Text = "Is SqlRole:"
        '
        'UsrnameLabel
        '
        UsrnameLabel.AutoSize = True
        UsrnameLabel.Location = New System.Drawing.Point(32, 44)
        UsrnameLabel.Name = "UsrnameLabel"
        UsrnameLabel.Size = New System.Drawing.Size(66, 13)
        UsrnameLabel.TabIndex = 13
        UsrnameLabel.Text = "Login Name:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.lstRoleModule)
        Me.PanelControl1.Controls.Add(Me.lstMenuByModuleRole)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 136)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(835, 293)
        Me.PanelControl1.TabIndex = 22
        '
        'lstRoleModule
        '
        Me.lstRoleModule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstRoleModule.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstRoleModule.Appearance.FocusedCell.Options.UseBackColor = True
        Me.lstRoleModule.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.LstClName})
        Me.lstRoleModule.DataSource = Me.BLModulesBindingSource
        Me.lstRoleModule.KeyFieldName = "menu_id"
        Me.lstRoleModule.Location = New System.Drawing.Point(21, 5)
        Me.lstRoleModule.Name = "lstRoleModule"
        Me.lstRoleModule.ParentFieldName = "fk_mod_id"
        Me.lstRoleModule.PreviewFieldName = "smod_name"
        Me.lstRoleModule.Size = New System.Drawing.Size(191, 279)
        Me.lstRoleModule.TabIndex = 2
        '
        'LstClName
        '
        Me.LstClName.Caption = "Module"
        Me.LstClName.FieldName = "smod_name"
        Me.LstClName.Name = "LstClName"
        Me.LstClName.OptionsColumn.AllowEdit = False
        Me.LstClName.OptionsColumn.ShowInCustomizationForm = False
        Me.LstClName.Visible = True
        Me.LstClName.VisibleIndex = 0
        '
        'BLModulesBindingSource
        '
        Me.BLModulesBindingSource.DataSource = GetType(BLModules)
        '
        'lstMenuByModuleRole
        '
        Me.lstMenuByModuleRole.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstMenuByModuleRole.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.LstClMnu_title, Me.LstClView, Me.LstClAdd, Me.LstClEdit, Me.LstClDelete, Me.LstClPrint, Me.LstClOfflineMode})
        Me.lstMenuByModuleRole.ContextMenuStrip = Me.CustomMnuContext
        Me.lstMenuByModuleRole.DataSource = Me.BLMenuSecurityBindingSource
        Me.lstMenuByModuleRole.KeyFieldName = "ChildMenu"
        Me.lstMenuByModuleRole.Location = New System.Drawing.Point(279, 5)
        Me.lstMenuByModuleRole.Name = "lstMenuByModuleRole"
        Me.lstMenuByModuleRole.OptionsBehavior.AutoMoveRowFocus = True
        Me.lstMenuByModuleRole.OptionsBehavior.KeepSelectedOnClick = False
        Me.lstMenuByModuleRole.ParentFieldName = "ParentMenu"
        Me.lstMenuByModuleRole.PreviewFieldName = "mod_name"
        Me.lstMenuByModuleRole.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEditOfflineMode})
        Me.lstMenuByModuleRole.Size = New System.Drawing.Size(551, 279)
        Me.lstMenuByModuleRole.TabIndex = 3
        '
        'LstClMnu_title
        '
        Me.LstClMnu_title.Caption = "Menu"
        Me.LstClMnu_title.FieldName = "mnu_title"
        Me.LstClMnu_title.Name = "LstClMnu_title"
        Me.LstClMnu_title.OptionsColumn.AllowEdit = False
        Me.LstClMnu_title.OptionsColumn.AllowSort = False
        Me.LstClMnu_title.OptionsColumn.ShowInCustomizationForm = False
        Me.LstClMnu_title.Visible = True
        Me.LstClMnu_title.VisibleIndex = 0
        Me.LstClMnu_title.Width = 68
        '
        'LstClView
        '
        Me.LstClView.AppearanceHeader.ForeColor = System.Drawing.Color.Blue
        Me.LstClView.AppearanceHeader.Options.UseForeColor = True
        Me.LstClView.Caption = "View"
        Me.LstClView.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.LstClView.FieldName = "sec_viewing"
        Me.LstClView.Name = "LstClView"
        Me.LstClView.OptionsColumn.AllowSort = False
        Me.LstClView.OptionsColumn.ShowInCustomizationForm = False
        Me.LstClView.Visible = True
        Me.LstClView.VisibleIndex = 1
        Me.LstClView.Width = 47
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.ValueChecked = 1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'LstClAdd
        '
        Me.LstClAdd.AppearanceHeader.ForeColor = System.Drawing.Color.Blue
        Me.LstClAdd.AppearanceHeader.Options.UseForeColor = True
        Me.LstClAdd.Caption = "Add"
        Me.LstClAdd.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.LstClAdd.FieldName = "sec_adding"
        Me.LstClAdd.Name = "LstClAdd"
        Me.LstClAdd.OptionsColumn.AllowSort = False
        Me.LstClAdd.Visible = True
        Me.LstClAdd.VisibleIndex = 2
        Me.LstClAdd.Width = 47
        '
        'LstClEdit
        '
        Me.LstClEdit.AppearanceHeader.ForeColor = System.Drawing.Color.Blue
        Me.LstClEdit.AppearanceHeader.Options.UseForeColor = True
        Me.LstClEdit.Caption = "Edit"
        Me.LstClEdit.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.LstClEdit.FieldName = "sec_editing"
        Me.LstClEdit.Name = "LstClEdit"
        Me.LstClEdit.OptionsColumn.AllowSort = False
        Me.LstClEdit.Visible = True
        Me.LstClEdit.VisibleIndex = 3
        Me.LstClEdit.Width = 47
        '
        'LstClDelete
        '
        Me.LstClDelete.AppearanceHeader.ForeColor = System.Drawing.Color.Blue
        Me.LstClDelete.AppearanceHeader.Options.UseForeColor = True
        Me.LstClDelete.Caption = "Delete"
        Me.LstClDelete.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.LstClDelete.FieldName = "sec_deleting"
        Me.LstClDelete.Name = "LstClDelete"
        Me.LstClDelete.OptionsColumn.AllowSort = False
        Me.LstClDelete.Visible = True
        Me.LstClDelete.VisibleIndex = 4
        Me.LstClDelete.Width = 48
        '
        'LstClPrint
        '
        Me.LstClPrint.AppearanceHeader.ForeColor = System.Drawing.Color.Blue
        Me.LstClPrint.AppearanceHeader.Options.UseForeColor = True
        Me.LstClPrint.Caption = "Print"
        Me.LstClPrint.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.LstClPrint.FieldName = "sec_printing"
        Me.LstClPrint.Name = "LstClPrint"
        Me.LstClPrint.OptionsColumn.AllowSort = False
        Me.LstClPrint.Visible = True
        Me.LstClPrint.VisibleIndex = 5
        Me.LstClPrint.Width = 48
        '
        'LstClOfflineMode
        '
        Me.LstClOfflineMode.Caption = "Mode"
        Me.LstClOfflineMode.ColumnEdit = Me.RepositoryItemLookUpEditOfflineMode
        Me.LstClOfflineMode.FieldName = "mnu_offline"
        Me.LstClOfflineMode.Name = "LstClOfflineMode"
        Me.LstClOfflineMode.OptionsColumn.AllowEdit = False
        Me.LstClOfflineMode.Visible = True
        Me.LstClOfflineMode.VisibleIndex = 6
        '
        'RepositoryItemLookUpEditOfflineMode
        '
        Me.RepositoryItemLookUpEditOfflineMode.AutoHeight = False
        Me.RepositoryItemLookUpEditOfflineMode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditOfflineMode.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Id", "Id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.RepositoryItemLookUpEditOfflineMode.Name = "RepositoryItemLookUpEditOfflineMode"
        Me.RepositoryItemLookUpEditOfflineMode.ShowHeader = False
        '
        'CustomMnuContext
        '
        Me.CustomMnuContext.Name = "MnuContext"
        Me.CustomMnuContext.Size = New System.Drawing.Size(61, 4)
        '
        'BLMenuSecurityBindingSource
        '
        Me.BLMenuSecurityBindingSource.DataSource = GetType(BLMenuSecurity)
        '
        'pnlHeader
        '
        Me.pnlHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHeader.Controls.Add(Me.lblUserType)
        Me.pnlHeader.Controls.Add(Me.LookUpEditUserType)
        Me.pnlHeader.Controls.Add(Me.SqlRoleCheckEdit)
        Me.pnlHeader.Controls.Add(Me.UsrnameTextEdit)
        Me.pnlHeader.Controls.Add(Me.UidSpinEdit)
        Me.pnlHeader.Controls.Add(UidLabel)
        Me.pnlHeader.Controls.Add(IssqlroleLabel)
        Me.pnlHeader.Controls.Add(UsrnameLabel)
        Me.pnlHeader.Location = New System.Drawing.Point(2, 30)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(835, 111)
        Me.pnlHeader.TabIndex = 21
        '
        'lblUserType
        '
        Me.lblUserType.Location = New System.Drawing.Point(302, 17)
        Me.lblUserType.Name = "lblUserType"
        Me.lblUserType.Size = New System.Drawing.Size(49, 13)
        Me.lblUserType.TabIndex = 20
        Me.lblUserType.Text = "User Type"
        Me.lblUserType.Visible = False
        '
        'LookUpEditUserType
        '
        Me.LookUpEditUserType.Location = New System.Drawing.Point(361, 14)
        Me.LookUpEditUserType.Name = "LookUpEditUserType"
        Me.LookUpEditUserType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditUserType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.LookUpEditUserType.Properties.PopupFormMinSize = New System.Drawing.Size(110, 0)
        Me.LookUpEditUserType.Properties.PopupWidth = 110
        Me.LookUpEditUserType.Properties.ShowHeader = False
        Me.LookUpEditUserType.Size = New System.Drawing.Size(132, 20)
        Me.LookUpEditUserType.TabIndex = 19
        Me.LookUpEditUserType.Visible = False
        '
        'SqlRoleCheckEdit
        '
        Me.SqlRoleCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLLoginNamesBindingSource, "sqlRole", True))
        Me.SqlRoleCheckEdit.Location = New System.Drawing.Point(126, 68)
        Me.SqlRoleCheckEdit.Name = "SqlRoleCheckEdit"
        Me.SqlRoleCheckEdit.Properties.Caption = ""
        Me.SqlRoleCheckEdit.Size = New System.Drawing.Size(29, 19)
        Me.SqlRoleCheckEdit.TabIndex = 18
        '
        'BLLoginNamesBindingSource
        '
        Me.BLLoginNamesBindingSource.DataSource = GetType(BLLoginNames)
        '
        'UsrnameTextEdit
        '
        Me.UsrnameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLLoginNamesBindingSource, "usrname", True))
        Me.UsrnameTextEdit.Enabled = False
        Me.UsrnameTextEdit.Location = New System.Drawing.Point(126, 41)
        Me.UsrnameTextEdit.Name = "UsrnameTextEdit"
        Me.UsrnameTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.UsrnameTextEdit.TabIndex = 17
        '
        'UidSpinEdit
        '
        Me.UidSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLLoginNamesBindingSource, "uid", True))
        Me.UidSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UidSpinEdit.Enabled = False
        Me.UidSpinEdit.Location = New System.Drawing.Point(126, 14)
        Me.UidSpinEdit.Name = "UidSpinEdit"
        Me.UidSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.UidSpinEdit.Size = New System.Drawing.Size(100, 20)
        Me.UidSpinEdit.TabIndex = 16
        '
        'SdNavigatorBar1
        '
        Me.SdNavigatorBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SdNavigatorBar1.Location = New System.Drawing.Point(0, 0)
        CustomMenuSecurity1.AllowAdd = False
        CustomMenuSecurity1.AllowDelete = False
        CustomMenuSecurity1.AllowEdit = False
        CustomMenuSecurity1.AllowPrint = False
        CustomMenuSecurity1.AllowView = False
        CustomMenuSecurity1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = CustomMenuSecurity1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(838, 26)
        Me.SdNavigatorBar1.TabIndex = 20
        '
        'SdStatus1
        '
        Me.SdStatus1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2009, 6, 26, 8, 22, 40, 0)
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(2, 435)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2009, 6, 26, 8, 22, 40, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(835, 27)
        Me.SdStatus1.TabIndex = 19
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'frmMenuSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 462)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.SdStatus1)
        Me.Name = "frmMenuSecurity"
        Me.Text = "Menu Security"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.lstRoleModule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLModulesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstMenuByModuleRole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditOfflineMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLMenuSecurityBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.LookUpEditUserType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SqlRoleCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLLoginNamesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsrnameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UidSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstRoleModule As DevExpress.XtraTreeList.TreeList
    Friend WithEvents LstClName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents lstMenuByModuleRole As DevExpress.XtraTreeList.TreeList
    Friend WithEvents LstClMnu_title As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LstClView As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LstClAdd As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LstClEdit As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LstClDelete As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LstClPrint As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents pnlHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents BLModulesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLMenuSecurityBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UsrnameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLLoginNamesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UidSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents CustomMnuContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SqlRoleCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LstClOfflineMode As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemLookUpEditOfflineMode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lblUserType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditUserType As DevExpress.XtraEditors.LookUpEdit
End Class
