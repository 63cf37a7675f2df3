<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DualList
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRight = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLeft = New DevExpress.XtraEditors.SimpleButton()
        Me.lstDefault = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnBottom = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUp = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnTop = New DevExpress.XtraEditors.SimpleButton()
        Me.lstSelected = New DevExpress.XtraEditors.ListBoxControl()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.lstDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.lstSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(414, 237)
        Me.SplitContainerControl1.SplitterPosition = 199
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnRight)
        Me.PanelControl1.Controls.Add(Me.btnLeft)
        Me.PanelControl1.Controls.Add(Me.lstDefault)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(199, 237)
        Me.PanelControl1.TabIndex = 1
        '
        'BtnRight
        '
        Me.BtnRight.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnRight.Image = My.Resources.Resources.back
        Me.BtnRight.Location = New System.Drawing.Point(157, 117)
        Me.BtnRight.Name = "BtnRight"
        Me.BtnRight.Size = New System.Drawing.Size(39, 32)
        Me.BtnRight.TabIndex = 1
        Me.BtnRight.TabStop = False
        '
        'btnLeft
        '
        Me.btnLeft.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLeft.Image = My.Resources.Resources.forward
        Me.btnLeft.Location = New System.Drawing.Point(157, 81)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(39, 32)
        Me.btnLeft.TabIndex = 1
        Me.btnLeft.TabStop = False
        '
        'lstDefault
        '
        Me.lstDefault.AllowDrop = True
        Me.lstDefault.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstDefault.IncrementalSearch = True
        Me.lstDefault.Location = New System.Drawing.Point(3, 0)
        Me.lstDefault.Name = "lstDefault"
        Me.lstDefault.Size = New System.Drawing.Size(152, 233)
        Me.lstDefault.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnBottom)
        Me.PanelControl2.Controls.Add(Me.btnDown)
        Me.PanelControl2.Controls.Add(Me.btnUp)
        Me.PanelControl2.Controls.Add(Me.BtnTop)
        Me.PanelControl2.Controls.Add(Me.lstSelected)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(210, 237)
        Me.PanelControl2.TabIndex = 1
        '
        'btnBottom
        '
        Me.btnBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnBottom.Image = My.Resources.Resources.bottom
        Me.btnBottom.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnBottom.Location = New System.Drawing.Point(159, 117)
        Me.btnBottom.Name = "btnBottom"
        Me.btnBottom.Size = New System.Drawing.Size(34, 34)
        Me.btnBottom.TabIndex = 8
        Me.btnBottom.TabStop = False
        '
        'btnDown
        '
        Me.btnDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDown.Image = My.Resources.Resources.down
        Me.btnDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDown.Location = New System.Drawing.Point(159, 83)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(34, 34)
        Me.btnDown.TabIndex = 9
        Me.btnDown.TabStop = False
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUp.Image = My.Resources.Resources.go_up
        Me.btnUp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnUp.Location = New System.Drawing.Point(159, 47)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(34, 34)
        Me.btnUp.TabIndex = 6
        Me.btnUp.TabStop = False
        '
        'BtnTop
        '
        Me.BtnTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnTop.Image = My.Resources.Resources.go_top
        Me.BtnTop.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnTop.Location = New System.Drawing.Point(159, 13)
        Me.BtnTop.Name = "BtnTop"
        Me.BtnTop.Size = New System.Drawing.Size(34, 34)
        Me.BtnTop.TabIndex = 7
        Me.BtnTop.TabStop = False
        '
        'lstSelected
        '
        Me.lstSelected.AllowDrop = True
        Me.lstSelected.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstSelected.IncrementalSearch = True
        Me.lstSelected.Location = New System.Drawing.Point(1, 0)
        Me.lstSelected.Name = "lstSelected"
        Me.lstSelected.Size = New System.Drawing.Size(152, 234)
        Me.lstSelected.TabIndex = 0
        '
        'DualList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "DualList"
        Me.Size = New System.Drawing.Size(414, 237)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.lstDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.lstSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnRight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLeft As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstDefault As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lstSelected As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents btnBottom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnTop As DevExpress.XtraEditors.SimpleButton

End Class
