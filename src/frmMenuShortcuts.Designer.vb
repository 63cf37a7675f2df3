<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuShortcuts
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
        Dim Msh_idLabel As System.Windows.Forms.Label
        Dim Fk_smod_idLabel As System.Windows.Forms.Label
        Dim Msh_nameLabel As System.Windows.Forms.Label
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl()
        Me.Msh_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BLMenuShortcutsHeaderBindingSource = New System.Windows.Forms.BindingSource()
        Me.Fk_smod_idLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Msh_idSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.SdStatus1 = New SD.SDStatus()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbColDetail = New DevExpress.XtraTab.XtraTabPage()
        Me.BLAllMenuShortcutsDetailGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BLMenuShortcutsDetailBindingSource = New System.Windows.Forms.BindingSource()
        Me.BLAllMenuShortcutsDetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colmsd_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_msh_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_mnu_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmnu_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmnu_title = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmsd_order = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_mnu_parent_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmnu_parent_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmsd_parent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMove = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditMove = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.SdValidator1 = New SD.SDValidator()
        Me.BLMenuShortcutsDetailGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BLMenuShortcutsDetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colmsd_id1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_msh_id1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_cmp_seq1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_mnu_id1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmnu_name1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmnu_title1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmsd_order1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_mnu_parent_id1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmnu_parent_name1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmsd_parent1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.btnDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUp = New DevExpress.XtraEditors.SimpleButton()
        Msh_idLabel = New System.Windows.Forms.Label()
        Fk_smod_idLabel = New System.Windows.Forms.Label()
        Msh_nameLabel = New System.Windows.Forms.Label()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.Msh_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLMenuShortcutsHeaderBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fk_smod_idLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Msh_idSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbColDetail.SuspendLayout()
        CType(Me.BLAllMenuShortcutsDetailGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLMenuShortcutsDetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLAllMenuShortcutsDetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditMove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLMenuShortcutsDetailGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLMenuShortcutsDetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Msh_idLabel
        '
        Msh_idLabel.AutoSize = True
        Msh_idLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Msh_idLabel.Location = New System.Drawing.Point(36, 13)
        Msh_idLabel.Name = "Msh_idLabel"
        Msh_idLabel.Size = New System.Drawing.Size(17, 13)
        Msh_idLabel.TabIndex = 0
        Msh_idLabel.Text = "Id"
        '
        'Fk_smod_idLabel
        '
        Fk_smod_idLabel.AutoSize = True
        Fk_smod_idLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Fk_smod_idLabel.Location = New System.Drawing.Point(36, 39)
        Fk_smod_idLabel.Name = "Fk_smod_idLabel"
        Fk_smod_idLabel.Size = New System.Drawing.Size(26, 13)
        Fk_smod_idLabel.TabIndex = 2
        Fk_smod_idLabel.Text = "App"
        '
        'Msh_nameLabel
        '
        Msh_nameLabel.AutoSize = True
        Msh_nameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Msh_nameLabel.Location = New System.Drawing.Point(266, 39)
        Msh_nameLabel.Name = "Msh_nameLabel"
        Msh_nameLabel.Size = New System.Drawing.Size(81, 13)
        Msh_nameLabel.TabIndex = 4
        Msh_nameLabel.Text = "Template Name"
        '
        'pnlHeader
        '
        Me.pnlHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHeader.Controls.Add(Msh_nameLabel)
        Me.pnlHeader.Controls.Add(Me.Msh_nameTextEdit)
        Me.pnlHeader.Controls.Add(Fk_smod_idLabel)
        Me.pnlHeader.Controls.Add(Me.Fk_smod_idLookUpEdit)
        Me.pnlHeader.Controls.Add(Msh_idLabel)
        Me.pnlHeader.Controls.Add(Me.Msh_idSpinEdit)
        Me.pnlHeader.Location = New System.Drawing.Point(12, 33)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1312, 65)
        Me.pnlHeader.TabIndex = 74
        '
        'Msh_nameTextEdit
        '
        Me.Msh_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLMenuShortcutsHeaderBindingSource, "msh_name", True))
        Me.Msh_nameTextEdit.Location = New System.Drawing.Point(353, 36)
        Me.Msh_nameTextEdit.Name = "Msh_nameTextEdit"
        Me.Msh_nameTextEdit.Size = New System.Drawing.Size(193, 20)
        Me.Msh_nameTextEdit.TabIndex = 5
        '
        'BLMenuShortcutsHeaderBindingSource
        '
        Me.BLMenuShortcutsHeaderBindingSource.DataSource = GetType(MobileAdmin.BLMenuShortcutsHeader)
        '
        'Fk_smod_idLookUpEdit
        '
        Me.Fk_smod_idLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLMenuShortcutsHeaderBindingSource, "fk_smod_id", True))
        Me.Fk_smod_idLookUpEdit.Enabled = False
        Me.Fk_smod_idLookUpEdit.Location = New System.Drawing.Point(83, 36)
        Me.Fk_smod_idLookUpEdit.Name = "Fk_smod_idLookUpEdit"
        Me.Fk_smod_idLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Fk_smod_idLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("smod_id", "smod_id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("smod_name", "smod_name")})
        Me.Fk_smod_idLookUpEdit.Properties.ShowHeader = False
        Me.Fk_smod_idLookUpEdit.Size = New System.Drawing.Size(112, 20)
        Me.Fk_smod_idLookUpEdit.TabIndex = 3
        '
        'Msh_idSpinEdit
        '
        Me.Msh_idSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLMenuShortcutsHeaderBindingSource, "msh_id", True))
        Me.Msh_idSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Msh_idSpinEdit.Enabled = False
        Me.Msh_idSpinEdit.Location = New System.Drawing.Point(83, 10)
        Me.Msh_idSpinEdit.Name = "Msh_idSpinEdit"
        Me.Msh_idSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Msh_idSpinEdit.Size = New System.Drawing.Size(112, 20)
        Me.Msh_idSpinEdit.TabIndex = 1
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2014, 6, 27, 13, 33, 51, 0)
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(0, 437)
        Me.SdStatus1.Margin = New System.Windows.Forms.Padding(4)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2014, 6, 27, 13, 33, 51, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(1340, 27)
        Me.SdStatus1.TabIndex = 73
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 104)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbColDetail
        Me.XtraTabControl1.Size = New System.Drawing.Size(565, 326)
        Me.XtraTabControl1.TabIndex = 72
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbColDetail})
        '
        'tbColDetail
        '
        Me.tbColDetail.AutoScroll = True
        Me.tbColDetail.Controls.Add(Me.BLAllMenuShortcutsDetailGridControl)
        Me.tbColDetail.Name = "tbColDetail"
        Me.tbColDetail.Size = New System.Drawing.Size(559, 298)
        Me.tbColDetail.Text = "Main Menu"
        '
        'BLAllMenuShortcutsDetailGridControl
        '
        Me.BLAllMenuShortcutsDetailGridControl.AllowDrop = True
        Me.BLAllMenuShortcutsDetailGridControl.DataSource = Me.BLMenuShortcutsDetailBindingSource
        Me.BLAllMenuShortcutsDetailGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLAllMenuShortcutsDetailGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLAllMenuShortcutsDetailGridControl.MainView = Me.BLAllMenuShortcutsDetailGridView
        Me.BLAllMenuShortcutsDetailGridControl.Name = "BLAllMenuShortcutsDetailGridControl"
        Me.BLAllMenuShortcutsDetailGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditMove})
        Me.BLAllMenuShortcutsDetailGridControl.Size = New System.Drawing.Size(559, 298)
        Me.BLAllMenuShortcutsDetailGridControl.TabIndex = 0
        Me.BLAllMenuShortcutsDetailGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLAllMenuShortcutsDetailGridView})
        '
        'BLMenuShortcutsDetailBindingSource
        '
        Me.BLMenuShortcutsDetailBindingSource.DataSource = GetType(MobileAdmin.BLMenuShortcutsDetail)
        '
        'BLAllMenuShortcutsDetailGridView
        '
        Me.BLAllMenuShortcutsDetailGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colmsd_id, Me.colfk_msh_id, Me.colfk_cmp_seq, Me.colfk_mnu_id, Me.colmnu_name, Me.colmnu_title, Me.colmsd_order, Me.colfk_mnu_parent_id, Me.colmnu_parent_name, Me.colmsd_parent, Me.colMove})
        Me.BLAllMenuShortcutsDetailGridView.GridControl = Me.BLAllMenuShortcutsDetailGridControl
        Me.BLAllMenuShortcutsDetailGridView.GroupCount = 1
        Me.BLAllMenuShortcutsDetailGridView.GroupFormat = "[#image]{1} {2}"
        Me.BLAllMenuShortcutsDetailGridView.Name = "BLAllMenuShortcutsDetailGridView"
        Me.BLAllMenuShortcutsDetailGridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.BLAllMenuShortcutsDetailGridView.OptionsView.ColumnAutoWidth = False
        Me.BLAllMenuShortcutsDetailGridView.OptionsView.ShowAutoFilterRow = True
        Me.BLAllMenuShortcutsDetailGridView.OptionsView.ShowGroupPanel = False
        Me.BLAllMenuShortcutsDetailGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colmnu_parent_name, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colmsd_id
        '
        Me.colmsd_id.FieldName = "msd_id"
        Me.colmsd_id.Name = "colmsd_id"
        Me.colmsd_id.OptionsColumn.AllowEdit = False
        '
        'colfk_msh_id
        '
        Me.colfk_msh_id.FieldName = "fk_msh_id"
        Me.colfk_msh_id.Name = "colfk_msh_id"
        Me.colfk_msh_id.OptionsColumn.AllowEdit = False
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        Me.colfk_cmp_seq.OptionsColumn.AllowEdit = False
        '
        'colfk_mnu_id
        '
        Me.colfk_mnu_id.FieldName = "fk_mnu_id"
        Me.colfk_mnu_id.Name = "colfk_mnu_id"
        Me.colfk_mnu_id.OptionsColumn.AllowEdit = False
        '
        'colmnu_name
        '
        Me.colmnu_name.FieldName = "mnu_name"
        Me.colmnu_name.Name = "colmnu_name"
        Me.colmnu_name.OptionsColumn.AllowEdit = False
        '
        'colmnu_title
        '
        Me.colmnu_title.Caption = "Menu"
        Me.colmnu_title.FieldName = "mnu_title"
        Me.colmnu_title.Name = "colmnu_title"
        Me.colmnu_title.OptionsColumn.AllowEdit = False
        Me.colmnu_title.Visible = True
        Me.colmnu_title.VisibleIndex = 0
        Me.colmnu_title.Width = 377
        '
        'colmsd_order
        '
        Me.colmsd_order.FieldName = "msd_order"
        Me.colmsd_order.Name = "colmsd_order"
        Me.colmsd_order.OptionsColumn.AllowEdit = False
        '
        'colfk_mnu_parent_id
        '
        Me.colfk_mnu_parent_id.FieldName = "fk_mnu_parent_id"
        Me.colfk_mnu_parent_id.Name = "colfk_mnu_parent_id"
        Me.colfk_mnu_parent_id.OptionsColumn.AllowEdit = False
        '
        'colmnu_parent_name
        '
        Me.colmnu_parent_name.Caption = " "
        Me.colmnu_parent_name.FieldName = "mnu_parent_name"
        Me.colmnu_parent_name.GroupFormat.FormatString = "[#image]{1} {2}"
        Me.colmnu_parent_name.Name = "colmnu_parent_name"
        Me.colmnu_parent_name.OptionsColumn.AllowEdit = False
        Me.colmnu_parent_name.Visible = True
        Me.colmnu_parent_name.VisibleIndex = 1
        '
        'colmsd_parent
        '
        Me.colmsd_parent.FieldName = "msd_parent"
        Me.colmsd_parent.Name = "colmsd_parent"
        Me.colmsd_parent.OptionsColumn.AllowEdit = False
        '
        'colMove
        '
        Me.colMove.Caption = "Move"
        Me.colMove.ColumnEdit = Me.RepositoryItemButtonEditMove
        Me.colMove.Name = "colMove"
        Me.colMove.Visible = True
        Me.colMove.VisibleIndex = 1
        '
        'RepositoryItemButtonEditMove
        '
        Me.RepositoryItemButtonEditMove.AutoHeight = False
        Me.RepositoryItemButtonEditMove.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.Forward16X16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditMove.Name = "RepositoryItemButtonEditMove"
        Me.RepositoryItemButtonEditMove.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'SdNavigatorBar1
        '
        Me.SdNavigatorBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SdNavigatorBar1.Location = New System.Drawing.Point(0, 0)
        Me.SdNavigatorBar1.Margin = New System.Windows.Forms.Padding(4)
        FormSecurityCustom1.AllowAdd = False
        FormSecurityCustom1.AllowDelete = False
        FormSecurityCustom1.AllowEdit = False
        FormSecurityCustom1.AllowPrint = False
        FormSecurityCustom1.AllowView = False
        FormSecurityCustom1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = FormSecurityCustom1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(1340, 26)
        Me.SdNavigatorBar1.TabIndex = 71
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLMenuShortcutsHeaderBindingSource
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'BLMenuShortcutsDetailGridControl
        '
        Me.BLMenuShortcutsDetailGridControl.AllowDrop = True
        Me.BLMenuShortcutsDetailGridControl.DataSource = Me.BLMenuShortcutsDetailBindingSource
        Me.BLMenuShortcutsDetailGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLMenuShortcutsDetailGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLMenuShortcutsDetailGridControl.MainView = Me.BLMenuShortcutsDetailGridView
        Me.BLMenuShortcutsDetailGridControl.Name = "BLMenuShortcutsDetailGridControl"
        Me.BLMenuShortcutsDetailGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditDelete})
        Me.BLMenuShortcutsDetailGridControl.Size = New System.Drawing.Size(666, 298)
        Me.BLMenuShortcutsDetailGridControl.TabIndex = 1
        Me.BLMenuShortcutsDetailGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLMenuShortcutsDetailGridView})
        '
        'BLMenuShortcutsDetailGridView
        '
        Me.BLMenuShortcutsDetailGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colmsd_id1, Me.colfk_msh_id1, Me.colfk_cmp_seq1, Me.colfk_mnu_id1, Me.colmnu_name1, Me.colmnu_title1, Me.colmsd_order1, Me.colfk_mnu_parent_id1, Me.colmnu_parent_name1, Me.colmsd_parent1, Me.colDelete})
        Me.BLMenuShortcutsDetailGridView.GridControl = Me.BLMenuShortcutsDetailGridControl
        Me.BLMenuShortcutsDetailGridView.Name = "BLMenuShortcutsDetailGridView"
        Me.BLMenuShortcutsDetailGridView.OptionsView.ColumnAutoWidth = False
        '
        'colmsd_id1
        '
        Me.colmsd_id1.FieldName = "msd_id"
        Me.colmsd_id1.Name = "colmsd_id1"
        Me.colmsd_id1.OptionsColumn.AllowEdit = False
        '
        'colfk_msh_id1
        '
        Me.colfk_msh_id1.FieldName = "fk_msh_id"
        Me.colfk_msh_id1.Name = "colfk_msh_id1"
        Me.colfk_msh_id1.OptionsColumn.AllowEdit = False
        '
        'colfk_cmp_seq1
        '
        Me.colfk_cmp_seq1.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq1.Name = "colfk_cmp_seq1"
        Me.colfk_cmp_seq1.OptionsColumn.AllowEdit = False
        '
        'colfk_mnu_id1
        '
        Me.colfk_mnu_id1.FieldName = "fk_mnu_id"
        Me.colfk_mnu_id1.Name = "colfk_mnu_id1"
        Me.colfk_mnu_id1.OptionsColumn.AllowEdit = False
        '
        'colmnu_name1
        '
        Me.colmnu_name1.FieldName = "mnu_name"
        Me.colmnu_name1.Name = "colmnu_name1"
        Me.colmnu_name1.OptionsColumn.AllowEdit = False
        '
        'colmnu_title1
        '
        Me.colmnu_title1.Caption = "Menu"
        Me.colmnu_title1.FieldName = "mnu_title"
        Me.colmnu_title1.Name = "colmnu_title1"
        Me.colmnu_title1.OptionsColumn.AllowEdit = False
        Me.colmnu_title1.Visible = True
        Me.colmnu_title1.VisibleIndex = 0
        Me.colmnu_title1.Width = 377
        '
        'colmsd_order1
        '
        Me.colmsd_order1.FieldName = "msd_order"
        Me.colmsd_order1.Name = "colmsd_order1"
        Me.colmsd_order1.OptionsColumn.AllowEdit = False
        '
        'colfk_mnu_parent_id1
        '
        Me.colfk_mnu_parent_id1.FieldName = "fk_mnu_parent_id"
        Me.colfk_mnu_parent_id1.Name = "colfk_mnu_parent_id1"
        Me.colfk_mnu_parent_id1.OptionsColumn.AllowEdit = False
        '
        'colmnu_parent_name1
        '
        Me.colmnu_parent_name1.Caption = "Parent Menu"
        Me.colmnu_parent_name1.FieldName = "mnu_parent_name"
        Me.colmnu_parent_name1.Name = "colmnu_parent_name1"
        Me.colmnu_parent_name1.OptionsColumn.AllowEdit = False
        '
        'colmsd_parent1
        '
        Me.colmsd_parent1.FieldName = "msd_parent"
        Me.colmsd_parent1.Name = "colmsd_parent1"
        Me.colmsd_parent1.OptionsColumn.AllowEdit = False
        '
        'colDelete
        '
        Me.colDelete.Caption = "Delete"
        Me.colDelete.ColumnEdit = Me.RepositoryItemButtonEditDelete
        Me.colDelete.Name = "colDelete"
        Me.colDelete.Visible = True
        Me.colDelete.VisibleIndex = 1
        '
        'RepositoryItemButtonEditDelete
        '
        Me.RepositoryItemButtonEditDelete.AutoHeight = False
        Me.RepositoryItemButtonEditDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.DeleteRed_14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditDelete.Name = "RepositoryItemButtonEditDelete"
        Me.RepositoryItemButtonEditDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl2.Location = New System.Drawing.Point(598, 104)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl2.Size = New System.Drawing.Size(672, 326)
        Me.XtraTabControl2.TabIndex = 75
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.BLMenuShortcutsDetailGridControl)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(666, 298)
        Me.XtraTabPage1.Text = "Menu Shortcuts"
        '
        'btnDown
        '
        Me.btnDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDown.Image = My.Resources.Resources.Down_32
        Me.btnDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDown.Location = New System.Drawing.Point(1293, 275)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(31, 44)
        Me.btnDown.TabIndex = 77
        Me.btnDown.TabStop = False
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUp.Image = My.Resources.Resources.Up_32
        Me.btnUp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUp.Location = New System.Drawing.Point(1293, 227)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(31, 44)
        Me.btnUp.TabIndex = 76
        Me.btnUp.TabStop = False
        '
        'frmMenuShortcuts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1340, 464)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.XtraTabControl2)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Name = "frmMenuShortcuts"
        Me.Text = "Menu Shortcuts Template"
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.Msh_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLMenuShortcutsHeaderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fk_smod_idLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Msh_idSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbColDetail.ResumeLayout(False)
        CType(Me.BLAllMenuShortcutsDetailGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLMenuShortcutsDetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLAllMenuShortcutsDetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLMenuShortcutsDetailGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLMenuShortcutsDetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbColDetail As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents Msh_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLMenuShortcutsHeaderBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Fk_smod_idLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Msh_idSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents BLAllMenuShortcutsDetailGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLMenuShortcutsDetailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLAllMenuShortcutsDetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colmsd_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_msh_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_mnu_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmnu_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmnu_title As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmsd_order As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_mnu_parent_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmnu_parent_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmsd_parent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BLMenuShortcutsDetailGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLMenuShortcutsDetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colmsd_id1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_msh_id1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_cmp_seq1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_mnu_id1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmnu_name1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmnu_title1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmsd_order1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_mnu_parent_id1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmnu_parent_name1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmsd_parent1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMove As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditMove As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUp As DevExpress.XtraEditors.SimpleButton
End Class
