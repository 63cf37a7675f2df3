Option Explicit On

Imports SD
Imports SD.ClassManip
Imports System.Data.SqlClient


''' <summary>
''' Loads and saves group-of-users parameter rows for the current company through stored procedures,
''' and this table itself holds the loaded rows. UserTypeSec, set by the constructor or the
''' property, chooses between the SQL-user and profile-group procedures in Fill and the matching
''' views in Find. Fill moves relative to a current id and reports whether any rows came back, while
''' InsertRow and UpdateRow send one row's seller id and user name to the save procedure. Database
''' calls go through pDataManip, which SetMainSetting or the DataManip property can replace before
''' use. Exceptions in Find, InsertRow and UpdateRow go to CatchException and come back as Nothing
''' or False.
''' </summary>
Public Class BLGrpOfUsersParams
    Inherits DSInitialization.spwm_getGrpOfUsersParamsDataTable
    Implements IMyUtil

#Region " Class Member Declarations "

    ''' <summary>
    ''' Starts from the global settings; SetMainSetting swaps in a DataManip built from other
    ''' settings.
    ''' </summary>
    Private pDataManip As SD.DataManip = New SD.DataManip(AppSettings.GetSettings)
    Private pMyUtil As New MyUtil(Me)
    ''' <summary>
    ''' Holds the row being saved while its parameters are built. It is set back to Nothing only
    ''' after a save succeeds.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_getGrpOfUsersParamsRow

    Public Enum UserType
        SQL
        ProfileGroup
    End Enum
    ''' <summary>
    ''' Defaults to SQL, so the parameterless constructor uses the SQL-user procedure and view.
    ''' </summary>
    Private pUserTypeSec As UserType = UserType.SQL
    Public Property UserTypeSec() As UserType
        Get
            Return pUserTypeSec
        End Get
        Set(ByVal value As UserType)
            pUserTypeSec = value
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal UserType As UserType)
        MyBase.New()
        pUserTypeSec = UserType
    End Sub

#End Region

#Region " Class Core "
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub

    Public Property DataManip() As DataManip Implements IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal Value As DataManip)
            pDataManip = Value
        End Set
    End Property

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements IMyUtil.DeleteRow
        Return True
    End Function

    ''' <summary>
    ''' Shadows hides the base table's Fill. The result is loaded into this table, and the method
    ''' returns True only when at least one row arrives. For example, with UserTypeSec =
    ''' ProfileGroup, the procedure called is OwnerSP followed by spwm_GetProfileGroup.
    ''' </summary>
    Public Shadows Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements IMyUtil.Fill
        MyUtil.Clear()

        Dim oPM As SD.DataParam

        oPM = pDataManip.CreateParameterManip

        oPM.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
        ' TrxID is a Double but is sent as SmallInt, so it must fit in -32768 to 32767. State goes
        ' in as the @Navtype integer.
        oPM.AddDataParameter("@CurrentId", SqlDbType.SmallInt, TrxID)
        oPM.AddDataParameter("@Navtype", SqlDbType.Int, State)
        Me.pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & IIf(pUserTypeSec = UserType.SQL, "spwm_getGrpOfUsersParams", "spwm_GetProfileGroup"), CommandType.StoredProcedure, oPM.GetParameterColection)
        oPM.Dispose()

        If Me.Rows.Count > 0 Then Return True Else Return False
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable Implements IMyUtil.Find
        Try
            ' strSql and strDefaultQuery are appended verbatim between the view name and ORDER BY,
            ' so together they supply any filter. Either may be empty. Rows are sorted by role
            ' flag, then by user name.
            Return DataManip.CreateDisconnectedDataTable("select uid, [User Name], [Is Sql Role]  From " & DataManip.OwnerSP & IIf(pUserTypeSec = UserType.SQL, "vwwm_findUserSecurity ", "vwwm_findProfileGroupUserSecurity ") & strSql & strDefaultQuery & " ORDER BY [Is Sql Role], [User Name] ", CommandType.Text)
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable Implements IMyUtil.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As MyUtil) Implements IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements IMyUtil.InsertRow
        CurrentRow = dr

        Dim oPM As SD.DataParam

        oPM = DataManip.CreateParameterManip

        Try

            oPM.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            ' Values are read from the passed row by this typed table's column names.
            oPM.AddDataParameter("@intSellDorMshId", SqlDbType.Decimal, CurrentRow(fk_SellDor_msh_idColumn.ColumnName))
            oPM.AddDataParameter("@strGrpCode", SqlDbType.NVarChar, CurrentRow(usrnameColumn.ColumnName))
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_SaveGrpOfUsersParams", oPM.GetParameterColection)

            oPM.Dispose()

            CurrentRow = Nothing

            Return True

        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function MyUtil() As MyUtil Implements IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' Runs the same save procedure with the same three parameters as InsertRow, so an update and
    ''' an insert send identical calls.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements IMyUtil.UpdateRow
        CurrentRow = dr
        Dim oPM As SD.DataParam

        oPM = DataManip.CreateParameterManip

        Try

            oPM.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            oPM.AddDataParameter("@intSellDorMshId", SqlDbType.Decimal, CurrentRow(fk_SellDor_msh_idColumn.ColumnName))
            oPM.AddDataParameter("@strGrpCode", SqlDbType.NVarChar, CurrentRow(usrnameColumn.ColumnName))
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_SaveGrpOfUsersParams", oPM.GetParameterColection)

            oPM.Dispose()

            CurrentRow = Nothing

            Return True

        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

#End Region

End Class
