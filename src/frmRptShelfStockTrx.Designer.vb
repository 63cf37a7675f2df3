<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptShelfStockTrx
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
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar
        Me.SdStatus1 = New SD.SDStatus
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.BLGetShelfStockTrxBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.BLGetShelfStockTrxGridControl = New DevExpress.XtraGrid.GridControl
        Me.BLGetShelfStockTrxGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colssh_seq = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_rg_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg_username = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_cl_aux_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcl_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_cura_seq = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcura_code1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcura_dec = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colssh_date = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colssh_desc = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_br_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colbr_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_fa_code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfa_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_sfa_code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsfa_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_ssfa_code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colssfa_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_ty_code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colty_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_sty_code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsty_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_ssty_code = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colssty_name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.coltotalQty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colcompare = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsalAuxId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsalAuxName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.panHeader = New DevExpress.XtraEditors.PanelControl
        Me.lblBrand = New DevExpress.XtraEditors.LabelControl
        Me.txtBrand = New DevExpress.XtraEditors.TextEdit
        Me.btnCompare = New DevExpress.XtraEditors.SimpleButton
        Me.lblSubSubType = New DevExpress.XtraEditors.LabelControl
        Me.txtSubSubType = New DevExpress.XtraEditors.TextEdit
        Me.lblSubType = New DevExpress.XtraEditors.LabelControl
        Me.txtSubType = New DevExpress.XtraEditors.TextEdit
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.txtType = New DevExpress.XtraEditors.TextEdit
        Me.lblCategory = New DevExpress.XtraEditors.LabelControl
        Me.txtCategory = New DevExpress.XtraEditors.TextEdit
        Me.lblSubFamily = New DevExpress.XtraEditors.LabelControl
        Me.txtSubFamily = New DevExpress.XtraEditors.TextEdit
        Me.lblCustomer = New DevExpress.XtraEditors.LabelControl
        Me.txtCustomer = New DevExpress.XtraEditors.TextEdit
        Me.deTillDate = New DevExpress.XtraEditors.DateEdit
        Me.lblTillDate = New DevExpress.XtraEditors.LabelControl
        Me.lblFromDate = New DevExpress.XtraEditors.LabelControl
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl
        Me.lblFamily = New DevExpress.XtraEditors.LabelControl
        Me.txtFamily = New DevExpress.XtraEditors.TextEdit
        Me.deFromDate = New DevExpress.XtraEditors.DateEdit
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLGetShelfStockTrxBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BLGetShelfStockTrxGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLGetShelfStockTrxGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.txtBrand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubSubType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubFamily.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTillDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFamily.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(893, 26)
        Me.SdNavigatorBar1.TabIndex = 4
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = ""
        Me.SdStatus1.CreatedDate = New Date(CType(0, Long))
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = True
        Me.SdStatus1.Location = New System.Drawing.Point(0, 512)
        Me.SdStatus1.ModifiedBy = ""
        Me.SdStatus1.ModifiedDate = New Date(CType(0, Long))
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(893, 29)
        Me.SdStatus1.TabIndex = 5
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLGetShelfStockTrxBindingSource
        '
        'BLGetShelfStockTrxBindingSource
        '
        Me.BLGetShelfStockTrxBindingSource.DataSource = GetType(BLGetShelfStockTrx)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 169)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(869, 339)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.BLGetShelfStockTrxGridControl)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(863, 311)
        Me.XtraTabPage1.Text = "Shelf Stock Count"
        '
        'BLGetShelfStockTrxGridControl
        '
        Me.BLGetShelfStockTrxGridControl.DataSource = Me.BLGetShelfStockTrxBindingSource
        Me.BLGetShelfStockTrxGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLGetShelfStockTrxGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLGetShelfStockTrxGridControl.MainView = Me.BLGetShelfStockTrxGridView
        Me.BLGetShelfStockTrxGridControl.Name = "BLGetShelfStockTrxGridControl"
        Me.BLGetShelfStockTrxGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1})
        Me.BLGetShelfStockTrxGridControl.Size = New System.Drawing.Size(863, 311)
        Me.BLGetShelfStockTrxGridControl.TabIndex = 0
        Me.BLGetShelfStockTrxGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLGetShelfStockTrxGridView})
        '
        'BLGetShelfStockTrxGridView
        '
        Me.BLGetShelfStockTrxGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfk_cmp_seq, Me.colssh_seq, Me.colfk_rg_id, Me.colrg_username, Me.colfk_cl_aux_id, Me.colcl_name, Me.colfk_cura_seq, Me.colcura_code1, Me.colcura_dec, Me.colssh_date, Me.colssh_desc, Me.colfk_br_id, Me.colbr_name, Me.colfk_fa_code, Me.colfa_name, Me.colfk_sfa_code, Me.colsfa_name, Me.colfk_ssfa_code, Me.colssfa_name, Me.colfk_ty_code, Me.colty_name, Me.colfk_sty_code, Me.colsty_name, Me.colfk_ssty_code, Me.colssty_name, Me.coltotalQty, Me.colcompare, Me.colsalAuxId, Me.colsalAuxName})
        Me.BLGetShelfStockTrxGridView.GridControl = Me.BLGetShelfStockTrxGridControl
        Me.BLGetShelfStockTrxGridView.Name = "BLGetShelfStockTrxGridView"
        Me.BLGetShelfStockTrxGridView.OptionsView.ColumnAutoWidth = False
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        Me.colfk_cmp_seq.OptionsColumn.AllowEdit = False
        '
        'colssh_seq
        '
        Me.colssh_seq.FieldName = "ssh_seq"
        Me.colssh_seq.Name = "colssh_seq"
        Me.colssh_seq.OptionsColumn.AllowEdit = False
        '
        'colfk_rg_id
        '
        Me.colfk_rg_id.FieldName = "fk_rg_id"
        Me.colfk_rg_id.Name = "colfk_rg_id"
        Me.colfk_rg_id.OptionsColumn.AllowEdit = False
        '
        'colrg_username
        '
        Me.colrg_username.Caption = "Username"
        Me.colrg_username.FieldName = "rg_username"
        Me.colrg_username.Name = "colrg_username"
        Me.colrg_username.OptionsColumn.AllowEdit = False
        Me.colrg_username.Width = 97
        '
        'colfk_cl_aux_id
        '
        Me.colfk_cl_aux_id.FieldName = "fk_cl_aux_id"
        Me.colfk_cl_aux_id.Name = "colfk_cl_aux_id"
        Me.colfk_cl_aux_id.OptionsColumn.AllowEdit = False
        '
        'colcl_name
        '
        Me.colcl_name.Caption = "Client"
        Me.colcl_name.FieldName = "cl_name"
        Me.colcl_name.Name = "colcl_name"
        Me.colcl_name.OptionsColumn.AllowEdit = False
        '
        'colfk_cura_seq
        '
        Me.colfk_cura_seq.FieldName = "fk_cura_seq"
        Me.colfk_cura_seq.Name = "colfk_cura_seq"
        Me.colfk_cura_seq.OptionsColumn.AllowEdit = False
        '
        'colcura_code1
        '
        Me.colcura_code1.Caption = "Currency"
        Me.colcura_code1.FieldName = "cura_code1"
        Me.colcura_code1.Name = "colcura_code1"
        Me.colcura_code1.OptionsColumn.AllowEdit = False
        Me.colcura_code1.Visible = True
        Me.colcura_code1.VisibleIndex = 3
        '
        'colcura_dec
        '
        Me.colcura_dec.FieldName = "cura_dec"
        Me.colcura_dec.Name = "colcura_dec"
        Me.colcura_dec.OptionsColumn.AllowEdit = False
        '
        'colssh_date
        '
        Me.colssh_date.Caption = "Date"
        Me.colssh_date.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colssh_date.FieldName = "ssh_date"
        Me.colssh_date.Name = "colssh_date"
        Me.colssh_date.OptionsColumn.AllowEdit = False
        Me.colssh_date.Visible = True
        Me.colssh_date.VisibleIndex = 0
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'colssh_desc
        '
        Me.colssh_desc.Caption = "Description"
        Me.colssh_desc.FieldName = "ssh_desc"
        Me.colssh_desc.Name = "colssh_desc"
        Me.colssh_desc.OptionsColumn.AllowEdit = False
        Me.colssh_desc.Visible = True
        Me.colssh_desc.VisibleIndex = 1
        Me.colssh_desc.Width = 190
        '
        'colfk_br_id
        '
        Me.colfk_br_id.FieldName = "fk_br_id"
        Me.colfk_br_id.Name = "colfk_br_id"
        Me.colfk_br_id.OptionsColumn.AllowEdit = False
        '
        'colbr_name
        '
        Me.colbr_name.Caption = "Brand"
        Me.colbr_name.FieldName = "br_name"
        Me.colbr_name.Name = "colbr_name"
        Me.colbr_name.OptionsColumn.AllowEdit = False
        Me.colbr_name.Visible = True
        Me.colbr_name.VisibleIndex = 4
        Me.colbr_name.Width = 96
        '
        'colfk_fa_code
        '
        Me.colfk_fa_code.FieldName = "fk_fa_code"
        Me.colfk_fa_code.Name = "colfk_fa_code"
        Me.colfk_fa_code.OptionsColumn.AllowEdit = False
        '
        'colfa_name
        '
        Me.colfa_name.Caption = "Family"
        Me.colfa_name.FieldName = "fa_name"
        Me.colfa_name.Name = "colfa_name"
        Me.colfa_name.OptionsColumn.AllowEdit = False
        Me.colfa_name.Visible = True
        Me.colfa_name.VisibleIndex = 5
        Me.colfa_name.Width = 89
        '
        'colfk_sfa_code
        '
        Me.colfk_sfa_code.FieldName = "fk_sfa_code"
        Me.colfk_sfa_code.Name = "colfk_sfa_code"
        Me.colfk_sfa_code.OptionsColumn.AllowEdit = False
        '
        'colsfa_name
        '
        Me.colsfa_name.Caption = "Sub Family"
        Me.colsfa_name.FieldName = "sfa_name"
        Me.colsfa_name.Name = "colsfa_name"
        Me.colsfa_name.OptionsColumn.AllowEdit = False
        Me.colsfa_name.Visible = True
        Me.colsfa_name.VisibleIndex = 6
        Me.colsfa_name.Width = 96
        '
        'colfk_ssfa_code
        '
        Me.colfk_ssfa_code.FieldName = "fk_ssfa_code"
        Me.colfk_ssfa_code.Name = "colfk_ssfa_code"
        Me.colfk_ssfa_code.OptionsColumn.AllowEdit = False
        '
        'colssfa_name
        '
        Me.colssfa_name.Caption = "Category"
        Me.colssfa_name.FieldName = "ssfa_name"
        Me.colssfa_name.Name = "colssfa_name"
        Me.colssfa_name.OptionsColumn.AllowEdit = False
        Me.colssfa_name.Visible = True
        Me.colssfa_name.VisibleIndex = 7
        Me.colssfa_name.Width = 90
        '
        'colfk_ty_code
        '
        Me.colfk_ty_code.FieldName = "fk_ty_code"
        Me.colfk_ty_code.Name = "colfk_ty_code"
        Me.colfk_ty_code.OptionsColumn.AllowEdit = False
        '
        'colty_name
        '
        Me.colty_name.Caption = "Type"
        Me.colty_name.FieldName = "ty_name"
        Me.colty_name.Name = "colty_name"
        Me.colty_name.OptionsColumn.AllowEdit = False
        Me.colty_name.Visible = True
        Me.colty_name.VisibleIndex = 8
        Me.colty_name.Width = 85
        '
        'colfk_sty_code
        '
        Me.colfk_sty_code.FieldName = "fk_sty_code"
        Me.colfk_sty_code.Name = "colfk_sty_code"
        Me.colfk_sty_code.OptionsColumn.AllowEdit = False
        '
        'colsty_name
        '
        Me.colsty_name.Caption = "Sub Type"
        Me.colsty_name.FieldName = "sty_name"
        Me.colsty_name.Name = "colsty_name"
        Me.colsty_name.OptionsColumn.AllowEdit = False
        Me.colsty_name.Visible = True
        Me.colsty_name.VisibleIndex = 9
        Me.colsty_name.Width = 104
        '
        'colfk_ssty_code
        '
        Me.colfk_ssty_code.FieldName = "fk_ssty_code"
        Me.colfk_ssty_code.Name = "colfk_ssty_code"
        Me.colfk_ssty_code.OptionsColumn.AllowEdit = False
        '
        'colssty_name
        '
        Me.colssty_name.Caption = "Sub Sub Type"
        Me.colssty_name.FieldName = "ssty_name"
        Me.colssty_name.Name = "colssty_name"
        Me.colssty_name.OptionsColumn.AllowEdit = False
        Me.colssty_name.Visible = True
        Me.colssty_name.VisibleIndex = 10
        Me.colssty_name.Width = 96
        '
        'coltotalQty
        '
        Me.coltotalQty.Caption = "Total Qty"
        Me.coltotalQty.FieldName = "totalQty"
        Me.coltotalQty.Name = "coltotalQty"
        Me.coltotalQty.OptionsColumn.AllowEdit = False
        Me.coltotalQty.Visible = True
        Me.coltotalQty.VisibleIndex = 11
        '
        'colcompare
        '
        Me.colcompare.Caption = "Compare"
        Me.colcompare.FieldName = "compare"
        Me.colcompare.Name = "colcompare"
        Me.colcompare.Visible = True
        Me.colcompare.VisibleIndex = 12
        '
        'colsalAuxId
        '
        Me.colsalAuxId.FieldName = "salAuxId"
        Me.colsalAuxId.Name = "colsalAuxId"
        Me.colsalAuxId.OptionsColumn.AllowEdit = False
        '
        'colsalAuxName
        '
        Me.colsalAuxName.Caption = "Salesman"
        Me.colsalAuxName.FieldName = "salAuxName"
        Me.colsalAuxName.Name = "colsalAuxName"
        Me.colsalAuxName.OptionsColumn.AllowEdit = False
        Me.colsalAuxName.Visible = True
        Me.colsalAuxName.VisibleIndex = 2
        Me.colsalAuxName.Width = 186
        '
        'panHeader
        '
        Me.panHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panHeader.Controls.Add(Me.lblBrand)
        Me.panHeader.Controls.Add(Me.txtBrand)
        Me.panHeader.Controls.Add(Me.btnCompare)
        Me.panHeader.Controls.Add(Me.lblSubSubType)
        Me.panHeader.Controls.Add(Me.txtSubSubType)
        Me.panHeader.Controls.Add(Me.lblSubType)
        Me.panHeader.Controls.Add(Me.txtSubType)
        Me.panHeader.Controls.Add(Me.lblType)
        Me.panHeader.Controls.Add(Me.txtType)
        Me.panHeader.Controls.Add(Me.lblCategory)
        Me.panHeader.Controls.Add(Me.txtCategory)
        Me.panHeader.Controls.Add(Me.lblSubFamily)
        Me.panHeader.Controls.Add(Me.txtSubFamily)
        Me.panHeader.Controls.Add(Me.lblCustomer)
        Me.panHeader.Controls.Add(Me.txtCustomer)
        Me.panHeader.Controls.Add(Me.deTillDate)
        Me.panHeader.Controls.Add(Me.lblTillDate)
        Me.panHeader.Controls.Add(Me.lblFromDate)
        Me.panHeader.Controls.Add(Me.txtUsername)
        Me.panHeader.Controls.Add(Me.lblUsername)
        Me.panHeader.Controls.Add(Me.lblFamily)
        Me.panHeader.Controls.Add(Me.txtFamily)
        Me.panHeader.Controls.Add(Me.deFromDate)
        Me.panHeader.Location = New System.Drawing.Point(12, 34)
        Me.panHeader.Name = "panHeader"
        Me.panHeader.Size = New System.Drawing.Size(864, 113)
        Me.panHeader.TabIndex = 0
        '
        'lblBrand
        '
        Me.lblBrand.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblBrand.Location = New System.Drawing.Point(273, 81)
        Me.lblBrand.Name = "lblBrand"
        Me.lblBrand.Size = New System.Drawing.Size(28, 13)
        Me.lblBrand.TabIndex = 718
        Me.lblBrand.Text = "Brand"
        '
        'txtBrand
        '
        Me.txtBrand.Location = New System.Drawing.Point(351, 78)
        Me.txtBrand.Name = "txtBrand"
        Me.txtBrand.Size = New System.Drawing.Size(184, 20)
        Me.txtBrand.TabIndex = 8
        '
        'btnCompare
        '
        Me.btnCompare.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCompare.Location = New System.Drawing.Point(690, 76)
        Me.btnCompare.Name = "btnCompare"
        Me.btnCompare.Size = New System.Drawing.Size(122, 32)
        Me.btnCompare.TabIndex = 716
        Me.btnCompare.Text = "Compare"
        '
        'lblSubSubType
        '
        Me.lblSubSubType.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblSubSubType.Location = New System.Drawing.Point(550, 55)
        Me.lblSubSubType.Name = "lblSubSubType"
        Me.lblSubSubType.Size = New System.Drawing.Size(66, 13)
        Me.lblSubSubType.TabIndex = 31
        Me.lblSubSubType.Text = "Sub Sub Type"
        '
        'txtSubSubType
        '
        Me.txtSubSubType.Location = New System.Drawing.Point(628, 52)
        Me.txtSubSubType.Name = "txtSubSubType"
        Me.txtSubSubType.Size = New System.Drawing.Size(184, 20)
        Me.txtSubSubType.TabIndex = 11
        '
        'lblSubType
        '
        Me.lblSubType.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblSubType.Location = New System.Drawing.Point(550, 31)
        Me.lblSubType.Name = "lblSubType"
        Me.lblSubType.Size = New System.Drawing.Size(45, 13)
        Me.lblSubType.TabIndex = 29
        Me.lblSubType.Text = "Sub Type"
        '
        'txtSubType
        '
        Me.txtSubType.Location = New System.Drawing.Point(628, 28)
        Me.txtSubType.Name = "txtSubType"
        Me.txtSubType.Size = New System.Drawing.Size(184, 20)
        Me.txtSubType.TabIndex = 10
        '
        'lblType
        '
        Me.lblType.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblType.Location = New System.Drawing.Point(550, 8)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(24, 13)
        Me.lblType.TabIndex = 27
        Me.lblType.Text = "Type"
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(628, 5)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(184, 20)
        Me.txtType.TabIndex = 9
        '
        'lblCategory
        '
        Me.lblCategory.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblCategory.Location = New System.Drawing.Point(273, 55)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(45, 13)
        Me.lblCategory.TabIndex = 25
        Me.lblCategory.Text = "Category"
        '
        'txtCategory
        '
        Me.txtCategory.Location = New System.Drawing.Point(351, 52)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Size = New System.Drawing.Size(184, 20)
        Me.txtCategory.TabIndex = 7
        '
        'lblSubFamily
        '
        Me.lblSubFamily.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblSubFamily.Location = New System.Drawing.Point(273, 31)
        Me.lblSubFamily.Name = "lblSubFamily"
        Me.lblSubFamily.Size = New System.Drawing.Size(51, 13)
        Me.lblSubFamily.TabIndex = 23
        Me.lblSubFamily.Text = "Sub Family"
        '
        'txtSubFamily
        '
        Me.txtSubFamily.Location = New System.Drawing.Point(351, 28)
        Me.txtSubFamily.Name = "txtSubFamily"
        Me.txtSubFamily.Size = New System.Drawing.Size(184, 20)
        Me.txtSubFamily.TabIndex = 6
        '
        'lblCustomer
        '
        Me.lblCustomer.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblCustomer.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCustomer.Location = New System.Drawing.Point(11, 55)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(46, 13)
        Me.lblCustomer.TabIndex = 21
        Me.lblCustomer.Text = "Customer"
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(71, 52)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Size = New System.Drawing.Size(184, 20)
        Me.txtCustomer.TabIndex = 3
        '
        'deTillDate
        '
        Me.deTillDate.EditValue = Nothing
        Me.deTillDate.Location = New System.Drawing.Point(71, 28)
        Me.deTillDate.Name = "deTillDate"
        Me.deTillDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.deTillDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deTillDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deTillDate.Size = New System.Drawing.Size(184, 20)
        Me.deTillDate.TabIndex = 2
        '
        'lblTillDate
        '
        Me.lblTillDate.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTillDate.Location = New System.Drawing.Point(11, 31)
        Me.lblTillDate.Name = "lblTillDate"
        Me.lblTillDate.Size = New System.Drawing.Size(38, 13)
        Me.lblTillDate.TabIndex = 19
        Me.lblTillDate.Text = "Till Date"
        '
        'lblFromDate
        '
        Me.lblFromDate.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFromDate.Location = New System.Drawing.Point(11, 8)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(50, 13)
        Me.lblFromDate.TabIndex = 18
        Me.lblFromDate.Text = "From Date"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(71, 78)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(184, 20)
        Me.txtUsername.TabIndex = 4
        '
        'lblUsername
        '
        Me.lblUsername.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblUsername.Location = New System.Drawing.Point(11, 81)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(48, 13)
        Me.lblUsername.TabIndex = 15
        Me.lblUsername.Text = "Username"
        '
        'lblFamily
        '
        Me.lblFamily.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblFamily.Location = New System.Drawing.Point(273, 8)
        Me.lblFamily.Name = "lblFamily"
        Me.lblFamily.Size = New System.Drawing.Size(30, 13)
        Me.lblFamily.TabIndex = 14
        Me.lblFamily.Text = "Family"
        '
        'txtFamily
        '
        Me.txtFamily.Location = New System.Drawing.Point(351, 5)
        Me.txtFamily.Name = "txtFamily"
        Me.txtFamily.Size = New System.Drawing.Size(184, 20)
        Me.txtFamily.TabIndex = 5
        '
        'deFromDate
        '
        Me.deFromDate.EditValue = Nothing
        Me.deFromDate.Location = New System.Drawing.Point(71, 5)
        Me.deFromDate.Name = "deFromDate"
        Me.deFromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.deFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deFromDate.Size = New System.Drawing.Size(184, 20)
        Me.deFromDate.TabIndex = 1
        '
        'frmRptShelfStockTrx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 541)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Name = "frmRptShelfStockTrx"
        Me.Text = "Stock Count Report"
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLGetShelfStockTrxBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BLGetShelfStockTrxGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLGetShelfStockTrxGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.txtBrand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubSubType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubFamily.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTillDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFamily.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BLGetShelfStockTrxGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLGetShelfStockTrxBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLGetShelfStockTrxGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colssh_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_rg_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_username As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_cl_aux_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcl_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_cura_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcura_code1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcura_dec As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colssh_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colssh_desc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_br_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbr_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_fa_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfa_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_sfa_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsfa_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_ssfa_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colssfa_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_ty_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colty_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_sty_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsty_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_ssty_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colssty_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltotalQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcompare As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblSubSubType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubSubType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSubType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCategory As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSubFamily As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubFamily As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCustomer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents deFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deTillDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTillDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFromDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFamily As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFamily As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCompare As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblBrand As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBrand As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colsalAuxId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsalAuxName As DevExpress.XtraGrid.Columns.GridColumn
End Class
