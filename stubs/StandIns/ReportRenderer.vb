' Stand-in for the report engine behind SD.ReportManip (the maker's reports are Crystal-style .rpt
' layouts, whose renderer can't be had here). It renders plainly whatever SD hands it: the report's
' title, layout file name, formulas and data rows. Preview shows them in a window; print writes the
' same text to a file under the system's temp folder and returns where.
Imports System.IO
Imports System.Text

Namespace ReportRenderer

    Public Class ReportDocument

#Region "Declarations"
        Private pTitle As String = ""
        Private pReportPath As String = ""
        Private pFormulas As New List(Of KeyValuePair(Of String, String))
        Private pData As DataTable
#End Region

#Region "Properties"
        Public Property Title() As String
            Get
                Return pTitle
            End Get
            Set(ByVal value As String)
                pTitle = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' The path is only kept and echoed as a "Layout:" line by ToText and the preview; no
        ''' layout file is ever opened or even checked to exist, whereas the report engine lays the
        ''' report out from that file.
        ''' </summary>
        Public Property ReportPath() As String
            Get
                Return pReportPath
            End Get
            Set(ByVal value As String)
                pReportPath = If(value, "")
            End Set
        End Property

        Public ReadOnly Property Formulas() As List(Of KeyValuePair(Of String, String))
            Get
                Return pFormulas
            End Get
        End Property

        Public Property Data() As DataTable
            Get
                Return pData
            End Get
            Set(ByVal value As DataTable)
                pData = value
            End Set
        End Property
#End Region

#Region "Render"
        ''' <summary>
        ''' Sets a formula; a formula set twice keeps its first place and takes the new value.
        ''' </summary>
        Public Sub SetFormula(ByVal Name As String, ByVal Value As String)
            For i As Integer = 0 To pFormulas.Count - 1
                If String.Equals(pFormulas(i).Key, Name, StringComparison.OrdinalIgnoreCase) Then
                    pFormulas(i) = New KeyValuePair(Of String, String)(Name, Value)
                    Return
                End If
            Next
            pFormulas.Add(New KeyValuePair(Of String, String)(Name, Value))
        End Sub

        ''' <summary>
        ''' The report as text: title, layout, formulas, then the rows in aligned columns.
        ''' </summary>
        Public Function ToText() As String
            Dim sb As New StringBuilder
            sb.AppendLine(pTitle)
            sb.AppendLine(New String("="c, Math.Max(pTitle.Length, 10)))
            If pReportPath <> "" Then sb.AppendLine("Layout: " & pReportPath)
            For Each f As KeyValuePair(Of String, String) In pFormulas
                sb.AppendLine(f.Key & ": " & f.Value)
            Next
            sb.AppendLine()
            If pData Is Nothing OrElse pData.Columns.Count = 0 Then
                sb.AppendLine("(no data)")
                Return sb.ToString
            End If

            Dim widths(pData.Columns.Count - 1) As Integer
            For c As Integer = 0 To pData.Columns.Count - 1
                widths(c) = pData.Columns(c).ColumnName.Length
                For Each r As DataRow In pData.Rows
                    widths(c) = Math.Max(widths(c), CellText(r(c)).Length)
                Next
            Next
            For c As Integer = 0 To pData.Columns.Count - 1
                sb.Append(pData.Columns(c).ColumnName.PadRight(widths(c) + 2))
            Next
            sb.AppendLine()
            For c As Integer = 0 To pData.Columns.Count - 1
                sb.Append(New String("-"c, widths(c)).PadRight(widths(c) + 2))
            Next
            sb.AppendLine()
            For Each r As DataRow In pData.Rows
                For c As Integer = 0 To pData.Columns.Count - 1
                    sb.Append(CellText(r(c)).PadRight(widths(c) + 2))
                Next
                sb.AppendLine()
            Next
            sb.AppendLine()
            sb.AppendLine(pData.Rows.Count & " row(s)")
            Return sb.ToString
        End Function

        ''' <summary>
        ''' Writes the report text to a new file in the temp folder and returns its path.
        ''' </summary>
        Public Function PrintToFile() As String
            Dim vName As String = pTitle
            For Each ch As Char In Path.GetInvalidFileNameChars()
                vName = vName.Replace(ch, "_"c)
            Next
            If vName.Trim = "" Then vName = "Report"
            Dim vPath As String = Path.Combine(Path.GetTempPath(), vName.Replace(" "c, "_"c) & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".txt")
            File.WriteAllText(vPath, ToText(), Encoding.UTF8)
            Return vPath
        End Function

        ''' <summary>
        ''' Opens the preview window (not modal) and returns it.
        ''' </summary>
        Public Function ShowPreview(ByVal Owner As Form) As Form
            Dim frm As New ReportPreviewForm(Me)
            If Owner IsNot Nothing AndAlso Not Owner.IsDisposed Then
                frm.Show(Owner)
            Else
                frm.Show()
            End If
            Return frm
        End Function

        Private Shared Function CellText(ByVal Value As Object) As String
            If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
            Return Convert.ToString(Value).Replace(vbCrLf, " ").Replace(vbLf, " ")
        End Function
#End Region

    End Class

    ''' <summary>
    ''' The preview window: title, formulas and the data rows, with a Print button that writes the
    ''' report to its text file.
    ''' </summary>
    Public Class ReportPreviewForm
        Inherits Form

        Private pDocument As ReportDocument
        Private lblTitle As New Label
        Private txtFormulas As New TextBox
        Private grdData As New DataGridView
        Private btnPrint As New Button
        Private btnClose As New Button

        Public Sub New(ByVal Document As ReportDocument)
            pDocument = Document
            Me.Text = "Preview - " & Document.Title
            Me.Size = New Size(900, 600)
            Me.StartPosition = FormStartPosition.CenterScreen

            lblTitle.Name = "lblTitle"
            lblTitle.Text = Document.Title
            lblTitle.Font = New Font(Me.Font.FontFamily, 14, FontStyle.Bold)
            lblTitle.Dock = DockStyle.Top
            lblTitle.Height = 34

            txtFormulas.Name = "txtFormulas"
            txtFormulas.Multiline = True
            txtFormulas.ReadOnly = True
            txtFormulas.ScrollBars = ScrollBars.Vertical
            txtFormulas.Dock = DockStyle.Top
            txtFormulas.Height = 110
            Dim lines As New List(Of String)
            If Document.ReportPath <> "" Then lines.Add("Layout: " & Document.ReportPath)
            For Each f As KeyValuePair(Of String, String) In Document.Formulas
                lines.Add(f.Key & ": " & f.Value)
            Next
            txtFormulas.Text = String.Join(vbCrLf, lines.ToArray)

            grdData.Name = "grdData"
            grdData.Dock = DockStyle.Fill
            grdData.ReadOnly = True
            grdData.AllowUserToAddRows = False
            grdData.AllowUserToDeleteRows = False
            grdData.DataSource = Document.Data

            Dim pnlButtons As New FlowLayoutPanel
            pnlButtons.Dock = DockStyle.Bottom
            pnlButtons.FlowDirection = FlowDirection.RightToLeft
            pnlButtons.Height = 36
            btnClose.Name = "btnClose"
            btnClose.Text = "Close"
            btnPrint.Name = "btnPrint"
            btnPrint.Text = "Print"
            pnlButtons.Controls.Add(btnClose)
            pnlButtons.Controls.Add(btnPrint)
            AddHandler btnClose.Click, Sub() Me.Close()
            AddHandler btnPrint.Click, AddressOf btnPrint_Click

            Me.Controls.Add(grdData)
            Me.Controls.Add(txtFormulas)
            Me.Controls.Add(lblTitle)
            Me.Controls.Add(pnlButtons)
        End Sub

        Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim vPath As String = pDocument.PrintToFile()
            MessageBox.Show(Me, "The report was printed to " & vPath, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Class

End Namespace
