Imports System.Configuration
Imports Microsoft.VisualBasic.ApplicationServices

Namespace SD

    ''' <summary>
    ''' The session of the program: where it connects, who logged in, the chosen company and the
    ''' values read at start-up. The program's AppSettings inherits it; MySettings holds the
    ''' current one.
    ''' </summary>
    Public Class MainSettings
        Private Shared pMySettings As MainSettings
        ''' <summary>
        ''' Shared, so the handler is added once per process even if LoadSettings runs on several
        ''' sessions or more than once; without it each call would add another handler and every
        ''' unhandled exception would be handled again for each one.
        ''' </summary>
        Private Shared pHandlerAdded As Boolean
        ' The program's user settings given to LoadSettings (Server, Database, UserName are kept there).
        Private Shared pStoredSettings As ApplicationSettingsBase

        ''' <summary>
        ''' The text fields start as empty strings rather than Nothing, so a session that was never
        ''' loaded can be compared or concatenated; a setter can still store Nothing.
        ''' </summary>
        Private pServer As String = ""
        Private pDatabase As String = ""
        Private pUserName As String = ""
        Private pUserPassword As String = ""
        ''' <summary>
        ''' Today is taken when the session object is made: midnight of that day, with no time part.
        ''' </summary>
        Private pLoginDate As Date = Today
        Private pCompanySeq As Integer
        Private pCompanyName As String = ""
        Private pCompanyAdress As String = ""
        Private pCompanyTel As String = ""
        Private pCompanyVatRegNo As String = ""
        Private pApplicationName As String = ""
        Private pModuleName As String = ""
        Private pSubModuleName As String = ""
        Private pExeName As String = ""
        Private pRole As String = ""
        ''' <summary>
        ''' Stays Nothing until the program assigns the user's rights; nothing in this class fills
        ''' it.
        ''' </summary>
        Private pMenuSecurity As DataTable
        ''' <summary>
        ''' Each session gets its own CurrencyValues and ReleaseVersion, so their members can be
        ''' read before anything is assigned (empty codes, zeros).
        ''' </summary>
        Private pCurrency As New CurrencyValues
        Private pUpgradeRelease As New ReleaseVersion
        Private pIsFromMenu As Boolean
        Private pMainWindowHwnd As Integer
        Private pMainWindowTag As Long
        ''' <summary>
        ''' Filled on first read of the DataManip property, not in the constructor.
        ''' </summary>
        Private pDataManip As DataManip

