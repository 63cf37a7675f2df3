Partial Class frmRptUploadedImages
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptUploadedImages))
        Dim XyDiagram3 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedLineSeriesLabel1 As DevExpress.XtraCharts.StackedLineSeriesLabel = New DevExpress.XtraCharts.StackedLineSeriesLabel()
        Dim StackedLineSeriesView1 As DevExpress.XtraCharts.StackedLineSeriesView = New DevExpress.XtraCharts.StackedLineSeriesView()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedLineSeriesLabel2 As DevExpress.XtraCharts.StackedLineSeriesLabel = New DevExpress.XtraCharts.StackedLineSeriesLabel()
        Dim StackedLineSeriesView2 As DevExpress.XtraCharts.StackedLineSeriesView = New DevExpress.XtraCharts.StackedLineSeriesView()
        Dim StackedLineSeriesLabel3 As DevExpress.XtraCharts.StackedLineSeriesLabel = New DevExpress.XtraCharts.StackedLineSeriesLabel()
        Dim StackedLineSeriesView3 As DevExpress.XtraCharts.StackedLineSeriesView = New DevExpress.XtraCharts.StackedLineSeriesView()
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.barButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrDocx = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrEpub = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrHtml = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrPdf = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrXml = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrMht = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrXls = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrXlsx = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrRtf = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrText = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSupplier = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiForeign = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiFirstLocal = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSecondLocal = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPurchaseOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDeliveryNote = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiInvoice = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.bbiNewLayout = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExistingLayout = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrBackSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.bbrNextSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.layoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnAddToFavorites = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ddbDashboard = New DevExpress.XtraEditors.SimpleButton()
        Me.cboInCur = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ddbSearchHistory = New DevExpress.XtraEditors.DropDownButton()
        Me.pmHistory = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.UcUpdateValues = New SD.ucSearchFillter()
        Me.cboUpdateValues = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dlDataArea = New SD.ucDualList()
        Me.dlDashBoardColumns = New SD.ucDualList()
        Me.btnloadLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.ddbSaveLayout = New DevExpress.XtraEditors.DropDownButton()
        Me.pmSaveLayout = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.UcChangeFlow1 = New SD.ucChangeFlow()
        Me.UcSearchFillter = New SD.ucSearchFillter()
        Me.btnSpecialHook = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNbRows = New DevExpress.XtraEditors.LabelControl()
        Me.ddbNew = New DevExpress.XtraEditors.DropDownButton()
        Me.pmGoto = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.ddbExport = New DevExpress.XtraEditors.DropDownButton()
        Me.pmExport = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.grdInquiry = New DevExpress.XtraGrid.GridControl()
        Me.grvInquiry = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.repImgCbo = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ToolTipController = New DevExpress.Utils.ToolTipController(Me.components)
        Me.lciBtnAdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcddbDashboard = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAddToFavorites = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnSpecialHook = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcibtnNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciExport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdInquiry = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNbRows = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgFilter = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciUcSearchFillter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgDashboardParams = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcidlDashBoardColumns = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcidlDataArea = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciInCur = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciSaveLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciloadLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgUpdateValues = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcicboUpdateValues = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUpdateValues = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChangeFlow = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciSearchHistory = New DevExpress.XtraLayout.LayoutControlItem()
        Me.splitContainer = New System.Windows.Forms.SplitContainer()
        Me.pnlPivotGrid = New System.Windows.Forms.Panel()
        Me.splitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.pivotGridControl = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.panPivotGridFilters = New DevExpress.XtraEditors.PanelControl()
        Me.ChartControl = New DevExpress.XtraCharts.ChartControl()
        Me.panelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton()
        Me.btnGotoMonitoring = New DevExpress.XtraEditors.SimpleButton()
        Me.ceShowRowGrandTotals = New DevExpress.XtraEditors.CheckEdit()
        Me.ceShowColumnGrandTotals = New DevExpress.XtraEditors.CheckEdit()
        Me.ceSelectionOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.ceChartDataVertical = New DevExpress.XtraEditors.CheckEdit()
        Me.checkShowPointLabels = New DevExpress.XtraEditors.CheckEdit()
        Me.comboChartType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink2 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.pmCustomer = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.SearchLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciAddStreet = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControl1.SuspendLayout()
        CType(Me.cboInCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUpdateValues.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmGoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdInquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvInquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repImgCbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcddbDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAddToFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSpecialHook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcibtnNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdInquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNbRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUcSearchFillter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDashboardParams, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcidlDashBoardColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcidlDataArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSaveLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciloadLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgUpdateValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcicboUpdateValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUpdateValues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChangeFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSearchHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainer.Panel1.SuspendLayout()
        Me.splitContainer.Panel2.SuspendLayout()
        Me.splitContainer.SuspendLayout()
        Me.pnlPivotGrid.SuspendLayout()
        CType(Me.splitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitContainerControl1.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me.pivotGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panPivotGridFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedLineSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelControl1.SuspendLayout()
        CType(Me.ceShowRowGrandTotals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceShowColumnGrandTotals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSelectionOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceChartDataVertical.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkShowPointLabels.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboChartType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink2.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAddStreet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager1
        '
        Me.barManager1.DockControls.Add(Me.barDockControlTop)
        Me.barManager1.DockControls.Add(Me.barDockControlBottom)
        Me.barManager1.DockControls.Add(Me.barDockControlLeft)
        Me.barManager1.DockControls.Add(Me.barDockControlRight)
        Me.barManager1.Form = Me
        Me.barManager1.Images = Me.ImageCollection1
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barButtonItem1, Me.barButtonItem2, Me.barButtonItem3, Me.barButtonItem4, Me.barButtonItem5, Me.bbrDoc, Me.bbrDocx, Me.bbrEpub, Me.bbrHtml, Me.bbrPdf, Me.bbrXml, Me.bbrMht, Me.bbrXls, Me.bbrXlsx, Me.bbrRtf, Me.bbrText, Me.bbiSupplier, Me.bbiForeign, Me.bbiFirstLocal, Me.bbiSecondLocal, Me.bbiPurchaseOrder, Me.bbiDeliveryNote, Me.bbiInvoice, Me.BarEditItem1, Me.bbiNewLayout, Me.bbiExistingLayout, Me.bbrBackSearch, Me.bbrNextSearch})
        Me.barManager1.MaxItemId = 26
        Me.barManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(938, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 725)
        Me.barDockControlBottom.Size = New System.Drawing.Size(938, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 725)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(938, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 725)
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "Export to DOC.png")
        Me.ImageCollection1.Images.SetKeyName(1, "Export to DOCX.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Export to EPUB.png")
        Me.ImageCollection1.Images.SetKeyName(3, "Export to HTML.png")
        Me.ImageCollection1.Images.SetKeyName(4, "Export to MHT.png")
        Me.ImageCollection1.Images.SetKeyName(5, "Export to PDF.png")
        Me.ImageCollection1.Images.SetKeyName(6, "Export to XML.png")
        Me.ImageCollection1.Images.SetKeyName(7, "main1.png")
        Me.ImageCollection1.Images.SetKeyName(8, "txt.png")
        Me.ImageCollection1.Images.SetKeyName(9, "rtf.png")
        Me.ImageCollection1.Images.SetKeyName(10, "xlsx.png")
        Me.ImageCollection1.Images.SetKeyName(11, "xls.png")
        Me.ImageCollection1.Images.SetKeyName(12, "1422563102_customers.png")
        Me.ImageCollection1.Images.SetKeyName(13, "1422456667_Notes.png")
        Me.ImageCollection1.Images.SetKeyName(14, "1422456685_gnome-sticky-notes-applet.png")
        Me.ImageCollection1.Images.SetKeyName(15, "1422456679_sticky_notes__arrow.png")
        Me.ImageCollection1.Images.SetKeyName(16, "Curve points_16x16.png")
        Me.ImageCollection1.Images.SetKeyName(17, "Anchor16x16.png")
        Me.ImageCollection1.Images.SetKeyName(18, "go-next16x16.png")
        Me.ImageCollection1.Images.SetKeyName(19, "go-previous16x16.png")
        Me.ImageCollection1.Images.SetKeyName(20, "Mark_32x321.png")
        Me.ImageCollection1.Images.SetKeyName(21, "Remove_32x32.png")
        '
        'barButtonItem1
        '
        Me.barButtonItem1.Caption = "Copy"
        Me.barButtonItem1.Id = 0
        Me.barButtonItem1.ImageIndex = 2
        Me.barButtonItem1.Name = "barButtonItem1"
        '
        'barButtonItem2
        '
        Me.barButtonItem2.Caption = "Paste"
        Me.barButtonItem2.Id = 1
        Me.barButtonItem2.ImageIndex = 3
        Me.barButtonItem2.Name = "barButtonItem2"
        '
        'barButtonItem3
        '
        Me.barButtonItem3.Caption = "Delete"
        Me.barButtonItem3.Id = 2
        Me.barButtonItem3.ImageIndex = 4
        Me.barButtonItem3.Name = "barButtonItem3"
        '
        'barButtonItem4
        '
        Me.barButtonItem4.Caption = "Open"
        Me.barButtonItem4.Id = 3
        Me.barButtonItem4.ImageIndex = 1
        Me.barButtonItem4.Name = "barButtonItem4"
        '
        'barButtonItem5
        '
        Me.barButtonItem5.Caption = "Save"
        Me.barButtonItem5.Id = 4
        Me.barButtonItem5.ImageIndex = 0
        Me.barButtonItem5.Name = "barButtonItem5"
        '
        'bbrDoc
        '
        Me.bbrDoc.Caption = "Doc"
        Me.bbrDoc.Id = 5
        Me.bbrDoc.ImageIndex = 0
        Me.bbrDoc.Name = "bbrDoc"
        '
        'bbrDocx
        '
        Me.bbrDocx.Caption = "Docx"
        Me.bbrDocx.Id = 6
        Me.bbrDocx.ImageIndex = 1
        Me.bbrDocx.Name = "bbrDocx"
        '
        'bbrEpub
        '
        Me.bbrEpub.Caption = "Epub"
        Me.bbrEpub.Id = 7
        Me.bbrEpub.ImageIndex = 2
        Me.bbrEpub.Name = "bbrEpub"
        '
        'bbrHtml
        '
        Me.bbrHtml.Caption = "Html"
        Me.bbrHtml.Id = 8
        Me.bbrHtml.ImageIndex = 3
        Me.bbrHtml.Name = "bbrHtml"
        '
        'bbrPdf
        '
        Me.bbrPdf.Caption = "Pdf"
        Me.bbrPdf.Id = 9
        Me.bbrPdf.ImageIndex = 5
        Me.bbrPdf.Name = "bbrPdf"
        '
        'bbrXml
        '
        Me.bbrXml.Caption = "Xml"
        Me.bbrXml.Id = 10
        Me.bbrXml.ImageIndex = 6
        Me.bbrXml.Name = "bbrXml"
        '
        'bbrMht
        '
        Me.bbrMht.Caption = "Mht"
        Me.bbrMht.Id = 11
        Me.bbrMht.ImageIndex = 4
        Me.bbrMht.Name = "bbrMht"
        '
        'bbrXls
        '
        Me.bbrXls.Caption = "Xls"
        Me.bbrXls.Id = 12
        Me.bbrXls.ImageIndex = 11
        Me.bbrXls.Name = "bbrXls"
        '
        'bbrXlsx
        '
        Me.bbrXlsx.Caption = "Xlsx"
        Me.bbrXlsx.Id = 13
        Me.bbrXlsx.ImageIndex = 10
        Me.bbrXlsx.Name = "bbrXlsx"
        '
        'bbrRtf
        '
        Me.bbrRtf.Caption = "RTF"
        Me.bbrRtf.Id = 14
        Me.bbrRtf.ImageIndex = 9
        Me.bbrRtf.Name = "bbrRtf"
        '
        'bbrText
        '
        Me.bbrText.Caption = "Text"
        Me.bbrText.Id = 15
        Me.bbrText.ImageIndex = 8
        Me.bbrText.Name = "bbrText"
        '
        'bbiSupplier
        '
        Me.bbiSupplier.Caption = "Supplier"
        Me.bbiSupplier.Id = 16
        Me.bbiSupplier.ImageIndex = 12
        Me.bbiSupplier.Name = "bbiSupplier"
        '
        'bbiForeign
        '
        Me.bbiForeign.Caption = "Foreign"
        Me.bbiForeign.Id = 17
        Me.bbiForeign.Name = "bbiForeign"
        '
        'bbiFirstLocal
        '
        Me.bbiFirstLocal.Caption = "FirstLocal"
        Me.bbiFirstLocal.Id = 18
        Me.bbiFirstLocal.Name = "bbiFirstLocal"
        '
        'bbiSecondLocal
        '
        Me.bbiSecondLocal.Caption = "SecondLocal"
        Me.bbiSecondLocal.Id = 19
        Me.bbiSecondLocal.Name = "bbiSecondLocal"
        '
        'bbiPurchaseOrder
        '
        Me.bbiPurchaseOrder.Caption = "Purchase Order"
        Me.bbiPurchaseOrder.Id = 20
        Me.bbiPurchaseOrder.Name = "bbiPurchaseOrder"
        '
        'bbiDeliveryNote
        '
        Me.bbiDeliveryNote.Caption = "Delivery Note"
        Me.bbiDeliveryNote.Id = 21
        Me.bbiDeliveryNote.Name = "bbiDeliveryNote"
        '
        'bbiInvoice
        '
        Me.bbiInvoice.Caption = "Invoice"
        Me.bbiInvoice.Id = 22
        Me.bbiInvoice.Name = "bbiInvoice"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem1.Id = 23
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'bbiNewLayout
        '
        Me.bbiNewLayout.Caption = "New Layout"
        Me.bbiNewLayout.Glyph = CType(resources.GetObject("bbiNewLayout.Glyph"), System.Drawing.Image)
        Me.bbiNewLayout.Id = 23
        Me.bbiNewLayout.Name = "bbiNewLayout"
        '
        'bbiExistingLayout
        '
        Me.bbiExistingLayout.Caption = "Existing Layout"
        Me.bbiExistingLayout.Glyph = CType(resources.GetObject("bbiExistingLayout.Glyph"), System.Drawing.Image)
        Me.bbiExistingLayout.Id = 24
        Me.bbiExistingLayout.Name = "bbiExistingLayout"
        '
        'bbrBackSearch
        '
        Me.bbrBackSearch.Caption = "Previous Search"
        Me.bbrBackSearch.Id = 24
        Me.bbrBackSearch.ImageIndex = 19
        Me.bbrBackSearch.Name = "bbrBackSearch"
        '
        'bbrNextSearch
        '
        Me.bbrNextSearch.Caption = "Next Search"
        Me.bbrNextSearch.Id = 25
        Me.bbrNextSearch.ImageIndex = 18
        Me.bbrNextSearch.Name = "bbrNextSearch"
        '
        'layoutControl1
        '
        Me.layoutControl1.Controls.Add(Me.btnAddToFavorites)
        Me.layoutControl1.Controls.Add(Me.ddbDashboard)
        Me.layoutControl1.Controls.Add(Me.cboInCur)
        Me.layoutControl1.Controls.Add(Me.ddbSearchHistory)
        Me.layoutControl1.Controls.Add(Me.UcUpdateValues)
        Me.layoutControl1.Controls.Add(Me.cboUpdateValues)
        Me.layoutControl1.Controls.Add(Me.dlDataArea)
        Me.layoutControl1.Controls.Add(Me.dlDashBoardColumns)
        Me.layoutControl1.Controls.Add(Me.btnloadLayout)
        Me.layoutControl1.Controls.Add(Me.ddbSaveLayout)
        Me.layoutControl1.Controls.Add(Me.lblTotal)
        Me.layoutControl1.Controls.Add(Me.UcChangeFlow1)
        Me.layoutControl1.Controls.Add(Me.UcSearchFillter)
        Me.layoutControl1.Controls.Add(Me.btnSpecialHook)
        Me.layoutControl1.Controls.Add(Me.lblNbRows)
        Me.layoutControl1.Controls.Add(Me.ddbNew)
        Me.layoutControl1.Controls.Add(Me.ddbExport)
        Me.layoutControl1.Controls.Add(Me.btnNew)
        Me.layoutControl1.Controls.Add(Me.grdInquiry)
        Me.layoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnAdd, Me.lcddbDashboard, Me.lciAddToFavorites, Me.lciBtnSpecialHook, Me.lcibtnNew})
        Me.layoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.layoutControl1.Name = "layoutControl1"
        Me.layoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(502, 255, 384, 437)
        Me.layoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.layoutControl1.Root = Me.layoutControlGroup1
        Me.layoutControl1.Size = New System.Drawing.Size(938, 725)
        Me.layoutControl1.TabIndex = 7
        Me.layoutControl1.Text = "layoutControl1"
        '
        'btnAddToFavorites
        '
        Me.btnAddToFavorites.ImageIndex = 22
        Me.btnAddToFavorites.ImageList = Me.ImageList1
        Me.btnAddToFavorites.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAddToFavorites.Location = New System.Drawing.Point(383, 8)
        Me.btnAddToFavorites.Name = "btnAddToFavorites"
        Me.btnAddToFavorites.Size = New System.Drawing.Size(68, 38)
        Me.btnAddToFavorites.StyleController = Me.layoutControl1
        Me.btnAddToFavorites.TabIndex = 35
        Me.btnAddToFavorites.ToolTip = "Add To MyFavorites"
        Me.btnAddToFavorites.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1420733767_299068.ico")
        Me.ImageList1.Images.SetKeyName(1, "1420733822_330396.ico")
        Me.ImageList1.Images.SetKeyName(2, "Next3.png")
        Me.ImageList1.Images.SetKeyName(3, "Previous3.png")
        Me.ImageList1.Images.SetKeyName(4, "Back.png")
        Me.ImageList1.Images.SetKeyName(5, "1421863867_Dashboard.png")
        Me.ImageList1.Images.SetKeyName(6, "1421863786_678126-box-in-32.png")
        Me.ImageList1.Images.SetKeyName(7, "1421863739_678091-box-out-32.png")
        Me.ImageList1.Images.SetKeyName(8, "1421863270_Save.png")
        Me.ImageList1.Images.SetKeyName(9, "1421863476_ark2.png")
        Me.ImageList1.Images.SetKeyName(10, "1421863874_Dashboard.png")
        Me.ImageList1.Images.SetKeyName(11, "1421866755_Refresh 32x32.png")
        Me.ImageList1.Images.SetKeyName(12, "1421867336_interact 32x32.png")
        Me.ImageList1.Images.SetKeyName(13, "down_32x32.png")
        Me.ImageList1.Images.SetKeyName(14, "up 32x32.png")
        Me.ImageList1.Images.SetKeyName(15, "1421869157_box_wooden 32x32.png")
        Me.ImageList1.Images.SetKeyName(16, "1421869310_arrow-refresh.png")
        Me.ImageList1.Images.SetKeyName(17, "1422452468_647708-excel-32.png")
        Me.ImageList1.Images.SetKeyName(18, "Curve points.ico")
        Me.ImageList1.Images.SetKeyName(19, "Search_history.png")
        Me.ImageList1.Images.SetKeyName(20, "Filter_history.png")
        Me.ImageList1.Images.SetKeyName(21, "Anchor32x32.png")
        Me.ImageList1.Images.SetKeyName(22, "star_plus.ico")
        '
        'ddbDashboard
        '
        Me.ddbDashboard.ImageIndex = 10
        Me.ddbDashboard.ImageList = Me.ImageList1
        Me.ddbDashboard.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ddbDashboard.Location = New System.Drawing.Point(8, 8)
        Me.ddbDashboard.Name = "ddbDashboard"
        Me.ddbDashboard.Size = New System.Drawing.Size(68, 38)
        Me.ddbDashboard.StyleController = Me.layoutControl1
        Me.ddbDashboard.TabIndex = 58
        Me.ddbDashboard.ToolTip = "Dashboard"
        Me.ddbDashboard.Visible = False
        '
        'cboInCur
        '
        Me.cboInCur.Location = New System.Drawing.Point(67, 298)
        Me.cboInCur.MenuManager = Me.barManager1
        Me.cboInCur.Name = "cboInCur"
        Me.cboInCur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInCur.Size = New System.Drawing.Size(138, 20)
        Me.cboInCur.StyleController = Me.layoutControl1
        Me.cboInCur.TabIndex = 57
        Me.cboInCur.Visible = False
        '
        'ddbSearchHistory
        '
        Me.ddbSearchHistory.DropDownControl = Me.pmHistory
        Me.ddbSearchHistory.ImageIndex = 20
        Me.ddbSearchHistory.ImageList = Me.ImageList1
        Me.ddbSearchHistory.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ddbSearchHistory.Location = New System.Drawing.Point(246, 8)
        Me.ddbSearchHistory.Name = "ddbSearchHistory"
        Me.ddbSearchHistory.Size = New System.Drawing.Size(74, 38)
        Me.ddbSearchHistory.StyleController = Me.layoutControl1
        Me.ddbSearchHistory.TabIndex = 29
        Me.ddbSearchHistory.ToolTip = "Go Search History"
        '
        'pmHistory
        '
        Me.pmHistory.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbrBackSearch), New DevExpress.XtraBars.LinkPersistInfo(Me.bbrNextSearch)})
        Me.pmHistory.Manager = Me.barManager1
        Me.pmHistory.Name = "pmHistory"
        '
        'UcUpdateValues
        '
        Me.UcUpdateValues.ControlActionType = SD.ucSearchFillter.ActionType.UpdateValues
        Me.UcUpdateValues.HideFilterSave = False
        Me.UcUpdateValues.Location = New System.Drawing.Point(20, 238)
        Me.UcUpdateValues.MyAppSettings = Nothing
        Me.UcUpdateValues.Name = "UcUpdateValues"
        Me.UcUpdateValues.RestrictToOneCondition = False
        Me.UcUpdateValues.Size = New System.Drawing.Size(898, 20)
        Me.UcUpdateValues.TabIndex = 16
        '
        'cboUpdateValues
        '
        Me.cboUpdateValues.EditValue = "Change Flow Step"
        Me.cboUpdateValues.Location = New System.Drawing.Point(79, 214)
        Me.cboUpdateValues.MenuManager = Me.barManager1
        Me.cboUpdateValues.Name = "cboUpdateValues"
        Me.cboUpdateValues.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUpdateValues.Properties.Items.AddRange(New Object() {"Change Flow Step", "Update Values"})
        Me.cboUpdateValues.Size = New System.Drawing.Size(98, 20)
        Me.cboUpdateValues.StyleController = Me.layoutControl1
        Me.cboUpdateValues.TabIndex = 55
        '
        'dlDataArea
        '
        Me.dlDataArea.Location = New System.Drawing.Point(492, 322)
        Me.dlDataArea.Name = "dlDataArea"
        Me.dlDataArea.Size = New System.Drawing.Size(414, 63)
        Me.dlDataArea.TabIndex = 52
        '
        'dlDashBoardColumns
        '
        Me.dlDashBoardColumns.Location = New System.Drawing.Point(8, 322)
        Me.dlDashBoardColumns.Name = "dlDashBoardColumns"
        Me.dlDashBoardColumns.Size = New System.Drawing.Size(435, 63)
        Me.dlDashBoardColumns.TabIndex = 51
        '
        'btnloadLayout
        '
        Me.btnloadLayout.ImageIndex = 15
        Me.btnloadLayout.ImageList = Me.ImageList1
        Me.btnloadLayout.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnloadLayout.Location = New System.Drawing.Point(88, 8)
        Me.btnloadLayout.Name = "btnloadLayout"
        Me.btnloadLayout.Size = New System.Drawing.Size(70, 38)
        Me.btnloadLayout.StyleController = Me.layoutControl1
        Me.btnloadLayout.TabIndex = 48
        Me.btnloadLayout.ToolTip = "Load Layout"
        '
        'ddbSaveLayout
        '
        Me.ddbSaveLayout.DropDownControl = Me.pmSaveLayout
        Me.ddbSaveLayout.ImageIndex = 13
        Me.ddbSaveLayout.ImageList = Me.ImageList1
        Me.ddbSaveLayout.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ddbSaveLayout.Location = New System.Drawing.Point(8, 8)
        Me.ddbSaveLayout.Name = "ddbSaveLayout"
        Me.ddbSaveLayout.Size = New System.Drawing.Size(76, 38)
        Me.ddbSaveLayout.StyleController = Me.layoutControl1
        Me.ddbSaveLayout.TabIndex = 47
        Me.ddbSaveLayout.ToolTip = "Save Layout"
        '
        'pmSaveLayout
        '
        Me.pmSaveLayout.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiNewLayout), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExistingLayout)})
        Me.pmSaveLayout.Manager = Me.barManager1
        Me.pmSaveLayout.Name = "pmSaveLayout"
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblTotal.Location = New System.Drawing.Point(678, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(41, 18)
        Me.lblTotal.StyleController = Me.layoutControl1
        Me.lblTotal.TabIndex = 53
        Me.lblTotal.Text = "Total "
        '
        'UcChangeFlow1
        '
        Me.UcChangeFlow1.Location = New System.Drawing.Point(20, 262)
        Me.UcChangeFlow1.ModuleId = 0
        Me.UcChangeFlow1.MyAppSettings = Nothing
        Me.UcChangeFlow1.Name = "UcChangeFlow1"
        Me.UcChangeFlow1.Size = New System.Drawing.Size(898, 20)
        Me.UcChangeFlow1.TabIndex = 14
        Me.UcChangeFlow1.TrxType = SD.TransactionType.NoTransaction
        '
        'UcSearchFillter
        '
        Me.UcSearchFillter.ControlActionType = SD.ucSearchFillter.ActionType.Filters
        Me.UcSearchFillter.HideFilterSave = False
        Me.UcSearchFillter.Location = New System.Drawing.Point(20, 87)
        Me.UcSearchFillter.MyAppSettings = Nothing
        Me.UcSearchFillter.Name = "UcSearchFillter"
        Me.UcSearchFillter.RestrictToOneCondition = False
        Me.UcSearchFillter.Size = New System.Drawing.Size(898, 74)
        Me.UcSearchFillter.TabIndex = 54
        '
        'btnSpecialHook
        '
        Me.btnSpecialHook.ImageIndex = 21
        Me.btnSpecialHook.ImageList = Me.ImageList1
        Me.btnSpecialHook.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSpecialHook.Location = New System.Drawing.Point(383, 8)
        Me.btnSpecialHook.Name = "btnSpecialHook"
        Me.btnSpecialHook.Size = New System.Drawing.Size(139, 38)
        Me.btnSpecialHook.StyleController = Me.layoutControl1
        Me.btnSpecialHook.TabIndex = 31
        Me.btnSpecialHook.ToolTip = "Hook"
        Me.btnSpecialHook.Visible = False
        '
        'lblNbRows
        '
        Me.lblNbRows.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNbRows.Appearance.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblNbRows.Appearance.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblNbRows.Location = New System.Drawing.Point(771, 8)
        Me.lblNbRows.Name = "lblNbRows"
        Me.lblNbRows.Size = New System.Drawing.Size(81, 18)
        Me.lblNbRows.StyleController = Me.layoutControl1
        Me.lblNbRows.TabIndex = 52
        Me.lblNbRows.Text = "0 records   "
        '
        'ddbNew
        '
        Me.ddbNew.DropDownControl = Me.pmGoto
        Me.ddbNew.ImageIndex = 0
        Me.ddbNew.ImageList = Me.ImageList1
        Me.ddbNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ddbNew.Location = New System.Drawing.Point(874, 8)
        Me.ddbNew.MenuManager = Me.barManager1
        Me.ddbNew.Name = "ddbNew"
        Me.ddbNew.Size = New System.Drawing.Size(56, 38)
        Me.ddbNew.StyleController = Me.layoutControl1
        Me.ddbNew.TabIndex = 24
        Me.ddbNew.ToolTip = "Add"
        Me.ddbNew.Visible = False
        '
        'pmGoto
        '
        Me.pmGoto.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSupplier)})
        Me.pmGoto.Manager = Me.barManager1
        Me.pmGoto.Name = "pmGoto"
        '
        'ddbExport
        '
        Me.ddbExport.DropDownControl = Me.pmExport
        Me.ddbExport.Image = CType(resources.GetObject("ddbExport.Image"), System.Drawing.Image)
        Me.ddbExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ddbExport.Location = New System.Drawing.Point(162, 8)
        Me.ddbExport.Name = "ddbExport"
        Me.ddbExport.Size = New System.Drawing.Size(80, 38)
        Me.ddbExport.StyleController = Me.layoutControl1
        Me.ddbExport.TabIndex = 28
        Me.ddbExport.ToolTip = "Export To"
        '
        'pmExport
        '
        Me.pmExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbrPdf), New DevExpress.XtraBars.LinkPersistInfo(Me.bbrHtml), New DevExpress.XtraBars.LinkPersistInfo(Me.bbrMht), New DevExpress.XtraBars.LinkPersistInfo(Me.bbrXls), New DevExpress.XtraBars.LinkPersistInfo(Me.bbrXlsx), New DevExpress.XtraBars.LinkPersistInfo(Me.bbrRtf), New DevExpress.XtraBars.LinkPersistInfo(Me.bbrText)})
        Me.pmExport.Manager = Me.barManager1
        Me.pmExport.Name = "pmExport"
        '
        'btnNew
        '
        Me.btnNew.ImageIndex = 0
        Me.btnNew.ImageList = Me.ImageList1
        Me.btnNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnNew.Location = New System.Drawing.Point(937, 8)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(89, 38)
        Me.btnNew.StyleController = Me.layoutControl1
        Me.btnNew.TabIndex = 4
        Me.btnNew.ToolTip = "Add"
        '
        'grdInquiry
        '
        Me.grdInquiry.AllowDrop = True
        Me.grdInquiry.Location = New System.Drawing.Point(8, 330)
        Me.grdInquiry.MainView = Me.grvInquiry
        Me.grdInquiry.Name = "grdInquiry"
        Me.grdInquiry.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repImgCbo})
        Me.grdInquiry.Size = New System.Drawing.Size(922, 387)
        Me.grdInquiry.TabIndex = 22
        Me.grdInquiry.ToolTipController = Me.ToolTipController
        Me.grdInquiry.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvInquiry})
        '
        'grvInquiry
        '
        Me.grvInquiry.GridControl = Me.grdInquiry
        Me.grvInquiry.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.grvInquiry.Name = "grvInquiry"
        Me.grvInquiry.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.grvInquiry.OptionsView.ColumnAutoWidth = False
        '
        'repImgCbo
        '
        Me.repImgCbo.AutoHeight = False
        Me.repImgCbo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repImgCbo.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.repImgCbo.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cancelled", CType("0", Object), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("CancelledBeforeApproval", CType("1", Object), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Closed", CType("2", Object), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ClosedCancelled", CType("3", Object), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ClosedLost", CType("4", Object), 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Current", CType("5", Object), 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("NotApproved", CType("6", Object), 6)})
        Me.repImgCbo.Name = "repImgCbo"
        Me.repImgCbo.SmallImages = Me.ImageCollection2
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "Cancelled.png")
        Me.ImageCollection2.Images.SetKeyName(1, "CancelledBeforeApproval.png")
        Me.ImageCollection2.Images.SetKeyName(2, "Closed.png")
        Me.ImageCollection2.Images.SetKeyName(3, "ClosedCancelled.png")
        Me.ImageCollection2.Images.SetKeyName(4, "ClosedLost.png")
        Me.ImageCollection2.Images.SetKeyName(5, "Current.png")
        Me.ImageCollection2.Images.SetKeyName(6, "NotApprovedQuestion.png")
        '
        'lciBtnAdd
        '
        Me.lciBtnAdd.Control = Me.btnNew
        Me.lciBtnAdd.CustomizationFormText = "lciBtnAdd"
        Me.lciBtnAdd.Location = New System.Drawing.Point(879, 0)
        Me.lciBtnAdd.Name = "lciBtnAdd"
        Me.lciBtnAdd.Size = New System.Drawing.Size(143, 42)
        Me.lciBtnAdd.Text = "lciBtnAdd"
        Me.lciBtnAdd.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnAdd.TextToControlDistance = 0
        '
        'lcddbDashboard
        '
        Me.lcddbDashboard.Control = Me.ddbDashboard
        Me.lcddbDashboard.CustomizationFormText = "lcddbDashboard"
        Me.lcddbDashboard.Location = New System.Drawing.Point(0, 0)
        Me.lcddbDashboard.Name = "lcddbDashboard"
        Me.lcddbDashboard.Size = New System.Drawing.Size(72, 42)
        Me.lcddbDashboard.Text = "lcddbDashboard"
        Me.lcddbDashboard.TextSize = New System.Drawing.Size(0, 0)
        Me.lcddbDashboard.TextToControlDistance = 0
        Me.lcddbDashboard.TextVisible = False
        '
        'lciAddToFavorites
        '
        Me.lciAddToFavorites.Control = Me.btnAddToFavorites
        Me.lciAddToFavorites.CustomizationFormText = "lciAddToFavorites"
        Me.lciAddToFavorites.Location = New System.Drawing.Point(375, 0)
        Me.lciAddToFavorites.Name = "lciAddToFavorites"
        Me.lciAddToFavorites.Size = New System.Drawing.Size(72, 42)
        Me.lciAddToFavorites.Text = "lciAddToFavorites"
        Me.lciAddToFavorites.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAddToFavorites.TextToControlDistance = 0
        Me.lciAddToFavorites.TextVisible = False
        '
        'lciBtnSpecialHook
        '
        Me.lciBtnSpecialHook.Control = Me.btnSpecialHook
        Me.lciBtnSpecialHook.CustomizationFormText = "lciBtnSpecialHook"
        Me.lciBtnSpecialHook.Location = New System.Drawing.Point(375, 0)
        Me.lciBtnSpecialHook.Name = "lciBtnSpecialHook"
        Me.lciBtnSpecialHook.Size = New System.Drawing.Size(143, 42)
        Me.lciBtnSpecialHook.Text = "lciBtnSpecialHook"
        Me.lciBtnSpecialHook.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnSpecialHook.TextToControlDistance = 0
        Me.lciBtnSpecialHook.TextVisible = False
        '
        'lcibtnNew
        '
        Me.lcibtnNew.Control = Me.ddbNew
        Me.lcibtnNew.CustomizationFormText = "lcibtnNew"
        Me.lcibtnNew.Location = New System.Drawing.Point(866, 0)
        Me.lcibtnNew.Name = "lcibtnNew"
        Me.lcibtnNew.Size = New System.Drawing.Size(60, 42)
        Me.lcibtnNew.Text = "lcibtnNew"
        Me.lcibtnNew.TextSize = New System.Drawing.Size(0, 0)
        Me.lcibtnNew.TextToControlDistance = 0
        Me.lcibtnNew.TextVisible = False
        '
        'layoutControlGroup1
        '
        Me.layoutControlGroup1.CustomizationFormText = "Group"
        Me.layoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciExport, Me.lciGrdInquiry, Me.lciNbRows, Me.lciTotal, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem8, Me.lcgFilter, Me.lcgDashboardParams, Me.lciSaveLayout, Me.lciloadLayout, Me.lcgUpdateValues, Me.lciSearchHistory})
        Me.layoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroup1.Name = "Root"
        Me.layoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.layoutControlGroup1.Size = New System.Drawing.Size(938, 725)
        Me.layoutControlGroup1.Text = "Group"
        Me.layoutControlGroup1.TextVisible = False
        '
        'lciExport
        '
        Me.lciExport.Control = Me.ddbExport
        Me.lciExport.CustomizationFormText = "lciExport"
        Me.lciExport.Location = New System.Drawing.Point(154, 0)
        Me.lciExport.Name = "lciExport"
        Me.lciExport.Size = New System.Drawing.Size(84, 42)
        Me.lciExport.Text = "lciExport"
        Me.lciExport.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExport.TextToControlDistance = 0
        Me.lciExport.TextVisible = False
        '
        'lciGrdInquiry
        '
        Me.lciGrdInquiry.Control = Me.grdInquiry
        Me.lciGrdInquiry.CustomizationFormText = "lciGrdInquiry"
        Me.lciGrdInquiry.Location = New System.Drawing.Point(0, 322)
        Me.lciGrdInquiry.Name = "lciGrdInquiry"
        Me.lciGrdInquiry.Size = New System.Drawing.Size(926, 391)
        Me.lciGrdInquiry.Text = "lciGrdInquiry"
        Me.lciGrdInquiry.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrdInquiry.TextToControlDistance = 0
        Me.lciGrdInquiry.TextVisible = False
        '
        'lciNbRows
        '
        Me.lciNbRows.Control = Me.lblNbRows
        Me.lciNbRows.CustomizationFormText = "# Records"
        Me.lciNbRows.Location = New System.Drawing.Point(763, 0)
        Me.lciNbRows.Name = "lciNbRows"
        Me.lciNbRows.Size = New System.Drawing.Size(85, 42)
        Me.lciNbRows.Text = "Rows"
        Me.lciNbRows.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciNbRows.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNbRows.TextToControlDistance = 0
        Me.lciNbRows.TextVisible = False
        '
        'lciTotal
        '
        Me.lciTotal.Control = Me.lblTotal
        Me.lciTotal.CustomizationFormText = "Total"
        Me.lciTotal.Location = New System.Drawing.Point(670, 0)
        Me.lciTotal.Name = "lciTotal"
        Me.lciTotal.Size = New System.Drawing.Size(45, 42)
        Me.lciTotal.Text = "lciTotal"
        Me.lciTotal.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTotal.TextToControlDistance = 0
        Me.lciTotal.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(316, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(354, 42)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(848, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(78, 42)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(715, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(48, 42)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgFilter
        '
        Me.lcgFilter.CaptionImage = CType(resources.GetObject("lcgFilter.CaptionImage"), System.Drawing.Image)
        Me.lcgFilter.CustomizationFormText = "Filter"
        Me.lcgFilter.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.lcgFilter.ExpandButtonVisible = True
        Me.lcgFilter.ExpandOnDoubleClick = True
        Me.lcgFilter.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciUcSearchFillter})
        Me.lcgFilter.Location = New System.Drawing.Point(0, 42)
        Me.lcgFilter.Name = "lcgFilter"
        Me.lcgFilter.Size = New System.Drawing.Size(926, 127)
        Me.lcgFilter.Text = " Filter"
        '
        'lciUcSearchFillter
        '
        Me.lciUcSearchFillter.Control = Me.UcSearchFillter
        Me.lciUcSearchFillter.CustomizationFormText = "lciUcSearchFillter"
        Me.lciUcSearchFillter.Location = New System.Drawing.Point(0, 0)
        Me.lciUcSearchFillter.Name = "lciUcSearchFillter"
        Me.lciUcSearchFillter.Size = New System.Drawing.Size(902, 78)
        Me.lciUcSearchFillter.Text = "lciUcSearchFillter"
        Me.lciUcSearchFillter.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUcSearchFillter.TextToControlDistance = 0
        Me.lciUcSearchFillter.TextVisible = False
        '
        'lcgDashboardParams
        '
        Me.lcgDashboardParams.CaptionImage = CType(resources.GetObject("lcgDashboardParams.CaptionImage"), System.Drawing.Image)
        Me.lcgDashboardParams.CustomizationFormText = "Dashboard Parameters"
        Me.lcgDashboardParams.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.lcgDashboardParams.ExpandButtonVisible = True
        Me.lcgDashboardParams.Expanded = False
        Me.lcgDashboardParams.ExpandOnDoubleClick = True
        Me.lcgDashboardParams.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcidlDashBoardColumns, Me.lcidlDataArea, Me.EmptySpaceItem2, Me.lciInCur, Me.EmptySpaceItem10})
        Me.lcgDashboardParams.Location = New System.Drawing.Point(0, 290)
        Me.lcgDashboardParams.Name = "lcgDashboardParams"
        Me.lcgDashboardParams.Size = New System.Drawing.Size(926, 32)
        Me.lcgDashboardParams.Text = "Dashboard Parameters"
        Me.lcgDashboardParams.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcidlDashBoardColumns
        '
        Me.lcidlDashBoardColumns.Control = Me.dlDashBoardColumns
        Me.lcidlDashBoardColumns.CustomizationFormText = "lcidlDashBoardColumns"
        Me.lcidlDashBoardColumns.Location = New System.Drawing.Point(0, 24)
        Me.lcidlDashBoardColumns.Name = "lcidlDashBoardColumns"
        Me.lcidlDashBoardColumns.Size = New System.Drawing.Size(439, 67)
        Me.lcidlDashBoardColumns.Text = "lcidlDashBoardColumns"
        Me.lcidlDashBoardColumns.TextSize = New System.Drawing.Size(0, 0)
        Me.lcidlDashBoardColumns.TextToControlDistance = 0
        Me.lcidlDashBoardColumns.TextVisible = False
        '
        'lcidlDataArea
        '
        Me.lcidlDataArea.Control = Me.dlDataArea
        Me.lcidlDataArea.CustomizationFormText = "lcidlDataArea"
        Me.lcidlDataArea.Location = New System.Drawing.Point(484, 24)
        Me.lcidlDataArea.Name = "lcidlDataArea"
        Me.lcidlDataArea.Size = New System.Drawing.Size(418, 67)
        Me.lcidlDataArea.Text = "lcidlDataArea"
        Me.lcidlDataArea.TextSize = New System.Drawing.Size(0, 0)
        Me.lcidlDataArea.TextToControlDistance = 0
        Me.lcidlDataArea.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(439, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(45, 67)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciInCur
        '
        Me.lciInCur.Control = Me.cboInCur
        Me.lciInCur.CustomizationFormText = "Show By"
        Me.lciInCur.Location = New System.Drawing.Point(0, 0)
        Me.lciInCur.Name = "lciInCur"
        Me.lciInCur.Size = New System.Drawing.Size(201, 24)
        Me.lciInCur.Text = "Show By"
        Me.lciInCur.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(201, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(701, 24)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSaveLayout
        '
        Me.lciSaveLayout.Control = Me.ddbSaveLayout
        Me.lciSaveLayout.CustomizationFormText = "lciSaveLayout"
        Me.lciSaveLayout.Location = New System.Drawing.Point(0, 0)
        Me.lciSaveLayout.Name = "lciSaveLayout"
        Me.lciSaveLayout.Size = New System.Drawing.Size(80, 42)
        Me.lciSaveLayout.Text = "lciSaveLayout"
        Me.lciSaveLayout.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSaveLayout.TextToControlDistance = 0
        Me.lciSaveLayout.TextVisible = False
        '
        'lciloadLayout
        '
        Me.lciloadLayout.Control = Me.btnloadLayout
        Me.lciloadLayout.CustomizationFormText = "lciloadLayout"
        Me.lciloadLayout.Location = New System.Drawing.Point(80, 0)
        Me.lciloadLayout.Name = "lciloadLayout"
        Me.lciloadLayout.Size = New System.Drawing.Size(74, 42)
        Me.lciloadLayout.Text = "lciloadLayout"
        Me.lciloadLayout.TextSize = New System.Drawing.Size(0, 0)
        Me.lciloadLayout.TextToControlDistance = 0
        Me.lciloadLayout.TextVisible = False
        '
        'lcgUpdateValues
        '
        Me.lcgUpdateValues.CaptionImage = CType(resources.GetObject("lcgUpdateValues.CaptionImage"), System.Drawing.Image)
        Me.lcgUpdateValues.CustomizationFormText = "Update Values Group"
        Me.lcgUpdateValues.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.lcgUpdateValues.ExpandButtonVisible = True
        Me.lcgUpdateValues.ExpandOnDoubleClick = True
        Me.lcgUpdateValues.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcicboUpdateValues, Me.lciUpdateValues, Me.lciChangeFlow, Me.EmptySpaceItem9})
        Me.lcgUpdateValues.Location = New System.Drawing.Point(0, 169)
        Me.lcgUpdateValues.Name = "lcgUpdateValues"
        Me.lcgUpdateValues.Size = New System.Drawing.Size(926, 121)
        Me.lcgUpdateValues.Text = "Update Values"
        Me.lcgUpdateValues.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcicboUpdateValues
        '
        Me.lcicboUpdateValues.Control = Me.cboUpdateValues
        Me.lcicboUpdateValues.CustomizationFormText = "lcicboUpdateValues"
        Me.lcicboUpdateValues.Location = New System.Drawing.Point(0, 0)
        Me.lcicboUpdateValues.Name = "lcicboUpdateValues"
        Me.lcicboUpdateValues.Size = New System.Drawing.Size(161, 24)
        Me.lcicboUpdateValues.Text = "   Actions    "
        Me.lcicboUpdateValues.TextSize = New System.Drawing.Size(56, 13)
        '
        'lciUpdateValues
        '
        Me.lciUpdateValues.Control = Me.UcUpdateValues
        Me.lciUpdateValues.CustomizationFormText = "lciUpdateValues"
        Me.lciUpdateValues.Location = New System.Drawing.Point(0, 24)
        Me.lciUpdateValues.Name = "lciUpdateValues"
        Me.lciUpdateValues.Size = New System.Drawing.Size(902, 24)
        Me.lciUpdateValues.Text = "lciUpdateValues"
        Me.lciUpdateValues.TextSize = New System.Drawing.Size(0, 0)
        Me.lciUpdateValues.TextToControlDistance = 0
        Me.lciUpdateValues.TextVisible = False
        '
        'lciChangeFlow
        '
        Me.lciChangeFlow.Control = Me.UcChangeFlow1
        Me.lciChangeFlow.CustomizationFormText = "lciChangeFlow"
        Me.lciChangeFlow.Location = New System.Drawing.Point(0, 48)
        Me.lciChangeFlow.Name = "lciChangeFlow"
        Me.lciChangeFlow.Size = New System.Drawing.Size(902, 24)
        Me.lciChangeFlow.Text = "lciChangeFlow"
        Me.lciChangeFlow.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChangeFlow.TextToControlDistance = 0
        Me.lciChangeFlow.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(161, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(741, 24)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciSearchHistory
        '
        Me.lciSearchHistory.Control = Me.ddbSearchHistory
        Me.lciSearchHistory.CustomizationFormText = "lciSearchHistory"
        Me.lciSearchHistory.Location = New System.Drawing.Point(238, 0)
        Me.lciSearchHistory.Name = "lciSearchHistory"
        Me.lciSearchHistory.Size = New System.Drawing.Size(78, 42)
        Me.lciSearchHistory.Text = "lciSearchHistory"
        Me.lciSearchHistory.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSearchHistory.TextToControlDistance = 0
        Me.lciSearchHistory.TextVisible = False
        '
        'splitContainer
        '
        Me.splitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer.Location = New System.Drawing.Point(0, 0)
        Me.splitContainer.Name = "splitContainer"
        '
        'splitContainer.Panel1
        '
        Me.splitContainer.Panel1.Controls.Add(Me.layoutControl1)
        '
        'splitContainer.Panel2
        '
        Me.splitContainer.Panel2.Controls.Add(Me.pnlPivotGrid)
        Me.splitContainer.Panel2Collapsed = True
        Me.splitContainer.Size = New System.Drawing.Size(938, 725)
        Me.splitContainer.SplitterDistance = 904
        Me.splitContainer.TabIndex = 9
        '
        'pnlPivotGrid
        '
        Me.pnlPivotGrid.Controls.Add(Me.splitContainerControl1)
        Me.pnlPivotGrid.Controls.Add(Me.panelControl1)
        Me.pnlPivotGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPivotGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnlPivotGrid.Name = "pnlPivotGrid"
        Me.pnlPivotGrid.Size = New System.Drawing.Size(96, 100)
        Me.pnlPivotGrid.TabIndex = 22
        '
        'splitContainerControl1
        '
        Me.splitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.splitContainerControl1.Horizontal = False
        Me.splitContainerControl1.Location = New System.Drawing.Point(0, 45)
        Me.splitContainerControl1.Name = "splitContainerControl1"
        '
        'splitContainerControl1.Panel1
        '
        Me.splitContainerControl1.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.splitContainerControl1.Panel1.Text = "Panel1"
        '
        'splitContainerControl1.Panel2
        '
        Me.splitContainerControl1.Panel2.Controls.Add(Me.ChartControl)
        Me.splitContainerControl1.Panel2.Text = "Panel2"
        Me.splitContainerControl1.Size = New System.Drawing.Size(96, 55)
        Me.splitContainerControl1.SplitterPosition = 204
        Me.splitContainerControl1.TabIndex = 6
        Me.splitContainerControl1.Text = "splitContainerControl1"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.pivotGridControl)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.panPivotGridFilters)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(0, 0)
        Me.SplitContainerControl2.SplitterPosition = 202
        Me.SplitContainerControl2.TabIndex = 3
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'pivotGridControl
        '
        Me.pivotGridControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pivotGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.pivotGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pivotGridControl.Location = New System.Drawing.Point(0, 0)
        Me.pivotGridControl.Name = "pivotGridControl"
        Me.pivotGridControl.OptionsChartDataSource.DataProvideMode = DevExpress.XtraPivotGrid.PivotChartDataProvideMode.UseCustomValues
        Me.pivotGridControl.OptionsChartDataSource.ProvideDataByColumns = False
        Me.pivotGridControl.OptionsChartDataSource.UpdateDelay = 500
        Me.pivotGridControl.Size = New System.Drawing.Size(0, 0)
        Me.pivotGridControl.TabIndex = 2
        '
        'panPivotGridFilters
        '
        Me.panPivotGridFilters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panPivotGridFilters.Location = New System.Drawing.Point(0, 0)
        Me.panPivotGridFilters.Name = "panPivotGridFilters"
        Me.panPivotGridFilters.Size = New System.Drawing.Size(0, 0)
        Me.panPivotGridFilters.TabIndex = 0
        '
        'ChartControl
        '
        XyDiagram3.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3.AxisX.Range.SideMarginsEnabled = True
        XyDiagram3.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram3.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram3.AxisY.Range.SideMarginsEnabled = True
        XyDiagram3.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControl.Diagram = XyDiagram3
        Me.ChartControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl.Name = "ChartControl"
        StackedLineSeriesLabel1.LineVisible = True
        Series1.Label = StackedLineSeriesLabel1
        Series1.Name = "Series 1"
        Series1.View = StackedLineSeriesView1
        StackedLineSeriesLabel2.LineVisible = True
        Series2.Label = StackedLineSeriesLabel2
        Series2.Name = "Series 2"
        Series2.View = StackedLineSeriesView2
        Me.ChartControl.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        StackedLineSeriesLabel3.LineVisible = True
        Me.ChartControl.SeriesTemplate.Label = StackedLineSeriesLabel3
        Me.ChartControl.SeriesTemplate.View = StackedLineSeriesView3
        Me.ChartControl.Size = New System.Drawing.Size(96, 50)
        Me.ChartControl.TabIndex = 0
        '
        'panelControl1
        '
        Me.panelControl1.Controls.Add(Me.DropDownButton1)
        Me.panelControl1.Controls.Add(Me.btnGotoMonitoring)
        Me.panelControl1.Controls.Add(Me.ceShowRowGrandTotals)
        Me.panelControl1.Controls.Add(Me.ceShowColumnGrandTotals)
        Me.panelControl1.Controls.Add(Me.ceSelectionOnly)
        Me.panelControl1.Controls.Add(Me.ceChartDataVertical)
        Me.panelControl1.Controls.Add(Me.checkShowPointLabels)
        Me.panelControl1.Controls.Add(Me.comboChartType)
        Me.panelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelControl1.Location = New System.Drawing.Point(0, 0)
        Me.panelControl1.Name = "panelControl1"
        Me.panelControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.panelControl1.Size = New System.Drawing.Size(96, 45)
        Me.panelControl1.TabIndex = 1
        '
        'DropDownButton1
        '
        Me.DropDownButton1.DropDownControl = Me.pmExport
        Me.DropDownButton1.Image = CType(resources.GetObject("DropDownButton1.Image"), System.Drawing.Image)
        Me.DropDownButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.DropDownButton1.Location = New System.Drawing.Point(64, 3)
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.Size = New System.Drawing.Size(56, 38)
        Me.DropDownButton1.StyleController = Me.layoutControl1
        Me.DropDownButton1.TabIndex = 43
        '
        'btnGotoMonitoring
        '
        Me.btnGotoMonitoring.ImageIndex = 4
        Me.btnGotoMonitoring.ImageList = Me.ImageList1
        Me.btnGotoMonitoring.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGotoMonitoring.Location = New System.Drawing.Point(10, 3)
        Me.btnGotoMonitoring.Name = "btnGotoMonitoring"
        Me.btnGotoMonitoring.Size = New System.Drawing.Size(46, 39)
        Me.btnGotoMonitoring.TabIndex = 21
        '
        'ceShowRowGrandTotals
        '
        Me.ceShowRowGrandTotals.EditValue = True
        Me.ceShowRowGrandTotals.Location = New System.Drawing.Point(560, 3)
        Me.ceShowRowGrandTotals.Name = "ceShowRowGrandTotals"
        Me.ceShowRowGrandTotals.Properties.AutoWidth = True
        Me.ceShowRowGrandTotals.Properties.Caption = "Show Row Grand Totals"
        Me.ceShowRowGrandTotals.Size = New System.Drawing.Size(137, 19)
        Me.ceShowRowGrandTotals.TabIndex = 7
        Me.ceShowRowGrandTotals.ToolTip = "Toggles whether row grand total values are shown in the Chart control"
        '
        'ceShowColumnGrandTotals
        '
        Me.ceShowColumnGrandTotals.Location = New System.Drawing.Point(560, 22)
        Me.ceShowColumnGrandTotals.Name = "ceShowColumnGrandTotals"
        Me.ceShowColumnGrandTotals.Properties.AutoWidth = True
        Me.ceShowColumnGrandTotals.Properties.Caption = "Show Column Grand Totals"
        Me.ceShowColumnGrandTotals.Size = New System.Drawing.Size(151, 19)
        Me.ceShowColumnGrandTotals.TabIndex = 13
        Me.ceShowColumnGrandTotals.ToolTip = "Toggles whether column grand total values are shown in the Chart control"
        '
        'ceSelectionOnly
        '
        Me.ceSelectionOnly.EditValue = True
        Me.ceSelectionOnly.Location = New System.Drawing.Point(729, 3)
        Me.ceSelectionOnly.Name = "ceSelectionOnly"
        Me.ceSelectionOnly.Properties.AutoWidth = True
        Me.ceSelectionOnly.Properties.Caption = "Selection Only"
        Me.ceSelectionOnly.Size = New System.Drawing.Size(91, 19)
        Me.ceSelectionOnly.TabIndex = 9
        Me.ceSelectionOnly.ToolTip = "Toggles whether all PivotGrid cells or selected cells only should be represented " &
    "in the Chart"
        '
        'ceChartDataVertical
        '
        Me.ceChartDataVertical.Location = New System.Drawing.Point(359, 22)
        Me.ceChartDataVertical.Name = "ceChartDataVertical"
        Me.ceChartDataVertical.Properties.AutoWidth = True
        Me.ceChartDataVertical.Properties.Caption = "Generate Series from Columns"
        Me.ceChartDataVertical.Size = New System.Drawing.Size(168, 19)
        Me.ceChartDataVertical.TabIndex = 12
        Me.ceChartDataVertical.ToolTip = "Toggles whether series in a chart control are created based on PivotGrid columns " &
    "or rows"
        '
        'checkShowPointLabels
        '
        Me.checkShowPointLabels.Location = New System.Drawing.Point(359, 3)
        Me.checkShowPointLabels.Name = "checkShowPointLabels"
        Me.checkShowPointLabels.Properties.AutoWidth = True
        Me.checkShowPointLabels.Properties.Caption = "Show Point Labels"
        Me.checkShowPointLabels.Size = New System.Drawing.Size(109, 19)
        Me.checkShowPointLabels.TabIndex = 4
        Me.checkShowPointLabels.ToolTip = "Toggles whether value labels are shown in the Chart control"
        '
        'comboChartType
        '
        Me.comboChartType.EditValue = "Line"
        Me.comboChartType.Location = New System.Drawing.Point(199, 3)
        Me.comboChartType.Name = "comboChartType"
        Me.comboChartType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.comboChartType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.comboChartType.Size = New System.Drawing.Size(154, 20)
        Me.comboChartType.TabIndex = 3
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.pivotGridControl
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.Owner = Nothing
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem
        '
        'PrintingSystem
        '
        Me.PrintingSystem.Links.AddRange(New Object() {Me.PrintableComponentLink1, Me.PrintableComponentLink2})
        '
        'PrintableComponentLink2
        '
        Me.PrintableComponentLink2.Component = Me.ChartControl
        Me.PrintableComponentLink2.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink2.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink2.Owner = Nothing
        Me.PrintableComponentLink2.PrintingSystem = Me.PrintingSystem
        Me.PrintableComponentLink2.PrintingSystemBase = Me.PrintingSystem
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(668, 26)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(517, 26)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'pmCustomer
        '
        Me.pmCustomer.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPurchaseOrder), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiDeliveryNote), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiInvoice)})
        Me.pmCustomer.Manager = Me.barManager1
        Me.pmCustomer.Name = "pmCustomer"
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(1062, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(123, 26)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SearchLayoutControlGroup
        '
        Me.SearchLayoutControlGroup.CaptionImage = CType(resources.GetObject("SearchLayoutControlGroup.CaptionImage"), System.Drawing.Image)
        Me.SearchLayoutControlGroup.CaptionImageIndex = 6
        Me.SearchLayoutControlGroup.CustomizationFormText = "Products"
        Me.SearchLayoutControlGroup.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.SearchLayoutControlGroup.ExpandButtonVisible = True
        Me.SearchLayoutControlGroup.Location = New System.Drawing.Point(0, 42)
        Me.SearchLayoutControlGroup.Name = "SearchLayoutControlGroup"
        Me.SearchLayoutControlGroup.OptionsItemText.TextToControlDistance = 5
        Me.SearchLayoutControlGroup.Size = New System.Drawing.Size(890, 153)
        Me.SearchLayoutControlGroup.Text = "Search"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(200, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(459, 42)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(843, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(342, 26)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciAddStreet
        '
        Me.lciAddStreet.CustomizationFormText = "Street"
        Me.lciAddStreet.Location = New System.Drawing.Point(249, 0)
        Me.lciAddStreet.Name = "lciAddStreet"
        Me.lciAddStreet.Size = New System.Drawing.Size(249, 24)
        Me.lciAddStreet.Text = "Street"
        Me.lciAddStreet.TextSize = New System.Drawing.Size(47, 13)
        Me.lciAddStreet.TextToControlDistance = 5
        '
        'frmRptUploadedImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(938, 725)
        Me.Controls.Add(Me.splitContainer)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.KeyPreview = True
        Me.Name = "frmRptUploadedImages"
        Me.Text = "Monitoring "
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControl1.ResumeLayout(False)
        CType(Me.cboInCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUpdateValues.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmGoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvInquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repImgCbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcddbDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAddToFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnSpecialHook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcibtnNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdInquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNbRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUcSearchFillter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDashboardParams, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcidlDashBoardColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcidlDataArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSaveLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciloadLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgUpdateValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcicboUpdateValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUpdateValues, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChangeFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSearchHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer.Panel1.ResumeLayout(False)
        Me.splitContainer.Panel2.ResumeLayout(False)
        CType(Me.splitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainer.ResumeLayout(False)
        Me.pnlPivotGrid.ResumeLayout(False)
        CType(Me.splitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitContainerControl1.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.pivotGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panPivotGridFilters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedLineSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelControl1.ResumeLayout(False)
        CType(Me.ceShowRowGrandTotals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceShowColumnGrandTotals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSelectionOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceChartDataVertical.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkShowPointLabels.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboChartType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink2.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAddStreet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
