Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillCompanyParametersDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillCompanyParametersRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfk_Cmp_Seq = New Global.System.Data.DataColumn("fk_Cmp_Seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_Cmp_Seq)
            Me.columnpar_ItemaUdf = New Global.System.Data.DataColumn("par_ItemaUdf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_ItemaUdf)
            Me.columnpar_ItemaSdUdf = New Global.System.Data.DataColumn("par_ItemaSdUdf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_ItemaSdUdf)
            Me.columnpar_AddUser = New Global.System.Data.DataColumn("par_AddUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_AddUser)
            Me.columnpar_AddDate = New Global.System.Data.DataColumn("par_AddDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_AddDate)
            Me.columnpar_UpdUser = New Global.System.Data.DataColumn("par_UpdUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_UpdUser)
            Me.columnpar_UpdDate = New Global.System.Data.DataColumn("par_UpdDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_UpdDate)
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnfk_df_wa_code = New Global.System.Data.DataColumn("fk_df_wa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_df_wa_code)
            Me.columnwa_name = New Global.System.Data.DataColumn("wa_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwa_name)
            Me.columnfk_df_bat_code = New Global.System.Data.DataColumn("fk_df_bat_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_df_bat_code)
            Me.columnbat_name = New Global.System.Data.DataColumn("bat_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbat_name)
            Me.columnInvAccCmpSeq = New Global.System.Data.DataColumn("InvAccCmpSeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvAccCmpSeq)
            Me.columnfk_df_ps_code = New Global.System.Data.DataColumn("fk_df_ps_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_df_ps_code)
            Me.columnps_name = New Global.System.Data.DataColumn("ps_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnps_name)
            Me.columnpar_DfSOUsername = New Global.System.Data.DataColumn("par_DfSOUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_DfSOUsername)
            Me.columnpar_AllCust = New Global.System.Data.DataColumn("par_AllCust", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_AllCust)
            Me.columnpar_AllowSoEditing = New Global.System.Data.DataColumn("par_AllowSoEditing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_AllowSoEditing)
            Me.columnpar_ItemUOM = New Global.System.Data.DataColumn("par_ItemUOM", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_ItemUOM)
            Me.columnpar_dfOnAccountMOP = New Global.System.Data.DataColumn("par_dfOnAccountMOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_dfOnAccountMOP)
            Me.columnpar_dfCashMOP = New Global.System.Data.DataColumn("par_dfCashMOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_dfCashMOP)
            Me.columnpar_InvRemark = New Global.System.Data.DataColumn("par_InvRemark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_InvRemark)
            Me.columnpar_MaxLoggedInDevices = New Global.System.Data.DataColumn("par_MaxLoggedInDevices", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_MaxLoggedInDevices)
            Me.columnfk_consignment_wa_code = New Global.System.Data.DataColumn("fk_consignment_wa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_consignment_wa_code)
            Me.columnwa_name_consignment = New Global.System.Data.DataColumn("wa_name_consignment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwa_name_consignment)
            Me.columninvt_id = New Global.System.Data.DataColumn("invt_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvt_id)
            Me.columninvt_name = New Global.System.Data.DataColumn("invt_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvt_name)
            Me.columnfk_Reqtransfer_wa_code = New Global.System.Data.DataColumn("fk_Reqtransfer_wa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_Reqtransfer_wa_code)
            Me.columnwa_name_Reqtransfer = New Global.System.Data.DataColumn("wa_name_Reqtransfer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwa_name_Reqtransfer)
            Me.columnre_id = New Global.System.Data.DataColumn("re_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnre_id)
            Me.columnre_name = New Global.System.Data.DataColumn("re_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnre_name)
            Me.columnpar_printPdfCR = New Global.System.Data.DataColumn("par_printPdfCR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_printPdfCR)
            Me.columnpar_EnableCounterInv = New Global.System.Data.DataColumn("par_EnableCounterInv", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_EnableCounterInv)
            Me.columnExistsCounter = New Global.System.Data.DataColumn("ExistsCounter", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExistsCounter)
            Me.columnpar_dfCashMOP2 = New Global.System.Data.DataColumn("par_dfCashMOP2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_dfCashMOP2)
            Me.columnpar_DefBtPaperWidth = New Global.System.Data.DataColumn("par_DefBtPaperWidth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_DefBtPaperWidth)
            Me.columncp_PDCInReiceipt = New Global.System.Data.DataColumn("cp_PDCInReiceipt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncp_PDCInReiceipt)
            Me.columnpar_promDiscFreeQty = New Global.System.Data.DataColumn("par_promDiscFreeQty", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_promDiscFreeQty)
            Me.columnpar_FilterMOPByMachineID = New Global.System.Data.DataColumn("par_FilterMOPByMachineID", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_FilterMOPByMachineID)
            Me.columnpar_hideCustomerCreditLimit = New Global.System.Data.DataColumn("par_hideCustomerCreditLimit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_hideCustomerCreditLimit)
            Me.columnpar_printerType = New Global.System.Data.DataColumn("par_printerType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_printerType)
            Me.columnpar_printerPaperWidth = New Global.System.Data.DataColumn("par_printerPaperWidth", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_printerPaperWidth)
            Me.columnpar_showItemListPic = New Global.System.Data.DataColumn("par_showItemListPic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_showItemListPic)
            Me.columnpar_BarcodeMaxLen = New Global.System.Data.DataColumn("par_BarcodeMaxLen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BarcodeMaxLen)
            Me.columnpar_DefScanOpt = New Global.System.Data.DataColumn("par_DefScanOpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_DefScanOpt)
            Me.columnpar_printSerialInv = New Global.System.Data.DataColumn("par_printSerialInv", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_printSerialInv)
            Me.columnpar_ChangeCurSO = New Global.System.Data.DataColumn("par_ChangeCurSO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_ChangeCurSO)
            Me.columnpar_SoCust_fl_step_seq = New Global.System.Data.DataColumn("par_SoCust_fl_step_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_SoCust_fl_step_seq)
            Me.columnpar_SoSls_fl_step_seq = New Global.System.Data.DataColumn("par_SoSls_fl_step_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_SoSls_fl_step_seq)
            Me.columnsoCustFLStepDesc = New Global.System.Data.DataColumn("soCustFLStepDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsoCustFLStepDesc)
            Me.columnsoSlsFLStepDesc = New Global.System.Data.DataColumn("soSlsFLStepDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsoSlsFLStepDesc)
            Me.columnfk_salesReturn_invt_id = New Global.System.Data.DataColumn("fk_salesReturn_invt_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_salesReturn_invt_id)
            Me.columnsalesReturn_invt_name = New Global.System.Data.DataColumn("salesReturn_invt_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalesReturn_invt_name)
            Me.columnfk_salesReplace_invt_id = New Global.System.Data.DataColumn("fk_salesReplace_invt_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_salesReplace_invt_id)
            Me.columnsalesReplace_invt_name = New Global.System.Data.DataColumn("salesReplace_invt_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalesReplace_invt_name)
            Me.columnpar_enableSpecialPromotion = New Global.System.Data.DataColumn("par_enableSpecialPromotion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_enableSpecialPromotion)
            Me.columnpar_showAltName = New Global.System.Data.DataColumn("par_showAltName", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_showAltName)
            Me.columnpar_ForceEnableLocation = New Global.System.Data.DataColumn("par_ForceEnableLocation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_ForceEnableLocation)
            Me.columnJCAccCmpSeq = New Global.System.Data.DataColumn("JCAccCmpSeq", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJCAccCmpSeq)
            Me.columnpar_FilterByPosBranch = New Global.System.Data.DataColumn("par_FilterByPosBranch", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_FilterByPosBranch)
            Me.columnpar_ApplyPricePromotionByBracketQty = New Global.System.Data.DataColumn("par_ApplyPricePromotionByBracketQty", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_ApplyPricePromotionByBracketQty)
            Me.columnpar_uniqueSessionPC = New Global.System.Data.DataColumn("par_uniqueSessionPC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_uniqueSessionPC)
            Me.columnpar_blockCustSO = New Global.System.Data.DataColumn("par_blockCustSO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_blockCustSO)
            Me.columnfk_invRet_re_id = New Global.System.Data.DataColumn("fk_invRet_re_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_invRet_re_id)
            Me.columninvRet_re_name = New Global.System.Data.DataColumn("invRet_re_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninvRet_re_name)
            Me.columnpar_prepareOfflineData = New Global.System.Data.DataColumn("par_prepareOfflineData", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_prepareOfflineData)
            Me.columnpar_SalesByInvoiceType = New Global.System.Data.DataColumn("par_SalesByInvoiceType", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_SalesByInvoiceType)
            Me.columnpar_ShelfStockCountTemplateBy = New Global.System.Data.DataColumn("par_ShelfStockCountTemplateBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_ShelfStockCountTemplateBy)
            Me.columnExistsShelfStockCountTemplate = New Global.System.Data.DataColumn("ExistsShelfStockCountTemplate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExistsShelfStockCountTemplate)
            Me.columnpar_offlineSync = New Global.System.Data.DataColumn("par_offlineSync", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_offlineSync)
            Me.columnpar_statisticsCur = New Global.System.Data.DataColumn("par_statisticsCur", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_statisticsCur)
            Me.columnpar_prepareOfflineDataUnsettledTrx = New Global.System.Data.DataColumn("par_prepareOfflineDataUnsettledTrx", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_prepareOfflineDataUnsettledTrx)
            Me.columnpar_itemsSortingOrderBy = New Global.System.Data.DataColumn("par_itemsSortingOrderBy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_itemsSortingOrderBy)
            Me.columnpar_changeWSLocalURL = New Global.System.Data.DataColumn("par_changeWSLocalURL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_changeWSLocalURL)
            Me.columnpar_nearbyRadius = New Global.System.Data.DataColumn("par_nearbyRadius", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_nearbyRadius)
            Me.columnpar_StatisticsUOM = New Global.System.Data.DataColumn("par_StatisticsUOM", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_StatisticsUOM)
            Me.columnpar_WDPrepareAndDeliver = New Global.System.Data.DataColumn("par_WDPrepareAndDeliver", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_WDPrepareAndDeliver)
            Me.columnpar_WDShowItemListPic = New Global.System.Data.DataColumn("par_WDShowItemListPic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_WDShowItemListPic)
            Me.columnpar_mandRecSignature = New Global.System.Data.DataColumn("par_mandRecSignature", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_mandRecSignature)
            Me.columnfk_RSRGen_step_seq = New Global.System.Data.DataColumn("fk_RSRGen_step_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_RSRGen_step_seq)
            Me.columnRSRGenFlStepDesc = New Global.System.Data.DataColumn("RSRGenFlStepDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRSRGenFlStepDesc)
            Me.columnfk_WhsDelRet_plate = New Global.System.Data.DataColumn("fk_WhsDelRet_plate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_WhsDelRet_plate)
            Me.columnfk_cashINV_pc_code = New Global.System.Data.DataColumn("fk_cashINV_pc_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cashINV_pc_code)
            Me.columncashInv_pc_name = New Global.System.Data.DataColumn("cashInv_pc_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncashInv_pc_name)
            Me.columncashInv_pc_ttc = New Global.System.Data.DataColumn("cashInv_pc_ttc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncashInv_pc_ttc)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfk_Cmp_Seq}, false))
            Me.columnfk_Cmp_Seq.AutoIncrement = true
            Me.columnfk_Cmp_Seq.AutoIncrementSeed = -1
            Me.columnfk_Cmp_Seq.AutoIncrementStep = -1
            Me.columnfk_Cmp_Seq.AllowDBNull = false
            Me.columnfk_Cmp_Seq.Unique = true
            Me.columnpar_ItemaUdf.MaxLength = 2147483647
            Me.columnpar_ItemaSdUdf.MaxLength = 2147483647
            Me.columnpar_AddUser.MaxLength = 10
            Me.columnpar_UpdUser.MaxLength = 10
            Me.columncompany.MaxLength = 5
            Me.columnfk_df_wa_code.MaxLength = 3
            Me.columnwa_name.MaxLength = 30
            Me.columnfk_df_bat_code.MaxLength = 8
            Me.columnbat_name.MaxLength = 25
            Me.columnfk_df_ps_code.MaxLength = 3
            Me.columnps_name.MaxLength = 30
            Me.columnpar_DfSOUsername.MaxLength = 10
            Me.columnpar_dfOnAccountMOP.MaxLength = 50
            Me.columnpar_dfCashMOP.MaxLength = 50
            Me.columnpar_InvRemark.MaxLength = 500
            Me.columnfk_consignment_wa_code.MaxLength = 3
            Me.columnwa_name_consignment.MaxLength = 30
            Me.columninvt_name.MaxLength = 30
            Me.columnfk_Reqtransfer_wa_code.MaxLength = 3
            Me.columnwa_name_Reqtransfer.MaxLength = 30
            Me.columnre_name.MaxLength = 30
            Me.columnpar_dfCashMOP2.MaxLength = 50
            Me.columnpar_printerType.MaxLength = 50
            Me.columnpar_DefScanOpt.MaxLength = 10
            Me.columnsoCustFLStepDesc.MaxLength = 100
            Me.columnsoSlsFLStepDesc.MaxLength = 100
            Me.columnsalesReturn_invt_name.MaxLength = 30
            Me.columnsalesReplace_invt_name.MaxLength = 30
            Me.columninvRet_re_name.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_FillCompanyParametersRow() As spwm_FillCompanyParametersRow
            Return CType(Me.NewRow,spwm_FillCompanyParametersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_FillCompanyParametersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_FillCompanyParametersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_FillCompanyParametersRowChanged(Me, New spwm_FillCompanyParametersRowChangeEvent(CType(e.Row,spwm_FillCompanyParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spwm_FillCompanyParametersRowChanging(Me, New spwm_FillCompanyParametersRowChangeEvent(CType(e.Row,spwm_FillCompanyParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spwm_FillCompanyParametersRowDeleted(Me, New spwm_FillCompanyParametersRowChangeEvent(CType(e.Row,spwm_FillCompanyParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spwm_FillCompanyParametersRowDeleting(Me, New spwm_FillCompanyParametersRowChangeEvent(CType(e.Row,spwm_FillCompanyParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_FillCompanyParametersRow(ByVal row As spwm_FillCompanyParametersRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSInitialization = New DSInitialization()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "spwm_FillCompanyParametersDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spwm_getSecPosDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_getSecPosRow)
        
        Private columnfk_cmp_seq As Global.System.Data.DataColumn
        
        Private columnfk_ps_code As Global.System.Data.DataColumn
        
        Private columnsp_active As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getSecPosRowChanging As spwm_getSecPosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getSecPosRowChanged As spwm_getSecPosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getSecPosRowDeleting As spwm_getSecPosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getSecPosRowDeleted As spwm_getSecPosRowChangeEventHandler
        
    End Class
    
End Class
