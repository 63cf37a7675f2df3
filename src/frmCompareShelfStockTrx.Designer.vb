<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompareShelfStockTrx
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BLCompareShelfStockTrxBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLCompareShelfStockTrxGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BLCompareShelfStockTrxGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grBandIem = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colia_item_id = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colia_item_code = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colia_name = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colunCodeTrx = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshSeqTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshDateTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshDescTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraSeqTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraCodeTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraDecTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colremarkTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colbarcodeTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshSeqTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshDateTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshDescTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraSeqTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraCodeTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraDecTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colremarkTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colbarcodeTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshSeqTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshDateTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colsshDescTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraSeqTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraCodeTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colcuraDecTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colremarkTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colbarcodeTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grBandTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colqtyTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemSpinEditQty = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colitemPriceTrx1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemSpinEditPrice1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.grBandTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colqtyTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colitemPriceTrx2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemSpinEditPrice2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.grBandTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colqtyTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colitemPriceTrx3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemSpinEditPrice3 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        CType(Me.BLCompareShelfStockTrxBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCompareShelfStockTrxGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCompareShelfStockTrxGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditPrice1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditPrice2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditPrice3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLCompareShelfStockTrxBindingSource
        '
        Me.BLCompareShelfStockTrxBindingSource.DataSource = GetType(MobileAdmin.BLCompareShelfStockTrx)
        '
        'BLCompareShelfStockTrxGridControl
        '
        Me.BLCompareShelfStockTrxGridControl.DataSource = Me.BLCompareShelfStockTrxBindingSource
        Me.BLCompareShelfStockTrxGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLCompareShelfStockTrxGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLCompareShelfStockTrxGridControl.MainView = Me.BLCompareShelfStockTrxGridView
        Me.BLCompareShelfStockTrxGridControl.Name = "BLCompareShelfStockTrxGridControl"
        Me.BLCompareShelfStockTrxGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEditQty, Me.RepositoryItemSpinEditPrice1, Me.RepositoryItemSpinEditPrice2, Me.RepositoryItemSpinEditPrice3})
        Me.BLCompareShelfStockTrxGridControl.Size = New System.Drawing.Size(1026, 387)
        Me.BLCompareShelfStockTrxGridControl.TabIndex = 1
        Me.BLCompareShelfStockTrxGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLCompareShelfStockTrxGridView})
        '
        'BLCompareShelfStockTrxGridView
        '
        Me.BLCompareShelfStockTrxGridView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grBandIem, Me.gridBand7, Me.gridBand6, Me.gridBand5, Me.grBandTrx1, Me.grBandTrx2, Me.grBandTrx3})
        Me.BLCompareShelfStockTrxGridView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colfk_cmp_seq, Me.colia_item_id, Me.colia_item_code, Me.colia_name, Me.colsshSeqTrx1, Me.colsshDateTrx1, Me.colsshDescTrx1, Me.colcuraSeqTrx1, Me.colcuraCodeTrx1, Me.colcuraDecTrx1, Me.colitemPriceTrx1, Me.colqtyTrx1, Me.colremarkTrx1, Me.colbarcodeTrx1, Me.colsshSeqTrx2, Me.colsshDateTrx2, Me.colsshDescTrx2, Me.colcuraSeqTrx2, Me.colcuraCodeTrx2, Me.colcuraDecTrx2, Me.colitemPriceTrx2, Me.colqtyTrx2, Me.colremarkTrx2, Me.colbarcodeTrx2, Me.colsshSeqTrx3, Me.colsshDateTrx3, Me.colsshDescTrx3, Me.colcuraSeqTrx3, Me.colcuraCodeTrx3, Me.colcuraDecTrx3, Me.colitemPriceTrx3, Me.colqtyTrx3, Me.colremarkTrx3, Me.colbarcodeTrx3, Me.colunCodeTrx})
        Me.BLCompareShelfStockTrxGridView.GridControl = Me.BLCompareShelfStockTrxGridControl
        Me.BLCompareShelfStockTrxGridView.Name = "BLCompareShelfStockTrxGridView"
        '
        'grBandIem
        '
        Me.grBandIem.Caption = "Item"
        Me.grBandIem.Columns.Add(Me.colfk_cmp_seq)
        Me.grBandIem.Columns.Add(Me.colia_item_id)
        Me.grBandIem.Columns.Add(Me.colia_item_code)
        Me.grBandIem.Columns.Add(Me.colia_name)
        Me.grBandIem.Columns.Add(Me.colunCodeTrx)
        Me.grBandIem.Columns.Add(Me.colsshSeqTrx1)
        Me.grBandIem.Columns.Add(Me.colsshDateTrx1)
        Me.grBandIem.Columns.Add(Me.colsshDescTrx1)
        Me.grBandIem.Columns.Add(Me.colcuraSeqTrx1)
        Me.grBandIem.Columns.Add(Me.colcuraCodeTrx1)
        Me.grBandIem.Columns.Add(Me.colcuraDecTrx1)
        Me.grBandIem.Columns.Add(Me.colremarkTrx1)
        Me.grBandIem.Columns.Add(Me.colbarcodeTrx1)
        Me.grBandIem.Columns.Add(Me.colsshSeqTrx2)
        Me.grBandIem.Columns.Add(Me.colsshDateTrx2)
        Me.grBandIem.Columns.Add(Me.colsshDescTrx2)
        Me.grBandIem.Columns.Add(Me.colcuraSeqTrx2)
        Me.grBandIem.Columns.Add(Me.colcuraCodeTrx2)
        Me.grBandIem.Columns.Add(Me.colcuraDecTrx2)
        Me.grBandIem.Columns.Add(Me.colremarkTrx2)
        Me.grBandIem.Columns.Add(Me.colbarcodeTrx2)
        Me.grBandIem.Columns.Add(Me.colsshSeqTrx3)
        Me.grBandIem.Columns.Add(Me.colsshDateTrx3)
        Me.grBandIem.Columns.Add(Me.colsshDescTrx3)
        Me.grBandIem.Columns.Add(Me.colcuraSeqTrx3)
        Me.grBandIem.Columns.Add(Me.colcuraCodeTrx3)
        Me.grBandIem.Columns.Add(Me.colcuraDecTrx3)
        Me.grBandIem.Columns.Add(Me.colremarkTrx3)
        Me.grBandIem.Columns.Add(Me.colbarcodeTrx3)
        Me.grBandIem.Name = "grBandIem"
        Me.grBandIem.Width = 465
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        Me.colfk_cmp_seq.OptionsColumn.AllowEdit = False
        '
        'colia_item_id
        '
        Me.colia_item_id.FieldName = "ia_item_id"
        Me.colia_item_id.Name = "colia_item_id"
        Me.colia_item_id.OptionsColumn.AllowEdit = False
        '
        'colia_item_code
        '
        Me.colia_item_code.Caption = "Code"
        Me.colia_item_code.FieldName = "ia_item_code"
        Me.colia_item_code.Name = "colia_item_code"
        Me.colia_item_code.OptionsColumn.AllowEdit = False
        Me.colia_item_code.Visible = True
        Me.colia_item_code.Width = 103
        '
        'colia_name
        '
        Me.colia_name.Caption = "Name"
        Me.colia_name.FieldName = "ia_name"
        Me.colia_name.Name = "colia_name"
        Me.colia_name.OptionsColumn.AllowEdit = False
        Me.colia_name.Visible = True
        Me.colia_name.Width = 285
        '
        'colunCodeTrx
        '
        Me.colunCodeTrx.Caption = "Unit"
        Me.colunCodeTrx.FieldName = "unCodeTrx"
        Me.colunCodeTrx.Name = "colunCodeTrx"
        Me.colunCodeTrx.OptionsColumn.AllowEdit = False
        Me.colunCodeTrx.Visible = True
        Me.colunCodeTrx.Width = 77
        '
        'colsshSeqTrx1
        '
        Me.colsshSeqTrx1.FieldName = "sshSeqTrx1"
        Me.colsshSeqTrx1.Name = "colsshSeqTrx1"
        Me.colsshSeqTrx1.OptionsColumn.AllowEdit = False
        '
        'colsshDateTrx1
        '
        Me.colsshDateTrx1.FieldName = "sshDateTrx1"
        Me.colsshDateTrx1.Name = "colsshDateTrx1"
        Me.colsshDateTrx1.OptionsColumn.AllowEdit = False
        '
        'colsshDescTrx1
        '
        Me.colsshDescTrx1.FieldName = "sshDescTrx1"
        Me.colsshDescTrx1.Name = "colsshDescTrx1"
        Me.colsshDescTrx1.OptionsColumn.AllowEdit = False
        '
        'colcuraSeqTrx1
        '
        Me.colcuraSeqTrx1.FieldName = "curaSeqTrx1"
        Me.colcuraSeqTrx1.Name = "colcuraSeqTrx1"
        Me.colcuraSeqTrx1.OptionsColumn.AllowEdit = False
        '
        'colcuraCodeTrx1
        '
        Me.colcuraCodeTrx1.FieldName = "curaCodeTrx1"
        Me.colcuraCodeTrx1.Name = "colcuraCodeTrx1"
        Me.colcuraCodeTrx1.OptionsColumn.AllowEdit = False
        Me.colcuraCodeTrx1.Width = 118
        '
        'colcuraDecTrx1
        '
        Me.colcuraDecTrx1.FieldName = "curaDecTrx1"
        Me.colcuraDecTrx1.Name = "colcuraDecTrx1"
        Me.colcuraDecTrx1.OptionsColumn.AllowEdit = False
        '
        'colremarkTrx1
        '
        Me.colremarkTrx1.FieldName = "remarkTrx1"
        Me.colremarkTrx1.Name = "colremarkTrx1"
        Me.colremarkTrx1.OptionsColumn.AllowEdit = False
        '
        'colbarcodeTrx1
        '
        Me.colbarcodeTrx1.FieldName = "barcodeTrx1"
        Me.colbarcodeTrx1.Name = "colbarcodeTrx1"
        Me.colbarcodeTrx1.OptionsColumn.AllowEdit = False
        '
        'colsshSeqTrx2
        '
        Me.colsshSeqTrx2.FieldName = "sshSeqTrx2"
        Me.colsshSeqTrx2.Name = "colsshSeqTrx2"
        Me.colsshSeqTrx2.OptionsColumn.AllowEdit = False
        '
        'colsshDateTrx2
        '
        Me.colsshDateTrx2.FieldName = "sshDateTrx2"
        Me.colsshDateTrx2.Name = "colsshDateTrx2"
        Me.colsshDateTrx2.OptionsColumn.AllowEdit = False
        '
        'colsshDescTrx2
        '
        Me.colsshDescTrx2.FieldName = "sshDescTrx2"
        Me.colsshDescTrx2.Name = "colsshDescTrx2"
        Me.colsshDescTrx2.OptionsColumn.AllowEdit = False
        '
        'colcuraSeqTrx2
        '
        Me.colcuraSeqTrx2.FieldName = "curaSeqTrx2"
        Me.colcuraSeqTrx2.Name = "colcuraSeqTrx2"
        Me.colcuraSeqTrx2.OptionsColumn.AllowEdit = False
        '
        'colcuraCodeTrx2
        '
        Me.colcuraCodeTrx2.FieldName = "curaCodeTrx2"
        Me.colcuraCodeTrx2.Name = "colcuraCodeTrx2"
        Me.colcuraCodeTrx2.OptionsColumn.AllowEdit = False
        '
        'colcuraDecTrx2
        '
        Me.colcuraDecTrx2.FieldName = "curaDecTrx2"
        Me.colcuraDecTrx2.Name = "colcuraDecTrx2"
        Me.colcuraDecTrx2.OptionsColumn.AllowEdit = False
        '
        'colremarkTrx2
        '
        Me.colremarkTrx2.FieldName = "remarkTrx2"
        Me.colremarkTrx2.Name = "colremarkTrx2"
        Me.colremarkTrx2.OptionsColumn.AllowEdit = False
        '
        'colbarcodeTrx2
        '
        Me.colbarcodeTrx2.FieldName = "barcodeTrx2"
        Me.colbarcodeTrx2.Name = "colbarcodeTrx2"
        Me.colbarcodeTrx2.OptionsColumn.AllowEdit = False
        '
        'colsshSeqTrx3
        '
        Me.colsshSeqTrx3.FieldName = "sshSeqTrx3"
        Me.colsshSeqTrx3.Name = "colsshSeqTrx3"
        Me.colsshSeqTrx3.OptionsColumn.AllowEdit = False
        '
        'colsshDateTrx3
        '
        Me.colsshDateTrx3.FieldName = "sshDateTrx3"
        Me.colsshDateTrx3.Name = "colsshDateTrx3"
        Me.colsshDateTrx3.OptionsColumn.AllowEdit = False
        '
        'colsshDescTrx3
        '
        Me.colsshDescTrx3.FieldName = "sshDescTrx3"
        Me.colsshDescTrx3.Name = "colsshDescTrx3"
        Me.colsshDescTrx3.OptionsColumn.AllowEdit = False
        '
        'colcuraSeqTrx3
        '
        Me.colcuraSeqTrx3.FieldName = "curaSeqTrx3"
        Me.colcuraSeqTrx3.Name = "colcuraSeqTrx3"
        Me.colcuraSeqTrx3.OptionsColumn.AllowEdit = False
        '
        'colcuraCodeTrx3
        '
        Me.colcuraCodeTrx3.FieldName = "curaCodeTrx3"
        Me.colcuraCodeTrx3.Name = "colcuraCodeTrx3"
        Me.colcuraCodeTrx3.OptionsColumn.AllowEdit = False
        '
        'colcuraDecTrx3
        '
        Me.colcuraDecTrx3.FieldName = "curaDecTrx3"
        Me.colcuraDecTrx3.Name = "colcuraDecTrx3"
        Me.colcuraDecTrx3.OptionsColumn.AllowEdit = False
        '
        'colremarkTrx3
        '
        Me.colremarkTrx3.FieldName = "remarkTrx3"
        Me.colremarkTrx3.Name = "colremarkTrx3"
        Me.colremarkTrx3.OptionsColumn.AllowEdit = False
        '
        'colbarcodeTrx3
        '
        Me.colbarcodeTrx3.FieldName = "barcodeTrx3"
        Me.colbarcodeTrx3.Name = "colbarcodeTrx3"
        Me.colbarcodeTrx3.OptionsColumn.AllowEdit = False
        '
        'gridBand7
        '
        Me.gridBand7.Caption = "gridBand7"
        Me.gridBand7.Name = "gridBand7"
        Me.gridBand7.Visible = False
        '
        'gridBand6
        '
        Me.gridBand6.Caption = "gridBand6"
        Me.gridBand6.Name = "gridBand6"
        Me.gridBand6.Visible = False
        '
        'gridBand5
        '
        Me.gridBand5.Caption = "gridBand5"
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.Visible = False
        '
        'grBandTrx1
        '
        Me.grBandTrx1.Columns.Add(Me.colqtyTrx1)
        Me.grBandTrx1.Columns.Add(Me.colitemPriceTrx1)
        Me.grBandTrx1.Name = "grBandTrx1"
        Me.grBandTrx1.Width = 186
        '
        'colqtyTrx1
        '
        Me.colqtyTrx1.Caption = "Qty"
        Me.colqtyTrx1.ColumnEdit = Me.RepositoryItemSpinEditQty
        Me.colqtyTrx1.FieldName = "qtyTrx1"
        Me.colqtyTrx1.Name = "colqtyTrx1"
        Me.colqtyTrx1.OptionsColumn.AllowEdit = False
        Me.colqtyTrx1.Visible = True
        Me.colqtyTrx1.Width = 98
        '
        'RepositoryItemSpinEditQty
        '
        Me.RepositoryItemSpinEditQty.AutoHeight = False
        Me.RepositoryItemSpinEditQty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditQty.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditQty.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditQty.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditQty.Mask.EditMask = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditQty.Name = "RepositoryItemSpinEditQty"
        '
        'colitemPriceTrx1
        '
        Me.colitemPriceTrx1.Caption = "Price"
        Me.colitemPriceTrx1.ColumnEdit = Me.RepositoryItemSpinEditPrice1
        Me.colitemPriceTrx1.FieldName = "itemPriceTrx1"
        Me.colitemPriceTrx1.Name = "colitemPriceTrx1"
        Me.colitemPriceTrx1.OptionsColumn.AllowEdit = False
        Me.colitemPriceTrx1.Visible = True
        Me.colitemPriceTrx1.Width = 88
        '
        'RepositoryItemSpinEditPrice1
        '
        Me.RepositoryItemSpinEditPrice1.AutoHeight = False
        Me.RepositoryItemSpinEditPrice1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditPrice1.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditPrice1.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditPrice1.Mask.EditMask = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice1.Name = "RepositoryItemSpinEditPrice1"
        '
        'grBandTrx2
        '
        Me.grBandTrx2.Columns.Add(Me.colqtyTrx2)
        Me.grBandTrx2.Columns.Add(Me.colitemPriceTrx2)
        Me.grBandTrx2.Name = "grBandTrx2"
        Me.grBandTrx2.Width = 159
        '
        'colqtyTrx2
        '
        Me.colqtyTrx2.Caption = "Qty"
        Me.colqtyTrx2.ColumnEdit = Me.RepositoryItemSpinEditQty
        Me.colqtyTrx2.FieldName = "qtyTrx2"
        Me.colqtyTrx2.Name = "colqtyTrx2"
        Me.colqtyTrx2.OptionsColumn.AllowEdit = False
        Me.colqtyTrx2.Visible = True
        Me.colqtyTrx2.Width = 81
        '
        'colitemPriceTrx2
        '
        Me.colitemPriceTrx2.Caption = "Price"
        Me.colitemPriceTrx2.ColumnEdit = Me.RepositoryItemSpinEditPrice2
        Me.colitemPriceTrx2.FieldName = "itemPriceTrx2"
        Me.colitemPriceTrx2.Name = "colitemPriceTrx2"
        Me.colitemPriceTrx2.OptionsColumn.AllowEdit = False
        Me.colitemPriceTrx2.Visible = True
        Me.colitemPriceTrx2.Width = 78
        '
        'RepositoryItemSpinEditPrice2
        '
        Me.RepositoryItemSpinEditPrice2.AutoHeight = False
        Me.RepositoryItemSpinEditPrice2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditPrice2.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditPrice2.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditPrice2.Mask.EditMask = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice2.Name = "RepositoryItemSpinEditPrice2"
        '
        'grBandTrx3
        '
        Me.grBandTrx3.Columns.Add(Me.colqtyTrx3)
        Me.grBandTrx3.Columns.Add(Me.colitemPriceTrx3)
        Me.grBandTrx3.Name = "grBandTrx3"
        Me.grBandTrx3.Width = 168
        '
        'colqtyTrx3
        '
        Me.colqtyTrx3.Caption = "Qty"
        Me.colqtyTrx3.ColumnEdit = Me.RepositoryItemSpinEditQty
        Me.colqtyTrx3.FieldName = "qtyTrx3"
        Me.colqtyTrx3.Name = "colqtyTrx3"
        Me.colqtyTrx3.OptionsColumn.AllowEdit = False
        Me.colqtyTrx3.Visible = True
        Me.colqtyTrx3.Width = 83
        '
        'colitemPriceTrx3
        '
        Me.colitemPriceTrx3.Caption = "Price"
        Me.colitemPriceTrx3.ColumnEdit = Me.RepositoryItemSpinEditPrice3
        Me.colitemPriceTrx3.FieldName = "itemPriceTrx3"
        Me.colitemPriceTrx3.Name = "colitemPriceTrx3"
        Me.colitemPriceTrx3.OptionsColumn.AllowEdit = False
        Me.colitemPriceTrx3.Visible = True
        Me.colitemPriceTrx3.Width = 85
        '
        'RepositoryItemSpinEditPrice3
        '
        Me.RepositoryItemSpinEditPrice3.AutoHeight = False
        Me.RepositoryItemSpinEditPrice3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditPrice3.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditPrice3.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice3.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemSpinEditPrice3.Mask.EditMask = "###,###,###,###,##0.000"
        Me.RepositoryItemSpinEditPrice3.Name = "RepositoryItemSpinEditPrice3"
        '
        'frmCompareShelfStockTrx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 387)
        Me.Controls.Add(Me.BLCompareShelfStockTrxGridControl)
        Me.Name = "frmCompareShelfStockTrx"
        Me.Text = "Compare Shelf Stock Trx"
        CType(Me.BLCompareShelfStockTrxBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCompareShelfStockTrxGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCompareShelfStockTrxGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditPrice1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditPrice2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditPrice3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLCompareShelfStockTrxBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLCompareShelfStockTrxGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLCompareShelfStockTrxGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colia_item_id As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colia_item_code As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colia_name As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshSeqTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshDateTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshDescTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraSeqTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraCodeTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraDecTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colremarkTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colbarcodeTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshSeqTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshDateTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshDescTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraSeqTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraCodeTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraDecTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colremarkTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colbarcodeTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshSeqTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshDateTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colsshDescTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraSeqTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraCodeTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colcuraDecTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colremarkTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colbarcodeTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colqtyTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colitemPriceTrx1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colqtyTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colitemPriceTrx2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colqtyTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colitemPriceTrx3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents grBandIem As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colunCodeTrx As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grBandTrx1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grBandTrx2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grBandTrx3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents RepositoryItemSpinEditQty As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemSpinEditPrice1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemSpinEditPrice2 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemSpinEditPrice3 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
End Class
