<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmrptSalesmanLocation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmrptSalesmanLocation))
        Me.UcReportSalemanLocation = New SD.ucReportFilter()
        Me.SuspendLayout()
        '
        'UcReportSalemanLocation
        '
        Me.UcReportSalemanLocation.AllowBrowsing = False
        Me.UcReportSalemanLocation.AppSettings = Nothing
        Me.UcReportSalemanLocation.BLSendMailContacts = Nothing
        Me.UcReportSalemanLocation.CurrentDate = New Date(2015, 10, 23, 14, 29, 38, 409)
        Me.UcReportSalemanLocation.DataRow = Nothing
        Me.UcReportSalemanLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcReportSalemanLocation.DT = Nothing
        Me.UcReportSalemanLocation.FromDate = New Date(2015, 1, 1, 0, 0, 0, 0)
        Me.UcReportSalemanLocation.gridlayout = 0
        Me.UcReportSalemanLocation.IsCustomReport = False
        Me.UcReportSalemanLocation.IsLoadingReportTemplate = False
        Me.UcReportSalemanLocation.ListOfControls = CType(resources.GetObject("UcReportSalemanLocation.ListOfControls"), System.Collections.Generic.Dictionary(Of String, SD.SDReportUserControl))
        Me.UcReportSalemanLocation.Location = New System.Drawing.Point(0, 0)
        Me.UcReportSalemanLocation.MenuId = CType(0, Long)
        Me.UcReportSalemanLocation.Name = "UcReportSalemanLocation"
        Me.UcReportSalemanLocation.SdSendMail = Nothing
        Me.UcReportSalemanLocation.SelectedKey = Nothing
        Me.UcReportSalemanLocation.Size = New System.Drawing.Size(767, 507)
        Me.UcReportSalemanLocation.TabIndex = 0
        Me.UcReportSalemanLocation.TillDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'frmrptSalesmanLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 507)
        Me.Controls.Add(Me.UcReportSalemanLocation)
        Me.Name = "frmrptSalesmanLocation"
        Me.Text = "Salesman CheckIn"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcReportSalemanLocation As SD.ucReportFilter
End Class
