<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotificationsHistory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotificationsHistory))
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Me.panHeader = New DevExpress.XtraEditors.PanelControl()
        Me.cboThirdParty = New DevExpress.XtraEditors.LookUpEdit()
        Me.DtThirdParyTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DSInitialization = New MobileAdmin.DSInitialization()
        Me.cboDeviceType = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtDeviceTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboProtocolType = New System.Windows.Forms.ComboBox()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.dtTillDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblProtocol = New DevExpress.XtraEditors.LabelControl()
        Me.lblFromDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtThirdParty = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeviceToken = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobileNbr = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.lblDeviceType = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobileNbr = New DevExpress.XtraEditors.LabelControl()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.lblFirstName = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.grdNotificationsHistory = New DevExpress.XtraGrid.GridControl()
        Me.BLNotificationsHistoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLNotificationsHistoryAdvBandedGridView = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colNotificationSentDesc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn23 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colnh_NotificationInfo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.BandedGridColumn24 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn25 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn26 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNotificationProtocolDesc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn27 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn20 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn28 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAuxTypeDesc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn30 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEditActive = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BandedGridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn19 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEditBlocked = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BLNotificationsHistoryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colnh_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_rg_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_firstname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_lastname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_username = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_password = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_wsurl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_WsName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_email = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_mobilenbr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_createddate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_active = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_devicetoken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_devicetype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_wa_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_AuxType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_aux_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_blocked = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_SOUsername = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_ps_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_bat_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_NotificationSent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_Notification = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_NotificationSentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_NotificationSentUser = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnh_NotificationProtocol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCmpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colwa_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colaux_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colps_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbat_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.SdStatus1 = New SD.SDStatus()
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.cboThirdParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtThirdParyTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDeviceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeviceTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTillDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtThirdParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeviceToken.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobileNbr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.grdNotificationsHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLNotificationsHistoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLNotificationsHistoryAdvBandedGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditBlocked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLNotificationsHistoryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panHeader
        '
        resources.ApplyResources(Me.panHeader, "panHeader")
        Me.panHeader.Controls.Add(Me.cboThirdParty)
        Me.panHeader.Controls.Add(Me.cboDeviceType)
        Me.panHeader.Controls.Add(Me.LabelControl1)
        Me.panHeader.Controls.Add(Me.cboProtocolType)
        Me.panHeader.Controls.Add(Me.cboStatus)
        Me.panHeader.Controls.Add(Me.dtTillDate)
        Me.panHeader.Controls.Add(Me.dtFromDate)
        Me.panHeader.Controls.Add(Me.lblProtocol)
        Me.panHeader.Controls.Add(Me.lblFromDate)
        Me.panHeader.Controls.Add(Me.txtThirdParty)
        Me.panHeader.Controls.Add(Me.txtDeviceToken)
        Me.panHeader.Controls.Add(Me.txtMobileNbr)
        Me.panHeader.Controls.Add(Me.LabelControl2)
        Me.panHeader.Controls.Add(Me.lblCompany)
        Me.panHeader.Controls.Add(Me.lblDeviceType)
        Me.panHeader.Controls.Add(Me.lblMobileNbr)
        Me.panHeader.Controls.Add(Me.lblUsername)
        Me.panHeader.Controls.Add(Me.txtUsername)
        Me.panHeader.Controls.Add(Me.txtLastName)
        Me.panHeader.Controls.Add(Me.lblFirstName)
        Me.panHeader.Controls.Add(Me.txtFirstName)
        Me.panHeader.Controls.Add(Me.txtCompany)
        Me.panHeader.Name = "panHeader"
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
        'DSInitialization
        '
        Me.DSInitialization.DataSetName = "DSInitialization"
        Me.DSInitialization.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'LabelControl1
        '
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'cboProtocolType
        '
        Me.cboProtocolType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProtocolType.FormattingEnabled = True
        Me.cboProtocolType.Items.AddRange(New Object() {resources.GetString("cboProtocolType.Items"), resources.GetString("cboProtocolType.Items1"), resources.GetString("cboProtocolType.Items2")})
        resources.ApplyResources(Me.cboProtocolType, "cboProtocolType")
        Me.cboProtocolType.Name = "cboProtocolType"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {resources.GetString("cboStatus.Items"), resources.GetString("cboStatus.Items1"), resources.GetString("cboStatus.Items2")})
        resources.ApplyResources(Me.cboStatus, "cboStatus")
        Me.cboStatus.Name = "cboStatus"
        '
        'dtTillDate
        '
        resources.ApplyResources(Me.dtTillDate, "dtTillDate")
        Me.dtTillDate.Name = "dtTillDate"
        Me.dtTillDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtTillDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtTillDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtTillDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'dtFromDate
        '
        resources.ApplyResources(Me.dtFromDate, "dtFromDate")
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtFromDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'lblProtocol
        '
        resources.ApplyResources(Me.lblProtocol, "lblProtocol")
        Me.lblProtocol.Name = "lblProtocol"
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
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = CType(resources.GetObject("LabelControl2.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.LabelControl2, "LabelControl2")
        Me.LabelControl2.Name = "LabelControl2"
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
        'lblMobileNbr
        '
        resources.ApplyResources(Me.lblMobileNbr, "lblMobileNbr")
        Me.lblMobileNbr.Name = "lblMobileNbr"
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
        'XtraTabControl1
        '
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Controls.Add(Me.grdNotificationsHistory)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        '
        'grdNotificationsHistory
        '
        Me.grdNotificationsHistory.DataSource = Me.BLNotificationsHistoryBindingSource
        resources.ApplyResources(Me.grdNotificationsHistory, "grdNotificationsHistory")
        Me.grdNotificationsHistory.MainView = Me.BLNotificationsHistoryAdvBandedGridView
        Me.grdNotificationsHistory.Name = "grdNotificationsHistory"
        Me.grdNotificationsHistory.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditActive, Me.RepositoryItemCheckEditBlocked, Me.RepositoryItemMemoExEdit1})
        Me.grdNotificationsHistory.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLNotificationsHistoryAdvBandedGridView, Me.BLNotificationsHistoryGridView})
        '
        'BLNotificationsHistoryBindingSource
        '
        Me.BLNotificationsHistoryBindingSource.DataSource = GetType(MobileAdmin.BLNotificationsHistory)
        '
        'BLNotificationsHistoryAdvBandedGridView
        '
        Me.BLNotificationsHistoryAdvBandedGridView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2})
        Me.BLNotificationsHistoryAdvBandedGridView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.BandedGridColumn4, Me.BandedGridColumn5, Me.BandedGridColumn6, Me.BandedGridColumn7, Me.BandedGridColumn8, Me.BandedGridColumn9, Me.BandedGridColumn10, Me.BandedGridColumn11, Me.BandedGridColumn12, Me.BandedGridColumn13, Me.BandedGridColumn14, Me.BandedGridColumn15, Me.BandedGridColumn16, Me.BandedGridColumn17, Me.BandedGridColumn18, Me.BandedGridColumn19, Me.BandedGridColumn23, Me.BandedGridColumn24, Me.BandedGridColumn25, Me.BandedGridColumn26, Me.BandedGridColumn27, Me.BandedGridColumn28, Me.BandedGridColumn30, Me.colAuxTypeDesc, Me.colNotificationSentDesc, Me.colNotificationProtocolDesc, Me.colnh_NotificationInfo, Me.BandedGridColumn20})
        Me.BLNotificationsHistoryAdvBandedGridView.GridControl = Me.grdNotificationsHistory
        Me.BLNotificationsHistoryAdvBandedGridView.Name = "BLNotificationsHistoryAdvBandedGridView"
        Me.BLNotificationsHistoryAdvBandedGridView.OptionsView.ShowGroupPanel = False
        Me.BLNotificationsHistoryAdvBandedGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.BandedGridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.GridBand1, "GridBand1")
        Me.GridBand1.Columns.Add(Me.colNotificationSentDesc)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn23)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand1.Columns.Add(Me.colnh_NotificationInfo)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn24)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn25)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn26)
        Me.GridBand1.Columns.Add(Me.colNotificationProtocolDesc)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn27)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn20)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn14)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn13)
        '
        'colNotificationSentDesc
        '
        resources.ApplyResources(Me.colNotificationSentDesc, "colNotificationSentDesc")
        Me.colNotificationSentDesc.FieldName = "NotificationSentDesc"
        Me.colNotificationSentDesc.Name = "colNotificationSentDesc"
        '
        'BandedGridColumn23
        '
        resources.ApplyResources(Me.BandedGridColumn23, "BandedGridColumn23")
        Me.BandedGridColumn23.FieldName = "nh_NotificationSent"
        Me.BandedGridColumn23.Name = "BandedGridColumn23"
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.FieldName = "nh_id"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        resources.ApplyResources(Me.BandedGridColumn1, "BandedGridColumn1")
        '
        'colnh_NotificationInfo
        '
        resources.ApplyResources(Me.colnh_NotificationInfo, "colnh_NotificationInfo")
        Me.colnh_NotificationInfo.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colnh_NotificationInfo.FieldName = "nh_NotificationInfo"
        Me.colnh_NotificationInfo.Name = "colnh_NotificationInfo"
        '
        'RepositoryItemMemoExEdit1
        '
        resources.ApplyResources(Me.RepositoryItemMemoExEdit1, "RepositoryItemMemoExEdit1")
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemMemoExEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        Me.RepositoryItemMemoExEdit1.ReadOnly = True
        Me.RepositoryItemMemoExEdit1.ShowIcon = False
        '
        'BandedGridColumn24
        '
        resources.ApplyResources(Me.BandedGridColumn24, "BandedGridColumn24")
        Me.BandedGridColumn24.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.BandedGridColumn24.FieldName = "nh_Notification"
        Me.BandedGridColumn24.Name = "BandedGridColumn24"
        '
        'BandedGridColumn25
        '
        resources.ApplyResources(Me.BandedGridColumn25, "BandedGridColumn25")
        Me.BandedGridColumn25.FieldName = "nh_NotificationSentDate"
        Me.BandedGridColumn25.Name = "BandedGridColumn25"
        '
        'BandedGridColumn26
        '
        resources.ApplyResources(Me.BandedGridColumn26, "BandedGridColumn26")
        Me.BandedGridColumn26.FieldName = "nh_NotificationSentUser"
        Me.BandedGridColumn26.Name = "BandedGridColumn26"
        '
        'colNotificationProtocolDesc
        '
        resources.ApplyResources(Me.colNotificationProtocolDesc, "colNotificationProtocolDesc")
        Me.colNotificationProtocolDesc.FieldName = "NotificationProtocolDesc"
        Me.colNotificationProtocolDesc.Name = "colNotificationProtocolDesc"
        '
        'BandedGridColumn27
        '
        resources.ApplyResources(Me.BandedGridColumn27, "BandedGridColumn27")
        Me.BandedGridColumn27.FieldName = "nh_NotificationProtocol"
        Me.BandedGridColumn27.Name = "BandedGridColumn27"
        '
        'BandedGridColumn20
        '
        resources.ApplyResources(Me.BandedGridColumn20, "BandedGridColumn20")
        Me.BandedGridColumn20.FieldName = "nh_MobileApp"
        Me.BandedGridColumn20.Name = "BandedGridColumn20"
        '
        'BandedGridColumn14
        '
        resources.ApplyResources(Me.BandedGridColumn14, "BandedGridColumn14")
        Me.BandedGridColumn14.FieldName = "nh_devicetype"
        Me.BandedGridColumn14.Name = "BandedGridColumn14"
        '
        'BandedGridColumn13
        '
        resources.ApplyResources(Me.BandedGridColumn13, "BandedGridColumn13")
        Me.BandedGridColumn13.FieldName = "nh_devicetoken"
        Me.BandedGridColumn13.Name = "BandedGridColumn13"
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        resources.ApplyResources(Me.gridBand2, "gridBand2")
        Me.gridBand2.Columns.Add(Me.BandedGridColumn2)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn28)
        Me.gridBand2.Columns.Add(Me.colAuxTypeDesc)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn17)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn30)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn11)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn3)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn4)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn6)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn5)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn7)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn8)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn9)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn10)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn12)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn15)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn16)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn18)
        Me.gridBand2.Columns.Add(Me.BandedGridColumn19)
        '
        'BandedGridColumn2
        '
        resources.ApplyResources(Me.BandedGridColumn2, "BandedGridColumn2")
        Me.BandedGridColumn2.FieldName = "fk_rg_id"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        '
        'BandedGridColumn28
        '
        resources.ApplyResources(Me.BandedGridColumn28, "BandedGridColumn28")
        Me.BandedGridColumn28.FieldName = "CmpCode"
        Me.BandedGridColumn28.Name = "BandedGridColumn28"
        '
        'colAuxTypeDesc
        '
        resources.ApplyResources(Me.colAuxTypeDesc, "colAuxTypeDesc")
        Me.colAuxTypeDesc.FieldName = "AuxTypeDesc"
        Me.colAuxTypeDesc.Name = "colAuxTypeDesc"
        '
        'BandedGridColumn17
        '
        Me.BandedGridColumn17.FieldName = "rg_AuxType"
        Me.BandedGridColumn17.Name = "BandedGridColumn17"
        resources.ApplyResources(Me.BandedGridColumn17, "BandedGridColumn17")
        '
        'BandedGridColumn30
        '
        resources.ApplyResources(Me.BandedGridColumn30, "BandedGridColumn30")
        Me.BandedGridColumn30.FieldName = "aux_name"
        Me.BandedGridColumn30.Name = "BandedGridColumn30"
        '
        'BandedGridColumn11
        '
        resources.ApplyResources(Me.BandedGridColumn11, "BandedGridColumn11")
        Me.BandedGridColumn11.FieldName = "rg_createddate"
        Me.BandedGridColumn11.Name = "BandedGridColumn11"
        '
        'BandedGridColumn3
        '
        resources.ApplyResources(Me.BandedGridColumn3, "BandedGridColumn3")
        Me.BandedGridColumn3.FieldName = "rg_firstname"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        '
        'BandedGridColumn4
        '
        resources.ApplyResources(Me.BandedGridColumn4, "BandedGridColumn4")
        Me.BandedGridColumn4.FieldName = "rg_lastname"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.FieldName = "rg_password"
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        '
        'BandedGridColumn5
        '
        resources.ApplyResources(Me.BandedGridColumn5, "BandedGridColumn5")
        Me.BandedGridColumn5.FieldName = "rg_username"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        '
        'BandedGridColumn7
        '
        Me.BandedGridColumn7.FieldName = "rg_wsurl"
        Me.BandedGridColumn7.Name = "BandedGridColumn7"
        '
        'BandedGridColumn8
        '
        Me.BandedGridColumn8.FieldName = "rg_WsName"
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        '
        'BandedGridColumn9
        '
        resources.ApplyResources(Me.BandedGridColumn9, "BandedGridColumn9")
        Me.BandedGridColumn9.FieldName = "rg_email"
        Me.BandedGridColumn9.Name = "BandedGridColumn9"
        '
        'BandedGridColumn10
        '
        resources.ApplyResources(Me.BandedGridColumn10, "BandedGridColumn10")
        Me.BandedGridColumn10.FieldName = "rg_mobilenbr"
        Me.BandedGridColumn10.Name = "BandedGridColumn10"
        '
        'BandedGridColumn12
        '
        resources.ApplyResources(Me.BandedGridColumn12, "BandedGridColumn12")
        Me.BandedGridColumn12.ColumnEdit = Me.RepositoryItemCheckEditActive
        Me.BandedGridColumn12.FieldName = "rg_active"
        Me.BandedGridColumn12.Name = "BandedGridColumn12"
        '
        'RepositoryItemCheckEditActive
        '
        resources.ApplyResources(Me.RepositoryItemCheckEditActive, "RepositoryItemCheckEditActive")
        Me.RepositoryItemCheckEditActive.Name = "RepositoryItemCheckEditActive"
        '
        'BandedGridColumn15
        '
        Me.BandedGridColumn15.FieldName = "fk_cmp_seq"
        Me.BandedGridColumn15.Name = "BandedGridColumn15"
        '
        'BandedGridColumn16
        '
        Me.BandedGridColumn16.FieldName = "fk_wa_code"
        Me.BandedGridColumn16.Name = "BandedGridColumn16"
        '
        'BandedGridColumn18
        '
        Me.BandedGridColumn18.FieldName = "fk_aux_id"
        Me.BandedGridColumn18.Name = "BandedGridColumn18"
        '
        'BandedGridColumn19
        '
        resources.ApplyResources(Me.BandedGridColumn19, "BandedGridColumn19")
        Me.BandedGridColumn19.ColumnEdit = Me.RepositoryItemCheckEditBlocked
        Me.BandedGridColumn19.FieldName = "rg_blocked"
        Me.BandedGridColumn19.Name = "BandedGridColumn19"
        '
        'RepositoryItemCheckEditBlocked
        '
        resources.ApplyResources(Me.RepositoryItemCheckEditBlocked, "RepositoryItemCheckEditBlocked")
        Me.RepositoryItemCheckEditBlocked.Name = "RepositoryItemCheckEditBlocked"
        '
        'BLNotificationsHistoryGridView
        '
        Me.BLNotificationsHistoryGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colnh_id, Me.colfk_rg_id, Me.colnh_firstname, Me.colnh_lastname, Me.colnh_username, Me.colnh_password, Me.colnh_wsurl, Me.colnh_WsName, Me.colnh_email, Me.colnh_mobilenbr, Me.colnh_createddate, Me.colnh_active, Me.colnh_devicetoken, Me.colnh_devicetype, Me.colfk_cmp_seq, Me.colfk_wa_code, Me.colnh_AuxType, Me.colfk_aux_id, Me.colnh_blocked, Me.colnh_SOUsername, Me.colfk_ps_code, Me.colfk_bat_code, Me.colnh_NotificationSent, Me.colnh_Notification, Me.colnh_NotificationSentDate, Me.colnh_NotificationSentUser, Me.colnh_NotificationProtocol, Me.colCmpCode, Me.colwa_name, Me.colaux_name, Me.colps_name, Me.colbat_name})
        Me.BLNotificationsHistoryGridView.GridControl = Me.grdNotificationsHistory
        Me.BLNotificationsHistoryGridView.Name = "BLNotificationsHistoryGridView"
        Me.BLNotificationsHistoryGridView.OptionsView.ColumnAutoWidth = False
        Me.BLNotificationsHistoryGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colnh_NotificationSent, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colnh_id
        '
        Me.colnh_id.FieldName = "nh_id"
        Me.colnh_id.Name = "colnh_id"
        '
        'colfk_rg_id
        '
        Me.colfk_rg_id.FieldName = "fk_rg_id"
        Me.colfk_rg_id.Name = "colfk_rg_id"
        '
        'colnh_firstname
        '
        resources.ApplyResources(Me.colnh_firstname, "colnh_firstname")
        Me.colnh_firstname.FieldName = "nh_firstname"
        Me.colnh_firstname.Name = "colnh_firstname"
        '
        'colnh_lastname
        '
        resources.ApplyResources(Me.colnh_lastname, "colnh_lastname")
        Me.colnh_lastname.FieldName = "nh_lastname"
        Me.colnh_lastname.Name = "colnh_lastname"
        '
        'colnh_username
        '
        resources.ApplyResources(Me.colnh_username, "colnh_username")
        Me.colnh_username.FieldName = "nh_username"
        Me.colnh_username.Name = "colnh_username"
        '
        'colnh_password
        '
        Me.colnh_password.FieldName = "nh_password"
        Me.colnh_password.Name = "colnh_password"
        '
        'colnh_wsurl
        '
        Me.colnh_wsurl.FieldName = "nh_wsurl"
        Me.colnh_wsurl.Name = "colnh_wsurl"
        '
        'colnh_WsName
        '
        Me.colnh_WsName.FieldName = "nh_WsName"
        Me.colnh_WsName.Name = "colnh_WsName"
        '
        'colnh_email
        '
        resources.ApplyResources(Me.colnh_email, "colnh_email")
        Me.colnh_email.FieldName = "nh_email"
        Me.colnh_email.Name = "colnh_email"
        '
        'colnh_mobilenbr
        '
        resources.ApplyResources(Me.colnh_mobilenbr, "colnh_mobilenbr")
        Me.colnh_mobilenbr.FieldName = "nh_mobilenbr"
        Me.colnh_mobilenbr.Name = "colnh_mobilenbr"
        '
        'colnh_createddate
        '
        resources.ApplyResources(Me.colnh_createddate, "colnh_createddate")
        Me.colnh_createddate.FieldName = "nh_createddate"
        Me.colnh_createddate.Name = "colnh_createddate"
        '
        'colnh_active
        '
        resources.ApplyResources(Me.colnh_active, "colnh_active")
        Me.colnh_active.FieldName = "nh_active"
        Me.colnh_active.Name = "colnh_active"
        '
        'colnh_devicetoken
        '
        resources.ApplyResources(Me.colnh_devicetoken, "colnh_devicetoken")
        Me.colnh_devicetoken.FieldName = "nh_devicetoken"
        Me.colnh_devicetoken.Name = "colnh_devicetoken"
        '
        'colnh_devicetype
        '
        resources.ApplyResources(Me.colnh_devicetype, "colnh_devicetype")
        Me.colnh_devicetype.FieldName = "nh_devicetype"
        Me.colnh_devicetype.Name = "colnh_devicetype"
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        '
        'colfk_wa_code
        '
        Me.colfk_wa_code.FieldName = "fk_wa_code"
        Me.colfk_wa_code.Name = "colfk_wa_code"
        '
        'colnh_AuxType
        '
        resources.ApplyResources(Me.colnh_AuxType, "colnh_AuxType")
        Me.colnh_AuxType.FieldName = "nh_AuxType"
        Me.colnh_AuxType.Name = "colnh_AuxType"
        '
        'colfk_aux_id
        '
        Me.colfk_aux_id.FieldName = "fk_aux_id"
        Me.colfk_aux_id.Name = "colfk_aux_id"
        '
        'colnh_blocked
        '
        resources.ApplyResources(Me.colnh_blocked, "colnh_blocked")
        Me.colnh_blocked.FieldName = "nh_blocked"
        Me.colnh_blocked.Name = "colnh_blocked"
        '
        'colnh_SOUsername
        '
        resources.ApplyResources(Me.colnh_SOUsername, "colnh_SOUsername")
        Me.colnh_SOUsername.FieldName = "nh_SOUsername"
        Me.colnh_SOUsername.Name = "colnh_SOUsername"
        '
        'colfk_ps_code
        '
        Me.colfk_ps_code.FieldName = "fk_ps_code"
        Me.colfk_ps_code.Name = "colfk_ps_code"
        '
        'colfk_bat_code
        '
        Me.colfk_bat_code.FieldName = "fk_bat_code"
        Me.colfk_bat_code.Name = "colfk_bat_code"
        '
        'colnh_NotificationSent
        '
        resources.ApplyResources(Me.colnh_NotificationSent, "colnh_NotificationSent")
        Me.colnh_NotificationSent.FieldName = "nh_NotificationSent"
        Me.colnh_NotificationSent.Name = "colnh_NotificationSent"
        '
        'colnh_Notification
        '
        resources.ApplyResources(Me.colnh_Notification, "colnh_Notification")
        Me.colnh_Notification.FieldName = "nh_Notification"
        Me.colnh_Notification.Name = "colnh_Notification"
        '
        'colnh_NotificationSentDate
        '
        resources.ApplyResources(Me.colnh_NotificationSentDate, "colnh_NotificationSentDate")
        Me.colnh_NotificationSentDate.FieldName = "nh_NotificationSentDate"
        Me.colnh_NotificationSentDate.Name = "colnh_NotificationSentDate"
        '
        'colnh_NotificationSentUser
        '
        resources.ApplyResources(Me.colnh_NotificationSentUser, "colnh_NotificationSentUser")
        Me.colnh_NotificationSentUser.FieldName = "nh_NotificationSentUser"
        Me.colnh_NotificationSentUser.Name = "colnh_NotificationSentUser"
        '
        'colnh_NotificationProtocol
        '
        resources.ApplyResources(Me.colnh_NotificationProtocol, "colnh_NotificationProtocol")
        Me.colnh_NotificationProtocol.FieldName = "nh_NotificationProtocol"
        Me.colnh_NotificationProtocol.Name = "colnh_NotificationProtocol"
        '
        'colCmpCode
        '
        resources.ApplyResources(Me.colCmpCode, "colCmpCode")
        Me.colCmpCode.FieldName = "CmpCode"
        Me.colCmpCode.Name = "colCmpCode"
        '
        'colwa_name
        '
        resources.ApplyResources(Me.colwa_name, "colwa_name")
        Me.colwa_name.FieldName = "wa_name"
        Me.colwa_name.Name = "colwa_name"
        '
        'colaux_name
        '
        resources.ApplyResources(Me.colaux_name, "colaux_name")
        Me.colaux_name.FieldName = "aux_name"
        Me.colaux_name.Name = "colaux_name"
        '
        'colps_name
        '
        resources.ApplyResources(Me.colps_name, "colps_name")
        Me.colps_name.FieldName = "ps_name"
        Me.colps_name.Name = "colps_name"
        '
        'colbat_name
        '
        resources.ApplyResources(Me.colbat_name, "colbat_name")
        Me.colbat_name.FieldName = "bat_name"
        Me.colbat_name.Name = "colbat_name"
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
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
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLNotificationsHistoryBindingSource
        '
        'frmNotificationsHistory
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.KeyPreview = True
        Me.Name = "frmNotificationsHistory"
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.cboThirdParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtThirdParyTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDeviceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeviceTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTillDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtThirdParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeviceToken.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobileNbr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.grdNotificationsHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLNotificationsHistoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLNotificationsHistoryAdvBandedGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditBlocked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLNotificationsHistoryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtThirdParty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDeviceToken As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMobileNbr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDeviceType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMobileNbr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFirstName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DtThirdParyTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DSInitialization As MobileAdmin.DSInitialization
    Friend WithEvents grdNotificationsHistory As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLNotificationsHistoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLNotificationsHistoryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colnh_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_rg_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_firstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_lastname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_username As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_password As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_wsurl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_WsName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_mobilenbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_createddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_active As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_devicetoken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_devicetype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_wa_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_AuxType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_aux_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_blocked As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_SOUsername As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_ps_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_bat_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_NotificationSent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_Notification As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_NotificationSentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_NotificationSentUser As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnh_NotificationProtocol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCmpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colwa_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colaux_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colps_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbat_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblProtocol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFromDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboProtocolType As System.Windows.Forms.ComboBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents dtTillDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtDeviceTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cboDeviceType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboThirdParty As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BLNotificationsHistoryAdvBandedGridView As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn9 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn17 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn18 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn19 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn23 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn24 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn25 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn26 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn27 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn28 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn30 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEditActive As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEditBlocked As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colNotificationSentDesc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNotificationProtocolDesc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAuxTypeDesc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colnh_NotificationInfo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents BandedGridColumn20 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
