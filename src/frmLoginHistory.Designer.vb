<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoginHistory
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
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.SdStatus1 = New SD.SDStatus()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.BLLoginHistoryGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BLLoginHistoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLLoginHistoryAdvBandedGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.collh_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_username = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_rg_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_deviceToken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_deviceType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_deviceName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_deviceId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_app = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_appVersion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collh_event = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.panHeader = New DevExpress.XtraEditors.PanelControl()
        Me.btnLoginHistory = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.lblDimension = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditModule = New DevExpress.XtraEditors.LookUpEdit()
        Me.dtTillDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFromDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.XtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BLLoginHistoryGridControl, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLLoginHistoryBindingSource, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLLoginHistoryAdvBandedGridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panHeader, ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.txtCompany.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditModule.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTillDate.Properties.VistaTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTillDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate.Properties.VistaTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(968, 26)
        Me.SdNavigatorBar1.TabIndex = 29
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = ""
        Me.SdStatus1.CreatedDate = New Date(CType(0, Long))
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = True
        Me.SdStatus1.Location = New System.Drawing.Point(0, 385)
        Me.SdStatus1.ModifiedBy = ""
        Me.SdStatus1.ModifiedDate = New Date(CType(0, Long))
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(968, 27)
        Me.SdStatus1.TabIndex = 28
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 120)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(949, 259)
        Me.XtraTabControl1.TabIndex = 27
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.BLLoginHistoryGridControl)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(943, 231)
        Me.XtraTabPage1.Text = "Profiles"
        '
        'BLLoginHistoryGridControl
        '
        Me.BLLoginHistoryGridControl.DataSource = Me.BLLoginHistoryBindingSource
        Me.BLLoginHistoryGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLLoginHistoryGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BLLoginHistoryGridControl.MainView = Me.BLLoginHistoryAdvBandedGridView
        Me.BLLoginHistoryGridControl.Name = "BLLoginHistoryGridControl"
        Me.BLLoginHistoryGridControl.Size = New System.Drawing.Size(943, 231)
        Me.BLLoginHistoryGridControl.TabIndex = 0
        Me.BLLoginHistoryGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLLoginHistoryAdvBandedGridView})
        '
        'BLLoginHistoryBindingSource
        '
        Me.BLLoginHistoryBindingSource.DataSource = GetType(MobileAdmin.BLLoginHistory)
        '
        'BLLoginHistoryAdvBandedGridView
        '
        Me.BLLoginHistoryAdvBandedGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.collh_seq, Me.collh_date, Me.collh_username, Me.colfk_rg_id, Me.colfk_cmp_seq, Me.collh_deviceToken, Me.collh_deviceType, Me.collh_deviceName, Me.collh_deviceId, Me.collh_app, Me.collh_appVersion, Me.collh_event})
        Me.BLLoginHistoryAdvBandedGridView.GridControl = Me.BLLoginHistoryGridControl
        Me.BLLoginHistoryAdvBandedGridView.GroupCount = 1
        Me.BLLoginHistoryAdvBandedGridView.Name = "BLLoginHistoryAdvBandedGridView"
        Me.BLLoginHistoryAdvBandedGridView.OptionsView.ColumnAutoWidth = False
        Me.BLLoginHistoryAdvBandedGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.collh_username, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.collh_date, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'collh_seq
        '
        Me.collh_seq.FieldName = "lh_seq"
        Me.collh_seq.Name = "collh_seq"
        '
        'collh_date
        '
        Me.collh_date.Caption = "Date"
        Me.collh_date.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.collh_date.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.collh_date.FieldName = "lh_date"
        Me.collh_date.Name = "collh_date"
        Me.collh_date.Visible = True
        Me.collh_date.VisibleIndex = 0
        Me.collh_date.Width = 121
        '
        'collh_username
        '
        Me.collh_username.Caption = "Username"
        Me.collh_username.FieldName = "lh_username"
        Me.collh_username.Name = "collh_username"
        Me.collh_username.Visible = True
        Me.collh_username.VisibleIndex = 1
        Me.collh_username.Width = 103
        '
        'colfk_rg_id
        '
        Me.colfk_rg_id.FieldName = "fk_rg_id"
        Me.colfk_rg_id.Name = "colfk_rg_id"
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        '
        'collh_deviceToken
        '
        Me.collh_deviceToken.Caption = "Device Token"
        Me.collh_deviceToken.FieldName = "lh_deviceToken"
        Me.collh_deviceToken.Name = "collh_deviceToken"
        Me.collh_deviceToken.Visible = True
        Me.collh_deviceToken.VisibleIndex = 1
        Me.collh_deviceToken.Width = 209
        '
        'collh_deviceType
        '
        Me.collh_deviceType.Caption = "Device Type"
        Me.collh_deviceType.FieldName = "lh_deviceType"
        Me.collh_deviceType.Name = "collh_deviceType"
        Me.collh_deviceType.Visible = True
        Me.collh_deviceType.VisibleIndex = 2
        Me.collh_deviceType.Width = 332
        '
        'collh_deviceName
        '
        Me.collh_deviceName.Caption = "Device Name"
        Me.collh_deviceName.FieldName = "lh_deviceName"
        Me.collh_deviceName.Name = "collh_deviceName"
        Me.collh_deviceName.Visible = True
        Me.collh_deviceName.VisibleIndex = 3
        Me.collh_deviceName.Width = 171
        '
        'collh_deviceId
        '
        Me.collh_deviceId.Caption = "Device Id"
        Me.collh_deviceId.FieldName = "lh_deviceId"
        Me.collh_deviceId.Name = "collh_deviceId"
        Me.collh_deviceId.Visible = True
        Me.collh_deviceId.VisibleIndex = 4
        Me.collh_deviceId.Width = 364
        '
        'collh_app
        '
        Me.collh_app.FieldName = "lh_app"
        Me.collh_app.Name = "collh_app"
        '
        'collh_appVersion
        '
        Me.collh_appVersion.Caption = "App Version"
        Me.collh_appVersion.FieldName = "lh_appVersion"
        Me.collh_appVersion.Name = "collh_appVersion"
        Me.collh_appVersion.Visible = True
        Me.collh_appVersion.VisibleIndex = 5
        Me.collh_appVersion.Width = 140
        '
        'collh_event
        '
        Me.collh_event.Caption = "Event"
        Me.collh_event.FieldName = "lh_event"
        Me.collh_event.Name = "collh_event"
        Me.collh_event.Visible = True
        Me.collh_event.VisibleIndex = 6
        Me.collh_event.Width = 153
        '
        'panHeader
        '
        Me.panHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panHeader.Controls.Add(Me.btnLoginHistory)
        Me.panHeader.Controls.Add(Me.lblCompany)
        Me.panHeader.Controls.Add(Me.txtCompany)
        Me.panHeader.Controls.Add(Me.lblDimension)
        Me.panHeader.Controls.Add(Me.LookUpEditModule)
        Me.panHeader.Controls.Add(Me.dtTillDate)
        Me.panHeader.Controls.Add(Me.dtFromDate)
        Me.panHeader.Controls.Add(Me.lblFromDate)
        Me.panHeader.Controls.Add(Me.lblUsername)
        Me.panHeader.Controls.Add(Me.txtUsername)
        Me.panHeader.Location = New System.Drawing.Point(8, 28)
        Me.panHeader.Name = "panHeader"
        Me.panHeader.Size = New System.Drawing.Size(948, 86)
        Me.panHeader.TabIndex = 26
        '
        'btnLoginHistory
        '
        Me.btnLoginHistory.Appearance.BackColor = System.Drawing.Color.White
        Me.btnLoginHistory.Appearance.BackColor2 = System.Drawing.Color.White
        Me.btnLoginHistory.Appearance.BorderColor = System.Drawing.Color.White
        Me.btnLoginHistory.Appearance.Options.UseBackColor = True
        Me.btnLoginHistory.Appearance.Options.UseBorderColor = True
        Me.btnLoginHistory.Location = New System.Drawing.Point(724, 7)
        Me.btnLoginHistory.Name = "btnLoginHistory"
        Me.btnLoginHistory.Size = New System.Drawing.Size(132, 23)
        Me.btnLoginHistory.TabIndex = 31
        Me.btnLoginHistory.Text = "Clear Login History"
        '
        'lblCompany
        '
        Me.lblCompany.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblCompany.Location = New System.Drawing.Point(426, 11)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(45, 13)
        Me.lblCompany.TabIndex = 26
        Me.lblCompany.Text = "Company"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(494, 8)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(215, 20)
        Me.txtCompany.TabIndex = 25
        '
        'lblDimension
        '
        Me.lblDimension.Location = New System.Drawing.Point(426, 44)
        Me.lblDimension.Name = "lblDimension"
        Me.lblDimension.Size = New System.Drawing.Size(19, 13)
        Me.lblDimension.TabIndex = 24
        Me.lblDimension.Text = "App"
        Me.lblDimension.Visible = False
        '
        'LookUpEditModule
        '
        Me.LookUpEditModule.Location = New System.Drawing.Point(494, 41)
        Me.LookUpEditModule.Name = "LookUpEditModule"
        Me.LookUpEditModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditModule.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("smod_id", "smod_id", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("smod_name", "smod_name")})
        Me.LookUpEditModule.Properties.PopupFormMinSize = New System.Drawing.Size(110, 0)
        Me.LookUpEditModule.Properties.PopupWidth = 110
        Me.LookUpEditModule.Properties.ShowHeader = False
        Me.LookUpEditModule.Size = New System.Drawing.Size(212, 20)
        Me.LookUpEditModule.TabIndex = 23
        Me.LookUpEditModule.Visible = False
        '
        'dtTillDate
        '
        Me.dtTillDate.EditValue = Nothing
        Me.dtTillDate.Location = New System.Drawing.Point(219, 8)
        Me.dtTillDate.Name = "dtTillDate"
        Me.dtTillDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtTillDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTillDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTillDate.Size = New System.Drawing.Size(93, 20)
        Me.dtTillDate.TabIndex = 2
        '
        'dtFromDate
        '
        Me.dtFromDate.EditValue = Nothing
        Me.dtFromDate.Location = New System.Drawing.Point(110, 8)
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtFromDate.Size = New System.Drawing.Size(106, 20)
        Me.dtFromDate.TabIndex = 1
        '
        'lblFromDate
        '
        Me.lblFromDate.Location = New System.Drawing.Point(15, 11)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(72, 13)
        Me.lblFromDate.TabIndex = 17
        Me.lblFromDate.Text = "From / Till Date"
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(15, 44)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(48, 13)
        Me.lblUsername.TabIndex = 6
        Me.lblUsername.Text = "Username"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(110, 39)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(202, 20)
        Me.txtUsername.TabIndex = 8
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.[Auto]
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLLoginHistoryBindingSource
        '
        'frmLoginHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 412)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.Name = "frmLoginHistory"
        Me.Text = "Login History"
        CType(Me.XtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BLLoginHistoryGridControl, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLLoginHistoryBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLLoginHistoryAdvBandedGridView, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panHeader, ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.txtCompany.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditModule.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTillDate.Properties.VistaTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTillDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate.Properties.VistaTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtTillDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFromDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDimension As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditModule As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents BLLoginHistoryGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLLoginHistoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BLLoginHistoryAdvBandedGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents collh_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_username As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_rg_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_deviceToken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_deviceType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_deviceName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_deviceId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_app As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_appVersion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collh_event As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnLoginHistory As DevExpress.XtraEditors.SimpleButton
End Class
