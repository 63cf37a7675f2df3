<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadMonitoringFilter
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
        Me.grdFilters = New DevExpress.XtraGrid.GridControl
        Me.grvFilters = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.grdFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdFilters
        '
        Me.grdFilters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFilters.Location = New System.Drawing.Point(0, 0)
        Me.grdFilters.MainView = Me.grvFilters
        Me.grdFilters.Name = "grdFilters"
        Me.grdFilters.Size = New System.Drawing.Size(479, 509)
        Me.grdFilters.TabIndex = 1
        Me.grdFilters.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvFilters})
        '
        'grvFilters
        '
        Me.grvFilters.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.grvFilters.GridControl = Me.grdFilters
        Me.grvFilters.Name = "grvFilters"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Name"
        Me.GridColumn1.FieldName = "mf_name"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Description"
        Me.GridColumn2.FieldName = "mf_description"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'frmLoadMonitoringFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 509)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdFilters)
        Me.KeyPreview = True
        Me.Name = "frmLoadMonitoringFilter"
        Me.Text = "Load Filter"
        CType(Me.grdFilters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvFilters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdFilters As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvFilters As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
