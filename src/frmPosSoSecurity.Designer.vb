<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPosSoSecurity
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim FormSecurityCustom1 As SD.FormSecurityCustom = New SD.FormSecurityCustom()
        Me.BLSecSOPosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SdValidator1 = New SD.SDValidator(Me.components)
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.SdNavigatorBar1 = New SD.SDNavigatorBar()
        Me.SdStatus1 = New SD.SDStatus()
        Me.BLSecSOPosGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colfk_cmp_seq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfk_ps_code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsp_active = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BLSecSOPosGridControl = New DevExpress.XtraGrid.GridControl()
        CType(Me.BLSecSOPosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLSecSOPosGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLSecSOPosGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLSecSOPosBindingSource
        '
        Me.BLSecSOPosBindingSource.DataSource = GetType(MobileAdmin.BLSecSOPos)
        '
        'SdValidator1
        '
        Me.SdValidator1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        Me.DxErrorProvider1.DataSource = Me.BLSecSOPosBindingSource
        '
        'SdNavigatorBar1
        '
        Me.SdNavigatorBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SdNavigatorBar1.Location = New System.Drawing.Point(0, 0)
        FormSecurityCustom1.AllowAdd = False
        FormSecurityCustom1.AllowDelete = False
        FormSecurityCustom1.AllowEdit = False
        FormSecurityCustom1.AllowPrint = False
        FormSecurityCustom1.AllowView = False
        FormSecurityCustom1.MenuName = Nothing
        Me.SdNavigatorBar1.MenuSecurity = FormSecurityCustom1
        Me.SdNavigatorBar1.Name = "SdNavigatorBar1"
        Me.SdNavigatorBar1.Size = New System.Drawing.Size(621, 26)
        Me.SdNavigatorBar1.TabIndex = 2
        '
        'SdStatus1
        '
        Me.SdStatus1.CreatedBy = "1"
        Me.SdStatus1.CreatedDate = New Date(2014, 6, 27, 13, 33, 51, 0)
        Me.SdStatus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdStatus1.ErrorList = ""
        Me.SdStatus1.HideStatus = False
        Me.SdStatus1.Location = New System.Drawing.Point(0, 419)
        Me.SdStatus1.ModifiedBy = "1"
        Me.SdStatus1.ModifiedDate = New Date(2014, 6, 27, 13, 33, 51, 0)
        Me.SdStatus1.Name = "SdStatus1"
        Me.SdStatus1.Size = New System.Drawing.Size(621, 27)
        Me.SdStatus1.TabIndex = 7
        '
        'BLSecSOPosGridView
        '
        Me.BLSecSOPosGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colfk_cmp_seq, Me.colfk_ps_code, Me.colsp_active})
        Me.BLSecSOPosGridView.GridControl = Me.BLSecSOPosGridControl
        Me.BLSecSOPosGridView.Name = "BLSecSOPosGridView"
        Me.BLSecSOPosGridView.OptionsView.ColumnAutoWidth = False
        '
        'colfk_cmp_seq
        '
        Me.colfk_cmp_seq.FieldName = "fk_cmp_seq"
        Me.colfk_cmp_seq.Name = "colfk_cmp_seq"
        Me.colfk_cmp_seq.OptionsColumn.ReadOnly = True
        '
        'colfk_ps_code
        '
        Me.colfk_ps_code.Caption = "POS"
        Me.colfk_ps_code.FieldName = "fk_ps_code"
        Me.colfk_ps_code.Name = "colfk_ps_code"
        Me.colfk_ps_code.OptionsColumn.AllowEdit = False
        Me.colfk_ps_code.OptionsColumn.ReadOnly = True
        Me.colfk_ps_code.Visible = True
        Me.colfk_ps_code.VisibleIndex = 0
        Me.colfk_ps_code.Width = 85
        '
        'colsp_active
        '
        Me.colsp_active.Caption = "Active"
        Me.colsp_active.FieldName = "sp_active"
        Me.colsp_active.Name = "colsp_active"
        Me.colsp_active.OptionsColumn.ReadOnly = True
        Me.colsp_active.Visible = True
        Me.colsp_active.VisibleIndex = 1
        Me.colsp_active.Width = 77
        '
        'BLSecSOPosGridControl
        '
        Me.BLSecSOPosGridControl.DataSource = Me.BLSecSOPosBindingSource
        Me.BLSecSOPosGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLSecSOPosGridControl.Location = New System.Drawing.Point(0, 26)
        Me.BLSecSOPosGridControl.MainView = Me.BLSecSOPosGridView
        Me.BLSecSOPosGridControl.Name = "BLSecSOPosGridControl"
        Me.BLSecSOPosGridControl.Size = New System.Drawing.Size(621, 393)
        Me.BLSecSOPosGridControl.TabIndex = 7
        Me.BLSecSOPosGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BLSecSOPosGridView})
        '
        'frmPosSoSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 446)
        Me.Controls.Add(Me.BLSecSOPosGridControl)
        Me.Controls.Add(Me.SdStatus1)
        Me.Controls.Add(Me.SdNavigatorBar1)
        Me.Name = "frmPosSoSecurity"
        Me.Text = "Pos Sales Order Security"
        CType(Me.BLSecSOPosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SdValidator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLSecSOPosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLSecSOPosGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLSecSOPosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SdValidator1 As SD.SDValidator
    Friend WithEvents SdNavigatorBar1 As SD.SDNavigatorBar
    Friend WithEvents SdStatus1 As SD.SDStatus
    Friend WithEvents BLSecSOPosGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BLSecSOPosGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colfk_cmp_seq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfk_ps_code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsp_active As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
