' Sets up the application's single shared settings object and loads into it the parameters the
' rest of the program reads. InitializeApplication creates the shared AppSettings, registers it as
' MainSettings.MySettings, enables skins and styles, and loads stored settings. LoadAppParam then
' shows a login dialog or, when command-line arguments exist, reads connection and user values
' from them. Both routes end in LoadMain, which checks for an upgrade, fills common values,
' settles the company and loads general parameters, company parameters and web-service rows.
' InitializeApplication must run first, since the later steps read the shared instance through
' GetSettings.
Imports SD
Imports System.Data.SqlClient
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports OS = DevExpress.UserSkins.OfficeSkins
Imports SD.Util
Imports System.Drawing
Public Class AppSettings
    Inherits MainSettings
    ''' <summary>
    ''' Shared instance returned by GetSettings; set by InitializeApplication and set again from
    ''' MainSettings.MySettings after a successful login.
    ''' </summary>
    Private Shared pMySettings As AppSettings
    ''' <summary>
    ''' Filled by LoadGeneralParameters from gp_ImagesLocalPath, with a trailing separator added
    ''' when missing.
    ''' </summary>
    Private pImagesLocalPath As String
    ''' <summary>
    ''' These three stay Nothing until the matching Load method finds at least one row.
    ''' </summary>
    Private pGeneralParams As DSInitialization.spwm_GeneralParametersRow
    Private pCompanyParams As DSInitialization.spwm_FillCompanyParametersRow
    Private pWServices As DSInitialization.spwm_GetwservicesDataTable
#Region "App Init"
    ''' <summary>
    ''' A new instance is created only when MainSettings.MySettings is Nothing; a repeated call
    ''' reuses the registered object but still registers skins and reloads settings.
    ''' </summary>
    Public Shared Sub InitializeApplication()

        If MainSettings.MySettings Is Nothing Then
            pMySettings = New AppSettings
            MainSettings.MySettings = pMySettings
        End If

        OS.Register()
        SkinManager.EnableFormSkins()
        Application.EnableVisualStyles()
        InitializeSetting(MainSettings.MySettings)

    End Sub
    Public Property ImagesLocalPath() As String
        Get
            Return pImagesLocalPath
        End Get
        Set(ByVal value As String)
            pImagesLocalPath = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the four identifying names, then loads persisted values from My.Settings, and returns
    ''' the same object so callers can use it inline.
    ''' </summary>
    Private Shared Function InitializeSetting(ByRef _MySettings As AppSettings) As AppSettings
        _MySettings.Initialize("MobileAdmin", "MobileAdmin", "MobileAdmin", "MobileAdmin.exe")
        _MySettings.LoadSettings(My.Application, My.Settings)
        Return _MySettings
    End Function

    Public Shared ReadOnly Property GetSettings() As AppSettings
        Get
            Return pMySettings
        End Get
    End Property

    ''' <summary>
    ''' Logging comes before the prompt so the error is recorded whatever the user answers; Yes
    ''' keeps the application running, any other answer ends it.
    ''' </summary>
    Public Overrides Sub UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs)
        MyUtil.WriteToLog(e.Exception, EventLogEntryType.Error)
        Dim vResult As DialogResult = MyUtil.ShowMessage(e.Exception.Message & vbCrLf + "Do you to continue?", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
        If (vResult = Windows.Forms.DialogResult.Yes) Then
            e.ExitApplication = False
        Else
            e.ExitApplication = True
        End If
    End Sub
#End Region

#Region "Load Settings"
    Public Property GeneralParams() As DSInitialization.spwm_GeneralParametersRow
        Get
            Return pGeneralParams
        End Get
        Set(ByVal value As DSInitialization.spwm_GeneralParametersRow)
            pGeneralParams = value
        End Set
    End Property

    Public Property CompanyParams() As DSInitialization.spwm_FillCompanyParametersRow
        Get
            Return pCompanyParams
        End Get
        Set(ByVal value As DSInitialization.spwm_FillCompanyParametersRow)
            pCompanyParams = value
        End Set
    End Property

    Public Property WServices() As DSInitialization.spwm_GetwservicesDataTable
        Get
            Return pWServices
        End Get
        Set(ByVal value As DSInitialization.spwm_GetwservicesDataTable)
            pWServices = value
        End Set
    End Property

    ''' <summary>
    ''' Without arguments the login dialog runs, and a failed or cancelled login leaves the Try
    ''' through Exit Try, so the function returns its default False. Exceptions are passed on to the
    ''' caller.
    ''' </summary>
    Public Function LoadAppParam(ByVal WithClose As Boolean) As Boolean

        Try
            If My.Application.CommandLineArgs.Count = 0 Then
                ' Both objects get the same InitializeSetting treatment: one is the registered
                ' instance, the other a fresh one.
                Dim vSDLogin As New SDLogin(InitializeSetting(MainSettings.MySettings), InitializeSetting(New AppSettings))
                vSDLogin.ShowExtraInfo = True
                If Not vSDLogin.Login(WithClose) Then Exit Try
                ' Re-read so pMySettings refers to whatever instance is registered once login
                ' finishes.
                pMySettings = CType(MainSettings.MySettings, AppSettings)

                Return LoadMain()
            Else
                Return LoadMainFromParameters()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Try
            Catch ex1 As Exception
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Returns False when the upgrade check fails, when no company is chosen, or when any step
    ''' throws (the error is logged). An empty parameter table only shows a message, so the result
    ''' is still True.
    ''' </summary>
    Public Function LoadMain() As Boolean
        Dim DM As DataManip = New DataManip(pMySettings)
        Try
            Dim Up As New Upgrade
            ' Stops here when the Upgrade object's fb value is False.
            If Not Up.fb Then Return False

            Dim _SDCommon As New SD.SDCommon(MainSettings.MySettings)
            _SDCommon.FillCommonValues()

            Dim vSDSelectCompany As New SDSelectCompany(GetSettings)
            ' A CompanySeq of 0 asks the user to choose a company; a stored value such as 5 calls
            ' SelectCompany(5) without a dialog, and that call's result is not checked.
            If MyUtil.GetDecimalValue(GetSettings.CompanySeq) = 0 Then
                If Not vSDSelectCompany.SelectCompany Then
                    MyUtil.NewException("Please Select A Company!", EventLogEntryType.Error)
                    Return False
                End If
            Else
                vSDSelectCompany.SelectCompany(CInt(MyUtil.GetDecimalValue(GetSettings.CompanySeq)))
            End If


            ' Company parameters are filtered by CompanySeq, so the company must already be
            ' settled here.
            LoadGeneralParameters()
            LoadCompanyParameters()
            LoadWServices()

        Catch ex As Exception
            MyUtil.WriteToLog(ex, EventLogEntryType.Error)
            DM = Nothing
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Only the first returned row is used.
    ''' </summary>
    Public Sub LoadGeneralParameters()
        Dim lGeneralParameters As BLGeneralParameters = New BLGeneralParameters
        lGeneralParameters.Fill()
        If lGeneralParameters.Rows.Count = 0 Then
            MyUtil.ShowMessage("Please Fill The General Parameters In Order To Proceed", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Assigned on both Me and GetSettings; when Me is the shared instance both refer to
            ' the same object.
            GeneralParams = CType(lGeneralParameters.Rows(0), DSInitialization.spwm_GeneralParametersRow)
            ' This guarantees a trailing backslash: "C:\img" becomes "C:\img\", while "C:\img\"
            ' stays as it is. Where the separator is "/", backslashes become "/" (images are read by
            ' System.Drawing, which takes the path as given).
            GetSettings.ImagesLocalPath = CStr(GeneralParams.gp_ImagesLocalPath.ToString & IIf(Right(GeneralParams.gp_ImagesLocalPath.ToString, 1) = "\", "", "\")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            GetSettings.GeneralParams = CType(lGeneralParameters.Rows(0), DSInitialization.spwm_GeneralParametersRow)
        End If
    End Sub
    ''' <summary>
    ''' Filters by the selected CompanySeq and keeps only the first row.
    ''' </summary>
    Public Sub LoadCompanyParameters()
        Dim lCompanyParameters As BLCompanyParameters = New BLCompanyParameters
        lCompanyParameters.Fill(SD.MoveCursorStatus.DefaultState, GetSettings.CompanySeq)
        If lCompanyParameters.Rows.Count = 0 Then
            MyUtil.ShowMessage("Please Fill The Company Parameters In Order To Proceed", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            CompanyParams = CType(lCompanyParameters.Rows(0), DSInitialization.spwm_FillCompanyParametersRow)
            GetSettings.CompanyParams = CType(lCompanyParameters.Rows(0), DSInitialization.spwm_FillCompanyParametersRow)
        End If
    End Sub

    ''' <summary>
    ''' With no rows it returns early and leaves WServices as it was. Each row's two stored fields
    ''' are decrypted into the matching decrypted columns.
    ''' </summary>
    Public Sub LoadWServices()
        Dim lWServices As BLWServices = New BLWServices
        lWServices.Fill(SD.MoveCursorStatus.DefaultState, 0)

        If lWServices.Rows.Count = 0 Then Exit Sub

        For cnt As Integer = 0 To lWServices.Rows.Count - 1
            lWServices.Rows(cnt)(lWServices.ws_app_DecryptedColumn.ColumnName) = AESEncrypt.Decryptcustomerdata(lWServices.Rows(cnt)(lWServices.ws_field2Column.ColumnName).ToString, 512)
            lWServices.Rows(cnt)(lWServices.ws_maxNOU_DecryptedColumn.ColumnName) = AESEncrypt.Decryptcustomerdata(lWServices.Rows(cnt)(lWServices.ws_field1Column.ColumnName).ToString, 512)

            ' A value that does not decrypt to a number ends the whole process with exit code 0
            ' after the message, so no later rows are handled and control never returns to the
            ' caller.
            If Not IsNumeric(lWServices.Rows(cnt)(lWServices.ws_maxNOU_DecryptedColumn.ColumnName)) Then
                MyUtil.ShowMessage("Profiles Data has been modified. Kindly Contact your administrator.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Environment.Exit(0)
            End If
        Next

        Me.WServices = lWServices
        GetSettings.WServices = lWServices
    End Sub

    ''' <summary>
    ''' Argument layout: 0 CompanySeq, 1 Database, 2 UserName, 3 UserPassword, 4 LoginDate, 5
    ''' Server, 7 window handle, 8 window tag; index 6 is not read here.
    ''' </summary>
    Private Function LoadMainFromParameters() As Boolean
        ' Nine arguments are needed because indexes up to 8 are read below.
        If My.Application.CommandLineArgs.Count < 9 Then MyUtil.NewException("Invalid Parameters Count", EventLogEntryType.Error)
        ' A non-numeric value such as "abc" makes TryParse store 0, so LoadMain then asks the user
        ' to pick a company.
        Integer.TryParse(My.Application.CommandLineArgs(0), CompanySeq)
        Database = My.Application.CommandLineArgs(1)
        UserName = My.Application.CommandLineArgs(2)
        UserPassword = My.Application.CommandLineArgs(3)
        ' CDate throws on text that is not a date, and LoadAppParam passes that exception on.
        LoginDate = CDate(My.Application.CommandLineArgs(4))
        Server = My.Application.CommandLineArgs(5)
        ' Built with no settings objects and used only to fill common values into the shared
        ' instance.
        Dim vSDLogin As New SDLogin(Nothing, Nothing)
        vSDLogin.FillCommonValue(GetSettings)

        Integer.TryParse(My.Application.CommandLineArgs(7), MainWindowHwnd)
        Long.TryParse(My.Application.CommandLineArgs(8), MainWindowTag)

        If Not LoadMain() Then Return False
        Return True
    End Function

#End Region

#Region "Load Menu"
    ''' <summary>
    ''' When no settings exist yet, it initializes and copies defaults from the menu's settings. It
    ''' returns Nothing if LoadMain fails, and otherwise the shared instance after menu security has
    ''' been applied.
    ''' </summary>
    Public Overrides Function LoadSettingsFromMenu(ByVal MenuSetting As SD.MainSettings) As SD.MainSettings
        If MainSettings.MySettings Is Nothing Then
            InitializeApplication()
            pMySettings.CloneDefaultFromOtherSetting(MenuSetting)
        End If
        pMySettings.IsFromMenu = True
        If Not pMySettings.LoadMain() Then Return Nothing
        LoadMenu(New frmMain)

        Return pMySettings
    End Function

    ''' <summary>
    ''' Applies SDMenuSecurity checks to the given form's main menu using the shared settings.
    ''' </summary>
    Public Sub LoadMenu(ByVal _FrmMain As frmMain)
        Dim MySDMenuSecurity As New SDMenuSecurity(pMySettings, _FrmMain.MainMenu)
        MySDMenuSecurity.CheckMenu()

    End Sub

#End Region

#Region "Upgrade Application"

    ''' <summary>
    ''' Runs the settings-file upgrade only while CallUpgrade is non-zero, then clears the flag so
    ''' later calls skip it.
    ''' </summary>
    Public Sub UpgradeAppSetting()
        If My.Settings.CallUpgrade <> 0 Then
            UpgradeSettingFile()
            My.Settings.CallUpgrade = 0
        End If
    End Sub


#End Region

End Class
