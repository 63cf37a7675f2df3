<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRichText
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents rchTxt As DevExpress.XtraRichEdit.RichEditControl

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rchTxt = New DevExpress.XtraRichEdit.RichEditControl()
        Me.SuspendLayout()
        '
        'rchTxt
        '
        Me.rchTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rchTxt.Location = New System.Drawing.Point(0, 0)
        Me.rchTxt.Name = "rchTxt"
        Me.rchTxt.Size = New System.Drawing.Size(784, 561)
        Me.rchTxt.TabIndex = 0
        '
        'frmRichText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.rchTxt)
        Me.KeyPreview = True
        Me.Name = "frmRichText"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rich Text Editor"
        Me.ResumeLayout(False)

    End Sub
End Class
