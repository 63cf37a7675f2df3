<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutUs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutUs))
        Dim SdFormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom
        Me.SdValidator1 = New SD.SDValidator
        Me.SdStatus1 = New SD.SDStatus
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
        Me.BlAboutUsBindingSource = New System.Windows.Forms.BindingSource
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.rchAboutUs = New DevExpress.XtraRichEdit.RichEditControl
        Me.btnEditor = New DevExpress.XtraEditors.SimpleButton
        Me.btnHtml = New DevExpress.XtraEditors.SimpleButton
        Me.btnGallery = New DevExpress.XtraEditors.SimpleButton
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlAboutUsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2014, 2, 6, 11, 25, 31, 0)
        resources.ApplyResources(Me.SdStatus1, "SdStatus1")
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2014, 2, 6, 11, 25, 31, 0)
        Me.SdStatus1.Name = "SdStatus1"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BlAboutUsBindingSource
        '
        'BlAboutUsBindingSource
        '
        Me.BlAboutUsBindingSource.DataSource = GetType(MobileAdmin.BlAboutUs)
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
        'PanelControl1
        '
        resources.ApplyResources(Me.PanelControl1, "PanelControl1")
        Me.PanelControl1.Controls.Add(Me.rchAboutUs)
        Me.PanelControl1.Controls.Add(Me.btnEditor)
        Me.PanelControl1.Controls.Add(Me.btnHtml)
        Me.PanelControl1.Controls.Add(Me.btnGallery)
        Me.PanelControl1.Name = "PanelControl1"
        '
        'rchAboutUs
        '
        Me.rchAboutUs.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        resources.ApplyResources(Me.rchAboutUs, "rchAboutUs")
        Me.rchAboutUs.DataBindings.Add(New System.Windows.Forms.Binding("HtmlText", Me.BlAboutUsBindingSource, "au_DescriptionHtml", True))
        Me.rchAboutUs.Name = "rchAboutUs"
        Me.rchAboutUs.Options.Export.Html.EmbedImages = True
        Me.rchAboutUs.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.rchAboutUs.Options.MailMerge.KeepLastParagraph = False
        '
        'btnEditor
        '
        resources.ApplyResources(Me.btnEditor, "btnEditor")
        Me.btnEditor.Image = My.Resources.Resources.Editor_48
        Me.btnEditor.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnEditor.Name = "btnEditor"
        '
        'btnHtml
        '
        resources.ApplyResources(Me.btnHtml, "btnHtml")
        Me.btnHtml.Image = My.Resources.Resources.html3_48
        Me.btnHtml.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnHtml.Name = "btnHtml"
        '
        'btnGallery
        '
        resources.ApplyResources(Me.btnGallery, "btnGallery")
        Me.btnGallery.Image = My.Resources.Resources.Album_32x32
        Me.btnGallery.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGallery.Name = "btnGallery"
        '
        'frmAboutUs
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Controls.Add(Me.SdStatus1)
        Me.Name = "frmAboutUs"
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlAboutUsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents BlAboutUsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGallery As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHtml As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEditor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rchAboutUs As DevExpress.XtraRichEdit.RichEditControl
End Class
