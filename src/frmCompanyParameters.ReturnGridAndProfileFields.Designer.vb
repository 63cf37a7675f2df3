Partial Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BLRetMopGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRmfk_Cmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrm_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRmfk_mod_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRmfk_cura_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRmcura_code1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRmcura_name1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRmcura_dec As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnlDfMOP As DevExpress.XtraEditors.PanelControl
    Friend WithEvents colfk_ch_account_no_PDCBank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_auxb_code_PDCBank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPDCBankauxb_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPDCBankch_aux_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPDCBankCh_Name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Par_promDiscFreeQtyLabel As System.Windows.Forms.Label
    Friend WithEvents Par_promDiscFreeQtyCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_FilterMOPByMachineIDCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colmp_MachineID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemSpinEditMachineId As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colmod_machine_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Par_hideCustomerCreditLimitCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboPrinterPaperWidth As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboPrinterType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Par_showItemListPicCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_BarcodeMaxLenSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblInvScanOption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboInvScanOption As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DSInitialization As MobileAdmin.DSInitialization
    Friend WithEvents Spwm_FillCompanyParametersTableAdapter As MobileAdmin.DSInitializationTableAdapters.spwm_FillCompanyParametersTableAdapter
    Friend WithEvents TableAdapterManager As MobileAdmin.DSInitializationTableAdapters.TableAdapterManager
    Friend WithEvents pnlProfiles As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Par_ChangeCurSOCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_printSerialInvCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_printPdfCRCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_ItemUOMRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Par_AllowSoEditingCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_DfSOUsernameTextEdit As DevExpress.XtraEditors.TextEdit

    Friend WithEvents Ps_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Bat_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Wa_nameTextEdit As DevExpress.XtraEditors.TextEdit

    Friend WithEvents SoSlsFLStepDescTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SoCustFLStepDescTextEdit As DevExpress.XtraEditors.TextEdit

    Friend WithEvents SalesReplace_invt_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SalesReturn_invt_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Par_showAltNameCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_enableSpecialPromotionCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_ForceEnableLocationCheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_FilterByPosBranchLabel As System.Windows.Forms.Label
    Friend WithEvents Par_FilterByPosBranchCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_ApplyPricePromotionByBracketQtyLabel As System.Windows.Forms.Label
End Class
