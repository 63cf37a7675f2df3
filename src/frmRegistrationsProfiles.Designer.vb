Partial Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FormSecurityCustom1 As SD.FormSecurityCustom
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistrationsProfiles))
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        FormSecurityCustom1 = New SD.FormSecurityCustom()
        Me.panHeader = New DevExpress.XtraEditors.PanelControl()
        Me.lblDimension = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditModule = New DevExpress.XtraEditors.LookUpEdit()
        Me.cboDeviceType = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtDeviceTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DSInitialization = New MobileAdmin.DSInitialization()
        Me.cboThirdParty = New DevExpress.XtraEditors.LookUpEdit()
        Me.DtThirdParyTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.deFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.deTillDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTillDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFromDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtThirdParty = New DevExpress.XtraEditors.TextEdit()
        Me.txtWarehouse = New DevExpress.XtraEditors.TextEdit()
        Me.cboBlocked = New System.Windows.Forms.ComboBox()
        Me.cboActive = New System.Windows.Forms.ComboBox()
        Me.txtDeviceToken = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobileNbr = New DevExpress.XtraEditors.TextEdit()
        Me.lblBlocked = New DevExpress.XtraEditors.LabelControl()
        Me.lblThirdParty = New DevExpress.XtraEditors.LabelControl()
        Me.lblWarehouse = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.lblDeviceType = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobileNbr = New DevExpress.XtraEditors.LabelControl()
        Me.lblWsUrl = New DevExpress.XtraEditors.LabelControl()
        Me.txtWsUrl = New DevExpress.XtraEditors.TextEdit()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.lblFirstName = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.grdRegProfiles = New DevExpress.XtraGrid.GridControl()
        Me.BLRegProfilesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLRegProfilesGridView = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colrg_createddate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_id = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_firstname = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_lastname = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colrg_app = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditApp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colgrp_name = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_AuxType = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_SOUsername = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colParams = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemButtonEditParams = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colDevices = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemButtonEditDevices = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colrg_active = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEditActive = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colrg_blocked = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEditBlocked = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCmpCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAuxName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colwa_name = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBatchName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPOSName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAccCmpSeq = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_wa_code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_aux_id = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_bat_code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_ps_code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colSendNotification = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemButtonEditSendNot = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colrg_NotificationSent = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNotifStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNotifInfo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colrg_username = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_password = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemTextEditPassword = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colrg_WsName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_wsurl = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_devicetype = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_devicetoken = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_email = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrg_mobilenbr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRpauxUsername = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRpauxPassword = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditThirdParty = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEditPrinterType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEditPaperWidth = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.SdStatus1 = New SD.SDStatus()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.LookUpEditModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDeviceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeviceTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboThirdParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtThirdParyTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTillDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThirdParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWarehouse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeviceToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobileNbr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWsUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.grdRegProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRegProfilesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRegProfilesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditParams, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditBlocked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditSendNot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditThirdParty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPrinterType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPaperWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panHeader
        '
        resources.ApplyResources(Me.panHeader, "panHeader")
        Me.panHeader.Controls.Add(Me.lblDimension)
        Me.panHeader.Controls.Add(Me.LookUpEditModule)
        Me.panHeader.Controls.Add(Me.cboDeviceType)
        Me.panHeader.Controls.Add(Me.cboThirdParty)
        Me.panHeader.Controls.Add(Me.deFromDate)
        Me.panHeader.Controls.Add(Me.deTillDate)
        Me.panHeader.Controls.Add(Me.lblTillDate)
        Me.panHeader.Controls.Add(Me.lblFromDate)
        Me.panHeader.Controls.Add(Me.txtThirdParty)
        Me.panHeader.Controls.Add(Me.txtWarehouse)
        Me.panHeader.Controls.Add(Me.cboBlocked)
        Me.panHeader.Controls.Add(Me.cboActive)
        Me.panHeader.Controls.Add(Me.txtDeviceToken)
        Me.panHeader.Controls.Add(Me.txtMobileNbr)
        Me.panHeader.Controls.Add(Me.lblBlocked)
        Me.panHeader.Controls.Add(Me.lblThirdParty)
        Me.panHeader.Controls.Add(Me.lblWarehouse)
        Me.panHeader.Controls.Add(Me.lblCompany)
        Me.panHeader.Controls.Add(Me.lblDeviceType)
        Me.panHeader.Controls.Add(Me.LabelControl1)
        Me.panHeader.Controls.Add(Me.lblMobileNbr)
        Me.panHeader.Controls.Add(Me.lblWsUrl)
        Me.panHeader.Controls.Add(Me.txtWsUrl)
        Me.panHeader.Controls.Add(Me.lblUsername)
        Me.panHeader.Controls.Add(Me.txtUsername)
        Me.panHeader.Controls.Add(Me.txtLastName)
        Me.panHeader.Controls.Add(Me.lblFirstName)
        Me.panHeader.Controls.Add(Me.txtFirstName)
        Me.panHeader.Controls.Add(Me.txtCompany)
        Me.panHeader.Name = "panHeader"
        '
        'lblDimension
        '
        resources.ApplyResources(Me.lblDimension, "lblDimension")
        Me.lblDimension.Name = "lblDimension"
        '
        'LookUpEditModule
        '
        resources.ApplyResources(Me.LookUpEditModule, "LookUpEditModule")
        Me.LookUpEditModule.Name = "LookUpEditModule"
        Me.LookUpEditModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditModule.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditModule.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("LookUpEditModule.Properties.Columns"), resources.GetString("LookUpEditModule.Properties.Columns1"), CType(resources.GetObject("LookUpEditModule.Properties.Columns2"), Integer), CType(resources.GetObject("LookUpEditModule.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("LookUpEditModule.Properties.Columns4"), CType(resources.GetObject("LookUpEditModule.Properties.Columns5"), Boolean), CType(resources.GetObject("LookUpEditModule.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("LookUpEditModule.Properties.Columns7"), resources.GetString("LookUpEditModule.Properties.Columns8"))})
        Me.LookUpEditModule.Properties.PopupFormMinSize = New System.Drawing.Size(110, 0)
        Me.LookUpEditModule.Properties.PopupWidth = 110
        Me.LookUpEditModule.Properties.ShowHeader = False
        '
        'cboDeviceType
        '
        resources.ApplyResources(Me.cboDeviceType, "cboDeviceType")
        Me.cboDeviceType.Name = "cboDeviceType"
        Me.cboDeviceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboDeviceType.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboDeviceType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboDeviceType.Properties.Columns"), resources.GetString("cboDeviceType.Properties.Columns1"), CType(resources.GetObject("cboDeviceType.Properties.Columns2"), Integer), CType(resources.GetObject("cboDeviceType.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("cboDeviceType.Properties.Columns4"), CType(resources.GetObject("cboDeviceType.Properties.Columns5"), Boolean), CType(resources.GetObject("cboDeviceType.Properties.Columns6"), DevExpress.Utils.HorzAlignment))})
        Me.cboDeviceType.Properties.DataSource = Me.dtDeviceTypeBindingSource
        Me.cboDeviceType.Properties.DisplayMember = "Description"
        Me.cboDeviceType.Properties.DropDownRows = 3
        Me.cboDeviceType.Properties.ShowFooter = False
        Me.cboDeviceType.Properties.ShowHeader = False
        Me.cboDeviceType.Properties.ValueMember = "Code"
        '
        'dtDeviceTypeBindingSource
        '
        Me.dtDeviceTypeBindingSource.DataMember = "dtDeviceType"
        Me.dtDeviceTypeBindingSource.DataSource = Me.DSInitialization
        '
        'DSInitialization
        '
        Me.DSInitialization.DataSetName = "DSInitialization"
        Me.DSInitialization.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cboThirdParty
        '
        resources.ApplyResources(Me.cboThirdParty, "cboThirdParty")
        Me.cboThirdParty.Name = "cboThirdParty"
        Me.cboThirdParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboThirdParty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboThirdParty.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboThirdParty.Properties.Columns"), resources.GetString("cboThirdParty.Properties.Columns1"), CType(resources.GetObject("cboThirdParty.Properties.Columns2"), Integer), CType(resources.GetObject("cboThirdParty.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("cboThirdParty.Properties.Columns4"), CType(resources.GetObject("cboThirdParty.Properties.Columns5"), Boolean), CType(resources.GetObject("cboThirdParty.Properties.Columns6"), DevExpress.Utils.HorzAlignment))})
        Me.cboThirdParty.Properties.DataSource = Me.DtThirdParyTypeBindingSource
        Me.cboThirdParty.Properties.DisplayMember = "Description"
        Me.cboThirdParty.Properties.DropDownRows = 3
        Me.cboThirdParty.Properties.ShowFooter = False
        Me.cboThirdParty.Properties.ShowHeader = False
        Me.cboThirdParty.Properties.ValueMember = "ID"
        '
        'DtThirdParyTypeBindingSource
        '
        Me.DtThirdParyTypeBindingSource.DataMember = "dtThirdParyType"
        Me.DtThirdParyTypeBindingSource.DataSource = Me.DSInitialization
        '
        'deFromDate
        '
        resources.ApplyResources(Me.deFromDate, "deFromDate")
        Me.deFromDate.Name = "deFromDate"
        Me.deFromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.deFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("deFromDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.deFromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'deTillDate
        '
        resources.ApplyResources(Me.deTillDate, "deTillDate")
        Me.deTillDate.Name = "deTillDate"
        Me.deTillDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.deTillDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("deTillDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.deTillDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'lblTillDate
        '
        resources.ApplyResources(Me.lblTillDate, "lblTillDate")
        Me.lblTillDate.Name = "lblTillDate"
        '
        'lblFromDate
        '
        resources.ApplyResources(Me.lblFromDate, "lblFromDate")
        Me.lblFromDate.Name = "lblFromDate"
        '
        'txtThirdParty
        '
        resources.ApplyResources(Me.txtThirdParty, "txtThirdParty")
        Me.txtThirdParty.Name = "txtThirdParty"
        '
        'txtWarehouse
        '
        resources.ApplyResources(Me.txtWarehouse, "txtWarehouse")
        Me.txtWarehouse.Name = "txtWarehouse"
        '
        'cboBlocked
        '
        Me.cboBlocked.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBlocked.FormattingEnabled = True
        Me.cboBlocked.Items.AddRange(New Object() {resources.GetString("cboBlocked.Items"), resources.GetString("cboBlocked.Items1"), resources.GetString("cboBlocked.Items2")})
        resources.ApplyResources(Me.cboBlocked, "cboBlocked")
        Me.cboBlocked.Name = "cboBlocked"
        '
        'cboActive
        '
        Me.cboActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActive.FormattingEnabled = True
        Me.cboActive.Items.AddRange(New Object() {resources.GetString("cboActive.Items"), resources.GetString("cboActive.Items1"), resources.GetString("cboActive.Items2")})
        resources.ApplyResources(Me.cboActive, "cboActive")
        Me.cboActive.Name = "cboActive"
        '
        'txtDeviceToken
        '
        resources.ApplyResources(Me.txtDeviceToken, "txtDeviceToken")
        Me.txtDeviceToken.Name = "txtDeviceToken"
        '
        'txtMobileNbr
        '
        resources.ApplyResources(Me.txtMobileNbr, "txtMobileNbr")
        Me.txtMobileNbr.Name = "txtMobileNbr"
        '
        'lblBlocked
        '
        resources.ApplyResources(Me.lblBlocked, "lblBlocked")
        Me.lblBlocked.Name = "lblBlocked"
        '
        'lblThirdParty
        '
        Me.lblThirdParty.Appearance.Font = CType(resources.GetObject("lblThirdParty.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblThirdParty, "lblThirdParty")
        Me.lblThirdParty.Name = "lblThirdParty"
        '
        'lblWarehouse
        '
        Me.lblWarehouse.Appearance.Font = CType(resources.GetObject("lblWarehouse.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblWarehouse, "lblWarehouse")
        Me.lblWarehouse.Name = "lblWarehouse"
        '
        'lblCompany
        '
        Me.lblCompany.Appearance.Font = CType(resources.GetObject("lblCompany.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.Name = "lblCompany"
        '
        'lblDeviceType
        '
        resources.ApplyResources(Me.lblDeviceType, "lblDeviceType")
        Me.lblDeviceType.Name = "lblDeviceType"
        '
        'LabelControl1
        '
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'lblMobileNbr
        '
        resources.ApplyResources(Me.lblMobileNbr, "lblMobileNbr")
        Me.lblMobileNbr.Name = "lblMobileNbr"
        '
        'lblWsUrl
        '
        resources.ApplyResources(Me.lblWsUrl, "lblWsUrl")
        Me.lblWsUrl.Name = "lblWsUrl"
        '
        'txtWsUrl
        '
        resources.ApplyResources(Me.txtWsUrl, "txtWsUrl")
        Me.txtWsUrl.Name = "txtWsUrl"
        '
        'lblUsername
        '
        resources.ApplyResources(Me.lblUsername, "lblUsername")
        Me.lblUsername.Name = "lblUsername"
        '
        'txtUsername
        '
        resources.ApplyResources(Me.txtUsername, "txtUsername")
        Me.txtUsername.Name = "txtUsername"
        '
        'txtLastName
        '
        resources.ApplyResources(Me.txtLastName, "txtLastName")
        Me.txtLastName.Name = "txtLastName"
        '
        'lblFirstName
        '
        resources.ApplyResources(Me.lblFirstName, "lblFirstName")
        Me.lblFirstName.Name = "lblFirstName"
        '
        'txtFirstName
        '
        resources.ApplyResources(Me.txtFirstName, "txtFirstName")
        Me.txtFirstName.Name = "txtFirstName"
        '
        'txtCompany
        '
        resources.ApplyResources(Me.txtCompany, "txtCompany")
        Me.txtCompany.Name = "txtCompany"
        '
        'XtraTabPage1
        '
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Controls.Add(Me.grdRegProfiles)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        '
        'grdRegProfiles
        '
        Me.grdRegProfiles.DataSource = Me.BLRegProfilesBindingSource
        resources.ApplyResources(Me.grdRegProfiles, "grdRegProfiles")
        Me.grdRegProfiles.MainView = Me.BLRegProfilesGridView
        Me.grdRegProfiles.Name = "grdRegProfiles"
        Me.grdRegProfiles.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditActive, Me.RepositoryItemCheckEditBlocked, Me.RepositoryItemButtonEditSendNot, Me.RepositoryItemLookUpEditThirdParty, Me.RepositoryItemTextEditPassword, Me.RepositoryItemButtonEditParams, Me.RepositoryItemButtonEditDevices, Me.RepositoryItemLookUpEditPrinterType, Me.RepositoryItemLookUpEditPaperWidth, Me.RepositoryItemLookUpEditApp})
        Me.grdRegProfiles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLRegProfilesGridView})
        '
        'BLRegProfilesBindingSource
        '
        Me.BLRegProfilesBindingSource.DataSource = GetType(MobileAdmin.BLRegProfiles)
        '
        'BLRegProfilesGridView
        '
        Me.BLRegProfilesGridView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand2, Me.GridBand1, Me.gridBand3, Me.gridBand4})
        Me.BLRegProfilesGridView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colrg_id, Me.colrg_firstname, Me.colrg_lastname, Me.colrg_username, Me.colrg_password, Me.colrg_WsName, Me.colrg_wsurl, Me.colrg_email, Me.colrg_mobilenbr, Me.colrg_createddate, Me.colrg_active, Me.colrg_devicetoken, Me.colrg_devicetype, Me.colCmpCode, Me.colfk_cmp_seq, Me.colAccCmpSeq, Me.colwa_name, Me.colfk_wa_code, Me.colrg_AuxType, Me.colAuxName, Me.colfk_aux_id, Me.colrg_blocked, Me.colBatchName, Me.colfk_bat_code, Me.colPOSName, Me.colfk_ps_code, Me.colrg_SOUsername, Me.colSendNotification, Me.colrg_NotificationSent, Me.colRpauxPassword, Me.colRpauxUsername, Me.colNotifStatus, Me.colNotifInfo, Me.colParams, Me.colDevices, Me.colrg_app, Me.colgrp_name})
        Me.BLRegProfilesGridView.GridControl = Me.grdRegProfiles
        Me.BLRegProfilesGridView.Name = "BLRegProfilesGridView"
        Me.BLRegProfilesGridView.OptionsView.ShowGroupPanel = False
        Me.BLRegProfilesGridView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        '
        'gridBand2
        '
        Me.gridBand2.Columns.Add(Me.colrg_createddate)
        Me.gridBand2.Columns.Add(Me.colrg_id)
        Me.gridBand2.Columns.Add(Me.colrg_firstname)
        Me.gridBand2.Columns.Add(Me.colrg_lastname)
        resources.ApplyResources(Me.gridBand2, "gridBand2")
        '
        'colrg_createddate
        '
        resources.ApplyResources(Me.colrg_createddate, "colrg_createddate")
        Me.colrg_createddate.FieldName = "rg_createddate"
        Me.colrg_createddate.Name = "colrg_createddate"
        '
        'colrg_id
        '
        resources.ApplyResources(Me.colrg_id, "colrg_id")
        Me.colrg_id.FieldName = "rg_id"
        Me.colrg_id.Name = "colrg_id"
        Me.colrg_id.OptionsColumn.ReadOnly = True
        '
        'colrg_firstname
        '
        resources.ApplyResources(Me.colrg_firstname, "colrg_firstname")
        Me.colrg_firstname.FieldName = "rg_firstname"
        Me.colrg_firstname.Name = "colrg_firstname"
        '
        'colrg_lastname
        '
        resources.ApplyResources(Me.colrg_lastname, "colrg_lastname")
        Me.colrg_lastname.FieldName = "rg_lastname"
        Me.colrg_lastname.Name = "colrg_lastname"
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.GridBand1, "GridBand1")
        Me.GridBand1.Columns.Add(Me.colrg_app)
        Me.GridBand1.Columns.Add(Me.colgrp_name)
        Me.GridBand1.Columns.Add(Me.colrg_AuxType)
        Me.GridBand1.Columns.Add(Me.colrg_SOUsername)
        Me.GridBand1.Columns.Add(Me.colParams)
        Me.GridBand1.Columns.Add(Me.colDevices)
        Me.GridBand1.Columns.Add(Me.colrg_active)
        Me.GridBand1.Columns.Add(Me.colrg_blocked)
        Me.GridBand1.Columns.Add(Me.colCmpCode)
        Me.GridBand1.Columns.Add(Me.colAuxName)
        Me.GridBand1.Columns.Add(Me.colwa_name)
        Me.GridBand1.Columns.Add(Me.colBatchName)
        Me.GridBand1.Columns.Add(Me.colPOSName)
        Me.GridBand1.Columns.Add(Me.colfk_cmp_seq)
        Me.GridBand1.Columns.Add(Me.colAccCmpSeq)
        Me.GridBand1.Columns.Add(Me.colfk_wa_code)
        Me.GridBand1.Columns.Add(Me.colfk_aux_id)
        Me.GridBand1.Columns.Add(Me.colfk_bat_code)
        Me.GridBand1.Columns.Add(Me.colfk_ps_code)
        '
        'colrg_app
        '
        Me.colrg_app.AppearanceCell.BackColor = CType(resources.GetObject("colrg_app.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colrg_app.AppearanceCell.Options.UseBackColor = True
        resources.ApplyResources(Me.colrg_app, "colrg_app")
        Me.colrg_app.ColumnEdit = Me.RepositoryItemLookUpEditApp
        Me.colrg_app.FieldName = "rg_app"
        Me.colrg_app.Name = "colrg_app"
        Me.colrg_app.OptionsColumn.AllowEdit = False
        '
        'RepositoryItemLookUpEditApp
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditApp, "RepositoryItemLookUpEditApp")
        Me.RepositoryItemLookUpEditApp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditApp.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditApp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditApp.Columns"), resources.GetString("RepositoryItemLookUpEditApp.Columns1"))})
        Me.RepositoryItemLookUpEditApp.Name = "RepositoryItemLookUpEditApp"
        Me.RepositoryItemLookUpEditApp.ShowHeader = False
        '
        'colgrp_name
        '
        Me.colgrp_name.AppearanceHeader.Font = CType(resources.GetObject("colgrp_name.AppearanceHeader.Font"), System.Drawing.Font)
        Me.colgrp_name.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.colgrp_name, "colgrp_name")
        Me.colgrp_name.FieldName = "grp_name"
        Me.colgrp_name.Name = "colgrp_name"
        '
        'colrg_AuxType
        '
        Me.colrg_AuxType.AppearanceCell.BackColor = CType(resources.GetObject("colrg_AuxType.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colrg_AuxType.AppearanceCell.Options.UseBackColor = True
        resources.ApplyResources(Me.colrg_AuxType, "colrg_AuxType")
        Me.colrg_AuxType.FieldName = "rg_AuxType"
        Me.colrg_AuxType.Name = "colrg_AuxType"
        '
        'colrg_SOUsername
        '
        Me.colrg_SOUsername.AppearanceCell.BackColor = CType(resources.GetObject("colrg_SOUsername.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colrg_SOUsername.AppearanceCell.Options.UseBackColor = True
        resources.ApplyResources(Me.colrg_SOUsername, "colrg_SOUsername")
        Me.colrg_SOUsername.FieldName = "rg_SOUsername"
        Me.colrg_SOUsername.Name = "colrg_SOUsername"
        '
        'colParams
        '
        resources.ApplyResources(Me.colParams, "colParams")
        Me.colParams.ColumnEdit = Me.RepositoryItemButtonEditParams
        Me.colParams.Name = "colParams"
        '
        'RepositoryItemButtonEditParams
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditParams, "RepositoryItemButtonEditParams")
        Me.RepositoryItemButtonEditParams.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditParams.Buttons1"), CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons6"), DevExpress.XtraEditors.ImageLocation), My.Resources.Resources.info16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject2, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditParams.Buttons7"), resources.GetObject("RepositoryItemButtonEditParams.Buttons8"), CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditParams.Buttons10"), Boolean))})
        Me.RepositoryItemButtonEditParams.Name = "RepositoryItemButtonEditParams"
        Me.RepositoryItemButtonEditParams.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colDevices
        '
        resources.ApplyResources(Me.colDevices, "colDevices")
        Me.colDevices.ColumnEdit = Me.RepositoryItemButtonEditDevices
        Me.colDevices.Name = "colDevices"
        '
        'RepositoryItemButtonEditDevices
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditDevices, "RepositoryItemButtonEditDevices")
        Me.RepositoryItemButtonEditDevices.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditDevices.Buttons1"), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject3, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditDevices.Buttons8"), resources.GetObject("RepositoryItemButtonEditDevices.Buttons9"), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditDevices.Buttons11"), Boolean))})
        Me.RepositoryItemButtonEditDevices.Name = "RepositoryItemButtonEditDevices"
        Me.RepositoryItemButtonEditDevices.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colrg_active
        '
        Me.colrg_active.AppearanceCell.BackColor = CType(resources.GetObject("colrg_active.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colrg_active.AppearanceCell.Options.UseBackColor = True
        resources.ApplyResources(Me.colrg_active, "colrg_active")
        Me.colrg_active.ColumnEdit = Me.RepositoryItemCheckEditActive
        Me.colrg_active.FieldName = "rg_active"
        Me.colrg_active.Name = "colrg_active"
        '
        'RepositoryItemCheckEditActive
        '
        resources.ApplyResources(Me.RepositoryItemCheckEditActive, "RepositoryItemCheckEditActive")
        Me.RepositoryItemCheckEditActive.Name = "RepositoryItemCheckEditActive"
        '
        'colrg_blocked
        '
        Me.colrg_blocked.AppearanceCell.BackColor = CType(resources.GetObject("colrg_blocked.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colrg_blocked.AppearanceCell.Options.UseBackColor = True
        resources.ApplyResources(Me.colrg_blocked, "colrg_blocked")
        Me.colrg_blocked.ColumnEdit = Me.RepositoryItemCheckEditBlocked
        Me.colrg_blocked.FieldName = "rg_blocked"
        Me.colrg_blocked.Name = "colrg_blocked"
        '
        'RepositoryItemCheckEditBlocked
        '
        resources.ApplyResources(Me.RepositoryItemCheckEditBlocked, "RepositoryItemCheckEditBlocked")
        Me.RepositoryItemCheckEditBlocked.Name = "RepositoryItemCheckEditBlocked"
        '
        'colCmpCode
        '
        Me.colCmpCode.AppearanceCell.BackColor = CType(resources.GetObject("colCmpCode.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colCmpCode.AppearanceCell.Options.UseBackColor = True
        Me.colCmpCode.AppearanceHeader.Font = CType(resources.GetObject("colCmpCode.AppearanceHeader.Font"), System.Drawing.Font)
        Me.colCmpCode.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.colCmpCode, "colCmpCode")
        Me.colCmpCode.FieldName = "CmpCode"
        Me.colCmpCode.Name = "colCmpCode"
        '
        'colAuxName
        '
        Me.colAuxName.AppearanceCell.BackColor = CType(resources.GetObject("colAuxName.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colAuxName.AppearanceCell.Options.UseBackColor = True
        Me.colAuxName.AppearanceHeader.Font = CType(resources.GetObject("colAuxName.AppearanceHeader.Font"), System.Drawing.Font)
        Me.colAuxName.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.colAuxName, "colAuxName")
        Me.colAuxName.FieldName = "AuxName"
        Me.colAuxName.Name = "colAuxName"
        '
        'colwa_name
        '
        Me.colwa_name.AppearanceCell.BackColor = CType(resources.GetObject("colwa_name.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colwa_name.AppearanceCell.Options.UseBackColor = True
        Me.colwa_name.AppearanceHeader.Font = CType(resources.GetObject("colwa_name.AppearanceHeader.Font"), System.Drawing.Font)
        Me.colwa_name.AppearanceHeader.Options.UseFont = True
        resources.ApplyResources(Me.colwa_name, "colwa_name")
        Me.colwa_name.FieldName = "wa_name"
        Me.colwa_name.Name = "colwa_name"
        '
        'colBatchName
        '
        Me.colBatchName.AppearanceCell.BackColor = CType(resources.GetObject("colBatchName.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colBatchName.AppearanceCell.Options.UseBackColor = True
        Me.colBatchName.AppearanceHeader.Font = CType(resources.GetObject("colBatchName.AppearanceHeader.Font"), System.Drawing.Font)
        Me.colBatchName.AppearanceHeader.Options.UseFont = True
        Me.colBatchName.FieldName = "BatchName"
        Me.colBatchName.Name = "colBatchName"
        '
        'colPOSName
        '
        Me.colPOSName.AppearanceCell.BackColor = CType(resources.GetObject("colPOSName.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colPOSName.AppearanceCell.Options.UseBackColor = True
        Me.colPOSName.AppearanceHeader.Font = CType(resources.GetObject("colPOSName.AppearanceHeader.Font"), System.Drawing.Font)
        Me.colPOSName.AppearanceHeader.Options.UseFont = True
        Me.colPOSName.FieldName = "POSName"
        Me.colPOSName.Name = "colPOSName"
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        '
        'colAccCmpSeq
        '
        Me.colAccCmpSeq.FieldName = "AccCmpSeq"
        Me.colAccCmpSeq.Name = "colAccCmpSeq"
        '
        'colfk_wa_code
        '
        Me.colfk_wa_code.FieldName = "fk_wa_code"
        Me.colfk_wa_code.Name = "colfk_wa_code"
        '
        'colfk_aux_id
        '
        Me.colfk_aux_id.FieldName = "fk_aux_id"
        Me.colfk_aux_id.Name = "colfk_aux_id"
        '
        'colfk_bat_code
        '
        Me.colfk_bat_code.FieldName = "fk_bat_code"
        Me.colfk_bat_code.Name = "colfk_bat_code"
        '
        'colfk_ps_code
        '
        Me.colfk_ps_code.FieldName = "fk_ps_code"
        Me.colfk_ps_code.Name = "colfk_ps_code"
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.gridBand3, "gridBand3")
        Me.gridBand3.Columns.Add(Me.colSendNotification)
        Me.gridBand3.Columns.Add(Me.colrg_NotificationSent)
        Me.gridBand3.Columns.Add(Me.colNotifStatus)
        Me.gridBand3.Columns.Add(Me.colNotifInfo)
        '
        'colSendNotification
        '
        resources.ApplyResources(Me.colSendNotification, "colSendNotification")
        Me.colSendNotification.ColumnEdit = Me.RepositoryItemButtonEditSendNot
        Me.colSendNotification.Name = "colSendNotification"
        '
        'RepositoryItemButtonEditSendNot
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditSendNot, "RepositoryItemButtonEditSendNot")
        Me.RepositoryItemButtonEditSendNot.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditSendNot.Name = "RepositoryItemButtonEditSendNot"
        Me.RepositoryItemButtonEditSendNot.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colrg_NotificationSent
        '
        resources.ApplyResources(Me.colrg_NotificationSent, "colrg_NotificationSent")
        Me.colrg_NotificationSent.FieldName = "rg_NotificationSent"
        Me.colrg_NotificationSent.Name = "colrg_NotificationSent"
        '
        'colNotifStatus
        '
        resources.ApplyResources(Me.colNotifStatus, "colNotifStatus")
        Me.colNotifStatus.FieldName = "NotifStatus"
        Me.colNotifStatus.Name = "colNotifStatus"
        '
        'colNotifInfo
        '
        resources.ApplyResources(Me.colNotifInfo, "colNotifInfo")
        Me.colNotifInfo.FieldName = "NotifInfo"
        Me.colNotifInfo.Name = "colNotifInfo"
        '
        'gridBand4
        '
        Me.gridBand4.Columns.Add(Me.colrg_username)
        Me.gridBand4.Columns.Add(Me.colrg_password)
        Me.gridBand4.Columns.Add(Me.colrg_WsName)
        Me.gridBand4.Columns.Add(Me.colrg_wsurl)
        Me.gridBand4.Columns.Add(Me.colrg_devicetype)
        Me.gridBand4.Columns.Add(Me.colrg_devicetoken)
        Me.gridBand4.Columns.Add(Me.colrg_email)
        Me.gridBand4.Columns.Add(Me.colrg_mobilenbr)
        Me.gridBand4.Columns.Add(Me.colRpauxUsername)
        Me.gridBand4.Columns.Add(Me.colRpauxPassword)
        resources.ApplyResources(Me.gridBand4, "gridBand4")
        '
        'colrg_username
        '
        resources.ApplyResources(Me.colrg_username, "colrg_username")
        Me.colrg_username.FieldName = "rg_username"
        Me.colrg_username.Name = "colrg_username"
        '
        'colrg_password
        '
        resources.ApplyResources(Me.colrg_password, "colrg_password")
        Me.colrg_password.ColumnEdit = Me.RepositoryItemTextEditPassword
        Me.colrg_password.FieldName = "rg_password"
        Me.colrg_password.Name = "colrg_password"
        '
        'RepositoryItemTextEditPassword
        '
        resources.ApplyResources(Me.RepositoryItemTextEditPassword, "RepositoryItemTextEditPassword")
        Me.RepositoryItemTextEditPassword.Name = "RepositoryItemTextEditPassword"
        '
        'colrg_WsName
        '
        resources.ApplyResources(Me.colrg_WsName, "colrg_WsName")
        Me.colrg_WsName.FieldName = "rg_WsName"
        Me.colrg_WsName.Name = "colrg_WsName"
        '
        'colrg_wsurl
        '
        resources.ApplyResources(Me.colrg_wsurl, "colrg_wsurl")
        Me.colrg_wsurl.FieldName = "rg_wsurl"
        Me.colrg_wsurl.Name = "colrg_wsurl"
        '
        'colrg_devicetype
        '
        resources.ApplyResources(Me.colrg_devicetype, "colrg_devicetype")
        Me.colrg_devicetype.FieldName = "rg_devicetype"
        Me.colrg_devicetype.Name = "colrg_devicetype"
        '
        'colrg_devicetoken
        '
        resources.ApplyResources(Me.colrg_devicetoken, "colrg_devicetoken")
        Me.colrg_devicetoken.FieldName = "rg_devicetoken"
        Me.colrg_devicetoken.Name = "colrg_devicetoken"
        '
        'colrg_email
        '
        resources.ApplyResources(Me.colrg_email, "colrg_email")
        Me.colrg_email.FieldName = "rg_email"
        Me.colrg_email.Name = "colrg_email"
        '
        'colrg_mobilenbr
        '
        resources.ApplyResources(Me.colrg_mobilenbr, "colrg_mobilenbr")
        Me.colrg_mobilenbr.FieldName = "rg_mobilenbr"
        Me.colrg_mobilenbr.Name = "colrg_mobilenbr"
        '
        'colRpauxUsername
        '
        Me.colRpauxUsername.FieldName = "RpauxUsername"
        Me.colRpauxUsername.Name = "colRpauxUsername"
        resources.ApplyResources(Me.colRpauxUsername, "colRpauxUsername")
        '
        'colRpauxPassword
        '
        Me.colRpauxPassword.FieldName = "RpauxPassword"
        Me.colRpauxPassword.Name = "colRpauxPassword"
        '
        'RepositoryItemLookUpEditThirdParty
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditThirdParty, "RepositoryItemLookUpEditThirdParty")
        Me.RepositoryItemLookUpEditThirdParty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditThirdParty.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditThirdParty.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditThirdParty.Columns"), resources.GetString("RepositoryItemLookUpEditThirdParty.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditThirdParty.Columns2"), resources.GetString("RepositoryItemLookUpEditThirdParty.Columns3"), CType(resources.GetObject("RepositoryItemLookUpEditThirdParty.Columns4"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditThirdParty.Columns5"), DevExpress.Utils.FormatType), resources.GetString("RepositoryItemLookUpEditThirdParty.Columns6"), CType(resources.GetObject("RepositoryItemLookUpEditThirdParty.Columns7"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditThirdParty.Columns8"), DevExpress.Utils.HorzAlignment))})
        Me.RepositoryItemLookUpEditThirdParty.DataSource = Me.DtThirdParyTypeBindingSource
        Me.RepositoryItemLookUpEditThirdParty.DisplayMember = "Description"
        Me.RepositoryItemLookUpEditThirdParty.Name = "RepositoryItemLookUpEditThirdParty"
        Me.RepositoryItemLookUpEditThirdParty.ShowHeader = False
        Me.RepositoryItemLookUpEditThirdParty.ValueMember = "ID"
        '
        'RepositoryItemLookUpEditPrinterType
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditPrinterType, "RepositoryItemLookUpEditPrinterType")
        Me.RepositoryItemLookUpEditPrinterType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrinterType.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditPrinterType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditPrinterType.Columns"), resources.GetString("RepositoryItemLookUpEditPrinterType.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditPrinterType.Columns2"), resources.GetString("RepositoryItemLookUpEditPrinterType.Columns3"))})
        Me.RepositoryItemLookUpEditPrinterType.Name = "RepositoryItemLookUpEditPrinterType"
        Me.RepositoryItemLookUpEditPrinterType.ShowHeader = False
        '
        'RepositoryItemLookUpEditPaperWidth
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditPaperWidth, "RepositoryItemLookUpEditPaperWidth")
        Me.RepositoryItemLookUpEditPaperWidth.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPaperWidth.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditPaperWidth.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditPaperWidth.Columns"), resources.GetString("RepositoryItemLookUpEditPaperWidth.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditPaperWidth.Columns2"), resources.GetString("RepositoryItemLookUpEditPaperWidth.Columns3"))})
        Me.RepositoryItemLookUpEditPaperWidth.Name = "RepositoryItemLookUpEditPaperWidth"
        '
        'XtraTabControl1
        '
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'SdNavigatorBar1
        '
        resources.ApplyResources(Me.SdNavigatorBar1, "SdNavigatorBar1")
        FormSecurityCustom1.AllowAdd = False
        FormSecurityCustom1.AllowDelete = False
        FormSecurityCustom1.AllowEdit = False
        FormSecurityCustom1.AllowPrint = False
        FormSecurityCustom1.AllowView = False
        FormSecurityCustom1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = FormSecurityCustom1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLRegProfilesBindingSource
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = ""
        Me.SdStatus1.CreatedDate = New Date(CType(0, Long))
        resources.ApplyResources(Me.SdStatus1, "SdStatus1")
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = True
        Me.SdStatus1.ModifiedBy = ""
        Me.SdStatus1.ModifiedDate = New Date(CType(0, Long))
        Me.SdStatus1.Name = "SdStatus1"
        '
        'frmRegistrationsProfiles
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.KeyPreview = True
        Me.Name = "frmRegistrationsProfiles"
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.LookUpEditModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDeviceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeviceTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboThirdParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtThirdParyTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTillDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThirdParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWarehouse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeviceToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobileNbr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWsUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.grdRegProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRegProfilesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRegProfilesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditParams, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditDevices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditBlocked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditSendNot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditThirdParty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPrinterType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPaperWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
