Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillCompanyParametersDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillCompanyParametersRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_FillCompanyParametersRow( _
                    ByVal par_ItemaUdf As String,  _
                    ByVal par_ItemaSdUdf As String,  _
                    ByVal par_AddUser As String,  _
                    ByVal par_AddDate As Date,  _
                    ByVal par_UpdUser As String,  _
                    ByVal par_UpdDate As Date,  _
                    ByVal company As String,  _
                    ByVal fk_df_wa_code As String,  _
                    ByVal wa_name As String,  _
                    ByVal fk_df_bat_code As String,  _
                    ByVal bat_name As String,  _
                    ByVal InvAccCmpSeq As Integer,  _
                    ByVal fk_df_ps_code As String,  _
                    ByVal ps_name As String,  _
                    ByVal par_DfSOUsername As String,  _
                    ByVal par_AllCust As Boolean,  _
                    ByVal par_AllowSoEditing As Boolean,  _
                    ByVal par_ItemUOM As Integer,  _
                    ByVal par_dfOnAccountMOP As String,  _
                    ByVal par_dfCashMOP As String,  _
                    ByVal par_InvRemark As String,  _
                    ByVal par_MaxLoggedInDevices As Integer,  _
                    ByVal fk_consignment_wa_code As String,  _
                    ByVal wa_name_consignment As String,  _
                    ByVal invt_id As Integer,  _
                    ByVal invt_name As String,  _
                    ByVal fk_Reqtransfer_wa_code As String,  _
                    ByVal wa_name_Reqtransfer As String,  _
                    ByVal re_id As Integer,  _
                    ByVal re_name As String,  _
                    ByVal par_printPdfCR As Boolean,  _
                    ByVal par_EnableCounterInv As Boolean,  _
                    ByVal ExistsCounter As Integer,  _
                    ByVal par_dfCashMOP2 As String,  _
                    ByVal par_DefBtPaperWidth As Integer,  _
                    ByVal cp_PDCInReiceipt As Integer,  _
                    ByVal par_promDiscFreeQty As Boolean,  _
                    ByVal par_FilterMOPByMachineID As Boolean,  _
                    ByVal par_hideCustomerCreditLimit As Boolean,  _
                    ByVal par_printerType As String,  _
                    ByVal par_printerPaperWidth As Decimal,  _
                    ByVal par_showItemListPic As Boolean,  _
                    ByVal par_BarcodeMaxLen As Integer,  _
                    ByVal par_DefScanOpt As String,  _
                    ByVal par_printSerialInv As Boolean,  _
                    ByVal par_ChangeCurSO As Boolean,  _
                    ByVal par_SoCust_fl_step_seq As Integer,  _
                    ByVal par_SoSls_fl_step_seq As Integer,  _
                    ByVal soCustFLStepDesc As String,  _
                    ByVal soSlsFLStepDesc As String,  _
                    ByVal fk_salesReturn_invt_id As Integer,  _
                    ByVal salesReturn_invt_name As String,  _
                    ByVal fk_salesReplace_invt_id As Integer,  _
                    ByVal salesReplace_invt_name As String,  _
                    ByVal par_enableSpecialPromotion As Boolean,  _
                    ByVal par_showAltName As Boolean,  _
                    ByVal par_ForceEnableLocation As Boolean,  _
                    ByVal JCAccCmpSeq As String,  _
                    ByVal par_FilterByPosBranch As Boolean,  _
                    ByVal par_ApplyPricePromotionByBracketQty As Boolean,  _
                    ByVal par_uniqueSessionPC As Boolean,  _
                    ByVal par_blockCustSO As Boolean,  _
                    ByVal fk_invRet_re_id As Integer,  _
                    ByVal invRet_re_name As String,  _
                    ByVal par_prepareOfflineData As Integer,  _
                    ByVal par_SalesByInvoiceType As Boolean,  _
                    ByVal par_ShelfStockCountTemplateBy As Integer,  _
                    ByVal ExistsShelfStockCountTemplate As Integer,  _
                    ByVal par_offlineSync As Integer,  _
                    ByVal par_statisticsCur As Integer,  _
                    ByVal par_prepareOfflineDataUnsettledTrx As Integer,  _
                    ByVal par_itemsSortingOrderBy As Integer,  _
                    ByVal par_changeWSLocalURL As Boolean,  _
                    ByVal par_nearbyRadius As Decimal,  _
                    ByVal par_StatisticsUOM As Integer,  _
                    ByVal par_WDPrepareAndDeliver As Integer,  _
                    ByVal par_WDShowItemListPic As Boolean,  _
                    ByVal par_mandRecSignature As Boolean,  _
                    ByVal fk_RSRGen_step_seq As Integer,  _
                    ByVal RSRGenFlStepDesc As String,  _
                    ByVal fk_WhsDelRet_plate As String,  _
                    ByVal fk_cashINV_pc_code As String,  _
                    ByVal cashInv_pc_name As String,  _
                    ByVal cashInv_pc_ttc As String) As spwm_FillCompanyParametersRow
            Dim rowspwm_FillCompanyParametersRow As spwm_FillCompanyParametersRow = CType(Me.NewRow,spwm_FillCompanyParametersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, par_ItemaUdf, par_ItemaSdUdf, par_AddUser, par_AddDate, par_UpdUser, par_UpdDate, company, fk_df_wa_code, wa_name, fk_df_bat_code, bat_name, InvAccCmpSeq, fk_df_ps_code, ps_name, par_DfSOUsername, par_AllCust, par_AllowSoEditing, par_ItemUOM, par_dfOnAccountMOP, par_dfCashMOP, par_InvRemark, par_MaxLoggedInDevices, fk_consignment_wa_code, wa_name_consignment, invt_id, invt_name, fk_Reqtransfer_wa_code, wa_name_Reqtransfer, re_id, re_name, par_printPdfCR, par_EnableCounterInv, ExistsCounter, par_dfCashMOP2, par_DefBtPaperWidth, cp_PDCInReiceipt, par_promDiscFreeQty, par_FilterMOPByMachineID, par_hideCustomerCreditLimit, par_printerType, par_printerPaperWidth, par_showItemListPic, par_BarcodeMaxLen, par_DefScanOpt, par_printSerialInv, par_ChangeCurSO, par_SoCust_fl_step_seq, par_SoSls_fl_step_seq, soCustFLStepDesc, soSlsFLStepDesc, fk_salesReturn_invt_id, salesReturn_invt_name, fk_salesReplace_invt_id, salesReplace_invt_name, par_enableSpecialPromotion, par_showAltName, par_ForceEnableLocation, JCAccCmpSeq, par_FilterByPosBranch, par_ApplyPricePromotionByBracketQty, par_uniqueSessionPC, par_blockCustSO, fk_invRet_re_id, invRet_re_name, par_prepareOfflineData, par_SalesByInvoiceType, par_ShelfStockCountTemplateBy, ExistsShelfStockCountTemplate, par_offlineSync, par_statisticsCur, par_prepareOfflineDataUnsettledTrx, par_itemsSortingOrderBy, par_changeWSLocalURL, par_nearbyRadius, par_StatisticsUOM, par_WDPrepareAndDeliver, par_WDShowItemListPic, par_mandRecSignature, fk_RSRGen_step_seq, RSRGenFlStepDesc, fk_WhsDelRet_plate, fk_cashINV_pc_code, cashInv_pc_name, cashInv_pc_ttc}
            rowspwm_FillCompanyParametersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_FillCompanyParametersRow)
            Return rowspwm_FillCompanyParametersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_FillCompanyParametersDataTable = CType(MyBase.Clone,spwm_FillCompanyParametersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_FillCompanyParametersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfk_Cmp_Seq = MyBase.Columns("fk_Cmp_Seq")
            Me.columnpar_ItemaUdf = MyBase.Columns("par_ItemaUdf")
            Me.columnpar_ItemaSdUdf = MyBase.Columns("par_ItemaSdUdf")
            Me.columnpar_AddUser = MyBase.Columns("par_AddUser")
            Me.columnpar_AddDate = MyBase.Columns("par_AddDate")
            Me.columnpar_UpdUser = MyBase.Columns("par_UpdUser")
            Me.columnpar_UpdDate = MyBase.Columns("par_UpdDate")
            Me.columncompany = MyBase.Columns("company")
            Me.columnfk_df_wa_code = MyBase.Columns("fk_df_wa_code")
            Me.columnwa_name = MyBase.Columns("wa_name")
            Me.columnfk_df_bat_code = MyBase.Columns("fk_df_bat_code")
            Me.columnbat_name = MyBase.Columns("bat_name")
            Me.columnInvAccCmpSeq = MyBase.Columns("InvAccCmpSeq")
            Me.columnfk_df_ps_code = MyBase.Columns("fk_df_ps_code")
            Me.columnps_name = MyBase.Columns("ps_name")
            Me.columnpar_DfSOUsername = MyBase.Columns("par_DfSOUsername")
            Me.columnpar_AllCust = MyBase.Columns("par_AllCust")
            Me.columnpar_AllowSoEditing = MyBase.Columns("par_AllowSoEditing")
            Me.columnpar_ItemUOM = MyBase.Columns("par_ItemUOM")
            Me.columnpar_dfOnAccountMOP = MyBase.Columns("par_dfOnAccountMOP")
            Me.columnpar_dfCashMOP = MyBase.Columns("par_dfCashMOP")
            Me.columnpar_InvRemark = MyBase.Columns("par_InvRemark")
            Me.columnpar_MaxLoggedInDevices = MyBase.Columns("par_MaxLoggedInDevices")
            Me.columnfk_consignment_wa_code = MyBase.Columns("fk_consignment_wa_code")
            Me.columnwa_name_consignment = MyBase.Columns("wa_name_consignment")
            Me.columninvt_id = MyBase.Columns("invt_id")
            Me.columninvt_name = MyBase.Columns("invt_name")
            Me.columnfk_Reqtransfer_wa_code = MyBase.Columns("fk_Reqtransfer_wa_code")
            Me.columnwa_name_Reqtransfer = MyBase.Columns("wa_name_Reqtransfer")
            Me.columnre_id = MyBase.Columns("re_id")
            Me.columnre_name = MyBase.Columns("re_name")
            Me.columnpar_printPdfCR = MyBase.Columns("par_printPdfCR")
            Me.columnpar_EnableCounterInv = MyBase.Columns("par_EnableCounterInv")
            Me.columnExistsCounter = MyBase.Columns("ExistsCounter")
            Me.columnpar_dfCashMOP2 = MyBase.Columns("par_dfCashMOP2")
            Me.columnpar_DefBtPaperWidth = MyBase.Columns("par_DefBtPaperWidth")
            Me.columncp_PDCInReiceipt = MyBase.Columns("cp_PDCInReiceipt")
            Me.columnpar_promDiscFreeQty = MyBase.Columns("par_promDiscFreeQty")
            Me.columnpar_FilterMOPByMachineID = MyBase.Columns("par_FilterMOPByMachineID")
            Me.columnpar_hideCustomerCreditLimit = MyBase.Columns("par_hideCustomerCreditLimit")
            Me.columnpar_printerType = MyBase.Columns("par_printerType")
            Me.columnpar_printerPaperWidth = MyBase.Columns("par_printerPaperWidth")
            Me.columnpar_showItemListPic = MyBase.Columns("par_showItemListPic")
            Me.columnpar_BarcodeMaxLen = MyBase.Columns("par_BarcodeMaxLen")
            Me.columnpar_DefScanOpt = MyBase.Columns("par_DefScanOpt")
            Me.columnpar_printSerialInv = MyBase.Columns("par_printSerialInv")
            Me.columnpar_ChangeCurSO = MyBase.Columns("par_ChangeCurSO")
            Me.columnpar_SoCust_fl_step_seq = MyBase.Columns("par_SoCust_fl_step_seq")
            Me.columnpar_SoSls_fl_step_seq = MyBase.Columns("par_SoSls_fl_step_seq")
            Me.columnsoCustFLStepDesc = MyBase.Columns("soCustFLStepDesc")
            Me.columnsoSlsFLStepDesc = MyBase.Columns("soSlsFLStepDesc")
            Me.columnfk_salesReturn_invt_id = MyBase.Columns("fk_salesReturn_invt_id")
            Me.columnsalesReturn_invt_name = MyBase.Columns("salesReturn_invt_name")
            Me.columnfk_salesReplace_invt_id = MyBase.Columns("fk_salesReplace_invt_id")
            Me.columnsalesReplace_invt_name = MyBase.Columns("salesReplace_invt_name")
            Me.columnpar_enableSpecialPromotion = MyBase.Columns("par_enableSpecialPromotion")
            Me.columnpar_showAltName = MyBase.Columns("par_showAltName")
            Me.columnpar_ForceEnableLocation = MyBase.Columns("par_ForceEnableLocation")
            Me.columnJCAccCmpSeq = MyBase.Columns("JCAccCmpSeq")
            Me.columnpar_FilterByPosBranch = MyBase.Columns("par_FilterByPosBranch")
            Me.columnpar_ApplyPricePromotionByBracketQty = MyBase.Columns("par_ApplyPricePromotionByBracketQty")
            Me.columnpar_uniqueSessionPC = MyBase.Columns("par_uniqueSessionPC")
            Me.columnpar_blockCustSO = MyBase.Columns("par_blockCustSO")
            Me.columnfk_invRet_re_id = MyBase.Columns("fk_invRet_re_id")
            Me.columninvRet_re_name = MyBase.Columns("invRet_re_name")
            Me.columnpar_prepareOfflineData = MyBase.Columns("par_prepareOfflineData")
            Me.columnpar_SalesByInvoiceType = MyBase.Columns("par_SalesByInvoiceType")
            Me.columnpar_ShelfStockCountTemplateBy = MyBase.Columns("par_ShelfStockCountTemplateBy")
            Me.columnExistsShelfStockCountTemplate = MyBase.Columns("ExistsShelfStockCountTemplate")
            Me.columnpar_offlineSync = MyBase.Columns("par_offlineSync")
            Me.columnpar_statisticsCur = MyBase.Columns("par_statisticsCur")
            Me.columnpar_prepareOfflineDataUnsettledTrx = MyBase.Columns("par_prepareOfflineDataUnsettledTrx")
            Me.columnpar_itemsSortingOrderBy = MyBase.Columns("par_itemsSortingOrderBy")
            Me.columnpar_changeWSLocalURL = MyBase.Columns("par_changeWSLocalURL")
            Me.columnpar_nearbyRadius = MyBase.Columns("par_nearbyRadius")
            Me.columnpar_StatisticsUOM = MyBase.Columns("par_StatisticsUOM")
            Me.columnpar_WDPrepareAndDeliver = MyBase.Columns("par_WDPrepareAndDeliver")
            Me.columnpar_WDShowItemListPic = MyBase.Columns("par_WDShowItemListPic")
            Me.columnpar_mandRecSignature = MyBase.Columns("par_mandRecSignature")
            Me.columnfk_RSRGen_step_seq = MyBase.Columns("fk_RSRGen_step_seq")
            Me.columnRSRGenFlStepDesc = MyBase.Columns("RSRGenFlStepDesc")
            Me.columnfk_WhsDelRet_plate = MyBase.Columns("fk_WhsDelRet_plate")
            Me.columnfk_cashINV_pc_code = MyBase.Columns("fk_cashINV_pc_code")
            Me.columncashInv_pc_name = MyBase.Columns("cashInv_pc_name")
            Me.columncashInv_pc_ttc = MyBase.Columns("cashInv_pc_ttc")
        End Sub
        
    End Class
    
End Class
