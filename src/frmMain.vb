' Serves as the application's main MDI frame: it sets up skins and the tabbed-MDI option from
' saved user settings, loads application parameters, the status bar and the menu, and then offers
' to upgrade mobile menus and reports whose packaged versions are newer than those in the
' database. Most menu clicks are passed to the shared AppRunForm helper or open a new MDI child
' through OpenForm. Child forms report activation and closing through ActionSentFromChild, which
' keeps the Edit menu items in step with the active child's navigator. External module executables
' are started, tracked through SDMultiExe and embedded into a host form by window re-parenting.
' The order is constructor, then Load, which runs InitializeModule before creating multiExe.
Imports DevExpress.Skins
Imports SD.Util
Imports SD.Util.MyUtil
Imports SD
Imports iPushNotification

Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFrmMain
    ''' <summary>
    ''' Built with this form in the constructor, before the early exit, so it is always set; most
    ''' menu handlers delegate to it.
    ''' </summary>
    Dim RunForms As AppRunForm
    ''' <summary>
    ''' Prefix placed before every skin name in the skin menu captions; OnSkinClick strips it to get
    ''' the skin name back.
    ''' </summary>
    Dim skinMask As String = "Skin: " ' unique sub-string
    ''' <summary>
    ''' Assigned only at the end of frmMain_Load, after InitializeModule succeeds; LoadForm,
    ''' LoadFormAddMode and LoadFormExeHook call through it.
    ''' </summary>
    Dim multiExe As SDMultiExe

    ''' <summary>
    ''' When the settings say the form was opened from the menu, the constructor returns early, after
    ''' RunForms and before the settings and skins are set up.
    ''' </summary>
    Sub New()
        InitializeComponent()
        RunForms = New AppRunForm(Me)
        If AppSettings.GetSettings IsNot Nothing Then
            If AppSettings.GetSettings.IsFromMenu Then
                Exit Sub
            End If
        End If
        LoadMainSettings()
        InitSkins()
    End Sub
    Private Sub InitSkins()
        ' The bar manager must be initialized before items are added to BarSubPaintStyle.
        BarManager1.ForceInitialize()
        For Each skin As SkinContainer In SkinManager.Default.Skins
            ' Creates one button per skin registered with the skin manager, for example the
            ' caption "Skin: Blue" for a skin named Blue.
            Dim ItemS As New DevExpress.XtraBars.BarButtonItem(BarManager1, skinMask & skin.SkinName)
            BarSubPaintStyle.AddItem(ItemS)
            AddHandler ItemS.ItemClick, AddressOf OnSkinClick
            ' Clicking the item whose caption matches the saved skin runs OnSkinClick, which
            ' applies that skin at startup.
            If Equals(ItemS.Caption, "Skin: " & My.Settings.Item("Skin")) Then ItemS.PerformClick()
        Next

        'NEW CODE ADDED TO MENU
        If CBool(My.Settings.Item("IsMdid")) Then
            ' Restores the saved tabbed-MDI choice; the CheckedChanged handler attaches or
            ' detaches the tabbed manager and saves the value again.
            BarCheckTabbedMdi.Checked = True
        Else
            BarCheckTabbedMdi.Checked = False
        End If

    End Sub
    Private Sub OnSkinClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Removes the prefix from the caption, so "Skin: Blue" gives "Blue".
        Dim skinName As String = e.Item.Caption.Replace(skinMask, "")
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(skinName)
        ' The bar manager's paint style is set to follow the skin that was just applied.
        BarManager1.GetController.PaintStyleName = "Skin"
        BarSubPaintStyle.Caption = e.Item.Caption
        BarSubPaintStyle.Hint = BarSubPaintStyle.Caption
        ' Settings are written only when the skin actually changes, so the startup PerformClick
        ' for the saved skin does not save again.
        If My.Settings.Item("Skin") <> skinName Then
            My.Settings.Item("Skin") = skinName
            My.Settings.Save()
        End If

    End Sub

    Private Sub LoadMainSettings()
        MainSettings.SetIcon(Me)
        ' Runs only on the normal constructor path; when the form is opened from the menu, neither
        ' this nor InitSkins runs.
        AppSettings.InitializeApplication()
    End Sub
    ''' <summary>
    ''' Called with True from frmMain_Load and with False from the Select Database menu. The menu
    ''' stays hidden while parameters load, then it is rebuilt and the mobile upgrade check runs
    ''' last.
    ''' </summary>
    Public Sub InitializeModule(ByVal WithClose As Boolean) Implements IFrmMain.InitializeModule
        MainMenu.Visible = False
        ' When loading fails and WithClose is True, the error is raised through NewException; when
        ' WithClose is False, loading simply continues.
        If Not AppSettings.GetSettings.LoadAppParam(WithClose) Then
            If WithClose Then
                NewException("Error While Loading Application, Please Contact Your Administrator", EventLogEntryType.Error)
            Else

            End If

        End If
        ' Builds the status text as the application name followed by Max.Min.Rev, for example "App
        ' 3.2.15".
        Dim UpVersion As String = MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion
        Dim myStatus As New SDMainStatus(brFooter, AppSettings.GetSettings.CompanyName, AppSettings.GetSettings.UserName, AppSettings.GetSettings.Database, UpVersion, AppSettings.GetSettings.LoginDate)
        myStatus.InitializeItems()

        ' The menu is rebuilt for the loaded settings before it is shown again.
        AppSettings.GetSettings.LoadMenu(Me)
        MainMenu.Visible = True

        'Start Check Version before Loading Menu
        upgradeMobileVersions()
        'End Check Version before Loading Menu
    End Sub

    Private Sub BarButtonExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonExit.ItemClick
        ' Asks for confirmation; only a Yes answer ends the application.
        If MyUtil.ShowMessage("Are you sure you want to close this application?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
            ' The Edit menu actions stay disabled until a child form reports activation through
            ' ActionSentFromChild.
            BarSubItemEditCancelMenu.Enabled = False
            BarSubItemEditSaveMenu.Enabled = False
            BarSubItemEditFindMenu.Enabled = False
            BarSubItemEditBrowseMenu.Enabled = False
            BarSubItemEditDeleteMenu.Enabled = False
            BarSubItemEditEditMenu.Enabled = False
            BarSubItemEditAddMenu.Enabled = False
            InitializeModule(True)
            multiExe = New SDMultiExe(Me)
        Catch ex As Exception
            SD.Util.MyUtil.WriteToLog(ex, EventLogEntryType.Error)
            ' Any failure during start-up is logged, and then the process is ended at once instead
            ' of leaving a half-initialized main form.
            System.Diagnostics.Process.GetCurrentProcess.Kill()

        End Try
    End Sub

    ''' <summary>
    ''' Merges the menu and report upgrade definitions into one dataset, saves them to the database,
    ''' then compares the packaged versions with each mobile module's stored version. If any module
    ''' is older, the user is asked, and on Yes frmSyncMobileApps opens filtered to those modules.
    ''' </summary>
    Private Sub upgradeMobileVersions()
        'Start Check Version before Loading Menu
        Dim objDS As DataSet = New DataSet("SDUpgrade")
        Dim objDSTemp As New DataSet
        Dim objDRs As DataRow()
        Dim objDT As DataTable
        Dim objBLMenu As BLModules
        ' The menu definitions are read first, then the reports, and each is merged into the
        ' SDUpgrade dataset; a fresh temporary dataset is used for each read.
        objDSTemp.ReadXml(New UpgradeFromXML(frmSyncMobileApps.UpgradeType.menu, frmSyncMobileApps.OpenFromAssembly).ReadFile)
        frmSyncMobileApps.MergeDS(objDSTemp, objDS)
        objDSTemp = New DataSet
        objDSTemp.ReadXml(New UpgradeFromXML(frmSyncMobileApps.UpgradeType.Report, frmSyncMobileApps.OpenFromAssembly).ReadFile)
        frmSyncMobileApps.MergeDS(objDSTemp, objDS)

        'Save Dataset Into DataBase (Mobile Menus Tables)
        Dim ObjSDDATAMANIPULATION As New DataManip(MainSettings.MySettings)
        Dim ObjSDDataParam As DataParam = ObjSDDATAMANIPULATION.CreateParameterManip()
        ' Both tables are sent as structured (table-valued) parameters to the save procedure,
        ' whose name is prefixed with the owner from DataManip.
        ObjSDDataParam.AddDataParameter("@dtMobileMenus", SqlDbType.Structured, objDS.Tables("SDMenu"))
        ObjSDDataParam.AddDataParameter("@dtMobileReports", SqlDbType.Structured, objDS.Tables("SDReport"))
        ObjSDDATAMANIPULATION.ExecuteSPDisconnectCommandNonQuery(String.Concat(ObjSDDATAMANIPULATION.OwnerSP, "spwm_SaveMobileModules"), ObjSDDataParam.GetParameterColection)
        ObjSDDataParam.Dispose()

        'Check for mobile modules updates
        objBLMenu = New BLModules
        objBLMenu.Fill(False)
        ' Only modules with a negative menu_id are compared. When none match, objDT stays an empty
        ' table, the loop does nothing and no prompt appears.
        objDRs = objBLMenu.Select("menu_id < 0")
        objDT = New DataTable

        If objDRs.Length > 0 Then
            objDT = objDRs.CopyToDataTable()
        End If
        ' Expression-column formula that turns three version parts into one comparable decimal.
        ' Each part is left-padded with '0000' and cut to its last four characters, then
        ' multiplied by 100000000, 10000 and 1. Example: Major 2, Minor 15, Revision 7 gives
        ' 2*100000000 + 15*10000 + 7 = 200150007. A part of 12345 keeps only "2345". A null part
        ' counts as 0.
        Dim version As String = "((CONVERT ((SUBSTRING (SUBSTRING ('0000' + CONVERT (isNull(DBVersionMajor, 0) , 'System.String')," & _
                                                " LEN('0000' + CONVERT (isNull(DBVersionMajor, 0) , 'System.String')) -3 ,4) + '0000', 1, 4)), System.Decimal)" & _
                                                " * 100000000) +(CONVERT ((SUBSTRING (SUBSTRING ('0000' + CONVERT (isNull(DBVersionMinor, 0) , 'System.String')," & _
                                                " LEN('0000' + CONVERT (isNull(DBVersionMinor, 0) , 'System.String')) -3, 4) + '0000', 1, 4)), System.Decimal) * 10000)" & _
                                                " +(CONVERT ((SUBSTRING (SUBSTRING ('0000' + CONVERT (isNull(DBRevision, 0) , 'System.String'), LEN('0000' + CONVERT (isNull(DBRevision, 0) ," & _
                                                " 'System.String')) -3, 4) + '0000', 1, 4)), System.Decimal) * 1) )"
        ' The same computed column is added to both upgrade tables so they can be compared with
        ' the module rows.
        objDS.Tables("SDMenu").Columns.Add(New DataColumn("finalVersion", System.Type.GetType("System.Decimal"), version))
        objDS.Tables("SDReport").Columns.Add(New DataColumn("finalVersion", System.Type.GetType("System.Decimal"), version))
        Dim mod_names As String = ""
        For Each dr As DataRow In objDT.Rows
            ' The module is listed when the highest packaged menu version for its sub-module is
            ' greater than its own finalVersion. The report table is checked only when the menu
            ' check fails, so each module name is added at most once.
            If dr("finalVersion") < objDS.Tables("SDMenu").AsEnumerable().Where(Function(r As DataRow) r.RowState <> DataRowState.Deleted AndAlso r("SubModule") = dr("smod_name")).Max(Function(row As DataRow) row("finalVersion")) Then
                ' Builds a quoted, comma-separated list, for example 'Sales', 'Stock', which is
                ' passed on as SubmoduleFilter.
                mod_names = mod_names & IIf(mod_names = "", "", ", ") & "'" & dr("smod_name") & "'"
            ElseIf dr("finalVersion") < objDS.Tables("SDReport").AsEnumerable().Where(Function(r As DataRow) r.RowState <> DataRowState.Deleted AndAlso r("SubModule") = dr("smod_name")).Max(Function(row As DataRow) row("finalVersion")) Then
                mod_names = mod_names & IIf(mod_names = "", "", ", ") & "'" & dr("smod_name") & "'"
            End If
        Next
        If Not mod_names = "" Then
            If (MyUtil.ShowMessage("Are you sure you want to Upgrade?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                ' Answering No skips the upgrade window; the menu is already loaded at this point.
                Exit Sub
            Else
                'Load Update Menu window here
                frmSyncMobileApps.MdiParent = Me
                frmSyncMobileApps.ModuleName = MainSettings.MySettings.SubModuleName
                frmSyncMobileApps.MainSettings = MainSettings.MySettings
                'Loading all Menus with relative version only
                frmSyncMobileApps.SubmoduleFilter = mod_names
                frmSyncMobileApps.Show()
                frmSyncMobileApps.Focus()

            End If
        End If

        'End Check Version before Loading Menu
    End Sub

    Private Sub BarButtonSelectDB_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonSelectDB.ItemClick
        Try
            ' Walks backwards because closing a form removes it from OpenForms and shifts the
            ' later indexes.
            For l As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
                ' Forms that have no name or are hidden are closed without asking.
                If My.Application.OpenForms(l).Name = "" Or My.Application.OpenForms(l).Visible = False Then
                    My.Application.OpenForms(l).Close()
                End If
            Next
            ' The main form itself is counted, so any number above one means user forms are still
            ' open.
            If My.Application.OpenForms.Count > 1 Then
                MyUtil.ShowMessage("Please close all forms before selecting a database", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Reloads parameters and the menu; WithClose False means a loading failure does
                ' not raise the error.
                InitializeModule(False)
            End If

        Catch ex As Exception
            CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Attaching the tabbed manager shows the MDI children as tabs; setting it to Nothing brings
    ''' back normal MDI windows. The choice is saved on every change.
    ''' </summary>
    Private Sub BarCheckTabbedMdi_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckTabbedMdi.CheckedChanged
        If BarCheckTabbedMdi.Checked Then
            XtraTabbedMdiManager1.MdiParent = Me
        Else
            XtraTabbedMdiManager1.MdiParent = Nothing
        End If
        My.Settings.Item("IsMdid") = BarCheckTabbedMdi.Checked
        My.Settings.Save()

    End Sub
    Private Sub SetWindowState(state As FormWindowState)
        ' In tabbed mode nothing changes; otherwise the state is applied to every MDI child.
        If BarCheckTabbedMdi.Checked Then
        Else
            For Each f As Form In Me.MdiChildren
                f.WindowState = state
            Next
        End If
    End Sub
    Private Sub BarButtonMinimize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonMinimize.ItemClick
        SetWindowState(FormWindowState.Minimized)
    End Sub

    Private Sub BarButtonMaximize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonMaximize.ItemClick
        SetWindowState(FormWindowState.Maximized)
    End Sub

    Private Sub BarButtonRestore_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRestore.ItemClick
        SetWindowState(FormWindowState.Normal)
    End Sub

    ''' <summary>
    ''' Gives callers through IFrmMain the help tree that is shown in panHelp.
    ''' </summary>
    Public Function GetScreenMapTree() As DevExpress.XtraTreeList.TreeList Implements IFrmMain.GetScreenMapTree
        Return trHelpItems
    End Function
    Private Sub BarButtonScreenMap_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonScreenMap.ItemClick
        panHelp.Show()
    End Sub

    Public Function ActionSent(frm As SD.IFormManagement, e As SD.SDEventArgs) As Boolean Implements SD.IFrmMain.ActionSent

    End Function
    Private Sub BarButtonConfiguration_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonConfiguration.ItemClick
        ' From here on, most menu handlers only pass the click to the matching RunForms method.
        RunForms.BarButtonConfiguration()
    End Sub

    Private Sub BarSubItemEditAddMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemEditAddMenu.ItemClick
        RunForms.BarSubItemEditAddMenu()
    End Sub

    Private Sub BarSubItemEditEditMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemEditEditMenu.ItemClick
        RunForms.BarSubItemEditEditMenu()
    End Sub

    Private Sub BarSubItemEditDeleteMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemEditDeleteMenu.ItemClick
        RunForms.BarSubItemEditDeleteMenu()
    End Sub

    Private Sub BarSubItemEditBrowseMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemEditBrowseMenu.ItemClick
        RunForms.BarSubItemEditBrowseMenu()
    End Sub

    Private Sub BarSubItemEditFindMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemEditFindMenu.ItemClick
        RunForms.BarSubItemEditFindMenu()
    End Sub

    Private Sub BarSubItemEditSaveMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemEditSaveMenu.ItemClick
        RunForms.BarSubItemEditSaveMenu()
    End Sub

    Private Sub BarSubItemEditCancelMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemEditCancelMenu.ItemClick
        RunForms.BarSubItemEditCancelMenu()
    End Sub

    Public Sub ActionSentFromChild(frm As SD.IFormManagement, Action As SD.ActionFromChild) Implements SD.IFrmMain.ActionSentFromChild
        ' Activation and deactivation copy the child's navigator state into each Edit menu item;
        ' closing a child disables all of them.
        If Action = SD.ActionFromChild.ActivateChild Or Action = SD.ActionFromChild.DeactivateChild Then
            BarSubItemEditCancelMenu.Enabled = frm.FormManagement.ActionNavigatorEnabled(SD.SDNavigatorBar.NavigationType.Cancel)
            BarSubItemEditSaveMenu.Enabled = frm.FormManagement.ActionNavigatorEnabled(SD.SDNavigatorBar.NavigationType.Save)
            BarSubItemEditFindMenu.Enabled = frm.FormManagement.ActionNavigatorEnabled(SD.SDNavigatorBar.NavigationType.Find)
            BarSubItemEditBrowseMenu.Enabled = frm.FormManagement.ActionNavigatorEnabled(SD.SDNavigatorBar.NavigationType.Browse)
            BarSubItemEditDeleteMenu.Enabled = frm.FormManagement.ActionNavigatorEnabled(SD.SDNavigatorBar.NavigationType.Delete)
            BarSubItemEditEditMenu.Enabled = frm.FormManagement.ActionNavigatorEnabled(SD.SDNavigatorBar.NavigationType.Edit)
            BarSubItemEditAddMenu.Enabled = frm.FormManagement.ActionNavigatorEnabled(SD.SDNavigatorBar.NavigationType.Add)
        ElseIf Action = SD.ActionFromChild.CloseChild Then
            BarSubItemEditCancelMenu.Enabled = False
            BarSubItemEditSaveMenu.Enabled = False
            BarSubItemEditFindMenu.Enabled = False
            BarSubItemEditBrowseMenu.Enabled = False
            BarSubItemEditDeleteMenu.Enabled = False
            BarSubItemEditEditMenu.Enabled = False
            BarSubItemEditAddMenu.Enabled = False
        End If
    End Sub

    Private Sub MnuNewsEvents_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuNewsEvents.ItemClick
        ' The same screen is opened with BLNewsEvents.ScreenType.NewsEvents here and with Services
        ' in MnuServices_ItemClick.
        RunForms.OpenNewsServices(BLNewsEvents.ScreenType.NewsEvents, -1)
    End Sub

    ''' <summary>
    ''' Opens the form inside this frame; in tabbed mode it appears as a tab.
    ''' </summary>
    Public Sub OpenForm(ByRef frm As Form)
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub MnuNewsEventsOverview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuNewsEventsOverview.ItemClick
        RunForms.OpenNewsServicesList(BLNewsEvents.ScreenType.NewsEvents)
    End Sub

    Private Sub MnuSendNotification_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuSendNotification.ItemClick
        Me.OpenForm(New frmSendNotification)
    End Sub

    Private Sub MnuRegistrationsProfiles_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuRegistrationsProfiles.ItemClick
        ' The registrations screen opens only after company parameters are loaded.
        If AppSettings.GetSettings.CompanyParams Is Nothing Then
            MyUtil.ShowMessage("Please Fill The Company Parameters In Order To Proceed", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.OpenForm(New frmRegistrationsProfiles)
        End If
    End Sub

    Private Sub MnuServices_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuServices.ItemClick
        RunForms.OpenNewsServices(BLNewsEvents.ScreenType.Services, -1)
    End Sub

    Private Sub MnuServicesOverview_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuServicesOverview.ItemClick
        RunForms.OpenNewsServicesList(BLNewsEvents.ScreenType.Services)
    End Sub

    Private Sub MnuParameters_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuParameters.ItemClick
        RunForms.MnuCompanyParameters()
    End Sub

    Private Sub MnuAboutUs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuAboutUs.ItemClick
        RunForms.MnuAboutUs()
    End Sub

    Private Sub MnuNotificationsHistory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuNotificationsHistory.ItemClick
        RunForms.MnuNotificationsHistory()
    End Sub

    Private Sub MnuGeneralParameters_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuGeneralParameters.ItemClick
        RunForms.MnuGeneralParameters()
    End Sub

    Private Sub MnuSalesmanLocation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuSalesmanLocation.ItemClick
        RunForms.MnuSalesmanLocation()
    End Sub

    Private Sub MnuMenuSecurity_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuMenuSecurity.ItemClick
        ' The menu security screen opens for SQL logins here and for profile groups in the next
        ' handler.
        RunForms.MnuMenuSecurity(BLLoginNames.UserType.SQL)
    End Sub
    Private Sub MnuProfileGroupMenuSecurity_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuProfileGroupMenuSecurity.ItemClick
        RunForms.MnuMenuSecurity(BLLoginNames.UserType.ProfileGroup)
    End Sub

    Private Sub MnuSyncMobileApps_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuSyncMobileApps.ItemClick
        RunForms.MnuSyncMobileApps()
    End Sub

    Private Sub MnuUploadImages_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuUploadImages.ItemClick
        RunForms.MnuUploadImages()
    End Sub

    Private Sub MnuReportLayoutByCompany_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuReportLayoutByCompany.ItemClick
        RunForms.MnuReportLayoutByCompany()
    End Sub

    ''' <summary>
    ''' Sends an "OpenFrom" request through multiExe with the current process id. Values are placed
    ''' at fixed positions: module path, form tag, form id, and the company sequence last. Errors
    ''' are reported through CatchException, not thrown.
    ''' </summary>
    Public Overloads Sub LoadForm(ByVal ModulePath As String, ByVal MenuName As String, ByVal cmpSeq As Integer, ByVal FormTag As String, ByVal FormID As String, ByVal ServerName As String, ByVal DatabaseName As String, ByVal Dsn As String, Optional ByVal isDotNet As Boolean = False) Implements SD.IFrmMain.LoadForm
        Try
            multiExe.RequestFromParent(Process.GetCurrentProcess.Id, "Action", "OpenFrom", "ExeName", ModulePath, "", FormTag, "", FormID, "", "", "", "", "", "", "", "", "", "", "Company", cmpSeq)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadForm but sends "OpenInAddMode" with the two default values paired with the
    ''' keys DefaultValue1 and DefaultValue2.
    ''' </summary>
    Public Overloads Sub LoadFormAddMode(ByVal ModulePath As String, ByVal MenuName As String, ByVal cmpSeq As Integer, ByVal FormTag As String, ByVal defaultValue1 As String, ByVal DatabaseName As String, ByVal defaultValue2 As String, Optional ByVal isDotNet As Boolean = False) Implements SD.IFrmMain.LoadFormAddMode
        Try
            multiExe.RequestFromParent(Process.GetCurrentProcess.Id, "Action", "OpenInAddMode", "ExeName", ModulePath, "", FormTag, "DefaultValue1", defaultValue1, "DefaultValue2", defaultValue2, "", "", "", "", "", "", "", "", "Company", cmpSeq)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a module executable from the application directory, waits until it is idle, registers
    ''' it with multiExe and asks it for its window handle. When the handle is valid, the window is
    ''' re-parented into FormName and shown. The method then pumps messages until the child exits.
    ''' </summary>
    Public Sub LoadFormExeHook(ByVal FormName As System.Windows.Forms.Form, ByVal ExeName As String, ByVal cmpseq As Integer, ByVal ScreenTag As String, ByVal ScreenId As String, ByVal servername As String, ByVal databasename As String, ByVal dsn As String) Implements IFrmMain.LoadFormExeHook
        Dim myProcess As New System.Diagnostics.Process
        Try
            ' The login date is sent in short date format as one of the command-line arguments.
            Dim LoginDate As String = FormatDateTime(AppSettings.GetSettings.LoginDate, DateFormat.ShortDate)
            Dim Actionout As String = ""
            myProcess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\" & ExeName
            If ScreenId = 0 Then
                ' The arguments are separated by spaces in this order: company sequence, database,
                ' user name, password, login date, trimmed server, trimmed DSN, this form's window
                ' handle and screen id. A literal 0 is sent when ScreenId equals 0.
                myProcess.StartInfo.Arguments = cmpseq & " " & databasename & " " & AppSettings.GetSettings.UserName & " " & AppSettings.GetSettings.UserPassword & " " & LoginDate & " " & servername.Trim & " " & dsn.Trim & " " & Me.Handle.ToString() & " " & 0
            Else
                myProcess.StartInfo.Arguments = cmpseq & " " & databasename & " " & AppSettings.GetSettings.UserName & " " & AppSettings.GetSettings.UserPassword & " " & LoginDate & " " & servername.Trim & " " & dsn.Trim & " " & Me.Handle.ToString() & " " & ScreenId
            End If

            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            myProcess.EnableRaisingEvents = True
            myProcess.Start()

            ' Messages keep being pumped until the child reports it is ready for input.
            While myProcess.WaitForInputIdle() = False
                Application.DoEvents()
            End While

            multiExe.AddChild(myProcess.Id)
            ' The child's handle comes back in Actionout; a value that does not parse leaves
            ' intChildHandle at 0, and the window is not embedded.
            multiExe.RequestFromChild(myProcess.Id, "Action", "GetHandle", "HandleID", Actionout, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
            Dim intChildHandle As Long
            Long.TryParse(Actionout, intChildHandle)

            If intChildHandle > 0 Then
                SetParent(intChildHandle, FormName.Handle)
                ' After re-parenting, the child is told to show itself with width and height "0",
                ' and focus returns to the host form.
                multiExe.RequestFromChild(myProcess.Id, "Action", "Show", "width", "0", "height", "0", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                FormName.Focus()
            End If
            ' This returns when the child process exits. Messages are handled meanwhile, so the
            ' window and the child re-parented into it stay responsive.
            While Not myProcess.WaitForExit(100)
                Application.DoEvents()
            End While
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Try
            Catch ex2 As Exception

            End Try
            ' Any failure while starting or embedding the module is reported and then shown to the
            ' user as a general error.
            ShowMessage("Error while loading module", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the child window handle and the new parent window handle; LoadFormExeHook uses it to
    ''' embed a child process window inside a host form.
    ''' </summary>
    Private Shared Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    End Function
    Private Sub MnuPosSoSecurity_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuPosSoSecurity.ItemClick
        RunForms.MnuPosSoSecurity()
    End Sub

    Private Sub MnuRptOfflineSyncHistory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuRptOfflineSyncHistory.ItemClick
        ' Opens a new report form as an MDI child on each click.
        Me.OpenForm(New frmRptOfflineSyncHistory)
    End Sub

    Private Sub MnuRptShelfCount_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuRptShelfCount.ItemClick
        RunForms.MnuRptShelfCount()
    End Sub
    ''' <summary>
    ''' Has no Handles clause and runs the same Add action as BarSubItemEditAddMenu_ItemClick.
    ''' </summary>
    Public Sub BarSubItemEditAddMenu1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        RunForms.BarSubItemEditAddMenu()
    End Sub

    Private Sub MnuStockCountItemsTemplate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuStockCountItemsTemplate.ItemClick
        RunForms.MnuStockCountItemsTemplate()
    End Sub

    ''' <summary>
    ''' Handles MnuVdraByMonth clicks, opening a new frmVdraByMonth as an MDI child.
    ''' </summary>
    Private Sub BarButtonClearVdra_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuVdraByMonth.ItemClick
        Me.OpenForm(New frmVdraByMonth)
    End Sub

    Private Sub mnuDiagnostic_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuDiagnostic.ItemClick
        RunForms.mnuDiagnostic()
    End Sub

    Private Sub MnuMenuShortcutsTemplate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuMenuShortcutsTemplate.ItemClick
        RunForms.MnuMenuShortcutsTemplate()
    End Sub

    Private Sub MnuGrpOfUsersParams_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuGrpOfUsersParams.ItemClick
        RunForms.MnuGrpOfUsersParams()
    End Sub

    Private Sub MnuLoginHistory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MnuLoginHistory.ItemClick
        Me.RunForms.MnuLoginHistory()
    End Sub

End Class
