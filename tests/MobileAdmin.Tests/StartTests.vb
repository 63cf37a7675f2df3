Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraBars

''' <summary>
''' The start of the program (notes/jobs.md §0): the log-in, AppSettings.LoadMain with a chosen company,
''' the menu security applied to frmMain's menu, and the mobile-module upgrade check.
''' </summary>
Public Class StartTests

    Public Sub New()
        TestDatabase.Connect()
    End Sub

    <Fact>
    Public Sub LoadMainLoadsTheChosenCompanyAndItsParameters()
        Dim vSettings As AppSettings = AppSettings.GetSettings
        Assert.True(vSettings.LoadMain())
        Assert.Equal("Cedar Trading", vSettings.CompanyName)
        Assert.Equal("USD", vSettings.Currency.FirstLocal)
        Assert.Equal("MobileAdmins", vSettings.Role)
        Assert.Equal(1, vSettings.UpgradeRelease.MaxVersion)
        Assert.Equal("/tmp/mobileadmin/images/", vSettings.ImagesLocalPath)
        Assert.Equal("karim", vSettings.CompanyParams.par_DfSOUsername)
        Assert.Equal(1, vSettings.CompanyParams.fk_Cmp_Seq)

        ' Company 2 has no company parameters: it is chosen all the same, the message is shown.
        vSettings.CompanySeq = 2
        Assert.True(vSettings.LoadMain())
        Assert.Equal("Cedar Distribution", vSettings.CompanyName)
    End Sub

    <Fact>
    Public Sub LogInRefusesAWrongPasswordAndTakesTheSeedLogin()
        Dim vSettings As SD.MainSettings = SD.MainSettings.MySettings
        Assert.False(LogIn("wrong"))
        ' The refused values are not kept.
        Assert.Equal("mobileadmin", vSettings.UserPassword)

        vSettings.UserPassword = ""
        Assert.True(LogIn("mobileadmin"))
        Assert.Same(vSettings, SD.MainSettings.MySettings)
        Assert.Equal("mobileadmin", vSettings.UserPassword)
    End Sub

    <Fact>
    Public Sub MenuSecurityHidesWhatTheUserMayNotSee()
        Using vMain As New frmMain
            Try
                ' frmMain's start reads the stored connection settings: the test's session again.
                Dim vSettings As SD.MainSettings = TestDatabase.Connect()
                Assert.True(AppSettings.GetSettings.LoadMain())
                AppSettings.GetSettings.LoadMenu(vMain)
                Assert.Equal(BarItemVisibility.Always, vMain.MnuMenuSecurity.Visibility)

                vSettings.UserName = "supervisor"
                vSettings.UserPassword = "supervisor"
                Assert.True(AppSettings.GetSettings.LoadMain())
                AppSettings.GetSettings.LoadMenu(vMain)
                Assert.Equal(BarItemVisibility.Never, vMain.MnuMenuSecurity.Visibility)
                Assert.False(vMain.MnuMenuSecurity.Enabled)
                Assert.Equal(BarItemVisibility.Always, vMain.MnuGeneralParameters.Visibility)
                ' A sub-menu all of whose items are hidden is hidden; File ("skip") is left alone.
                Assert.Equal(BarItemVisibility.Never, vMain.BarSubItemTools.Visibility)
                Assert.Equal(BarItemVisibility.Always, vMain.BarSubItemFile.Visibility)
            Finally
                TestDatabase.Connect()
                AppSettings.GetSettings.LoadMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AnOlderMobileModuleIsUpgradedOnceAtTheStart()
        SetModuleVersion("ShelfDor", 0, 9)
        Using vMain As New frmMain
            TestDatabase.Connect()
            Assert.True(AppSettings.GetSettings.LoadMain())
            ' The upgrade question, closed by TestDatabase, is not answered No: the upgrade runs.
            RunUpgradeCheck(vMain)
            Dim vSync As frmSyncMobileApps = vMain.MdiChildren.OfType(Of frmSyncMobileApps).Single
            Assert.Equal("'ShelfDor'", vSync.SubmoduleFilter)
            vSync.Dispose()
            ' frmMain is not shown here (its Load would log in), so the screen it opened runs on its own.
            Using vRun As New frmSyncMobileApps With {.OpenFromAssembly = GetType(frmMain).Assembly, .SubmoduleFilter = "'ShelfDor'"}
                vRun.Show()
                RunUpgradeCheck(Nothing)
            End Using
            Assert.Equal(100000000D, ModuleVersion("ShelfDor"))

            ' Up to date now: the next start does not offer it again.
            RunUpgradeCheck(vMain)
            Assert.DoesNotContain(vMain.MdiChildren, Function(f) TypeOf f Is frmSyncMobileApps)
        End Using
    End Sub

    <Fact>
    Public Sub AnotherProcessOpensAScreenThroughTheHook()
        Using vMain As New Form With {.IsMdiContainer = True}
            Dim vHook As New SDMultiExe(vMain)
            ' What another SD program sends to this one (job E4): open the screen of an AppRunForm method.
            Dim vPid As Integer = Process.GetCurrentProcess.Id
            Call New SDCGDotNet.ActiveX().GetSharedActiveX().GetChildParam(vPid, vPid, "Action", "OpenFrom", "FormTag", "MnuLoginHistory", "FormID", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
            Assert.Contains(vMain.MdiChildren, Function(f) TypeOf f Is frmLoginHistory)
            vHook.Dispose()
        End Using
    End Sub

#Region "Helpers"
    ''' <summary>The log-in dialog filled and confirmed as a user would, with the seed user.</summary>
    Private Function LogIn(ByVal Password As String) As Boolean
        Dim vTimer As New Timer With {.Interval = 100}
        AddHandler vTimer.Tick, Sub()
                                    For Each vForm As SD.frmSDLogin In Application.OpenForms.OfType(Of SD.frmSDLogin).ToArray
                                        vTimer.Stop()
                                        vForm.DatabaseName = TestDatabase.Name
                                        vForm.UserName = "mobileadmin"
                                        vForm.Password = Password
                                        vForm.AcceptButton.PerformClick()
                                    Next
                                End Sub
        vTimer.Start()
        Try
            Return New SD.SDLogin(SD.MainSettings.MySettings, Nothing).Login(True)
        Finally
            vTimer.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' frmMain's check (private, run by its start), then the events it queued. The definitions are
    ''' read from the program's assembly (the entry assembly is the test runner).
    ''' </summary>
    Private Sub RunUpgradeCheck(ByVal Main As frmMain)
        If Main IsNot Nothing Then
            MobileAdmin.My.MyProject.Forms.frmSyncMobileApps.OpenFromAssembly = GetType(frmMain).Assembly
            GetType(frmMain).GetMethod("upgradeMobileVersions", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, Nothing)
        End If
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
    End Sub

    Private Sub SetModuleVersion(ByVal Name As String, ByVal Major As Integer, ByVal Minor As Integer)
        Dim vDataManip As New SD.DataManip(SD.MainSettings.MySettings)
        Dim vParam As SD.DataParam = vDataManip.CreateParameterManip()
        vParam.AddDataParameter("@major", SqlDbType.Int, Major)
        vParam.AddDataParameter("@minor", SqlDbType.Int, Minor)
        vParam.AddDataParameter("@name", SqlDbType.NVarChar, Name)
        vDataManip.CreateDisconnectedDataTable("UPDATE sdn_SubModules SET smod_major = @major, smod_minor = @minor WHERE smod_name = @name", CommandType.Text, vParam.GetParameterColection)
    End Sub

    Private Function ModuleVersion(ByVal Name As String) As Decimal
        Dim vModules As New BLModules
        vModules.Fill(False)
        Return CDec(vModules.Select("smod_name = '" & Name & "'")(0)("finalVersion"))
    End Function
#End Region

End Class
