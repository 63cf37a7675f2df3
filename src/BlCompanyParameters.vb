''' <summary>
''' Holds one company's parameter rows in a typed table, loads them through a stored procedure and
''' writes each row back through insert, update and delete procedures. Fill reads from the database
''' into this table, using a record id and a navigation state. InsertRow and UpdateRow copy every
''' column of the row they are given into one parameter list and run the matching procedure, whose
''' name is prefixed with OwnerSP. All database calls go through the shared pDataManip, which the
''' constructor, SetMainSetting or the DataManip setter can replace, so settings should be swapped
''' before the next call. Row counts from writes are stored on the pMyUtil helper, and a
''' ColumnChanging handler keeps column errors on the company and plate columns.
''' </summary>
Public Class BLCompanyParameters
    Inherits DSInitialization.spwm_FillCompanyParametersDataTable
    Implements SD.ClassManip.IMyUtil
#Region " Private Variable "

    ''' <summary>
    ''' Database helper shared by Fill, InsertRow, UpdateRow and DeleteRow; replacing it through
    ''' SetMainSetting or the DataManip property redirects every later call.
    ''' </summary>
    Private pDataManip As SD.DataManip
    ''' <summary>
    ''' Helper built around this table in the constructor and returned by MyUtil(); the write
    ''' methods store their affected-row count in its LastQueryRowCount.
    ''' </summary>
    Private pMyUtil As SD.ClassManip.MyUtil

#End Region

