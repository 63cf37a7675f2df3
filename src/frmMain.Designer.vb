<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenu = New DevExpress.XtraBars.Bar()
        Me.BarSubItemFile = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonSelectDB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonConfiguration = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonExit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEditMenu = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemEditAddMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEditEditMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEditDeleteMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEditSaveMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEditCancelMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEditBrowseMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemEditFindMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubLayout = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubPaintStyle = New DevExpress.XtraBars.BarSubItem()
        Me.MnuSetup = New DevExpress.XtraBars.BarSubItem()
        Me.MnuGeneralParameters = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuParameters = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuSyncMobileApps = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuMenuSecurity = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuProfileGroupMenuSecurity = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuReportLayoutByCompany = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuPosSoSecurity = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuMenuShortcutsTemplate = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuGrpOfUsersParams = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuInitialization = New DevExpress.XtraBars.BarSubItem()
        Me.MnuAboutUs = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuNewsEventsOverview = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuNewsEvents = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuServicesOverview = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuServices = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuTransaction = New DevExpress.XtraBars.BarSubItem()
        Me.MnuRegistrationsProfiles = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuSendNotification = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuNotificationsHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuReports = New DevExpress.XtraBars.BarSubItem()
        Me.MnuSalesmanLocation = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuUploadImages = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuRptOfflineSyncHistory = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuShelfDor = New DevExpress.XtraBars.BarSubItem()
        Me.MnuStockCountItemsTemplate = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuRptShelfCount = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemTools = New DevExpress.XtraBars.BarSubItem()
        Me.MnuVdraByMonth = New DevExpress.XtraBars.BarButtonItem()
        Me.mnuDiagnostic = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemWindow = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckTabbedMdi = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonScreenMap = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMinimize = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMaximize = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonRestore = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMdiChildrenListItem1 = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.brFooter = New DevExpress.XtraBars.Bar()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.panHelp = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.trHelpItems = New DevExpress.XtraTreeList.TreeList()
        Me.colHelpType = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDesc = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.BarSubItemEdit = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItemTransaction = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonTransaction = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuDocumentsRequired = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuModeOfPayment = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuReason = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuPharmacist = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuBlockPharmacistRelative = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuRemuneration = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuStatusModification = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.MnuRemunerationReport = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuRemunerationCheckReport = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuInquiry = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuInquiryPharmacist = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuLastDocument = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuBankLetter = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuCheckGeneration = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuPharmacistDependant = New DevExpress.XtraBars.BarSubItem()
        Me.MnuDependantStopPayment = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuPharmacistStopPayment = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuBank = New DevExpress.XtraBars.BarButtonItem()
        Me.MnuSalaries = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemFontEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemFontEdit()
        Me.RepositoryItemComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.MnuLoginHistory = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHelp.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.trHelpItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenu, Me.brFooter})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItemFile, Me.BarSubItemEdit, Me.BarSubItemTransaction, Me.BarSubItemWindow, Me.BarButtonExit, Me.BarButtonSelectDB, Me.BarCheckTabbedMdi, Me.BarMdiChildrenListItem1, Me.BarButtonMinimize, Me.BarButtonMaximize, Me.BarButtonRestore, Me.BarSubLayout, Me.BarSubPaintStyle, Me.BarButtonScreenMap, Me.BarButtonTransaction, Me.MnuInitialization, Me.MnuDocumentsRequired, Me.MnuModeOfPayment, Me.MnuReason, Me.MnuPharmacist, Me.BarButtonItem1, Me.MnuTransaction, Me.MnuRegistrationsProfiles, Me.MnuBlockPharmacistRelative, Me.MnuRemuneration, Me.MnuStatusModification, Me.BarSubItem1, Me.MnuRemunerationReport, Me.MnuRemunerationCheckReport, Me.BarButtonConfiguration, Me.BarButtonItem2, Me.MnuNewsEvents, Me.MnuInquiry, Me.BarSubItemEditMenu, Me.BarSubItemEditAddMenu, Me.BarSubItemEditEditMenu, Me.BarSubItemEditDeleteMenu, Me.BarSubItemEditBrowseMenu, Me.BarSubItemEditFindMenu, Me.BarSubItemEditSaveMenu, Me.BarSubItemEditCancelMenu, Me.MnuPharmacistDependant, Me.MnuLastDocument, Me.MnuDependantStopPayment, Me.MnuPharmacistStopPayment, Me.MnuBankLetter, Me.MnuBank, Me.MnuSalaries, Me.MnuCheckGeneration, Me.MnuInquiryPharmacist, Me.MnuNewsEventsOverview, Me.MnuSendNotification, Me.MnuServices, Me.MnuServicesOverview, Me.MnuSetup, Me.MnuParameters, Me.MnuAboutUs, Me.MnuNotificationsHistory, Me.MnuGeneralParameters, Me.MnuReports, Me.MnuSalesmanLocation, Me.MnuMenuSecurity, Me.MnuSyncMobileApps, Me.MnuUploadImages, Me.MnuReportLayoutByCompany, Me.MnuProfileGroupMenuSecurity, Me.MnuPosSoSecurity, Me.MnuRptOfflineSyncHistory, Me.MnuRptShelfCount, Me.MnuShelfDor, Me.MnuStockCountItemsTemplate, Me.BarButtonItem3, Me.BarSubItemTools, Me.MnuVdraByMonth, Me.mnuDiagnostic, Me.BarCheckItem1, Me.MnuMenuShortcutsTemplate, Me.MnuGrpOfUsersParams, Me.MnuLoginHistory})
        Me.BarManager1.MainMenu = Me.MainMenu
        Me.BarManager1.MaxItemId = 128
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemTextEdit2, Me.RepositoryItemComboBox2, Me.RepositoryItemTextEdit3, Me.RepositoryItemFontEdit1, Me.RepositoryItemComboBox3})
        Me.BarManager1.StatusBar = Me.brFooter
        '
        'MainMenu
        '
        Me.MainMenu.BarName = "Main menu"
        Me.MainMenu.DockCol = 0
        Me.MainMenu.DockRow = 0
        Me.MainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenu.FloatLocation = New System.Drawing.Point(70, 265)
        Me.MainMenu.FloatSize = New System.Drawing.Size(298, 24)
        Me.MainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemFile), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubLayout), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuSetup), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuInitialization), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuTransaction), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuReports), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuShelfDor), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemTools), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemWindow)})
        Me.MainMenu.OptionsBar.AllowQuickCustomization = False
        Me.MainMenu.OptionsBar.DisableCustomization = True
        Me.MainMenu.OptionsBar.MultiLine = True
        Me.MainMenu.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.MainMenu, "MainMenu")
        '
        'BarSubItemFile
        '
        resources.ApplyResources(Me.BarSubItemFile, "BarSubItemFile")
        Me.BarSubItemFile.Id = 5
        Me.BarSubItemFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSelectDB), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonConfiguration, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonExit, True)})
        Me.BarSubItemFile.Name = "BarSubItemFile"
        Me.BarSubItemFile.Tag = "skip"
        '
        'BarButtonSelectDB
        '
        resources.ApplyResources(Me.BarButtonSelectDB, "BarButtonSelectDB")
        Me.BarButtonSelectDB.Id = 12
        Me.BarButtonSelectDB.Name = "BarButtonSelectDB"
        '
        'BarButtonConfiguration
        '
        resources.ApplyResources(Me.BarButtonConfiguration, "BarButtonConfiguration")
        Me.BarButtonConfiguration.Id = 72
        Me.BarButtonConfiguration.Name = "BarButtonConfiguration"
        '
        'BarButtonExit
        '
        resources.ApplyResources(Me.BarButtonExit, "BarButtonExit")
        Me.BarButtonExit.Id = 10
        Me.BarButtonExit.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys))
        Me.BarButtonExit.Name = "BarButtonExit"
        '
        'BarSubItemEditMenu
        '
        resources.ApplyResources(Me.BarSubItemEditMenu, "BarSubItemEditMenu")
        Me.BarSubItemEditMenu.Id = 77
        Me.BarSubItemEditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditAddMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditEditMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditDeleteMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditSaveMenu, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditCancelMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditBrowseMenu, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemEditFindMenu)})
        Me.BarSubItemEditMenu.Name = "BarSubItemEditMenu"
        Me.BarSubItemEditMenu.Tag = "skip"
        '
        'BarSubItemEditAddMenu
        '
        resources.ApplyResources(Me.BarSubItemEditAddMenu, "BarSubItemEditAddMenu")
        Me.BarSubItemEditAddMenu.Id = 78
        Me.BarSubItemEditAddMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N))
        Me.BarSubItemEditAddMenu.Name = "BarSubItemEditAddMenu"
        Me.BarSubItemEditAddMenu.Tag = "skip"
        '
        'BarSubItemEditEditMenu
        '
        resources.ApplyResources(Me.BarSubItemEditEditMenu, "BarSubItemEditEditMenu")
        Me.BarSubItemEditEditMenu.Id = 79
        Me.BarSubItemEditEditMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E))
        Me.BarSubItemEditEditMenu.Name = "BarSubItemEditEditMenu"
        Me.BarSubItemEditEditMenu.Tag = "skip"
        '
        'BarSubItemEditDeleteMenu
        '
        resources.ApplyResources(Me.BarSubItemEditDeleteMenu, "BarSubItemEditDeleteMenu")
        Me.BarSubItemEditDeleteMenu.Id = 80
        Me.BarSubItemEditDeleteMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D))
        Me.BarSubItemEditDeleteMenu.Name = "BarSubItemEditDeleteMenu"
        Me.BarSubItemEditDeleteMenu.Tag = "skip"
        '
        'BarSubItemEditSaveMenu
        '
        resources.ApplyResources(Me.BarSubItemEditSaveMenu, "BarSubItemEditSaveMenu")
        Me.BarSubItemEditSaveMenu.Id = 83
        Me.BarSubItemEditSaveMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.BarSubItemEditSaveMenu.Name = "BarSubItemEditSaveMenu"
        Me.BarSubItemEditSaveMenu.Tag = "skip"
        '
        'BarSubItemEditCancelMenu
        '
        resources.ApplyResources(Me.BarSubItemEditCancelMenu, "BarSubItemEditCancelMenu")
        Me.BarSubItemEditCancelMenu.Id = 84
        Me.BarSubItemEditCancelMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z))
        Me.BarSubItemEditCancelMenu.Name = "BarSubItemEditCancelMenu"
        Me.BarSubItemEditCancelMenu.Tag = "skip"
        '
        'BarSubItemEditBrowseMenu
        '
        resources.ApplyResources(Me.BarSubItemEditBrowseMenu, "BarSubItemEditBrowseMenu")
        Me.BarSubItemEditBrowseMenu.Id = 81
        Me.BarSubItemEditBrowseMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B))
        Me.BarSubItemEditBrowseMenu.Name = "BarSubItemEditBrowseMenu"
        Me.BarSubItemEditBrowseMenu.Tag = "skip"
        '
        'BarSubItemEditFindMenu
        '
        resources.ApplyResources(Me.BarSubItemEditFindMenu, "BarSubItemEditFindMenu")
        Me.BarSubItemEditFindMenu.Id = 82
        Me.BarSubItemEditFindMenu.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.BarSubItemEditFindMenu.Name = "BarSubItemEditFindMenu"
        Me.BarSubItemEditFindMenu.Tag = "skip"
        '
        'BarSubLayout
        '
        resources.ApplyResources(Me.BarSubLayout, "BarSubLayout")
        Me.BarSubLayout.Id = 18
        Me.BarSubLayout.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubPaintStyle)})
        Me.BarSubLayout.Name = "BarSubLayout"
        Me.BarSubLayout.Tag = "skip"
        '
        'BarSubPaintStyle
        '
        resources.ApplyResources(Me.BarSubPaintStyle, "BarSubPaintStyle")
        Me.BarSubPaintStyle.Id = 25
        Me.BarSubPaintStyle.Name = "BarSubPaintStyle"
        '
        'MnuSetup
        '
        resources.ApplyResources(Me.MnuSetup, "MnuSetup")
        Me.MnuSetup.Id = 101
        Me.MnuSetup.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuGeneralParameters, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuParameters), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuSyncMobileApps, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuMenuSecurity), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuProfileGroupMenuSecurity), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuReportLayoutByCompany), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuPosSoSecurity), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuMenuShortcutsTemplate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuGrpOfUsersParams)})
        Me.MnuSetup.Name = "MnuSetup"
        '
        'MnuGeneralParameters
        '
        resources.ApplyResources(Me.MnuGeneralParameters, "MnuGeneralParameters")
        Me.MnuGeneralParameters.Id = 105
        Me.MnuGeneralParameters.Name = "MnuGeneralParameters"
        '
        'MnuParameters
        '
        resources.ApplyResources(Me.MnuParameters, "MnuParameters")
        Me.MnuParameters.Id = 102
        Me.MnuParameters.Name = "MnuParameters"
        '
        'MnuSyncMobileApps
        '
        resources.ApplyResources(Me.MnuSyncMobileApps, "MnuSyncMobileApps")
        Me.MnuSyncMobileApps.Id = 110
        Me.MnuSyncMobileApps.Name = "MnuSyncMobileApps"
        '
        'MnuMenuSecurity
        '
        resources.ApplyResources(Me.MnuMenuSecurity, "MnuMenuSecurity")
        Me.MnuMenuSecurity.Id = 109
        Me.MnuMenuSecurity.Name = "MnuMenuSecurity"
        '
        'MnuProfileGroupMenuSecurity
        '
        resources.ApplyResources(Me.MnuProfileGroupMenuSecurity, "MnuProfileGroupMenuSecurity")
        Me.MnuProfileGroupMenuSecurity.Id = 113
        Me.MnuProfileGroupMenuSecurity.Name = "MnuProfileGroupMenuSecurity"
        '
        'MnuReportLayoutByCompany
        '
        resources.ApplyResources(Me.MnuReportLayoutByCompany, "MnuReportLayoutByCompany")
        Me.MnuReportLayoutByCompany.Id = 112
        Me.MnuReportLayoutByCompany.Name = "MnuReportLayoutByCompany"
        '
        'MnuPosSoSecurity
        '
        resources.ApplyResources(Me.MnuPosSoSecurity, "MnuPosSoSecurity")
        Me.MnuPosSoSecurity.Id = 114
        Me.MnuPosSoSecurity.Name = "MnuPosSoSecurity"
        '
        'MnuMenuShortcutsTemplate
        '
        resources.ApplyResources(Me.MnuMenuShortcutsTemplate, "MnuMenuShortcutsTemplate")
        Me.MnuMenuShortcutsTemplate.Id = 125
        Me.MnuMenuShortcutsTemplate.Name = "MnuMenuShortcutsTemplate"
        '
        'MnuGrpOfUsersParams
        '
        resources.ApplyResources(Me.MnuGrpOfUsersParams, "MnuGrpOfUsersParams")
        Me.MnuGrpOfUsersParams.Id = 126
        Me.MnuGrpOfUsersParams.Name = "MnuGrpOfUsersParams"
        '
        'MnuInitialization
        '
        resources.ApplyResources(Me.MnuInitialization, "MnuInitialization")
        Me.MnuInitialization.Id = 58
        Me.MnuInitialization.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuAboutUs, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuNewsEventsOverview, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuNewsEvents), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuServicesOverview, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuServices)})
        Me.MnuInitialization.Name = "MnuInitialization"
        '
        'MnuAboutUs
        '
        resources.ApplyResources(Me.MnuAboutUs, "MnuAboutUs")
        Me.MnuAboutUs.Id = 103
        Me.MnuAboutUs.Name = "MnuAboutUs"
        '
        'MnuNewsEventsOverview
        '
        resources.ApplyResources(Me.MnuNewsEventsOverview, "MnuNewsEventsOverview")
        Me.MnuNewsEventsOverview.Id = 95
        Me.MnuNewsEventsOverview.Name = "MnuNewsEventsOverview"
        '
        'MnuNewsEvents
        '
        resources.ApplyResources(Me.MnuNewsEvents, "MnuNewsEvents")
        Me.MnuNewsEvents.Id = 75
        Me.MnuNewsEvents.Name = "MnuNewsEvents"
        '
        'MnuServicesOverview
        '
        resources.ApplyResources(Me.MnuServicesOverview, "MnuServicesOverview")
        Me.MnuServicesOverview.Id = 98
        Me.MnuServicesOverview.Name = "MnuServicesOverview"
        '
        'MnuServices
        '
        resources.ApplyResources(Me.MnuServices, "MnuServices")
        Me.MnuServices.Id = 97
        Me.MnuServices.Name = "MnuServices"
        '
        'MnuTransaction
        '
        resources.ApplyResources(Me.MnuTransaction, "MnuTransaction")
        Me.MnuTransaction.Id = 64
        Me.MnuTransaction.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRegistrationsProfiles), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuSendNotification, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuNotificationsHistory)})
        Me.MnuTransaction.Name = "MnuTransaction"
        '
        'MnuRegistrationsProfiles
        '
        resources.ApplyResources(Me.MnuRegistrationsProfiles, "MnuRegistrationsProfiles")
        Me.MnuRegistrationsProfiles.Id = 65
        Me.MnuRegistrationsProfiles.Name = "MnuRegistrationsProfiles"
        '
        'MnuSendNotification
        '
        resources.ApplyResources(Me.MnuSendNotification, "MnuSendNotification")
        Me.MnuSendNotification.Id = 96
        Me.MnuSendNotification.Name = "MnuSendNotification"
        '
        'MnuNotificationsHistory
        '
        resources.ApplyResources(Me.MnuNotificationsHistory, "MnuNotificationsHistory")
        Me.MnuNotificationsHistory.Id = 104
        Me.MnuNotificationsHistory.Name = "MnuNotificationsHistory"
        '
        'MnuReports
        '
        resources.ApplyResources(Me.MnuReports, "MnuReports")
        Me.MnuReports.Id = 107
        Me.MnuReports.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuSalesmanLocation), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuUploadImages), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRptOfflineSyncHistory), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuLoginHistory)})
        Me.MnuReports.Name = "MnuReports"
        '
        'MnuSalesmanLocation
        '
        resources.ApplyResources(Me.MnuSalesmanLocation, "MnuSalesmanLocation")
        Me.MnuSalesmanLocation.Id = 108
        Me.MnuSalesmanLocation.Name = "MnuSalesmanLocation"
        '
        'MnuUploadImages
        '
        resources.ApplyResources(Me.MnuUploadImages, "MnuUploadImages")
        Me.MnuUploadImages.Id = 111
        Me.MnuUploadImages.Name = "MnuUploadImages"
        '
        'MnuRptOfflineSyncHistory
        '
        resources.ApplyResources(Me.MnuRptOfflineSyncHistory, "MnuRptOfflineSyncHistory")
        Me.MnuRptOfflineSyncHistory.Id = 115
        Me.MnuRptOfflineSyncHistory.Name = "MnuRptOfflineSyncHistory"
        '
        'MnuShelfDor
        '
        resources.ApplyResources(Me.MnuShelfDor, "MnuShelfDor")
        Me.MnuShelfDor.Id = 118
        Me.MnuShelfDor.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuStockCountItemsTemplate), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRptShelfCount)})
        Me.MnuShelfDor.Name = "MnuShelfDor"
        '
        'MnuStockCountItemsTemplate
        '
        resources.ApplyResources(Me.MnuStockCountItemsTemplate, "MnuStockCountItemsTemplate")
        Me.MnuStockCountItemsTemplate.Id = 119
        Me.MnuStockCountItemsTemplate.Name = "MnuStockCountItemsTemplate"
        '
        'MnuRptShelfCount
        '
        resources.ApplyResources(Me.MnuRptShelfCount, "MnuRptShelfCount")
        Me.MnuRptShelfCount.Id = 116
        Me.MnuRptShelfCount.Name = "MnuRptShelfCount"
        '
        'BarSubItemTools
        '
        resources.ApplyResources(Me.BarSubItemTools, "BarSubItemTools")
        Me.BarSubItemTools.Id = 121
        Me.BarSubItemTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuVdraByMonth), New DevExpress.XtraBars.LinkPersistInfo(Me.mnuDiagnostic)})
        Me.BarSubItemTools.Name = "BarSubItemTools"
        '
        'MnuVdraByMonth
        '
        resources.ApplyResources(Me.MnuVdraByMonth, "MnuVdraByMonth")
        Me.MnuVdraByMonth.Id = 122
        Me.MnuVdraByMonth.Name = "MnuVdraByMonth"
        '
        'mnuDiagnostic
        '
        resources.ApplyResources(Me.mnuDiagnostic, "mnuDiagnostic")
        Me.mnuDiagnostic.Id = 123
        Me.mnuDiagnostic.Name = "mnuDiagnostic"
        '
        'BarSubItemWindow
        '
        resources.ApplyResources(Me.BarSubItemWindow, "BarSubItemWindow")
        Me.BarSubItemWindow.Id = 9
        Me.BarSubItemWindow.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckTabbedMdi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonScreenMap), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonMinimize, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonMaximize), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRestore), New DevExpress.XtraBars.LinkPersistInfo(Me.BarMdiChildrenListItem1, True)})
        Me.BarSubItemWindow.Name = "BarSubItemWindow"
        Me.BarSubItemWindow.Tag = "skip"
        '
        'BarCheckTabbedMdi
        '
        resources.ApplyResources(Me.BarCheckTabbedMdi, "BarCheckTabbedMdi")
        Me.BarCheckTabbedMdi.Checked = True
        Me.BarCheckTabbedMdi.Id = 13
        Me.BarCheckTabbedMdi.Name = "BarCheckTabbedMdi"
        '
        'BarButtonScreenMap
        '
        resources.ApplyResources(Me.BarButtonScreenMap, "BarButtonScreenMap")
        Me.BarButtonScreenMap.Id = 40
        Me.BarButtonScreenMap.Name = "BarButtonScreenMap"
        '
        'BarButtonMinimize
        '
        resources.ApplyResources(Me.BarButtonMinimize, "BarButtonMinimize")
        Me.BarButtonMinimize.Id = 15
        Me.BarButtonMinimize.Name = "BarButtonMinimize"
        '
        'BarButtonMaximize
        '
        resources.ApplyResources(Me.BarButtonMaximize, "BarButtonMaximize")
        Me.BarButtonMaximize.Id = 16
        Me.BarButtonMaximize.Name = "BarButtonMaximize"
        '
        'BarButtonRestore
        '
        resources.ApplyResources(Me.BarButtonRestore, "BarButtonRestore")
        Me.BarButtonRestore.Id = 17
        Me.BarButtonRestore.Name = "BarButtonRestore"
        '
        'BarMdiChildrenListItem1
        '
        resources.ApplyResources(Me.BarMdiChildrenListItem1, "BarMdiChildrenListItem1")
        Me.BarMdiChildrenListItem1.Id = 14
        Me.BarMdiChildrenListItem1.Name = "BarMdiChildrenListItem1"
        '
        'brFooter
        '
        Me.brFooter.BarAppearance.Normal.Font = CType(resources.GetObject("brFooter.BarAppearance.Normal.Font"), System.Drawing.Font)
        Me.brFooter.BarAppearance.Normal.Options.UseFont = True
        Me.brFooter.BarName = "Status bar"
        Me.brFooter.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.brFooter.DockCol = 0
        Me.brFooter.DockRow = 0
        Me.brFooter.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.brFooter.OptionsBar.AllowQuickCustomization = False
        Me.brFooter.OptionsBar.DisableClose = True
        Me.brFooter.OptionsBar.DisableCustomization = True
        Me.brFooter.OptionsBar.DrawDragBorder = False
        Me.brFooter.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.brFooter, "brFooter")
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PaintStyleName = "Skin"
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panHelp})
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'panHelp
        '
        Me.panHelp.Controls.Add(Me.DockPanel1_Container)
        Me.panHelp.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panHelp.ID = New System.Guid("b4469b07-b765-4a87-99b3-e4166c08a2c7")
        resources.ApplyResources(Me.panHelp, "panHelp")
        Me.panHelp.Name = "panHelp"
        Me.panHelp.OriginalSize = New System.Drawing.Size(0, 0)
        Me.panHelp.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panHelp.SavedIndex = 0
        Me.panHelp.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.trHelpItems)
        resources.ApplyResources(Me.DockPanel1_Container, "DockPanel1_Container")
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        '
        'trHelpItems
        '
        Me.trHelpItems.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colHelpType, Me.colDesc})
        resources.ApplyResources(Me.trHelpItems, "trHelpItems")
        Me.trHelpItems.Name = "trHelpItems"
        '
        'colHelpType
        '
        Me.colHelpType.AppearanceCell.BackColor = CType(resources.GetObject("colHelpType.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colHelpType.AppearanceCell.Font = CType(resources.GetObject("colHelpType.AppearanceCell.Font"), System.Drawing.Font)
        Me.colHelpType.AppearanceCell.Options.UseBackColor = True
        Me.colHelpType.AppearanceCell.Options.UseFont = True
        Me.colHelpType.AppearanceHeader.BackColor = CType(resources.GetObject("colHelpType.AppearanceHeader.BackColor"), System.Drawing.Color)
        Me.colHelpType.AppearanceHeader.Options.UseBackColor = True
        resources.ApplyResources(Me.colHelpType, "colHelpType")
        Me.colHelpType.FieldName = "Type"
        Me.colHelpType.Name = "colHelpType"
        Me.colHelpType.OptionsColumn.AllowEdit = False
        '
        'colDesc
        '
        Me.colDesc.AppearanceCell.BackColor = CType(resources.GetObject("colDesc.AppearanceCell.BackColor"), System.Drawing.Color)
        Me.colDesc.AppearanceCell.GradientMode = CType(resources.GetObject("colDesc.AppearanceCell.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.colDesc.AppearanceCell.Options.UseBackColor = True
        Me.colDesc.AppearanceCell.Options.UseFont = True
        resources.ApplyResources(Me.colDesc, "colDesc")
        Me.colDesc.FieldName = "Description"
        Me.colDesc.Name = "colDesc"
        Me.colDesc.OptionsColumn.AllowEdit = False
        '
        'BarSubItemEdit
        '
        resources.ApplyResources(Me.BarSubItemEdit, "BarSubItemEdit")
        Me.BarSubItemEdit.Id = 6
        Me.BarSubItemEdit.Name = "BarSubItemEdit"
        '
        'BarSubItemTransaction
        '
        resources.ApplyResources(Me.BarSubItemTransaction, "BarSubItemTransaction")
        Me.BarSubItemTransaction.Id = 8
        Me.BarSubItemTransaction.Name = "BarSubItemTransaction"
        '
        'BarButtonTransaction
        '
        resources.ApplyResources(Me.BarButtonTransaction, "BarButtonTransaction")
        Me.BarButtonTransaction.Id = 45
        Me.BarButtonTransaction.Name = "BarButtonTransaction"
        '
        'MnuDocumentsRequired
        '
        resources.ApplyResources(Me.MnuDocumentsRequired, "MnuDocumentsRequired")
        Me.MnuDocumentsRequired.Id = 59
        Me.MnuDocumentsRequired.Name = "MnuDocumentsRequired"
        '
        'MnuModeOfPayment
        '
        resources.ApplyResources(Me.MnuModeOfPayment, "MnuModeOfPayment")
        Me.MnuModeOfPayment.Id = 60
        Me.MnuModeOfPayment.Name = "MnuModeOfPayment"
        '
        'MnuReason
        '
        resources.ApplyResources(Me.MnuReason, "MnuReason")
        Me.MnuReason.Id = 61
        Me.MnuReason.Name = "MnuReason"
        '
        'MnuPharmacist
        '
        resources.ApplyResources(Me.MnuPharmacist, "MnuPharmacist")
        Me.MnuPharmacist.Id = 62
        Me.MnuPharmacist.Name = "MnuPharmacist"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 63
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'MnuBlockPharmacistRelative
        '
        resources.ApplyResources(Me.MnuBlockPharmacistRelative, "MnuBlockPharmacistRelative")
        Me.MnuBlockPharmacistRelative.Id = 66
        Me.MnuBlockPharmacistRelative.Name = "MnuBlockPharmacistRelative"
        '
        'MnuRemuneration
        '
        resources.ApplyResources(Me.MnuRemuneration, "MnuRemuneration")
        Me.MnuRemuneration.Id = 67
        Me.MnuRemuneration.Name = "MnuRemuneration"
        '
        'MnuStatusModification
        '
        resources.ApplyResources(Me.MnuStatusModification, "MnuStatusModification")
        Me.MnuStatusModification.Id = 68
        Me.MnuStatusModification.Name = "MnuStatusModification"
        '
        'BarSubItem1
        '
        resources.ApplyResources(Me.BarSubItem1, "BarSubItem1")
        Me.BarSubItem1.Id = 69
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRemunerationReport), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuRemunerationCheckReport), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuInquiry, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuInquiryPharmacist), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuLastDocument), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuBankLetter, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MnuCheckGeneration)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'MnuRemunerationReport
        '
        resources.ApplyResources(Me.MnuRemunerationReport, "MnuRemunerationReport")
        Me.MnuRemunerationReport.Id = 70
        Me.MnuRemunerationReport.Name = "MnuRemunerationReport"
        '
        'MnuRemunerationCheckReport
        '
        resources.ApplyResources(Me.MnuRemunerationCheckReport, "MnuRemunerationCheckReport")
        Me.MnuRemunerationCheckReport.Id = 71
        Me.MnuRemunerationCheckReport.Name = "MnuRemunerationCheckReport"
        '
        'MnuInquiry
        '
        resources.ApplyResources(Me.MnuInquiry, "MnuInquiry")
        Me.MnuInquiry.Id = 76
        Me.MnuInquiry.Name = "MnuInquiry"
        '
        'MnuInquiryPharmacist
        '
        resources.ApplyResources(Me.MnuInquiryPharmacist, "MnuInquiryPharmacist")
        Me.MnuInquiryPharmacist.Id = 94
        Me.MnuInquiryPharmacist.Name = "MnuInquiryPharmacist"
        '
        'MnuLastDocument
        '
        resources.ApplyResources(Me.MnuLastDocument, "MnuLastDocument")
        Me.MnuLastDocument.Id = 86
        Me.MnuLastDocument.Name = "MnuLastDocument"
        '
        'MnuBankLetter
        '
        resources.ApplyResources(Me.MnuBankLetter, "MnuBankLetter")
        Me.MnuBankLetter.Id = 89
        Me.MnuBankLetter.Name = "MnuBankLetter"
        '
        'MnuCheckGeneration
        '
        resources.ApplyResources(Me.MnuCheckGeneration, "MnuCheckGeneration")
        Me.MnuCheckGeneration.Id = 93
        Me.MnuCheckGeneration.Name = "MnuCheckGeneration"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 74
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'MnuPharmacistDependant
        '
        resources.ApplyResources(Me.MnuPharmacistDependant, "MnuPharmacistDependant")
        Me.MnuPharmacistDependant.Id = 85
        Me.MnuPharmacistDependant.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MnuPharmacist)})
        Me.MnuPharmacistDependant.Name = "MnuPharmacistDependant"
        '
        'MnuDependantStopPayment
        '
        resources.ApplyResources(Me.MnuDependantStopPayment, "MnuDependantStopPayment")
        Me.MnuDependantStopPayment.Id = 87
        Me.MnuDependantStopPayment.Name = "MnuDependantStopPayment"
        '
        'MnuPharmacistStopPayment
        '
        resources.ApplyResources(Me.MnuPharmacistStopPayment, "MnuPharmacistStopPayment")
        Me.MnuPharmacistStopPayment.Id = 88
        Me.MnuPharmacistStopPayment.Name = "MnuPharmacistStopPayment"
        '
        'MnuBank
        '
        resources.ApplyResources(Me.MnuBank, "MnuBank")
        Me.MnuBank.Id = 90
        Me.MnuBank.Name = "MnuBank"
        '
        'MnuSalaries
        '
        resources.ApplyResources(Me.MnuSalaries, "MnuSalaries")
        Me.MnuSalaries.Id = 92
        Me.MnuSalaries.Name = "MnuSalaries"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 120
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarCheckItem1
        '
        resources.ApplyResources(Me.BarCheckItem1, "BarCheckItem1")
        Me.BarCheckItem1.Id = 124
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemComboBox1
        '
        resources.ApplyResources(Me.RepositoryItemComboBox1, "RepositoryItemComboBox1")
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemTextEdit2
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit2, "RepositoryItemTextEdit2")
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemComboBox2
        '
        resources.ApplyResources(Me.RepositoryItemComboBox2, "RepositoryItemComboBox2")
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'RepositoryItemTextEdit3
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit3, "RepositoryItemTextEdit3")
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'RepositoryItemFontEdit1
        '
        resources.ApplyResources(Me.RepositoryItemFontEdit1, "RepositoryItemFontEdit1")
        Me.RepositoryItemFontEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemFontEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        '
        'RepositoryItemComboBox3
        '
        resources.ApplyResources(Me.RepositoryItemComboBox3, "RepositoryItemComboBox3")
        Me.RepositoryItemComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox3.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox3.Name = "RepositoryItemComboBox3"
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InAllTabPageHeaders
        Me.XtraTabbedMdiManager1.HeaderButtons = CType((((DevExpress.XtraTab.TabButtons.Prev Or DevExpress.XtraTab.TabButtons.Next) _
                    Or DevExpress.XtraTab.TabButtons.Close) _
                    Or DevExpress.XtraTab.TabButtons.DropDown), DevExpress.XtraTab.TabButtons)
        Me.XtraTabbedMdiManager1.MdiParent = Me
        '
        'Bar4
        '
        Me.Bar4.BarName = "Main Menu"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar4.FloatLocation = New System.Drawing.Point(32, 148)
        Me.Bar4.FloatSize = New System.Drawing.Size(26, 23)
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.MultiLine = True
        Me.Bar4.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar4, "Bar4")
        '
        'BarEditItem1
        '
        resources.ApplyResources(Me.BarEditItem1, "BarEditItem1")
        Me.BarEditItem1.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItem1.Id = 20
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'BarEditItem2
        '
        resources.ApplyResources(Me.BarEditItem2, "BarEditItem2")
        Me.BarEditItem2.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItem2.Id = 20
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'MnuLoginHistory
        '
        resources.ApplyResources(Me.MnuLoginHistory, "MnuLoginHistory")
        Me.MnuLoginHistory.Id = 127
        Me.MnuLoginHistory.Name = "MnuLoginHistory"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHelp.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.trHelpItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemFontEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents brFooter As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Private WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItemFile As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemEdit As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemTransaction As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemWindow As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonSelectDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckTabbedMdi As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarMdiChildrenListItem1 As DevExpress.XtraBars.BarMdiChildrenListItem
    Friend WithEvents BarButtonMinimize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMaximize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonRestore As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubLayout As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarSubPaintStyle As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemFontEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemFontEdit
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents panHelp As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents trHelpItems As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colHelpType As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDesc As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarButtonScreenMap As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTransaction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents MnuInitialization As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MnuDocumentsRequired As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuModeOfPayment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuReason As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuPharmacist As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuTransaction As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuRegistrationsProfiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuBlockPharmacistRelative As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuRemuneration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuStatusModification As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MnuRemunerationReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuRemunerationCheckReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonConfiguration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuNewsEvents As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuInquiry As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemEditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemEditAddMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemEditEditMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemEditDeleteMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemEditBrowseMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemEditFindMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarSubItemEditSaveMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemEditCancelMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuPharmacistDependant As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MnuLastDocument As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuDependantStopPayment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuPharmacistStopPayment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuBankLetter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuBank As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuSalaries As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuCheckGeneration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuInquiryPharmacist As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuNewsEventsOverview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuSendNotification As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuServicesOverview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuServices As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuSetup As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MnuParameters As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuAboutUs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuNotificationsHistory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuGeneralParameters As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuReports As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MnuSalesmanLocation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuMenuSecurity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuSyncMobileApps As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuUploadImages As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuReportLayoutByCompany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuProfileGroupMenuSecurity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuPosSoSecurity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuRptOfflineSyncHistory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuRptShelfCount As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuShelfDor As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MnuStockCountItemsTemplate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemTools As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MnuVdraByMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuDiagnostic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuMenuShortcutsTemplate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MnuGrpOfUsersParams As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MnuLoginHistory As DevExpress.XtraBars.BarButtonItem

End Class
