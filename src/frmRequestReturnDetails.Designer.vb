<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestReturnDetails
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
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtCurrency = New DevExpress.XtraEditors.TextEdit
        Me.txtDate = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtCustomer = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtUser = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtID = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtNet = New DevExpress.XtraEditors.SpinEdit
        Me.txtNetFL = New DevExpress.XtraEditors.SpinEdit
        Me.lblNetFL = New DevExpress.XtraEditors.LabelControl
        Me.txtNetSL = New DevExpress.XtraEditors.SpinEdit
        Me.lblNetSL = New DevExpress.XtraEditors.LabelControl
        Me.txtRemark = New DevExpress.XtraEditors.MemoEdit
        Me.btnImages = New DevExpress.XtraEditors.SimpleButton
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetFL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(17, 228)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl10.TabIndex = 36
        Me.LabelControl10.Text = "Remark "
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(17, 147)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl5.TabIndex = 34
        Me.LabelControl5.Text = "Net "
        '
        'txtCurrency
        '
        Me.txtCurrency.Location = New System.Drawing.Point(168, 139)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Properties.ReadOnly = True
        Me.txtCurrency.Size = New System.Drawing.Size(44, 20)
        Me.txtCurrency.TabIndex = 31
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(168, 112)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Properties.ReadOnly = True
        Me.txtDate.Size = New System.Drawing.Size(150, 20)
        Me.txtDate.TabIndex = 29
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(17, 120)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl8.TabIndex = 28
        Me.LabelControl8.Text = "Date "
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(168, 85)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Properties.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(150, 20)
        Me.txtCustomer.TabIndex = 27
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(17, 93)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Text = "Customer "
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(168, 58)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Properties.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(150, 20)
        Me.txtUser.TabIndex = 25
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(17, 66)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl4.TabIndex = 24
        Me.LabelControl4.Text = "User "
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(168, 31)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(150, 20)
        Me.txtID.TabIndex = 23
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(17, 39)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl2.TabIndex = 22
        Me.LabelControl2.Text = "ID "
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(168, 4)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Properties.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(150, 20)
        Me.txtCompany.TabIndex = 21
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(17, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 20
        Me.LabelControl1.Text = "Company "
        '
        'txtNet
        '
        Me.txtNet.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNet.Location = New System.Drawing.Point(218, 139)
        Me.txtNet.Name = "txtNet"
        Me.txtNet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtNet.Properties.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.txtNet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNet.Properties.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.txtNet.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNet.Properties.Mask.EditMask = "###,###,###,###,##0.000"
        Me.txtNet.Properties.ReadOnly = True
        Me.txtNet.Size = New System.Drawing.Size(100, 20)
        Me.txtNet.TabIndex = 38
        '
        'txtNetFL
        '
        Me.txtNetFL.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetFL.Location = New System.Drawing.Point(168, 166)
        Me.txtNetFL.Name = "txtNetFL"
        Me.txtNetFL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtNetFL.Properties.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.txtNetFL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNetFL.Properties.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.txtNetFL.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNetFL.Properties.Mask.EditMask = "###,###,###,###,##0.000"
        Me.txtNetFL.Properties.ReadOnly = True
        Me.txtNetFL.Size = New System.Drawing.Size(150, 20)
        Me.txtNetFL.TabIndex = 40
        '
        'lblNetFL
        '
        Me.lblNetFL.Location = New System.Drawing.Point(17, 174)
        Me.lblNetFL.Name = "lblNetFL"
        Me.lblNetFL.Size = New System.Drawing.Size(20, 13)
        Me.lblNetFL.TabIndex = 39
        Me.lblNetFL.Text = "Net "
        '
        'txtNetSL
        '
        Me.txtNetSL.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSL.Location = New System.Drawing.Point(168, 193)
        Me.txtNetSL.Name = "txtNetSL"
        Me.txtNetSL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtNetSL.Properties.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        Me.txtNetSL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNetSL.Properties.EditFormat.FormatString = "###,###,###,###,##0.000"
        Me.txtNetSL.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNetSL.Properties.Mask.EditMask = "###,###,###,###,##0.000"
        Me.txtNetSL.Properties.ReadOnly = True
        Me.txtNetSL.Size = New System.Drawing.Size(150, 20)
        Me.txtNetSL.TabIndex = 42
        '
        'lblNetSL
        '
        Me.lblNetSL.Location = New System.Drawing.Point(17, 201)
        Me.lblNetSL.Name = "lblNetSL"
        Me.lblNetSL.Size = New System.Drawing.Size(20, 13)
        Me.lblNetSL.TabIndex = 41
        Me.lblNetSL.Text = "Net "
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(168, 220)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Properties.ReadOnly = True
        Me.txtRemark.Size = New System.Drawing.Size(150, 96)
        Me.txtRemark.TabIndex = 43
        '
        'btnImages
        '
        Me.btnImages.Image = My.Resources.Resources.Pictures_32
        Me.btnImages.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnImages.Location = New System.Drawing.Point(190, 331)
        Me.btnImages.Name = "btnImages"
        Me.btnImages.Size = New System.Drawing.Size(128, 37)
        Me.btnImages.TabIndex = 44
        Me.btnImages.Text = "Images"
        '
        'frmRequestReturnDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 397)
        Me.Controls.Add(Me.btnImages)
        Me.Controls.Add(Me.txtRemark)
        Me.Controls.Add(Me.txtNetSL)
        Me.Controls.Add(Me.lblNetSL)
        Me.Controls.Add(Me.txtNetFL)
        Me.Controls.Add(Me.lblNetFL)
        Me.Controls.Add(Me.txtNet)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtCurrency)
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
        Me.Name = "frmRequestReturnDetails"
        Me.Text = "frmRequestReturnDetails"
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetFL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetSL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNet As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtNetFL As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblNetFL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNetSL As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblNetSL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnImages As DevExpress.XtraEditors.SimpleButton
End Class
