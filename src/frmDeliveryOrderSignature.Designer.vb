Imports SD
Imports SD.LanguageClass
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeliveryOrderSignature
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
        Me.lblSequence = New DevExpress.XtraEditors.LabelControl
        Me.txtSequence = New DevExpress.XtraEditors.TextEdit
        Me.txtURL = New DevExpress.XtraEditors.TextEdit
        Me.lblURL = New DevExpress.XtraEditors.LabelControl
        Me.txtCmpName = New DevExpress.XtraEditors.TextEdit
        Me.lblCmpName = New DevExpress.XtraEditors.LabelControl
        Me.txtCmpCode = New DevExpress.XtraEditors.TextEdit
        Me.lblCmpCode = New DevExpress.XtraEditors.LabelControl
        Me.txtType = New DevExpress.XtraEditors.TextEdit
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.txtDeliveryOrderId = New DevExpress.XtraEditors.TextEdit
        Me.lblDeliveryOrderId = New DevExpress.XtraEditors.LabelControl
        Me.txtCustID = New DevExpress.XtraEditors.TextEdit
        Me.lblCustID = New DevExpress.XtraEditors.LabelControl
        Me.txtCustName = New DevExpress.XtraEditors.TextEdit
        Me.lblCustName = New DevExpress.XtraEditors.LabelControl
        Me.picEdit = New DevExpress.XtraEditors.PictureEdit
        CType(Me.txtSequence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCmpName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCmpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeliveryOrderId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSequence
        '
        Me.lblSequence.Location = New System.Drawing.Point(13, 13)
        Me.lblSequence.Name = "lblSequence"
        Me.lblSequence.Size = New System.Drawing.Size(47, 13)
        Me.lblSequence.TabIndex = 0
        Me.lblSequence.Text = "Sequence"
        '
        'txtSequence
        '
        Me.txtSequence.Location = New System.Drawing.Point(164, 5)
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Properties.ReadOnly = True
        Me.txtSequence.Size = New System.Drawing.Size(239, 20)
        Me.txtSequence.TabIndex = 1
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(164, 31)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Properties.ReadOnly = True
        Me.txtURL.Size = New System.Drawing.Size(239, 20)
        Me.txtURL.TabIndex = 3
        '
        'lblURL
        '
        Me.lblURL.Location = New System.Drawing.Point(13, 39)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(95, 13)
        Me.lblURL.TabIndex = 2
        Me.lblURL.Text = "Signature File Name"
        '
        'txtCmpName
        '
        Me.txtCmpName.Location = New System.Drawing.Point(164, 83)
        Me.txtCmpName.Name = "txtCmpName"
        Me.txtCmpName.Properties.ReadOnly = True
        Me.txtCmpName.Size = New System.Drawing.Size(239, 20)
        Me.txtCmpName.TabIndex = 7
        '
        'lblCmpName
        '
        Me.lblCmpName.Location = New System.Drawing.Point(13, 91)
        Me.lblCmpName.Name = "lblCmpName"
        Me.lblCmpName.Size = New System.Drawing.Size(75, 13)
        Me.lblCmpName.TabIndex = 6
        Me.lblCmpName.Text = "Company Name"
        '
        'txtCmpCode
        '
        Me.txtCmpCode.Location = New System.Drawing.Point(164, 57)
        Me.txtCmpCode.Name = "txtCmpCode"
        Me.txtCmpCode.Properties.ReadOnly = True
        Me.txtCmpCode.Size = New System.Drawing.Size(239, 20)
        Me.txtCmpCode.TabIndex = 5
        '
        'lblCmpCode
        '
        Me.lblCmpCode.Location = New System.Drawing.Point(13, 65)
        Me.lblCmpCode.Name = "lblCmpCode"
        Me.lblCmpCode.Size = New System.Drawing.Size(73, 13)
        Me.lblCmpCode.TabIndex = 4
        Me.lblCmpCode.Text = "Company Code"
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(163, 192)
        Me.txtType.Name = "txtType"
        Me.txtType.Properties.ReadOnly = True
        Me.txtType.Size = New System.Drawing.Size(239, 20)
        Me.txtType.TabIndex = 13
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(12, 200)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(27, 13)
        Me.lblType.TabIndex = 12
        Me.lblType.Text = "Type "
        '
        'txtDeliveryOrderId
        '
        Me.txtDeliveryOrderId.Location = New System.Drawing.Point(163, 166)
        Me.txtDeliveryOrderId.Name = "txtDeliveryOrderId"
        Me.txtDeliveryOrderId.Properties.ReadOnly = True
        Me.txtDeliveryOrderId.Size = New System.Drawing.Size(239, 20)
        Me.txtDeliveryOrderId.TabIndex = 11
        '
        'lblDeliveryOrderId
        '
        Me.lblDeliveryOrderId.Location = New System.Drawing.Point(12, 174)
        Me.lblDeliveryOrderId.Name = "lblDeliveryOrderId"
        Me.lblDeliveryOrderId.Size = New System.Drawing.Size(84, 13)
        Me.lblDeliveryOrderId.TabIndex = 10
        Me.lblDeliveryOrderId.Text = "Delivery Order ID"
        '
        'txtCustID
        '
        Me.txtCustID.Location = New System.Drawing.Point(164, 109)
        Me.txtCustID.Name = "txtCustID"
        Me.txtCustID.Properties.ReadOnly = True
        Me.txtCustID.Size = New System.Drawing.Size(239, 20)
        Me.txtCustID.TabIndex = 9
        '
        'lblCustID
        '
        Me.lblCustID.Location = New System.Drawing.Point(13, 117)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.Size = New System.Drawing.Size(60, 13)
        Me.lblCustID.TabIndex = 8
        Me.lblCustID.Text = "Customer ID"
        '
        'txtCustName
        '
        Me.txtCustName.Location = New System.Drawing.Point(164, 138)
        Me.txtCustName.Name = "txtCustName"
        Me.txtCustName.Properties.ReadOnly = True
        Me.txtCustName.Size = New System.Drawing.Size(239, 20)
        Me.txtCustName.TabIndex = 47
        '
        'lblCustName
        '
        Me.lblCustName.Location = New System.Drawing.Point(13, 146)
        Me.lblCustName.Name = "lblCustName"
        Me.lblCustName.Size = New System.Drawing.Size(76, 13)
        Me.lblCustName.TabIndex = 46
        Me.lblCustName.Text = "Customer Name"
        '
        'picEdit
        '
        Me.picEdit.Location = New System.Drawing.Point(164, 235)
        Me.picEdit.Name = "picEdit"
        Me.picEdit.Properties.ShowMenu = False
        Me.picEdit.Size = New System.Drawing.Size(172, 115)
        Me.picEdit.TabIndex = 0
        '
        'frmDeliveryOrderSignature
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 367)
        Me.Controls.Add(Me.picEdit)
        Me.Controls.Add(Me.txtCustName)
        Me.Controls.Add(Me.lblCustName)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.txtDeliveryOrderId)
        Me.Controls.Add(Me.lblDeliveryOrderId)
        Me.Controls.Add(Me.txtCustID)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.txtCmpName)
        Me.Controls.Add(Me.lblCmpName)
        Me.Controls.Add(Me.txtCmpCode)
        Me.Controls.Add(Me.lblCmpCode)
        Me.Controls.Add(Me.txtURL)
        Me.Controls.Add(Me.lblURL)
        Me.Controls.Add(Me.txtSequence)
        Me.Controls.Add(Me.lblSequence)
        Me.Name = "frmDeliveryOrderSignature"
        Me.Text = "frmDeliveryOrderSignature"
        CType(Me.txtSequence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCmpName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCmpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeliveryOrderId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSequence As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSequence As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtURL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblURL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCmpName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCmpName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCmpCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCmpCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDeliveryOrderId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDeliveryOrderId As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCustID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCustID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCustName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCustName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picEdit As DevExpress.XtraEditors.PictureEdit
End Class
