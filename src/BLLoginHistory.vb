Option Explicit On
Imports SD


''' <summary>
''' The class is itself the typed login-history DataTable, so Fill loads rows into this instance.
''' Delete and GetReportStoredProcedure reuse the same filter parameters or procedure name.
''' </summary>
Public Class BLLoginHistory
    Inherits DSInitialization.spwm_LoginHistoryDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Built from the global AppSettings; SetMainSetting or the DataManip setter replaces it.
    ''' </summary>
    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)
    Private CurrentRow As DSInitialization.spwm_LoginHistoryRow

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

    ''' <summary>
    ''' Reports success without touching the database; InsertRow and UpdateRow behave the same way.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

        Return True

    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill


    End Function


    ''' <summary>
    ''' Clears through the MyUtil helper, then loads this table with login history for the date
    ''' range, user, application and company. Returns True only if at least one row is present
    ''' afterwards; an exception is reported through CatchException and yields False.
    ''' </summary>
    Public Function Fill(ByVal dtFromDate As DateTime, ByVal dtTillDate As DateTime, Optional ByVal Username As String = "", Optional ByVal strApp As String = "SellDor", Optional ByVal cmpSeq As Integer = 0) As Boolean

        MyUtil.Clear()

        Dim DbParam As SD.DataParam

        DbParam = DataManip.CreateParameterManip()
        Try

            ' cmpSeq is declared Integer but sent as Decimal; the default 0 is sent like any other
            ' value.
            DbParam.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, cmpSeq)
            DbParam.AddDataParameter("@dtFromDate", SqlDbType.DateTime, dtFromDate)
            DbParam.AddDataParameter("@dtTillDate", SqlDbType.DateTime, dtTillDate)
            DbParam.AddDataParameter("@strUsername", SqlDbType.VarChar, Username)
            DbParam.AddDataParameter("@strApp", SqlDbType.VarChar, strApp)

            DataManip.FillDisconnectedDataTable(Me, DataManip.OwnerSP & "spwm_LoginHistory", CommandType.StoredProcedure, DbParam.GetParameterColection)

            DbParam.Dispose()

            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends the same five filters as Fill to the delete procedure and returns whatever table the
    ''' procedure yields, or Nothing after CatchException. This table's own rows are left unchanged.
    ''' </summary>
    Public Function Delete(ByVal dtFromDate As DateTime, ByVal dtTillDate As DateTime, Optional ByVal Username As String = "", Optional ByVal strApp As String = "SellDor", Optional ByVal cmpSeq As Integer = 0) As DataTable


        Try
            Dim DbParam As SD.DataParam
            DbParam = DataManip.CreateParameterManip()

            DbParam.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, cmpSeq)
            DbParam.AddDataParameter("@dtFromDate", SqlDbType.DateTime, dtFromDate)
            DbParam.AddDataParameter("@dtTillDate", SqlDbType.DateTime, dtTillDate)
            DbParam.AddDataParameter("@strUsername", SqlDbType.VarChar, Username)
            DbParam.AddDataParameter("@strApp", SqlDbType.VarChar, strApp)

            Return DataManip.CreateDisconnectedDataTable(DataManip.OwnerSP & "spwm_DeleteLoginHistory ", CommandType.StoredProcedure, DbParam.GetParameterColection)

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        End Try
    End Function


    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function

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

    ''' <summary>
    ''' Exposes the same procedure name that Fill runs, so a report can use the procedure behind the
    ''' loaded table.
    ''' </summary>
    Public ReadOnly Property GetReportStoredProcedure() As String
        Get
            Return pDataManip.OwnerSP & "spwm_LoginHistory"
        End Get
    End Property

End Class
