<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptOfflineSyncHistory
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
        Me.panHeader = New DevExpress.XtraEditors.PanelControl()
        Me.cboSend = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSend = New DevExpress.XtraEditors.LabelControl()
        Me.deFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.deTillDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTillDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFromDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.lblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.BlRptOfflineSyncHistoryGridControl = New DevExpress.XtraGrid.GridControl()
        Me.BlRptOfflineSyncHistoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BlRptOfflineSyncHistoryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfk_rg_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrg_username = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrg_firstname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrg_lastname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrg_email = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcode1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colname1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_aux_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsh_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsh_send = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsh_sendDisplay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.cboSend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deTillDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.BlRptOfflineSyncHistoryGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlRptOfflineSyncHistoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlRptOfflineSyncHistoryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(893, 26)
        Me.SdNavigatorBar1.TabIndex = 3
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = ""
        Me.SdStatus1.CreatedDate = New Date(CType(0, Long))
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = True
        Me.SdStatus1.Location = New System.Drawing.Point(0, 389)
        Me.SdStatus1.ModifiedBy = ""
        Me.SdStatus1.ModifiedDate = New Date(CType(0, Long))
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(893, 29)
        Me.SdStatus1.TabIndex = 4
        '
        'panHeader
        '
        Me.panHeader.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panHeader.Controls.Add(Me.cboSend)
        Me.panHeader.Controls.Add(Me.lblSend)
        Me.panHeader.Controls.Add(Me.deFromDate)
        Me.panHeader.Controls.Add(Me.deTillDate)
        Me.panHeader.Controls.Add(Me.lblTillDate)
        Me.panHeader.Controls.Add(Me.lblFromDate)
        Me.panHeader.Controls.Add(Me.txtUsername)
        Me.panHeader.Controls.Add(Me.lblUsername)
        Me.panHeader.Controls.Add(Me.lblCompany)
        Me.panHeader.Controls.Add(Me.txtCompany)
        Me.panHeader.Location = New System.Drawing.Point(12, 32)
        Me.panHeader.Name = "panHeader"
        Me.panHeader.Size = New System.Drawing.Size(864, 84)
        Me.panHeader.TabIndex = 5
        '
        'cboSend
        '
        Me.cboSend.Location = New System.Drawing.Point(71, 52)
        Me.cboSend.Name = "cboSend"
        Me.cboSend.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSend.Properties.DisplayMember = "Code"
        Me.cboSend.Properties.DropDownRows = 3
        Me.cboSend.Properties.ShowFooter = False
        Me.cboSend.Properties.ShowHeader = False
        Me.cboSend.Properties.ValueMember = "ID"
        Me.cboSend.Size = New System.Drawing.Size(95, 20)
        Me.cboSend.TabIndex = 3
        '
        'lblSend
        '
        Me.lblSend.Location = New System.Drawing.Point(11, 55)
        Me.lblSend.Name = "lblSend"
        Me.lblSend.Size = New System.Drawing.Size(50, 13)
        Me.lblSend.TabIndex = 21
        Me.lblSend.Text = "Sync Type"
        '
        'deFromDate
        '
        Me.deFromDate.EditValue = Nothing
        Me.deFromDate.Location = New System.Drawing.Point(71, 5)
        Me.deFromDate.Name = "deFromDate"
        Me.deFromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.deFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deFromDate.Size = New System.Drawing.Size(94, 20)
        Me.deFromDate.TabIndex = 1
        '
        'deTillDate
        '
        Me.deTillDate.EditValue = Nothing
        Me.deTillDate.Location = New System.Drawing.Point(71, 28)
        Me.deTillDate.Name = "deTillDate"
        Me.deTillDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.deTillDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deTillDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deTillDate.Size = New System.Drawing.Size(95, 20)
        Me.deTillDate.TabIndex = 2
        '
        'lblTillDate
        '
        Me.lblTillDate.Location = New System.Drawing.Point(11, 31)
        Me.lblTillDate.Name = "lblTillDate"
        Me.lblTillDate.Size = New System.Drawing.Size(38, 13)
        Me.lblTillDate.TabIndex = 19
        Me.lblTillDate.Text = "Till Date"
        '
        'lblFromDate
        '
        Me.lblFromDate.Location = New System.Drawing.Point(11, 8)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(50, 13)
        Me.lblFromDate.TabIndex = 18
        Me.lblFromDate.Text = "From Date"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(303, 28)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(212, 20)
        Me.txtUsername.TabIndex = 5
        '
        'lblUsername
        '
        Me.lblUsername.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblUsername.Location = New System.Drawing.Point(199, 31)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(48, 13)
        Me.lblUsername.TabIndex = 15
        Me.lblUsername.Text = "Username"
        '
        'lblCompany
        '
        Me.lblCompany.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblCompany.Location = New System.Drawing.Point(199, 8)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(45, 13)
        Me.lblCompany.TabIndex = 14
        Me.lblCompany.Text = "Company"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(303, 5)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(212, 20)
        Me.txtCompany.TabIndex = 4
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 139)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(869, 244)
        Me.XtraTabControl1.TabIndex = 6
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.AutoScroll = True
        Me.XtraTabPage1.Controls.Add(Me.BlRptOfflineSyncHistoryGridControl)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(863, 216)
        Me.XtraTabPage1.Text = "Offline Sync History"
        '
        'BlRptOfflineSyncHistoryGridControl
        '
        Me.BlRptOfflineSyncHistoryGridControl.DataSource = Me.BlRptOfflineSyncHistoryBindingSource
        Me.BlRptOfflineSyncHistoryGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlRptOfflineSyncHistoryGridControl.Location = New System.Drawing.Point(0, 0)
        Me.BlRptOfflineSyncHistoryGridControl.MainView = Me.BlRptOfflineSyncHistoryGridView
        Me.BlRptOfflineSyncHistoryGridControl.Name = "BlRptOfflineSyncHistoryGridControl"
        Me.BlRptOfflineSyncHistoryGridControl.Size = New System.Drawing.Size(863, 216)
        Me.BlRptOfflineSyncHistoryGridControl.TabIndex = 0
        Me.BlRptOfflineSyncHistoryGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BlRptOfflineSyncHistoryGridView})
        '
        'BlRptOfflineSyncHistoryBindingSource
        '
        Me.BlRptOfflineSyncHistoryBindingSource.DataSource = GetType(MobileAdmin.blRptOfflineSyncHistory)
        '
        'BlRptOfflineSyncHistoryGridView
        '
        Me.BlRptOfflineSyncHistoryGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfk_rg_id, Me.colrg_username, Me.colrg_firstname, Me.colrg_lastname, Me.colrg_email, Me.colcmp_seq, Me.colcode1, Me.colname1, Me.colfk_aux_id, Me.colname, Me.colsh_date, Me.colsh_send, Me.colsh_sendDisplay})
        Me.BlRptOfflineSyncHistoryGridView.GridControl = Me.BlRptOfflineSyncHistoryGridControl
        Me.BlRptOfflineSyncHistoryGridView.GroupCount = 1
        Me.BlRptOfflineSyncHistoryGridView.Name = "BlRptOfflineSyncHistoryGridView"
        Me.BlRptOfflineSyncHistoryGridView.OptionsView.ColumnAutoWidth = False
        Me.BlRptOfflineSyncHistoryGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colrg_username, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colfk_rg_id
        '
        Me.colfk_rg_id.Caption = "Profile ID"
        Me.colfk_rg_id.FieldName = "fk_rg_id"
        Me.colfk_rg_id.Name = "colfk_rg_id"
        Me.colfk_rg_id.OptionsColumn.AllowEdit = False
        '
        'colrg_username
        '
        Me.colrg_username.Caption = "Username"
        Me.colrg_username.FieldName = "rg_username"
        Me.colrg_username.Name = "colrg_username"
        Me.colrg_username.OptionsColumn.AllowEdit = False
        Me.colrg_username.Visible = True
        Me.colrg_username.VisibleIndex = 1
        Me.colrg_username.Width = 119
        '
        'colrg_firstname
        '
        Me.colrg_firstname.FieldName = "rg_firstname"
        Me.colrg_firstname.Name = "colrg_firstname"
        Me.colrg_firstname.OptionsColumn.AllowEdit = False
        '
        'colrg_lastname
        '
        Me.colrg_lastname.FieldName = "rg_lastname"
        Me.colrg_lastname.Name = "colrg_lastname"
        Me.colrg_lastname.OptionsColumn.AllowEdit = False
        '
        'colrg_email
        '
        Me.colrg_email.FieldName = "rg_email"
        Me.colrg_email.Name = "colrg_email"
        Me.colrg_email.OptionsColumn.AllowEdit = False
        '
        'colcmp_seq
        '
        Me.colcmp_seq.FieldName = "cmp_seq"
        Me.colcmp_seq.Name = "colcmp_seq"
        Me.colcmp_seq.OptionsColumn.AllowEdit = False
        '
        'colcode1
        '
        Me.colcode1.Caption = "Company Code "
        Me.colcode1.FieldName = "code1"
        Me.colcode1.Name = "colcode1"
        Me.colcode1.OptionsColumn.AllowEdit = False
        Me.colcode1.Visible = True
        Me.colcode1.VisibleIndex = 0
        Me.colcode1.Width = 92
        '
        'colname1
        '
        Me.colname1.Caption = "Company"
        Me.colname1.FieldName = "name1"
        Me.colname1.Name = "colname1"
        Me.colname1.OptionsColumn.AllowEdit = False
        Me.colname1.Visible = True
        Me.colname1.VisibleIndex = 1
        Me.colname1.Width = 157
        '
        'colfk_aux_id
        '
        Me.colfk_aux_id.FieldName = "fk_aux_id"
        Me.colfk_aux_id.Name = "colfk_aux_id"
        Me.colfk_aux_id.OptionsColumn.AllowEdit = False
        '
        'colname
        '
        Me.colname.Caption = "Salesman"
        Me.colname.FieldName = "name"
        Me.colname.Name = "colname"
        Me.colname.OptionsColumn.AllowEdit = False
        Me.colname.Visible = True
        Me.colname.VisibleIndex = 2
        Me.colname.Width = 127
        '
        'colsh_date
        '
        Me.colsh_date.Caption = "Date"
        Me.colsh_date.DisplayFormat.FormatString = "dd/MM/yyyy hh:mm:ss tt"
        Me.colsh_date.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colsh_date.FieldName = "sh_date"
        Me.colsh_date.Name = "colsh_date"
        Me.colsh_date.OptionsColumn.AllowEdit = False
        Me.colsh_date.Visible = True
        Me.colsh_date.VisibleIndex = 3
        Me.colsh_date.Width = 183
        '
        'colsh_send
        '
        Me.colsh_send.FieldName = "sh_send"
        Me.colsh_send.Name = "colsh_send"
        Me.colsh_send.OptionsColumn.AllowEdit = False
        '
        'colsh_sendDisplay
        '
        Me.colsh_sendDisplay.Caption = "Sync Type"
        Me.colsh_sendDisplay.FieldName = "sh_sendDisplay"
        Me.colsh_sendDisplay.Name = "colsh_sendDisplay"
        Me.colsh_sendDisplay.OptionsColumn.AllowEdit = False
        Me.colsh_sendDisplay.Visible = True
        Me.colsh_sendDisplay.VisibleIndex = 4
        Me.colsh_sendDisplay.Width = 88
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BlRptOfflineSyncHistoryBindingSource
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'frmRptOfflineSyncHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 418)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Name = "frmRptOfflineSyncHistory"
        Me.Text = "Offline Sync History"
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.cboSend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deTillDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.BlRptOfflineSyncHistoryGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlRptOfflineSyncHistoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlRptOfflineSyncHistoryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents deFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deTillDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTillDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFromDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BlRptOfflineSyncHistoryGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BlRptOfflineSyncHistoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BlRptOfflineSyncHistoryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfk_rg_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_username As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_firstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_lastname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrg_email As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcode1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_aux_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsh_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsh_send As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsh_sendDisplay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents cboSend As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblSend As DevExpress.XtraEditors.LabelControl
End Class
