<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendNotification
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendNotification))
        Dim FormSecurity1 As SD.FormSecurityCustom = New SD.FormSecurityCustom
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.cboApplication = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.btnSend = New DevExpress.XtraEditors.SimpleButton
        Me.memoEditNotification = New DevExpress.XtraEditors.MemoEdit
        Me.panHeader = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtUserRole = New DevExpress.XtraEditors.TextEdit
        Me.cboThirdParty = New DevExpress.XtraEditors.LookUpEdit
        Me.DtThirdParyTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DSInitialization = New DSInitialization
        Me.cboDeviceType = New DevExpress.XtraEditors.LookUpEdit
        Me.dtDeviceTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtThirdParty = New DevExpress.XtraEditors.TextEdit
        Me.txtDeviceToken = New DevExpress.XtraEditors.TextEdit
        Me.txtMobileNbr = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl
        Me.lblDeviceType = New DevExpress.XtraEditors.LabelControl
        Me.lblMobileNbr = New DevExpress.XtraEditors.LabelControl
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit
        Me.lblFirstName = New DevExpress.XtraEditors.LabelControl
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.grdProfiles = New DevExpress.XtraGrid.GridControl
        Me.BLProfilesToSendNotifBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLProfilesGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colSendNot = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colSending = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNotInfo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.colrg_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg_firstname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg_lastname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg_username = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg_mobilenbr = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg_createddate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrgt_devicetoken = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrgt_devicetype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCmpCode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrg_AuxType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colAuxName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colfk_aux_id = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.SdStatus1 = New SD.SDStatus
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cboApplication.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoEditNotification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.txtUserRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboThirdParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtThirdParyTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDeviceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeviceTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.grdProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLProfilesToSendNotifBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLProfilesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        resources.ApplyResources(Me.PanelControl1, "PanelControl1")
        Me.PanelControl1.Controls.Add(Me.cboApplication)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.btnSend)
        Me.PanelControl1.Controls.Add(Me.memoEditNotification)
        Me.PanelControl1.Name = "PanelControl1"
        '
        'cboApplication
        '
        resources.ApplyResources(Me.cboApplication, "cboApplication")
        Me.cboApplication.Name = "cboApplication"
        Me.cboApplication.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboApplication.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboApplication.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboApplication.Properties.Columns"), resources.GetString("cboApplication.Properties.Columns1"), CType(resources.GetObject("cboApplication.Properties.Columns2"), Integer), CType(resources.GetObject("cboApplication.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("cboApplication.Properties.Columns4"), CType(resources.GetObject("cboApplication.Properties.Columns5"), Boolean), CType(resources.GetObject("cboApplication.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboApplication.Properties.Columns7"), resources.GetString("cboApplication.Properties.Columns8"), CType(resources.GetObject("cboApplication.Properties.Columns9"), Integer), CType(resources.GetObject("cboApplication.Properties.Columns10"), DevExpress.Utils.FormatType), resources.GetString("cboApplication.Properties.Columns11"), CType(resources.GetObject("cboApplication.Properties.Columns12"), Boolean), CType(resources.GetObject("cboApplication.Properties.Columns13"), DevExpress.Utils.HorzAlignment))})
        Me.cboApplication.Properties.DropDownRows = 4
        Me.cboApplication.Properties.ShowFooter = False
        Me.cboApplication.Properties.ShowHeader = False
        '
        'LabelControl1
        '
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Appearance.Font = CType(resources.GetObject("LabelControl1.Appearance.Font"), System.Drawing.Font)
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Name = "LabelControl1"
        '
        'btnSend
        '
        resources.ApplyResources(Me.btnSend, "btnSend")
        Me.btnSend.Name = "btnSend"
        '
        'memoEditNotification
        '
        resources.ApplyResources(Me.memoEditNotification, "memoEditNotification")
        Me.memoEditNotification.Name = "memoEditNotification"
        '
        'panHeader
        '
        resources.ApplyResources(Me.panHeader, "panHeader")
        Me.panHeader.Controls.Add(Me.LabelControl3)
        Me.panHeader.Controls.Add(Me.txtUserRole)
        Me.panHeader.Controls.Add(Me.cboThirdParty)
        Me.panHeader.Controls.Add(Me.cboDeviceType)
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
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = CType(resources.GetObject("LabelControl3.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.LabelControl3, "LabelControl3")
        Me.LabelControl3.Name = "LabelControl3"
        '
        'txtUserRole
        '
        resources.ApplyResources(Me.txtUserRole, "txtUserRole")
        Me.txtUserRole.Name = "txtUserRole"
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
        Me.XtraTabPage1.Controls.Add(Me.grdProfiles)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        '
        'grdProfiles
        '
        Me.grdProfiles.DataSource = Me.BLProfilesToSendNotifBindingSource
        resources.ApplyResources(Me.grdProfiles, "grdProfiles")
        Me.grdProfiles.MainView = Me.BLProfilesGridView
        Me.grdProfiles.Name = "grdProfiles"
        Me.grdProfiles.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemMemoExEdit1})
        Me.grdProfiles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLProfilesGridView})
        '
        'BLProfilesGridView
        '
        Me.BLProfilesGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSendNot, Me.colSending, Me.colNotInfo, Me.colrg_id, Me.colrg_firstname, Me.colrg_lastname, Me.colrg_username, Me.colrg_mobilenbr, Me.colrg_createddate, Me.colrgt_devicetoken, Me.colrgt_devicetype, Me.colCmpCode, Me.colfk_cmp_seq, Me.colrg_AuxType, Me.colAuxName, Me.colfk_aux_id})
        Me.BLProfilesGridView.GridControl = Me.grdProfiles
        Me.BLProfilesGridView.Name = "BLProfilesGridView"
        Me.BLProfilesGridView.OptionsView.ShowGroupPanel = False
        '
        'colSendNot
        '
        resources.ApplyResources(Me.colSendNot, "colSendNot")
        Me.colSendNot.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSendNot.FieldName = "SendNot"
        Me.colSendNot.Name = "colSendNot"
        '
        'RepositoryItemCheckEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colSending
        '
        resources.ApplyResources(Me.colSending, "colSending")
        Me.colSending.FieldName = "Sending"
        Me.colSending.Name = "colSending"
        '
        'colNotInfo
        '
        resources.ApplyResources(Me.colNotInfo, "colNotInfo")
        Me.colNotInfo.ColumnEdit = Me.RepositoryItemMemoExEdit1
        Me.colNotInfo.FieldName = "NotInfo"
        Me.colNotInfo.Name = "colNotInfo"
        '
        'RepositoryItemMemoExEdit1
        '
        resources.ApplyResources(Me.RepositoryItemMemoExEdit1, "RepositoryItemMemoExEdit1")
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemMemoExEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        Me.RepositoryItemMemoExEdit1.ReadOnly = True
        Me.RepositoryItemMemoExEdit1.ShowIcon = False
        '
        'colrg_id
        '
        Me.colrg_id.FieldName = "rg_id"
        Me.colrg_id.Name = "colrg_id"
        resources.ApplyResources(Me.colrg_id, "colrg_id")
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
        'colrg_username
        '
        resources.ApplyResources(Me.colrg_username, "colrg_username")
        Me.colrg_username.FieldName = "rg_username"
        Me.colrg_username.Name = "colrg_username"
        '
        'colrg_mobilenbr
        '
        resources.ApplyResources(Me.colrg_mobilenbr, "colrg_mobilenbr")
        Me.colrg_mobilenbr.FieldName = "rg_mobilenbr"
        Me.colrg_mobilenbr.Name = "colrg_mobilenbr"
        '
        'colrg_createddate
        '
        resources.ApplyResources(Me.colrg_createddate, "colrg_createddate")
        Me.colrg_createddate.FieldName = "rg_createddate"
        Me.colrg_createddate.Name = "colrg_createddate"
        '
        'colrgt_devicetoken
        '
        resources.ApplyResources(Me.colrgt_devicetoken, "colrgt_devicetoken")
        Me.colrgt_devicetoken.FieldName = "rgt_devicetoken"
        Me.colrgt_devicetoken.Name = "colrgt_devicetoken"
        '
        'colrgt_devicetype
        '
        resources.ApplyResources(Me.colrgt_devicetype, "colrgt_devicetype")
        Me.colrgt_devicetype.FieldName = "rgt_devicetype"
        Me.colrgt_devicetype.Name = "colrgt_devicetype"
        '
        'colCmpCode
        '
        resources.ApplyResources(Me.colCmpCode, "colCmpCode")
        Me.colCmpCode.FieldName = "CmpCode"
        Me.colCmpCode.Name = "colCmpCode"
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        resources.ApplyResources(Me.colfk_cmp_seq, "colfk_cmp_seq")
        '
        'colrg_AuxType
        '
        resources.ApplyResources(Me.colrg_AuxType, "colrg_AuxType")
        Me.colrg_AuxType.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colrg_AuxType.FieldName = "rg_AuxType"
        Me.colrg_AuxType.Name = "colrg_AuxType"
        '
        'RepositoryItemLookUpEdit1
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEdit1, "RepositoryItemLookUpEdit1")
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.DtThirdParyTypeBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "Description"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "ID"
        '
        'colAuxName
        '
        resources.ApplyResources(Me.colAuxName, "colAuxName")
        Me.colAuxName.FieldName = "AuxName"
        Me.colAuxName.Name = "colAuxName"
        '
        'colfk_aux_id
        '
        Me.colfk_aux_id.FieldName = "fk_aux_id"
        Me.colfk_aux_id.Name = "colfk_aux_id"
        resources.ApplyResources(Me.colfk_aux_id, "colfk_aux_id")
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None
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
        FormSecurity1.AllowAdd = False
        FormSecurity1.AllowDelete = False
        FormSecurity1.AllowEdit = False
        FormSecurity1.AllowPrint = False
        FormSecurity1.AllowView = False
        FormSecurity1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = FormSecurity1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLProfilesToSendNotifBindingSource
        '
        'frmSendNotification
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.KeyPreview = True
        Me.Name = "frmSendNotification"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.cboApplication.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoEditNotification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.txtUserRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboThirdParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtThirdParyTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDeviceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeviceTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.grdProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLProfilesToSendNotifBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLProfilesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents memoEditNotification As DevExpress.XtraEditors.MemoEdit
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
    Friend WithEvents BLProfilesToSendNotifBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents grdProfiles As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents DtThirdParyTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DSInitialization As DSInitialization
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BLProfilesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSending As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSendNot As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_firstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_lastname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_username As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_mobilenbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_createddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrgt_devicetoken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrgt_devicetype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCmpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_AuxType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuxName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_aux_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cboDeviceType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dtDeviceTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cboThirdParty As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colNotInfo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents cboApplication As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUserRole As DevExpress.XtraEditors.TextEdit

End Class
