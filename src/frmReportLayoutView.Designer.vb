<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportLayoutView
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.BLReportLayoutViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtRptPath = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltRptTitle = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltRptPath = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltRptDataSrc = New DevExpress.XtraEditors.TextEdit()
        Me.txtRptDataSrc = New DevExpress.XtraEditors.TextEdit()
        Me.txtRptTitle = New DevExpress.XtraEditors.TextEdit()
        Me.BlReportLayoutByMenuBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BlReportLayoutByMenuBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.BLSubReportLayoutByMenuBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLSubReportLayoutByMenuGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsubrpttitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsubrptalttitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsubrptpath = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsubrptaltpath = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsubrptdatasource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsubrptaltdatasource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SdStatus1 = New SD.SDStatus()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlHeader = New System.Windows.Forms.GroupBox()
        Me.RptActiveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.RptBluetoothLabel = New System.Windows.Forms.Label()
        Me.RptBluetoothCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.FrmReportLayoutViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Dim RptActiveLabel As System.Windows.Forms.Label
        Dim lblRptTitle As System.Windows.Forms.Label
        Dim lblRptPath As System.Windows.Forms.Label
        Dim lblRptDataSrc As System.Windows.Forms.Label
        Dim lblAltRptDataSrc As System.Windows.Forms.Label
        Dim lblAltRptPath As System.Windows.Forms.Label
        Dim lblAltRptTitle As System.Windows.Forms.Label
        lblRptTitle = New System.Windows.Forms.Label()
        lblRptPath = New System.Windows.Forms.Label()
        lblRptDataSrc = New System.Windows.Forms.Label()
        lblAltRptDataSrc = New System.Windows.Forms.Label()
        lblAltRptPath = New System.Windows.Forms.Label()
        lblAltRptTitle = New System.Windows.Forms.Label()
        RptActiveLabel = New System.Windows.Forms.Label()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLReportLayoutViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRptPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltRptTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltRptPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltRptDataSrc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRptDataSrc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRptTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlReportLayoutByMenuBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlReportLayoutByMenuBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLSubReportLayoutByMenuBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLSubReportLayoutByMenuGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        CType(Me.RptActiveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RptBluetoothCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FrmReportLayoutViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRptTitle
        '
        lblRptTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        lblRptTitle.AutoSize = True
        lblRptTitle.Location = New System.Drawing.Point(6, 34)
        lblRptTitle.Name = "lblRptTitle"
        lblRptTitle.Size = New System.Drawing.Size(31, 13)
        lblRptTitle.TabIndex = 0
        lblRptTitle.Text = "Title:"
        '
        'lblRptPath
        '
        lblRptPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        lblRptPath.AutoSize = True
        lblRptPath.Location = New System.Drawing.Point(6, 59)
        lblRptPath.Name = "lblRptPath"
        lblRptPath.Size = New System.Drawing.Size(33, 13)
        lblRptPath.TabIndex = 2
        lblRptPath.Text = "Path:"
        '
        'lblRptDataSrc
        '
        lblRptDataSrc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        lblRptDataSrc.AutoSize = True
        lblRptDataSrc.Location = New System.Drawing.Point(6, 84)
        lblRptDataSrc.Name = "lblRptDataSrc"
        lblRptDataSrc.Size = New System.Drawing.Size(70, 13)
        lblRptDataSrc.TabIndex = 4
        lblRptDataSrc.Text = "Data Source:"
        '
        'lblAltRptDataSrc
        '
        lblAltRptDataSrc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        lblAltRptDataSrc.AutoSize = True
        lblAltRptDataSrc.Location = New System.Drawing.Point(300, 84)
        lblAltRptDataSrc.Name = "lblAltRptDataSrc"
        lblAltRptDataSrc.Size = New System.Drawing.Size(90, 13)
        lblAltRptDataSrc.TabIndex = 6
        lblAltRptDataSrc.Text = "Alt. Data Source:"
        lblAltRptDataSrc.Visible = False
        '
        'lblAltRptPath
        '
        lblAltRptPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        lblAltRptPath.AutoSize = True
        lblAltRptPath.Location = New System.Drawing.Point(300, 59)
        lblAltRptPath.Name = "lblAltRptPath"
        lblAltRptPath.Size = New System.Drawing.Size(53, 13)
        lblAltRptPath.TabIndex = 8
        lblAltRptPath.Text = "Alt. Path:"
        lblAltRptPath.Visible = False
        '
        'lblAltRptTitle
        '
        lblAltRptTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        lblAltRptTitle.AutoSize = True
        lblAltRptTitle.Location = New System.Drawing.Point(300, 34)
        lblAltRptTitle.Name = "lblAltRptTitle"
        lblAltRptTitle.Size = New System.Drawing.Size(51, 13)
        lblAltRptTitle.TabIndex = 10
        lblAltRptTitle.Text = "Alt. Title:"
        lblAltRptTitle.Visible = False
        '
        'RptActiveLabel
        '
        RptActiveLabel.AutoSize = True
        RptActiveLabel.Location = New System.Drawing.Point(300, 110)
        RptActiveLabel.Name = "RptActiveLabel"
        RptActiveLabel.Size = New System.Drawing.Size(41, 13)
        RptActiveLabel.TabIndex = 20
        RptActiveLabel.Text = "Active:"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLReportLayoutViewBindingSource
        '
        'BLReportLayoutViewBindingSource
        '
        Me.BLReportLayoutViewBindingSource.DataSource = GetType(BlReportLayoutByMenu)
        '
        'txtRptPath
        '
        Me.txtRptPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRptPath.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rptpath", True))
        Me.txtRptPath.Location = New System.Drawing.Point(82, 56)
        Me.txtRptPath.Name = "txtRptPath"
        Me.txtRptPath.Size = New System.Drawing.Size(194, 20)
        Me.txtRptPath.TabIndex = 12
        '
        'txtAltRptTitle
        '
        Me.txtAltRptTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtAltRptTitle.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rptalttitle", True))
        Me.txtAltRptTitle.Location = New System.Drawing.Point(396, 31)
        Me.txtAltRptTitle.Name = "txtAltRptTitle"
        Me.txtAltRptTitle.Size = New System.Drawing.Size(257, 20)
        Me.txtAltRptTitle.TabIndex = 15
        Me.txtAltRptTitle.Visible = False
        '
        'txtAltRptPath
        '
        Me.txtAltRptPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtAltRptPath.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rptaltpath", True))
        Me.txtAltRptPath.Location = New System.Drawing.Point(396, 56)
        Me.txtAltRptPath.Name = "txtAltRptPath"
        Me.txtAltRptPath.Size = New System.Drawing.Size(257, 20)
        Me.txtAltRptPath.TabIndex = 16
        Me.txtAltRptPath.Visible = False
        '
        'txtAltRptDataSrc
        '
        Me.txtAltRptDataSrc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtAltRptDataSrc.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rptaltdatasrc", True))
        Me.txtAltRptDataSrc.Location = New System.Drawing.Point(396, 81)
        Me.txtAltRptDataSrc.Name = "txtAltRptDataSrc"
        Me.txtAltRptDataSrc.Size = New System.Drawing.Size(257, 20)
        Me.txtAltRptDataSrc.TabIndex = 17
        Me.txtAltRptDataSrc.Visible = False
        '
        'txtRptDataSrc
        '
        Me.txtRptDataSrc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRptDataSrc.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rptdatasrc", True))
        Me.txtRptDataSrc.Location = New System.Drawing.Point(82, 81)
        Me.txtRptDataSrc.Name = "txtRptDataSrc"
        Me.txtRptDataSrc.Size = New System.Drawing.Size(194, 20)
        Me.txtRptDataSrc.TabIndex = 13
        '
        'txtRptTitle
        '
        Me.txtRptTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRptTitle.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rpttitle", True))
        Me.txtRptTitle.Location = New System.Drawing.Point(82, 31)
        Me.txtRptTitle.Name = "txtRptTitle"
        Me.txtRptTitle.Size = New System.Drawing.Size(194, 20)
        Me.txtRptTitle.TabIndex = 11
        '
        'BlReportLayoutByMenuBindingSource1
        '
        Me.BlReportLayoutByMenuBindingSource1.DataSource = GetType(BlReportLayoutByMenu)
        '
        'BlReportLayoutByMenuBindingSource
        '
        Me.BlReportLayoutByMenuBindingSource.DataSource = GetType(BlReportLayoutByMenu)
        '
        'DxValidationProvider1
        '
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(611, 228)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 19)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(534, 228)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(64, 19)
        Me.btnOk.TabIndex = 17
        Me.btnOk.Text = "Ok"
        '
        'BLSubReportLayoutByMenuBindingSource
        '
        Me.BLSubReportLayoutByMenuBindingSource.DataSource = GetType(BLSubReportLayoutByMenu)
        '
        'BLSubReportLayoutByMenuGridControl
        '
        Me.BLSubReportLayoutByMenuGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLSubReportLayoutByMenuGridControl.DataSource = Me.BLSubReportLayoutByMenuBindingSource
        GridLevelNode1.RelationName = "Level1"
        GridLevelNode2.RelationName = "Level2"
        Me.BLSubReportLayoutByMenuGridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.BLSubReportLayoutByMenuGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLSubReportLayoutByMenuGridControl.MainView = Me.GridView1
        Me.BLSubReportLayoutByMenuGridControl.Name = "BLSubReportLayoutByMenuGridControl"
        Me.BLSubReportLayoutByMenuGridControl.Size = New System.Drawing.Size(599, 203)
        Me.BLSubReportLayoutByMenuGridControl.TabIndex = 1
        Me.BLSubReportLayoutByMenuGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsubrpttitle, Me.colsubrptalttitle, Me.colsubrptpath, Me.colsubrptaltpath, Me.colsubrptdatasource, Me.colsubrptaltdatasource})
        Me.GridView1.GridControl = Me.BLSubReportLayoutByMenuGridControl
        Me.GridView1.Name = "GridView1"
        '
        'colsubrpttitle
        '
        Me.colsubrpttitle.Caption = "Title"
        Me.colsubrpttitle.FieldName = "subrpttitle"
        Me.colsubrpttitle.Name = "colsubrpttitle"
        Me.colsubrpttitle.Visible = True
        Me.colsubrpttitle.VisibleIndex = 0
        '
        'colsubrptalttitle
        '
        Me.colsubrptalttitle.Caption = "Alt. Title"
        Me.colsubrptalttitle.FieldName = "subrptalttitle"
        Me.colsubrptalttitle.Name = "colsubrptalttitle"
        Me.colsubrptalttitle.Visible = True
        Me.colsubrptalttitle.VisibleIndex = 1
        '
        'colsubrptpath
        '
        Me.colsubrptpath.Caption = "Path"
        Me.colsubrptpath.FieldName = "subrptpath"
        Me.colsubrptpath.Name = "colsubrptpath"
        Me.colsubrptpath.Visible = True
        Me.colsubrptpath.VisibleIndex = 2
        '
        'colsubrptaltpath
        '
        Me.colsubrptaltpath.Caption = "Alt. Path"
        Me.colsubrptaltpath.FieldName = "subrptaltpath"
        Me.colsubrptaltpath.Name = "colsubrptaltpath"
        Me.colsubrptaltpath.Visible = True
        Me.colsubrptaltpath.VisibleIndex = 3
        '
        'colsubrptdatasource
        '
        Me.colsubrptdatasource.Caption = "Data Source"
        Me.colsubrptdatasource.FieldName = "subrptdatasource"
        Me.colsubrptdatasource.Name = "colsubrptdatasource"
        Me.colsubrptdatasource.Visible = True
        Me.colsubrptdatasource.VisibleIndex = 4
        '
        'colsubrptaltdatasource
        '
        Me.colsubrptaltdatasource.Caption = "Alt. Data Source"
        Me.colsubrptaltdatasource.FieldName = "subrptaltdatasource"
        Me.colsubrptaltdatasource.Name = "colsubrptaltdatasource"
        Me.colsubrptaltdatasource.Visible = True
        Me.colsubrptaltdatasource.VisibleIndex = 5
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.BLSubReportLayoutByMenuGridControl
        Me.GridView2.Name = "GridView2"
        '
        'SdStatus1
        '
        Me.SdStatus1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2012, 5, 11, 10, 32, 38, 0)
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(10, 253)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2012, 5, 11, 10, 32, 38, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(665, 25)
        Me.SdStatus1.TabIndex = 2
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.XtraTabControl1.Location = New System.Drawing.Point(43, 79)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(605, 207)
        Me.XtraTabControl1.TabIndex = 19
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        Me.XtraTabControl1.Visible = False
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.Header.BackColor = System.Drawing.Color.Transparent
        Me.XtraTabPage1.Appearance.Header.BackColor2 = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.Header.BorderColor = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.Header.Options.UseBackColor = True
        Me.XtraTabPage1.Appearance.Header.Options.UseBorderColor = True
        Me.XtraTabPage1.Appearance.HeaderActive.BackColor = System.Drawing.Color.Transparent
        Me.XtraTabPage1.Appearance.HeaderActive.BackColor2 = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.HeaderActive.BorderColor = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.HeaderActive.Options.UseBackColor = True
        Me.XtraTabPage1.Appearance.HeaderActive.Options.UseBorderColor = True
        Me.XtraTabPage1.Appearance.HeaderHotTracked.BackColor = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.HeaderHotTracked.Options.UseBackColor = True
        Me.XtraTabPage1.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.PageClient.BackColor2 = System.Drawing.Color.White
        Me.XtraTabPage1.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage1.Controls.Add(Me.BLSubReportLayoutByMenuGridControl)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(599, 179)
        Me.XtraTabPage1.Text = "Sub Reports"
        '
        'pnlHeader
        '
        Me.pnlHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHeader.Controls.Add(RptActiveLabel)
        Me.pnlHeader.Controls.Add(Me.RptActiveCheckEdit)
        Me.pnlHeader.Controls.Add(Me.RptBluetoothLabel)
        Me.pnlHeader.Controls.Add(Me.RptBluetoothCheckEdit)
        Me.pnlHeader.Controls.Add(lblRptTitle)
        Me.pnlHeader.Controls.Add(Me.txtAltRptTitle)
        Me.pnlHeader.Controls.Add(lblRptDataSrc)
        Me.pnlHeader.Controls.Add(lblRptPath)
        Me.pnlHeader.Controls.Add(Me.txtAltRptPath)
        Me.pnlHeader.Controls.Add(Me.txtRptTitle)
        Me.pnlHeader.Controls.Add(Me.txtRptPath)
        Me.pnlHeader.Controls.Add(Me.txtAltRptDataSrc)
        Me.pnlHeader.Controls.Add(Me.txtRptDataSrc)
        Me.pnlHeader.Controls.Add(lblAltRptTitle)
        Me.pnlHeader.Controls.Add(lblAltRptDataSrc)
        Me.pnlHeader.Controls.Add(lblAltRptPath)
        Me.pnlHeader.Location = New System.Drawing.Point(12, 12)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(665, 174)
        Me.pnlHeader.TabIndex = 20
        Me.pnlHeader.TabStop = False
        Me.pnlHeader.Text = "Report"
        '
        'RptActiveCheckEdit
        '
        Me.RptActiveCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rptActive", True))
        Me.RptActiveCheckEdit.Location = New System.Drawing.Point(396, 107)
        Me.RptActiveCheckEdit.Name = "RptActiveCheckEdit"
        Me.RptActiveCheckEdit.Properties.Caption = ""
        Me.RptActiveCheckEdit.Size = New System.Drawing.Size(26, 19)
        Me.RptActiveCheckEdit.TabIndex = 21
        '
        'RptBluetoothLabel
        '
        Me.RptBluetoothLabel.AutoSize = True
        Me.RptBluetoothLabel.Location = New System.Drawing.Point(6, 109)
        Me.RptBluetoothLabel.Name = "RptBluetoothLabel"
        Me.RptBluetoothLabel.Size = New System.Drawing.Size(57, 13)
        Me.RptBluetoothLabel.TabIndex = 19
        Me.RptBluetoothLabel.Text = "Bluetooth:"
        '
        'RptBluetoothCheckEdit
        '
        Me.RptBluetoothCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLReportLayoutViewBindingSource, "rptBluetooth", True))
        Me.RptBluetoothCheckEdit.Location = New System.Drawing.Point(82, 107)
        Me.RptBluetoothCheckEdit.Name = "RptBluetoothCheckEdit"
        Me.RptBluetoothCheckEdit.Properties.Caption = ""
        Me.RptBluetoothCheckEdit.Size = New System.Drawing.Size(23, 19)
        Me.RptBluetoothCheckEdit.TabIndex = 14
        '
        'FrmReportLayoutViewBindingSource
        '
        Me.FrmReportLayoutViewBindingSource.DataSource = GetType(frmReportLayoutView)
        '
        'frmReportLayoutView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 283)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "frmReportLayoutView"
        Me.Text = "Report Layout"
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLReportLayoutViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRptPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltRptTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltRptPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltRptDataSrc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRptDataSrc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRptTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlReportLayoutByMenuBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlReportLayoutByMenuBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLSubReportLayoutByMenuBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLSubReportLayoutByMenuGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.RptActiveCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RptBluetoothCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FrmReportLayoutViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BLReportLayoutViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents txtAltRptTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAltRptPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAltRptDataSrc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRptDataSrc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRptPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRptTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BLSubReportLayoutByMenuGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLSubReportLayoutByMenuBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsubrpttitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsubrptalttitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsubrptpath As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsubrptaltpath As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsubrptdatasource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsubrptaltdatasource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents pnlHeader As System.Windows.Forms.GroupBox
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BlReportLayoutByMenuBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents BlReportLayoutByMenuBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FrmReportLayoutViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RptBluetoothLabel As System.Windows.Forms.Label
    Friend WithEvents RptBluetoothCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RptActiveCheckEdit As DevExpress.XtraEditors.CheckEdit
End Class
