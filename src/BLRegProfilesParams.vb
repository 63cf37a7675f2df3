' Holds a profile's parameter rows in a typed data table and moves them to and from the database
' through stored procedures. Fill loads the rows for one profile into the table itself. InsertRow,
' UpdateRow and DeleteRow each take a single row, copy its columns into a parameter collection and
' run a procedure whose name is prefixed with OwnerSP. While rows are edited, the ColumnChanging
' handler clears company-dependent columns and sets column errors. Those checks read RegId, App
' and AuxType, so callers should set these before editing rows; TableNewRow fills in defaults for
' new rows.
Imports SD.ClassManip
Imports MobileAdmin.DSInitialization

Public Class BLRegProfilesParams
    Inherits spwm_GetRegProfilesParamsDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Built from AppSettings in the constructor. SetMainSetting and the DataManip setter replace
    ''' it, and ValidateProfilesCompanies rebuilds it from AppSettings on every call. Every later
    ''' data call uses whichever instance was assigned last.
    ''' </summary>
    Private pDataManip As SD.DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    ''' <summary>
    ''' The row assigned by the last row method or ColumnChanging event. InsertRow and UpdateRow
    ''' reset it to Nothing after a successful execute; DeleteRow and the event handler leave it
    ''' set. With Option Strict Off, assigning a plain DataRow here is a late-bound cast that throws
    ''' if the row is not of the typed row class.
    ''' </summary>
    Private CurrentRow As spwm_GetRegProfilesParamsRow
    ''' <summary>
    ''' Read only by the ColumnChanging handler: when it equals Customer, the sales order username
    ''' is required for rows of the current profile.
    ''' </summary>
    Private pAuxType As Notification.ThirdPartyType
    ''' <summary>
    ''' Compared with literal application names in ColumnChanging to decide whether warehouse,
    ''' batch, POS or branch is required.
    ''' </summary>
    Private pApp As String
    ''' <summary>
    ''' ColumnChanging reports "cannot be empty" errors only for rows whose fk_rg_id equals this
    ''' value; rows of other profiles are never flagged.
    ''' </summary>
    Private pRegId As Integer

    Public Sub New()
        MyBase.New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        ' MyUtil receives this table, and InsertRow and UpdateRow store their row counts in its
        ' LastQueryRowCount.
        pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub

    Public Property AuxType() As Notification.ThirdPartyType
        Get
            Return pAuxType
        End Get
        Set(ByVal value As Notification.ThirdPartyType)
            pAuxType = value
        End Set
    End Property

    Public Property App() As String
        Get
            Return pApp
        End Get
        Set(ByVal value As String)
            pApp = value
        End Set
    End Property

    Public Property RegId() As Integer
        Get
            Return pRegId
        End Get
        Set(ByVal value As Integer)
            pRegId = value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the data access object with one built from the given settings; later Fill,
    ''' InsertRow, UpdateRow and DeleteRow calls use it.
    ''' </summary>
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub
    Public Property DataManip As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property

    ''' <summary>
    ''' Keys come from the Original row version because a deleted row has no Current version, and
    ''' reading Current on it would throw. The cast at the first line runs outside the Try, so a
    ''' wrong row type reaches the caller instead of returning False. The method returns True
    ''' whenever the procedure runs without an exception, even if no row was deleted, whereas
    ''' InsertRow and UpdateRow test the affected count.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        CurrentRow = dr
        Try
            Dim dpManip As SD.DataParam = pDataManip.CreateParameterManip
            ' Both keys are sent as Decimal here, while UpdateRow sends rgp_id as Int.
            dpManip.AddDataParameter("@intProfileID", SqlDbType.Decimal, CurrentRow(fk_rg_idColumn.ColumnName, DataRowVersion.Original))
            dpManip.AddDataParameter("@intRgpID", SqlDbType.Decimal, CurrentRow(rgp_idColumn.ColumnName, DataRowVersion.Original))
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_DeleteRegProfilesParams", dpManip.GetParameterColection)
            dpManip.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Interface overload: the cursor state is ignored and the call goes to Fill(TrxID).
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        Return Fill(TrxID)
    End Function

    ''' <summary>
    ''' Loads the rows for profile TrxID into this table and returns True only when the table holds
    ''' at least one row afterwards. For example, a profile with no parameters gives False, and so
    ''' does any exception, which is passed to CatchException. The parameter object is disposed in
    ''' Finally on every path.
    ''' </summary>
    Public Function Fill(ByVal TrxID As Double) As Boolean
        Dim dpManip As SD.DataParam = pDataManip.CreateParameterManip
        Try
            dpManip.AddDataParameter("@intProfileID", SqlDbType.Decimal, TrxID)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_GetRegProfilesParams", CommandType.StoredProcedure, dpManip.GetParameterColection)
            If Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        Finally
            dpManip.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Always returns Nothing, so FindResult also always returns Nothing.
    ''' </summary>
    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Intentionally empty; the MyUtil instance is created in the constructor instead.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
    End Sub

    ''' <summary>
    ''' Sends every editable column of the row's Current version to the insert procedure. The first
    ''' parameter is the owning profile id (fk_rg_id), not the row key rgp_id that UpdateRow sends.
    ''' The result is True only when the procedure reports more than zero affected rows. Exceptions
    ''' are passed to CatchException and return False. The cast at the first line is outside the
    ''' Try, so a wrong row type reaches the caller.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = dr
        Dim dpManip As SD.DataParam = DataManip.CreateParameterManip
        Try

            ' The parameter list from here on matches UpdateRow one for one except for this first
            ' entry. A column added to the table must be added to both methods and to both
            ' procedures.
            dpManip.AddDataParameter("@intProfileID", SqlDbType.Int, CurrentRow(fk_rg_idColumn.ColumnName))
            dpManip.AddDataParameter("@intCmpSeq", SqlDbType.Int, CurrentRow(fk_cmp_seqColumn.ColumnName))
            dpManip.AddDataParameter("@strWaCode", SqlDbType.VarChar, CurrentRow(fk_wa_codeColumn.ColumnName))
            dpManip.AddDataParameter("@strPsCode", SqlDbType.VarChar, CurrentRow(fk_ps_codeColumn.ColumnName))
            dpManip.AddDataParameter("@strBatCode", SqlDbType.VarChar, CurrentRow(fk_bat_codeColumn.ColumnName))
            dpManip.AddDataParameter("@intAuxId", SqlDbType.Int, CurrentRow(fk_aux_idColumn.ColumnName))
            dpManip.AddDataParameter("@strSOUsername", SqlDbType.VarChar, CurrentRow(rgp_SOUsernameColumn.ColumnName))
            dpManip.AddDataParameter("@strProfileDesc", SqlDbType.VarChar, CurrentRow(rgp_ProfileDescriptionColumn.ColumnName))
            dpManip.AddDataParameter("@intAccCmpSeq", SqlDbType.Int, CurrentRow(AccCmpSeqColumn.ColumnName))
            dpManip.AddDataParameter("@intMachineID", SqlDbType.Int, CurrentRow(rgp_MachineIDColumn.ColumnName))
            dpManip.AddDataParameter("@intShiftNo", SqlDbType.Int, CurrentRow(rgp_ShiftNoColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessInvoice", SqlDbType.Int, CurrentRow(rgp_AccessInvoiceColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessReceipt", SqlDbType.Int, CurrentRow(rgp_AccessReceiptColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessSalesOrder", SqlDbType.Int, CurrentRow(rgp_AccessSalesOrderColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessSalesNote", SqlDbType.Int, CurrentRow(rgp_AccessSalesNoteColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessTimeSheet", SqlDbType.Int, CurrentRow(rgp_AccessTimeSheetColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessRequestReturn", SqlDbType.Int, CurrentRow(rgp_AccessRequestReturnColumn.ColumnName))
            dpManip.AddDataParameter("@intShowItemAvailableQty", SqlDbType.Int, CurrentRow(rgp_ShowItemAvailableQtyColumn.ColumnName))
            dpManip.AddDataParameter("@intSOPrintLayout", SqlDbType.Int, CurrentRow(rgp_SOPrintLayoutColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessConsignment", SqlDbType.Int, CurrentRow(rgp_AccessConsignmentColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessConsignmentReturn", SqlDbType.Int, CurrentRow(rgp_AccessConsignmentReturnColumn.ColumnName))
            dpManip.AddDataParameter("@intPendingInv", SqlDbType.Int, CurrentRow(rgp_pendingInvColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessReqTransfer", SqlDbType.Int, CurrentRow(rgp_AccessReqTransferColumn.ColumnName))
            dpManip.AddDataParameter("@intInvItemsAvQty", SqlDbType.Int, CurrentRow(rgp_InvItemsAvQtyColumn.ColumnName))
            dpManip.AddDataParameter("@strJDBrCode", SqlDbType.VarChar, CurrentRow(JDBrCodeColumn.ColumnName))
            dpManip.AddDataParameter("@strPrinterType", SqlDbType.VarChar, CurrentRow(rgp_printerTypeColumn.ColumnName))
            ' Paper width is the only numeric value sent as Decimal; the other numeric flags and
            ' ids go as Int, and codes and names as VarChar.
            dpManip.AddDataParameter("@numPrinterPaperWidth", SqlDbType.Decimal, CurrentRow(rgp_printerPaperWidthColumn.ColumnName))
            dpManip.AddDataParameter("@intHideQtyBtnPhyC", SqlDbType.Int, CurrentRow(rgp_HideQtyBtnPhyCColumn.ColumnName))
            dpManip.AddDataParameter("@PcWhs", SqlDbType.Int, CurrentRow(rgp_fdPcWhsColumn.ColumnName))
            dpManip.AddDataParameter("@intSDActivateOffline", SqlDbType.Int, CurrentRow(rgp_SDActivateOfflineColumn.ColumnName))
            dpManip.AddDataParameter("@intOfflinePrintSpc", SqlDbType.Int, CurrentRow(rgp_OfflinePrintSpcColumn.ColumnName))
            dpManip.AddDataParameter("@intDefaultCmp", SqlDbType.Int, CurrentRow(rgp_defaultCmpColumn.ColumnName))
            dpManip.AddDataParameter("@intShowCust", SqlDbType.Int, CurrentRow(rgp_showCustColumn.ColumnName))

            ' The count is kept on the shared MyUtil object so code holding that object can read
            ' the outcome of the last insert or update.
            MyUtil().LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_InsertRegProfilesParams", dpManip.GetParameterColection)
            dpManip.Dispose()
            CurrentRow = Nothing
            Return MyUtil().LastQueryRowCount > 0
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' Updates the existing record identified by rgp_id with the row's Current values. No profile
    ''' id is sent, so an update cannot move the record to another profile. It returns True only
    ''' when more than zero rows are affected; a key missing in the database gives False without an
    ''' exception.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        CurrentRow = dr
        Dim dpManip As SD.DataParam = DataManip.CreateParameterManip
        Try
            dpManip.AddDataParameter("@intRgpID", SqlDbType.Int, CurrentRow(rgp_idColumn.ColumnName))
            dpManip.AddDataParameter("@intCmpSeq", SqlDbType.Int, CurrentRow(fk_cmp_seqColumn.ColumnName))
            dpManip.AddDataParameter("@strWaCode", SqlDbType.VarChar, CurrentRow(fk_wa_codeColumn.ColumnName))
            dpManip.AddDataParameter("@strPsCode", SqlDbType.VarChar, CurrentRow(fk_ps_codeColumn.ColumnName))
            dpManip.AddDataParameter("@strBatCode", SqlDbType.VarChar, CurrentRow(fk_bat_codeColumn.ColumnName))
            dpManip.AddDataParameter("@intAuxId", SqlDbType.Int, CurrentRow(fk_aux_idColumn.ColumnName))
            dpManip.AddDataParameter("@strSOUsername", SqlDbType.VarChar, CurrentRow(rgp_SOUsernameColumn.ColumnName))
            dpManip.AddDataParameter("@strProfileDesc", SqlDbType.VarChar, CurrentRow(rgp_ProfileDescriptionColumn.ColumnName))
            dpManip.AddDataParameter("@intAccCmpSeq", SqlDbType.Int, CurrentRow(AccCmpSeqColumn.ColumnName))
            dpManip.AddDataParameter("@intMachineID", SqlDbType.Int, CurrentRow(rgp_MachineIDColumn.ColumnName))
            dpManip.AddDataParameter("@intShiftNo", SqlDbType.Int, CurrentRow(rgp_ShiftNoColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessInvoice", SqlDbType.Int, CurrentRow(rgp_AccessInvoiceColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessReceipt", SqlDbType.Int, CurrentRow(rgp_AccessReceiptColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessSalesOrder", SqlDbType.Int, CurrentRow(rgp_AccessSalesOrderColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessSalesNote", SqlDbType.Int, CurrentRow(rgp_AccessSalesNoteColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessTimeSheet", SqlDbType.Int, CurrentRow(rgp_AccessTimeSheetColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessRequestReturn", SqlDbType.Int, CurrentRow(rgp_AccessRequestReturnColumn.ColumnName))
            dpManip.AddDataParameter("@intShowItemAvailableQty", SqlDbType.Int, CurrentRow(rgp_ShowItemAvailableQtyColumn.ColumnName))
            dpManip.AddDataParameter("@intSOPrintLayout", SqlDbType.Int, CurrentRow(rgp_SOPrintLayoutColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessConsignment", SqlDbType.Int, CurrentRow(rgp_AccessConsignmentColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessConsignmentReturn", SqlDbType.Int, CurrentRow(rgp_AccessConsignmentReturnColumn.ColumnName))
            dpManip.AddDataParameter("@intPendingInv", SqlDbType.Int, CurrentRow(rgp_pendingInvColumn.ColumnName))
            dpManip.AddDataParameter("@intAccessReqTransfer", SqlDbType.Int, CurrentRow(rgp_AccessReqTransferColumn.ColumnName))
            dpManip.AddDataParameter("@intInvItemsAvQty", SqlDbType.Int, CurrentRow(rgp_InvItemsAvQtyColumn.ColumnName))
            dpManip.AddDataParameter("@strJDBrCode", SqlDbType.VarChar, CurrentRow(JDBrCodeColumn.ColumnName))
            dpManip.AddDataParameter("@strPrinterType", SqlDbType.VarChar, CurrentRow(rgp_printerTypeColumn.ColumnName))
            dpManip.AddDataParameter("@numPrinterPaperWidth", SqlDbType.Decimal, CurrentRow(rgp_printerPaperWidthColumn.ColumnName))
            dpManip.AddDataParameter("@intHideQtyBtnPhyC", SqlDbType.Int, CurrentRow(rgp_HideQtyBtnPhyCColumn.ColumnName))
            dpManip.AddDataParameter("@PcWhs", SqlDbType.Int, CurrentRow(rgp_fdPcWhsColumn.ColumnName))
            dpManip.AddDataParameter("@intSDActivateOffline", SqlDbType.Int, CurrentRow(rgp_SDActivateOfflineColumn.ColumnName))
            dpManip.AddDataParameter("@intOfflinePrintSpc", SqlDbType.Int, CurrentRow(rgp_OfflinePrintSpcColumn.ColumnName))
            dpManip.AddDataParameter("@intDefaultCmp", SqlDbType.Int, CurrentRow(rgp_defaultCmpColumn.ColumnName))
            dpManip.AddDataParameter("@intShowCust", SqlDbType.Int, CurrentRow(rgp_showCustColumn.ColumnName))

            MyUtil().LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateRegProfilesParams", dpManip.GetParameterColection)
            dpManip.Dispose()
            CurrentRow = Nothing
            Return MyUtil().LastQueryRowCount > 0
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs before a new column value is stored: e.ProposedValue holds the incoming value and e.Row
    ''' still returns the old one. Assigning other columns inside this handler raises the event
    ''' again for those columns. When a company change clears AuxName, wa_name, BatchName, POSName
    ''' and JDBrName, their own cases below therefore run with a DBNull proposed value and can flag
    ''' the row.
    ''' </summary>
    Private Sub BLRegProfilesParams_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles MyBase.ColumnChanging
        CurrentRow = e.Row
        Dim bCompany As Boolean

        Select Case e.Column.ColumnName
            Case fk_cmp_seqColumn.ColumnName
                ' Dependent columns are cleared only when a company was already set and it is
                ' removed or changed. For example, changing fk_cmp_seq from 3 to 5 clears the ten
                ' aux, warehouse, batch, POS and branch columns. Setting it from DBNull to 5
                ' clears nothing, so a first assignment keeps values entered earlier.
                If Not IsDBNull(e.Row(e.Column.ColumnName)) Then
                    If IsDBNull(e.ProposedValue) Then
                        bCompany = True
                    ElseIf e.ProposedValue <> e.Row(e.Column.ColumnName) Then
                        bCompany = True
                    End If

                End If
                If bCompany Then
                    e.Row(fk_aux_idColumn.ColumnName) = DBNull.Value
                    e.Row(AuxNameColumn.ColumnName) = DBNull.Value
                    e.Row(fk_wa_codeColumn.ColumnName) = DBNull.Value
                    e.Row(wa_nameColumn.ColumnName) = DBNull.Value

                    e.Row(fk_bat_codeColumn.ColumnName) = DBNull.Value
                    e.Row(BatchNameColumn.ColumnName) = DBNull.Value
                    e.Row(fk_ps_codeColumn.ColumnName) = DBNull.Value
                    e.Row(POSNameColumn.ColumnName) = DBNull.Value
                    e.Row(JDBrCodeColumn.ColumnName) = DBNull.Value
                    e.Row(JDBrNameColumn.ColumnName) = DBNull.Value

                End If

            ' Each required-field case follows the same pattern. It sets an error when the
            ' proposed value is empty and the row belongs to profile RegId; otherwise it clears
            ' the column's error, because an empty message removes it. For example, with RegId 7,
            ' blanking CmpCode on a row whose fk_rg_id is 7 flags it, while the same edit on
            ' fk_rg_id 8 clears any existing error.
            Case CmpCodeColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) AndAlso e.Row(fk_rg_idColumn.ColumnName) = RegId Then
                    e.Row.SetColumnError(e.Column, "Company cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case AuxNameColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) AndAlso e.Row(fk_rg_idColumn.ColumnName) = RegId Then
                    e.Row.SetColumnError(e.Column, "Third Party cannot be empty")

                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case wa_nameColumn.ColumnName
                ' Warehouse is required when App is one of three named applications, but batch,
                ' below, only for two of them. These lists decide which columns each application
                ' must fill.
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) AndAlso (App = "SellDor" Or App = "FillDor" Or App = "CuantoDor") AndAlso e.Row(fk_rg_idColumn.ColumnName) = RegId Then
                    e.Row.SetColumnError(e.Column, "Warehouse cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If

            Case BatchNameColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) AndAlso (App = "SellDor" Or App = "FillDor") AndAlso e.Row(fk_rg_idColumn.ColumnName) = RegId Then
                    e.Row.SetColumnError(e.Column, "Batch cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case POSNameColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) AndAlso (App = "SellDor" Or App = "FillDor" Or App = "CuantoDor") AndAlso e.Row(fk_rg_idColumn.ColumnName) = RegId Then
                    e.Row.SetColumnError(e.Column, "POS cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case rgp_SOUsernameColumn.ColumnName
                ' Unlike the other cases, no branch clears the error when AuxType is not Customer
                ' or the row belongs to another profile. An error set earlier stays on the row
                ' until the username is edited again while both conditions hold.
                If AuxType = Notification.ThirdPartyType.Customer AndAlso e.Row(fk_rg_idColumn.ColumnName) = RegId Then
                    If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                        e.Row.SetColumnError(e.Column, "Sales Order Username cannot be empty")
                    Else
                        e.Row.SetColumnError(e.Column, "")
                    End If
                End If
            Case JDBrNameColumn.ColumnName
                ' Branch is required only for one application, which is the only one that uses the
                ' JD branch columns.
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) AndAlso App = "JobDor" AndAlso e.Row(fk_rg_idColumn.ColumnName) = RegId Then
                    e.Row.SetColumnError(e.Column, "Branch cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Defaults for every row created through NewRow: the six access flags start True and the
    ''' show-available-quantity flag starts 0. None of these columns is checked in ColumnChanging,
    ''' so the defaults raise no column errors. InsertRow later sends the flags as Int parameters.
    ''' </summary>
    Private Sub BLRegProfilesParams_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles MyBase.TableNewRow
        e.Row(rgp_AccessInvoiceColumn.ColumnName) = True
        e.Row(rgp_AccessReceiptColumn.ColumnName) = True
        e.Row(rgp_AccessSalesOrderColumn.ColumnName) = True
        e.Row(rgp_AccessSalesNoteColumn.ColumnName) = True
        e.Row(rgp_AccessTimeSheetColumn.ColumnName) = True
        e.Row(rgp_AccessRequestReturnColumn.ColumnName) = True
        e.Row(rgp_ShowItemAvailableQtyColumn.ColumnName) = 0
    End Sub

    ''' <summary>
    ''' Runs the company validation procedure for one profile, user and company sequence string, and
    ''' returns its result as a new table that is separate from this one. It returns Nothing on any
    ''' exception, after passing the exception to CatchException. It first replaces pDataManip with
    ''' one built from AppSettings, so settings applied earlier through SetMainSetting are lost for
    ''' later calls as well.
    ''' </summary>
    Public Function ValidateProfilesCompanies(ByVal intProfileId As Double, ByVal strUsername As String, ByVal strCompaniesSeqs As String) As DataTable
        ' Starts as Nothing so the Finally block can tell whether the parameter object was created
        ' before an exception was thrown.
        Dim dpManip As SD.DataParam = Nothing
        Try
            pDataManip = New SD.DataManip(AppSettings.GetSettings)
            dpManip = pDataManip.CreateParameterManip
            ' The Double profile id is sent as an Int parameter.
            dpManip.AddDataParameter("@intProfileId", SqlDbType.Int, intProfileId)
            dpManip.AddDataParameter("@strUsername", SqlDbType.VarChar, strUsername)
            dpManip.AddDataParameter("@strCompaniesSeqs", SqlDbType.VarChar, strCompaniesSeqs)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_ValidateRegProfilesCompanies ", _
                                                          CommandType.StoredProcedure, dpManip.GetParameterColection)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        Finally
            If dpManip IsNot Nothing Then
                dpManip.Dispose()
            End If
        End Try
    End Function

End Class
