' Runs one of three diagnostic stored procedures and loads the result into this object, which is
' the typed DataTable all three fill. FillItemsDiagnostic, FillNewSalesOrderDiagnostic and
' FillLogInDiagnostic share one sequence: MyUtil.Clear, build parameters with the current
' DataManip, fill Me through FillDisconnectedDataTable, then report whether any row came back. The
' DataManip created in the constructor can be replaced through SetMainSetting or the DataManip
' property before any of them runs.
Imports SD
Imports SD.Util
Imports SD.ClassManip

Public Class BLGetDiagnostic
    Inherits DSInitialization.spwm_getDiagnosticDataTable
    Implements IMyUtil

    Private pDataManip As DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_getDiagnosticRow

    ''' <summary>
    ''' Every fill needs pDataManip. pMyUtil is bound to this instance and is returned by MyUtil().
    ''' </summary>
    Sub New()
        pDataManip = New DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub

#Region "IDataManip"

    ''' <summary>
    ''' Builds a fresh DataManip from the given settings, and fills after this call use it.
    ''' </summary>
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


    Public Function FillItemsDiagnostic(Optional ByVal intCmpSeq As Integer = Nothing, _
                                  Optional ByVal intCustId As Integer = Nothing, _
                                  Optional ByVal intSalId As Integer = Nothing, _
                                 Optional ByVal intRefType As Integer = Nothing, _
                                 Optional ByVal numItemId As Decimal = Nothing) As Boolean
        MyUtil.Clear()

        Dim DP As DataParam = pDataManip.CreateParameterManip

        Try
            DP.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            DP.AddDataParameter("@intCustId", SqlDbType.Int, intCustId)
            DP.AddDataParameter("@intSalId", SqlDbType.Int, intSalId)
            DP.AddDataParameter("@intRefType", SqlDbType.Int, intRefType)
            DP.AddDataParameter("@numItemId", SqlDbType.Int, numItemId)
            ' The procedure name is prefixed with OwnerSP from the current DataManip, so swapping
            ' the DataManip changes the prefix used by all three fills.
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_getItemsDiagnostic", CommandType.StoredProcedure, DP.GetParameterColection)
            DP.Dispose()

            ' Rows is this table's own collection. False covers both an empty result and the
            ' caught exception below.
            If Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False

        End Try

    End Function

    Public Function FillNewSalesOrderDiagnostic(Optional ByVal intCmpSeq As Integer = Nothing, _
                                  Optional ByVal intProfileId As Integer = Nothing, _
                                  Optional ByVal intCustId As Integer = Nothing) As Boolean
        MyUtil.Clear()

        Dim DP As DataParam = pDataManip.CreateParameterManip

        Try
            DP.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            DP.AddDataParameter("@intProfileId", SqlDbType.Int, intProfileId)
            DP.AddDataParameter("@intCustId", SqlDbType.Int, intCustId)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spWm_NewSalesOrderDiagnostic", CommandType.StoredProcedure, DP.GetParameterColection)
            DP.Dispose()

            If Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The password is sent as VarChar alongside the company and profile. True only means the
    ''' diagnostic procedure returned at least one row, not that the credentials matched.
    ''' </summary>
    Public Function FillLogInDiagnostic(Optional ByVal intCmpSeq As Integer = Nothing, _
                                  Optional ByVal intProfileId As Integer = Nothing, _
                                  Optional ByVal strPassword As String = "") As Boolean
        MyUtil.Clear()

        Dim DP As DataParam = pDataManip.CreateParameterManip

        Try
            DP.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            DP.AddDataParameter("@intProfileId", SqlDbType.Int, intProfileId)
            DP.AddDataParameter("@strUserPassword", SqlDbType.VarChar, strPassword)

            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spWm_AuthenticateUserSellDorDiagnostic", CommandType.StoredProcedure, DP.GetParameterColection)
            DP.Dispose()

            If Rows.Count > 0 Then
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
