<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewsEventsList
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grdNewsEvents = New DevExpress.XtraGrid.GridControl()
        Me.NewsEventsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.grvNewsEvents = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdSubNewsEvents = New DevExpress.XtraGrid.GridControl()
        Me.SubNewsEventsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.grvSubNewsEvents = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.colTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubTillDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubOrd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdNewsEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsEventsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvNewsEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSubNewsEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubNewsEventsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvSubNewsEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdNewsEvents
        '
        Me.grdNewsEvents.DataSource = Me.NewsEventsBindingSource
        Me.grdNewsEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdNewsEvents.Location = New System.Drawing.Point(0, 0)
        Me.grdNewsEvents.MainView = Me.grvNewsEvents
        Me.grdNewsEvents.Name = "grdNewsEvents"
        Me.grdNewsEvents.Size = New System.Drawing.Size(884, 280)
        Me.grdNewsEvents.TabIndex = 0
        Me.grdNewsEvents.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvNewsEvents})
        '
        'grvNewsEvents
        '
        Me.grvNewsEvents.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTitle, Me.colDate, Me.colStatus, Me.colOrd, Me.colDescription})
        Me.grvNewsEvents.GridControl = Me.grdNewsEvents
        Me.grvNewsEvents.Name = "grvNewsEvents"
        Me.grvNewsEvents.OptionsBehavior.Editable = False
        Me.grvNewsEvents.OptionsView.ShowGroupPanel = False
        '
        'colTitle
        '
        Me.colTitle.Caption = "Title"
        Me.colTitle.FieldName = "Name"
        Me.colTitle.Name = "colTitle"
        Me.colTitle.OptionsColumn.AllowEdit = False
        Me.colTitle.Visible = True
        Me.colTitle.VisibleIndex = 0
        Me.colTitle.Width = 260
        '
        'colDate
        '
        Me.colDate.Caption = "Date"
        Me.colDate.FieldName = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.OptionsColumn.AllowEdit = False
        Me.colDate.Visible = True
        Me.colDate.VisibleIndex = 1
        Me.colDate.Width = 90
        '
        'colStatus
        '
        Me.colStatus.Caption = "Active"
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 2
        Me.colStatus.Width = 60
        '
        'colOrd
        '
        Me.colOrd.Caption = "Order"
        Me.colOrd.FieldName = "Ord"
        Me.colOrd.Name = "colOrd"
        Me.colOrd.OptionsColumn.AllowEdit = False
        Me.colOrd.Visible = True
        Me.colOrd.VisibleIndex = 3
        Me.colOrd.Width = 60
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 4
        Me.colDescription.Width = 360
        '
        'grdSubNewsEvents
        '
        Me.grdSubNewsEvents.DataSource = Me.SubNewsEventsBindingSource
        Me.grdSubNewsEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSubNewsEvents.Location = New System.Drawing.Point(0, 0)
        Me.grdSubNewsEvents.MainView = Me.grvSubNewsEvents
        Me.grdSubNewsEvents.Name = "grdSubNewsEvents"
        Me.grdSubNewsEvents.Size = New System.Drawing.Size(884, 215)
        Me.grdSubNewsEvents.TabIndex = 1
        Me.grdSubNewsEvents.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvSubNewsEvents})
        '
        'grvSubNewsEvents
        '
        Me.grvSubNewsEvents.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSubTitle, Me.colSubDate, Me.colSubTillDate, Me.colSubStatus, Me.colSubOrd, Me.colSubDescription})
        Me.grvSubNewsEvents.GridControl = Me.grdSubNewsEvents
        Me.grvSubNewsEvents.Name = "grvSubNewsEvents"
        Me.grvSubNewsEvents.OptionsBehavior.Editable = False
        Me.grvSubNewsEvents.OptionsView.ShowGroupPanel = False
        '
        'colSubTitle
        '
        Me.colSubTitle.Caption = "Title"
        Me.colSubTitle.FieldName = "Name"
        Me.colSubTitle.Name = "colSubTitle"
        Me.colSubTitle.OptionsColumn.AllowEdit = False
        Me.colSubTitle.Visible = True
        Me.colSubTitle.VisibleIndex = 0
        Me.colSubTitle.Width = 260
        '
        'colSubDate
        '
        Me.colSubDate.Caption = "Date"
        Me.colSubDate.FieldName = "Date"
        Me.colSubDate.Name = "colSubDate"
        Me.colSubDate.OptionsColumn.AllowEdit = False
        Me.colSubDate.Visible = True
        Me.colSubDate.VisibleIndex = 1
        Me.colSubDate.Width = 90
        '
        'colSubTillDate
        '
        Me.colSubTillDate.Caption = "Till Date"
        Me.colSubTillDate.FieldName = "TillDate"
        Me.colSubTillDate.Name = "colSubTillDate"
        Me.colSubTillDate.OptionsColumn.AllowEdit = False
        Me.colSubTillDate.Visible = True
        Me.colSubTillDate.VisibleIndex = 2
        Me.colSubTillDate.Width = 90
        '
        'colSubStatus
        '
        Me.colSubStatus.Caption = "Active"
        Me.colSubStatus.FieldName = "Status"
        Me.colSubStatus.Name = "colSubStatus"
        Me.colSubStatus.OptionsColumn.AllowEdit = False
        Me.colSubStatus.Visible = True
        Me.colSubStatus.VisibleIndex = 3
        Me.colSubStatus.Width = 60
        '
        'colSubOrd
        '
        Me.colSubOrd.Caption = "Order"
        Me.colSubOrd.FieldName = "Ord"
        Me.colSubOrd.Name = "colSubOrd"
        Me.colSubOrd.OptionsColumn.AllowEdit = False
        Me.colSubOrd.Visible = True
        Me.colSubOrd.VisibleIndex = 4
        Me.colSubOrd.Width = 60
        '
        'colSubDescription
        '
        Me.colSubDescription.Caption = "Description"
        Me.colSubDescription.FieldName = "Description"
        Me.colSubDescription.Name = "colSubDescription"
        Me.colSubDescription.OptionsColumn.AllowEdit = False
        Me.colSubDescription.Visible = True
        Me.colSubDescription.VisibleIndex = 5
        Me.colSubDescription.Width = 300
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdNewsEvents)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdSubNewsEvents)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(884, 500)
        Me.SplitContainerControl1.SplitterPosition = 280
        Me.SplitContainerControl1.TabIndex = 0
        '
        'frmNewsEventsList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 500)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "frmNewsEventsList"
        Me.Text = "News / Events Overview"
        CType(Me.grdNewsEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsEventsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvNewsEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSubNewsEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubNewsEventsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvSubNewsEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdNewsEvents As DevExpress.XtraGrid.GridControl
    Friend WithEvents NewsEventsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grvNewsEvents As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdSubNewsEvents As DevExpress.XtraGrid.GridControl
    Friend WithEvents SubNewsEventsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents grvSubNewsEvents As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubTillDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubOrd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubDescription As DevExpress.XtraGrid.Columns.GridColumn
End Class