#Region "Session"
        ''' <summary>
        ''' One current session for the whole process. ApplicationUnhandledException reads this, not
        ''' the instance whose LoadSettings added the handler, so exceptions go to whatever session
        ''' is assigned here at the time.
        ''' </summary>
        Public Shared Property MySettings() As MainSettings
            Get
                Return pMySettings
            End Get
            Set(ByVal value As MainSettings)
                pMySettings = value
            End Set
        End Property

        ''' <summary>The program's user settings given to LoadSettings.</summary>
        Friend Shared ReadOnly Property StoredSettings() As ApplicationSettingsBase
            Get
                Return pStoredSettings
            End Get
        End Property

        Public Property Server() As String
            Get
                Return pServer
            End Get
            Set(ByVal value As String)
                pServer = value
            End Set
        End Property

        Public Property Database() As String
            Get
                Return pDatabase
            End Get
            Set(ByVal value As String)
                pDatabase = value
            End Set
        End Property

        Public Property UserName() As String
            Get
                Return pUserName
            End Get
            Set(ByVal value As String)
                pUserName = value
            End Set
        End Property

        Public Property UserPassword() As String
            Get
                Return pUserPassword
            End Get
            Set(ByVal value As String)
                pUserPassword = value
            End Set
        End Property

        Public Property LoginDate() As Date
            Get
                Return pLoginDate
            End Get
            Set(ByVal value As Date)
                pLoginDate = value
            End Set
        End Property

        Public Property CompanySeq() As Integer
            Get
                Return pCompanySeq
            End Get
            Set(ByVal value As Integer)
                pCompanySeq = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return pCompanyName
            End Get
            Set(ByVal value As String)
                pCompanyName = value
            End Set
        End Property

        Public Property CompanyAdress() As String
            Get
                Return pCompanyAdress
            End Get
            Set(ByVal value As String)
                pCompanyAdress = value
            End Set
        End Property

        Public Property CompanyTel() As String
            Get
                Return pCompanyTel
            End Get
            Set(ByVal value As String)
                pCompanyTel = value
            End Set
        End Property

        Public Property CompanyVatRegNo() As String
            Get
                Return pCompanyVatRegNo
            End Get
            Set(ByVal value As String)
                pCompanyVatRegNo = value
            End Set
        End Property

        Public Property ApplicationName() As String
            Get
                Return pApplicationName
            End Get
            Set(ByVal value As String)
                pApplicationName = value
            End Set
        End Property

        Public Property ModuleName() As String
            Get
                Return pModuleName
            End Get
            Set(ByVal value As String)
                pModuleName = value
            End Set
        End Property

        Public Property SubModuleName() As String
            Get
                Return pSubModuleName
            End Get
            Set(ByVal value As String)
                pSubModuleName = value
            End Set
        End Property

        ''' <summary>The program's file name, as given to Initialize.</summary>
        Public Property ExeName() As String
            Get
                Return pExeName
            End Get
            Set(ByVal value As String)
                pExeName = value
            End Set
        End Property

        Public Property Role() As String
            Get
                Return pRole
            End Get
            Set(ByVal value As String)
                pRole = value
            End Set
        End Property

        ''' <summary>Menu rights of the logged user (one row per menu: mnu_controlname, sec_viewing … sec_printing).</summary>
        Public Property MenuSecurity() As DataTable
            Get
                Return pMenuSecurity
            End Get
            Set(ByVal value As DataTable)
                pMenuSecurity = value
            End Set
        End Property

        Public Property Currency() As CurrencyValues
            Get
                Return pCurrency
            End Get
            Set(ByVal value As CurrencyValues)
                pCurrency = value
            End Set
        End Property

        Public Property UpgradeRelease() As ReleaseVersion
            Get
                Return pUpgradeRelease
            End Get
            Set(ByVal value As ReleaseVersion)
                pUpgradeRelease = value
            End Set
        End Property

        Public Property IsFromMenu() As Boolean
            Get
                Return pIsFromMenu
            End Get
            Set(ByVal value As Boolean)
                pIsFromMenu = value
            End Set
        End Property

        Public Property MainWindowHwnd() As Integer
            Get
                Return pMainWindowHwnd
            End Get
            Set(ByVal value As Integer)
                pMainWindowHwnd = value
            End Set
        End Property

        Public Property MainWindowTag() As Long
            Get
                Return pMainWindowTag
            End Get
            Set(ByVal value As Long)
                pMainWindowTag = value
            End Set
        End Property

        ''' <summary>A DataManip on this session, made when first asked for.</summary>
        Public Property DataManip() As DataManip
            Get
                ' The DataManip is built on this session. Setting the property to Nothing makes
                ' the next read build a fresh one, which GetBeginFiscalYearByDate relies on.
                If pDataManip Is Nothing Then pDataManip = New DataManip(Me)
                Return pDataManip
            End Get
            Set(ByVal value As DataManip)
                pDataManip = value
            End Set
        End Property
#End Region

#Region "Loading"
        ''' <summary>
        ''' Only the program's names are set here; connection, user and company are untouched, so
        ''' this can run before or after LoadSettings.
        ''' </summary>
        Public Sub Initialize(ByVal ApplicationName As String, ByVal ModuleName As String, ByVal SubModuleName As String, ByVal ExeName As String)
            pApplicationName = ApplicationName
            pModuleName = ModuleName
            pSubModuleName = SubModuleName
            pExeName = ExeName
        End Sub

        ''' <summary>
        ''' Reads Server, Database and UserName from the program's user settings (those it has), and
        ''' routes the application's unhandled exceptions to UnhandledException of the current
        ''' MySettings.
        ''' </summary>
        Public Sub LoadSettings(ByVal App As WindowsFormsApplicationBase, ByVal Settings As ApplicationSettingsBase)
            ' Kept even when Nothing. SaveConnectionSettings and UpgradeSettingFile then do
            ' nothing, and SystemSettings.GetSystemSettingsField returns Nothing. The field is
            ' shared, so the last call on any session decides which settings all sessions use.
            pStoredSettings = Settings
            If Settings IsNot Nothing Then
                ' Properties is checked first because indexing a setting name the file does not
                ' define throws. & "" turns a Nothing value into "", so a defined but empty Server
                ' gives pServer = "".
                If Settings.Properties("Server") IsNot Nothing Then pServer = Settings("Server") & ""
                If Settings.Properties("Database") IsNot Nothing Then pDatabase = Settings("Database") & ""
                If Settings.Properties("UserName") IsNot Nothing Then pUserName = Settings("UserName") & ""
            End If
            ' A Nothing App only skips the handler; the settings above are still read.
            If App IsNot Nothing AndAlso Not pHandlerAdded Then
                AddHandler App.UnhandledException, AddressOf ApplicationUnhandledException
                pHandlerAdded = True
            End If
        End Sub

        ''' <summary>
        ''' Keeps Server, Database and UserName in the program's user settings (those LoadSettings
        ''' was given) and saves them; the session's own values stay as they are.
        ''' </summary>
        Public Sub SaveConnectionSettings(ByVal Server As String, ByVal Database As String, ByVal UserName As String)
            ' Without settings from LoadSettings there is nowhere to write, and the call quietly
            ' does nothing.
            If pStoredSettings Is Nothing Then Exit Sub
            ' Names the settings file does not define are skipped without error. Save then
            ' persists every user setting of the file, not just these three.
            If pStoredSettings.Properties("Server") IsNot Nothing Then pStoredSettings("Server") = Server
            If pStoredSettings.Properties("Database") IsNot Nothing Then pStoredSettings("Database") = Database
            If pStoredSettings.Properties("UserName") IsNot Nothing Then pStoredSettings("UserName") = UserName
            pStoredSettings.Save()
        End Sub

        ''' <summary>Carries the stored user settings of an earlier version of the program over.</summary>
        Public Sub UpgradeSettingFile()
            If pStoredSettings Is Nothing Then Exit Sub
            ' Upgrade pulls the values stored by the program's previous version into the current
            ' settings. Save is needed so they survive the next start.
            pStoredSettings.Upgrade()
            pStoredSettings.Save()
        End Sub

        ''' <summary>Copies the connection, user and company of the host menu's session.</summary>
        Public Sub CloneDefaultFromOtherSetting(ByVal Other As MainSettings)
            ' A Nothing session leaves this one unchanged.
            If Other Is Nothing Then Exit Sub
            ' Only connection, credentials, login date, company, role and main-window values are
            ' copied. ApplicationName, module names, ExeName, MenuSecurity, Currency,
            ' UpgradeRelease and IsFromMenu keep this session's own values.
            pServer = Other.Server
            pDatabase = Other.Database
            pUserName = Other.UserName
            pUserPassword = Other.UserPassword
            pLoginDate = Other.LoginDate
            pCompanySeq = Other.CompanySeq
            pCompanyName = Other.CompanyName
            pCompanyAdress = Other.CompanyAdress
            pCompanyTel = Other.CompanyTel
            pCompanyVatRegNo = Other.CompanyVatRegNo
            pRole = Other.Role
            pMainWindowHwnd = Other.MainWindowHwnd
            pMainWindowTag = Other.MainWindowTag
        End Sub

        ''' <summary>
        ''' Returns Me so a caller can create, fill and assign a session in one expression. Derived
        ''' sessions may override this to copy more after calling the base.
        ''' </summary>
        Public Overridable Function LoadSettingsFromMenu(ByVal MenuSetting As MainSettings) As MainSettings
            CloneDefaultFromOtherSetting(MenuSetting)
            ' Set only here; nothing in this class clears it again.
            pIsFromMenu = True
            Return Me
        End Function

        ''' <summary>
        ''' A Nothing form also throws inside the Try and is swallowed like a missing icon.
        ''' </summary>
        Public Shared Sub SetIcon(ByVal frm As Form)
            Try
                frm.Icon = Icon.ExtractAssociatedIcon(Application.ExecutablePath)
            Catch ex As Exception
                ' An executable without an icon keeps the form's own.
            End Try
        End Sub
#End Region

#Region "Company"
        ''' <summary>
        ''' First day of the fiscal year that Value falls in, from the company's fiscal-year start
        ''' month (procedure spsd_GetBeginFiscalYear; 1 January when the company has none).
        ''' </summary>
        Public Function GetBeginFiscalYearByDate(ByVal Value As Date) As Date
            ' Reading DataManip creates it on first use, so this works on a fresh session once the
            ' connection values are set.
            Dim DP As DataParam = DataManip.CreateParameterManip
            DP.AddDataParameter("@intCmpSeq", SqlDbType.Int, pCompanySeq)
            ' Only the date part is passed; the time of Value never reaches the procedure.
            DP.AddDataParameter("@dteDate", SqlDbType.DateTime, Value.Date)
            ' The procedure gets the session's CompanySeq, so a session with no company chosen (0)
            ' asks for company 0.
            Dim vResult As Object = DataManip.ExecuteSPDisconnectCommandScalar(DataManip.OwnerSP & "spsd_GetBeginFiscalYear", DP.GetParameterColection)
            DP.Dispose()
            ' A missing or NULL result falls back to the calendar year. A Value in any month of
            ' year Y gives 1 January of Y, even when the company's fiscal year would start in an
            ' earlier year.
            If vResult Is Nothing OrElse IsDBNull(vResult) Then Return New Date(Value.Year, 1, 1)
            ' CDate converts whatever date value the procedure returned; a non-date result throws
            ' here.
            Return CDate(vResult)
        End Function
#End Region

#Region "Errors"
        ''' <summary>
        ''' Shared so that one registration serves every session. It forwards to MySettings at the
        ''' time of the exception. If MySettings is Nothing, nothing is logged and ExitApplication
        ''' keeps the framework's value.
        ''' </summary>
        Private Shared Sub ApplicationUnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
            ' The base UnhandledException clears ExitApplication, so only an override that leaves
            ' or sets it True reaches the exit below, with exit code 1.
            If pMySettings IsNot Nothing Then pMySettings.UnhandledException(sender, e)
            ' Mono's application framework closes the windows but keeps running: the program ends here.
            If e.ExitApplication Then Environment.Exit(1)
        End Sub

        ''' <summary>Logs the exception and shows it; the application goes on.</summary>
        Public Overridable Sub UnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
            ' Logging comes first, so an override that calls this base and then sets
            ' ExitApplication True still gets the exception recorded before the process ends.
            SD.Util.MyUtil.CatchException(e.Exception)
            ' False tells the framework to keep running. It also keeps
            ' ApplicationUnhandledException from calling Environment.Exit.
            e.ExitApplication = False
        End Sub
#End Region

#Region "Helper types"
        ''' <summary>The company's two local currencies (codes and decimals).</summary>
        Public Class CurrencyValues
            ''' <summary>
            ''' Codes start empty and decimals at 0 until the program sets them; nothing here checks
            ''' that the decimals are non-negative.
            ''' </summary>
            Private pFirstLocal As String = ""
            Private pSecondLocal As String = ""
            Private pFirstLocalDecimal As Integer
            Private pSecondLocalDecimal As Integer

            Public Property FirstLocal() As String
                Get
                    Return pFirstLocal
                End Get
                Set(ByVal value As String)
                    pFirstLocal = value
                End Set
            End Property

            Public Property SecondLocal() As String
                Get
                    Return pSecondLocal
                End Get
                Set(ByVal value As String)
                    pSecondLocal = value
                End Set
            End Property

            Public Property FirstLocalDecimal() As Integer
                Get
                    Return pFirstLocalDecimal
                End Get
                Set(ByVal value As Integer)
                    pFirstLocalDecimal = value
                End Set
            End Property

            Public Property SecondLocalDecimal() As Integer
                Get
                    Return pSecondLocalDecimal
                End Get
                Set(ByVal value As Integer)
                    pSecondLocalDecimal = value
                End Set
            End Property
        End Class

        ''' <summary>The version of the program's database (major.minor.revision).</summary>
        Public Class ReleaseVersion
            ''' <summary>
            ''' Each part starts at 0 until assigned, so an unread version is 0.0.0.
            ''' </summary>
            Private pMaxVersion As Integer
            Private pMinVersion As Integer
            Private pRevVersion As Integer

            Public Property MaxVersion() As Integer
                Get
                    Return pMaxVersion
                End Get
                Set(ByVal value As Integer)
                    pMaxVersion = value
                End Set
            End Property

            Public Property MinVersion() As Integer
                Get
                    Return pMinVersion
                End Get
                Set(ByVal value As Integer)
                    pMinVersion = value
                End Set
            End Property

            Public Property RevVersion() As Integer
                Get
                    Return pRevVersion
                End Get
                Set(ByVal value As Integer)
                    pRevVersion = value
                End Set
            End Property
        End Class
#End Region

    End Class

End Namespace
