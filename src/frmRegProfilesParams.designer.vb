Partial Class frmRegProfilesParams
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLRegProfilesParamsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.SdStatus1 = New SD.SDStatus()
        Me.grdRegProfilesParams = New DevExpress.XtraGrid.GridControl()
        Me.BLRegProfilesParamsGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.colfk_aux_id = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_rg_id = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_id = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colCmpCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_defaultCmp = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAuxName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_wa_code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_ps_code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBatchName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colfk_bat_code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAccCmpSeq = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_SOUsername = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_ProfileDescription = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRpauxUsername = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_SDActivateOffline = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_OfflinePrintSpc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRpauxPassword = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colwa_name = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPOSName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_MachineID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemSpinEditInteger = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colrgp_ShiftNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJDBrName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessInvoice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessReceipt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessSalesOrder = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessSalesNote = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessTimeSheet = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessRequestReturn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessConsignment = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessConsignmentReturn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_AccessReqTransfer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_pendingInv = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_ShowItemAvailableQty = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_SOPrintLayout = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditSOPrintLayout = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colrgp_InvItemsAvQty = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditInvItemsAvQty = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colrgp_fdPcWhs = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditPCWhs = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colrgp_HideQtyBtnPhyC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_printerType = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditPrinterType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colrgp_printerPaperWidth = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditPaperWidth = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colrgp_MaxOffRecDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_MaxOffSendDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJDBrCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colrgp_showCust = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEditShowCust = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gbGeneral = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandSelldorFilldor = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandJobDor = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gbAccess = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gbShowItemAvailableQTY = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandSOPrintLayout = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandFilldor = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandPrinters = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandOffline = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandShelfDor = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.BLRegProfilesParamsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegProfilesParams, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRegProfilesParamsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditInteger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditSOPrintLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditInvItemsAvQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPCWhs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPrinterType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPaperWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditShowCust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLRegProfilesParamsBindingSource
        '
        Me.BLRegProfilesParamsBindingSource.DataSource = GetType(MobileAdmin.BLRegProfilesParams)
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLRegProfilesParamsBindingSource
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2014, 9, 9, 9, 45, 30, 0)
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(0, 312)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2014, 9, 9, 9, 45, 30, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(848, 27)
        Me.SdStatus1.TabIndex = 1
        '
        'grdRegProfilesParams
        '
        Me.grdRegProfilesParams.DataSource = Me.BLRegProfilesParamsBindingSource
        Me.grdRegProfilesParams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRegProfilesParams.Location = New System.Drawing.Point(0, 0)
        Me.grdRegProfilesParams.MainView = Me.BLRegProfilesParamsGridView
        Me.grdRegProfilesParams.Name = "grdRegProfilesParams"
        Me.grdRegProfilesParams.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEditInteger, Me.RepositoryItemLookUpEditSOPrintLayout, Me.RepositoryItemLookUpEditInvItemsAvQty, Me.RepositoryItemLookUpEditPrinterType, Me.RepositoryItemLookUpEditPaperWidth, Me.RepositoryItemLookUpEditPCWhs, Me.RepositoryItemLookUpEditShowCust})
        Me.grdRegProfilesParams.Size = New System.Drawing.Size(848, 312)
        Me.grdRegProfilesParams.TabIndex = 1
        Me.grdRegProfilesParams.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLRegProfilesParamsGridView})
        '
        'BLRegProfilesParamsGridView
        '
        Me.BLRegProfilesParamsGridView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbGeneral, Me.gridBandSelldorFilldor, Me.gridBandJobDor, Me.gbAccess, Me.gbShowItemAvailableQTY, Me.gridBandSOPrintLayout, Me.gridBandFilldor, Me.gridBandPrinters, Me.gridBandOffline, Me.gridBandShelfDor})
        Me.BLRegProfilesParamsGridView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colfk_rg_id, Me.colrgp_id, Me.colCmpCode, Me.colfk_cmp_seq, Me.colwa_name, Me.colfk_wa_code, Me.colAuxName, Me.colfk_aux_id, Me.colfk_ps_code, Me.colPOSName, Me.colfk_bat_code, Me.colBatchName, Me.colAccCmpSeq, Me.colRpauxUsername, Me.colRpauxPassword, Me.colrgp_ProfileDescription, Me.colrgp_SOUsername, Me.colrgp_MachineID, Me.colrgp_ShiftNo, Me.colrgp_AccessInvoice, Me.colrgp_AccessReceipt, Me.colrgp_AccessRequestReturn, Me.colrgp_AccessSalesNote, Me.colrgp_AccessSalesOrder, Me.colrgp_AccessTimeSheet, Me.colrgp_ShowItemAvailableQty, Me.colrgp_SOPrintLayout, Me.colrgp_AccessConsignment, Me.colrgp_AccessConsignmentReturn, Me.colrgp_pendingInv, Me.colrgp_AccessReqTransfer, Me.colrgp_InvItemsAvQty, Me.colJDBrCode, Me.colJDBrName, Me.colrgp_printerPaperWidth, Me.colrgp_printerType, Me.colrgp_HideQtyBtnPhyC, Me.colrgp_fdPcWhs, Me.colrgp_SDActivateOffline, Me.colrgp_OfflinePrintSpc, Me.colrgp_defaultCmp, Me.colrgp_MaxOffRecDate, Me.colrgp_MaxOffSendDate, Me.colrgp_showCust})
        Me.BLRegProfilesParamsGridView.GridControl = Me.grdRegProfilesParams
        Me.BLRegProfilesParamsGridView.Name = "BLRegProfilesParamsGridView"
        '
        'colfk_aux_id
        '
        Me.colfk_aux_id.FieldName = "fk_aux_id"
        Me.colfk_aux_id.Name = "colfk_aux_id"
        Me.colfk_aux_id.Width = 48
        '
        'colfk_rg_id
        '
        Me.colfk_rg_id.Caption = "Profile ID"
        Me.colfk_rg_id.FieldName = "fk_rg_id"
        Me.colfk_rg_id.Name = "colfk_rg_id"
        Me.colfk_rg_id.Visible = True
        Me.colfk_rg_id.Width = 61
        '
        'colrgp_id
        '
        Me.colrgp_id.Caption = "ID"
        Me.colrgp_id.FieldName = "rgp_id"
        Me.colrgp_id.Name = "colrgp_id"
        Me.colrgp_id.Visible = True
        Me.colrgp_id.Width = 61
        '
        'colCmpCode
        '
        Me.colCmpCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.colCmpCode.AppearanceHeader.Options.UseFont = True
        Me.colCmpCode.Caption = "Company"
        Me.colCmpCode.FieldName = "CmpCode"
        Me.colCmpCode.Name = "colCmpCode"
        Me.colCmpCode.Visible = True
        Me.colCmpCode.Width = 68
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        Me.colfk_cmp_seq.Width = 71
        '
        'colrgp_defaultCmp
        '
        Me.colrgp_defaultCmp.Caption = "Default Company"
        Me.colrgp_defaultCmp.FieldName = "rgp_defaultCmp"
        Me.colrgp_defaultCmp.Name = "colrgp_defaultCmp"
        Me.colrgp_defaultCmp.Width = 103
        '
        'colAuxName
        '
        Me.colAuxName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.colAuxName.AppearanceHeader.Options.UseFont = True
        Me.colAuxName.Caption = "Third Party"
        Me.colAuxName.FieldName = "AuxName"
        Me.colAuxName.Name = "colAuxName"
        Me.colAuxName.Visible = True
        Me.colAuxName.Width = 71
        '
        'colfk_wa_code
        '
        Me.colfk_wa_code.FieldName = "fk_wa_code"
        Me.colfk_wa_code.Name = "colfk_wa_code"
        Me.colfk_wa_code.Width = 48
        '
        'colfk_ps_code
        '
        Me.colfk_ps_code.FieldName = "fk_ps_code"
        Me.colfk_ps_code.Name = "colfk_ps_code"
        Me.colfk_ps_code.Width = 48
        '
        'colBatchName
        '
        Me.colBatchName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.colBatchName.AppearanceHeader.Options.UseFont = True
        Me.colBatchName.Caption = "Batch"
        Me.colBatchName.FieldName = "BatchName"
        Me.colBatchName.Name = "colBatchName"
        Me.colBatchName.Visible = True
        Me.colBatchName.Width = 44
        '
        'colfk_bat_code
        '
        Me.colfk_bat_code.FieldName = "fk_bat_code"
        Me.colfk_bat_code.Name = "colfk_bat_code"
        Me.colfk_bat_code.Width = 48
        '
        'colAccCmpSeq
        '
        Me.colAccCmpSeq.FieldName = "AccCmpSeq"
        Me.colAccCmpSeq.Name = "colAccCmpSeq"
        Me.colAccCmpSeq.Width = 48
        '
        'colrgp_SOUsername
        '
        Me.colrgp_SOUsername.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.colrgp_SOUsername.AppearanceHeader.Options.UseFont = True
        Me.colrgp_SOUsername.Caption = "Sales Order Username"
        Me.colrgp_SOUsername.FieldName = "rgp_SOUsername"
        Me.colrgp_SOUsername.Name = "colrgp_SOUsername"
        Me.colrgp_SOUsername.Visible = True
        Me.colrgp_SOUsername.Width = 132
        '
        'colrgp_ProfileDescription
        '
        Me.colrgp_ProfileDescription.Caption = "Profile Description"
        Me.colrgp_ProfileDescription.FieldName = "rgp_ProfileDescription"
        Me.colrgp_ProfileDescription.Name = "colrgp_ProfileDescription"
        Me.colrgp_ProfileDescription.Visible = True
        Me.colrgp_ProfileDescription.Width = 111
        '
        'colRpauxUsername
        '
        Me.colRpauxUsername.Caption = "Third Party Username"
        Me.colRpauxUsername.FieldName = "RpauxUsername"
        Me.colRpauxUsername.Name = "colRpauxUsername"
        Me.colRpauxUsername.Visible = True
        Me.colRpauxUsername.Width = 132
        '
        'colrgp_SDActivateOffline
        '
        Me.colrgp_SDActivateOffline.Caption = "Offline"
        Me.colrgp_SDActivateOffline.FieldName = "rgp_SDActivateOffline"
        Me.colrgp_SDActivateOffline.Name = "colrgp_SDActivateOffline"
        Me.colrgp_SDActivateOffline.Visible = True
        Me.colrgp_SDActivateOffline.Width = 87
        '
        'colrgp_OfflinePrintSpc
        '
        Me.colrgp_OfflinePrintSpc.Caption = "Offline Print Special"
        Me.colrgp_OfflinePrintSpc.FieldName = "rgp_OfflinePrintSpc"
        Me.colrgp_OfflinePrintSpc.Name = "colrgp_OfflinePrintSpc"
        Me.colrgp_OfflinePrintSpc.Visible = True
        Me.colrgp_OfflinePrintSpc.Width = 104
        '
        'colRpauxPassword
        '
        Me.colRpauxPassword.Caption = "Third Party Password"
        Me.colRpauxPassword.FieldName = "RpauxPassword"
        Me.colRpauxPassword.Name = "colRpauxPassword"
        Me.colRpauxPassword.Width = 185
        '
        'colwa_name
        '
        Me.colwa_name.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.colwa_name.AppearanceHeader.Options.UseFont = True
        Me.colwa_name.Caption = "Warehouse"
        Me.colwa_name.FieldName = "wa_name"
        Me.colwa_name.Name = "colwa_name"
        Me.colwa_name.Visible = True
        Me.colwa_name.Width = 89
        '
        'colPOSName
        '
        Me.colPOSName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.colPOSName.AppearanceHeader.Options.UseFont = True
        Me.colPOSName.Caption = "POS"
        Me.colPOSName.FieldName = "POSName"
        Me.colPOSName.Name = "colPOSName"
        Me.colPOSName.Visible = True
        Me.colPOSName.Width = 40
        '
        'colrgp_MachineID
        '
        Me.colrgp_MachineID.Caption = "Machine"
        Me.colrgp_MachineID.ColumnEdit = Me.RepositoryItemSpinEditInteger
        Me.colrgp_MachineID.FieldName = "rgp_MachineID"
        Me.colrgp_MachineID.Name = "colrgp_MachineID"
        Me.colrgp_MachineID.Visible = True
        Me.colrgp_MachineID.Width = 54
        '
        'RepositoryItemSpinEditInteger
        '
        Me.RepositoryItemSpinEditInteger.AutoHeight = False
        Me.RepositoryItemSpinEditInteger.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditInteger.DisplayFormat.FormatString = "###,###,##0"
        Me.RepositoryItemSpinEditInteger.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditInteger.EditFormat.FormatString = "###,###,##0"
        Me.RepositoryItemSpinEditInteger.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditInteger.Mask.EditMask = "###,###,##0"
        Me.RepositoryItemSpinEditInteger.Name = "RepositoryItemSpinEditInteger"
        '
        'colrgp_ShiftNo
        '
        Me.colrgp_ShiftNo.Caption = "Shift"
        Me.colrgp_ShiftNo.ColumnEdit = Me.RepositoryItemSpinEditInteger
        Me.colrgp_ShiftNo.FieldName = "rgp_ShiftNo"
        Me.colrgp_ShiftNo.Name = "colrgp_ShiftNo"
        Me.colrgp_ShiftNo.Visible = True
        Me.colrgp_ShiftNo.Width = 32
        '
        'colJDBrName
        '
        Me.colJDBrName.Caption = "Branch"
        Me.colJDBrName.FieldName = "JDBrName"
        Me.colJDBrName.Name = "colJDBrName"
        Me.colJDBrName.Visible = True
        Me.colJDBrName.Width = 66
        '
        'colrgp_AccessInvoice
        '
        Me.colrgp_AccessInvoice.Caption = "Invoice"
        Me.colrgp_AccessInvoice.FieldName = "rgp_AccessInvoice"
        Me.colrgp_AccessInvoice.Name = "colrgp_AccessInvoice"
        Me.colrgp_AccessInvoice.Width = 44
        '
        'colrgp_AccessReceipt
        '
        Me.colrgp_AccessReceipt.Caption = "Receipt"
        Me.colrgp_AccessReceipt.FieldName = "rgp_AccessReceipt"
        Me.colrgp_AccessReceipt.Name = "colrgp_AccessReceipt"
        Me.colrgp_AccessReceipt.Width = 45
        '
        'colrgp_AccessSalesOrder
        '
        Me.colrgp_AccessSalesOrder.Caption = "Sales Order"
        Me.colrgp_AccessSalesOrder.FieldName = "rgp_AccessSalesOrder"
        Me.colrgp_AccessSalesOrder.Name = "colrgp_AccessSalesOrder"
        Me.colrgp_AccessSalesOrder.Width = 67
        '
        'colrgp_AccessSalesNote
        '
        Me.colrgp_AccessSalesNote.Caption = "Sales Note"
        Me.colrgp_AccessSalesNote.FieldName = "rgp_AccessSalesNote"
        Me.colrgp_AccessSalesNote.Name = "colrgp_AccessSalesNote"
        Me.colrgp_AccessSalesNote.Width = 65
        '
        'colrgp_AccessTimeSheet
        '
        Me.colrgp_AccessTimeSheet.Caption = "Time Sheet"
        Me.colrgp_AccessTimeSheet.FieldName = "rgp_AccessTimeSheet"
        Me.colrgp_AccessTimeSheet.Name = "colrgp_AccessTimeSheet"
        Me.colrgp_AccessTimeSheet.Width = 65
        '
        'colrgp_AccessRequestReturn
        '
        Me.colrgp_AccessRequestReturn.Caption = "Request Return"
        Me.colrgp_AccessRequestReturn.FieldName = "rgp_AccessRequestReturn"
        Me.colrgp_AccessRequestReturn.Name = "colrgp_AccessRequestReturn"
        Me.colrgp_AccessRequestReturn.Width = 94
        '
        'colrgp_AccessConsignment
        '
        Me.colrgp_AccessConsignment.Caption = "Consignment"
        Me.colrgp_AccessConsignment.FieldName = "rgp_AccessConsignment"
        Me.colrgp_AccessConsignment.Name = "colrgp_AccessConsignment"
        Me.colrgp_AccessConsignment.Width = 70
        '
        'colrgp_AccessConsignmentReturn
        '
        Me.colrgp_AccessConsignmentReturn.Caption = "Consignment Return"
        Me.colrgp_AccessConsignmentReturn.FieldName = "rgp_AccessConsignmentReturn"
        Me.colrgp_AccessConsignmentReturn.Name = "colrgp_AccessConsignmentReturn"
        Me.colrgp_AccessConsignmentReturn.Width = 107
        '
        'colrgp_AccessReqTransfer
        '
        Me.colrgp_AccessReqTransfer.Caption = "Request Transfer"
        Me.colrgp_AccessReqTransfer.FieldName = "rgp_AccessReqTransfer"
        Me.colrgp_AccessReqTransfer.Name = "colrgp_AccessReqTransfer"
        Me.colrgp_AccessReqTransfer.Width = 95
        '
        'colrgp_pendingInv
        '
        Me.colrgp_pendingInv.Caption = "Pending Invoice"
        Me.colrgp_pendingInv.FieldName = "rgp_pendingInv"
        Me.colrgp_pendingInv.Name = "colrgp_pendingInv"
        Me.colrgp_pendingInv.Visible = True
        Me.colrgp_pendingInv.Width = 86
        '
        'colrgp_ShowItemAvailableQty
        '
        Me.colrgp_ShowItemAvailableQty.Caption = "Show Item Available Qty"
        Me.colrgp_ShowItemAvailableQty.FieldName = "rgp_ShowItemAvailableQty"
        Me.colrgp_ShowItemAvailableQty.Name = "colrgp_ShowItemAvailableQty"
        Me.colrgp_ShowItemAvailableQty.Visible = True
        Me.colrgp_ShowItemAvailableQty.Width = 126
        '
        'colrgp_SOPrintLayout
        '
        Me.colrgp_SOPrintLayout.Caption = "Sales Order Print Layout"
        Me.colrgp_SOPrintLayout.ColumnEdit = Me.RepositoryItemLookUpEditSOPrintLayout
        Me.colrgp_SOPrintLayout.FieldName = "rgp_SOPrintLayout"
        Me.colrgp_SOPrintLayout.Name = "colrgp_SOPrintLayout"
        Me.colrgp_SOPrintLayout.Visible = True
        Me.colrgp_SOPrintLayout.Width = 125
        '
        'RepositoryItemLookUpEditSOPrintLayout
        '
        Me.RepositoryItemLookUpEditSOPrintLayout.AutoHeight = False
        Me.RepositoryItemLookUpEditSOPrintLayout.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditSOPrintLayout.Name = "RepositoryItemLookUpEditSOPrintLayout"
        Me.RepositoryItemLookUpEditSOPrintLayout.ShowHeader = False
        Me.RepositoryItemLookUpEditSOPrintLayout.ValueMember = "ID"
        '
        'colrgp_InvItemsAvQty
        '
        Me.colrgp_InvItemsAvQty.Caption = "Items Available Quantity In Invoice"
        Me.colrgp_InvItemsAvQty.ColumnEdit = Me.RepositoryItemLookUpEditInvItemsAvQty
        Me.colrgp_InvItemsAvQty.FieldName = "rgp_InvItemsAvQty"
        Me.colrgp_InvItemsAvQty.Name = "colrgp_InvItemsAvQty"
        Me.colrgp_InvItemsAvQty.Visible = True
        Me.colrgp_InvItemsAvQty.Width = 187
        '
        'RepositoryItemLookUpEditInvItemsAvQty
        '
        Me.RepositoryItemLookUpEditInvItemsAvQty.AutoHeight = False
        Me.RepositoryItemLookUpEditInvItemsAvQty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditInvItemsAvQty.Name = "RepositoryItemLookUpEditInvItemsAvQty"
        Me.RepositoryItemLookUpEditInvItemsAvQty.ShowHeader = False
        '
        'colrgp_fdPcWhs
        '
        Me.colrgp_fdPcWhs.Caption = "FillDor WHS"
        Me.colrgp_fdPcWhs.ColumnEdit = Me.RepositoryItemLookUpEditPCWhs
        Me.colrgp_fdPcWhs.FieldName = "rgp_fdPcWhs"
        Me.colrgp_fdPcWhs.Name = "colrgp_fdPcWhs"
        Me.colrgp_fdPcWhs.Visible = True
        Me.colrgp_fdPcWhs.Width = 108
        '
        'RepositoryItemLookUpEditPCWhs
        '
        Me.RepositoryItemLookUpEditPCWhs.AutoHeight = False
        Me.RepositoryItemLookUpEditPCWhs.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditPCWhs.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.RepositoryItemLookUpEditPCWhs.Name = "RepositoryItemLookUpEditPCWhs"
        Me.RepositoryItemLookUpEditPCWhs.ShowHeader = False
        '
        'colrgp_HideQtyBtnPhyC
        '
        Me.colrgp_HideQtyBtnPhyC.Caption = "Hide plus/Minus Buttons on Physical Count"
        Me.colrgp_HideQtyBtnPhyC.FieldName = "rgp_HideQtyBtnPhyC"
        Me.colrgp_HideQtyBtnPhyC.Name = "colrgp_HideQtyBtnPhyC"
        Me.colrgp_HideQtyBtnPhyC.Visible = True
        Me.colrgp_HideQtyBtnPhyC.Width = 210
        '
        'colrgp_printerType
        '
        Me.colrgp_printerType.Caption = "Printer Type"
        Me.colrgp_printerType.ColumnEdit = Me.RepositoryItemLookUpEditPrinterType
        Me.colrgp_printerType.FieldName = "rgp_printerType"
        Me.colrgp_printerType.Name = "colrgp_printerType"
        Me.colrgp_printerType.Visible = True
        Me.colrgp_printerType.Width = 67
        '
        'RepositoryItemLookUpEditPrinterType
        '
        Me.RepositoryItemLookUpEditPrinterType.AutoHeight = False
        Me.RepositoryItemLookUpEditPrinterType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditPrinterType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.RepositoryItemLookUpEditPrinterType.Name = "RepositoryItemLookUpEditPrinterType"
        Me.RepositoryItemLookUpEditPrinterType.ShowHeader = False
        '
        'colrgp_printerPaperWidth
        '
        Me.colrgp_printerPaperWidth.Caption = "Printer Paper Width"
        Me.colrgp_printerPaperWidth.ColumnEdit = Me.RepositoryItemLookUpEditPaperWidth
        Me.colrgp_printerPaperWidth.FieldName = "rgp_printerPaperWidth"
        Me.colrgp_printerPaperWidth.Name = "colrgp_printerPaperWidth"
        Me.colrgp_printerPaperWidth.Visible = True
        Me.colrgp_printerPaperWidth.Width = 105
        '
        'RepositoryItemLookUpEditPaperWidth
        '
        Me.RepositoryItemLookUpEditPaperWidth.AutoHeight = False
        Me.RepositoryItemLookUpEditPaperWidth.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditPaperWidth.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.RepositoryItemLookUpEditPaperWidth.Name = "RepositoryItemLookUpEditPaperWidth"
        Me.RepositoryItemLookUpEditPaperWidth.ShowHeader = False
        '
        'colrgp_MaxOffRecDate
        '
        Me.colrgp_MaxOffRecDate.Caption = "Offline Get Data Date"
        Me.colrgp_MaxOffRecDate.DisplayFormat.FormatString = "dd/MM/yyyy hh:mm:ss tt"
        Me.colrgp_MaxOffRecDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colrgp_MaxOffRecDate.FieldName = "rgp_MaxOffRecDate"
        Me.colrgp_MaxOffRecDate.Name = "colrgp_MaxOffRecDate"
        Me.colrgp_MaxOffRecDate.OptionsColumn.AllowEdit = False
        Me.colrgp_MaxOffRecDate.Visible = True
        Me.colrgp_MaxOffRecDate.Width = 161
        '
        'colrgp_MaxOffSendDate
        '
        Me.colrgp_MaxOffSendDate.Caption = "Offline Send Data Date"
        Me.colrgp_MaxOffSendDate.DisplayFormat.FormatString = "dd/MM/yyyy hh:mm:ss tt"
        Me.colrgp_MaxOffSendDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colrgp_MaxOffSendDate.FieldName = "rgp_MaxOffSendDate"
        Me.colrgp_MaxOffSendDate.Name = "colrgp_MaxOffSendDate"
        Me.colrgp_MaxOffSendDate.OptionsColumn.AllowEdit = False
        Me.colrgp_MaxOffSendDate.Visible = True
        Me.colrgp_MaxOffSendDate.Width = 153
        '
        'colJDBrCode
        '
        Me.colJDBrCode.FieldName = "JDBrCode"
        Me.colJDBrCode.Name = "colJDBrCode"
        '
        'colrgp_showCust
        '
        Me.colrgp_showCust.Caption = "Show Customers"
        Me.colrgp_showCust.ColumnEdit = Me.RepositoryItemLookUpEditShowCust
        Me.colrgp_showCust.FieldName = "rgp_showCust"
        Me.colrgp_showCust.Name = "colrgp_showCust"
        Me.colrgp_showCust.Visible = True
        Me.colrgp_showCust.Width = 115
        '
        'RepositoryItemLookUpEditShowCust
        '
        Me.RepositoryItemLookUpEditShowCust.AutoHeight = False
        Me.RepositoryItemLookUpEditShowCust.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditShowCust.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Id", "Id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.RepositoryItemLookUpEditShowCust.DropDownRows = 3
        Me.RepositoryItemLookUpEditShowCust.Name = "RepositoryItemLookUpEditShowCust"
        Me.RepositoryItemLookUpEditShowCust.ShowHeader = False
        '
        'gbGeneral
        '
        Me.gbGeneral.Columns.Add(Me.colfk_aux_id)
        Me.gbGeneral.Columns.Add(Me.colfk_rg_id)
        Me.gbGeneral.Columns.Add(Me.colrgp_id)
        Me.gbGeneral.Columns.Add(Me.colCmpCode)
        Me.gbGeneral.Columns.Add(Me.colfk_cmp_seq)
        Me.gbGeneral.Columns.Add(Me.colrgp_defaultCmp)
        Me.gbGeneral.Columns.Add(Me.colAuxName)
        Me.gbGeneral.Columns.Add(Me.colfk_wa_code)
        Me.gbGeneral.Columns.Add(Me.colfk_ps_code)
        Me.gbGeneral.Columns.Add(Me.colBatchName)
        Me.gbGeneral.Columns.Add(Me.colfk_bat_code)
        Me.gbGeneral.Columns.Add(Me.colAccCmpSeq)
        Me.gbGeneral.Columns.Add(Me.colrgp_SOUsername)
        Me.gbGeneral.Columns.Add(Me.colrgp_ProfileDescription)
        Me.gbGeneral.Columns.Add(Me.colRpauxUsername)
        Me.gbGeneral.Columns.Add(Me.colrgp_SDActivateOffline)
        Me.gbGeneral.Columns.Add(Me.colrgp_OfflinePrintSpc)
        Me.gbGeneral.Columns.Add(Me.colRpauxPassword)
        Me.gbGeneral.Name = "gbGeneral"
        Me.gbGeneral.Width = 871
        '
        'gridBandSelldorFilldor
        '
        Me.gridBandSelldorFilldor.Columns.Add(Me.colwa_name)
        Me.gridBandSelldorFilldor.Columns.Add(Me.colPOSName)
        Me.gridBandSelldorFilldor.Columns.Add(Me.colrgp_MachineID)
        Me.gridBandSelldorFilldor.Columns.Add(Me.colrgp_ShiftNo)
        Me.gridBandSelldorFilldor.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.gridBandSelldorFilldor.Name = "gridBandSelldorFilldor"
        Me.gridBandSelldorFilldor.Width = 215
        '
        'gridBandJobDor
        '
        Me.gridBandJobDor.Columns.Add(Me.colJDBrName)
        Me.gridBandJobDor.Name = "gridBandJobDor"
        Me.gridBandJobDor.Width = 66
        '
        'gbAccess
        '
        Me.gbAccess.AppearanceHeader.Options.UseTextOptions = True
        Me.gbAccess.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbAccess.Caption = "Access Screens"
        Me.gbAccess.Columns.Add(Me.colrgp_AccessInvoice)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessReceipt)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessSalesOrder)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessSalesNote)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessTimeSheet)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessRequestReturn)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessConsignment)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessConsignmentReturn)
        Me.gbAccess.Columns.Add(Me.colrgp_AccessReqTransfer)
        Me.gbAccess.Name = "gbAccess"
        Me.gbAccess.Visible = False
        Me.gbAccess.Width = 44
        '
        'gbShowItemAvailableQTY
        '
        Me.gbShowItemAvailableQTY.Columns.Add(Me.colrgp_pendingInv)
        Me.gbShowItemAvailableQTY.Columns.Add(Me.colrgp_ShowItemAvailableQty)
        Me.gbShowItemAvailableQTY.Name = "gbShowItemAvailableQTY"
        Me.gbShowItemAvailableQTY.Width = 212
        '
        'gridBandSOPrintLayout
        '
        Me.gridBandSOPrintLayout.Columns.Add(Me.colrgp_SOPrintLayout)
        Me.gridBandSOPrintLayout.Columns.Add(Me.colrgp_InvItemsAvQty)
        Me.gridBandSOPrintLayout.Name = "gridBandSOPrintLayout"
        Me.gridBandSOPrintLayout.Width = 312
        '
        'gridBandFilldor
        '
        Me.gridBandFilldor.Columns.Add(Me.colrgp_fdPcWhs)
        Me.gridBandFilldor.Columns.Add(Me.colrgp_HideQtyBtnPhyC)
        Me.gridBandFilldor.Name = "gridBandFilldor"
        Me.gridBandFilldor.Width = 318
        '
        'gridBandPrinters
        '
        Me.gridBandPrinters.Columns.Add(Me.colrgp_printerType)
        Me.gridBandPrinters.Columns.Add(Me.colrgp_printerPaperWidth)
        Me.gridBandPrinters.Name = "gridBandPrinters"
        Me.gridBandPrinters.Width = 172
        '
        'gridBandOffline
        '
        Me.gridBandOffline.Columns.Add(Me.colrgp_MaxOffRecDate)
        Me.gridBandOffline.Columns.Add(Me.colrgp_MaxOffSendDate)
        Me.gridBandOffline.Name = "gridBandOffline"
        Me.gridBandOffline.Width = 314
        '
        'gridBandShelfDor
        '
        Me.gridBandShelfDor.Columns.Add(Me.colrgp_showCust)
        Me.gridBandShelfDor.Name = "gridBandShelfDor"
        Me.gridBandShelfDor.Width = 115
        '
        'frmRegProfilesParams
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(848, 339)
        Me.Controls.Add(Me.grdRegProfilesParams)
        Me.Controls.Add(Me.SdStatus1)
        Me.KeyPreview = True
        Me.Name = "frmRegProfilesParams"
        Me.Text = "Profile Parameters"
        CType(Me.BLRegProfilesParamsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegProfilesParams, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRegProfilesParamsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditInteger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditSOPrintLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditInvItemsAvQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPCWhs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPrinterType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPaperWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditShowCust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