#Region " Additional Function "

    ''' <summary>
    ''' Typed view of the row currently being written; each write method assigns it from its DataRow
    ''' argument, and the successful paths set it back to Nothing.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_FillCompanyParametersRow
    ''' <summary>
    ''' Starts with the default application settings, so the table can be filled without a
    ''' SetMainSetting call.
    ''' </summary>
    Sub New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        ' The helper receives this instance, so it works against this same table and its IMyUtil
        ' members.
        pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub
    ''' <summary>
    ''' Builds a new DataManip from the given settings and replaces the one made in the constructor;
    ''' only calls made after this use the new connection settings.
    ''' </summary>
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub

    ''' <summary>
    ''' set how we handle the data 
    ''' </summary>
    ''' <param name="_MyUtil">initialise of how we handle the mechanism of this class</param>
    ''' <remarks></remarks>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
        ' Tells the helper which columns of this table hold the creating user, creation time,
        ' updating user and update time; the names must match real column names here.
        Dim TmpFields As New SD.ClassManip.TableStatusFields
        With TmpFields
            .CreateBy = "par_AddUser"
            .CreateByDate = "par_AddDate"
            .UpdateBy = "par_UpdUser"
            .UpdateByDate = "par_UpdDate"
        End With

        ' Assigned as a whole object, so any status fields the helper held before are replaced
        ' rather than merged.
        _MyUtil.StatusFields = TmpFields
    End Sub
    ''' <summary>
    ''' Runs before a proposed value is stored and sets or clears the row's column error, so the row
    ''' can still hold a bad value while reporting HasErrors until it is corrected.
    ''' </summary>
    Private Sub BLParam_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Select Case e.Column.ColumnName

            Case companyColumn.ColumnName
                ' Marks the company column with an error when the proposed value counts as empty;
                ' the second argument to IsStringEmpty is passed as True.
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Company cannot be empty")
                Else
                    ' Setting an empty message clears any earlier error on that column.
                    e.Row.SetColumnError(e.Column, "")
                End If

            ' The plate is only required when the row's RSRGen step sequence is not zero; for
            ' example, with a step value of 3 and a blank plate the error "Truck cannot be empty"
            ' is set, and with a step value of 0 it is cleared.
            Case fk_WhsDelRet_plateColumn.ColumnName
                ' The step value is read from the row as already stored, not from a proposal, so
                ' changing only the step column does not re-check the plate; the check runs again
                ' only when the plate column itself changes.
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) _
                AndAlso SD.Util.MyUtil.IsNumberZero(e.Row(fk_RSRGen_step_seqColumn.ColumnName)) = False Then

                    e.Row.SetColumnError(e.Column, "Truck cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If

        End Select
    End Sub
#End Region

#Region " Derived Function "
    ''' <summary>
    ''' Loads rows into this table from spwm_FillCompanyParameters using TrxID as the current id and
    ''' State as the navigation type; returns True when at least one row came back and False when
    ''' none did or an error was caught.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        Dim Parameter As SD.DataParam
        ' Resolves to the MyUtil() member below, so Clear is called on the pMyUtil helper before
        ' the new load.
        MyUtil.Clear()
        Parameter = pDataManip.CreateParameterManip

        Try
            ' The id is sent as a decimal even though it arrives as a Double, and the navigation
            ' state is sent as its integer value.
            Parameter.AddDataParameter("@intCurrentID", SqlDbType.Decimal, TrxID)
            Parameter.AddDataParameter("@intNavType", SqlDbType.Int, State)

            ' Fills this table itself (Me) through a disconnected fill, so the result shows up
            ' directly in Rows instead of being returned.
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillCompanyParameters", CommandType.StoredProcedure, Parameter.GetParameterColection)
            Parameter.Dispose()
            ' The return value tells callers only whether any row is present; for example, when
            ' the procedure returns no row for the given id and state, the table stays empty and
            ' False is returned.
            If Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Errors are passed to the shared handler and reported as False, so callers can't tell
            ' an error from an empty result.
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends every column of the given row to spwm_InsertCompanyParameters and returns True once
    ''' the procedure has run without an exception, whatever row count it reports.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        ' The cast to the typed row happens before the Try, so a DataRow of another table type
        ' raises to the caller instead of returning False.
        CurrentRow = dr

        Dim Parameter As SD.DataParam = DataManip.CreateParameterManip
        Try

            ' Values are read untyped through Item, so a null column passes through as
            ' DBNull.Value; the parameter names and types must match the procedure, and the same
            ' list is built in UpdateRow, so a new column needs adding in both places.
            Parameter.AddDataParameter("@intCmpSeq", SqlDbType.Int, CurrentRow.Item(fk_Cmp_SeqColumn.ColumnName))
            Parameter.AddDataParameter("@strItemaUdf", SqlDbType.NVarChar, CurrentRow.Item(par_ItemaUdfColumn.ColumnName))
            Parameter.AddDataParameter("@strItemaSdUdf", SqlDbType.NVarChar, CurrentRow.Item(par_ItemaSdUdfColumn.ColumnName))
            Parameter.AddDataParameter("@strDfWaCode", SqlDbType.NVarChar, CurrentRow.Item(fk_df_wa_codeColumn.ColumnName))
            Parameter.AddDataParameter("@strDfBatCode", SqlDbType.NVarChar, CurrentRow.Item(fk_df_bat_codeColumn.ColumnName))
            Parameter.AddDataParameter("@strDfPsCode", SqlDbType.NVarChar, CurrentRow.Item(fk_df_ps_codeColumn.ColumnName))
            Parameter.AddDataParameter("@strDfSoUsername", SqlDbType.NVarChar, CurrentRow.Item(par_DfSOUsernameColumn.ColumnName))
            Parameter.AddDataParameter("@intAllCust", SqlDbType.Int, CurrentRow.Item(par_AllCustColumn.ColumnName))
            Parameter.AddDataParameter("@intAllowSoEditing", SqlDbType.Int, CurrentRow.Item(par_AllowSoEditingColumn.ColumnName))
            Parameter.AddDataParameter("@intItemUOM", SqlDbType.Int, CurrentRow.Item(par_ItemUOMColumn.ColumnName))
            Parameter.AddDataParameter("@strDfOnAccountMOP", SqlDbType.VarChar, CurrentRow.Item(par_dfOnAccountMOPColumn.ColumnName))
            Parameter.AddDataParameter("@strDfCashMOP", SqlDbType.VarChar, CurrentRow.Item(par_dfCashMOPColumn.ColumnName))
            Parameter.AddDataParameter("@strInvRemark", SqlDbType.VarChar, CurrentRow.Item(par_InvRemarkColumn.ColumnName))
            Parameter.AddDataParameter("@intMaxLoggedInDevices", SqlDbType.Int, CurrentRow.Item(par_MaxLoggedInDevicesColumn.ColumnName))
            Parameter.AddDataParameter("@strConWaCode", SqlDbType.NVarChar, CurrentRow.Item(fk_consignment_wa_codeColumn.ColumnName))
            Parameter.AddDataParameter("@intInvTypeId", SqlDbType.Int, CurrentRow.Item(invt_idColumn.ColumnName))
            Parameter.AddDataParameter("@strReqTransferWaCode", SqlDbType.NVarChar, CurrentRow.Item(fk_Reqtransfer_wa_codeColumn.ColumnName))
            Parameter.AddDataParameter("@intPCReasonId", SqlDbType.Int, CurrentRow.Item(re_idColumn.ColumnName))
            Parameter.AddDataParameter("@intPrintPdfCR", SqlDbType.Int, CurrentRow.Item(par_printPdfCRColumn.ColumnName))
            Parameter.AddDataParameter("@intEnableCounterInv", SqlDbType.Int, CurrentRow.Item(par_EnableCounterInvColumn.ColumnName))
            Parameter.AddDataParameter("@strDfCashMOP2", SqlDbType.VarChar, CurrentRow.Item(par_dfCashMOP2Column.ColumnName))
            Parameter.AddDataParameter("@intDefBtPaperWidth", SqlDbType.Int, CurrentRow.Item(par_DefBtPaperWidthColumn.ColumnName))
            Parameter.AddDataParameter("@intPromDiscFreeQty", SqlDbType.Int, CurrentRow.Item(par_promDiscFreeQtyColumn.ColumnName))
            Parameter.AddDataParameter("@intFilterMOPByMachineID", SqlDbType.Int, CurrentRow.Item(par_FilterMOPByMachineIDColumn.ColumnName))
            Parameter.AddDataParameter("@intHideCustomerCreditLimit", SqlDbType.Int, CurrentRow.Item(par_hideCustomerCreditLimitColumn.ColumnName))
            Parameter.AddDataParameter("@strPrinterType", SqlDbType.VarChar, CurrentRow.Item(par_printerTypeColumn.ColumnName))
            ' The printer paper width and, further down, the nearby radius are the only row values
            ' here sent as decimal; the others are int or text types.
            Parameter.AddDataParameter("@numPrinterPaperWidth", SqlDbType.Decimal, CurrentRow.Item(par_printerPaperWidthColumn.ColumnName))
            Parameter.AddDataParameter("@intShowItemListPic", SqlDbType.Int, CurrentRow.Item(par_showItemListPicColumn.ColumnName))
            Parameter.AddDataParameter("@intBarcodeMaxLen", SqlDbType.Int, CurrentRow.Item(par_BarcodeMaxLenColumn.ColumnName))
            Parameter.AddDataParameter("@strDefScanOpt", SqlDbType.VarChar, CurrentRow.Item(par_DefScanOptColumn.ColumnName))
            Parameter.AddDataParameter("@intPrintSerialInv", SqlDbType.Int, CurrentRow.Item(par_printSerialInvColumn.ColumnName))
            Parameter.AddDataParameter("@intChangeCurSO", SqlDbType.Int, CurrentRow.Item(par_ChangeCurSOColumn.ColumnName))
            Parameter.AddDataParameter("@intSoSlsFLStep", SqlDbType.Int, CurrentRow.Item(par_SoSls_fl_step_seqColumn.ColumnName))
            Parameter.AddDataParameter("@intSoCustFLStep", SqlDbType.Int, CurrentRow.Item(par_SoCust_fl_step_seqColumn.ColumnName))
            Parameter.AddDataParameter("@intSalesReturnInvtId", SqlDbType.Int, CurrentRow.Item(fk_salesReturn_invt_idColumn.ColumnName))
            Parameter.AddDataParameter("@intSalesReplaceInvtId", SqlDbType.Int, CurrentRow.Item(fk_salesReplace_invt_idColumn.ColumnName))
            Parameter.AddDataParameter("@intEnableSpecialPromotion", SqlDbType.Int, CurrentRow.Item(par_enableSpecialPromotionColumn.ColumnName))
            Parameter.AddDataParameter("@intShowAltName", SqlDbType.Int, CurrentRow.Item(par_showAltNameColumn.ColumnName))
            Parameter.AddDataParameter("@intForceEnableLocation", SqlDbType.Int, CurrentRow.Item(par_ForceEnableLocationColumn.ColumnName))
            Parameter.AddDataParameter("@intFilterByPosBranch", SqlDbType.Int, CurrentRow.Item(par_FilterByPosBranchColumn.ColumnName))
            Parameter.AddDataParameter("@intApplyPricePromotionByBracketQty", SqlDbType.Int, CurrentRow.Item(par_ApplyPricePromotionByBracketQtyColumn.ColumnName))
            Parameter.AddDataParameter("@intUniqueSessionPC", SqlDbType.Int, CurrentRow.Item(par_uniqueSessionPCColumn.ColumnName))
            Parameter.AddDataParameter("@intBlockCustSO", SqlDbType.Int, CurrentRow.Item(par_blockCustSOColumn.ColumnName))
            Parameter.AddDataParameter("@intInvRetReasonId", SqlDbType.Int, CurrentRow.Item(fk_invRet_re_idColumn.ColumnName))
            Parameter.AddDataParameter("@intPrepareOfflineData", SqlDbType.Int, CurrentRow.Item(par_prepareOfflineDataColumn.ColumnName))
            Parameter.AddDataParameter("@intSalesByInvoiceType", SqlDbType.Int, CurrentRow.Item(par_SalesByInvoiceTypeColumn.ColumnName))
            Parameter.AddDataParameter("@intShelfStockCountTemplateBy", SqlDbType.Int, CurrentRow.Item(par_ShelfStockCountTemplateByColumn.ColumnName))
            Parameter.AddDataParameter("@intOfflineSync", SqlDbType.Int, CurrentRow.Item(par_offlineSyncColumn.ColumnName))
            Parameter.AddDataParameter("@intStatisticsCur", SqlDbType.Int, CurrentRow.Item(par_statisticsCurColumn.ColumnName))
            Parameter.AddDataParameter("@intPrepareOfflineDataUnsettledTrx", SqlDbType.Int, CurrentRow.Item(par_prepareOfflineDataUnsettledTrxColumn.ColumnName))
            Parameter.AddDataParameter("@intItemsSortingOrderBy", SqlDbType.Int, CurrentRow.Item(par_itemsSortingOrderByColumn.ColumnName))
            Parameter.AddDataParameter("@intChangeWSLocalURL", SqlDbType.Int, CurrentRow.Item(par_changeWSLocalURLColumn.ColumnName))
            Parameter.AddDataParameter("@numNearbyRadius", SqlDbType.Decimal, CurrentRow.Item(par_nearbyRadiusColumn.ColumnName))
            Parameter.AddDataParameter("@intStatisticsUOM", SqlDbType.Int, CurrentRow.Item(par_StatisticsUOMColumn.ColumnName))
            Parameter.AddDataParameter("@intWDPrepareAndDeliver", SqlDbType.Int, CurrentRow.Item(par_WDPrepareAndDeliverColumn.ColumnName))
            Parameter.AddDataParameter("@intWDShowItemListPic", SqlDbType.Int, CurrentRow.Item(par_WDShowItemListPicColumn.ColumnName))
            Parameter.AddDataParameter("@intMandRecSignature", SqlDbType.Int, CurrentRow.Item(par_mandRecSignatureColumn.ColumnName))
            ' The step sequence and plate sent here are the same two columns that the
            ' ColumnChanging handler checks against each other.
            Parameter.AddDataParameter("@intRSRGenStepSeq", SqlDbType.Int, CurrentRow.Item(fk_RSRGen_step_seqColumn.ColumnName))
            Parameter.AddDataParameter("@strWhsDelRetPlate", SqlDbType.VarChar, CurrentRow.Item(fk_WhsDelRet_plateColumn.ColumnName))
            Parameter.AddDataParameter("@strCashINVPcCode", SqlDbType.VarChar, CurrentRow.Item(fk_cashINV_pc_codeColumn.ColumnName))

            ' The affected-row count is kept on the helper, where callers can read it after the
            ' call returns.
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_InsertCompanyParameters", Parameter.GetParameterColection)
            Parameter.Dispose()
            CurrentRow = Nothing
            ' Success here does not depend on LastQueryRowCount; only an exception leads to False.
            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends the same column set as InsertRow to spwm_UpdateCompanyParameters and returns True only
    ''' when the procedure reports at least one affected row.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        ' The same cast as in InsertRow, outside the Try, so a row of the wrong type raises to the
        ' caller.
        CurrentRow = dr

        Dim Parameter As SD.DataParam = DataManip.CreateParameterManip
        Try
            ' The company sequence comes first as in InsertRow; the update procedure receives it
            ' together with all the other columns.
            Parameter.AddDataParameter("@intCmpSeq", SqlDbType.Int, CurrentRow.Item(fk_Cmp_SeqColumn.ColumnName))
            Parameter.AddDataParameter("@strItemaUdf", SqlDbType.NVarChar, CurrentRow.Item(par_ItemaUdfColumn.ColumnName))
            Parameter.AddDataParameter("@strItemaSdUdf", SqlDbType.NVarChar, CurrentRow.Item(par_ItemaSdUdfColumn.ColumnName))
            Parameter.AddDataParameter("@strDfWaCode", SqlDbType.NVarChar, CurrentRow.Item(fk_df_wa_codeColumn.ColumnName))
            Parameter.AddDataParameter("@strDfBatCode", SqlDbType.NVarChar, CurrentRow.Item(fk_df_bat_codeColumn.ColumnName))
            Parameter.AddDataParameter("@strDfPsCode", SqlDbType.NVarChar, CurrentRow.Item(fk_df_ps_codeColumn.ColumnName))
            Parameter.AddDataParameter("@strDfSoUsername", SqlDbType.NVarChar, CurrentRow.Item(par_DfSOUsernameColumn.ColumnName))
            Parameter.AddDataParameter("@intAllCust", SqlDbType.Int, CurrentRow.Item(par_AllCustColumn.ColumnName))
            Parameter.AddDataParameter("@intAllowSoEditing", SqlDbType.Int, CurrentRow.Item(par_AllowSoEditingColumn.ColumnName))
            Parameter.AddDataParameter("@intItemUOM", SqlDbType.Int, CurrentRow.Item(par_ItemUOMColumn.ColumnName))
            Parameter.AddDataParameter("@strDfOnAccountMOP", SqlDbType.VarChar, CurrentRow.Item(par_dfOnAccountMOPColumn.ColumnName))
            Parameter.AddDataParameter("@strDfCashMOP", SqlDbType.VarChar, CurrentRow.Item(par_dfCashMOPColumn.ColumnName))
            Parameter.AddDataParameter("@strInvRemark", SqlDbType.VarChar, CurrentRow.Item(par_InvRemarkColumn.ColumnName))
            Parameter.AddDataParameter("@intMaxLoggedInDevices", SqlDbType.Int, CurrentRow.Item(par_MaxLoggedInDevicesColumn.ColumnName))
            Parameter.AddDataParameter("@strConWaCode", SqlDbType.NVarChar, CurrentRow.Item(fk_consignment_wa_codeColumn.ColumnName))
            Parameter.AddDataParameter("@intInvTypeId", SqlDbType.Int, CurrentRow.Item(invt_idColumn.ColumnName))
            Parameter.AddDataParameter("@strReqTransferWaCode", SqlDbType.NVarChar, CurrentRow.Item(fk_Reqtransfer_wa_codeColumn.ColumnName))
            Parameter.AddDataParameter("@intPCReasonId", SqlDbType.Int, CurrentRow.Item(re_idColumn.ColumnName))
            Parameter.AddDataParameter("@intPrintPdfCR", SqlDbType.Int, CurrentRow.Item(par_printPdfCRColumn.ColumnName))
            Parameter.AddDataParameter("@intEnableCounterInv", SqlDbType.Int, CurrentRow.Item(par_EnableCounterInvColumn.ColumnName))
            Parameter.AddDataParameter("@strDfCashMOP2", SqlDbType.VarChar, CurrentRow.Item(par_dfCashMOP2Column.ColumnName))
            Parameter.AddDataParameter("@intDefBtPaperWidth", SqlDbType.Int, CurrentRow.Item(par_DefBtPaperWidthColumn.ColumnName))
            Parameter.AddDataParameter("@intPromDiscFreeQty", SqlDbType.Int, CurrentRow.Item(par_promDiscFreeQtyColumn.ColumnName))
            Parameter.AddDataParameter("@intFilterMOPByMachineID", SqlDbType.Int, CurrentRow.Item(par_FilterMOPByMachineIDColumn.ColumnName))
            Parameter.AddDataParameter("@intHideCustomerCreditLimit", SqlDbType.Int, CurrentRow.Item(par_hideCustomerCreditLimitColumn.ColumnName))
            Parameter.AddDataParameter("@strPrinterType", SqlDbType.VarChar, CurrentRow.Item(par_printerTypeColumn.ColumnName))
            Parameter.AddDataParameter("@numPrinterPaperWidth", SqlDbType.Decimal, CurrentRow.Item(par_printerPaperWidthColumn.ColumnName))
            Parameter.AddDataParameter("@intShowItemListPic", SqlDbType.Int, CurrentRow.Item(par_showItemListPicColumn.ColumnName))
            Parameter.AddDataParameter("@intBarcodeMaxLen", SqlDbType.Int, CurrentRow.Item(par_BarcodeMaxLenColumn.ColumnName))
            Parameter.AddDataParameter("@strDefScanOpt", SqlDbType.VarChar, CurrentRow.Item(par_DefScanOptColumn.ColumnName))
            Parameter.AddDataParameter("@intPrintSerialInv", SqlDbType.Int, CurrentRow.Item(par_printSerialInvColumn.ColumnName))
            Parameter.AddDataParameter("@intChangeCurSO", SqlDbType.Int, CurrentRow.Item(par_ChangeCurSOColumn.ColumnName))
            Parameter.AddDataParameter("@intSoSlsFLStep", SqlDbType.Int, CurrentRow.Item(par_SoSls_fl_step_seqColumn.ColumnName))
            Parameter.AddDataParameter("@intSoCustFLStep", SqlDbType.Int, CurrentRow.Item(par_SoCust_fl_step_seqColumn.ColumnName))
            Parameter.AddDataParameter("@intSalesReturnInvtId", SqlDbType.Int, CurrentRow.Item(fk_salesReturn_invt_idColumn.ColumnName))
            Parameter.AddDataParameter("@intSalesReplaceInvtId", SqlDbType.Int, CurrentRow.Item(fk_salesReplace_invt_idColumn.ColumnName))
            Parameter.AddDataParameter("@intEnableSpecialPromotion", SqlDbType.Int, CurrentRow.Item(par_enableSpecialPromotionColumn.ColumnName))
            Parameter.AddDataParameter("@intShowAltName", SqlDbType.Int, CurrentRow.Item(par_showAltNameColumn.ColumnName))
            Parameter.AddDataParameter("@intForceEnableLocation", SqlDbType.Int, CurrentRow.Item(par_ForceEnableLocationColumn.ColumnName))
            Parameter.AddDataParameter("@intFilterByPosBranch", SqlDbType.Int, CurrentRow.Item(par_FilterByPosBranchColumn.ColumnName))
            Parameter.AddDataParameter("@intApplyPricePromotionByBracketQty", SqlDbType.Int, CurrentRow.Item(par_ApplyPricePromotionByBracketQtyColumn.ColumnName))
            Parameter.AddDataParameter("@intUniqueSessionPC", SqlDbType.Int, CurrentRow.Item(par_uniqueSessionPCColumn.ColumnName))
            Parameter.AddDataParameter("@intBlockCustSO", SqlDbType.Int, CurrentRow.Item(par_blockCustSOColumn.ColumnName))
            Parameter.AddDataParameter("@intInvRetReasonId", SqlDbType.Int, CurrentRow.Item(fk_invRet_re_idColumn.ColumnName))
            Parameter.AddDataParameter("@intPrepareOfflineData", SqlDbType.Int, CurrentRow.Item(par_prepareOfflineDataColumn.ColumnName))
            Parameter.AddDataParameter("@intSalesByInvoiceType", SqlDbType.Int, CurrentRow.Item(par_SalesByInvoiceTypeColumn.ColumnName))
            Parameter.AddDataParameter("@intShelfStockCountTemplateBy", SqlDbType.Int, CurrentRow.Item(par_ShelfStockCountTemplateByColumn.ColumnName))
            Parameter.AddDataParameter("@intOfflineSync", SqlDbType.Int, CurrentRow.Item(par_offlineSyncColumn.ColumnName))
            Parameter.AddDataParameter("@intStatisticsCur", SqlDbType.Int, CurrentRow.Item(par_statisticsCurColumn.ColumnName))
            Parameter.AddDataParameter("@intPrepareOfflineDataUnsettledTrx", SqlDbType.Int, CurrentRow.Item(par_prepareOfflineDataUnsettledTrxColumn.ColumnName))
            Parameter.AddDataParameter("@intItemsSortingOrderBy", SqlDbType.Int, CurrentRow.Item(par_itemsSortingOrderByColumn.ColumnName))
            Parameter.AddDataParameter("@intChangeWSLocalURL", SqlDbType.Int, CurrentRow.Item(par_changeWSLocalURLColumn.ColumnName))
            Parameter.AddDataParameter("@numNearbyRadius", SqlDbType.Decimal, CurrentRow.Item(par_nearbyRadiusColumn.ColumnName))
            Parameter.AddDataParameter("@intStatisticsUOM", SqlDbType.Int, CurrentRow.Item(par_StatisticsUOMColumn.ColumnName))
            Parameter.AddDataParameter("@intWDPrepareAndDeliver", SqlDbType.Int, CurrentRow.Item(par_WDPrepareAndDeliverColumn.ColumnName))
            Parameter.AddDataParameter("@intWDShowItemListPic", SqlDbType.Int, CurrentRow.Item(par_WDShowItemListPicColumn.ColumnName))
            Parameter.AddDataParameter("@intMandRecSignature", SqlDbType.Int, CurrentRow.Item(par_mandRecSignatureColumn.ColumnName))
            Parameter.AddDataParameter("@intRSRGenStepSeq", SqlDbType.Int, CurrentRow.Item(fk_RSRGen_step_seqColumn.ColumnName))
            Parameter.AddDataParameter("@strWhsDelRetPlate", SqlDbType.VarChar, CurrentRow.Item(fk_WhsDelRet_plateColumn.ColumnName))
            Parameter.AddDataParameter("@strCashINVPcCode", SqlDbType.VarChar, CurrentRow.Item(fk_cashINV_pc_codeColumn.ColumnName))

            ' ExecuteSPCommandNonQuery returns the affected-row count, which is stored on the
            ' helper and also decides the return value.
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateCompanyParameters", Parameter.GetParameterColection)
            Parameter.Dispose()
            CurrentRow = Nothing
            ' For example, if no stored row matches the company sequence, the count is 0 and False
            ' is returned even though no exception was raised.
            Return MyUtil.LastQueryRowCount > 0
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Deletes by company sequence alone through spwm_DeleteCompanyParameters; the other columns of
    ''' the row are not sent.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        CurrentRow = dr

        Try
            Dim Parameter As SD.DataParam = pDataManip.CreateParameterManip
            ' Uses the typed fk_Cmp_Seq property rather than Item, so a null sequence raises
            ' inside the Try and ends in False; the value is sent as decimal here, while the
            ' insert and update send it as int.
            Parameter.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, CurrentRow.fk_Cmp_Seq)
            ' The affected-row count is not recorded on the helper here, unlike InsertRow and
            ' UpdateRow.
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_DeleteCompanyParameters", Parameter.GetParameterColection)
            Parameter.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        ' Reached whenever no exception was raised, whether or not a row was actually removed.
        Return True
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IFind.Find
        Return Nothing
    End Function
    ''' <summary>
    ''' Delegates to Find, so both search entry points return the same result.
    ''' </summary>
    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IFind.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Returns the same helper instance every time, so state set on it, such as LastQueryRowCount,
    ''' carries over between calls.
    ''' </summary>
    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' Exposes the shared database helper; InsertRow and UpdateRow reach pDataManip through this
    ''' property, while Fill and DeleteRow use the field directly, so both routes see the same
    ''' object.
    ''' </summary>
    Public Property DataManip As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            ' Replacing the helper here has the same effect as SetMainSetting: every later call
            ' uses the new object.
            pDataManip = value
        End Set
    End Property

#End Region
End Class
