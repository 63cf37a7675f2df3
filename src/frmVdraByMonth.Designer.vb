<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVdraByMonth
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
        Dim SdFormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVdraByMonth))
        Me.panHeader = New DevExpress.XtraEditors.PanelControl()
        Me.dtTillDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFromDate = New DevExpress.XtraEditors.LabelControl()
        Me.grdVdraByMonth = New DevExpress.XtraGrid.GridControl()
        Me.BLVdraByMonthBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BLVdraByMonthGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldeleted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvdra_year = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvdra_month = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltrxNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DSInitialization = New Global.MobileAdmin.DSInitialization()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.SdStatus1 = New SD.SDStatus()
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHeader.SuspendLayout()
        CType(Me.dtTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTillDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVdraByMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLVdraByMonthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLVdraByMonthGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panHeader
        '
        resources.ApplyResources(Me.panHeader, "panHeader")
        Me.panHeader.Controls.Add(Me.dtTillDate)
        Me.panHeader.Controls.Add(Me.dtFromDate)
        Me.panHeader.Controls.Add(Me.lblFromDate)
        Me.panHeader.Name = "panHeader"
        '
        'dtTillDate
        '
        resources.ApplyResources(Me.dtTillDate, "dtTillDate")
        Me.dtTillDate.Name = "dtTillDate"
        Me.dtTillDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtTillDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtTillDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtTillDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'dtFromDate
        '
        resources.ApplyResources(Me.dtFromDate, "dtFromDate")
        Me.dtFromDate.Name = "dtFromDate"
        Me.dtFromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("dtFromDate.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'lblFromDate
        '
        resources.ApplyResources(Me.lblFromDate, "lblFromDate")
        Me.lblFromDate.Name = "lblFromDate"
        '
        'grdVdraByMonth
        '
        Me.grdVdraByMonth.DataSource = Me.BLVdraByMonthBindingSource
        resources.ApplyResources(Me.grdVdraByMonth, "grdVdraByMonth")
        Me.grdVdraByMonth.MainView = Me.BLVdraByMonthGridView
        Me.grdVdraByMonth.Name = "grdVdraByMonth"
        Me.grdVdraByMonth.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLVdraByMonthGridView})
        '
        'BLVdraByMonthBindingSource
        '
        Me.BLVdraByMonthBindingSource.DataSource = GetType(BLVdraByMonth)
        '
        'BLVdraByMonthGridView
        '
        Me.BLVdraByMonthGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldeleted, Me.colvdra_year, Me.colvdra_month, Me.coltrxNumber})
        Me.BLVdraByMonthGridView.GridControl = Me.grdVdraByMonth
        Me.BLVdraByMonthGridView.Name = "BLVdraByMonthGridView"
        Me.BLVdraByMonthGridView.OptionsView.ColumnAutoWidth = False
        '
        'coldeleted
        '
        resources.ApplyResources(Me.coldeleted, "coldeleted")
        Me.coldeleted.FieldName = "deleted"
        Me.coldeleted.Name = "coldeleted"
        '
        'colvdra_year
        '
        resources.ApplyResources(Me.colvdra_year, "colvdra_year")
        Me.colvdra_year.FieldName = "vdra_year"
        Me.colvdra_year.Name = "colvdra_year"
        Me.colvdra_year.OptionsColumn.AllowEdit = False
        '
        'colvdra_month
        '
        resources.ApplyResources(Me.colvdra_month, "colvdra_month")
        Me.colvdra_month.FieldName = "vdra_month"
        Me.colvdra_month.Name = "colvdra_month"
        Me.colvdra_month.OptionsColumn.AllowEdit = False
        '
        'coltrxNumber
        '
        Me.coltrxNumber.FieldName = "trxNumber"
        Me.coltrxNumber.Name = "coltrxNumber"
        Me.coltrxNumber.OptionsColumn.AllowEdit = False
        resources.ApplyResources(Me.coltrxNumber, "coltrxNumber")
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
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1})
        '
        'XtraTabPage1
        '
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Controls.Add(Me.grdVdraByMonth)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = ""
        Me.SdStatus1.CreatedDate = New Date(0)
        resources.ApplyResources(Me.SdStatus1, "SdStatus1")
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = True
        Me.SdStatus1.ModifiedBy = ""
        Me.SdStatus1.ModifiedDate = New Date(0)
        Me.SdStatus1.Name = "SdStatus1"
        '
        'SdNavigatorBar1
        '
        resources.ApplyResources(Me.SdNavigatorBar1, "SdNavigatorBar1")
        SdFormSecurityCustom1.AllowAdd = False
        SdFormSecurityCustom1.AllowDelete = False
        SdFormSecurityCustom1.AllowEdit = False
        SdFormSecurityCustom1.AllowPrint = False
        SdFormSecurityCustom1.AllowView = False
        SdFormSecurityCustom1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = SdFormSecurityCustom1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLVdraByMonthBindingSource
        '
        'frmVdraByMonth
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.panHeader)
        Me.KeyPreview = True
        Me.Name = "frmVdraByMonth"
        CType(Me.panHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHeader.ResumeLayout(False)
        Me.panHeader.PerformLayout()
        CType(Me.dtTillDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTillDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVdraByMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLVdraByMonthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLVdraByMonthGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSInitialization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DSInitialization As Global.MobileAdmin.DSInitialization
    Friend WithEvents BLVdraByMonthBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblFromDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTillDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdVdraByMonth As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLVdraByMonthGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldeleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvdra_year As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvdra_month As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltrxNumber As DevExpress.XtraGrid.Columns.GridColumn
End Class
