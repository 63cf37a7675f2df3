<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportLayoutByCompany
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
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom
        Dim lblModuleName As System.Windows.Forms.Label
        Dim lblSubModuleName As System.Windows.Forms.Label
        Dim StyleFormatCondition1 As DevExpress.XtraTreeList.StyleFormatConditions.StyleFormatCondition = New DevExpress.XtraTreeList.StyleFormatConditions.StyleFormatCondition
        Me.colrptisspecial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar
        Me.SdStatus1 = New SD.SDStatus
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl
        Me.txtSubModuleName = New DevExpress.XtraEditors.TextEdit
        Me.BLStdModuleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtModuleName = New DevExpress.XtraEditors.TextEdit
        Me.btnDown = New DevExpress.XtraEditors.SimpleButton
        Me.btnUp = New DevExpress.XtraEditors.SimpleButton
        Me.pnlDetail = New DevExpress.XtraEditors.PanelControl
        Me.BlReportLayoutByMenuGridControl = New DevExpress.XtraGrid.GridControl
        Me.BlReportLayoutByMenuBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colView = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colViewButton = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.colAdd = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAddbutton = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.colrpttitle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptpath = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptdatasrc = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptalttitle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptaltpath = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptaltdatasrc = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptBluetooth = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptPaperWidth = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colrptActive = New DevExpress.XtraGrid.Columns.GridColumn
        Me.brntesttt = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.lstMenusStd = New DevExpress.XtraTreeList.TreeList
        Me.colmnu_name = New DevExpress.XtraTreeList.Columns.TreeListColumn
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.colrptOfflineLayout = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBtnRptOfflineLayout = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOfflineLayoutButton = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        lblModuleName = New System.Windows.Forms.Label
        lblSubModuleName = New System.Windows.Forms.Label
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.txtSubModuleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLStdModuleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModuleName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetail.SuspendLayout()
        CType(Me.BlReportLayoutByMenuGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlReportLayoutByMenuBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colViewButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colAddbutton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.brntesttt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstMenusStd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colOfflineLayoutButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblModuleName
        '
        lblModuleName.AutoSize = True
        lblModuleName.Location = New System.Drawing.Point(22, 18)
        lblModuleName.Name = "lblModuleName"
        lblModuleName.Size = New System.Drawing.Size(48, 13)
        lblModuleName.TabIndex = 0
        lblModuleName.Text = "Module :"
        '
        'lblSubModuleName
        '
        lblSubModuleName.AutoSize = True
        lblSubModuleName.Location = New System.Drawing.Point(23, 43)
        lblSubModuleName.Name = "lblSubModuleName"
        lblSubModuleName.Size = New System.Drawing.Size(69, 13)
        lblSubModuleName.TabIndex = 2
        lblSubModuleName.Text = "Sub Module :"
        '
        'colrptisspecial
        '
        Me.colrptisspecial.Caption = "Special"
        Me.colrptisspecial.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colrptisspecial.FieldName = "rptisspecial"
        Me.colrptisspecial.Name = "colrptisspecial"
        Me.colrptisspecial.OptionsColumn.AllowEdit = False
        Me.colrptisspecial.OptionsColumn.FixedWidth = True
        Me.colrptisspecial.Visible = True
        Me.colrptisspecial.VisibleIndex = 6
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'SdNavigatorBar1
        '
        Me.SdNavigatorBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SdNavigatorBar1.Location = New System.Drawing.Point(0, 0)
        FormSecurityCustom1.AllowAdd = False
        FormSecurityCustom1.AllowDelete = False
        FormSecurityCustom1.AllowEdit = False
        FormSecurityCustom1.AllowPrint = False
        FormSecurityCustom1.AllowView = False
        FormSecurityCustom1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = FormSecurityCustom1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(822, 26)
        Me.SdNavigatorBar1.TabIndex = 0
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2012, 4, 11, 9, 12, 23, 0)
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(0, 445)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2012, 4, 11, 9, 12, 23, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(822, 27)
        Me.SdStatus1.TabIndex = 1
        '
        'pnlHeader
        '
        Me.pnlHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHeader.Controls.Add(Me.txtSubModuleName)
        Me.pnlHeader.Controls.Add(Me.txtModuleName)
        Me.pnlHeader.Controls.Add(lblSubModuleName)
        Me.pnlHeader.Controls.Add(lblModuleName)
        Me.pnlHeader.Location = New System.Drawing.Point(12, 32)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(798, 72)
        Me.pnlHeader.TabIndex = 2
        '
        'txtSubModuleName
        '
        Me.txtSubModuleName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLStdModuleBindingSource, "smod_name", True))
        Me.txtSubModuleName.Location = New System.Drawing.Point(98, 37)
        Me.txtSubModuleName.Name = "txtSubModuleName"
        Me.txtSubModuleName.Size = New System.Drawing.Size(193, 20)
        Me.txtSubModuleName.TabIndex = 4
        '
        'BLStdModuleBindingSource
        '
        Me.BLStdModuleBindingSource.DataSource = GetType(MobileAdmin.BLStdModule)
        '
        'txtModuleName
        '
        Me.txtModuleName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLStdModuleBindingSource, "mod_name", True))
        Me.txtModuleName.Location = New System.Drawing.Point(98, 15)
        Me.txtModuleName.Name = "txtModuleName"
        Me.txtModuleName.Size = New System.Drawing.Size(193, 20)
        Me.txtModuleName.TabIndex = 3
        '
        'btnDown
        '
        Me.btnDown.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnDown.Image = My.Resources.Resources.sdddown
        Me.btnDown.Location = New System.Drawing.Point(753, 127)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(39, 37)
        Me.btnDown.TabIndex = 6
        Me.btnDown.Text = "Down"
        '
        'btnUp
        '
        Me.btnUp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnUp.Image = My.Resources.Resources.sddup
        Me.btnUp.Location = New System.Drawing.Point(753, 84)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(39, 37)
        Me.btnUp.TabIndex = 5
        Me.btnUp.Text = "Up"
        '
        'pnlDetail
        '
        Me.pnlDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDetail.Controls.Add(Me.btnDown)
        Me.pnlDetail.Controls.Add(Me.BlReportLayoutByMenuGridControl)
        Me.pnlDetail.Controls.Add(Me.btnUp)
        Me.pnlDetail.Controls.Add(Me.lstMenusStd)
        Me.pnlDetail.Location = New System.Drawing.Point(13, 110)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(797, 329)
        Me.pnlDetail.TabIndex = 3
        '
        'BlReportLayoutByMenuGridControl
        '
        Me.BlReportLayoutByMenuGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlReportLayoutByMenuGridControl.DataSource = Me.BlReportLayoutByMenuBindingSource
        Me.BlReportLayoutByMenuGridControl.Location = New System.Drawing.Point(237, 8)
        Me.BlReportLayoutByMenuGridControl.MainView = Me.GridView1
        Me.BlReportLayoutByMenuGridControl.Name = "BlReportLayoutByMenuGridControl"
        Me.BlReportLayoutByMenuGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.colViewButton, Me.colAddbutton, Me.RepositoryItemCheckEdit1, Me.brntesttt, Me.RepositoryItemButtonEdit2, Me.colOfflineLayoutButton})
        Me.BlReportLayoutByMenuGridControl.Size = New System.Drawing.Size(510, 313)
        Me.BlReportLayoutByMenuGridControl.TabIndex = 1
        Me.BlReportLayoutByMenuGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'BlReportLayoutByMenuBindingSource
        '
        Me.BlReportLayoutByMenuBindingSource.DataSource = GetType(MobileAdmin.BlReportLayoutByMenu)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colView, Me.colAdd, Me.colrpttitle, Me.colrptpath, Me.colrptdatasrc, Me.colrptalttitle, Me.colrptaltpath, Me.colrptaltdatasrc, Me.colrptisspecial, Me.colrptBluetooth, Me.colrptPaperWidth, Me.colrptActive, Me.colrptOfflineLayout, Me.colBtnRptOfflineLayout})
        Me.GridView1.GridControl = Me.BlReportLayoutByMenuGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'colView
        '
        Me.colView.AppearanceHeader.Options.UseTextOptions = True
        Me.colView.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colView.Caption = "Edit"
        Me.colView.ColumnEdit = Me.colViewButton
        Me.colView.Name = "colView"
        Me.colView.OptionsColumn.FixedWidth = True
        Me.colView.Visible = True
        Me.colView.VisibleIndex = 0
        Me.colView.Width = 60
        '
        'colViewButton
        '
        Me.colViewButton.AutoHeight = False
        Me.colViewButton.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.colViewButton.Name = "colViewButton"
        Me.colViewButton.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colAdd
        '
        Me.colAdd.AppearanceHeader.Options.UseTextOptions = True
        Me.colAdd.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAdd.Caption = "Duplicate"
        Me.colAdd.ColumnEdit = Me.colAddbutton
        Me.colAdd.Name = "colAdd"
        Me.colAdd.OptionsColumn.FixedWidth = True
        Me.colAdd.Visible = True
        Me.colAdd.VisibleIndex = 1
        Me.colAdd.Width = 64
        '
        'colAddbutton
        '
        Me.colAddbutton.AutoHeight = False
        Me.colAddbutton.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.colAddbutton.Name = "colAddbutton"
        Me.colAddbutton.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colrpttitle
        '
        Me.colrpttitle.Caption = "Title"
        Me.colrpttitle.FieldName = "rpttitle"
        Me.colrpttitle.Name = "colrpttitle"
        Me.colrpttitle.OptionsColumn.AllowEdit = False
        Me.colrpttitle.Visible = True
        Me.colrpttitle.VisibleIndex = 2
        Me.colrpttitle.Width = 114
        '
        'colrptpath
        '
        Me.colrptpath.Caption = "Path"
        Me.colrptpath.FieldName = "rptpath"
        Me.colrptpath.Name = "colrptpath"
        Me.colrptpath.OptionsColumn.AllowEdit = False
        Me.colrptpath.Visible = True
        Me.colrptpath.VisibleIndex = 3
        Me.colrptpath.Width = 114
        '
        'colrptdatasrc
        '
        Me.colrptdatasrc.Caption = "Data Source"
        Me.colrptdatasrc.FieldName = "rptdatasrc"
        Me.colrptdatasrc.Name = "colrptdatasrc"
        Me.colrptdatasrc.OptionsColumn.AllowEdit = False
        Me.colrptdatasrc.Visible = True
        Me.colrptdatasrc.VisibleIndex = 4
        Me.colrptdatasrc.Width = 114
        '
        'colrptalttitle
        '
        Me.colrptalttitle.Caption = "Alt. Title"
        Me.colrptalttitle.FieldName = "rptalttitle"
        Me.colrptalttitle.Name = "colrptalttitle"
        Me.colrptalttitle.Width = 114
        '
        'colrptaltpath
        '
        Me.colrptaltpath.Caption = "Alt. Path"
        Me.colrptaltpath.FieldName = "rptaltpath"
        Me.colrptaltpath.Name = "colrptaltpath"
        Me.colrptaltpath.Width = 114
        '
        'colrptaltdatasrc
        '
        Me.colrptaltdatasrc.Caption = "Alt. Data Source"
        Me.colrptaltdatasrc.FieldName = "rptaltdatasrc"
        Me.colrptaltdatasrc.Name = "colrptaltdatasrc"
        Me.colrptaltdatasrc.Width = 152
        '
        'colrptBluetooth
        '
        Me.colrptBluetooth.Caption = "Bluetooth"
        Me.colrptBluetooth.FieldName = "rptBluetooth"
        Me.colrptBluetooth.Name = "colrptBluetooth"
        Me.colrptBluetooth.OptionsColumn.AllowEdit = False
        Me.colrptBluetooth.Visible = True
        Me.colrptBluetooth.VisibleIndex = 5
        Me.colrptBluetooth.Width = 100
        '
        'colrptPaperWidth
        '
        Me.colrptPaperWidth.Caption = "Bluetooth Paper Width"
        Me.colrptPaperWidth.FieldName = "rptPaperWidth"
        Me.colrptPaperWidth.Name = "colrptPaperWidth"
        Me.colrptPaperWidth.Width = 145
        '
        'colrptActive
        '
        Me.colrptActive.Caption = "Active"
        Me.colrptActive.FieldName = "rptActive"
        Me.colrptActive.Name = "colrptActive"
        Me.colrptActive.Visible = True
        Me.colrptActive.VisibleIndex = 7
        Me.colrptActive.Width = 88
        '
        'brntesttt
        '
        Me.brntesttt.AutoHeight = False
        Me.brntesttt.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.brntesttt.Name = "brntesttt"
        '
        'RepositoryItemButtonEdit2
        '
        Me.RepositoryItemButtonEdit2.AutoHeight = False
        Me.RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        '
        'lstMenusStd
        '
        Me.lstMenusStd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstMenusStd.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colmnu_name})
        Me.lstMenusStd.FormatConditions.AddRange(New DevExpress.XtraTreeList.StyleFormatConditions.StyleFormatCondition() {StyleFormatCondition1})
        Me.lstMenusStd.KeyFieldName = "mnu_id"
        Me.lstMenusStd.Location = New System.Drawing.Point(24, 8)
        Me.lstMenusStd.Name = "lstMenusStd"
        Me.lstMenusStd.OptionsBehavior.PopulateServiceColumns = True
        Me.lstMenusStd.ParentFieldName = ""
        Me.lstMenusStd.PreviewFieldName = "mnu_name"
        Me.lstMenusStd.Size = New System.Drawing.Size(191, 313)
        Me.lstMenusStd.TabIndex = 0
        '
        'colmnu_name
        '
        Me.colmnu_name.Caption = "Reports"
        Me.colmnu_name.FieldName = "mnu_name"
        Me.colmnu_name.Name = "colmnu_name"
        Me.colmnu_name.Visible = True
        Me.colmnu_name.VisibleIndex = 0
        Me.colmnu_name.Width = 85
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'colrptOfflineLayout
        '
        Me.colrptOfflineLayout.FieldName = "rptOfflineLayout"
        Me.colrptOfflineLayout.Name = "colrptOfflineLayout"
        '
        'colBtnRptOfflineLayout
        '
        Me.colBtnRptOfflineLayout.Caption = "Offline Layout"
        Me.colBtnRptOfflineLayout.ColumnEdit = Me.colOfflineLayoutButton
        Me.colBtnRptOfflineLayout.Name = "colBtnRptOfflineLayout"
        Me.colBtnRptOfflineLayout.Visible = True
        Me.colBtnRptOfflineLayout.VisibleIndex = 8
        '
        'colOfflineLayoutButton
        '
        Me.colOfflineLayoutButton.AutoHeight = False
        Me.colOfflineLayoutButton.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.colOfflineLayoutButton.Name = "colOfflineLayoutButton"
        Me.colOfflineLayoutButton.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'frmReportLayoutByCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 472)
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.KeyPreview = True
        Me.Name = "frmReportLayoutByCompany"
        Me.Text = "Report Layout By Company"
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.txtSubModuleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLStdModuleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModuleName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetail.ResumeLayout(False)
        CType(Me.BlReportLayoutByMenuGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlReportLayoutByMenuBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colViewButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colAddbutton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.brntesttt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstMenusStd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colOfflineLayoutButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents pnlHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtSubModuleName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLStdModuleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents txtModuleName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lstMenusStd As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colmnu_name As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BlReportLayoutByMenuGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BlReportLayoutByMenuBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colrpttitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptpath As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptdatasrc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptaltdatasrc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptaltpath As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptalttitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colView As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colViewButton As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colAddbutton As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colrptisspecial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents brntesttt As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colrptBluetooth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptPaperWidth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrptOfflineLayout As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBtnRptOfflineLayout As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOfflineLayoutButton As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
