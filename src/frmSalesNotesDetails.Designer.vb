<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalesNotesDetails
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCustomer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUser = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTimeSpent = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtType = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContact = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.txtActionDate = New DevExpress.XtraEditors.TextEdit()
        Me.lblActionDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnVoiceMemo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImages = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeSpent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Company "
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(164, 5)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Properties.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(239, 20)
        Me.txtCompany.TabIndex = 1
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(164, 31)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(239, 20)
        Me.txtID.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 39)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "ID "
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(164, 83)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Properties.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(239, 20)
        Me.txtCustomer.TabIndex = 7
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 91)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Customer "
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(164, 57)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Properties.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(239, 20)
        Me.txtUser.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 65)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "User "
        '
        'txtTimeSpent
        '
        Me.txtTimeSpent.Location = New System.Drawing.Point(163, 218)
        Me.txtTimeSpent.Name = "txtTimeSpent"
        Me.txtTimeSpent.Properties.ReadOnly = True
        Me.txtTimeSpent.Size = New System.Drawing.Size(239, 20)
        Me.txtTimeSpent.TabIndex = 15
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 226)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl5.TabIndex = 14
        Me.LabelControl5.Text = "Time Spent "
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(163, 192)
        Me.txtType.Name = "txtType"
        Me.txtType.Properties.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(239, 20)
        Me.txtType.TabIndex = 13
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 200)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl6.TabIndex = 12
        Me.LabelControl6.Text = "Type "
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(163, 166)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Properties.ReadOnly = True
        Me.txtTitle.Size = New System.Drawing.Size(239, 20)
        Me.txtTitle.TabIndex = 11
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 174)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "Title "
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(164, 109)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Properties.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(239, 20)
        Me.txtDate.TabIndex = 9
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(13, 117)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl8.TabIndex = 8
        Me.LabelControl8.Text = "Date "
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(162, 335)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Properties.ReadOnly = True
        Me.txtContact.Size = New System.Drawing.Size(239, 20)
        Me.txtContact.TabIndex = 19
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(11, 343)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl9.TabIndex = 18
        Me.LabelControl9.Text = "Contact "
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 251)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl10.TabIndex = 16
        Me.LabelControl10.Text = "Remark "
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(163, 244)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Properties.ReadOnly = True
        Me.txtRemark.Size = New System.Drawing.Size(239, 85)
        Me.txtRemark.TabIndex = 44
        '
        'txtActionDate
        '
        Me.txtActionDate.Location = New System.Drawing.Point(164, 138)
        Me.txtActionDate.Name = "txtActionDate"
        Me.txtActionDate.Properties.ReadOnly = True
        Me.txtActionDate.Size = New System.Drawing.Size(239, 20)
        Me.txtActionDate.TabIndex = 47
        '
        'lblActionDate
        '
        Me.lblActionDate.Location = New System.Drawing.Point(13, 146)
        Me.lblActionDate.Name = "lblActionDate"
        Me.lblActionDate.Size = New System.Drawing.Size(56, 13)
        Me.lblActionDate.TabIndex = 46
        Me.lblActionDate.Text = "Action Date"
        '
        'btnVoiceMemo
        '
        Me.btnVoiceMemo.Image = My.Resources.Resources.windows_7_audio_icon
        Me.btnVoiceMemo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnVoiceMemo.Location = New System.Drawing.Point(162, 361)
        Me.btnVoiceMemo.Name = "btnVoiceMemo"
        Me.btnVoiceMemo.Size = New System.Drawing.Size(151, 37)
        Me.btnVoiceMemo.TabIndex = 48
        Me.btnVoiceMemo.Text = "Play VoiceMemo"
        '
        'btnImages
        '
        Me.btnImages.Image = My.Resources.Resources.Pictures_32
        Me.btnImages.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnImages.Location = New System.Drawing.Point(319, 361)
        Me.btnImages.Name = "btnImages"
        Me.btnImages.Size = New System.Drawing.Size(82, 37)
        Me.btnImages.TabIndex = 45
        Me.btnImages.Text = "Images"
        '
        'frmSalesNotesDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 448)
        Me.Controls.Add(Me.btnVoiceMemo)
        Me.Controls.Add(Me.txtActionDate)
        Me.Controls.Add(Me.lblActionDate)
        Me.Controls.Add(Me.btnImages)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txtTimeSpent)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtCustomer)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtCompany)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "frmSalesNotesDetails"
        Me.Text = "frmSalesNotesDetails"
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeSpent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTimeSpent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContact As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnImages As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtActionDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblActionDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnVoiceMemo As DevExpress.XtraEditors.SimpleButton
End Class
