<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewsEvents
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewsEvents))
        Dim Nev_idLabel As System.Windows.Forms.Label
        Dim Nev_dateLabel As System.Windows.Forms.Label
        Dim Nev_nameLabel As System.Windows.Forms.Label
        Dim Nev_logoLabel As System.Windows.Forms.Label
        Dim Nev_descLabel As System.Windows.Forms.Label
        Dim Nev_orderLabel As System.Windows.Forms.Label
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.SdStatus1 = New SD.SDStatus()
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl()
        Me.btnSendNotification = New System.Windows.Forms.Button()
        Me.Nev_orderSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.BLNewsEventsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Nev_statusCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.grpctlrPicViewer = New DevExpress.XtraEditors.GroupControl()
        Me.ztbImageZoom = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.picEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.Nev_descTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Nev_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Nev_idSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.Nev_dateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.Nev_logoTextEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tbSubNewsEvents = New DevExpress.XtraTab.XtraTabPage()
        Me.grdSub = New DevExpress.XtraGrid.GridControl()
        Me.BlSubNewsEventsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BlSubNewsEventsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colsne_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_nev_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSendNotif = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditSendNotif = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colsne_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsne_Description = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditBody = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colsne_date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsne_logo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditCHooseLogo = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colImagesGalley = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditGallery = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colsne_order = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsne_status = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsne_DescriptionHtml = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTillDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemRichTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.dlgChooseImg = New System.Windows.Forms.OpenFileDialog()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.hideContainerRight = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.DockPanImgViewer = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ztbImageZoomDock = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.picEditDock = New DevExpress.XtraEditors.PictureEdit()
        Nev_idLabel = New System.Windows.Forms.Label()
        Nev_dateLabel = New System.Windows.Forms.Label()
        Nev_nameLabel = New System.Windows.Forms.Label()
        Nev_logoLabel = New System.Windows.Forms.Label()
        Nev_descLabel = New System.Windows.Forms.Label()
        Nev_orderLabel = New System.Windows.Forms.Label()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.Nev_orderSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLNewsEventsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nev_statusCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpctlrPicViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpctlrPicViewer.SuspendLayout()
        CType(Me.ztbImageZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ztbImageZoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nev_descTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nev_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nev_idSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nev_dateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nev_dateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nev_logoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tbSubNewsEvents.SuspendLayout()
        CType(Me.grdSub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlSubNewsEventsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlSubNewsEventsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditSendNotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditBody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditCHooseLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditGallery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerRight.SuspendLayout()
        Me.DockPanImgViewer.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.ztbImageZoomDock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ztbImageZoomDock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEditDock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Nev_idLabel
        '
        resources.ApplyResources(Nev_idLabel, "Nev_idLabel")
        Nev_idLabel.Name = "Nev_idLabel"
        '
        'Nev_dateLabel
        '
        resources.ApplyResources(Nev_dateLabel, "Nev_dateLabel")
        Nev_dateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Nev_dateLabel.Name = "Nev_dateLabel"
        '
        'Nev_nameLabel
        '
        resources.ApplyResources(Nev_nameLabel, "Nev_nameLabel")
        Nev_nameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Nev_nameLabel.Name = "Nev_nameLabel"
        '
        'Nev_logoLabel
        '
        resources.ApplyResources(Nev_logoLabel, "Nev_logoLabel")
        Nev_logoLabel.Name = "Nev_logoLabel"
        '
        'Nev_descLabel
        '
        resources.ApplyResources(Nev_descLabel, "Nev_descLabel")
        Nev_descLabel.Name = "Nev_descLabel"
        '
        'Nev_orderLabel
        '
        resources.ApplyResources(Nev_orderLabel, "Nev_orderLabel")
        Nev_orderLabel.Name = "Nev_orderLabel"
        '
        'SdNavigatorBar1
        '
        resources.ApplyResources(Me.SdNavigatorBar1, "SdNavigatorBar1")
        FormSecurityCustom1.AllowAdd = False
        FormSecurityCustom1.AllowDelete = False
        FormSecurityCustom1.AllowEdit = False
        FormSecurityCustom1.AllowPrint = False
        FormSecurityCustom1.AllowView = False
        FormSecurityCustom1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = FormSecurityCustom1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2013, 11, 5, 17, 1, 8, 0)
        resources.ApplyResources(Me.SdStatus1, "SdStatus1")
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2013, 11, 5, 17, 1, 8, 0)
        Me.SdStatus1.Name = "SdStatus1"
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.btnSendNotification)
        Me.pnlHeader.Controls.Add(Me.Nev_orderSpinEdit)
        Me.pnlHeader.Controls.Add(Nev_orderLabel)
        Me.pnlHeader.Controls.Add(Me.Nev_statusCheckEdit)
        Me.pnlHeader.Controls.Add(Me.grpctlrPicViewer)
        Me.pnlHeader.Controls.Add(Nev_descLabel)
        Me.pnlHeader.Controls.Add(Me.Nev_descTextEdit)
        Me.pnlHeader.Controls.Add(Nev_logoLabel)
        Me.pnlHeader.Controls.Add(Nev_nameLabel)
        Me.pnlHeader.Controls.Add(Me.Nev_nameTextEdit)
        Me.pnlHeader.Controls.Add(Nev_idLabel)
        Me.pnlHeader.Controls.Add(Me.Nev_idSpinEdit)
        Me.pnlHeader.Controls.Add(Nev_dateLabel)
        Me.pnlHeader.Controls.Add(Me.Nev_dateDateEdit)
        Me.pnlHeader.Controls.Add(Me.Nev_logoTextEdit)
        resources.ApplyResources(Me.pnlHeader, "pnlHeader")
        Me.pnlHeader.Name = "pnlHeader"
        '
        'btnSendNotification
        '
        resources.ApplyResources(Me.btnSendNotification, "btnSendNotification")
        Me.btnSendNotification.Name = "btnSendNotification"
        Me.btnSendNotification.UseVisualStyleBackColor = True
        '
        'Nev_orderSpinEdit
        '
        Me.Nev_orderSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLNewsEventsBindingSource, "Ord", True))
        resources.ApplyResources(Me.Nev_orderSpinEdit, "Nev_orderSpinEdit")
        Me.Nev_orderSpinEdit.Name = "Nev_orderSpinEdit"
        Me.Nev_orderSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'BLNewsEventsBindingSource
        '
        Me.BLNewsEventsBindingSource.DataSource = GetType(MobileAdmin.BLNewsEvents)
        '
        'Nev_statusCheckEdit
        '
        Me.Nev_statusCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLNewsEventsBindingSource, "Status", True))
        resources.ApplyResources(Me.Nev_statusCheckEdit, "Nev_statusCheckEdit")
        Me.Nev_statusCheckEdit.Name = "Nev_statusCheckEdit"
        Me.Nev_statusCheckEdit.Properties.Caption = resources.GetString("Nev_statusCheckEdit.Properties.Caption")
        '
        'grpctlrPicViewer
        '
        Me.grpctlrPicViewer.Controls.Add(Me.ztbImageZoom)
        Me.grpctlrPicViewer.Controls.Add(Me.picEdit)
        resources.ApplyResources(Me.grpctlrPicViewer, "grpctlrPicViewer")
        Me.grpctlrPicViewer.Name = "grpctlrPicViewer"
        '
        'ztbImageZoom
        '
        resources.ApplyResources(Me.ztbImageZoom, "ztbImageZoom")
        Me.ztbImageZoom.Name = "ztbImageZoom"
        Me.ztbImageZoom.Properties.LargeChange = 10
        Me.ztbImageZoom.Properties.Maximum = 100
        Me.ztbImageZoom.Properties.Middle = 5
        Me.ztbImageZoom.Properties.Minimum = 1
        Me.ztbImageZoom.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.ztbImageZoom.Properties.ShowValueToolTip = True
        Me.ztbImageZoom.Properties.SmallChange = 10
        Me.ztbImageZoom.Value = 50
        '
        'picEdit
        '
        resources.ApplyResources(Me.picEdit, "picEdit")
        Me.picEdit.Name = "picEdit"
        Me.picEdit.Properties.ShowMenu = False
        '
        'Nev_descTextEdit
        '
        Me.Nev_descTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLNewsEventsBindingSource, "Description", True))
        resources.ApplyResources(Me.Nev_descTextEdit, "Nev_descTextEdit")
        Me.Nev_descTextEdit.Name = "Nev_descTextEdit"
        '
        'Nev_nameTextEdit
        '
        Me.Nev_nameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLNewsEventsBindingSource, "Name", True))
        resources.ApplyResources(Me.Nev_nameTextEdit, "Nev_nameTextEdit")
        Me.Nev_nameTextEdit.Name = "Nev_nameTextEdit"
        '
        'Nev_idSpinEdit
        '
        Me.Nev_idSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLNewsEventsBindingSource, "ID", True))
        resources.ApplyResources(Me.Nev_idSpinEdit, "Nev_idSpinEdit")
        Me.Nev_idSpinEdit.Name = "Nev_idSpinEdit"
        Me.Nev_idSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'Nev_dateDateEdit
        '
        Me.Nev_dateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLNewsEventsBindingSource, "Date", True))
        resources.ApplyResources(Me.Nev_dateDateEdit, "Nev_dateDateEdit")
        Me.Nev_dateDateEdit.Name = "Nev_dateDateEdit"
        Me.Nev_dateDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Nev_dateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Nev_dateDateEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.Nev_dateDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'Nev_logoTextEdit
        '
        Me.Nev_logoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLNewsEventsBindingSource, "Logo", True))
        resources.ApplyResources(Me.Nev_logoTextEdit, "Nev_logoTextEdit")
        Me.Nev_logoTextEdit.Name = "Nev_logoTextEdit"
        Me.Nev_logoTextEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("Nev_logoTextEdit.Properties.Buttons1"), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons2"), Integer), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons3"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons4"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons5"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.AddPic_16, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject1, DevExpress.Utils.AppearanceObject), resources.GetString("Nev_logoTextEdit.Properties.Buttons7"), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons8"), Object), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons10"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons11"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("Nev_logoTextEdit.Properties.Buttons12"), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons13"), Integer), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons14"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons15"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons16"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons17"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.DeleteRed_14, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject2, DevExpress.Utils.AppearanceObject), resources.GetString("Nev_logoTextEdit.Properties.Buttons18"), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons19"), Object), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons20"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons21"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons22"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("Nev_logoTextEdit.Properties.Buttons23"), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons24"), Integer), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons25"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons26"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons27"), Boolean), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons28"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.ImageView_18, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject3, DevExpress.Utils.AppearanceObject), resources.GetString("Nev_logoTextEdit.Properties.Buttons29"), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons30"), Object), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons31"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("Nev_logoTextEdit.Properties.Buttons32"), Boolean))})
        Me.Nev_logoTextEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'XtraTabControl1
        '
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tbSubNewsEvents
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tbSubNewsEvents})
        '
        'tbSubNewsEvents
        '
        resources.ApplyResources(Me.tbSubNewsEvents, "tbSubNewsEvents")
        Me.tbSubNewsEvents.Controls.Add(Me.grdSub)
        Me.tbSubNewsEvents.Name = "tbSubNewsEvents"
        '
        'grdSub
        '
        resources.ApplyResources(Me.grdSub, "grdSub")
        Me.grdSub.DataSource = Me.BlSubNewsEventsBindingSource
        Me.grdSub.MainView = Me.BlSubNewsEventsGridView
        Me.grdSub.Name = "grdSub"
        Me.grdSub.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditCHooseLogo, Me.RepositoryItemRichTextEdit1, Me.RepositoryItemPopupContainerEdit1, Me.RepositoryItemButtonEditBody, Me.RepositoryItemButtonEditGallery, Me.RepositoryItemButtonEditSendNotif})
        Me.grdSub.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BlSubNewsEventsGridView, Me.CardView1})
        '
        'BlSubNewsEventsBindingSource
        '
        Me.BlSubNewsEventsBindingSource.DataSource = GetType(MobileAdmin.BlSubNewsEvents)
        '
        'BlSubNewsEventsGridView
        '
        Me.BlSubNewsEventsGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colsne_id, Me.colfk_nev_id, Me.colSendNotif, Me.colsne_name, Me.colsne_Description, Me.colsne_date, Me.colsne_logo, Me.colImagesGalley, Me.colsne_order, Me.colsne_status, Me.colsne_DescriptionHtml, Me.colTillDate})
        Me.BlSubNewsEventsGridView.GridControl = Me.grdSub
        Me.BlSubNewsEventsGridView.Name = "BlSubNewsEventsGridView"
        Me.BlSubNewsEventsGridView.OptionsView.RowAutoHeight = True
        Me.BlSubNewsEventsGridView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        '
        'colsne_id
        '
        Me.colsne_id.FieldName = "SubID"
        Me.colsne_id.Name = "colsne_id"
        Me.colsne_id.OptionsColumn.ReadOnly = True
        '
        'colfk_nev_id
        '
        Me.colfk_nev_id.FieldName = "ParentID"
        Me.colfk_nev_id.Name = "colfk_nev_id"
        '
        'colSendNotif
        '
        resources.ApplyResources(Me.colSendNotif, "colSendNotif")
        Me.colSendNotif.ColumnEdit = Me.RepositoryItemButtonEditSendNotif
        Me.colSendNotif.Name = "colSendNotif"
        '
        'RepositoryItemButtonEditSendNotif
        '
        Me.RepositoryItemButtonEditSendNotif.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditSendNotif.Buttons1"), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject4, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditSendNotif.Buttons8"), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons9"), Object), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditSendNotif.Buttons11"), Boolean))})
        Me.RepositoryItemButtonEditSendNotif.Name = "RepositoryItemButtonEditSendNotif"
        Me.RepositoryItemButtonEditSendNotif.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colsne_name
        '
        resources.ApplyResources(Me.colsne_name, "colsne_name")
        Me.colsne_name.FieldName = "Name"
        Me.colsne_name.Name = "colsne_name"
        '
        'colsne_Description
        '
        resources.ApplyResources(Me.colsne_Description, "colsne_Description")
        Me.colsne_Description.ColumnEdit = Me.RepositoryItemButtonEditBody
        Me.colsne_Description.FieldName = "Description"
        Me.colsne_Description.Name = "colsne_Description"
        '
        'RepositoryItemButtonEditBody
        '
        Me.RepositoryItemButtonEditBody.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditBody.Buttons1"), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.edit_18, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject5, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditBody.Buttons7"), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons8"), Object), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditBody.Buttons10"), Boolean))})
        Me.RepositoryItemButtonEditBody.Name = "RepositoryItemButtonEditBody"
        '
        'colsne_date
        '
        resources.ApplyResources(Me.colsne_date, "colsne_date")
        Me.colsne_date.FieldName = "Date"
        Me.colsne_date.Name = "colsne_date"
        '
        'colsne_logo
        '
        resources.ApplyResources(Me.colsne_logo, "colsne_logo")
        Me.colsne_logo.ColumnEdit = Me.RepositoryItemButtonEditCHooseLogo
        Me.colsne_logo.FieldName = "Logo"
        Me.colsne_logo.Name = "colsne_logo"
        '
        'RepositoryItemButtonEditCHooseLogo
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditCHooseLogo, "RepositoryItemButtonEditCHooseLogo")
        Me.RepositoryItemButtonEditCHooseLogo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditCHooseLogo.Buttons1"), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.AddPic_16, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject6, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditCHooseLogo.Buttons7"), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons8"), Object), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons10"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons11"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditCHooseLogo.Buttons12"), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons13"), Integer), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons14"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons15"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons16"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons17"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.DeleteRed_14, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject7, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditCHooseLogo.Buttons18"), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons19"), Object), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons20"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons21"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons22"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditCHooseLogo.Buttons23"), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons24"), Integer), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons25"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons26"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons27"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons28"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.ImageView_18, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject8, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditCHooseLogo.Buttons29"), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons30"), Object), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons31"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditCHooseLogo.Buttons32"), Boolean))})
        Me.RepositoryItemButtonEditCHooseLogo.Name = "RepositoryItemButtonEditCHooseLogo"
        Me.RepositoryItemButtonEditCHooseLogo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colImagesGalley
        '
        resources.ApplyResources(Me.colImagesGalley, "colImagesGalley")
        Me.colImagesGalley.ColumnEdit = Me.RepositoryItemButtonEditGallery
        Me.colImagesGalley.Name = "colImagesGalley"
        '
        'RepositoryItemButtonEditGallery
        '
        Me.RepositoryItemButtonEditGallery.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemButtonEditGallery.Buttons1"), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons2"), Integer), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons3"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(My.Resources.Resources.Album_16x16, System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), CType(SerializableAppearanceObject9, DevExpress.Utils.AppearanceObject), resources.GetString("RepositoryItemButtonEditGallery.Buttons7"), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons8"), Object), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemButtonEditGallery.Buttons10"), Boolean))})
        Me.RepositoryItemButtonEditGallery.Name = "RepositoryItemButtonEditGallery"
        Me.RepositoryItemButtonEditGallery.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colsne_order
        '
        resources.ApplyResources(Me.colsne_order, "colsne_order")
        Me.colsne_order.FieldName = "Ord"
        Me.colsne_order.Name = "colsne_order"
        '
        'colsne_status
        '
        resources.ApplyResources(Me.colsne_status, "colsne_status")
        Me.colsne_status.FieldName = "Status"
        Me.colsne_status.Name = "colsne_status"
        '
        'colsne_DescriptionHtml
        '
        Me.colsne_DescriptionHtml.FieldName = "DescriptionHtml"
        Me.colsne_DescriptionHtml.Name = "colsne_DescriptionHtml"
        resources.ApplyResources(Me.colsne_DescriptionHtml, "colsne_DescriptionHtml")
        '
        'colTillDate
        '
        resources.ApplyResources(Me.colTillDate, "colTillDate")
        Me.colTillDate.FieldName = "TillDate"
        Me.colTillDate.Name = "colTillDate"
        '
        'RepositoryItemRichTextEdit1
        '
        Me.RepositoryItemRichTextEdit1.Name = "RepositoryItemRichTextEdit1"
        Me.RepositoryItemRichTextEdit1.ShowCaretInReadOnly = False
        '
        'RepositoryItemPopupContainerEdit1
        '
        resources.ApplyResources(Me.RepositoryItemPopupContainerEdit1, "RepositoryItemPopupContainerEdit1")
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemPopupContainerEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        '
        'CardView1
        '
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.grdSub
        Me.CardView1.Name = "CardView1"
        Me.CardView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "sne_id"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        resources.ApplyResources(Me.GridColumn1, "GridColumn1")
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "fk_nev_id"
        Me.GridColumn2.Name = "GridColumn2"
        resources.ApplyResources(Me.GridColumn2, "GridColumn2")
        '
        'GridColumn3
        '
        resources.ApplyResources(Me.GridColumn3, "GridColumn3")
        Me.GridColumn3.FieldName = "sne_name"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        resources.ApplyResources(Me.GridColumn4, "GridColumn4")
        Me.GridColumn4.FieldName = "sne_Description"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "sne_updatedDate"
        Me.GridColumn5.Name = "GridColumn5"
        resources.ApplyResources(Me.GridColumn5, "GridColumn5")
        '
        'GridColumn6
        '
        resources.ApplyResources(Me.GridColumn6, "GridColumn6")
        Me.GridColumn6.FieldName = "sne_logo"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLNewsEventsBindingSource
        '
        'dlgChooseImg
        '
        Me.dlgChooseImg.FileName = "OpenFileDialog1"
        '
        'DockManager1
        '
        Me.DockManager1.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerRight})
        Me.DockManager1.Form = Me
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'hideContainerRight
        '
        Me.hideContainerRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.hideContainerRight.Controls.Add(Me.DockPanImgViewer)
        resources.ApplyResources(Me.hideContainerRight, "hideContainerRight")
        Me.hideContainerRight.Name = "hideContainerRight"
        '
        'DockPanImgViewer
        '
        Me.DockPanImgViewer.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanImgViewer.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPanImgViewer.FloatSize = New System.Drawing.Size(405, 346)
        Me.DockPanImgViewer.ID = New System.Guid("afa28ffd-8443-4daf-bee3-133545ee254d")
        resources.ApplyResources(Me.DockPanImgViewer, "DockPanImgViewer")
        Me.DockPanImgViewer.Name = "DockPanImgViewer"
        Me.DockPanImgViewer.Options.ShowCloseButton = False
        Me.DockPanImgViewer.OriginalSize = New System.Drawing.Size(407, 200)
        Me.DockPanImgViewer.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPanImgViewer.SavedIndex = 0
        Me.DockPanImgViewer.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.ztbImageZoomDock)
        Me.DockPanel1_Container.Controls.Add(Me.picEditDock)
        resources.ApplyResources(Me.DockPanel1_Container, "DockPanel1_Container")
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        '
        'ztbImageZoomDock
        '
        resources.ApplyResources(Me.ztbImageZoomDock, "ztbImageZoomDock")
        Me.ztbImageZoomDock.Name = "ztbImageZoomDock"
        Me.ztbImageZoomDock.Properties.Middle = 5
        Me.ztbImageZoomDock.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        '
        'picEditDock
        '
        resources.ApplyResources(Me.picEditDock, "picEditDock")
        Me.picEditDock.Name = "picEditDock"
        '
        'frmNewsEvents
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.hideContainerRight)
        Me.Name = "frmNewsEvents"
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.Nev_orderSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLNewsEventsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nev_statusCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpctlrPicViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpctlrPicViewer.ResumeLayout(False)
        Me.grpctlrPicViewer.PerformLayout()
        CType(Me.ztbImageZoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ztbImageZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nev_descTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nev_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nev_idSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nev_dateDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nev_dateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nev_logoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tbSubNewsEvents.ResumeLayout(False)
        CType(Me.grdSub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlSubNewsEventsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlSubNewsEventsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditSendNotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditBody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditCHooseLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditGallery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerRight.ResumeLayout(False)
        Me.DockPanImgViewer.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.DockPanel1_Container.PerformLayout()
        CType(Me.ztbImageZoomDock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ztbImageZoomDock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEditDock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents pnlHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BLNewsEventsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbSubNewsEvents As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Nev_idSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Nev_dateDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdSub As DevExpress.XtraGrid.GridControl
    Friend WithEvents BlSubNewsEventsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BlSubNewsEventsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colsne_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_nev_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsne_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsne_Description As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsne_logo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents Nev_descTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Nev_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Nev_logoTextEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dlgChooseImg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grpctlrPicViewer As DevExpress.XtraEditors.GroupControl
    Friend WithEvents picEdit As DevExpress.XtraEditors.PictureEdit
    Private WithEvents ztbImageZoom As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents RepositoryItemButtonEditCHooseLogo As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemRichTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemButtonEditBody As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Nev_orderSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Nev_statusCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colImagesGalley As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditGallery As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colsne_date As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsne_order As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsne_status As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsne_DescriptionHtml As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPanImgViewer As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents ztbImageZoomDock As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents picEditDock As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents hideContainerRight As DevExpress.XtraBars.Docking.AutoHideContainer
    Friend WithEvents colTillDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSendNotification As System.Windows.Forms.Button
    Friend WithEvents colSendNotif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditSendNotif As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
