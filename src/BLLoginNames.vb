Option Explicit On
Imports SD

''' <summary>
''' The same typed table serves either SQL logins or profile groups. UserTypeSec picks which
''' procedure Fill runs and which view Find reads.
''' </summary>
Public Class BLLoginNames
    Inherits DSInitialization.spwm_getLoginNamesDataTable
    Implements SD.ClassManip.IMyUtil

    Enum UserType
        SQL
        ProfileGroup
    End Enum

    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)
    Private CurrentRow As DSInitialization.spwm_getLoginNamesRow

    ''' <summary>
    ''' Set to SQL by the parameterless constructor; changing it affects only later Fill and Find
    ''' calls, not rows already loaded.
    ''' </summary>
    Private pUserTypeSec As UserType
    Public Property UserTypeSec() As UserType
        Get
            Return pUserTypeSec
        End Get
        Set(ByVal value As UserType)
            pUserTypeSec = value
        End Set
    End Property

    Public Sub New()
        pUserTypeSec = BLLoginNames.UserType.SQL
    End Sub

    Public Sub New(ByVal UserType As UserType)
        pUserTypeSec = UserType
    End Sub

    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub

    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal Value As SD.DataManip)
            pDataManip = Value
        End Set
    End Property

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

        Return True

    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

        MyUtil.Clear()

        Dim DbParam As SD.DataParam
        DbParam = DataManip.CreateParameterManip

        DbParam.AddDataParameter("@CurrentId", SqlDbType.SmallInt, TrxID)
        DbParam.AddDataParameter("@Navtype", SqlDbType.Int, State)

        DataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & IIf(pUserTypeSec = UserType.SQL, "spwm_getLoginNames", "spwm_GetProfileGroup"), CommandType.StoredProcedure, DbParam.GetParameterColection)

        DbParam.Dispose()

        If Me.Rows.Count > 0 Then Return True Else Return False


    End Function


    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

        Try

            ' strSql and strDefaultQuery are appended directly after the view name, so together
            ' they must form a valid clause such as a WHERE condition, or be empty. The trailing
            ' space after each view name keeps the name and the clause apart. Rows are ordered by
            ' the role flag first, then by user name.
            Return DataManip.CreateDisconnectedDataTable("select uid, [User Name], [Is Sql Role]  From " & DataManip.OwnerSP & IIf(pUserTypeSec = UserType.SQL, "vwwm_findUserSecurity ", "vwwm_findProfileGroupUserSecurity ") & strSql & strDefaultQuery & " ORDER BY [Is Sql Role], [User Name] ", CommandType.Text)


        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns Find's table unchanged, including Nothing when Find caught an error.
    ''' </summary>
    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

        Return Find(strSql, strDefaultQuery)

    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow


        Return True

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow


        Return True

    End Function

End Class
