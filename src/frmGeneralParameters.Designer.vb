<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneralParameters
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
        Dim SdUserTypeExDS1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Dim Label2 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Gp_FacebookURLLabel As System.Windows.Forms.Label
        Dim Gp_TwitterLabel As System.Windows.Forms.Label
        Dim Gp_TrxCountLabel As System.Windows.Forms.Label
        Dim Gp_FirstDayOfWeekLabel As System.Windows.Forms.Label
        Dim Gp_UploadedImagesLocalPathLabel As System.Windows.Forms.Label
        Dim Gp_UploadedVoiceNotesLocalPathLabel As System.Windows.Forms.Label
        Dim Gp_gpsCheckInOutLabel As System.Windows.Forms.Label
        Dim Gp_gpsSaveTrxLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Me.Gp_WebsiteURLTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BLGeneralParametersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Gp_FacebookURLTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Gp_TwitterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.panGen = New DevExpress.XtraEditors.PanelControl()
        Me.gp_InvQrCodeImagesLocalPathButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.pnlLocation = New DevExpress.XtraEditors.PanelControl()
        Me.lblGPSLocationBehavior = New DevExpress.XtraEditors.LabelControl()
        Me.cboGpsCheckInOutLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.cboGpsSaveTrxLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Gp_UploadedVoiceNotesLocalPathButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.Gp_UploadedImagesLocalPathButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.Gp_FirstDayOfWeekLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Gp_ProcessSOCheckBox = New System.Windows.Forms.CheckBox()
        Me.Gp_TrxCountSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.btnMainImages = New DevExpress.XtraEditors.SimpleButton()
        Me.Gp_ImagesLocalPathButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.Gp_MainImagesLocalPathButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.SdStatus1 = New SD.SDStatus()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Label2 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Gp_FacebookURLLabel = New System.Windows.Forms.Label()
        Gp_TwitterLabel = New System.Windows.Forms.Label()
        Gp_TrxCountLabel = New System.Windows.Forms.Label()
        Gp_FirstDayOfWeekLabel = New System.Windows.Forms.Label()
        Gp_UploadedImagesLocalPathLabel = New System.Windows.Forms.Label()
        Gp_UploadedVoiceNotesLocalPathLabel = New System.Windows.Forms.Label()
        Gp_gpsCheckInOutLabel = New System.Windows.Forms.Label()
        Gp_gpsSaveTrxLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.Gp_WebsiteURLTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLGeneralParametersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_FacebookURLTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_TwitterTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panGen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panGen.SuspendLayout()
        CType(Me.gp_InvQrCodeImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLocation.SuspendLayout()
        CType(Me.cboGpsCheckInOutLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGpsSaveTrxLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_UploadedImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_FirstDayOfWeekLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_TrxCountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_ImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gp_MainImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label2.Location = New System.Drawing.Point(15, 18)
        Label2.Name = "Gp_WebsiteURLLabel"
        Label2.Size = New System.Drawing.Size(68, 13)
        Label2.TabIndex = 3
        Label2.Text = "Website URL"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label8.Location = New System.Drawing.Point(15, 47)
        Label8.Name = "Gp_ImagesLocalPathLabel"
        Label8.Size = New System.Drawing.Size(94, 13)
        Label8.TabIndex = 5
        Label8.Text = "Images Local Path"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label3.Location = New System.Drawing.Point(15, 78)
        Label3.Name = "Gp_MainImagesLocalPathLabel"
        Label3.Size = New System.Drawing.Size(131, 13)
        Label3.TabIndex = 7
        Label3.Text = "Banner Images Local Path"
        '
        'Gp_FacebookURLLabel
        '
        Gp_FacebookURLLabel.AutoSize = True
        Gp_FacebookURLLabel.Location = New System.Drawing.Point(14, 200)
        Gp_FacebookURLLabel.Name = "Gp_FacebookURLLabel"
        Gp_FacebookURLLabel.Size = New System.Drawing.Size(75, 13)
        Gp_FacebookURLLabel.TabIndex = 11
        Gp_FacebookURLLabel.Text = "Facebook URL"
        '
        'Gp_TwitterLabel
        '
        Gp_TwitterLabel.AutoSize = True
        Gp_TwitterLabel.Location = New System.Drawing.Point(15, 227)
        Gp_TwitterLabel.Name = "Gp_TwitterLabel"
        Gp_TwitterLabel.Size = New System.Drawing.Size(41, 13)
        Gp_TwitterLabel.TabIndex = 13
        Gp_TwitterLabel.Text = "Twitter"
        '
        'Gp_TrxCountLabel
        '
        Gp_TrxCountLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Gp_TrxCountLabel.Location = New System.Drawing.Point(15, 295)
        Gp_TrxCountLabel.Name = "Gp_TrxCountLabel"
        Gp_TrxCountLabel.Size = New System.Drawing.Size(131, 30)
        Gp_TrxCountLabel.TabIndex = 17
        Gp_TrxCountLabel.Text = "Number Of Days In Customer Balance"
        '
        'Gp_FirstDayOfWeekLabel
        '
        Gp_FirstDayOfWeekLabel.AutoSize = True
        Gp_FirstDayOfWeekLabel.Location = New System.Drawing.Point(14, 258)
        Gp_FirstDayOfWeekLabel.Name = "Gp_FirstDayOfWeekLabel"
        Gp_FirstDayOfWeekLabel.Size = New System.Drawing.Size(116, 13)
        Gp_FirstDayOfWeekLabel.TabIndex = 15
        Gp_FirstDayOfWeekLabel.Text = "First Day Of The Week"
        '
        'Gp_UploadedImagesLocalPathLabel
        '
        Gp_UploadedImagesLocalPathLabel.AutoSize = True
        Gp_UploadedImagesLocalPathLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Gp_UploadedImagesLocalPathLabel.Location = New System.Drawing.Point(14, 109)
        Gp_UploadedImagesLocalPathLabel.Name = "Gp_UploadedImagesLocalPathLabel"
        Gp_UploadedImagesLocalPathLabel.Size = New System.Drawing.Size(142, 13)
        Gp_UploadedImagesLocalPathLabel.TabIndex = 9
        Gp_UploadedImagesLocalPathLabel.Text = "Uploaded Images Local Path"
        '
        'Gp_UploadedVoiceNotesLocalPathLabel
        '
        Gp_UploadedVoiceNotesLocalPathLabel.AutoSize = True
        Gp_UploadedVoiceNotesLocalPathLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Gp_UploadedVoiceNotesLocalPathLabel.Location = New System.Drawing.Point(14, 140)
        Gp_UploadedVoiceNotesLocalPathLabel.Name = "Gp_UploadedVoiceNotesLocalPathLabel"
        Gp_UploadedVoiceNotesLocalPathLabel.Size = New System.Drawing.Size(160, 13)
        Gp_UploadedVoiceNotesLocalPathLabel.TabIndex = 21
        Gp_UploadedVoiceNotesLocalPathLabel.Text = "Uploaded VoiceNotes Local Path"
        '
        'Gp_gpsCheckInOutLabel
        '
        Gp_gpsCheckInOutLabel.AutoSize = True
        Gp_gpsCheckInOutLabel.Location = New System.Drawing.Point(16, 85)
        Gp_gpsCheckInOutLabel.Name = "Gp_gpsCheckInOutLabel"
        Gp_gpsCheckInOutLabel.Size = New System.Drawing.Size(105, 13)
        Gp_gpsCheckInOutLabel.TabIndex = 2
        Gp_gpsCheckInOutLabel.Text = "Upon Check In / Out"
        '
        'Gp_gpsSaveTrxLabel
        '
        Gp_gpsSaveTrxLabel.AutoSize = True
        Gp_gpsSaveTrxLabel.Location = New System.Drawing.Point(16, 36)
        Gp_gpsSaveTrxLabel.Name = "Gp_gpsSaveTrxLabel"
        Gp_gpsSaveTrxLabel.Size = New System.Drawing.Size(126, 13)
        Gp_gpsSaveTrxLabel.TabIndex = 0
        Gp_gpsSaveTrxLabel.Text = "Upon Saving Transaction"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.ForeColor = System.Drawing.Color.Black
        Label1.Location = New System.Drawing.Point(14, 169)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(122, 13)
        Label1.TabIndex = 24
        Label1.Text = "INV QR Code Local Path"
        '
        'Gp_WebsiteURLTextEdit
        '
        Me.Gp_WebsiteURLTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_WebsiteURL", True))
        Me.Gp_WebsiteURLTextEdit.Location = New System.Drawing.Point(180, 15)
        Me.Gp_WebsiteURLTextEdit.Name = "Gp_WebsiteURLTextEdit"
        Me.Gp_WebsiteURLTextEdit.Size = New System.Drawing.Size(259, 20)
        Me.Gp_WebsiteURLTextEdit.TabIndex = 4
        '
        'BLGeneralParametersBindingSource
        '
        Me.BLGeneralParametersBindingSource.DataSource = GetType(MobileAdmin.BLGeneralParameters)
        '
        'Gp_FacebookURLTextEdit
        '
        Me.Gp_FacebookURLTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_FacebookURL", True))
        Me.Gp_FacebookURLTextEdit.Location = New System.Drawing.Point(180, 197)
        Me.Gp_FacebookURLTextEdit.Name = "Gp_FacebookURLTextEdit"
        Me.Gp_FacebookURLTextEdit.Size = New System.Drawing.Size(259, 20)
        Me.Gp_FacebookURLTextEdit.TabIndex = 12
        '
        'Gp_TwitterTextEdit
        '
        Me.Gp_TwitterTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_Twitter", True))
        Me.Gp_TwitterTextEdit.Location = New System.Drawing.Point(180, 224)
        Me.Gp_TwitterTextEdit.Name = "Gp_TwitterTextEdit"
        Me.Gp_TwitterTextEdit.Size = New System.Drawing.Size(259, 20)
        Me.Gp_TwitterTextEdit.TabIndex = 14
        '
        'panGen
        '
        Me.panGen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panGen.Controls.Add(Label1)
        Me.panGen.Controls.Add(Me.gp_InvQrCodeImagesLocalPathButtonEdit)
        Me.panGen.Controls.Add(Me.pnlLocation)
        Me.panGen.Controls.Add(Gp_UploadedVoiceNotesLocalPathLabel)
        Me.panGen.Controls.Add(Me.Gp_UploadedVoiceNotesLocalPathButtonEdit)
        Me.panGen.Controls.Add(Gp_UploadedImagesLocalPathLabel)
        Me.panGen.Controls.Add(Me.Gp_UploadedImagesLocalPathButtonEdit)
        Me.panGen.Controls.Add(Gp_FirstDayOfWeekLabel)
        Me.panGen.Controls.Add(Me.Gp_FirstDayOfWeekLookUpEdit)
        Me.panGen.Controls.Add(Me.Gp_ProcessSOCheckBox)
        Me.panGen.Controls.Add(Gp_TrxCountLabel)
        Me.panGen.Controls.Add(Me.Gp_TrxCountSpinEdit)
        Me.panGen.Controls.Add(Me.btnMainImages)
        Me.panGen.Controls.Add(Label2)
        Me.panGen.Controls.Add(Me.Gp_WebsiteURLTextEdit)
        Me.panGen.Controls.Add(Label8)
        Me.panGen.Controls.Add(Label3)
        Me.panGen.Controls.Add(Gp_FacebookURLLabel)
        Me.panGen.Controls.Add(Me.Gp_FacebookURLTextEdit)
        Me.panGen.Controls.Add(Gp_TwitterLabel)
        Me.panGen.Controls.Add(Me.Gp_TwitterTextEdit)
        Me.panGen.Controls.Add(Me.Gp_ImagesLocalPathButtonEdit)
        Me.panGen.Controls.Add(Me.Gp_MainImagesLocalPathButtonEdit)
        Me.panGen.Location = New System.Drawing.Point(12, 32)
        Me.panGen.Name = "panGen"
        Me.panGen.Size = New System.Drawing.Size(874, 336)
        Me.panGen.TabIndex = 21
        '
        'gp_InvQrCodeImagesLocalPathButtonEdit
        '
        Me.gp_InvQrCodeImagesLocalPathButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_InvQrCodeImagesLocalPath", True))
        Me.gp_InvQrCodeImagesLocalPathButtonEdit.Location = New System.Drawing.Point(180, 164)
        Me.gp_InvQrCodeImagesLocalPathButtonEdit.Name = "gp_InvQrCodeImagesLocalPathButtonEdit"
        Me.gp_InvQrCodeImagesLocalPathButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources._1393867999_folder_new, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, True)})
        Me.gp_InvQrCodeImagesLocalPathButtonEdit.Size = New System.Drawing.Size(260, 26)
        Me.gp_InvQrCodeImagesLocalPathButtonEdit.TabIndex = 25
        '
        'pnlLocation
        '
        Me.pnlLocation.Controls.Add(Me.lblGPSLocationBehavior)
        Me.pnlLocation.Controls.Add(Gp_gpsCheckInOutLabel)
        Me.pnlLocation.Controls.Add(Me.cboGpsCheckInOutLookUpEdit)
        Me.pnlLocation.Controls.Add(Gp_gpsSaveTrxLabel)
        Me.pnlLocation.Controls.Add(Me.cboGpsSaveTrxLookUpEdit)
        Me.pnlLocation.Location = New System.Drawing.Point(446, 18)
        Me.pnlLocation.Name = "pnlLocation"
        Me.pnlLocation.Size = New System.Drawing.Size(413, 196)
        Me.pnlLocation.TabIndex = 23
        '
        'lblGPSLocationBehavior
        '
        Me.lblGPSLocationBehavior.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblGPSLocationBehavior.Location = New System.Drawing.Point(16, -2)
        Me.lblGPSLocationBehavior.Name = "lblGPSLocationBehavior"
        Me.lblGPSLocationBehavior.Size = New System.Drawing.Size(107, 13)
        Me.lblGPSLocationBehavior.TabIndex = 34
        Me.lblGPSLocationBehavior.Text = "GPS Location Behavior"
        '
        'cboGpsCheckInOutLookUpEdit
        '
        Me.cboGpsCheckInOutLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_gpsCheckInOut", True))
        Me.cboGpsCheckInOutLookUpEdit.Location = New System.Drawing.Point(147, 82)
        Me.cboGpsCheckInOutLookUpEdit.Name = "cboGpsCheckInOutLookUpEdit"
        Me.cboGpsCheckInOutLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGpsCheckInOutLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.cboGpsCheckInOutLookUpEdit.Properties.DisplayMember = "Description"
        Me.cboGpsCheckInOutLookUpEdit.Properties.DropDownRows = 2
        Me.cboGpsCheckInOutLookUpEdit.Properties.ShowFooter = False
        Me.cboGpsCheckInOutLookUpEdit.Properties.ShowHeader = False
        Me.cboGpsCheckInOutLookUpEdit.Properties.ValueMember = "Code"
        Me.cboGpsCheckInOutLookUpEdit.Size = New System.Drawing.Size(242, 20)
        Me.cboGpsCheckInOutLookUpEdit.TabIndex = 3
        '
        'cboGpsSaveTrxLookUpEdit
        '
        Me.cboGpsSaveTrxLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_gpsSaveTrx", True))
        Me.cboGpsSaveTrxLookUpEdit.Location = New System.Drawing.Point(147, 33)
        Me.cboGpsSaveTrxLookUpEdit.Name = "cboGpsSaveTrxLookUpEdit"
        Me.cboGpsSaveTrxLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGpsSaveTrxLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description")})
        Me.cboGpsSaveTrxLookUpEdit.Properties.DisplayMember = "Description"
        Me.cboGpsSaveTrxLookUpEdit.Properties.DropDownRows = 3
        Me.cboGpsSaveTrxLookUpEdit.Properties.ShowFooter = False
        Me.cboGpsSaveTrxLookUpEdit.Properties.ShowHeader = False
        Me.cboGpsSaveTrxLookUpEdit.Properties.ValueMember = "Code"
        Me.cboGpsSaveTrxLookUpEdit.Size = New System.Drawing.Size(242, 20)
        Me.cboGpsSaveTrxLookUpEdit.TabIndex = 1
        '
        'Gp_UploadedVoiceNotesLocalPathButtonEdit
        '
        Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_UploadedVoiceNotesLocalPath", True))
        Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.Location = New System.Drawing.Point(180, 135)
        Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.Name = "Gp_UploadedVoiceNotesLocalPathButtonEdit"
        Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources._1393867999_folder_new, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, True)})
        Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.Size = New System.Drawing.Size(260, 26)
        Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.TabIndex = 22
        '
        'Gp_UploadedImagesLocalPathButtonEdit
        '
        Me.Gp_UploadedImagesLocalPathButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_UploadedImagesLocalPath", True))
        Me.Gp_UploadedImagesLocalPathButtonEdit.Location = New System.Drawing.Point(180, 104)
        Me.Gp_UploadedImagesLocalPathButtonEdit.Name = "Gp_UploadedImagesLocalPathButtonEdit"
        Me.Gp_UploadedImagesLocalPathButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources._1393867999_folder_new, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, True)})
        Me.Gp_UploadedImagesLocalPathButtonEdit.Size = New System.Drawing.Size(260, 26)
        Me.Gp_UploadedImagesLocalPathButtonEdit.TabIndex = 10
        '
        'Gp_FirstDayOfWeekLookUpEdit
        '
        Me.Gp_FirstDayOfWeekLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_FirstDayOfWeek", True))
        Me.Gp_FirstDayOfWeekLookUpEdit.Location = New System.Drawing.Point(180, 255)
        Me.Gp_FirstDayOfWeekLookUpEdit.Name = "Gp_FirstDayOfWeekLookUpEdit"
        Me.Gp_FirstDayOfWeekLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Gp_FirstDayOfWeekLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name")})
        Me.Gp_FirstDayOfWeekLookUpEdit.Properties.PopupFormMinSize = New System.Drawing.Size(140, 0)
        Me.Gp_FirstDayOfWeekLookUpEdit.Properties.PopupWidth = 140
        Me.Gp_FirstDayOfWeekLookUpEdit.Properties.ShowHeader = False
        Me.Gp_FirstDayOfWeekLookUpEdit.Size = New System.Drawing.Size(147, 20)
        Me.Gp_FirstDayOfWeekLookUpEdit.TabIndex = 16
        '
        'Gp_ProcessSOCheckBox
        '
        Me.Gp_ProcessSOCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.BLGeneralParametersBindingSource, "gp_ProcessSO", True))
        Me.Gp_ProcessSOCheckBox.Location = New System.Drawing.Point(435, 258)
        Me.Gp_ProcessSOCheckBox.Name = "Gp_ProcessSOCheckBox"
        Me.Gp_ProcessSOCheckBox.Size = New System.Drawing.Size(189, 24)
        Me.Gp_ProcessSOCheckBox.TabIndex = 19
        Me.Gp_ProcessSOCheckBox.Text = "Proccess Sales Order before Save"
        Me.Gp_ProcessSOCheckBox.UseVisualStyleBackColor = True
        '
        'Gp_TrxCountSpinEdit
        '
        Me.Gp_TrxCountSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_TrxCount", True))
        Me.Gp_TrxCountSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Gp_TrxCountSpinEdit.Location = New System.Drawing.Point(180, 292)
        Me.Gp_TrxCountSpinEdit.Name = "Gp_TrxCountSpinEdit"
        Me.Gp_TrxCountSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Gp_TrxCountSpinEdit.Properties.DisplayFormat.FormatString = "###,###,###,###,##0"
        Me.Gp_TrxCountSpinEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Gp_TrxCountSpinEdit.Properties.EditFormat.FormatString = "###,###,###,###,##0"
        Me.Gp_TrxCountSpinEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Gp_TrxCountSpinEdit.Properties.Mask.EditMask = "###,###,###,###,##0"
        Me.Gp_TrxCountSpinEdit.Size = New System.Drawing.Size(57, 20)
        Me.Gp_TrxCountSpinEdit.TabIndex = 18
        '
        'btnMainImages
        '
        Me.btnMainImages.Image = My.Resources.Resources.Pictures_32
        Me.btnMainImages.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnMainImages.Location = New System.Drawing.Point(311, 288)
        Me.btnMainImages.Name = "btnMainImages"
        Me.btnMainImages.Size = New System.Drawing.Size(128, 37)
        Me.btnMainImages.TabIndex = 20
        Me.btnMainImages.Text = "Banner Images"
        '
        'Gp_ImagesLocalPathButtonEdit
        '
        Me.Gp_ImagesLocalPathButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_ImagesLocalPath", True))
        Me.Gp_ImagesLocalPathButtonEdit.Location = New System.Drawing.Point(180, 42)
        Me.Gp_ImagesLocalPathButtonEdit.Name = "Gp_ImagesLocalPathButtonEdit"
        Me.Gp_ImagesLocalPathButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources._1393867999_folder_new, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, True)})
        Me.Gp_ImagesLocalPathButtonEdit.Size = New System.Drawing.Size(259, 26)
        Me.Gp_ImagesLocalPathButtonEdit.TabIndex = 6
        '
        'Gp_MainImagesLocalPathButtonEdit
        '
        Me.Gp_MainImagesLocalPathButtonEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BLGeneralParametersBindingSource, "gp_MainImagesLocalPath", True))
        Me.Gp_MainImagesLocalPathButtonEdit.Location = New System.Drawing.Point(180, 73)
        Me.Gp_MainImagesLocalPathButtonEdit.Name = "Gp_MainImagesLocalPathButtonEdit"
        Me.Gp_MainImagesLocalPathButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources._1393867999_folder_new, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, True)})
        Me.Gp_MainImagesLocalPathButtonEdit.Size = New System.Drawing.Size(259, 26)
        Me.Gp_MainImagesLocalPathButtonEdit.TabIndex = 8
        '
        'SdNavigatorBar1
        '
        Me.SdNavigatorBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SdNavigatorBar1.Location = New System.Drawing.Point(0, 0)
        SdUserTypeExDS1.AllowAdd = False
        SdUserTypeExDS1.AllowDelete = False
        SdUserTypeExDS1.AllowEdit = False
        SdUserTypeExDS1.AllowPrint = False
        SdUserTypeExDS1.AllowView = False
        SdUserTypeExDS1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = SdUserTypeExDS1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(897, 26)
        Me.SdNavigatorBar1.TabIndex = 22
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2014, 9, 25, 16, 32, 59, 0)
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(0, 374)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2014, 9, 25, 16, 32, 59, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(897, 27)
        Me.SdStatus1.TabIndex = 23
        '
        'SdValidator1
        '
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLGeneralParametersBindingSource
        '
        'frmGeneralParameters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 401)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.panGen)
        Me.KeyPreview = True
        Me.Name = "frmGeneralParameters"
        Me.Text = "General Parameters"
        CType(Me.Gp_WebsiteURLTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLGeneralParametersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_FacebookURLTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_TwitterTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panGen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panGen.ResumeLayout(False)
        Me.panGen.PerformLayout()
        CType(Me.gp_InvQrCodeImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLocation.ResumeLayout(False)
        Me.pnlLocation.PerformLayout()
        CType(Me.cboGpsCheckInOutLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGpsSaveTrxLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_UploadedVoiceNotesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_UploadedImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_FirstDayOfWeekLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_TrxCountSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_ImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gp_MainImagesLocalPathButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLGeneralParametersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Gp_WebsiteURLTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Gp_FacebookURLTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Gp_TwitterTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents panGen As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents Gp_ImagesLocalPathButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Gp_MainImagesLocalPathButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents btnMainImages As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Gp_ProcessSOCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Gp_TrxCountSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Gp_FirstDayOfWeekLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Gp_UploadedImagesLocalPathButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Gp_UploadedVoiceNotesLocalPathButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents pnlLocation As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGPSLocationBehavior As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboGpsCheckInOutLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboGpsSaveTrxLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents gp_InvQrCodeImagesLocalPathButtonEdit As DevExpress.XtraEditors.ButtonEdit
End Class
