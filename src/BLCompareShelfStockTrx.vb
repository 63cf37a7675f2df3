' Loads the result of the spwm_CompareShelfStockTrx stored procedure into this object, which is
' itself the typed DataTable being filled. The constructor builds a DataManip from the application
' settings and a MyUtil bound to this table. SetMainSetting or the DataManip property can replace
' that DataManip before a fill. The four-integer Fill is the load path: it calls MyUtil.Clear,
' builds parameters, runs the procedure into Me and reports whether any row arrived.
Imports SD
Imports SD.Util
Imports SD.ClassManip

Public Class BLCompareShelfStockTrx
    Inherits DSInitialization.spwm_compareShelfStockTrxDataTable
    Implements IMyUtil

    Private pDataManip As DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_compareShelfStockTrxRow

    ''' <summary>
    ''' Every fill reads OwnerSP and creates its parameters from pDataManip, so it must exist before
    ''' Fill is called. pMyUtil is built around Me and is the instance MyUtil() hands back.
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


    Public Function Fill(ByVal intCmpSeq As Integer, ByVal intSshSeqTrx1 As Integer, ByVal intSshSeqTrx2 As Integer, ByVal intSshSeqTrx3 As Integer) As Boolean
        MyUtil.Clear()
        Dim DP As DataParam = pDataManip.CreateParameterManip

        Try
            DP.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            DP.AddDataParameter("@intSshSeqTrx1", SqlDbType.Int, intSshSeqTrx1)
            DP.AddDataParameter("@intSshSeqTrx2", SqlDbType.Int, intSshSeqTrx2)
            DP.AddDataParameter("@intSshSeqTrx3", SqlDbType.Int, intSshSeqTrx3)

            ' Me is passed as the target table, so the rows land in this object rather than in a
            ' new DataTable.
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_CompareShelfStockTrx", CommandType.StoredProcedure, DP.GetParameterColection)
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
