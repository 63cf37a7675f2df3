<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiagnostic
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
        Me.SdStatus1 = New SD.SDStatus
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.xtcParams = New DevExpress.XtraTab.XtraTabControl
        Me.tbItems = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.btnRunItemsDiagnostic = New DevExpress.XtraEditors.SimpleButton
        Me.lblItemDiagnosticExplanation = New DevExpress.XtraEditors.LabelControl
        Me.lbItemsCustomer = New DevExpress.XtraEditors.LabelControl
        Me.lblItemsTrxType = New DevExpress.XtraEditors.LabelControl
        Me.txtItemsItemName = New DevExpress.XtraEditors.TextEdit
        Me.cboItemsTrxType = New DevExpress.XtraEditors.LookUpEdit
        Me.txtItemsItemCode = New DevExpress.XtraEditors.TextEdit
        Me.txtItemsCustomer = New DevExpress.XtraEditors.TextEdit
        Me.lblItemsItem = New DevExpress.XtraEditors.LabelControl
        Me.tbSalesOrder = New DevExpress.XtraTab.XtraTabPage
        Me.PanelSalesOrder = New DevExpress.XtraEditors.PanelControl
        Me.btnRunSalesOrderDiagnostic = New DevExpress.XtraEditors.SimpleButton
        Me.lblSalesOrderDiagnosticExplanation = New DevExpress.XtraEditors.LabelControl
        Me.lblSalesOrderCustomer = New DevExpress.XtraEditors.LabelControl
        Me.txtSalesOrderCustomer = New DevExpress.XtraEditors.TextEdit
        Me.pnlDiagType = New DevExpress.XtraEditors.PanelControl
        Me.lstDiagnosticType = New DevExpress.XtraEditors.ListBoxControl
        Me.BLGetDiagnosticGridControl = New DevExpress.XtraGrid.GridControl
        Me.BLGetDiagnosticBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLGetDiagnosticGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colstrMessage = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colstrDiagType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.panHeader = New DevExpress.XtraEditors.PanelControl
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.pnlLogin = New DevExpress.XtraEditors.PanelControl
        Me.btnLogIn = New DevExpress.XtraEditors.SimpleButton
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl
        Me.txtProfile = New DevExpress.XtraEditors.TextEdit
        Me.lblProfile = New DevExpress.XtraEditors.LabelControl
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.xtcParams, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcParams.SuspendLayout()
        Me.tbItems.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtItemsItemName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboItemsTrxType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemsItemCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemsCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSalesOrder.SuspendLayout()
        CType(Me.PanelSalesOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSalesOrder.SuspendLayout()
        CType(Me.txtSalesOrderCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDiagType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDiagType.SuspendLayout()
        CType(Me.lstDiagnosticType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLGetDiagnosticGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLGetDiagnosticBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLGetDiagnosticGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.pnlLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogin.SuspendLayout()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProfile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = ""
        Me.SdStatus1.CreatedDate = New Date(CType(0, Long))
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = True
        Me.SdStatus1.Location = New System.Drawing.Point(0, 527)
        Me.SdStatus1.ModifiedBy = ""
        Me.SdStatus1.ModifiedDate = New Date(CType(0, Long))
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(1305, 29)
        Me.SdStatus1.TabIndex = 7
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
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(1305, 26)
        Me.SdNavigatorBar1.TabIndex = 6
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 257)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1281, 266)
        Me.XtraTabControl1.TabIndex = 5
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.xtcParams)
        Me.XtraTabPage1.Controls.Add(Me.pnlDiagType)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1275, 238)
        Me.XtraTabPage1.Text = "Diagnostic"
        '
        'xtcParams
        '
        Me.xtcParams.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xtcParams.Location = New System.Drawing.Point(148, 5)
        Me.xtcParams.Name = "xtcParams"
        Me.xtcParams.SelectedTabPage = Me.tbItems
        Me.xtcParams.Size = New System.Drawing.Size(1124, 225)
        Me.xtcParams.TabIndex = 35
        Me.xtcParams.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbItems, Me.tbSalesOrder})
        Me.xtcParams.Visible = False
        '
        'tbItems
        '
        Me.tbItems.Controls.Add(Me.PanelControl2)
        Me.tbItems.Name = "tbItems"
        Me.tbItems.PageVisible = False
        Me.tbItems.Size = New System.Drawing.Size(1118, 197)
        Me.tbItems.Text = "Items"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnRunItemsDiagnostic)
        Me.PanelControl2.Controls.Add(Me.lblItemDiagnosticExplanation)
        Me.PanelControl2.Controls.Add(Me.lbItemsCustomer)
        Me.PanelControl2.Controls.Add(Me.lblItemsTrxType)
        Me.PanelControl2.Controls.Add(Me.txtItemsItemName)
        Me.PanelControl2.Controls.Add(Me.cboItemsTrxType)
        Me.PanelControl2.Controls.Add(Me.txtItemsItemCode)
        Me.PanelControl2.Controls.Add(Me.txtItemsCustomer)
        Me.PanelControl2.Controls.Add(Me.lblItemsItem)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1118, 197)
        Me.PanelControl2.TabIndex = 0
        '
        'btnRunItemsDiagnostic
        '
        Me.btnRunItemsDiagnostic.Appearance.BackColor = System.Drawing.Color.White
        Me.btnRunItemsDiagnostic.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnRunItemsDiagnostic.Appearance.BorderColor = System.Drawing.Color.White
        Me.btnRunItemsDiagnostic.Appearance.Options.UseBackColor = True
        Me.btnRunItemsDiagnostic.Appearance.Options.UseBorderColor = True
        Me.btnRunItemsDiagnostic.Location = New System.Drawing.Point(6, 145)
        Me.btnRunItemsDiagnostic.Name = "btnRunItemsDiagnostic"
        Me.btnRunItemsDiagnostic.Size = New System.Drawing.Size(132, 23)
        Me.btnRunItemsDiagnostic.TabIndex = 7
        Me.btnRunItemsDiagnostic.Text = "Run Diagnostic"
        '
        'lblItemDiagnosticExplanation
        '
        Me.lblItemDiagnosticExplanation.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemDiagnosticExplanation.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblItemDiagnosticExplanation.Location = New System.Drawing.Point(6, 109)
        Me.lblItemDiagnosticExplanation.Name = "lblItemDiagnosticExplanation"
        Me.lblItemDiagnosticExplanation.Size = New System.Drawing.Size(343, 16)
        Me.lblItemDiagnosticExplanation.TabIndex = 22
        Me.lblItemDiagnosticExplanation.Text = "This is to find why a certain item is not found in the item list"
        '
        'lbItemsCustomer
        '
        Me.lbItemsCustomer.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lbItemsCustomer.Location = New System.Drawing.Point(5, 16)
        Me.lbItemsCustomer.Name = "lbItemsCustomer"
        Me.lbItemsCustomer.Size = New System.Drawing.Size(46, 13)
        Me.lbItemsCustomer.TabIndex = 18
        Me.lbItemsCustomer.Text = "Customer"
        '
        'lblItemsTrxType
        '
        Me.lblItemsTrxType.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblItemsTrxType.Location = New System.Drawing.Point(6, 47)
        Me.lblItemsTrxType.Name = "lblItemsTrxType"
        Me.lblItemsTrxType.Size = New System.Drawing.Size(43, 13)
        Me.lblItemsTrxType.TabIndex = 11
        Me.lblItemsTrxType.Text = "Trx Type"
        '
        'txtItemsItemName
        '
        Me.txtItemsItemName.Enabled = False
        Me.txtItemsItemName.Location = New System.Drawing.Point(139, 72)
        Me.txtItemsItemName.Name = "txtItemsItemName"
        Me.txtItemsItemName.Size = New System.Drawing.Size(235, 20)
        Me.txtItemsItemName.TabIndex = 21
        '
        'cboItemsTrxType
        '
        Me.cboItemsTrxType.Location = New System.Drawing.Point(61, 44)
        Me.cboItemsTrxType.Name = "cboItemsTrxType"
        Me.cboItemsTrxType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboItemsTrxType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.cboItemsTrxType.Properties.DisplayMember = "Name"
        Me.cboItemsTrxType.Properties.DropDownRows = 3
        Me.cboItemsTrxType.Properties.ShowHeader = False
        Me.cboItemsTrxType.Properties.ValueMember = "ID"
        Me.cboItemsTrxType.Size = New System.Drawing.Size(212, 20)
        Me.cboItemsTrxType.TabIndex = 5
        '
        'txtItemsItemCode
        '
        Me.txtItemsItemCode.Location = New System.Drawing.Point(60, 72)
        Me.txtItemsItemCode.Name = "txtItemsItemCode"
        Me.txtItemsItemCode.Size = New System.Drawing.Size(74, 20)
        Me.txtItemsItemCode.TabIndex = 6
        '
        'txtItemsCustomer
        '
        Me.txtItemsCustomer.Location = New System.Drawing.Point(60, 13)
        Me.txtItemsCustomer.Name = "txtItemsCustomer"
        Me.txtItemsCustomer.Size = New System.Drawing.Size(314, 20)
        Me.txtItemsCustomer.TabIndex = 4
        '
        'lblItemsItem
        '
        Me.lblItemsItem.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblItemsItem.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblItemsItem.Location = New System.Drawing.Point(5, 75)
        Me.lblItemsItem.Name = "lblItemsItem"
        Me.lblItemsItem.Size = New System.Drawing.Size(22, 13)
        Me.lblItemsItem.TabIndex = 20
        Me.lblItemsItem.Text = "Item"
        '
        'tbSalesOrder
        '
        Me.tbSalesOrder.Controls.Add(Me.PanelSalesOrder)
        Me.tbSalesOrder.Name = "tbSalesOrder"
        Me.tbSalesOrder.Size = New System.Drawing.Size(1118, 197)
        Me.tbSalesOrder.Text = "Sales Order"
        '
        'PanelSalesOrder
        '
        Me.PanelSalesOrder.Controls.Add(Me.btnRunSalesOrderDiagnostic)
        Me.PanelSalesOrder.Controls.Add(Me.lblSalesOrderDiagnosticExplanation)
        Me.PanelSalesOrder.Controls.Add(Me.lblSalesOrderCustomer)
        Me.PanelSalesOrder.Controls.Add(Me.txtSalesOrderCustomer)
        Me.PanelSalesOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSalesOrder.Location = New System.Drawing.Point(0, 0)
        Me.PanelSalesOrder.Name = "PanelSalesOrder"
        Me.PanelSalesOrder.Size = New System.Drawing.Size(1118, 197)
        Me.PanelSalesOrder.TabIndex = 1
        '
        'btnRunSalesOrderDiagnostic
        '
        Me.btnRunSalesOrderDiagnostic.Appearance.BackColor = System.Drawing.Color.White
        Me.btnRunSalesOrderDiagnostic.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnRunSalesOrderDiagnostic.Appearance.BorderColor = System.Drawing.Color.White
        Me.btnRunSalesOrderDiagnostic.Appearance.Options.UseBackColor = True
        Me.btnRunSalesOrderDiagnostic.Appearance.Options.UseBorderColor = True
        Me.btnRunSalesOrderDiagnostic.Location = New System.Drawing.Point(6, 145)
        Me.btnRunSalesOrderDiagnostic.Name = "btnRunSalesOrderDiagnostic"
        Me.btnRunSalesOrderDiagnostic.Size = New System.Drawing.Size(132, 23)
        Me.btnRunSalesOrderDiagnostic.TabIndex = 7
        Me.btnRunSalesOrderDiagnostic.Text = "Run Diagnostic"
        '
        'lblSalesOrderDiagnosticExplanation
        '
        Me.lblSalesOrderDiagnosticExplanation.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesOrderDiagnosticExplanation.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblSalesOrderDiagnosticExplanation.Location = New System.Drawing.Point(6, 109)
        Me.lblSalesOrderDiagnosticExplanation.Name = "lblSalesOrderDiagnosticExplanation"
        Me.lblSalesOrderDiagnosticExplanation.Size = New System.Drawing.Size(389, 16)
        Me.lblSalesOrderDiagnosticExplanation.TabIndex = 22
        Me.lblSalesOrderDiagnosticExplanation.Text = "This is to find why the logged in user cannot add a new Sales Order"
        '
        'lblSalesOrderCustomer
        '
        Me.lblSalesOrderCustomer.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblSalesOrderCustomer.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSalesOrderCustomer.Location = New System.Drawing.Point(5, 16)
        Me.lblSalesOrderCustomer.Name = "lblSalesOrderCustomer"
        Me.lblSalesOrderCustomer.Size = New System.Drawing.Size(46, 13)
        Me.lblSalesOrderCustomer.TabIndex = 18
        Me.lblSalesOrderCustomer.Text = "Customer"
        '
        'txtSalesOrderCustomer
        '
        Me.txtSalesOrderCustomer.Location = New System.Drawing.Point(60, 13)
        Me.txtSalesOrderCustomer.Name = "txtSalesOrderCustomer"
        Me.txtSalesOrderCustomer.Size = New System.Drawing.Size(314, 20)
        Me.txtSalesOrderCustomer.TabIndex = 4
        '
        'pnlDiagType
        '
        Me.pnlDiagType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlDiagType.Controls.Add(Me.lstDiagnosticType)
        Me.pnlDiagType.Location = New System.Drawing.Point(5, 3)
        Me.pnlDiagType.Name = "pnlDiagType"
        Me.pnlDiagType.Size = New System.Drawing.Size(137, 227)
        Me.pnlDiagType.TabIndex = 25
        Me.pnlDiagType.Visible = False
        '
        'lstDiagnosticType
        '
        Me.lstDiagnosticType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDiagnosticType.Items.AddRange(New Object() {"Items", "Sales Order"})
        Me.lstDiagnosticType.Location = New System.Drawing.Point(2, 2)
        Me.lstDiagnosticType.Name = "lstDiagnosticType"
        Me.lstDiagnosticType.Size = New System.Drawing.Size(133, 223)
        Me.lstDiagnosticType.TabIndex = 24
        '
        'BLGetDiagnosticGridControl
        '
        Me.BLGetDiagnosticGridControl.DataSource = Me.BLGetDiagnosticBindingSource
        Me.BLGetDiagnosticGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLGetDiagnosticGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLGetDiagnosticGridControl.MainView = Me.BLGetDiagnosticGridView
        Me.BLGetDiagnosticGridControl.Name = "BLGetDiagnosticGridControl"
        Me.BLGetDiagnosticGridControl.Size = New System.Drawing.Size(929, 174)
        Me.BLGetDiagnosticGridControl.TabIndex = 0
        Me.BLGetDiagnosticGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLGetDiagnosticGridView})
        '
        'BLGetDiagnosticBindingSource
        '
        Me.BLGetDiagnosticBindingSource.DataSource = GetType(MobileAdmin.BLGetDiagnostic)
        '
        'BLGetDiagnosticGridView
        '
        Me.BLGetDiagnosticGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colstrMessage, Me.colstrDiagType})
        Me.BLGetDiagnosticGridView.GridControl = Me.BLGetDiagnosticGridControl
        Me.BLGetDiagnosticGridView.Name = "BLGetDiagnosticGridView"
        '
        'colstrMessage
        '
        Me.colstrMessage.Caption = "Message"
        Me.colstrMessage.FieldName = "strMessage"
        Me.colstrMessage.Name = "colstrMessage"
        Me.colstrMessage.OptionsColumn.AllowEdit = False
        Me.colstrMessage.Visible = True
        Me.colstrMessage.VisibleIndex = 1
        Me.colstrMessage.Width = 725
        '
        'colstrDiagType
        '
        Me.colstrDiagType.Caption = "Diagnostic Type"
        Me.colstrDiagType.FieldName = "strDiagType"
        Me.colstrDiagType.Name = "colstrDiagType"
        Me.colstrDiagType.OptionsColumn.AllowEdit = False
        Me.colstrDiagType.Visible = True
        Me.colstrDiagType.VisibleIndex = 0
        Me.colstrDiagType.Width = 120
        '
        'panHeader
        '
        Me.panHeader.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panHeader.Controls.Add(Me.XtraTabControl2)
        Me.panHeader.Controls.Add(Me.pnlLogin)
        Me.panHeader.Location = New System.Drawing.Point(13, 32)
        Me.panHeader.Name = "panHeader"
        Me.panHeader.Size = New System.Drawing.Size(1276, 219)
        Me.panHeader.TabIndex = 4
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl2.Location = New System.Drawing.Point(332, 5)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage2
        Me.XtraTabControl2.Size = New System.Drawing.Size(935, 202)
        Me.XtraTabControl2.TabIndex = 23
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2})
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.AutoScroll = True
        Me.XtraTabPage2.Controls.Add(Me.BLGetDiagnosticGridControl)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(929, 174)
        Me.XtraTabPage2.Text = "Diagnostic Result"
        '
        'pnlLogin
        '
        Me.pnlLogin.Controls.Add(Me.btnLogIn)
        Me.pnlLogin.Controls.Add(Me.txtPassword)
        Me.pnlLogin.Controls.Add(Me.LabelControl1)
        Me.pnlLogin.Controls.Add(Me.lblCompany)
        Me.pnlLogin.Controls.Add(Me.txtProfile)
        Me.pnlLogin.Controls.Add(Me.lblProfile)
        Me.pnlLogin.Controls.Add(Me.txtCompany)
        Me.pnlLogin.Location = New System.Drawing.Point(5, 5)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(321, 202)
        Me.pnlLogin.TabIndex = 22
        '
        'btnLogIn
        '
        Me.btnLogIn.Appearance.BackColor = System.Drawing.Color.White
        Me.btnLogIn.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnLogIn.Appearance.BorderColor = System.Drawing.Color.White
        Me.btnLogIn.Appearance.Options.UseBackColor = True
        Me.btnLogIn.Appearance.Options.UseBorderColor = True
        Me.btnLogIn.Location = New System.Drawing.Point(150, 97)
        Me.btnLogIn.Name = "btnLogIn"
        Me.btnLogIn.Size = New System.Drawing.Size(132, 23)
        Me.btnLogIn.TabIndex = 4
        Me.btnLogIn.Text = "Log In"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(70, 71)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(212, 20)
        Me.txtPassword.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl1.Location = New System.Drawing.Point(13, 74)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl1.TabIndex = 19
        Me.LabelControl1.Text = "Password"
        '
        'lblCompany
        '
        Me.lblCompany.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblCompany.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCompany.Location = New System.Drawing.Point(13, 17)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(45, 13)
        Me.lblCompany.TabIndex = 17
        Me.lblCompany.Text = "Company"
        '
        'txtProfile
        '
        Me.txtProfile.Location = New System.Drawing.Point(70, 42)
        Me.txtProfile.Name = "txtProfile"
        Me.txtProfile.Size = New System.Drawing.Size(212, 20)
        Me.txtProfile.TabIndex = 2
        '
        'lblProfile
        '
        Me.lblProfile.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblProfile.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblProfile.Location = New System.Drawing.Point(13, 45)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(45, 13)
        Me.lblProfile.TabIndex = 16
        Me.lblProfile.Text = "Log In As"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(70, 14)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(212, 20)
        Me.txtCompany.TabIndex = 1
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLGetDiagnosticBindingSource
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'frmDiagnostic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1305, 556)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.Name = "frmDiagnostic"
        Me.Text = "Diagnostic"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.xtcParams, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcParams.ResumeLayout(False)
        Me.tbItems.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtItemsItemName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboItemsTrxType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemsItemCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemsCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSalesOrder.ResumeLayout(False)
        CType(Me.PanelSalesOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSalesOrder.ResumeLayout(False)
        Me.PanelSalesOrder.PerformLayout()
        CType(Me.txtSalesOrderCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDiagType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDiagType.ResumeLayout(False)
        CType(Me.lstDiagnosticType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLGetDiagnosticGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLGetDiagnosticBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLGetDiagnosticGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.pnlLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogin.ResumeLayout(False)
        Me.pnlLogin.PerformLayout()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProfile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboItemsTrxType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtProfile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblProfile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblItemsTrxType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLGetDiagnosticGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLGetDiagnosticBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLGetDiagnosticGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colstrMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents txtItemsItemCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblItemsItem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtItemsCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbItemsCustomer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtItemsItemName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colstrDiagType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pnlLogin As DevExpress.XtraEditors.PanelControl
    Friend WithEvents xtcParams As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbItems As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDiagType As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstDiagnosticType As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblItemDiagnosticExplanation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnLogIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRunItemsDiagnostic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbSalesOrder As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelSalesOrder As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRunSalesOrderDiagnostic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSalesOrderDiagnosticExplanation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSalesOrderCustomer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSalesOrderCustomer As DevExpress.XtraEditors.TextEdit
End Class
