<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyncMobileApps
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
        Me.components = New System.ComponentModel.Container
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl
        Me.TabMain = New DevExpress.XtraTab.XtraTabControl
        Me.TabAll = New DevExpress.XtraTab.XtraTabPage
        Me.TblLayout = New System.Windows.Forms.TableLayoutPanel
        Me.lblReport = New DevExpress.XtraEditors.LabelControl
        Me.adjReport = New DevExpress.XtraEditors.CheckButton
        Me.progReport = New DevExpress.XtraEditors.MarqueeProgressBarControl
        Me.detailReport = New DevExpress.XtraEditors.SimpleButton
        Me.adjAll = New DevExpress.XtraEditors.CheckButton
        Me.progMenu = New DevExpress.XtraEditors.MarqueeProgressBarControl
        Me.detailMenus = New DevExpress.XtraEditors.SimpleButton
        Me.adjMenus = New DevExpress.XtraEditors.CheckButton
        Me.lblMenus = New DevExpress.XtraEditors.LabelControl
        Me.TabMenus = New DevExpress.XtraTab.XtraTabPage
        Me.SDMenuGridControl = New DevExpress.XtraGrid.GridControl
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colName8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTitleMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIsDeletedMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colLevelMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOrderMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHrefMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParentIDMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIsVisibleMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colControlNameMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIsBeginGroupMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPageHrefMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDBVersionMajorMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDBVersionMinorMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDBRevisionMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOfflineMode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSubModuleMenu = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.RepositoryItemMemoEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.RepositoryItemMemoExEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.TabReports = New DevExpress.XtraTab.XtraTabPage
        Me.SDReportGridControl = New DevExpress.XtraGrid.GridControl
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEdit15 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.RepositoryItemMemoEdit16 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.RepositoryItemMemoExEdit12 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.RepositoryItemMemoExEdit13 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.RepositoryItemMemoExEdit14 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        Me.BLModulesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BtnRun = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.panHeader = New DevExpress.XtraEditors.PanelControl
        Me.lblDimension = New DevExpress.XtraEditors.LabelControl
        Me.LookUpEditModule = New DevExpress.XtraEditors.LookUpEdit
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMain.SuspendLayout()
        Me.TabAll.SuspendLayout()
        Me.TblLayout.SuspendLayout()
        CType(Me.progReport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMenus.SuspendLayout()
        CType(Me.SDMenuGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabReports.SuspendLayout()
        CType(Me.SDReportGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLModulesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.LookUpEditModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblStatus.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblStatus.Location = New System.Drawing.Point(16, 241)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(751, 31)
        Me.lblStatus.TabIndex = 37
        '
        'TabMain
        '
        Me.TabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabMain.Location = New System.Drawing.Point(12, 49)
        Me.TabMain.MultiLine = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedTabPage = Me.TabAll
        Me.TabMain.Size = New System.Drawing.Size(1066, 186)
        Me.TabMain.TabIndex = 36
        Me.TabMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabAll, Me.TabMenus, Me.TabReports})
        '
        'TabAll
        '
        Me.TabAll.Controls.Add(Me.TblLayout)
        Me.TabAll.Name = "TabAll"
        Me.TabAll.Size = New System.Drawing.Size(1060, 158)
        Me.TabAll.Text = "ALL"
        '
        'TblLayout
        '
        Me.TblLayout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TblLayout.ColumnCount = 4
        Me.TblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 88.0!))
        Me.TblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TblLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TblLayout.Controls.Add(Me.lblReport, 0, 2)
        Me.TblLayout.Controls.Add(Me.adjReport, 1, 2)
        Me.TblLayout.Controls.Add(Me.progReport, 2, 2)
        Me.TblLayout.Controls.Add(Me.detailReport, 3, 2)
        Me.TblLayout.Controls.Add(Me.adjAll, 1, 0)
        Me.TblLayout.Controls.Add(Me.progMenu, 2, 1)
        Me.TblLayout.Controls.Add(Me.detailMenus, 3, 1)
        Me.TblLayout.Controls.Add(Me.adjMenus, 1, 1)
        Me.TblLayout.Controls.Add(Me.lblMenus, 0, 1)
        Me.TblLayout.Location = New System.Drawing.Point(123, 3)
        Me.TblLayout.Name = "TblLayout"
        Me.TblLayout.RowCount = 3
        Me.TblLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TblLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TblLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TblLayout.Size = New System.Drawing.Size(730, 91)
        Me.TblLayout.TabIndex = 0
        '
        'lblReport
        '
        Me.lblReport.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lblReport.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReport.Location = New System.Drawing.Point(3, 63)
        Me.lblReport.Name = "lblReport"
        Me.lblReport.Size = New System.Drawing.Size(104, 25)
        Me.lblReport.TabIndex = 47
        Me.lblReport.Text = "Report"
        '
        'adjReport
        '
        Me.adjReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.adjReport.Location = New System.Drawing.Point(113, 63)
        Me.adjReport.Name = "adjReport"
        Me.adjReport.Size = New System.Drawing.Size(82, 25)
        Me.adjReport.TabIndex = 45
        Me.adjReport.Text = " Fix"
        '
        'progReport
        '
        Me.progReport.Dock = System.Windows.Forms.DockStyle.Top
        Me.progReport.EditValue = 0
        Me.progReport.Location = New System.Drawing.Point(201, 63)
        Me.progReport.Name = "progReport"
        Me.progReport.Size = New System.Drawing.Size(456, 17)
        Me.progReport.TabIndex = 44
        '
        'detailReport
        '
        Me.detailReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.detailReport.Location = New System.Drawing.Point(663, 63)
        Me.detailReport.Name = "detailReport"
        Me.detailReport.Size = New System.Drawing.Size(64, 25)
        Me.detailReport.TabIndex = 43
        Me.detailReport.Text = "Details ..."
        '
        'adjAll
        '
        Me.adjAll.Location = New System.Drawing.Point(113, 3)
        Me.adjAll.Name = "adjAll"
        Me.adjAll.Size = New System.Drawing.Size(82, 24)
        Me.adjAll.TabIndex = 1
        Me.adjAll.Text = "Fix All"
        '
        'progMenu
        '
        Me.progMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.progMenu.EditValue = 0
        Me.progMenu.Location = New System.Drawing.Point(201, 33)
        Me.progMenu.Name = "progMenu"
        Me.progMenu.Size = New System.Drawing.Size(456, 17)
        Me.progMenu.TabIndex = 5
        '
        'detailMenus
        '
        Me.detailMenus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.detailMenus.Location = New System.Drawing.Point(663, 33)
        Me.detailMenus.Name = "detailMenus"
        Me.detailMenus.Size = New System.Drawing.Size(64, 24)
        Me.detailMenus.TabIndex = 25
        Me.detailMenus.Text = "Details ..."
        '
        'adjMenus
        '
        Me.adjMenus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.adjMenus.Location = New System.Drawing.Point(113, 33)
        Me.adjMenus.Name = "adjMenus"
        Me.adjMenus.Size = New System.Drawing.Size(82, 24)
        Me.adjMenus.TabIndex = 13
        Me.adjMenus.Text = " Fix"
        '
        'lblMenus
        '
        Me.lblMenus.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lblMenus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMenus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMenus.Location = New System.Drawing.Point(3, 33)
        Me.lblMenus.Name = "lblMenus"
        Me.lblMenus.Size = New System.Drawing.Size(104, 24)
        Me.lblMenus.TabIndex = 39
        Me.lblMenus.Text = "Menus"
        '
        'TabMenus
        '
        Me.TabMenus.Controls.Add(Me.SDMenuGridControl)
        Me.TabMenus.Name = "TabMenus"
        Me.TabMenus.Size = New System.Drawing.Size(1060, 158)
        Me.TabMenus.Text = "Menus"
        '
        'SDMenuGridControl
        '
        Me.SDMenuGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SDMenuGridControl.Location = New System.Drawing.Point(-1, 3)
        Me.SDMenuGridControl.MainView = Me.GridView6
        Me.SDMenuGridControl.Name = "SDMenuGridControl"
        Me.SDMenuGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit6, Me.RepositoryItemMemoEdit6, Me.RepositoryItemMemoEdit7, Me.RepositoryItemMemoExEdit4})
        Me.SDMenuGridControl.Size = New System.Drawing.Size(1055, 155)
        Me.SDMenuGridControl.TabIndex = 0
        Me.SDMenuGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName8, Me.colTitleMenu, Me.colIsDeletedMenu, Me.colLevelMenu, Me.colOrderMenu, Me.colHrefMenu, Me.colParentIDMenu, Me.colIsVisibleMenu, Me.colControlNameMenu, Me.colIsBeginGroupMenu, Me.colPageHrefMenu, Me.colDBVersionMajorMenu, Me.colDBVersionMinorMenu, Me.colDBRevisionMenu, Me.colOfflineMode, Me.colSubModuleMenu})
        Me.GridView6.GridControl = Me.SDMenuGridControl
        Me.GridView6.GroupCount = 1
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsView.ColumnAutoWidth = False
        Me.GridView6.OptionsView.ShowAutoFilterRow = True
        Me.GridView6.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSubModuleMenu, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colName8
        '
        Me.colName8.Caption = "Name"
        Me.colName8.FieldName = "Name"
        Me.colName8.Name = "colName8"
        Me.colName8.Visible = True
        Me.colName8.VisibleIndex = 0
        Me.colName8.Width = 135
        '
        'colTitleMenu
        '
        Me.colTitleMenu.Caption = "Title"
        Me.colTitleMenu.FieldName = "Title"
        Me.colTitleMenu.Name = "colTitleMenu"
        Me.colTitleMenu.Visible = True
        Me.colTitleMenu.VisibleIndex = 1
        '
        'colIsDeletedMenu
        '
        Me.colIsDeletedMenu.Caption = "Is Deleted"
        Me.colIsDeletedMenu.ColumnEdit = Me.RepositoryItemCheckEdit6
        Me.colIsDeletedMenu.FieldName = "IsDeleted"
        Me.colIsDeletedMenu.Name = "colIsDeletedMenu"
        Me.colIsDeletedMenu.Visible = True
        Me.colIsDeletedMenu.VisibleIndex = 2
        '
        'RepositoryItemCheckEdit6
        '
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        '
        'colLevelMenu
        '
        Me.colLevelMenu.Caption = "Level"
        Me.colLevelMenu.FieldName = "Level"
        Me.colLevelMenu.Name = "colLevelMenu"
        Me.colLevelMenu.Visible = True
        Me.colLevelMenu.VisibleIndex = 3
        '
        'colOrderMenu
        '
        Me.colOrderMenu.Caption = "Order"
        Me.colOrderMenu.FieldName = "Order"
        Me.colOrderMenu.Name = "colOrderMenu"
        Me.colOrderMenu.Visible = True
        Me.colOrderMenu.VisibleIndex = 4
        '
        'colHrefMenu
        '
        Me.colHrefMenu.Caption = "Href"
        Me.colHrefMenu.FieldName = "Href"
        Me.colHrefMenu.Name = "colHrefMenu"
        Me.colHrefMenu.Visible = True
        Me.colHrefMenu.VisibleIndex = 5
        '
        'colParentIDMenu
        '
        Me.colParentIDMenu.Caption = "Parent"
        Me.colParentIDMenu.FieldName = "ParentID"
        Me.colParentIDMenu.Name = "colParentIDMenu"
        Me.colParentIDMenu.Visible = True
        Me.colParentIDMenu.VisibleIndex = 6
        '
        'colIsVisibleMenu
        '
        Me.colIsVisibleMenu.Caption = "Is Visible"
        Me.colIsVisibleMenu.ColumnEdit = Me.RepositoryItemCheckEdit6
        Me.colIsVisibleMenu.FieldName = "IsVisible"
        Me.colIsVisibleMenu.Name = "colIsVisibleMenu"
        Me.colIsVisibleMenu.Visible = True
        Me.colIsVisibleMenu.VisibleIndex = 7
        '
        'colControlNameMenu
        '
        Me.colControlNameMenu.Caption = "Control Name"
        Me.colControlNameMenu.FieldName = "ControlName"
        Me.colControlNameMenu.Name = "colControlNameMenu"
        Me.colControlNameMenu.Visible = True
        Me.colControlNameMenu.VisibleIndex = 8
        '
        'colIsBeginGroupMenu
        '
        Me.colIsBeginGroupMenu.Caption = "Is Begin Group"
        Me.colIsBeginGroupMenu.ColumnEdit = Me.RepositoryItemCheckEdit6
        Me.colIsBeginGroupMenu.FieldName = "IsBeginGroup"
        Me.colIsBeginGroupMenu.Name = "colIsBeginGroupMenu"
        Me.colIsBeginGroupMenu.Visible = True
        Me.colIsBeginGroupMenu.VisibleIndex = 9
        '
        'colPageHrefMenu
        '
        Me.colPageHrefMenu.Caption = "Page Href"
        Me.colPageHrefMenu.FieldName = "PageHref"
        Me.colPageHrefMenu.Name = "colPageHrefMenu"
        Me.colPageHrefMenu.Visible = True
        Me.colPageHrefMenu.VisibleIndex = 10
        '
        'colDBVersionMajorMenu
        '
        Me.colDBVersionMajorMenu.Caption = "Version Major#"
        Me.colDBVersionMajorMenu.FieldName = "DBVersionMajor"
        Me.colDBVersionMajorMenu.Name = "colDBVersionMajorMenu"
        Me.colDBVersionMajorMenu.Visible = True
        Me.colDBVersionMajorMenu.VisibleIndex = 12
        Me.colDBVersionMajorMenu.Width = 103
        '
        'colDBVersionMinorMenu
        '
        Me.colDBVersionMinorMenu.Caption = "Version Minor #"
        Me.colDBVersionMinorMenu.FieldName = "DBVersionMinor"
        Me.colDBVersionMinorMenu.Name = "colDBVersionMinorMenu"
        Me.colDBVersionMinorMenu.Visible = True
        Me.colDBVersionMinorMenu.VisibleIndex = 13
        '
        'colDBRevisionMenu
        '
        Me.colDBRevisionMenu.Caption = "Version Revision #"
        Me.colDBRevisionMenu.FieldName = "DBRevision"
        Me.colDBRevisionMenu.Name = "colDBRevisionMenu"
        Me.colDBRevisionMenu.Visible = True
        Me.colDBRevisionMenu.VisibleIndex = 14
        '
        'colOfflineMode
        '
        Me.colOfflineMode.Caption = "Mode"
        Me.colOfflineMode.FieldName = "OfflineMode"
        Me.colOfflineMode.Name = "colOfflineMode"
        Me.colOfflineMode.Visible = True
        Me.colOfflineMode.VisibleIndex = 11
        '
        'colSubModuleMenu
        '
        Me.colSubModuleMenu.Caption = "Module"
        Me.colSubModuleMenu.FieldName = "SubModule"
        Me.colSubModuleMenu.Name = "colSubModuleMenu"
        Me.colSubModuleMenu.Visible = True
        Me.colSubModuleMenu.VisibleIndex = 18
        '
        'RepositoryItemMemoEdit6
        '
        Me.RepositoryItemMemoEdit6.Name = "RepositoryItemMemoEdit6"
        '
        'RepositoryItemMemoEdit7
        '
        Me.RepositoryItemMemoEdit7.Name = "RepositoryItemMemoEdit7"
        '
        'RepositoryItemMemoExEdit4
        '
        Me.RepositoryItemMemoExEdit4.AutoHeight = False
        Me.RepositoryItemMemoExEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit4.Name = "RepositoryItemMemoExEdit4"
        '
        'TabReports
        '
        Me.TabReports.Controls.Add(Me.SDReportGridControl)
        Me.TabReports.Name = "TabReports"
        Me.TabReports.Size = New System.Drawing.Size(1060, 158)
        Me.TabReports.Text = "Reports"
        '
        'SDReportGridControl
        '
        Me.SDReportGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SDReportGridControl.Location = New System.Drawing.Point(3, 3)
        Me.SDReportGridControl.MainView = Me.GridView11
        Me.SDReportGridControl.Name = "SDReportGridControl"
        Me.SDReportGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit11, Me.RepositoryItemMemoEdit15, Me.RepositoryItemMemoEdit16, Me.RepositoryItemTextEdit2, Me.RepositoryItemMemoExEdit12, Me.RepositoryItemMemoExEdit13, Me.RepositoryItemMemoExEdit14})
        Me.SDReportGridControl.Size = New System.Drawing.Size(1043, 160)
        Me.SDReportGridControl.TabIndex = 1
        Me.SDReportGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView11})
        '
        'GridView11
        '
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn20, Me.GridColumn19, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView11.GridControl = Me.SDReportGridControl
        Me.GridView11.GroupCount = 2
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsView.ColumnAutoWidth = False
        Me.GridView11.OptionsView.ShowAutoFilterRow = True
        Me.GridView11.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Type"
        Me.GridColumn6.FieldName = "RptType"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 83
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Menu"
        Me.GridColumn7.FieldName = "DBTable"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 9
        Me.GridColumn7.Width = 129
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Title"
        Me.GridColumn8.FieldName = "DBName"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 136
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Path"
        Me.GridColumn9.FieldName = "RptPath"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        Me.GridColumn9.Width = 76
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Datasource"
        Me.GridColumn10.FieldName = "RptDatasource"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        Me.GridColumn10.Width = 76
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Order"
        Me.GridColumn11.FieldName = "RptOrder"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 3
        Me.GridColumn11.Width = 76
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Sub Report Title"
        Me.GridColumn12.FieldName = "SubRptTitle"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 4
        Me.GridColumn12.Width = 101
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Sub Report Path"
        Me.GridColumn13.FieldName = "SubRptPath"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 5
        Me.GridColumn13.Width = 99
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Sub Report Datasource"
        Me.GridColumn14.FieldName = "SubRptDatasource"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 6
        Me.GridColumn14.Width = 139
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Sub Report Order"
        Me.GridColumn15.FieldName = "SubRptOrder"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 7
        Me.GridColumn15.Width = 112
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Is Deleted"
        Me.GridColumn20.ColumnEdit = Me.RepositoryItemCheckEdit11
        Me.GridColumn20.FieldName = "IsDeleted"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 8
        '
        'RepositoryItemCheckEdit11
        '
        Me.RepositoryItemCheckEdit11.AutoHeight = False
        Me.RepositoryItemCheckEdit11.Name = "RepositoryItemCheckEdit11"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Version Major #"
        Me.GridColumn19.FieldName = "DBVersionMajor"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 10
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Version Minor #"
        Me.GridColumn1.FieldName = "DBVersionMinor"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 11
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Revision #"
        Me.GridColumn2.FieldName = "DBRevision"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 12
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Module"
        Me.GridColumn3.FieldName = "SubModule"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 16
        '
        'RepositoryItemMemoEdit15
        '
        Me.RepositoryItemMemoEdit15.Name = "RepositoryItemMemoEdit15"
        '
        'RepositoryItemMemoEdit16
        '
        Me.RepositoryItemMemoEdit16.Name = "RepositoryItemMemoEdit16"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemMemoExEdit12
        '
        Me.RepositoryItemMemoExEdit12.AutoHeight = False
        Me.RepositoryItemMemoExEdit12.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit12.Name = "RepositoryItemMemoExEdit12"
        '
        'RepositoryItemMemoExEdit13
        '
        Me.RepositoryItemMemoExEdit13.AutoHeight = False
        Me.RepositoryItemMemoExEdit13.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit13.Name = "RepositoryItemMemoExEdit13"
        '
        'RepositoryItemMemoExEdit14
        '
        Me.RepositoryItemMemoExEdit14.AutoHeight = False
        Me.RepositoryItemMemoExEdit14.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit14.Name = "RepositoryItemMemoExEdit14"
        '
        'BLModulesBindingSource
        '
        Me.BLModulesBindingSource.DataSource = GetType(BLModules)
        '
        'BtnRun
        '
        Me.BtnRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRun.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnRun.Appearance.Options.UseFont = True
        Me.BtnRun.Location = New System.Drawing.Point(978, 241)
        Me.BtnRun.Name = "BtnRun"
        Me.BtnRun.Size = New System.Drawing.Size(98, 31)
        Me.BtnRun.TabIndex = 34
        Me.BtnRun.Text = "Run...."
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 24.0!)
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl10.Location = New System.Drawing.Point(9, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(323, 39)
        Me.LabelControl10.TabIndex = 35
        Me.LabelControl10.Text = "Database Maintenance"
        '
        'panHeader
        '
        Me.panHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panHeader.Controls.Add(Me.lblDimension)
        Me.panHeader.Controls.Add(Me.LookUpEditModule)
        Me.panHeader.Location = New System.Drawing.Point(9, 4)
        Me.panHeader.Name = "panHeader"
        Me.panHeader.Size = New System.Drawing.Size(1061, 46)
        Me.panHeader.TabIndex = 38
        '
        'lblDimension
        '
        Me.lblDimension.Location = New System.Drawing.Point(7, 21)
        Me.lblDimension.Name = "lblDimension"
        Me.lblDimension.Size = New System.Drawing.Size(34, 13)
        Me.lblDimension.TabIndex = 3
        Me.lblDimension.Text = "Module"
        '
        'LookUpEditModule
        '
        Me.LookUpEditModule.Location = New System.Drawing.Point(66, 18)
        Me.LookUpEditModule.Name = "LookUpEditModule"
        Me.LookUpEditModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditModule.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("smod_id", "smod_id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("smod_name", "smod_name")})
        Me.LookUpEditModule.Properties.PopupFormMinSize = New System.Drawing.Size(110, 0)
        Me.LookUpEditModule.Properties.PopupWidth = 110
        Me.LookUpEditModule.Properties.ShowHeader = False
        Me.LookUpEditModule.Size = New System.Drawing.Size(132, 20)
        Me.LookUpEditModule.TabIndex = 2
        '
        'frmSyncMobileApps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 277)
        Me.Controls.Add(Me.panHeader)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.TabMain)
        Me.Controls.Add(Me.BtnRun)
        Me.Controls.Add(Me.LabelControl10)
        Me.Name = "frmSyncMobileApps"
        Me.Text = "Sync Mobile Apps"
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMain.ResumeLayout(False)
        Me.TabAll.ResumeLayout(False)
        Me.TblLayout.ResumeLayout(False)
        CType(Me.progReport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMenus.ResumeLayout(False)
        CType(Me.SDMenuGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabReports.ResumeLayout(False)
        CType(Me.SDReportGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLModulesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.LookUpEditModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabAll As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TblLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblReport As DevExpress.XtraEditors.LabelControl
    Friend WithEvents adjReport As DevExpress.XtraEditors.CheckButton
    Friend WithEvents progReport As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents detailReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents adjAll As DevExpress.XtraEditors.CheckButton
    Friend WithEvents progMenu As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents detailMenus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents adjMenus As DevExpress.XtraEditors.CheckButton
    Friend WithEvents lblMenus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabMenus As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SDMenuGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colName8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoExEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemCheckEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colDBVersionMajorMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemMemoEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents TabReports As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SDReportGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit11 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemMemoExEdit13 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoExEdit14 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit15 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemMemoEdit16 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemMemoExEdit12 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents BtnRun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colIsDeletedMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitleMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLevelMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrderMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHrefMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParentIDMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsVisibleMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colControlNameMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsBeginGroupMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPageHrefMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDBVersionMinorMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDBRevisionMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLModulesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubModuleMenu As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDimension As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditModule As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents colOfflineMode As DevExpress.XtraGrid.Columns.GridColumn

End Class
