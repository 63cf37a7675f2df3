' Loads shelf stock transactions for a date range and a set of filter codes by running
' spwm_GetShelfStockTrx into this object, which is the typed DataTable that receives the rows. The
' constructor prepares a DataManip from the application settings and a MyUtil bound to this table.
' The twelve-argument Fill uses both: it clears through MyUtil, sends every argument as a named
' parameter and fills Me.
Imports SD
Imports SD.Util
Imports SD.ClassManip

Public Class BLGetShelfStockTrx
    Inherits DSInitialization.spwm_getShelfStockTrxDataTable
    Implements IMyUtil

    Private pDataManip As DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_getShelfStockTrxRow

    ''' <summary>
    ''' pMyUtil receives Me, and MyUtil() hands back that same instance for the Clear call at the
    ''' start of Fill.
    ''' </summary>
    Sub New()
        pDataManip = New DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub

#Region "IDataManip"

    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IDataManip.SetMainSetting
        pDataManip = New DataManip(SetSettings)
    End Sub

    Public Property DataManip As SD.DataManip Implements SD.ClassManip.IDataManip.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements IDataManip.DeleteRow
        Return True
    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements IDataManip.Fill
        Return True
    End Function


    ''' <summary>
    ''' All twelve arguments are required and are sent as company, user, aux id, date range, branch,
    ''' then the six code filters. Returns True only when at least one row is loaded. An empty
    ''' result and a caught exception both return False, so the Boolean alone cannot tell them
    ''' apart.
    ''' </summary>
    Public Function Fill(ByVal dtFromDate As DateTime, ByVal dtTillDate As DateTime, ByVal intCmpSeq As Integer, ByVal strUsername As String, ByVal intAuxId As Integer, _
                              ByVal intBrId As Integer, ByVal strFaCode As String, ByVal strSfaCode As String, ByVal strSsfaCode As String, _
                              ByVal strTyCode As String, ByVal strStyCode As String, ByVal strSstyCode As String) As Boolean

        MyUtil.Clear()
        Dim DP As DataParam = pDataManip.CreateParameterManip

        Try

            DP.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            ' Codes and the user name are sent as VarChar exactly as the caller passes them, with
            ' no trimming or checks here.
            DP.AddDataParameter("@strUsername", SqlDbType.VarChar, strUsername)
            DP.AddDataParameter("@intAuxId", SqlDbType.Int, intAuxId)

            ' Both bounds are passed as full DateTime values, including any time part. For
            ' example, a till date at midnight and one at 23:59 on the same day are different
            ' limits for the procedure.
            DP.AddDataParameter("@dtFromDate", SqlDbType.DateTime, dtFromDate)
            DP.AddDataParameter("@dtTillDate", SqlDbType.DateTime, dtTillDate)

            DP.AddDataParameter("@intBrId", SqlDbType.Int, intBrId)
            DP.AddDataParameter("@strFaCode", SqlDbType.VarChar, strFaCode)
            DP.AddDataParameter("@strSfaCode", SqlDbType.VarChar, strSfaCode)
            DP.AddDataParameter("@strSsfaCode", SqlDbType.VarChar, strSsfaCode)
            DP.AddDataParameter("@strTyCode", SqlDbType.VarChar, strTyCode)
            DP.AddDataParameter("@strStyCode", SqlDbType.VarChar, strStyCode)
            DP.AddDataParameter("@strSstyCode", SqlDbType.VarChar, strSstyCode)

            ' FillDisconnectedDataTable is given Me, so the rows land in this object rather than
            ' in a new table.
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_GetShelfStockTrx", CommandType.StoredProcedure, DP.GetParameterColection)
            DP.Dispose()

            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False

        End Try

    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IDataManip.Find
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IDataManip.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements IDataManip.InsertRow

        Return True

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements IDataManip.UpdateRow
        Return True
    End Function

#End Region


End Class
