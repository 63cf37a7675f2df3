' Report table for offline sync history: the five-argument Fill loads the rows for a company, a
' user, a send value and a date range from spwm_rptOfflineSyncHistory. The interface's Fill,
' InsertRow, UpdateRow and DeleteRow return True without a database call, and Find returns
' Nothing, so data only arrives through the five-argument Fill.
Imports SD, SD.ClassManip, System.Data.SqlClient
Public Class blRptOfflineSyncHistory
    Inherits DSInitialization.spwm_rptOfflineSyncHistoryDataTable
    Implements SD.ClassManip.IMyUtil

    Private pDataManip As SD.DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_rptOfflineSyncHistoryRow

    Sub New()
        MyBase.New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)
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
        ' Loads nothing and reports success, so callers needing data must use the overload below.
        Return True

    End Function
    ''' <summary>
    ''' Clears the table first, then fills it from the procedure. It returns True when rows came
    ''' back and False when none did or a call failed, so an empty range and an error look the same
    ''' to the caller. The dates go as DateTime, the username as VarChar and the company and send
    ''' value as Int.
    ''' </summary>
    Public Function Fill(ByVal dtFromDate As DateTime, dtTillDate As DateTime, intCmpSeq As Integer, strUsername As String, intSend As Integer) As Boolean

        MyUtil.Clear()
        Dim sqlprm As SD.DataParam = pDataManip.CreateParameterManip
        Try
            sqlprm.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            sqlprm.AddDataParameter("@strUsername", SqlDbType.VarChar, strUsername)
            sqlprm.AddDataParameter("@intSend", SqlDbType.Int, intSend)
            sqlprm.AddDataParameter("@dtFromDate", SqlDbType.DateTime, dtFromDate)
            sqlprm.AddDataParameter("@dtTillDate", SqlDbType.DateTime, dtTillDate)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_rptOfflineSyncHistory", CommandType.StoredProcedure, sqlprm.GetParameterColection)
            sqlprm.Dispose()

            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        End Try

    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

        Return Nothing


    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

        ' Since Find returns Nothing, FindResult does too.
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
