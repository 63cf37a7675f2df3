' Keeps a company's MOp and currency rows in a typed table and writes them to the database one row
' at a time, with one stored procedure each for insert, update and delete. Fill loads the rows for
' the company sequence passed as TrxID. InsertRow, UpdateRow and DeleteRow each build a parameter
' list from the row they are given and run it through pDataManip. The ColumnChanging handler puts
' a column error on MOp or currency cells whose proposed value is empty, so callers can check row
' errors before saving. DataManip and SetMainSetting let the connection settings be swapped after
' construction.
Imports SD, SD.ClassManip, System.Data.SqlClient
Public Class BLRetMop
    Inherits DSInitialization.spwm_FillRetMopDataTable
    Implements SD.ClassManip.IMyUtil

    Private pDataManip As SD.DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    ''' <summary>
    ''' Points at the row passed to the last DeleteRow, InsertRow or UpdateRow so the typed column
    ''' accessors read from it. Only UpdateRow sets it back to Nothing, and only after its call
    ''' succeeds.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_FillRetMopRow

    Sub New()
        MyBase.New()
        ' Starts from the application's default settings. SetMainSetting or the DataManip setter
        ' can replace it before any database call.
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)
        ' The names the company parameters' duplicate check groups the rows by (ValidateForm).
        Columns.Add("MOp", GetType(String), "fk_mod_code")
        ' Both are expression columns that mirror fk_mod_code and cura_code1, so their values
        ' follow those columns and are computed rather than stored.
        Columns.Add("Currency", GetType(String), "cura_code1")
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
        CurrentRow = dr
        Dim sqlPrm As SD.DataParam

        Try
            sqlPrm = pDataManip.CreateParameterManip
            ' Original versions are read because a row marked Deleted has no current values. The
            ' keys as they were loaded identify the database row.
            sqlPrm.AddDataParameter("@intCmpSeq", SqlDbType.Int, CurrentRow(fk_Cmp_seqColumn.ColumnName, System.Data.DataRowVersion.Original))
            sqlPrm.AddDataParameter("@intSeq", SqlDbType.Int, CurrentRow(rm_seqColumn.ColumnName, System.Data.DataRowVersion.Original))
            ' The affected-row count is not checked here, so True comes back even when no database
            ' row matched.
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_DeleteRetMop", sqlPrm.GetParameterColection)
            sqlPrm.Dispose()

        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        End Try

        Return True
    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

        ' Clears first so the table holds only this company's rows. State is not used.
        MyUtil.Clear()
        Dim sqlprm As SD.DataParam = pDataManip.CreateParameterManip
        Try

            ' TrxID is sent as the company sequence; the sequence in AppSettings is not used here.
            sqlprm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, TrxID)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillRetMop", CommandType.StoredProcedure, sqlprm.GetParameterColection)
            sqlprm.Dispose()

            ' An empty result and a failure both give False, so False does not by itself mean an
            ' error.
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

    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = dr

        Dim sqlPrm As SD.DataParam = pDataManip.CreateParameterManip

        Try
            sqlPrm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, CurrentRow(fk_Cmp_seqColumn.ColumnName))
            sqlPrm.AddDataParameter("@intCuraSeq", SqlDbType.Int, CurrentRow(fk_cura_seqColumn.ColumnName))
            sqlPrm.AddDataParameter("@strModCode", SqlDbType.NVarChar, CurrentRow(fk_mod_codeColumn.ColumnName))
            ' The procedure returns the new sequence, which is written into rm_seq so a later
            ' UpdateRow or DeleteRow on this row can send it as its key.
            CurrentRow.Item(rm_seqColumn.ColumnName) = pDataManip.ExecuteSPCommandScalar(pDataManip.OwnerSP & "spwm_InsertRetMop", sqlPrm.GetParameterColection)
            sqlPrm.Dispose()

        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil

    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        CurrentRow = dr

        Dim SqlPrm As SD.DataParam = DataManip.CreateParameterManip

        Try

            SqlPrm.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow(rm_seqColumn.ColumnName))
            SqlPrm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, CurrentRow(fk_Cmp_seqColumn.ColumnName))
            SqlPrm.AddDataParameter("@intCuraSeq", SqlDbType.Int, CurrentRow(fk_cura_seqColumn.ColumnName))
            SqlPrm.AddDataParameter("@strModCode", SqlDbType.NVarChar, CurrentRow(fk_mod_codeColumn.ColumnName))

            ' The affected count is kept on MyUtil for callers to read. The method returns True
            ' only when at least one row was updated.
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateRetMop", SqlPrm.GetParameterColection)

            SqlPrm.Dispose()
            CurrentRow = Nothing

            Return (MyUtil.LastQueryRowCount > 0)

        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Runs before each cell change. When Util.IsStringEmpty(..., True) reports the proposed MOp or
    ''' currency value as empty, the cell gets an error. Otherwise the error is cleared by setting
    ''' an empty message. The change itself is never cancelled.
    ''' </summary>
    Private Sub BlSubNewsEvents_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Dim mySColumn As String = e.Column.ColumnName

        If mySColumn = Me.fk_mod_codeColumn.ColumnName Then
            If Util.IsStringEmpty(e.ProposedValue, True) = True Then
                e.Row.SetColumnError(e.Column, "MOP cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        ElseIf mySColumn = Me.cura_code1Column.ColumnName Then
            If Util.IsStringEmpty(e.ProposedValue, True) = True Then
                e.Row.SetColumnError(e.Column, "Currency cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        End If

    End Sub

End Class
