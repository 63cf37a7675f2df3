Imports SD.Util

Namespace SD

    ''' <summary>
    ''' The session values every screen relies on, read after log-in: the user's role, the
    ''' database's release (UpgradeRelease) and the user's menu rights (MenuSecurity).
    ''' </summary>
    Public Class SDCommon

#Region "Declarations"
        Private pSettings As MainSettings
#End Region

        Public Sub New(ByVal Settings As MainSettings)
            pSettings = Settings
        End Sub

#Region "Fill"
        Public Sub FillCommonValues()
            Try
                FillRole()
                FillUpgradeRelease()
                FillMenuSecurity()
            Catch ex As Exception
                ' Shown here, then passed on: a session without its rights must not start.
                MyUtil.CatchException(ex)
                Throw
            End Try
        End Sub

        Private Sub FillRole()
            Dim vDataManip As New DataManip(pSettings)
            Dim vParam As DataParam = vDataManip.CreateParameterManip()
            Try
                vParam.AddDataParameter("@strUserName", SqlDbType.NVarChar, pSettings.UserName)
                Dim dt As DataTable = vDataManip.CreateDisconnectedDataTable(vDataManip.OwnerSP & "spsd_GetUserRole", CommandType.StoredProcedure, vParam.GetParameterColection)
                pSettings.Role = If(dt IsNot Nothing AndAlso dt.Rows.Count > 0, MyUtil.GetStringValue(dt.Rows(0)("Role")), "")
            Finally
                vParam.Dispose()
            End Try
        End Sub

        Private Sub FillUpgradeRelease()
            Dim dr As DataRow = Upgrade.GetDBVersion(pSettings)
            If dr Is Nothing Then Return
            pSettings.UpgradeRelease.MaxVersion = CInt(MyUtil.GetDecimalValue(dr("MaxVersion")))
            pSettings.UpgradeRelease.MinVersion = CInt(MyUtil.GetDecimalValue(dr("MinVersion")))
            pSettings.UpgradeRelease.RevVersion = CInt(MyUtil.GetDecimalValue(dr("RevVersion")))
        End Sub

        ''' <summary>
        ''' The rights of the user (or the user's role) on every menu of the sub-module, for the
        ''' session's company; SDSelectCompany calls it again once the company is chosen.
        ''' </summary>
        Public Sub FillMenuSecurity()
            Dim vDataManip As New DataManip(pSettings)
            Dim vParam As DataParam = vDataManip.CreateParameterManip()
            Try
                vParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, pSettings.CompanySeq)
                vParam.AddDataParameter("@strUserName", SqlDbType.NVarChar, pSettings.UserName)
                vParam.AddDataParameter("@strRole", SqlDbType.NVarChar, If(pSettings.Role, ""))
                vParam.AddDataParameter("@strSubModule", SqlDbType.NVarChar, pSettings.SubModuleName)
                pSettings.MenuSecurity = vDataManip.CreateDisconnectedDataTable(vDataManip.OwnerSP & "spsd_GetUserMenuSecurity", CommandType.StoredProcedure, vParam.GetParameterColection)
            Finally
                vParam.Dispose()
            End Try
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' The start-up version check: the database's version row of the module must have the major and
    ''' minor version of the program; otherwise it says which side needs the upgrade and fb is False.
    ''' </summary>
    Public Class Upgrade

#Region "Declarations"
        Private pChecked As Boolean
        Private pResult As Boolean
#End Region

        ''' <summary>
        ''' True when the database and the program fit (checked once, on first read).
        ''' </summary>
        Public ReadOnly Property fb() As Boolean
            Get
                If Not pChecked Then
                    pResult = CheckVersion()
                    pChecked = True
                End If
                Return pResult
            End Get
        End Property

        Private Function CheckVersion() As Boolean
            Try
                Dim vSettings As MainSettings = MainSettings.MySettings
                ' The program is the assembly of the settings class (the application's own settings).
                Dim vProgram As Version = vSettings.GetType().Assembly.GetName().Version
                Dim dr As DataRow = GetDBVersion(vSettings)
                If dr Is Nothing Then
                    MyUtil.ShowMessage("The database " & vSettings.Database & " has no version for " & vSettings.ModuleName & "." & vbCrLf & "Please upgrade the database.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                Dim vMax As Integer = CInt(MyUtil.GetDecimalValue(dr("MaxVersion")))
                Dim vMin As Integer = CInt(MyUtil.GetDecimalValue(dr("MinVersion")))
                Dim vDatabase As String = vMax & "." & vMin & "." & CInt(MyUtil.GetDecimalValue(dr("RevVersion")))
                Dim vCompare As Integer = (vMax * 10000 + vMin).CompareTo(vProgram.Major * 10000 + vProgram.Minor)
                If vCompare < 0 Then
                    MyUtil.ShowMessage("The database version " & vDatabase & " is older than the program version " & vProgram.Major & "." & vProgram.Minor & "." & vbCrLf & "Please upgrade the database.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                ElseIf vCompare > 0 Then
                    MyUtil.ShowMessage("The program version " & vProgram.Major & "." & vProgram.Minor & " is older than the database version " & vDatabase & "." & vbCrLf & "Please install the program's new version.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                Return True
            Catch ex As Exception
                MyUtil.CatchException(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' The database's version row of the settings' module, or Nothing.
        ''' </summary>
        Friend Shared Function GetDBVersion(ByVal Settings As MainSettings) As DataRow
            Dim vDataManip As New DataManip(Settings)
            Dim vParam As DataParam = vDataManip.CreateParameterManip()
            Try
                vParam.AddDataParameter("@strModuleName", SqlDbType.NVarChar, Settings.ModuleName)
                Dim dt As DataTable = vDataManip.CreateDisconnectedDataTable(vDataManip.OwnerSP & "spsd_GetDBVersion", CommandType.StoredProcedure, vParam.GetParameterColection)
                If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return Nothing
                Return dt.Rows(0)
            Finally
                vParam.Dispose()
            End Try
        End Function

    End Class

    ''' <summary>
    ''' An upgrade run of the mobile modules over a connection: the settings, the DataManip it runs
    ''' on, and whether the definitions are adjusted.
    ''' </summary>
    Public Class SDUpgrade

#Region "Declarations"
        Private pSettings As MainSettings
        Private pDataManip As DataManip
        Private pWithAdjust As Boolean
#End Region

        Public Sub New(ByVal Settings As MainSettings, ByVal DataManip As DataManip, ByVal WithAdjust As Boolean)
            pSettings = Settings
            pDataManip = DataManip
            pWithAdjust = WithAdjust
        End Sub

    End Class

End Namespace
