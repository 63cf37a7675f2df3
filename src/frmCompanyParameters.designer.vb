Partial Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Control Designer
    'It can be modified using the Control Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim CompanyLabel As System.Windows.Forms.Label
        Dim Par_AllCustLabel As System.Windows.Forms.Label
        Dim Par_dfOnAccountMOPLabel As System.Windows.Forms.Label
        Dim Par_dfCashMOPLabel As System.Windows.Forms.Label
        Dim Par_InvRemarkLabel As System.Windows.Forms.Label
        Dim Par_MaxLoggedInDevicesLabel As System.Windows.Forms.Label
        Dim Wa_name_consignmentLabel As System.Windows.Forms.Label
        Dim Invt_nameLabel As System.Windows.Forms.Label
        Dim wa_name_ReqtransferLabel As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Par_dfCashMOP2Label As System.Windows.Forms.Label
        Dim Par_FilterMOPByMachineIDLabel As System.Windows.Forms.Label
        Dim Par_hideCustomerCreditLimitLabel As System.Windows.Forms.Label
        Dim printerTypeLbl As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Par_showItemListPicLabel As System.Windows.Forms.Label
        Dim Par_BarcodeMaxLenLabel As System.Windows.Forms.Label
        Dim Wa_nameLabel As System.Windows.Forms.Label
        Dim Bat_nameLabel As System.Windows.Forms.Label
        Dim Ps_nameLabel As System.Windows.Forms.Label
        Dim Par_DfSOUsernameLabel As System.Windows.Forms.Label
        Dim Par_AllowSoEditingLabel As System.Windows.Forms.Label
        Dim Par_ItemUOMLabel As System.Windows.Forms.Label
        Dim Par_printPdfCRLabel As System.Windows.Forms.Label
        Dim Par_printSerialInvLabel As System.Windows.Forms.Label
        Dim Par_ChangeCurSOLabel As System.Windows.Forms.Label
        Dim SoCustFLStepDescLabel As System.Windows.Forms.Label
        Dim SoSlsFLStepDescLabel As System.Windows.Forms.Label
        Dim SalesReturn_invt_nameLabel As System.Windows.Forms.Label
        Dim SalesReplace_invt_nameLabel As System.Windows.Forms.Label
        Dim Par_enableSpecialPromotionLabel As System.Windows.Forms.Label
        Dim Par_showAltNameLabel As System.Windows.Forms.Label
        Dim Par_ForceEnableLocationLabel1 As System.Windows.Forms.Label
        Dim Par_uniqueSessionPCLabel As System.Windows.Forms.Label
        Dim Par_blockCustSOLabel As System.Windows.Forms.Label
        Dim InvRet_re_nameLabel As System.Windows.Forms.Label
        Dim Par_prepareOfllineDataLabel As System.Windows.Forms.Label
        Dim Par_SalesByInvoiceTypeLabel As System.Windows.Forms.Label
        Dim Par_ShelfStockCountTemplateByLabel As System.Windows.Forms.Label
        Dim Par_offlineSyncLabel As System.Windows.Forms.Label
        Dim Par_statisticsCurLabel As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Par_prepareOfflineDataUnsettledTrxLabel As System.Windows.Forms.Label
        Dim Par_itemsSortingOrderByLabel As System.Windows.Forms.Label
        Dim Par_changeWSLocalURLLabel As System.Windows.Forms.Label
        Dim Par_nearbyRadiusLabel As System.Windows.Forms.Label
        Dim Par_StatisticsUOMLabel As System.Windows.Forms.Label
        Dim Par_WDPrepareAndDeliverLabel As System.Windows.Forms.Label
        Dim Par_WDShowItemListPicLabel As System.Windows.Forms.Label
        Dim Par_mandRecSignatureLabel As System.Windows.Forms.Label
        Dim RSRGenFlStepDescLabel As System.Windows.Forms.Label
        Dim Fk_WhsDelRet_plateLabel As System.Windows.Forms.Label
        Dim fk_cashINV_pc_codeLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompanyParameters))
        Dim SdFormSecurity1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Me.BLParamBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.SdStatus1 = New SD.SDStatus()
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl()
        Me.CompanyTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_BarcodeMaxLenSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.cboInvScanOption = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblInvScanOption = New DevExpress.XtraEditors.LabelControl()
        Me.Par_ApplyPricePromotionByBracketQtyLabel = New System.Windows.Forms.Label()
        Me.Par_ApplyPricePromotionByBracketQtyCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_FilterByPosBranchLabel = New System.Windows.Forms.Label()
        Me.Par_FilterByPosBranchCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_showAltNameCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SalesReplace_invt_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SalesReturn_invt_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_showItemListPicCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.cboPrinterPaperWidth = New DevExpress.XtraEditors.LookUpEdit()
        Me.cboPrinterType = New DevExpress.XtraEditors.LookUpEdit()
        Me.Par_hideCustomerCreditLimitCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_FilterMOPByMachineIDCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_promDiscFreeQtyLabel = New System.Windows.Forms.Label()
        Me.Par_promDiscFreeQtyCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_EnableCounterInvCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.PhyC_reasonTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.wa_name_ReqtransferTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Invt_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_InvRemarkMemoExEdit = New DevExpress.XtraEditors.MemoExEdit()
        Me.Wa_name_consignmentTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_MaxLoggedInDevicesSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.Par_EnableCounterInvLabel = New System.Windows.Forms.Label()
        Me.Par_dfCashMOP2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_dfOnAccountMOPTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_dfCashMOPTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlProducts = New DevExpress.XtraEditors.PanelControl()
        Me.DualList2 = New MobileAdmin.DualList()
        Me.DualList1 = New MobileAdmin.DualList()
        Me.Par_ShelfStockCountTemplateByLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.DSInitialization = New MobileAdmin.DSInitialization()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbParameters = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlProfiles = New DevExpress.XtraEditors.PanelControl()
        Me.Par_DfSOUsernameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Ps_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Bat_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Wa_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.Par_nearbyRadiusSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.Par_printPdfCRCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlGeneral = New DevExpress.XtraEditors.PanelControl()
        Me.Par_statisticsCurRadioGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.Par_ForceEnableLocationCheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_ItemUOMRadioGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.Par_AllCustLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.tbSellDor = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.Fk_WhsDelRet_plateTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RSRGenFlStepDescTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_WDShowItemListPicCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_WDPrepareAndDeliverLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.Par_mandRecSignatureCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_changeWSLocalURLCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.Par_offlineSyncLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Par_prepareOfflineDataLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.fk_cashINV_pc_codeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_StatisticsUOMLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Par_itemsSortingOrderByLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Par_SalesByInvoiceTypeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.InvRet_re_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_enableSpecialPromotionCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_printSerialInvCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.Par_AllowSoEditingCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Par_blockCustSOCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SoCustFLStepDescTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SoSlsFLStepDescTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Par_ChangeCurSOCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.Par_uniqueSessionPCCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.tbRecMop = New DevExpress.XtraTab.XtraTabPage()
        Me.BLRecMopGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BLRecMopBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLRecMopGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfk_Cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmp_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_cura_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcura_code1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcura_name1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcura_dec = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_ch_account_no = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colch_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_ch_account_auxb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colauxb_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_mod_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colch_aux_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmp_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colmp_RateFL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEditRate = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colmp_RateSL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_ch_account_no_PDCBank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_auxb_code_PDCBank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPDCBankauxb_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPDCBankch_aux_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPDCBankCh_Name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmp_MachineID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEditMachineId = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.tbRetMop = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlRetMOP = New DevExpress.XtraEditors.PanelControl()
        Me.BLRetMopGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BLRetMopBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLRetMopGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRmfk_Cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrm_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRmfk_mod_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRmfk_cura_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRmcura_code1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRmcura_name1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRmcura_dec = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmod_machine_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnlDfMOP = New DevExpress.XtraEditors.PanelControl()
        Me.Spwm_FillCompanyParametersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Spwm_FillCompanyParametersTableAdapter = New MobileAdmin.DSInitializationTableAdapters.spwm_FillCompanyParametersTableAdapter()
        Me.TableAdapterManager = New MobileAdmin.DSInitializationTableAdapters.TableAdapterManager()
        Label2 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CompanyLabel = New System.Windows.Forms.Label()
        Par_AllCustLabel = New System.Windows.Forms.Label()
        Par_dfOnAccountMOPLabel = New System.Windows.Forms.Label()
        Par_dfCashMOPLabel = New System.Windows.Forms.Label()
        Par_InvRemarkLabel = New System.Windows.Forms.Label()
        Par_MaxLoggedInDevicesLabel = New System.Windows.Forms.Label()
        Wa_name_consignmentLabel = New System.Windows.Forms.Label()
        Invt_nameLabel = New System.Windows.Forms.Label()
        wa_name_ReqtransferLabel = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Par_dfCashMOP2Label = New System.Windows.Forms.Label()
        Par_FilterMOPByMachineIDLabel = New System.Windows.Forms.Label()
        Par_hideCustomerCreditLimitLabel = New System.Windows.Forms.Label()
        printerTypeLbl = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Par_showItemListPicLabel = New System.Windows.Forms.Label()
        Par_BarcodeMaxLenLabel = New System.Windows.Forms.Label()
        Wa_nameLabel = New System.Windows.Forms.Label()
        Bat_nameLabel = New System.Windows.Forms.Label()
        Ps_nameLabel = New System.Windows.Forms.Label()
        Par_DfSOUsernameLabel = New System.Windows.Forms.Label()
        Par_AllowSoEditingLabel = New System.Windows.Forms.Label()
        Par_ItemUOMLabel = New System.Windows.Forms.Label()
        Par_printPdfCRLabel = New System.Windows.Forms.Label()
        Par_printSerialInvLabel = New System.Windows.Forms.Label()
        Par_ChangeCurSOLabel = New System.Windows.Forms.Label()
        SoCustFLStepDescLabel = New System.Windows.Forms.Label()
        SoSlsFLStepDescLabel = New System.Windows.Forms.Label()
        SalesReturn_invt_nameLabel = New System.Windows.Forms.Label()
        SalesReplace_invt_nameLabel = New System.Windows.Forms.Label()
        Par_enableSpecialPromotionLabel = New System.Windows.Forms.Label()
        Par_showAltNameLabel = New System.Windows.Forms.Label()
        Par_ForceEnableLocationLabel1 = New System.Windows.Forms.Label()
        Par_uniqueSessionPCLabel = New System.Windows.Forms.Label()
        Par_blockCustSOLabel = New System.Windows.Forms.Label()
        InvRet_re_nameLabel = New System.Windows.Forms.Label()
        Par_prepareOfllineDataLabel = New System.Windows.Forms.Label()
        Par_SalesByInvoiceTypeLabel = New System.Windows.Forms.Label()
        Par_ShelfStockCountTemplateByLabel = New System.Windows.Forms.Label()
        Par_offlineSyncLabel = New System.Windows.Forms.Label()
        Par_statisticsCurLabel = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Par_prepareOfflineDataUnsettledTrxLabel = New System.Windows.Forms.Label()
        Par_itemsSortingOrderByLabel = New System.Windows.Forms.Label()
        Par_changeWSLocalURLLabel = New System.Windows.Forms.Label()
        Par_nearbyRadiusLabel = New System.Windows.Forms.Label()
        Par_StatisticsUOMLabel = New System.Windows.Forms.Label()
        Par_WDPrepareAndDeliverLabel = New System.Windows.Forms.Label()
        Par_WDShowItemListPicLabel = New System.Windows.Forms.Label()
        Par_mandRecSignatureLabel = New System.Windows.Forms.Label()
        RSRGenFlStepDescLabel = New System.Windows.Forms.Label()
        Fk_WhsDelRet_plateLabel = New System.Windows.Forms.Label()
        fk_cashINV_pc_codeLabel = New System.Windows.Forms.Label()
        CType(Me.BLParamBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.CompanyTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_BarcodeMaxLenSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvScanOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_ApplyPricePromotionByBracketQtyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_FilterByPosBranchCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_showAltNameCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalesReplace_invt_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalesReturn_invt_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_showItemListPicCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrinterPaperWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrinterType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_hideCustomerCreditLimitCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_FilterMOPByMachineIDCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_promDiscFreeQtyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_EnableCounterInvCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhyC_reasonTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wa_name_ReqtransferTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Invt_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_InvRemarkMemoExEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wa_name_consignmentTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_MaxLoggedInDevicesSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_dfCashMOP2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_dfOnAccountMOPTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_dfCashMOPTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProducts.SuspendLayout()
        CType(Me.Par_ShelfStockCountTemplateByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbParameters.SuspendLayout()
        CType(Me.pnlProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProfiles.SuspendLayout()
        CType(Me.Par_DfSOUsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ps_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bat_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wa_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.Par_nearbyRadiusSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_printPdfCRCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGeneral.SuspendLayout()
        CType(Me.Par_statisticsCurRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_ForceEnableLocationCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_ItemUOMRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_AllCustLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSellDor.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.Fk_WhsDelRet_plateTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RSRGenFlStepDescTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_WDShowItemListPicCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_WDPrepareAndDeliverLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.Par_mandRecSignatureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_changeWSLocalURLCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.Par_offlineSyncLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_prepareOfflineDataLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.fk_cashINV_pc_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_StatisticsUOMLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_itemsSortingOrderByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_SalesByInvoiceTypeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvRet_re_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_enableSpecialPromotionCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_printSerialInvCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.Par_AllowSoEditingCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_blockCustSOCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoCustFLStepDescTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SoSlsFLStepDescTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Par_ChangeCurSOCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.Par_uniqueSessionPCCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.tbRecMop.SuspendLayout()
        CType(Me.BLRecMopGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRecMopBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRecMopGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditMachineId, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbRetMop.SuspendLayout()
        CType(Me.pnlRetMOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRetMOP.SuspendLayout()
        CType(Me.BLRetMopGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRetMopBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRetMopGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlDfMOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDfMOP.SuspendLayout()
        CType(Me.Spwm_FillCompanyParametersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        resources.ApplyResources(Label2, "Label2")
        Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
        '
        'CompanyLabel
        '
        resources.ApplyResources(CompanyLabel, "CompanyLabel")
        CompanyLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        CompanyLabel.Name = "CompanyLabel"
        '
        'Par_AllCustLabel
        '
        resources.ApplyResources(Par_AllCustLabel, "Par_AllCustLabel")
        Par_AllCustLabel.Name = "Par_AllCustLabel"
        '
        'Par_dfOnAccountMOPLabel
        '
        resources.ApplyResources(Par_dfOnAccountMOPLabel, "Par_dfOnAccountMOPLabel")
        Par_dfOnAccountMOPLabel.Name = "Par_dfOnAccountMOPLabel"
        '
        'Par_dfCashMOPLabel
        '
        resources.ApplyResources(Par_dfCashMOPLabel, "Par_dfCashMOPLabel")
        Par_dfCashMOPLabel.Name = "Par_dfCashMOPLabel"
        '
        'Par_InvRemarkLabel
        '
        resources.ApplyResources(Par_InvRemarkLabel, "Par_InvRemarkLabel")
        Par_InvRemarkLabel.Name = "Par_InvRemarkLabel"
        '
        'Par_MaxLoggedInDevicesLabel
        '
        resources.ApplyResources(Par_MaxLoggedInDevicesLabel, "Par_MaxLoggedInDevicesLabel")
        Par_MaxLoggedInDevicesLabel.Name = "Par_MaxLoggedInDevicesLabel"
        '
        'Wa_name_consignmentLabel
        '
        resources.ApplyResources(Wa_name_consignmentLabel, "Wa_name_consignmentLabel")
        Wa_name_consignmentLabel.Name = "Wa_name_consignmentLabel"
        '
        'Invt_nameLabel
        '
        resources.ApplyResources(Invt_nameLabel, "Invt_nameLabel")
        Invt_nameLabel.Name = "Invt_nameLabel"
        '
        'wa_name_ReqtransferLabel
        '
        resources.ApplyResources(wa_name_ReqtransferLabel, "wa_name_ReqtransferLabel")
        wa_name_ReqtransferLabel.Name = "wa_name_ReqtransferLabel"
        '
        'Label3
        '
        resources.ApplyResources(Label3, "Label3")
        Label3.Name = "Label3"
        '
        'Par_dfCashMOP2Label
        '
        resources.ApplyResources(Par_dfCashMOP2Label, "Par_dfCashMOP2Label")
        Par_dfCashMOP2Label.Name = "Par_dfCashMOP2Label"
        '
        'Par_FilterMOPByMachineIDLabel
        '
        resources.ApplyResources(Par_FilterMOPByMachineIDLabel, "Par_FilterMOPByMachineIDLabel")
        Par_FilterMOPByMachineIDLabel.Name = "Par_FilterMOPByMachineIDLabel"
        '
        'Par_hideCustomerCreditLimitLabel
        '
        resources.ApplyResources(Par_hideCustomerCreditLimitLabel, "Par_hideCustomerCreditLimitLabel")
        Par_hideCustomerCreditLimitLabel.Name = "Par_hideCustomerCreditLimitLabel"
        '
        'printerTypeLbl
        '
        resources.ApplyResources(printerTypeLbl, "printerTypeLbl")
        printerTypeLbl.Name = "printerTypeLbl"
        '
        'Label5
        '
        resources.ApplyResources(Label5, "Label5")
        Label5.Name = "Label5"
        '
        'Par_showItemListPicLabel
        '
        resources.ApplyResources(Par_showItemListPicLabel, "Par_showItemListPicLabel")
        Par_showItemListPicLabel.Name = "Par_showItemListPicLabel"
        '
        'Par_BarcodeMaxLenLabel
        '
        resources.ApplyResources(Par_BarcodeMaxLenLabel, "Par_BarcodeMaxLenLabel")
        Par_BarcodeMaxLenLabel.Name = "Par_BarcodeMaxLenLabel"
        '
        'Wa_nameLabel
        '
        resources.ApplyResources(Wa_nameLabel, "Wa_nameLabel")
        Wa_nameLabel.Name = "Wa_nameLabel"
        '
        'Bat_nameLabel
        '
        resources.ApplyResources(Bat_nameLabel, "Bat_nameLabel")
        Bat_nameLabel.Name = "Bat_nameLabel"
        '
        'Ps_nameLabel
        '
        resources.ApplyResources(Ps_nameLabel, "Ps_nameLabel")
        Ps_nameLabel.Name = "Ps_nameLabel"
        '
        'Par_DfSOUsernameLabel
        '
        resources.ApplyResources(Par_DfSOUsernameLabel, "Par_DfSOUsernameLabel")
        Par_DfSOUsernameLabel.Name = "Par_DfSOUsernameLabel"
        '
        'Par_AllowSoEditingLabel
        '
        resources.ApplyResources(Par_AllowSoEditingLabel, "Par_AllowSoEditingLabel")
        Par_AllowSoEditingLabel.Name = "Par_AllowSoEditingLabel"
        '
        'Par_ItemUOMLabel
        '
        resources.ApplyResources(Par_ItemUOMLabel, "Par_ItemUOMLabel")
        Par_ItemUOMLabel.Name = "Par_ItemUOMLabel"
        '
        'Par_printPdfCRLabel
        '
        resources.ApplyResources(Par_printPdfCRLabel, "Par_printPdfCRLabel")
        Par_printPdfCRLabel.Name = "Par_printPdfCRLabel"
        '
        'Par_printSerialInvLabel
        '
        resources.ApplyResources(Par_printSerialInvLabel, "Par_printSerialInvLabel")
        Par_printSerialInvLabel.Name = "Par_printSerialInvLabel"
        '
        'Par_ChangeCurSOLabel
        '
        resources.ApplyResources(Par_ChangeCurSOLabel, "Par_ChangeCurSOLabel")
        Par_ChangeCurSOLabel.Name = "Par_ChangeCurSOLabel"
        '
        'SoCustFLStepDescLabel
        '
        resources.ApplyResources(SoCustFLStepDescLabel, "SoCustFLStepDescLabel")
        SoCustFLStepDescLabel.Name = "SoCustFLStepDescLabel"
        '
        'SoSlsFLStepDescLabel
        '
        resources.ApplyResources(SoSlsFLStepDescLabel, "SoSlsFLStepDescLabel")
        SoSlsFLStepDescLabel.Name = "SoSlsFLStepDescLabel"
        '
        'SalesReturn_invt_nameLabel
        '
        resources.ApplyResources(SalesReturn_invt_nameLabel, "SalesReturn_invt_nameLabel")
        SalesReturn_invt_nameLabel.Name = "SalesReturn_invt_nameLabel"
        '
        'SalesReplace_invt_nameLabel
        '
        resources.ApplyResources(SalesReplace_invt_nameLabel, "SalesReplace_invt_nameLabel")
        SalesReplace_invt_nameLabel.Name = "SalesReplace_invt_nameLabel"
        '
        'Par_enableSpecialPromotionLabel
        '
        resources.ApplyResources(Par_enableSpecialPromotionLabel, "Par_enableSpecialPromotionLabel")
        Par_enableSpecialPromotionLabel.Name = "Par_enableSpecialPromotionLabel"
        '
        'Par_showAltNameLabel
        '
        resources.ApplyResources(Par_showAltNameLabel, "Par_showAltNameLabel")
        Par_showAltNameLabel.Name = "Par_showAltNameLabel"
        '
        'Par_ForceEnableLocationLabel1
        '
        resources.ApplyResources(Par_ForceEnableLocationLabel1, "Par_ForceEnableLocationLabel1")
        Par_ForceEnableLocationLabel1.Name = "Par_ForceEnableLocationLabel1"
        '
        'Par_uniqueSessionPCLabel
        '
        resources.ApplyResources(Par_uniqueSessionPCLabel, "Par_uniqueSessionPCLabel")
        Par_uniqueSessionPCLabel.Name = "Par_uniqueSessionPCLabel"
        '
        'Par_blockCustSOLabel
        '
        resources.ApplyResources(Par_blockCustSOLabel, "Par_blockCustSOLabel")
        Par_blockCustSOLabel.Name = "Par_blockCustSOLabel"
        '
        'InvRet_re_nameLabel
        '
        resources.ApplyResources(InvRet_re_nameLabel, "InvRet_re_nameLabel")
        InvRet_re_nameLabel.Name = "InvRet_re_nameLabel"
        '
        'Par_prepareOfllineDataLabel
        '
        resources.ApplyResources(Par_prepareOfllineDataLabel, "Par_prepareOfllineDataLabel")
        Par_prepareOfllineDataLabel.Name = "Par_prepareOfllineDataLabel"
        '
        'Par_SalesByInvoiceTypeLabel
        '
        resources.ApplyResources(Par_SalesByInvoiceTypeLabel, "Par_SalesByInvoiceTypeLabel")
        Par_SalesByInvoiceTypeLabel.Name = "Par_SalesByInvoiceTypeLabel"
        '
        'Par_ShelfStockCountTemplateByLabel
        '
        resources.ApplyResources(Par_ShelfStockCountTemplateByLabel, "Par_ShelfStockCountTemplateByLabel")
        Par_ShelfStockCountTemplateByLabel.Name = "Par_ShelfStockCountTemplateByLabel"
        '
        'Par_offlineSyncLabel
        '
        resources.ApplyResources(Par_offlineSyncLabel, "Par_offlineSyncLabel")
        Par_offlineSyncLabel.Name = "Par_offlineSyncLabel"
        '
        'Par_statisticsCurLabel
        '
        resources.ApplyResources(Par_statisticsCurLabel, "Par_statisticsCurLabel")
        Par_statisticsCurLabel.Name = "Par_statisticsCurLabel"
        '
        'Label4
        '
        resources.ApplyResources(Label4, "Label4")
        Label4.Name = "Label4"
        '
        'Par_prepareOfflineDataUnsettledTrxLabel
        '
        resources.ApplyResources(Par_prepareOfflineDataUnsettledTrxLabel, "Par_prepareOfflineDataUnsettledTrxLabel")
        Par_prepareOfflineDataUnsettledTrxLabel.Name = "Par_prepareOfflineDataUnsettledTrxLabel"
        '
        'Par_itemsSortingOrderByLabel
        '
        resources.ApplyResources(Par_itemsSortingOrderByLabel, "Par_itemsSortingOrderByLabel")
        Par_itemsSortingOrderByLabel.Name = "Par_itemsSortingOrderByLabel"
        '
        'Par_changeWSLocalURLLabel
        '
        resources.ApplyResources(Par_changeWSLocalURLLabel, "Par_changeWSLocalURLLabel")
        Par_changeWSLocalURLLabel.Name = "Par_changeWSLocalURLLabel"
        '
        'Par_nearbyRadiusLabel
        '
        resources.ApplyResources(Par_nearbyRadiusLabel, "Par_nearbyRadiusLabel")
        Par_nearbyRadiusLabel.Name = "Par_nearbyRadiusLabel"
        '
        'Par_StatisticsUOMLabel
        '
        resources.ApplyResources(Par_StatisticsUOMLabel, "Par_StatisticsUOMLabel")
        Par_StatisticsUOMLabel.Name = "Par_StatisticsUOMLabel"
        '
        'Par_WDPrepareAndDeliverLabel
        '
        resources.ApplyResources(Par_WDPrepareAndDeliverLabel, "Par_WDPrepareAndDeliverLabel")
        Par_WDPrepareAndDeliverLabel.Name = "Par_WDPrepareAndDeliverLabel"
        '
        'Par_WDShowItemListPicLabel
        '
        resources.ApplyResources(Par_WDShowItemListPicLabel, "Par_WDShowItemListPicLabel")
        Par_WDShowItemListPicLabel.Name = "Par_WDShowItemListPicLabel"
        '
        'Par_mandRecSignatureLabel
        '
        resources.ApplyResources(Par_mandRecSignatureLabel, "Par_mandRecSignatureLabel")
        Par_mandRecSignatureLabel.Name = "Par_mandRecSignatureLabel"
        '
        'RSRGenFlStepDescLabel
        '
        resources.ApplyResources(RSRGenFlStepDescLabel, "RSRGenFlStepDescLabel")
        RSRGenFlStepDescLabel.Name = "RSRGenFlStepDescLabel"
        '
        'Fk_WhsDelRet_plateLabel
        '
        resources.ApplyResources(Fk_WhsDelRet_plateLabel, "Fk_WhsDelRet_plateLabel")
        Fk_WhsDelRet_plateLabel.Name = "Fk_WhsDelRet_plateLabel"
        '
        'fk_cashINV_pc_codeLabel
        '
        resources.ApplyResources(fk_cashINV_pc_codeLabel, "fk_cashINV_pc_codeLabel")
        fk_cashINV_pc_codeLabel.Name = "fk_cashINV_pc_codeLabel"
        '
        'BLParamBindingSource
        '
        Me.BLParamBindingSource.DataSource = GetType(MobileAdmin.BLCompanyParameters)
        '
        'SdNavigatorBar1
        '
        resources.ApplyResources(Me.SdNavigatorBar1, "SdNavigatorBar1")
        SdFormSecurity1.AllowAdd = False
        SdFormSecurity1.AllowDelete = False
        SdFormSecurity1.AllowEdit = False
        SdFormSecurity1.AllowPrint = False
        SdFormSecurity1.AllowView = False
        SdFormSecurity1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = SdFormSecurity1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2014, 2, 5, 15, 45, 38, 0)
        resources.ApplyResources(Me.SdStatus1, "SdStatus1")
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2014, 2, 5, 15, 45, 38, 0)
        Me.SdStatus1.Name = "SdStatus1"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLParamBindingSource
        '
        'pnlHeader
        '
        resources.ApplyResources(Me.pnlHeader, "pnlHeader")
        Me.pnlHeader.Controls.Add(CompanyLabel)
        Me.pnlHeader.Controls.Add(Me.CompanyTextEdit)
        Me.pnlHeader.Name = "pnlHeader"
        '
        'CompanyTextEdit
        '
        Me.CompanyTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "company", True))
        resources.ApplyResources(Me.CompanyTextEdit, "CompanyTextEdit")
        Me.CompanyTextEdit.Name = "CompanyTextEdit"
        '
        'Par_BarcodeMaxLenSpinEdit
        '
        Me.Par_BarcodeMaxLenSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_BarcodeMaxLen", True))
        resources.ApplyResources(Me.Par_BarcodeMaxLenSpinEdit, "Par_BarcodeMaxLenSpinEdit")
        Me.Par_BarcodeMaxLenSpinEdit.Name = "Par_BarcodeMaxLenSpinEdit"
        Me.Par_BarcodeMaxLenSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Par_BarcodeMaxLenSpinEdit.Properties.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'cboInvScanOption
        '
        Me.cboInvScanOption.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_DefScanOpt", True))
        resources.ApplyResources(Me.cboInvScanOption, "cboInvScanOption")
        Me.cboInvScanOption.Name = "cboInvScanOption"
        Me.cboInvScanOption.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboInvScanOption.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboInvScanOption.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboInvScanOption.Properties.Columns"), resources.GetString("cboInvScanOption.Properties.Columns1"), CType(resources.GetObject("cboInvScanOption.Properties.Columns2"), Integer), CType(resources.GetObject("cboInvScanOption.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("cboInvScanOption.Properties.Columns4"), CType(resources.GetObject("cboInvScanOption.Properties.Columns5"), Boolean), CType(resources.GetObject("cboInvScanOption.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboInvScanOption.Properties.Columns7"), resources.GetString("cboInvScanOption.Properties.Columns8"))})
        Me.cboInvScanOption.Properties.DisplayMember = "Description"
        Me.cboInvScanOption.Properties.DropDownRows = 3
        Me.cboInvScanOption.Properties.ShowFooter = False
        Me.cboInvScanOption.Properties.ShowHeader = False
        Me.cboInvScanOption.Properties.ValueMember = "Code"
        '
        'lblInvScanOption
        '
        resources.ApplyResources(Me.lblInvScanOption, "lblInvScanOption")
        Me.lblInvScanOption.Name = "lblInvScanOption"
        '
        'Par_ApplyPricePromotionByBracketQtyLabel
        '
        resources.ApplyResources(Me.Par_ApplyPricePromotionByBracketQtyLabel, "Par_ApplyPricePromotionByBracketQtyLabel")
        Me.Par_ApplyPricePromotionByBracketQtyLabel.Name = "Par_ApplyPricePromotionByBracketQtyLabel"
        '
        'Par_ApplyPricePromotionByBracketQtyCheckEdit
        '
        Me.Par_ApplyPricePromotionByBracketQtyCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_ApplyPricePromotionByBracketQty", True))
        resources.ApplyResources(Me.Par_ApplyPricePromotionByBracketQtyCheckEdit, "Par_ApplyPricePromotionByBracketQtyCheckEdit")
        Me.Par_ApplyPricePromotionByBracketQtyCheckEdit.Name = "Par_ApplyPricePromotionByBracketQtyCheckEdit"
        Me.Par_ApplyPricePromotionByBracketQtyCheckEdit.Properties.Caption = resources.GetString("Par_ApplyPricePromotionByBracketQtyCheckEdit.Properties.Caption")
        '
        'Par_FilterByPosBranchLabel
        '
        resources.ApplyResources(Me.Par_FilterByPosBranchLabel, "Par_FilterByPosBranchLabel")
        Me.Par_FilterByPosBranchLabel.Name = "Par_FilterByPosBranchLabel"
        '
        'Par_FilterByPosBranchCheckEdit
        '
        Me.Par_FilterByPosBranchCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_FilterByPosBranch", True))
        resources.ApplyResources(Me.Par_FilterByPosBranchCheckEdit, "Par_FilterByPosBranchCheckEdit")
        Me.Par_FilterByPosBranchCheckEdit.Name = "Par_FilterByPosBranchCheckEdit"
        Me.Par_FilterByPosBranchCheckEdit.Properties.Caption = resources.GetString("Par_FilterByPosBranchCheckEdit.Properties.Caption")
        '
        'Par_showAltNameCheckEdit
        '
        Me.Par_showAltNameCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_showAltName", True))
        resources.ApplyResources(Me.Par_showAltNameCheckEdit, "Par_showAltNameCheckEdit")
        Me.Par_showAltNameCheckEdit.Name = "Par_showAltNameCheckEdit"
        Me.Par_showAltNameCheckEdit.Properties.Caption = resources.GetString("Par_showAltNameCheckEdit.Properties.Caption")
        '
        'SalesReplace_invt_nameTextEdit
        '
        Me.SalesReplace_invt_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "salesReplace_invt_name", True))
        resources.ApplyResources(Me.SalesReplace_invt_nameTextEdit, "SalesReplace_invt_nameTextEdit")
        Me.SalesReplace_invt_nameTextEdit.Name = "SalesReplace_invt_nameTextEdit"
        '
        'SalesReturn_invt_nameTextEdit
        '
        Me.SalesReturn_invt_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "salesReturn_invt_name", True))
        resources.ApplyResources(Me.SalesReturn_invt_nameTextEdit, "SalesReturn_invt_nameTextEdit")
        Me.SalesReturn_invt_nameTextEdit.Name = "SalesReturn_invt_nameTextEdit"
        '
        'Par_showItemListPicCheckEdit
        '
        Me.Par_showItemListPicCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_showItemListPic", True))
        resources.ApplyResources(Me.Par_showItemListPicCheckEdit, "Par_showItemListPicCheckEdit")
        Me.Par_showItemListPicCheckEdit.Name = "Par_showItemListPicCheckEdit"
        Me.Par_showItemListPicCheckEdit.Properties.Caption = resources.GetString("Par_showItemListPicCheckEdit.Properties.Caption")
        '
        'cboPrinterPaperWidth
        '
        Me.cboPrinterPaperWidth.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_printerPaperWidth", True))
        resources.ApplyResources(Me.cboPrinterPaperWidth, "cboPrinterPaperWidth")
        Me.cboPrinterPaperWidth.Name = "cboPrinterPaperWidth"
        Me.cboPrinterPaperWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboPrinterPaperWidth.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboPrinterPaperWidth.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboPrinterPaperWidth.Properties.Columns"), resources.GetString("cboPrinterPaperWidth.Properties.Columns1"), CType(resources.GetObject("cboPrinterPaperWidth.Properties.Columns2"), Integer), CType(resources.GetObject("cboPrinterPaperWidth.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("cboPrinterPaperWidth.Properties.Columns4"), CType(resources.GetObject("cboPrinterPaperWidth.Properties.Columns5"), Boolean), CType(resources.GetObject("cboPrinterPaperWidth.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboPrinterPaperWidth.Properties.Columns7"), resources.GetString("cboPrinterPaperWidth.Properties.Columns8"))})
        Me.cboPrinterPaperWidth.Properties.DropDownRows = 3
        Me.cboPrinterPaperWidth.Properties.ShowFooter = False
        Me.cboPrinterPaperWidth.Properties.ShowHeader = False
        '
        'cboPrinterType
        '
        Me.cboPrinterType.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_printerType", True))
        resources.ApplyResources(Me.cboPrinterType, "cboPrinterType")
        Me.cboPrinterType.Name = "cboPrinterType"
        Me.cboPrinterType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("cboPrinterType.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboPrinterType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboPrinterType.Properties.Columns"), resources.GetString("cboPrinterType.Properties.Columns1"), CType(resources.GetObject("cboPrinterType.Properties.Columns2"), Integer), CType(resources.GetObject("cboPrinterType.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("cboPrinterType.Properties.Columns4"), CType(resources.GetObject("cboPrinterType.Properties.Columns5"), Boolean), CType(resources.GetObject("cboPrinterType.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("cboPrinterType.Properties.Columns7"), resources.GetString("cboPrinterType.Properties.Columns8"))})
        Me.cboPrinterType.Properties.DropDownRows = 3
        Me.cboPrinterType.Properties.ShowFooter = False
        Me.cboPrinterType.Properties.ShowHeader = False
        '
        'Par_hideCustomerCreditLimitCheckEdit
        '
        Me.Par_hideCustomerCreditLimitCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_hideCustomerCreditLimit", True))
        resources.ApplyResources(Me.Par_hideCustomerCreditLimitCheckEdit, "Par_hideCustomerCreditLimitCheckEdit")
        Me.Par_hideCustomerCreditLimitCheckEdit.Name = "Par_hideCustomerCreditLimitCheckEdit"
        Me.Par_hideCustomerCreditLimitCheckEdit.Properties.Caption = resources.GetString("Par_hideCustomerCreditLimitCheckEdit.Properties.Caption")
        '
        'Par_FilterMOPByMachineIDCheckEdit
        '
        Me.Par_FilterMOPByMachineIDCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_FilterMOPByMachineID", True))
        resources.ApplyResources(Me.Par_FilterMOPByMachineIDCheckEdit, "Par_FilterMOPByMachineIDCheckEdit")
        Me.Par_FilterMOPByMachineIDCheckEdit.Name = "Par_FilterMOPByMachineIDCheckEdit"
        Me.Par_FilterMOPByMachineIDCheckEdit.Properties.Caption = resources.GetString("Par_FilterMOPByMachineIDCheckEdit.Properties.Caption")
        '
        'Par_promDiscFreeQtyLabel
        '
        resources.ApplyResources(Me.Par_promDiscFreeQtyLabel, "Par_promDiscFreeQtyLabel")
        Me.Par_promDiscFreeQtyLabel.Name = "Par_promDiscFreeQtyLabel"
        '
        'Par_promDiscFreeQtyCheckEdit
        '
        Me.Par_promDiscFreeQtyCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_promDiscFreeQty", True))
        resources.ApplyResources(Me.Par_promDiscFreeQtyCheckEdit, "Par_promDiscFreeQtyCheckEdit")
        Me.Par_promDiscFreeQtyCheckEdit.Name = "Par_promDiscFreeQtyCheckEdit"
        Me.Par_promDiscFreeQtyCheckEdit.Properties.Caption = resources.GetString("Par_promDiscFreeQtyCheckEdit.Properties.Caption")
        '
        'Par_EnableCounterInvCheckEdit
        '
        Me.Par_EnableCounterInvCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_EnableCounterInv", True))
        resources.ApplyResources(Me.Par_EnableCounterInvCheckEdit, "Par_EnableCounterInvCheckEdit")
        Me.Par_EnableCounterInvCheckEdit.Name = "Par_EnableCounterInvCheckEdit"
        Me.Par_EnableCounterInvCheckEdit.Properties.Caption = resources.GetString("Par_EnableCounterInvCheckEdit.Properties.Caption")
        '
        'PhyC_reasonTextEdit
        '
        Me.PhyC_reasonTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "re_name", True))
        resources.ApplyResources(Me.PhyC_reasonTextEdit, "PhyC_reasonTextEdit")
        Me.PhyC_reasonTextEdit.Name = "PhyC_reasonTextEdit"
        '
        'wa_name_ReqtransferTextEdit
        '
        Me.wa_name_ReqtransferTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "wa_name_Reqtransfer", True))
        resources.ApplyResources(Me.wa_name_ReqtransferTextEdit, "wa_name_ReqtransferTextEdit")
        Me.wa_name_ReqtransferTextEdit.Name = "wa_name_ReqtransferTextEdit"
        '
        'Invt_nameTextEdit
        '
        Me.Invt_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "invt_name", True))
        resources.ApplyResources(Me.Invt_nameTextEdit, "Invt_nameTextEdit")
        Me.Invt_nameTextEdit.Name = "Invt_nameTextEdit"
        '
        'Par_InvRemarkMemoExEdit
        '
        Me.Par_InvRemarkMemoExEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_InvRemark", True))
        resources.ApplyResources(Me.Par_InvRemarkMemoExEdit, "Par_InvRemarkMemoExEdit")
        Me.Par_InvRemarkMemoExEdit.Name = "Par_InvRemarkMemoExEdit"
        Me.Par_InvRemarkMemoExEdit.Properties.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.Par_InvRemarkMemoExEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_InvRemarkMemoExEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_InvRemarkMemoExEdit.Properties.PopupFormMinSize = New System.Drawing.Size(200, 0)
        Me.Par_InvRemarkMemoExEdit.Properties.PopupFormSize = New System.Drawing.Size(200, 0)
        '
        'Wa_name_consignmentTextEdit
        '
        Me.Wa_name_consignmentTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "wa_name_consignment", True))
        resources.ApplyResources(Me.Wa_name_consignmentTextEdit, "Wa_name_consignmentTextEdit")
        Me.Wa_name_consignmentTextEdit.Name = "Wa_name_consignmentTextEdit"
        '
        'Par_MaxLoggedInDevicesSpinEdit
        '
        Me.Par_MaxLoggedInDevicesSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_MaxLoggedInDevices", True))
        resources.ApplyResources(Me.Par_MaxLoggedInDevicesSpinEdit, "Par_MaxLoggedInDevicesSpinEdit")
        Me.Par_MaxLoggedInDevicesSpinEdit.Name = "Par_MaxLoggedInDevicesSpinEdit"
        Me.Par_MaxLoggedInDevicesSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Par_MaxLoggedInDevicesSpinEdit.Properties.DisplayFormat.FormatString = "###0"
        Me.Par_MaxLoggedInDevicesSpinEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Par_MaxLoggedInDevicesSpinEdit.Properties.EditFormat.FormatString = "###0"
        Me.Par_MaxLoggedInDevicesSpinEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Par_MaxLoggedInDevicesSpinEdit.Properties.Mask.EditMask = resources.GetString("Par_MaxLoggedInDevicesSpinEdit.Properties.Mask.EditMask")
        Me.Par_MaxLoggedInDevicesSpinEdit.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        '
        'Par_EnableCounterInvLabel
        '
        resources.ApplyResources(Me.Par_EnableCounterInvLabel, "Par_EnableCounterInvLabel")
        Me.Par_EnableCounterInvLabel.Name = "Par_EnableCounterInvLabel"
        '
        'Par_dfCashMOP2TextEdit
        '
        Me.Par_dfCashMOP2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_dfCashMOP2", True))
        resources.ApplyResources(Me.Par_dfCashMOP2TextEdit, "Par_dfCashMOP2TextEdit")
        Me.Par_dfCashMOP2TextEdit.Name = "Par_dfCashMOP2TextEdit"
        '
        'Par_dfOnAccountMOPTextEdit
        '
        Me.Par_dfOnAccountMOPTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_dfOnAccountMOP", True))
        resources.ApplyResources(Me.Par_dfOnAccountMOPTextEdit, "Par_dfOnAccountMOPTextEdit")
        Me.Par_dfOnAccountMOPTextEdit.Name = "Par_dfOnAccountMOPTextEdit"
        '
        'Par_dfCashMOPTextEdit
        '
        Me.Par_dfCashMOPTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_dfCashMOP", True))
        resources.ApplyResources(Me.Par_dfCashMOPTextEdit, "Par_dfCashMOPTextEdit")
        Me.Par_dfCashMOPTextEdit.Name = "Par_dfCashMOPTextEdit"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = CType(resources.GetObject("LabelControl1.Appearance.BackColor"), System.Drawing.Color)
        resources.ApplyResources(Me.LabelControl1, "LabelControl1")
        Me.LabelControl1.Name = "LabelControl1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = CType(resources.GetObject("LabelControl2.Appearance.BackColor"), System.Drawing.Color)
        resources.ApplyResources(Me.LabelControl2, "LabelControl2")
        Me.LabelControl2.Name = "LabelControl2"
        '
        'pnlProducts
        '
        Me.pnlProducts.Controls.Add(Label2)
        Me.pnlProducts.Controls.Add(Me.DualList2)
        Me.pnlProducts.Controls.Add(Me.DualList1)
        Me.pnlProducts.Controls.Add(Label1)
        resources.ApplyResources(Me.pnlProducts, "pnlProducts")
        Me.pnlProducts.Name = "pnlProducts"
        '
        'DualList2
        '
        Me.DualList2.HideTopButtons = False
        resources.ApplyResources(Me.DualList2, "DualList2")
        Me.DualList2.lstDefaultItems = Nothing
        Me.DualList2.Name = "DualList2"
        '
        'DualList1
        '
        Me.DualList1.HideTopButtons = False
        resources.ApplyResources(Me.DualList1, "DualList1")
        Me.DualList1.lstDefaultItems = Nothing
        Me.DualList1.Name = "DualList1"
        '
        'Par_ShelfStockCountTemplateByLookUpEdit
        '
        Me.Par_ShelfStockCountTemplateByLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_ShelfStockCountTemplateBy", True))
        resources.ApplyResources(Me.Par_ShelfStockCountTemplateByLookUpEdit, "Par_ShelfStockCountTemplateByLookUpEdit")
        Me.Par_ShelfStockCountTemplateByLookUpEdit.Name = "Par_ShelfStockCountTemplateByLookUpEdit"
        Me.Par_ShelfStockCountTemplateByLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns"), resources.GetString("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns1"), CType(resources.GetObject("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns2"), Integer), CType(resources.GetObject("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns4"), CType(resources.GetObject("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns5"), Boolean), CType(resources.GetObject("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns7"), resources.GetString("Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns8"))})
        Me.Par_ShelfStockCountTemplateByLookUpEdit.Properties.DropDownRows = 3
        '
        'DSInitialization
        '
        Me.DSInitialization.DataSetName = "DSInitialization"
        Me.DSInitialization.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'XtraTabControl1
        '
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbParameters
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbParameters, Me.tbSellDor, Me.tbRecMop, Me.tbRetMop})
        '
        'tbParameters
        '
        Me.tbParameters.Controls.Add(Me.LabelControl1)
        Me.tbParameters.Controls.Add(Me.pnlProfiles)
        Me.tbParameters.Controls.Add(Me.PanelControl1)
        Me.tbParameters.Name = "tbParameters"
        resources.ApplyResources(Me.tbParameters, "tbParameters")
        '
        'pnlProfiles
        '
        Me.pnlProfiles.Controls.Add(Par_DfSOUsernameLabel)
        Me.pnlProfiles.Controls.Add(Me.Par_DfSOUsernameTextEdit)
        Me.pnlProfiles.Controls.Add(Ps_nameLabel)
        Me.pnlProfiles.Controls.Add(Me.Ps_nameTextEdit)
        Me.pnlProfiles.Controls.Add(Bat_nameLabel)
        Me.pnlProfiles.Controls.Add(Me.Bat_nameTextEdit)
        Me.pnlProfiles.Controls.Add(Wa_nameLabel)
        Me.pnlProfiles.Controls.Add(Me.Wa_nameTextEdit)
        resources.ApplyResources(Me.pnlProfiles, "pnlProfiles")
        Me.pnlProfiles.Name = "pnlProfiles"
        '
        'Par_DfSOUsernameTextEdit
        '
        Me.Par_DfSOUsernameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_DfSOUsername", True))
        resources.ApplyResources(Me.Par_DfSOUsernameTextEdit, "Par_DfSOUsernameTextEdit")
        Me.Par_DfSOUsernameTextEdit.Name = "Par_DfSOUsernameTextEdit"
        '
        'Ps_nameTextEdit
        '
        Me.Ps_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "ps_name", True))
        resources.ApplyResources(Me.Ps_nameTextEdit, "Ps_nameTextEdit")
        Me.Ps_nameTextEdit.Name = "Ps_nameTextEdit"
        '
        'Bat_nameTextEdit
        '
        Me.Bat_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "bat_name", True))
        resources.ApplyResources(Me.Bat_nameTextEdit, "Bat_nameTextEdit")
        Me.Bat_nameTextEdit.Name = "Bat_nameTextEdit"
        '
        'Wa_nameTextEdit
        '
        Me.Wa_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "wa_name", True))
        resources.ApplyResources(Me.Wa_nameTextEdit, "Wa_nameTextEdit")
        Me.Wa_nameTextEdit.Name = "Wa_nameTextEdit"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.pnlGeneral)
        Me.PanelControl1.Controls.Add(Me.pnlProducts)
        resources.ApplyResources(Me.PanelControl1, "PanelControl1")
        Me.PanelControl1.Name = "PanelControl1"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Par_nearbyRadiusLabel)
        Me.PanelControl6.Controls.Add(Me.Par_nearbyRadiusSpinEdit)
        Me.PanelControl6.Controls.Add(Me.cboPrinterPaperWidth)
        Me.PanelControl6.Controls.Add(Par_printPdfCRLabel)
        Me.PanelControl6.Controls.Add(Me.Par_printPdfCRCheckEdit)
        Me.PanelControl6.Controls.Add(printerTypeLbl)
        Me.PanelControl6.Controls.Add(Me.cboPrinterType)
        Me.PanelControl6.Controls.Add(Label5)
        resources.ApplyResources(Me.PanelControl6, "PanelControl6")
        Me.PanelControl6.Name = "PanelControl6"
        '
        'Par_nearbyRadiusSpinEdit
        '
        Me.Par_nearbyRadiusSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_nearbyRadius", True))
        resources.ApplyResources(Me.Par_nearbyRadiusSpinEdit, "Par_nearbyRadiusSpinEdit")
        Me.Par_nearbyRadiusSpinEdit.Name = "Par_nearbyRadiusSpinEdit"
        Me.Par_nearbyRadiusSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'Par_printPdfCRCheckEdit
        '
        Me.Par_printPdfCRCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_printPdfCR", True))
        resources.ApplyResources(Me.Par_printPdfCRCheckEdit, "Par_printPdfCRCheckEdit")
        Me.Par_printPdfCRCheckEdit.Name = "Par_printPdfCRCheckEdit"
        Me.Par_printPdfCRCheckEdit.Properties.Caption = resources.GetString("Par_printPdfCRCheckEdit.Properties.Caption")
        '
        'pnlGeneral
        '
        Me.pnlGeneral.Controls.Add(Par_statisticsCurLabel)
        Me.pnlGeneral.Controls.Add(Me.Par_statisticsCurRadioGroup)
        Me.pnlGeneral.Controls.Add(Par_ForceEnableLocationLabel1)
        Me.pnlGeneral.Controls.Add(Par_ItemUOMLabel)
        Me.pnlGeneral.Controls.Add(Me.Par_ForceEnableLocationCheckEdit1)
        Me.pnlGeneral.Controls.Add(Me.Par_ItemUOMRadioGroup)
        Me.pnlGeneral.Controls.Add(Par_AllCustLabel)
        Me.pnlGeneral.Controls.Add(Par_MaxLoggedInDevicesLabel)
        Me.pnlGeneral.Controls.Add(Me.Par_MaxLoggedInDevicesSpinEdit)
        Me.pnlGeneral.Controls.Add(Par_showAltNameLabel)
        Me.pnlGeneral.Controls.Add(Me.Par_showAltNameCheckEdit)
        Me.pnlGeneral.Controls.Add(Par_showItemListPicLabel)
        Me.pnlGeneral.Controls.Add(Me.Par_showItemListPicCheckEdit)
        Me.pnlGeneral.Controls.Add(Me.Par_AllCustLookUpEdit)
        resources.ApplyResources(Me.pnlGeneral, "pnlGeneral")
        Me.pnlGeneral.Name = "pnlGeneral"
        '
        'Par_statisticsCurRadioGroup
        '
        Me.Par_statisticsCurRadioGroup.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_statisticsCur", True))
        resources.ApplyResources(Me.Par_statisticsCurRadioGroup, "Par_statisticsCurRadioGroup")
        Me.Par_statisticsCurRadioGroup.Name = "Par_statisticsCurRadioGroup"
        Me.Par_statisticsCurRadioGroup.Properties.Columns = 3
        Me.Par_statisticsCurRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Par_statisticsCurRadioGroup.Properties.Items"), resources.GetString("Par_statisticsCurRadioGroup.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Par_statisticsCurRadioGroup.Properties.Items2"), resources.GetString("Par_statisticsCurRadioGroup.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Par_statisticsCurRadioGroup.Properties.Items4"), resources.GetString("Par_statisticsCurRadioGroup.Properties.Items5"))})
        '
        'Par_ForceEnableLocationCheckEdit1
        '
        Me.Par_ForceEnableLocationCheckEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_ForceEnableLocation", True))
        resources.ApplyResources(Me.Par_ForceEnableLocationCheckEdit1, "Par_ForceEnableLocationCheckEdit1")
        Me.Par_ForceEnableLocationCheckEdit1.Name = "Par_ForceEnableLocationCheckEdit1"
        Me.Par_ForceEnableLocationCheckEdit1.Properties.Caption = resources.GetString("Par_ForceEnableLocationCheckEdit1.Properties.Caption")
        '
        'Par_ItemUOMRadioGroup
        '
        Me.Par_ItemUOMRadioGroup.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_ItemUOM", True))
        resources.ApplyResources(Me.Par_ItemUOMRadioGroup, "Par_ItemUOMRadioGroup")
        Me.Par_ItemUOMRadioGroup.Name = "Par_ItemUOMRadioGroup"
        Me.Par_ItemUOMRadioGroup.Properties.Columns = 3
        Me.Par_ItemUOMRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Par_ItemUOMRadioGroup.Properties.Items"), resources.GetString("Par_ItemUOMRadioGroup.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Par_ItemUOMRadioGroup.Properties.Items2"), resources.GetString("Par_ItemUOMRadioGroup.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("Par_ItemUOMRadioGroup.Properties.Items4"), resources.GetString("Par_ItemUOMRadioGroup.Properties.Items5"))})
        '
        'Par_AllCustLookUpEdit
        '
        Me.Par_AllCustLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_AllCust", True))
        resources.ApplyResources(Me.Par_AllCustLookUpEdit, "Par_AllCustLookUpEdit")
        Me.Par_AllCustLookUpEdit.Name = "Par_AllCustLookUpEdit"
        Me.Par_AllCustLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_AllCustLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_AllCustLookUpEdit.Properties.NullText = resources.GetString("Par_AllCustLookUpEdit.Properties.NullText")
        '
        'tbSellDor
        '
        Me.tbSellDor.Appearance.PageClient.BackColor = CType(resources.GetObject("tbSellDor.Appearance.PageClient.BackColor"), System.Drawing.Color)
        Me.tbSellDor.Appearance.PageClient.Options.UseBackColor = True
        Me.tbSellDor.Controls.Add(Me.PanelControl7)
        Me.tbSellDor.Name = "tbSellDor"
        resources.ApplyResources(Me.tbSellDor, "tbSellDor")
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.LabelControl9)
        Me.PanelControl7.Controls.Add(Me.PanelControl11)
        Me.PanelControl7.Controls.Add(Me.LabelControl8)
        Me.PanelControl7.Controls.Add(Me.PanelControl10)
        Me.PanelControl7.Controls.Add(Me.LabelControl7)
        Me.PanelControl7.Controls.Add(Me.PanelControl8)
        Me.PanelControl7.Controls.Add(Me.LabelControl4)
        Me.PanelControl7.Controls.Add(Me.LabelControl3)
        Me.PanelControl7.Controls.Add(Me.PanelControl2)
        Me.PanelControl7.Controls.Add(Me.LabelControl6)
        Me.PanelControl7.Controls.Add(Me.LabelControl5)
        Me.PanelControl7.Controls.Add(Me.PanelControl3)
        Me.PanelControl7.Controls.Add(Me.PanelControl4)
        Me.PanelControl7.Controls.Add(Me.PanelControl5)
        resources.ApplyResources(Me.PanelControl7, "PanelControl7")
        Me.PanelControl7.Name = "PanelControl7"
        '
        'LabelControl9
        '
        resources.ApplyResources(Me.LabelControl9, "LabelControl9")
        Me.LabelControl9.Name = "LabelControl9"
        '
        'PanelControl11
        '
        Me.PanelControl11.Controls.Add(Fk_WhsDelRet_plateLabel)
        Me.PanelControl11.Controls.Add(Me.Fk_WhsDelRet_plateTextEdit)
        Me.PanelControl11.Controls.Add(RSRGenFlStepDescLabel)
        Me.PanelControl11.Controls.Add(Me.RSRGenFlStepDescTextEdit)
        Me.PanelControl11.Controls.Add(Par_WDShowItemListPicLabel)
        Me.PanelControl11.Controls.Add(Me.Par_WDShowItemListPicCheckEdit)
        Me.PanelControl11.Controls.Add(Par_WDPrepareAndDeliverLabel)
        Me.PanelControl11.Controls.Add(Me.Par_WDPrepareAndDeliverLookUpEdit)
        resources.ApplyResources(Me.PanelControl11, "PanelControl11")
        Me.PanelControl11.Name = "PanelControl11"
        '
        'Fk_WhsDelRet_plateTextEdit
        '
        Me.Fk_WhsDelRet_plateTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "fk_WhsDelRet_plate", True))
        resources.ApplyResources(Me.Fk_WhsDelRet_plateTextEdit, "Fk_WhsDelRet_plateTextEdit")
        Me.Fk_WhsDelRet_plateTextEdit.Name = "Fk_WhsDelRet_plateTextEdit"
        '
        'RSRGenFlStepDescTextEdit
        '
        Me.RSRGenFlStepDescTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "RSRGenFlStepDesc", True))
        resources.ApplyResources(Me.RSRGenFlStepDescTextEdit, "RSRGenFlStepDescTextEdit")
        Me.RSRGenFlStepDescTextEdit.Name = "RSRGenFlStepDescTextEdit"
        '
        'Par_WDShowItemListPicCheckEdit
        '
        Me.Par_WDShowItemListPicCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_WDShowItemListPic", True))
        resources.ApplyResources(Me.Par_WDShowItemListPicCheckEdit, "Par_WDShowItemListPicCheckEdit")
        Me.Par_WDShowItemListPicCheckEdit.Name = "Par_WDShowItemListPicCheckEdit"
        Me.Par_WDShowItemListPicCheckEdit.Properties.Caption = resources.GetString("Par_WDShowItemListPicCheckEdit.Properties.Caption")
        '
        'Par_WDPrepareAndDeliverLookUpEdit
        '
        Me.Par_WDPrepareAndDeliverLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_WDPrepareAndDeliver", True))
        resources.ApplyResources(Me.Par_WDPrepareAndDeliverLookUpEdit, "Par_WDPrepareAndDeliverLookUpEdit")
        Me.Par_WDPrepareAndDeliverLookUpEdit.Name = "Par_WDPrepareAndDeliverLookUpEdit"
        Me.Par_WDPrepareAndDeliverLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_WDPrepareAndDeliverLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns"), resources.GetString("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns1"), CType(resources.GetObject("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns2"), Integer), CType(resources.GetObject("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns4"), CType(resources.GetObject("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns5"), Boolean), CType(resources.GetObject("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns7"), resources.GetString("Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns8"))})
        Me.Par_WDPrepareAndDeliverLookUpEdit.Properties.ShowHeader = False
        '
        'LabelControl8
        '
        resources.ApplyResources(Me.LabelControl8, "LabelControl8")
        Me.LabelControl8.Name = "LabelControl8"
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Par_mandRecSignatureLabel)
        Me.PanelControl10.Controls.Add(Me.Par_mandRecSignatureCheckEdit)
        Me.PanelControl10.Controls.Add(Par_changeWSLocalURLLabel)
        Me.PanelControl10.Controls.Add(Me.Par_changeWSLocalURLCheckEdit)
        resources.ApplyResources(Me.PanelControl10, "PanelControl10")
        Me.PanelControl10.Name = "PanelControl10"
        '
        'Par_mandRecSignatureCheckEdit
        '
        Me.Par_mandRecSignatureCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_mandRecSignature", True))
        resources.ApplyResources(Me.Par_mandRecSignatureCheckEdit, "Par_mandRecSignatureCheckEdit")
        Me.Par_mandRecSignatureCheckEdit.Name = "Par_mandRecSignatureCheckEdit"
        Me.Par_mandRecSignatureCheckEdit.Properties.Caption = resources.GetString("Par_mandRecSignatureCheckEdit.Properties.Caption")
        '
        'Par_changeWSLocalURLCheckEdit
        '
        Me.Par_changeWSLocalURLCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_changeWSLocalURL", True))
        resources.ApplyResources(Me.Par_changeWSLocalURLCheckEdit, "Par_changeWSLocalURLCheckEdit")
        Me.Par_changeWSLocalURLCheckEdit.Name = "Par_changeWSLocalURLCheckEdit"
        Me.Par_changeWSLocalURLCheckEdit.Properties.Caption = resources.GetString("Par_changeWSLocalURLCheckEdit.Properties.Caption")
        '
        'LabelControl7
        '
        resources.ApplyResources(Me.LabelControl7, "LabelControl7")
        Me.LabelControl7.Name = "LabelControl7"
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Label4)
        Me.PanelControl8.Controls.Add(Par_offlineSyncLabel)
        Me.PanelControl8.Controls.Add(Me.Par_offlineSyncLookUpEdit)
        Me.PanelControl8.Controls.Add(Me.PanelControl9)
        resources.ApplyResources(Me.PanelControl8, "PanelControl8")
        Me.PanelControl8.Name = "PanelControl8"
        '
        'Par_offlineSyncLookUpEdit
        '
        Me.Par_offlineSyncLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_offlineSync", True))
        resources.ApplyResources(Me.Par_offlineSyncLookUpEdit, "Par_offlineSyncLookUpEdit")
        Me.Par_offlineSyncLookUpEdit.Name = "Par_offlineSyncLookUpEdit"
        Me.Par_offlineSyncLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_offlineSyncLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_offlineSyncLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_offlineSyncLookUpEdit.Properties.Columns"), resources.GetString("Par_offlineSyncLookUpEdit.Properties.Columns1"), CType(resources.GetObject("Par_offlineSyncLookUpEdit.Properties.Columns2"), Integer), CType(resources.GetObject("Par_offlineSyncLookUpEdit.Properties.Columns3"), DevExpress.Utils.FormatType), resources.GetString("Par_offlineSyncLookUpEdit.Properties.Columns4"), CType(resources.GetObject("Par_offlineSyncLookUpEdit.Properties.Columns5"), Boolean), CType(resources.GetObject("Par_offlineSyncLookUpEdit.Properties.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_offlineSyncLookUpEdit.Properties.Columns7"), resources.GetString("Par_offlineSyncLookUpEdit.Properties.Columns8"))})
        Me.Par_offlineSyncLookUpEdit.Properties.ShowHeader = False
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Par_prepareOfflineDataUnsettledTrxLabel)
        Me.PanelControl9.Controls.Add(Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit)
        Me.PanelControl9.Controls.Add(Par_prepareOfllineDataLabel)
        Me.PanelControl9.Controls.Add(Me.Par_prepareOfflineDataLookUpEdit)
        resources.ApplyResources(Me.PanelControl9, "PanelControl9")
        Me.PanelControl9.Name = "PanelControl9"
        '
        'Par_prepareOfflineDataUnsettledTrxLookUpEdit
        '
        Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_prepareOfflineDataUnsettledTrx", True))
        resources.ApplyResources(Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit, "Par_prepareOfflineDataUnsettledTrxLookUpEdit")
        Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit.Name = "Par_prepareOfflineDataUnsettledTrxLookUpEdit"
        Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Columns"), resources.GetString("Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Columns2"), resources.GetString("Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Columns3"))})
        '
        'Par_prepareOfflineDataLookUpEdit
        '
        Me.Par_prepareOfflineDataLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_prepareOfflineData", True))
        resources.ApplyResources(Me.Par_prepareOfflineDataLookUpEdit, "Par_prepareOfflineDataLookUpEdit")
        Me.Par_prepareOfflineDataLookUpEdit.Name = "Par_prepareOfflineDataLookUpEdit"
        Me.Par_prepareOfflineDataLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_prepareOfflineDataLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_prepareOfflineDataLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_prepareOfflineDataLookUpEdit.Properties.Columns"), resources.GetString("Par_prepareOfflineDataLookUpEdit.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_prepareOfflineDataLookUpEdit.Properties.Columns2"), resources.GetString("Par_prepareOfflineDataLookUpEdit.Properties.Columns3"), CType(resources.GetObject("Par_prepareOfflineDataLookUpEdit.Properties.Columns4"), Integer), CType(resources.GetObject("Par_prepareOfflineDataLookUpEdit.Properties.Columns5"), DevExpress.Utils.FormatType), resources.GetString("Par_prepareOfflineDataLookUpEdit.Properties.Columns6"), CType(resources.GetObject("Par_prepareOfflineDataLookUpEdit.Properties.Columns7"), Boolean), CType(resources.GetObject("Par_prepareOfflineDataLookUpEdit.Properties.Columns8"), DevExpress.Utils.HorzAlignment))})
        '
        'LabelControl4
        '
        resources.ApplyResources(Me.LabelControl4, "LabelControl4")
        Me.LabelControl4.Name = "LabelControl4"
        '
        'LabelControl3
        '
        resources.ApplyResources(Me.LabelControl3, "LabelControl3")
        Me.LabelControl3.Name = "LabelControl3"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(fk_cashINV_pc_codeLabel)
        Me.PanelControl2.Controls.Add(Me.fk_cashINV_pc_codeTextEdit)
        Me.PanelControl2.Controls.Add(Me.Par_StatisticsUOMLookUpEdit)
        Me.PanelControl2.Controls.Add(Par_StatisticsUOMLabel)
        Me.PanelControl2.Controls.Add(Par_itemsSortingOrderByLabel)
        Me.PanelControl2.Controls.Add(Me.Par_itemsSortingOrderByLookUpEdit)
        Me.PanelControl2.Controls.Add(Me.cboInvScanOption)
        Me.PanelControl2.Controls.Add(Me.Par_ApplyPricePromotionByBracketQtyLabel)
        Me.PanelControl2.Controls.Add(InvRet_re_nameLabel)
        Me.PanelControl2.Controls.Add(Me.lblInvScanOption)
        Me.PanelControl2.Controls.Add(Par_hideCustomerCreditLimitLabel)
        Me.PanelControl2.Controls.Add(Par_SalesByInvoiceTypeLabel)
        Me.PanelControl2.Controls.Add(Me.Par_hideCustomerCreditLimitCheckEdit)
        Me.PanelControl2.Controls.Add(Me.Par_SalesByInvoiceTypeCheckEdit)
        Me.PanelControl2.Controls.Add(Me.InvRet_re_nameTextEdit)
        Me.PanelControl2.Controls.Add(Me.Par_ApplyPricePromotionByBracketQtyCheckEdit)
        Me.PanelControl2.Controls.Add(Me.Par_FilterByPosBranchLabel)
        Me.PanelControl2.Controls.Add(Me.Par_FilterByPosBranchCheckEdit)
        Me.PanelControl2.Controls.Add(Par_FilterMOPByMachineIDLabel)
        Me.PanelControl2.Controls.Add(Me.Par_FilterMOPByMachineIDCheckEdit)
        Me.PanelControl2.Controls.Add(Me.Par_promDiscFreeQtyLabel)
        Me.PanelControl2.Controls.Add(Me.Par_promDiscFreeQtyCheckEdit)
        Me.PanelControl2.Controls.Add(Me.Par_EnableCounterInvLabel)
        Me.PanelControl2.Controls.Add(Me.Par_EnableCounterInvCheckEdit)
        Me.PanelControl2.Controls.Add(SalesReplace_invt_nameLabel)
        Me.PanelControl2.Controls.Add(Me.SalesReplace_invt_nameTextEdit)
        Me.PanelControl2.Controls.Add(SalesReturn_invt_nameLabel)
        Me.PanelControl2.Controls.Add(Me.SalesReturn_invt_nameTextEdit)
        Me.PanelControl2.Controls.Add(Par_InvRemarkLabel)
        Me.PanelControl2.Controls.Add(Me.Par_InvRemarkMemoExEdit)
        Me.PanelControl2.Controls.Add(Par_enableSpecialPromotionLabel)
        Me.PanelControl2.Controls.Add(Invt_nameLabel)
        Me.PanelControl2.Controls.Add(Me.Par_enableSpecialPromotionCheckEdit)
        Me.PanelControl2.Controls.Add(Me.Invt_nameTextEdit)
        Me.PanelControl2.Controls.Add(Par_printSerialInvLabel)
        Me.PanelControl2.Controls.Add(Me.Par_printSerialInvCheckEdit)
        resources.ApplyResources(Me.PanelControl2, "PanelControl2")
        Me.PanelControl2.Name = "PanelControl2"
        '
        'fk_cashINV_pc_codeTextEdit
        '
        Me.fk_cashINV_pc_codeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "fk_cashINV_pc_code", True))
        resources.ApplyResources(Me.fk_cashINV_pc_codeTextEdit, "fk_cashINV_pc_codeTextEdit")
        Me.fk_cashINV_pc_codeTextEdit.Name = "fk_cashINV_pc_codeTextEdit"
        '
        'Par_StatisticsUOMLookUpEdit
        '
        Me.Par_StatisticsUOMLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_StatisticsUOM", True))
        resources.ApplyResources(Me.Par_StatisticsUOMLookUpEdit, "Par_StatisticsUOMLookUpEdit")
        Me.Par_StatisticsUOMLookUpEdit.Name = "Par_StatisticsUOMLookUpEdit"
        Me.Par_StatisticsUOMLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_StatisticsUOMLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_StatisticsUOMLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_StatisticsUOMLookUpEdit.Properties.Columns"), resources.GetString("Par_StatisticsUOMLookUpEdit.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_StatisticsUOMLookUpEdit.Properties.Columns2"), resources.GetString("Par_StatisticsUOMLookUpEdit.Properties.Columns3"), CType(resources.GetObject("Par_StatisticsUOMLookUpEdit.Properties.Columns4"), Integer), CType(resources.GetObject("Par_StatisticsUOMLookUpEdit.Properties.Columns5"), DevExpress.Utils.FormatType), resources.GetString("Par_StatisticsUOMLookUpEdit.Properties.Columns6"), CType(resources.GetObject("Par_StatisticsUOMLookUpEdit.Properties.Columns7"), Boolean), CType(resources.GetObject("Par_StatisticsUOMLookUpEdit.Properties.Columns8"), DevExpress.Utils.HorzAlignment))})
        Me.Par_StatisticsUOMLookUpEdit.Properties.ShowHeader = False
        '
        'Par_itemsSortingOrderByLookUpEdit
        '
        Me.Par_itemsSortingOrderByLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_itemsSortingOrderBy", True))
        resources.ApplyResources(Me.Par_itemsSortingOrderByLookUpEdit, "Par_itemsSortingOrderByLookUpEdit")
        Me.Par_itemsSortingOrderByLookUpEdit.Name = "Par_itemsSortingOrderByLookUpEdit"
        Me.Par_itemsSortingOrderByLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Par_itemsSortingOrderByLookUpEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Par_itemsSortingOrderByLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_itemsSortingOrderByLookUpEdit.Properties.Columns"), resources.GetString("Par_itemsSortingOrderByLookUpEdit.Properties.Columns1")), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("Par_itemsSortingOrderByLookUpEdit.Properties.Columns2"), resources.GetString("Par_itemsSortingOrderByLookUpEdit.Properties.Columns3"), CType(resources.GetObject("Par_itemsSortingOrderByLookUpEdit.Properties.Columns4"), Integer), CType(resources.GetObject("Par_itemsSortingOrderByLookUpEdit.Properties.Columns5"), DevExpress.Utils.FormatType), resources.GetString("Par_itemsSortingOrderByLookUpEdit.Properties.Columns6"), CType(resources.GetObject("Par_itemsSortingOrderByLookUpEdit.Properties.Columns7"), Boolean), CType(resources.GetObject("Par_itemsSortingOrderByLookUpEdit.Properties.Columns8"), DevExpress.Utils.HorzAlignment))})
        Me.Par_itemsSortingOrderByLookUpEdit.Properties.ShowHeader = False
        '
        'Par_SalesByInvoiceTypeCheckEdit
        '
        Me.Par_SalesByInvoiceTypeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_SalesByInvoiceType", True))
        resources.ApplyResources(Me.Par_SalesByInvoiceTypeCheckEdit, "Par_SalesByInvoiceTypeCheckEdit")
        Me.Par_SalesByInvoiceTypeCheckEdit.Name = "Par_SalesByInvoiceTypeCheckEdit"
        Me.Par_SalesByInvoiceTypeCheckEdit.Properties.Caption = resources.GetString("Par_SalesByInvoiceTypeCheckEdit.Properties.Caption")
        '
        'InvRet_re_nameTextEdit
        '
        Me.InvRet_re_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "invRet_re_name", True))
        resources.ApplyResources(Me.InvRet_re_nameTextEdit, "InvRet_re_nameTextEdit")
        Me.InvRet_re_nameTextEdit.Name = "InvRet_re_nameTextEdit"
        '
        'Par_enableSpecialPromotionCheckEdit
        '
        Me.Par_enableSpecialPromotionCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_enableSpecialPromotion", True))
        resources.ApplyResources(Me.Par_enableSpecialPromotionCheckEdit, "Par_enableSpecialPromotionCheckEdit")
        Me.Par_enableSpecialPromotionCheckEdit.Name = "Par_enableSpecialPromotionCheckEdit"
        Me.Par_enableSpecialPromotionCheckEdit.Properties.Caption = resources.GetString("Par_enableSpecialPromotionCheckEdit.Properties.Caption")
        '
        'Par_printSerialInvCheckEdit
        '
        Me.Par_printSerialInvCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_printSerialInv", True))
        resources.ApplyResources(Me.Par_printSerialInvCheckEdit, "Par_printSerialInvCheckEdit")
        Me.Par_printSerialInvCheckEdit.Name = "Par_printSerialInvCheckEdit"
        Me.Par_printSerialInvCheckEdit.Properties.Caption = resources.GetString("Par_printSerialInvCheckEdit.Properties.Caption")
        '
        'LabelControl6
        '
        resources.ApplyResources(Me.LabelControl6, "LabelControl6")
        Me.LabelControl6.Name = "LabelControl6"
        '
        'LabelControl5
        '
        resources.ApplyResources(Me.LabelControl5, "LabelControl5")
        Me.LabelControl5.Name = "LabelControl5"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Par_AllowSoEditingLabel)
        Me.PanelControl3.Controls.Add(Me.Par_AllowSoEditingCheckEdit)
        Me.PanelControl3.Controls.Add(Par_blockCustSOLabel)
        Me.PanelControl3.Controls.Add(Me.Par_blockCustSOCheckEdit)
        Me.PanelControl3.Controls.Add(SoCustFLStepDescLabel)
        Me.PanelControl3.Controls.Add(Me.SoCustFLStepDescTextEdit)
        Me.PanelControl3.Controls.Add(Me.SoSlsFLStepDescTextEdit)
        Me.PanelControl3.Controls.Add(SoSlsFLStepDescLabel)
        Me.PanelControl3.Controls.Add(Par_ChangeCurSOLabel)
        Me.PanelControl3.Controls.Add(Me.Par_ChangeCurSOCheckEdit)
        resources.ApplyResources(Me.PanelControl3, "PanelControl3")
        Me.PanelControl3.Name = "PanelControl3"
        '
        'Par_AllowSoEditingCheckEdit
        '
        Me.Par_AllowSoEditingCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_AllowSoEditing", True))
        resources.ApplyResources(Me.Par_AllowSoEditingCheckEdit, "Par_AllowSoEditingCheckEdit")
        Me.Par_AllowSoEditingCheckEdit.Name = "Par_AllowSoEditingCheckEdit"
        Me.Par_AllowSoEditingCheckEdit.Properties.Caption = resources.GetString("Par_AllowSoEditingCheckEdit.Properties.Caption")
        '
        'Par_blockCustSOCheckEdit
        '
        Me.Par_blockCustSOCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_blockCustSO", True))
        resources.ApplyResources(Me.Par_blockCustSOCheckEdit, "Par_blockCustSOCheckEdit")
        Me.Par_blockCustSOCheckEdit.Name = "Par_blockCustSOCheckEdit"
        Me.Par_blockCustSOCheckEdit.Properties.Caption = resources.GetString("Par_blockCustSOCheckEdit.Properties.Caption")
        '
        'SoCustFLStepDescTextEdit
        '
        Me.SoCustFLStepDescTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "soCustFLStepDesc", True))
        resources.ApplyResources(Me.SoCustFLStepDescTextEdit, "SoCustFLStepDescTextEdit")
        Me.SoCustFLStepDescTextEdit.Name = "SoCustFLStepDescTextEdit"
        '
        'SoSlsFLStepDescTextEdit
        '
        Me.SoSlsFLStepDescTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "soSlsFLStepDesc", True))
        resources.ApplyResources(Me.SoSlsFLStepDescTextEdit, "SoSlsFLStepDescTextEdit")
        Me.SoSlsFLStepDescTextEdit.Name = "SoSlsFLStepDescTextEdit"
        '
        'Par_ChangeCurSOCheckEdit
        '
        Me.Par_ChangeCurSOCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_ChangeCurSO", True))
        resources.ApplyResources(Me.Par_ChangeCurSOCheckEdit, "Par_ChangeCurSOCheckEdit")
        Me.Par_ChangeCurSOCheckEdit.Name = "Par_ChangeCurSOCheckEdit"
        Me.Par_ChangeCurSOCheckEdit.Properties.Caption = resources.GetString("Par_ChangeCurSOCheckEdit.Properties.Caption")
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Par_uniqueSessionPCLabel)
        Me.PanelControl4.Controls.Add(Me.Par_uniqueSessionPCCheckEdit)
        Me.PanelControl4.Controls.Add(Par_BarcodeMaxLenLabel)
        Me.PanelControl4.Controls.Add(Me.Par_BarcodeMaxLenSpinEdit)
        Me.PanelControl4.Controls.Add(Label3)
        Me.PanelControl4.Controls.Add(Me.PhyC_reasonTextEdit)
        Me.PanelControl4.Controls.Add(wa_name_ReqtransferLabel)
        Me.PanelControl4.Controls.Add(Me.wa_name_ReqtransferTextEdit)
        Me.PanelControl4.Controls.Add(Wa_name_consignmentLabel)
        Me.PanelControl4.Controls.Add(Me.Wa_name_consignmentTextEdit)
        resources.ApplyResources(Me.PanelControl4, "PanelControl4")
        Me.PanelControl4.Name = "PanelControl4"
        '
        'Par_uniqueSessionPCCheckEdit
        '
        Me.Par_uniqueSessionPCCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLParamBindingSource, "par_uniqueSessionPC", True))
        resources.ApplyResources(Me.Par_uniqueSessionPCCheckEdit, "Par_uniqueSessionPCCheckEdit")
        Me.Par_uniqueSessionPCCheckEdit.Name = "Par_uniqueSessionPCCheckEdit"
        Me.Par_uniqueSessionPCCheckEdit.Properties.Caption = resources.GetString("Par_uniqueSessionPCCheckEdit.Properties.Caption")
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Par_ShelfStockCountTemplateByLabel)
        Me.PanelControl5.Controls.Add(Me.Par_ShelfStockCountTemplateByLookUpEdit)
        resources.ApplyResources(Me.PanelControl5, "PanelControl5")
        Me.PanelControl5.Name = "PanelControl5"
        '
        'tbRecMop
        '
        resources.ApplyResources(Me.tbRecMop, "tbRecMop")
        Me.tbRecMop.Controls.Add(Me.BLRecMopGridControl)
        Me.tbRecMop.Name = "tbRecMop"
        '
        'BLRecMopGridControl
        '
        Me.BLRecMopGridControl.DataSource = Me.BLRecMopBindingSource
        resources.ApplyResources(Me.BLRecMopGridControl, "BLRecMopGridControl")
        Me.BLRecMopGridControl.MainView = Me.BLRecMopGridView
        Me.BLRecMopGridControl.Name = "BLRecMopGridControl"
        Me.BLRecMopGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditType, Me.RepositoryItemSpinEditRate, Me.RepositoryItemSpinEditMachineId})
        Me.BLRecMopGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLRecMopGridView})
        '
        'BLRecMopBindingSource
        '
        Me.BLRecMopBindingSource.DataSource = GetType(MobileAdmin.BLRecMop)
        '
        'BLRecMopGridView
        '
        Me.BLRecMopGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfk_Cmp_seq, Me.colmp_seq, Me.colmp_name, Me.colfk_cura_seq, Me.colcura_code1, Me.colcura_name1, Me.colcura_dec, Me.colfk_ch_account_no, Me.colch_name, Me.colfk_ch_account_auxb, Me.colauxb_name, Me.colfk_mod_code, Me.colch_aux_type, Me.colmp_type, Me.colmp_RateFL, Me.colmp_RateSL, Me.colfk_ch_account_no_PDCBank, Me.colfk_auxb_code_PDCBank, Me.colPDCBankauxb_name, Me.colPDCBankch_aux_type, Me.colPDCBankCh_Name, Me.colmp_MachineID})
        Me.BLRecMopGridView.GridControl = Me.BLRecMopGridControl
        Me.BLRecMopGridView.Name = "BLRecMopGridView"
        Me.BLRecMopGridView.OptionsView.ColumnAutoWidth = False
        '
        'colfk_Cmp_seq
        '
        Me.colfk_Cmp_seq.FieldName = "fk_Cmp_seq"
        Me.colfk_Cmp_seq.Name = "colfk_Cmp_seq"
        '
        'colmp_seq
        '
        Me.colmp_seq.FieldName = "mp_seq"
        Me.colmp_seq.Name = "colmp_seq"
        '
        'colmp_name
        '
        resources.ApplyResources(Me.colmp_name, "colmp_name")
        Me.colmp_name.FieldName = "mp_name"
        Me.colmp_name.Name = "colmp_name"
        '
        'colfk_cura_seq
        '
        Me.colfk_cura_seq.FieldName = "fk_cura_seq"
        Me.colfk_cura_seq.Name = "colfk_cura_seq"
        '
        'colcura_code1
        '
        resources.ApplyResources(Me.colcura_code1, "colcura_code1")
        Me.colcura_code1.FieldName = "cura_code1"
        Me.colcura_code1.Name = "colcura_code1"
        '
        'colcura_name1
        '
        Me.colcura_name1.FieldName = "cura_name1"
        Me.colcura_name1.Name = "colcura_name1"
        '
        'colcura_dec
        '
        Me.colcura_dec.FieldName = "cura_dec"
        Me.colcura_dec.Name = "colcura_dec"
        '
        'colfk_ch_account_no
        '
        resources.ApplyResources(Me.colfk_ch_account_no, "colfk_ch_account_no")
        Me.colfk_ch_account_no.FieldName = "fk_ch_account_no"
        Me.colfk_ch_account_no.Name = "colfk_ch_account_no"
        '
        'colch_name
        '
        Me.colch_name.FieldName = "ch_name"
        Me.colch_name.Name = "colch_name"
        '
        'colfk_ch_account_auxb
        '
        resources.ApplyResources(Me.colfk_ch_account_auxb, "colfk_ch_account_auxb")
        Me.colfk_ch_account_auxb.FieldName = "fk_ch_account_auxb"
        Me.colfk_ch_account_auxb.Name = "colfk_ch_account_auxb"
        '
        'colauxb_name
        '
        Me.colauxb_name.FieldName = "auxb_name"
        Me.colauxb_name.Name = "colauxb_name"
        '
        'colfk_mod_code
        '
        Me.colfk_mod_code.FieldName = "fk_mod_code"
        Me.colfk_mod_code.Name = "colfk_mod_code"
        '
        'colch_aux_type
        '
        Me.colch_aux_type.FieldName = "ch_aux_type"
        Me.colch_aux_type.Name = "colch_aux_type"
        '
        'colmp_type
        '
        resources.ApplyResources(Me.colmp_type, "colmp_type")
        Me.colmp_type.ColumnEdit = Me.RepositoryItemLookUpEditType
        Me.colmp_type.FieldName = "mp_type"
        Me.colmp_type.Name = "colmp_type"
        '
        'RepositoryItemLookUpEditType
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditType, "RepositoryItemLookUpEditType")
        Me.RepositoryItemLookUpEditType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditType.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditType.Columns"), resources.GetString("RepositoryItemLookUpEditType.Columns1"), CType(resources.GetObject("RepositoryItemLookUpEditType.Columns2"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditType.Columns3"), DevExpress.Utils.FormatType), resources.GetString("RepositoryItemLookUpEditType.Columns4"), CType(resources.GetObject("RepositoryItemLookUpEditType.Columns5"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditType.Columns6"), DevExpress.Utils.HorzAlignment)), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(resources.GetString("RepositoryItemLookUpEditType.Columns7"), resources.GetString("RepositoryItemLookUpEditType.Columns8"))})
        Me.RepositoryItemLookUpEditType.Name = "RepositoryItemLookUpEditType"
        '
        'colmp_RateFL
        '
        resources.ApplyResources(Me.colmp_RateFL, "colmp_RateFL")
        Me.colmp_RateFL.ColumnEdit = Me.RepositoryItemSpinEditRate
        Me.colmp_RateFL.FieldName = "mp_RateFL"
        Me.colmp_RateFL.Name = "colmp_RateFL"
        '
        'RepositoryItemSpinEditRate
        '
        Me.RepositoryItemSpinEditRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditRate.DisplayFormat.FormatString = "###,###,##0.#########"
        Me.RepositoryItemSpinEditRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditRate.EditFormat.FormatString = "###,###,##0.#########"
        Me.RepositoryItemSpinEditRate.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditRate.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.RepositoryItemSpinEditRate.Name = "RepositoryItemSpinEditRate"
        '
        'colmp_RateSL
        '
        resources.ApplyResources(Me.colmp_RateSL, "colmp_RateSL")
        Me.colmp_RateSL.ColumnEdit = Me.RepositoryItemSpinEditRate
        Me.colmp_RateSL.FieldName = "mp_RateSL"
        Me.colmp_RateSL.Name = "colmp_RateSL"
        '
        'colfk_ch_account_no_PDCBank
        '
        resources.ApplyResources(Me.colfk_ch_account_no_PDCBank, "colfk_ch_account_no_PDCBank")
        Me.colfk_ch_account_no_PDCBank.FieldName = "fk_ch_account_no_PDCBank"
        Me.colfk_ch_account_no_PDCBank.Name = "colfk_ch_account_no_PDCBank"
        '
        'colfk_auxb_code_PDCBank
        '
        resources.ApplyResources(Me.colfk_auxb_code_PDCBank, "colfk_auxb_code_PDCBank")
        Me.colfk_auxb_code_PDCBank.FieldName = "fk_auxb_code_PDCBank"
        Me.colfk_auxb_code_PDCBank.Name = "colfk_auxb_code_PDCBank"
        '
        'colPDCBankauxb_name
        '
        Me.colPDCBankauxb_name.FieldName = "PDCBankauxb_name"
        Me.colPDCBankauxb_name.Name = "colPDCBankauxb_name"
        '
        'colPDCBankch_aux_type
        '
        Me.colPDCBankch_aux_type.FieldName = "PDCBankch_aux_type"
        Me.colPDCBankch_aux_type.Name = "colPDCBankch_aux_type"
        '
        'colPDCBankCh_Name
        '
        Me.colPDCBankCh_Name.FieldName = "PDCBankCh_Name"
        Me.colPDCBankCh_Name.Name = "colPDCBankCh_Name"
        '
        'colmp_MachineID
        '
        resources.ApplyResources(Me.colmp_MachineID, "colmp_MachineID")
        Me.colmp_MachineID.ColumnEdit = Me.RepositoryItemSpinEditMachineId
        Me.colmp_MachineID.FieldName = "mp_MachineID"
        Me.colmp_MachineID.Name = "colmp_MachineID"
        '
        'RepositoryItemSpinEditMachineId
        '
        Me.RepositoryItemSpinEditMachineId.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditMachineId.DisplayFormat.FormatString = "###,###,##0.#########"
        Me.RepositoryItemSpinEditMachineId.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditMachineId.EditFormat.FormatString = "###,###,##0.#########"
        Me.RepositoryItemSpinEditMachineId.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditMachineId.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.RepositoryItemSpinEditMachineId.Name = "RepositoryItemSpinEditMachineId"
        '
        'tbRetMop
        '
        Me.tbRetMop.Controls.Add(Me.pnlRetMOP)
        Me.tbRetMop.Controls.Add(Me.PnlDfMOP)
        Me.tbRetMop.Name = "tbRetMop"
        resources.ApplyResources(Me.tbRetMop, "tbRetMop")
        '
        'pnlRetMOP
        '
        resources.ApplyResources(Me.pnlRetMOP, "pnlRetMOP")
        Me.pnlRetMOP.Controls.Add(Me.BLRetMopGridControl)
        Me.pnlRetMOP.Name = "pnlRetMOP"
        '
        'BLRetMopGridControl
        '
        Me.BLRetMopGridControl.DataSource = Me.BLRetMopBindingSource
        resources.ApplyResources(Me.BLRetMopGridControl, "BLRetMopGridControl")
        Me.BLRetMopGridControl.MainView = Me.BLRetMopGridView
        Me.BLRetMopGridControl.Name = "BLRetMopGridControl"
        Me.BLRetMopGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLRetMopGridView})
        '
        'BLRetMopBindingSource
        '
        Me.BLRetMopBindingSource.DataSource = GetType(MobileAdmin.BLRetMop)
        '
        'BLRetMopGridView
        '
        Me.BLRetMopGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRmfk_Cmp_seq, Me.colrm_seq, Me.colRmfk_mod_code, Me.colRmfk_cura_seq, Me.colRmcura_code1, Me.colRmcura_name1, Me.colRmcura_dec, Me.colmod_machine_id})
        Me.BLRetMopGridView.GridControl = Me.BLRetMopGridControl
        Me.BLRetMopGridView.Name = "BLRetMopGridView"
        Me.BLRetMopGridView.OptionsView.ColumnAutoWidth = False
        '
        'colRmfk_Cmp_seq
        '
        Me.colRmfk_Cmp_seq.FieldName = "fk_Cmp_seq"
        Me.colRmfk_Cmp_seq.Name = "colRmfk_Cmp_seq"
        '
        'colrm_seq
        '
        Me.colrm_seq.FieldName = "rm_seq"
        Me.colrm_seq.Name = "colrm_seq"
        '
        'colRmfk_mod_code
        '
        resources.ApplyResources(Me.colRmfk_mod_code, "colRmfk_mod_code")
        Me.colRmfk_mod_code.FieldName = "fk_mod_code"
        Me.colRmfk_mod_code.Name = "colRmfk_mod_code"
        '
        'colRmfk_cura_seq
        '
        Me.colRmfk_cura_seq.FieldName = "fk_cura_seq"
        Me.colRmfk_cura_seq.Name = "colRmfk_cura_seq"
        '
        'colRmcura_code1
        '
        resources.ApplyResources(Me.colRmcura_code1, "colRmcura_code1")
        Me.colRmcura_code1.FieldName = "cura_code1"
        Me.colRmcura_code1.Name = "colRmcura_code1"
        '
        'colRmcura_name1
        '
        Me.colRmcura_name1.FieldName = "cura_name1"
        Me.colRmcura_name1.Name = "colRmcura_name1"
        '
        'colRmcura_dec
        '
        Me.colRmcura_dec.FieldName = "cura_dec"
        Me.colRmcura_dec.Name = "colRmcura_dec"
        '
        'colmod_machine_id
        '
        resources.ApplyResources(Me.colmod_machine_id, "colmod_machine_id")
        Me.colmod_machine_id.FieldName = "mod_machine_id"
        Me.colmod_machine_id.Name = "colmod_machine_id"
        Me.colmod_machine_id.OptionsColumn.AllowEdit = False
        '
        'PnlDfMOP
        '
        resources.ApplyResources(Me.PnlDfMOP, "PnlDfMOP")
        Me.PnlDfMOP.Controls.Add(Par_dfCashMOP2Label)
        Me.PnlDfMOP.Controls.Add(Par_dfOnAccountMOPLabel)
        Me.PnlDfMOP.Controls.Add(Me.Par_dfOnAccountMOPTextEdit)
        Me.PnlDfMOP.Controls.Add(Me.Par_dfCashMOP2TextEdit)
        Me.PnlDfMOP.Controls.Add(Me.Par_dfCashMOPTextEdit)
        Me.PnlDfMOP.Controls.Add(Par_dfCashMOPLabel)
        Me.PnlDfMOP.Name = "PnlDfMOP"
        '
        'Spwm_FillCompanyParametersBindingSource
        '
        Me.Spwm_FillCompanyParametersBindingSource.DataMember = "spwm_FillCompanyParameters"
        Me.Spwm_FillCompanyParametersBindingSource.DataSource = Me.DSInitialization
        '
        'Spwm_FillCompanyParametersTableAdapter
        '
        Me.Spwm_FillCompanyParametersTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Connection = Nothing
        Me.TableAdapterManager.UpdateOrder = MobileAdmin.DSInitializationTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'frmCompanyParameters
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.pnlHeader)
        Me.KeyPreview = True
        Me.Name = "frmCompanyParameters"
        CType(Me.BLParamBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.CompanyTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_BarcodeMaxLenSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvScanOption.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_ApplyPricePromotionByBracketQtyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_FilterByPosBranchCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_showAltNameCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalesReplace_invt_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalesReturn_invt_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_showItemListPicCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrinterPaperWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrinterType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_hideCustomerCreditLimitCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_FilterMOPByMachineIDCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_promDiscFreeQtyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_EnableCounterInvCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhyC_reasonTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wa_name_ReqtransferTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Invt_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_InvRemarkMemoExEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wa_name_consignmentTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_MaxLoggedInDevicesSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_dfCashMOP2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_dfOnAccountMOPTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_dfCashMOPTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProducts.ResumeLayout(False)
        Me.pnlProducts.PerformLayout()
        CType(Me.Par_ShelfStockCountTemplateByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbParameters.ResumeLayout(False)
        Me.tbParameters.PerformLayout()
        CType(Me.pnlProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProfiles.ResumeLayout(False)
        Me.pnlProfiles.PerformLayout()
        CType(Me.Par_DfSOUsernameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ps_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bat_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wa_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.Par_nearbyRadiusSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_printPdfCRCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGeneral.ResumeLayout(False)
        Me.pnlGeneral.PerformLayout()
        CType(Me.Par_statisticsCurRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_ForceEnableLocationCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_ItemUOMRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_AllCustLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSellDor.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        Me.PanelControl11.PerformLayout()
        CType(Me.Fk_WhsDelRet_plateTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RSRGenFlStepDescTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_WDShowItemListPicCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_WDPrepareAndDeliverLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        Me.PanelControl10.PerformLayout()
        CType(Me.Par_mandRecSignatureCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_changeWSLocalURLCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.Par_offlineSyncLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        Me.PanelControl9.PerformLayout()
        CType(Me.Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_prepareOfflineDataLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.fk_cashINV_pc_codeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_StatisticsUOMLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_itemsSortingOrderByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_SalesByInvoiceTypeCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvRet_re_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_enableSpecialPromotionCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_printSerialInvCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.Par_AllowSoEditingCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_blockCustSOCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoCustFLStepDescTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SoSlsFLStepDescTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Par_ChangeCurSOCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.Par_uniqueSessionPCCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        Me.tbRecMop.ResumeLayout(False)
        CType(Me.BLRecMopGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRecMopBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRecMopGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditMachineId, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbRetMop.ResumeLayout(False)
        CType(Me.pnlRetMOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRetMOP.ResumeLayout(False)
        CType(Me.BLRetMopGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRetMopBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRetMopGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlDfMOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDfMOP.ResumeLayout(False)
        Me.PnlDfMOP.PerformLayout()
        CType(Me.Spwm_FillCompanyParametersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
