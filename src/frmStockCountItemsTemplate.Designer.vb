<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockCountItemsTemplate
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
        Me.components = New System.ComponentModel.Container()
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Dim lblSequence As DevExpress.XtraEditors.LabelControl
        Dim lblCurrency As DevExpress.XtraEditors.LabelControl
        Dim Sth_dateLabel As DevExpress.XtraEditors.LabelControl
        Dim lblDescription As DevExpress.XtraEditors.LabelControl
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.BLShelfStockTemplateHeaderBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbColDetail = New DevExpress.XtraTab.XtraTabPage()
        Me.BLShelfStockTemplateDetailGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BLShelfStockTemplateDetailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLShelfStockTemplateDetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfk_sth_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colstd_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_ia_item_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colia_item_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colia_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colstd_item_price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEditItemPrice = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colfk_un_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colstd_qty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEditQty = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.SdStatus1 = New SD.SDStatus()
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.lblClientCategory = New DevExpress.XtraEditors.LabelControl()
        Me.lblActivity = New DevExpress.XtraEditors.LabelControl()
        Me.btnFillItemsFromCatalog = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDuplicateTransaction = New DevExpress.XtraEditors.SimpleButton()
        Me.Sth_descTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Sth_dateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.Cura_code1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Act_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Cc_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Cust_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Sth_seqSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        lblSequence = New DevExpress.XtraEditors.LabelControl()
        lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Sth_dateLabel = New DevExpress.XtraEditors.LabelControl()
        lblDescription = New DevExpress.XtraEditors.LabelControl()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLShelfStockTemplateHeaderBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbColDetail.SuspendLayout()
        CType(Me.BLShelfStockTemplateDetailGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLShelfStockTemplateDetailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLShelfStockTemplateDetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditItemPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.Sth_descTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sth_dateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sth_dateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cura_code1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Act_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cc_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cust_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sth_seqSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSequence
        '
        lblSequence.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        lblSequence.Location = New System.Drawing.Point(18, 14)
        lblSequence.Name = "lblSequence"
        lblSequence.Size = New System.Drawing.Size(47, 13)
        lblSequence.TabIndex = 9
        lblSequence.Text = "Sequence"
        '
        'lblCurrency
        '
        lblCurrency.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)
        lblCurrency.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        lblCurrency.Location = New System.Drawing.Point(18, 107)
        lblCurrency.Name = "lblCurrency"
        lblCurrency.Size = New System.Drawing.Size(44, 13)
        lblCurrency.TabIndex = 13
        lblCurrency.Text = "Currency"
        '
        'Sth_dateLabel
        '
        Sth_dateLabel.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Sth_dateLabel.Location = New System.Drawing.Point(288, 14)
        Sth_dateLabel.Name = "Sth_dateLabel"
        Sth_dateLabel.Size = New System.Drawing.Size(23, 13)
        Sth_dateLabel.TabIndex = 14
        Sth_dateLabel.Text = "Date"
        '
        'lblDescription
        '
        lblDescription.Location = New System.Drawing.Point(18, 45)
        lblDescription.Name = "lblDescription"
        lblDescription.Size = New System.Drawing.Size(53, 13)
        lblDescription.TabIndex = 15
        lblDescription.Text = "Description"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLShelfStockTemplateHeaderBindingSource
        '
        'BLShelfStockTemplateHeaderBindingSource
        '
        Me.BLShelfStockTemplateHeaderBindingSource.DataSource = GetType(MobileAdmin.BLShelfStockTemplateHeader)
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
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
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(803, 26)
        Me.SdNavigatorBar1.TabIndex = 3
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 175)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbColDetail
        Me.XtraTabControl1.Size = New System.Drawing.Size(779, 253)
        Me.XtraTabControl1.TabIndex = 68
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbColDetail})
        '
        'tbColDetail
        '
        Me.tbColDetail.AutoScroll = True
        Me.tbColDetail.Controls.Add(Me.BLShelfStockTemplateDetailGridControl)
        Me.tbColDetail.Name = "tbColDetail"
        Me.tbColDetail.Size = New System.Drawing.Size(773, 225)
        Me.tbColDetail.Text = "Detail"
        '
        'BLShelfStockTemplateDetailGridControl
        '
        Me.BLShelfStockTemplateDetailGridControl.DataSource = Me.BLShelfStockTemplateDetailBindingSource
        Me.BLShelfStockTemplateDetailGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLShelfStockTemplateDetailGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLShelfStockTemplateDetailGridControl.MainView = Me.BLShelfStockTemplateDetailGridView
        Me.BLShelfStockTemplateDetailGridControl.Name = "BLShelfStockTemplateDetailGridControl"
        Me.BLShelfStockTemplateDetailGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEditQty, Me.RepositoryItemSpinEditItemPrice})
        Me.BLShelfStockTemplateDetailGridControl.Size = New System.Drawing.Size(773, 225)
        Me.BLShelfStockTemplateDetailGridControl.TabIndex = 0
        Me.BLShelfStockTemplateDetailGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLShelfStockTemplateDetailGridView})
        '
        'BLShelfStockTemplateDetailBindingSource
        '
        Me.BLShelfStockTemplateDetailBindingSource.DataSource = GetType(MobileAdmin.BLShelfStockTemplateDetail)
        '
        'BLShelfStockTemplateDetailGridView
        '
        Me.BLShelfStockTemplateDetailGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfk_sth_seq, Me.colstd_seq, Me.colfk_ia_item_id, Me.colia_item_code, Me.colia_name, Me.colstd_item_price, Me.colfk_un_code, Me.colstd_qty})
        Me.BLShelfStockTemplateDetailGridView.GridControl = Me.BLShelfStockTemplateDetailGridControl
        Me.BLShelfStockTemplateDetailGridView.Name = "BLShelfStockTemplateDetailGridView"
        Me.BLShelfStockTemplateDetailGridView.OptionsView.ColumnAutoWidth = False
        '
        'colfk_sth_seq
        '
        Me.colfk_sth_seq.FieldName = "fk_sth_seq"
        Me.colfk_sth_seq.Name = "colfk_sth_seq"
        '
        'colstd_seq
        '
        Me.colstd_seq.FieldName = "std_seq"
        Me.colstd_seq.Name = "colstd_seq"
        '
        'colfk_ia_item_id
        '
        Me.colfk_ia_item_id.FieldName = "fk_ia_item_id"
        Me.colfk_ia_item_id.Name = "colfk_ia_item_id"
        '
        'colia_item_code
        '
        Me.colia_item_code.Caption = "Item Code"
        Me.colia_item_code.FieldName = "ia_item_code"
        Me.colia_item_code.Name = "colia_item_code"
        Me.colia_item_code.Visible = True
        Me.colia_item_code.VisibleIndex = 0
        Me.colia_item_code.Width = 119
        '
        'colia_name
        '
        Me.colia_name.Caption = "Item Name"
        Me.colia_name.FieldName = "ia_name"
        Me.colia_name.Name = "colia_name"
        Me.colia_name.OptionsColumn.AllowEdit = False
        Me.colia_name.Visible = True
        Me.colia_name.VisibleIndex = 1
        Me.colia_name.Width = 285
        '
        'colstd_item_price
        '
        Me.colstd_item_price.Caption = "Price"
        Me.colstd_item_price.ColumnEdit = Me.RepositoryItemSpinEditItemPrice
        Me.colstd_item_price.FieldName = "std_item_price"
        Me.colstd_item_price.Name = "colstd_item_price"
        Me.colstd_item_price.Visible = True
        Me.colstd_item_price.VisibleIndex = 2
        Me.colstd_item_price.Width = 122
        '
        'RepositoryItemSpinEditItemPrice
        '
        Me.RepositoryItemSpinEditItemPrice.AutoHeight = False
        Me.RepositoryItemSpinEditItemPrice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditItemPrice.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditItemPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditItemPrice.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditItemPrice.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditItemPrice.Mask.EditMask = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditItemPrice.MaxValue = New Decimal(New Integer() {-1304428545, 434162106, 542, 0})
        Me.RepositoryItemSpinEditItemPrice.Name = "RepositoryItemSpinEditItemPrice"
        '
        'colfk_un_code
        '
        Me.colfk_un_code.Caption = "Unit"
        Me.colfk_un_code.FieldName = "fk_un_code"
        Me.colfk_un_code.Name = "colfk_un_code"
        Me.colfk_un_code.OptionsColumn.AllowEdit = False
        Me.colfk_un_code.Visible = True
        Me.colfk_un_code.VisibleIndex = 3
        '
        'colstd_qty
        '
        Me.colstd_qty.Caption = "Qty"
        Me.colstd_qty.ColumnEdit = Me.RepositoryItemSpinEditQty
        Me.colstd_qty.FieldName = "std_qty"
        Me.colstd_qty.Name = "colstd_qty"
        Me.colstd_qty.Visible = True
        Me.colstd_qty.VisibleIndex = 4
        Me.colstd_qty.Width = 107
        '
        'RepositoryItemSpinEditQty
        '
        Me.RepositoryItemSpinEditQty.AutoHeight = False
        Me.RepositoryItemSpinEditQty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditQty.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditQty.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditQty.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditQty.Mask.EditMask = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditQty.MaxValue = New Decimal(New Integer() {-1304428545, 434162106, 542, 0})
        Me.RepositoryItemSpinEditQty.Name = "RepositoryItemSpinEditQty"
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
        Me.SdStatus1.Size = New System.Drawing.Size(803, 27)
        Me.SdStatus1.TabIndex = 69
        '
        'pnlHeader
        '
        Me.pnlHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHeader.Controls.Add(Me.lblClient)
        Me.pnlHeader.Controls.Add(Me.lblClientCategory)
        Me.pnlHeader.Controls.Add(Me.lblActivity)
        Me.pnlHeader.Controls.Add(Me.btnFillItemsFromCatalog)
        Me.pnlHeader.Controls.Add(Me.btnDuplicateTransaction)
        Me.pnlHeader.Controls.Add(lblDescription)
        Me.pnlHeader.Controls.Add(Me.Sth_descTextEdit)
        Me.pnlHeader.Controls.Add(Sth_dateLabel)
        Me.pnlHeader.Controls.Add(Me.Sth_dateDateEdit)
        Me.pnlHeader.Controls.Add(lblCurrency)
        Me.pnlHeader.Controls.Add(Me.Cura_code1TextEdit)
        Me.pnlHeader.Controls.Add(Me.Act_nameTextEdit)
        Me.pnlHeader.Controls.Add(Me.Cc_nameTextEdit)
        Me.pnlHeader.Controls.Add(Me.Cust_nameTextEdit)
        Me.pnlHeader.Controls.Add(lblSequence)
        Me.pnlHeader.Controls.Add(Me.Sth_seqSpinEdit)
        Me.pnlHeader.Location = New System.Drawing.Point(12, 33)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(775, 136)
        Me.pnlHeader.TabIndex = 70
        '
        'lblClient
        '
        Me.lblClient.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)
        Me.lblClient.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblClient.Location = New System.Drawing.Point(18, 77)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(27, 13)
        Me.lblClient.TabIndex = 43
        Me.lblClient.Text = "Client"
        '
        'lblClientCategory
        '
        Me.lblClientCategory.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)
        Me.lblClientCategory.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblClientCategory.Location = New System.Drawing.Point(18, 77)
        Me.lblClientCategory.Name = "lblClientCategory"
        Me.lblClientCategory.Size = New System.Drawing.Size(75, 13)
        Me.lblClientCategory.TabIndex = 42
        Me.lblClientCategory.Text = "Client Category"
        '
        'lblActivity
        '
        Me.lblActivity.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Underline)
        Me.lblActivity.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblActivity.Location = New System.Drawing.Point(18, 77)
        Me.lblActivity.Name = "lblActivity"
        Me.lblActivity.Size = New System.Drawing.Size(36, 13)
        Me.lblActivity.TabIndex = 41
        Me.lblActivity.Text = "Activity"
        '
        'btnFillItemsFromCatalog
        '
        Me.btnFillItemsFromCatalog.Appearance.BackColor = System.Drawing.Color.White
        Me.btnFillItemsFromCatalog.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnFillItemsFromCatalog.Appearance.BorderColor = System.Drawing.Color.White
        Me.btnFillItemsFromCatalog.Appearance.Options.UseBackColor = True
        Me.btnFillItemsFromCatalog.Appearance.Options.UseBorderColor = True
        Me.btnFillItemsFromCatalog.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFillItemsFromCatalog.Location = New System.Drawing.Point(458, 14)
        Me.btnFillItemsFromCatalog.Name = "btnFillItemsFromCatalog"
        Me.btnFillItemsFromCatalog.Size = New System.Drawing.Size(122, 27)
        ToolTipTitleItem1.Text = "Fill Items From Catalog"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.btnFillItemsFromCatalog.SuperTip = SuperToolTip1
        Me.btnFillItemsFromCatalog.TabIndex = 40
        Me.btnFillItemsFromCatalog.Text = "Fill Items From Catalog"
        Me.btnFillItemsFromCatalog.ToolTip = "Fill Items From Catalog"
        '
        'btnDuplicateTransaction
        '
        Me.btnDuplicateTransaction.Appearance.BackColor = System.Drawing.Color.White
        Me.btnDuplicateTransaction.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnDuplicateTransaction.Appearance.BorderColor = System.Drawing.Color.White
        Me.btnDuplicateTransaction.Appearance.Options.UseBackColor = True
        Me.btnDuplicateTransaction.Appearance.Options.UseBorderColor = True
        Me.btnDuplicateTransaction.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDuplicateTransaction.Location = New System.Drawing.Point(458, 51)
        Me.btnDuplicateTransaction.Name = "btnDuplicateTransaction"
        Me.btnDuplicateTransaction.Size = New System.Drawing.Size(122, 26)
        ToolTipTitleItem2.Text = "Duplicate Transaction"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.btnDuplicateTransaction.SuperTip = SuperToolTip2
        Me.btnDuplicateTransaction.TabIndex = 39
        Me.btnDuplicateTransaction.Text = "Duplicate Transaction"
        Me.btnDuplicateTransaction.ToolTip = "Duplicate Transaction"
        '
        'Sth_descTextEdit
        '
        Me.Sth_descTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLShelfStockTemplateHeaderBindingSource, "sth_desc", True))
        Me.Sth_descTextEdit.Location = New System.Drawing.Point(107, 42)
        Me.Sth_descTextEdit.Name = "Sth_descTextEdit"
        Me.Sth_descTextEdit.Size = New System.Drawing.Size(325, 20)
        Me.Sth_descTextEdit.TabIndex = 2
        '
        'Sth_dateDateEdit
        '
        Me.Sth_dateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLShelfStockTemplateHeaderBindingSource, "sth_date", True))
        Me.Sth_dateDateEdit.EditValue = Nothing
        Me.Sth_dateDateEdit.Location = New System.Drawing.Point(332, 11)
        Me.Sth_dateDateEdit.Name = "Sth_dateDateEdit"
        Me.Sth_dateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Sth_dateDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Sth_dateDateEdit.Size = New System.Drawing.Size(100, 20)
        Me.Sth_dateDateEdit.TabIndex = 1
        '
        'Cura_code1TextEdit
        '
        Me.Cura_code1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLShelfStockTemplateHeaderBindingSource, "cura_code1", True))
        Me.Cura_code1TextEdit.Location = New System.Drawing.Point(107, 104)
        Me.Cura_code1TextEdit.Name = "Cura_code1TextEdit"
        Me.Cura_code1TextEdit.Size = New System.Drawing.Size(100, 20)
        Me.Cura_code1TextEdit.TabIndex = 6
        '
        'Act_nameTextEdit
        '
        Me.Act_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLShelfStockTemplateHeaderBindingSource, "act_name", True))
        Me.Act_nameTextEdit.Location = New System.Drawing.Point(107, 73)
        Me.Act_nameTextEdit.Name = "Act_nameTextEdit"
        Me.Act_nameTextEdit.Size = New System.Drawing.Size(325, 20)
        Me.Act_nameTextEdit.TabIndex = 5
        '
        'Cc_nameTextEdit
        '
        Me.Cc_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLShelfStockTemplateHeaderBindingSource, "cc_name", True))
        Me.Cc_nameTextEdit.Location = New System.Drawing.Point(107, 73)
        Me.Cc_nameTextEdit.Name = "Cc_nameTextEdit"
        Me.Cc_nameTextEdit.Size = New System.Drawing.Size(325, 20)
        Me.Cc_nameTextEdit.TabIndex = 3
        '
        'Cust_nameTextEdit
        '
        Me.Cust_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLShelfStockTemplateHeaderBindingSource, "cust_name", True))
        Me.Cust_nameTextEdit.Location = New System.Drawing.Point(107, 73)
        Me.Cust_nameTextEdit.Name = "Cust_nameTextEdit"
        Me.Cust_nameTextEdit.Size = New System.Drawing.Size(325, 20)
        Me.Cust_nameTextEdit.TabIndex = 4
        '
        'Sth_seqSpinEdit
        '
        Me.Sth_seqSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLShelfStockTemplateHeaderBindingSource, "sth_seq", True))
        Me.Sth_seqSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Sth_seqSpinEdit.Enabled = False
        Me.Sth_seqSpinEdit.Location = New System.Drawing.Point(107, 11)
        Me.Sth_seqSpinEdit.Name = "Sth_seqSpinEdit"
        Me.Sth_seqSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Sth_seqSpinEdit.Size = New System.Drawing.Size(123, 20)
        Me.Sth_seqSpinEdit.TabIndex = 10
        '
        'frmStockCountItemsTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 464)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Name = "frmStockCountItemsTemplate"
        Me.Text = "Stock Count Items Template"
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLShelfStockTemplateHeaderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbColDetail.ResumeLayout(False)
        CType(Me.BLShelfStockTemplateDetailGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLShelfStockTemplateDetailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLShelfStockTemplateDetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditItemPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.Sth_descTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sth_dateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sth_dateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cura_code1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Act_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cc_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cust_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sth_seqSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents pnlHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbColDetail As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents Sth_descTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLShelfStockTemplateHeaderBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sth_dateDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Cura_code1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Act_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cc_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cust_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Sth_seqSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BLShelfStockTemplateDetailGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLShelfStockTemplateDetailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLShelfStockTemplateDetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfk_sth_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colstd_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_ia_item_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colia_item_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colia_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colstd_item_price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_un_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colstd_qty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemSpinEditItemPrice As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemSpinEditQty As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents btnFillItemsFromCatalog As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDuplicateTransaction As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClientCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblActivity As DevExpress.XtraEditors.LabelControl
End Class
