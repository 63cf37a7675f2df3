<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileTokens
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
        Me.BLRegProfilesTokensBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.grdBLRegProfilesTokens = New DevExpress.XtraGrid.GridControl()
        Me.BLRegProfilesTokensGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfk_rg_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrgt_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrgt_devicetype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrgt_devicetoken = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colrgt_Blocked = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtActivate = New DevExpress.XtraEditors.TextEdit()
        CType(Me.BLRegProfilesTokensBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBLRegProfilesTokens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLRegProfilesTokensGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActivate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLRegProfilesTokensBindingSource
        '
        Me.BLRegProfilesTokensBindingSource.DataSource = GetType(BLRegProfilesTokens)
        '
        'grdBLRegProfilesTokens
        '
        Me.grdBLRegProfilesTokens.DataSource = Me.BLRegProfilesTokensBindingSource
        Me.grdBLRegProfilesTokens.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBLRegProfilesTokens.Location = New System.Drawing.Point(0, 0)
        Me.grdBLRegProfilesTokens.MainView = Me.BLRegProfilesTokensGridView
        Me.grdBLRegProfilesTokens.Name = "grdBLRegProfilesTokens"
        Me.grdBLRegProfilesTokens.Size = New System.Drawing.Size(493, 245)
        Me.grdBLRegProfilesTokens.TabIndex = 1
        Me.grdBLRegProfilesTokens.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLRegProfilesTokensGridView})
        '
        'BLRegProfilesTokensGridView
        '
        Me.BLRegProfilesTokensGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfk_rg_id, Me.colrgt_id, Me.colrgt_devicetype, Me.colrgt_devicetoken, Me.colrgt_Blocked})
        Me.BLRegProfilesTokensGridView.GridControl = Me.grdBLRegProfilesTokens
        Me.BLRegProfilesTokensGridView.Name = "BLRegProfilesTokensGridView"
        '
        'colfk_rg_id
        '
        Me.colfk_rg_id.Caption = "Profile ID"
        Me.colfk_rg_id.FieldName = "fk_rg_id"
        Me.colfk_rg_id.Name = "colfk_rg_id"
        Me.colfk_rg_id.Visible = True
        Me.colfk_rg_id.VisibleIndex = 0
        Me.colfk_rg_id.Width = 48
        '
        'colrgt_id
        '
        Me.colrgt_id.Caption = "ID"
        Me.colrgt_id.FieldName = "rgt_id"
        Me.colrgt_id.Name = "colrgt_id"
        Me.colrgt_id.Visible = True
        Me.colrgt_id.VisibleIndex = 1
        Me.colrgt_id.Width = 34
        '
        'colrgt_devicetype
        '
        Me.colrgt_devicetype.Caption = "Device Type"
        Me.colrgt_devicetype.FieldName = "rgt_devicetype"
        Me.colrgt_devicetype.Name = "colrgt_devicetype"
        Me.colrgt_devicetype.Visible = True
        Me.colrgt_devicetype.VisibleIndex = 2
        Me.colrgt_devicetype.Width = 86
        '
        'colrgt_devicetoken
        '
        Me.colrgt_devicetoken.Caption = "Device Token"
        Me.colrgt_devicetoken.FieldName = "rgt_devicetoken"
        Me.colrgt_devicetoken.Name = "colrgt_devicetoken"
        Me.colrgt_devicetoken.Visible = True
        Me.colrgt_devicetoken.VisibleIndex = 3
        Me.colrgt_devicetoken.Width = 229
        '
        'colrgt_Blocked
        '
        Me.colrgt_Blocked.Caption = "Blocked"
        Me.colrgt_Blocked.FieldName = "rgt_Blocked"
        Me.colrgt_Blocked.Name = "colrgt_Blocked"
        Me.colrgt_Blocked.Visible = True
        Me.colrgt_Blocked.VisibleIndex = 4
        Me.colrgt_Blocked.Width = 78
        '
        'txtActivate
        '
        Me.txtActivate.Location = New System.Drawing.Point(319, 5)
        Me.txtActivate.Name = "txtActivate"
        Me.txtActivate.Size = New System.Drawing.Size(45, 20)
        Me.txtActivate.TabIndex = 2
        '
        'frmProfileTokens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 245)
        Me.Controls.Add(Me.grdBLRegProfilesTokens)
        Me.Controls.Add(Me.txtActivate)
        Me.KeyPreview = True
        Me.Name = "frmProfileTokens"
        Me.Text = "Profile Devices"
        CType(Me.BLRegProfilesTokensBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBLRegProfilesTokens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLRegProfilesTokensGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActivate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLRegProfilesTokensBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grdBLRegProfilesTokens As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLRegProfilesTokensGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfk_rg_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrgt_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrgt_devicetype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrgt_devicetoken As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colrgt_Blocked As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtActivate As DevExpress.XtraEditors.TextEdit
End Class
