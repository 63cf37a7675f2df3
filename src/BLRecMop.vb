''' <summary>
''' A typed data table whose rows are loaded, inserted, updated and deleted through stored
''' procedures run by the SD.DataManip held in pDataManip, with Fill loading one company's rows. Its
''' ColumnChanging handler checks proposed values and marks rows with column errors. It also empties
''' the dependent account and auxiliary columns when a type or account changes. InsertRow, UpdateRow
''' and DeleteRow each take one row, keep it in CurrentRow, build parameters from its columns and
''' run one procedure. Exceptions go to SD.Util.MyUtil.CatchException and come back as False.
''' SetMainSetting or the DataManip setter replace the data access object used by every later call.
''' </summary>
Public Class BLRecMop
    Inherits DSInitialization.spwm_FillRecMopDataTable
    Implements SD.ClassManip.IMyUtil
    Private pDataManip As SD.DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_FillRecMopRow
    Public Sub New()
        MyBase.New()
        ' Built from AppSettings.GetSettings so the table can fill and save before SetMainSetting
        ' is ever called.
        pDataManip = New SD.DataManip(AppSettings.GetSettings)

        ' The helper is given this table, so its Clear, GetColumnValue and LastQueryRowCount
        ' members used below work on these rows.
        pMyUtil = New SD.ClassManip.MyUtil(Me)
        ' The names the company parameters' duplicate checks group the rows by (ValidateForm).
        Columns.Add("MopName", GetType(String), "mp_name")
        ' Each added column is an expression column, so it is computed from its source column and
        ' cannot be set directly; for example, Currency shows whatever the row's cura_code1 holds.
        Columns.Add("Currency", GetType(String), "cura_code1")
        Columns.Add("Account", GetType(String), "fk_ch_account_no")
        Columns.Add("AUXILIARY", GetType(String), "fk_ch_account_auxb")
    End Sub

    ''' <summary>
    ''' Runs before the proposed value is stored, which is why comparing e.ProposedValue with the
    ''' row's column detects a real change. SetColumnError only marks the row and does not block the
    ''' change, and an empty message removes the mark. Assignments to other columns in here raise
    ''' this event again for those columns, so their own branches run too.
    ''' </summary>
    Private Sub BlSubNewsEvents_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles MyBase.ColumnChanging
        Dim strColName As String = e.Column.ColumnName

        If strColName = mp_nameColumn.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Name cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        ElseIf strColName = mp_typeColumn.ColumnName Then
            ' Emptying the type while the account's auxiliary type is "A" resets the account, its
            ' name, its auxiliary type and the auxiliary fields.
            If e.ProposedValue.ToString = "" AndAlso MyUtil.GetColumnValue(ch_aux_typeColumn, e.Row).ToString = "A" Then
                e.Row.Item(fk_ch_account_noColumn) = DBNull.Value
                e.Row.Item(ch_nameColumn) = DBNull.Value
                ' The auxiliary type is set to an empty string rather than DBNull, so later
                ' ToString comparisons against "A" or "B" see "" and fail.
                e.Row.Item(ch_aux_typeColumn) = ""
                e.Row.Item(fk_ch_account_auxbColumn) = DBNull.Value
                e.Row.Item(auxb_nameColumn) = DBNull.Value
            End If
            ' Any real type change drops the chosen account and auxiliary; for example, switching
            ' from "RCPTPDC" to another type clears these here and the PDC bank fields below.
            ' Assigning the same type keeps them.
            If e.ProposedValue.ToString <> MyUtil.GetColumnValue(mp_typeColumn, e.Row).ToString Then
                e.Row.Item(fk_ch_account_noColumn) = DBNull.Value
                e.Row.Item(ch_nameColumn) = DBNull.Value
                e.Row.Item(ch_aux_typeColumn) = ""
                e.Row.Item(fk_ch_account_auxbColumn) = DBNull.Value
                e.Row.Item(auxb_nameColumn) = DBNull.Value
            End If
            ' The PDC bank account and auxiliary are kept only for type "RCPTPDC". Any other type,
            ' including an empty one, wipes them.
            If e.ProposedValue.ToString <> "RCPTPDC" Then

                e.Row.Item(fk_ch_account_no_PDCBankColumn) = System.DBNull.Value
                e.Row.Item(PDCBankCh_NameColumn) = System.DBNull.Value
                e.Row.Item(PDCBankch_aux_typeColumn) = ""
                e.Row.Item(fk_auxb_code_PDCBankColumn) = System.DBNull.Value
                e.Row.Item(PDCBankauxb_nameColumn) = System.DBNull.Value
                ' While this event runs, the row still holds the old type. The nested check for
                ' the PDC bank account can therefore still see "RCPTPDC" and flag the just-emptied
                ' account, and this line removes that error.
                e.Row.SetColumnError(fk_ch_account_no_PDCBankColumn, "")

            End If
        ElseIf strColName = cura_code1Column.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Currency cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        ElseIf strColName = fk_ch_account_noColumn.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Account cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
            ' A new account clears the auxiliary, so an auxiliary picked for the previous account
            ' is not carried over.
            If e.ProposedValue.ToString <> MyUtil.GetColumnValue(fk_ch_account_noColumn, e.Row).ToString Then
                e.Row.Item(fk_ch_account_auxbColumn) = DBNull.Value
                e.Row.Item(auxb_nameColumn) = DBNull.Value
            End If
        ElseIf strColName = fk_ch_account_auxbColumn.ColumnName Then
            ' An auxiliary is required only when the account's auxiliary type is "B". For "A" or
            ' an empty type, any value, even an empty one, clears the error.
            If MyUtil.GetColumnValue(ch_aux_typeColumn, e.Row).ToString = "B" AndAlso SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Auxiliary cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        ElseIf strColName = fk_ch_account_no_PDCBankColumn.ColumnName Then
            ' The PDC bank account is mandatory only while the row's type is "RCPTPDC". For every
            ' other type an empty value is accepted.
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) AndAlso MyUtil.GetColumnValue(mp_typeColumn, e.Row).ToString = "RCPTPDC" Then
                e.Row.SetColumnError(e.Column, "Account cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
            ' Same rule as for the main account: a different PDC bank account drops the PDC bank
            ' auxiliary and its name.
            If e.ProposedValue.ToString <> MyUtil.GetColumnValue(fk_ch_account_no_PDCBankColumn, e.Row).ToString Then
                e.Row.Item(fk_auxb_code_PDCBankColumn) = DBNull.Value
                e.Row.Item(PDCBankauxb_nameColumn) = DBNull.Value
            End If

        ElseIf strColName = fk_auxb_code_PDCBankColumn.ColumnName Then
            ' Same rule as the main auxiliary, keyed on the PDC bank account's auxiliary type.
            If MyUtil.GetColumnValue(PDCBankch_aux_typeColumn, e.Row).ToString = "B" AndAlso SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Auxiliary cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        End If
    End Sub
#Region " DataManip "
    ''' <summary>
    ''' Creates a fresh data access object from the given settings. All later fills and saves go
    ''' through it.
    ''' </summary>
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
#End Region
#Region " ImyUtil "
    ''' <summary>
    ''' Key values come from DataRowVersion.Original because a row already marked deleted has no
    ''' Current version, and reading that version would throw. Returns True once the procedure runs,
    ''' and False after an exception has been handed to CatchException.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        CurrentRow = dr
        Try
            Dim DataParamManip As SD.DataParam = pDataManip.CreateParameterManip
            DataParamManip.AddDataParameter("@intCmpSeq", SqlDbType.Int, CurrentRow.Item(fk_Cmp_seqColumn.ColumnName, DataRowVersion.Original))
            DataParamManip.AddDataParameter("@intSeq", SqlDbType.Int, CurrentRow.Item(mp_seqColumn.ColumnName, DataRowVersion.Original))
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_DeleteRecMop", DataParamManip.GetParameterColection)
            DataParamManip.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' TrxID is sent as the company sequence. The return is True when rows came back. An empty
    ''' result returns Nothing, which a Boolean function turns into False, so callers cannot tell
    ''' "no rows" from a failure by the result alone.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        ' Emptying the table first keeps rows from an earlier fill from mixing with the new
        ' company's rows.
        MyUtil.Clear()
        Dim DataParamManip As SD.DataParam = pDataManip.CreateParameterManip
        Try
            DataParamManip.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, TrxID)
            ' Fills this table itself, so the loaded rows arrive with the typed columns and the
            ' expression columns added in the constructor.
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillRecMop", CommandType.StoredProcedure, DataParamManip.GetParameterColection)
            DataParamManip.Dispose()
            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return Nothing
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    ''' <summary>
    ''' Sends the row's Current values to the insert procedure and writes the scalar it returns into
    ''' mp_seq. The row then carries its new key for later UpdateRow and DeleteRow calls. On an
    ''' exception mp_seq is left as it was and False is returned.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = dr

        Dim DataParamManip As SD.DataParam = pDataManip.CreateParameterManip
        Try
            DataParamManip.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, CurrentRow.item(fk_Cmp_seqColumn.ColumnName))
            DataParamManip.AddDataParameter("@strName", SqlDbType.NVarChar, CurrentRow.item(mp_nameColumn.ColumnName))
            DataParamManip.AddDataParameter("@intCuraSeq", SqlDbType.Int, CurrentRow.item(fk_cura_seqColumn.ColumnName))
            DataParamManip.AddDataParameter("@strChAccountNo", SqlDbType.NVarChar, CurrentRow.item(fk_ch_account_noColumn.ColumnName))
            DataParamManip.AddDataParameter("@strChAccountAuxb", SqlDbType.NVarChar, CurrentRow.item(fk_ch_account_auxbColumn.ColumnName))
            DataParamManip.AddDataParameter("@strModCode", SqlDbType.NVarChar, CurrentRow.item(fk_mod_codeColumn.ColumnName))
            DataParamManip.AddDataParameter("@strType", SqlDbType.NVarChar, CurrentRow.item(mp_typeColumn.ColumnName))
            DataParamManip.AddDataParameter("@flRateFL", SqlDbType.Float, CurrentRow.item(mp_RateFLColumn.ColumnName))
            DataParamManip.AddDataParameter("@flRateSL", SqlDbType.Float, CurrentRow.item(mp_RateSLColumn.ColumnName))
            DataParamManip.AddDataParameter("@strPDCBankChAccountNo", SqlDbType.NVarChar, CurrentRow.item(fk_ch_account_no_PDCBankColumn.ColumnName))
            DataParamManip.AddDataParameter("@strPDCBankChAccountAuxb", SqlDbType.NVarChar, CurrentRow.item(fk_auxb_code_PDCBankColumn.ColumnName))
            DataParamManip.AddDataParameter("@intMachineID", SqlDbType.Int, CurrentRow.item(mp_MachineIDColumn.ColumnName))
            ' The key is stored on the row before the parameter object is disposed, so a failure
            ' in Dispose would still leave mp_seq set but return False.
            CurrentRow.Item(mp_seqColumn.ColumnName) = pDataManip.ExecuteSPCommandScalar(pDataManip.OwnerSP & "spwm_InsertRecMop", DataParamManip.GetParameterColection)
            DataParamManip.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the helper built in the constructor around this table, or its replacement if one is
    ''' ever assigned elsewhere.
    ''' </summary>
    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' Sends every saved column, keyed by mp_seq and the company sequence. The affected count is
    ''' kept in MyUtil.LastQueryRowCount. The result is True only when at least one row changed, so
    ''' an update matching no row returns False without raising an exception. It reaches the data
    ''' layer through the DataManip property, which returns the same pDataManip the other methods
    ''' use.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        CurrentRow = dr
        Dim DataParamManip As SD.DataParam = DataManip.CreateParameterManip
        Try
            DataParamManip.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow.item(mp_seqColumn.ColumnName))
            DataParamManip.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, CurrentRow.item(fk_Cmp_seqColumn.ColumnName))
            DataParamManip.AddDataParameter("@strName", SqlDbType.NVarChar, CurrentRow.item(mp_nameColumn.ColumnName))
            DataParamManip.AddDataParameter("@intCuraSeq", SqlDbType.Int, CurrentRow.item(fk_cura_seqColumn.ColumnName))
            DataParamManip.AddDataParameter("@strChAccountNo", SqlDbType.NVarChar, CurrentRow.item(fk_ch_account_noColumn.ColumnName))
            DataParamManip.AddDataParameter("@strChAccountAuxb", SqlDbType.NVarChar, CurrentRow.item(fk_ch_account_auxbColumn.ColumnName))
            DataParamManip.AddDataParameter("@strModCode", SqlDbType.NVarChar, CurrentRow.item(fk_mod_codeColumn.ColumnName))
            DataParamManip.AddDataParameter("@strType", SqlDbType.NVarChar, CurrentRow.item(mp_typeColumn.ColumnName))
            DataParamManip.AddDataParameter("@flRateFL", SqlDbType.Float, CurrentRow.item(mp_RateFLColumn.ColumnName))
            DataParamManip.AddDataParameter("@flRateSL", SqlDbType.Float, CurrentRow.item(mp_RateSLColumn.ColumnName))
            DataParamManip.AddDataParameter("@strPDCBankChAccountNo", SqlDbType.NVarChar, CurrentRow.item(fk_ch_account_no_PDCBankColumn.ColumnName))
            DataParamManip.AddDataParameter("@strPDCBankChAccountAuxb", SqlDbType.NVarChar, CurrentRow.item(fk_auxb_code_PDCBankColumn.ColumnName))
            DataParamManip.AddDataParameter("@intMachineID", SqlDbType.Int, CurrentRow.item(mp_MachineIDColumn.ColumnName))

            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateRecMop", DataParamManip.GetParameterColection)
            DataParamManip.Dispose()
            ' CurrentRow is released only after a completed update. Insert and delete leave it
            ' pointing at the last row they handled.
            CurrentRow = Nothing
            Return MyUtil.LastQueryRowCount > 0
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
#End Region

End Class
