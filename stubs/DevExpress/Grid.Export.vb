' Part of the stand-in for the DevExpress WinForms printing exports (a link's ExportToXls, ExportToXlsx,
' ExportToPdf, ExportToHtml, ExportToMht, ExportToRtf, ExportToText of grids, pivot grids and charts):
' a table of captions and cell texts written plainly in each format (SpreadsheetML for .xls, a
' minimal Office Open XML workbook for .xlsx, a text-only PDF, HTML, MHT, an RTF table, tab-separated
' text).

Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports System.Xml.Linq

Namespace Global.DevExpress.XtraGrid

    ''' <summary>Captions and rows of texts to export, with an optional title above the table.</summary>
    Friend Class ExportTable
        Public Headers As New List(Of String)
        Public Rows As New List(Of String())
        Public Title As String = ""

        ''' <summary>Appends another table below this one (its captions as a row).</summary>
        Public Sub Append(other As ExportTable)
            If Headers.Count = 0 AndAlso Rows.Count = 0 Then
                Headers.AddRange(other.Headers)
            Else
                Rows.Add(New String() {})
                If other.Title <> "" Then Rows.Add(New String() {other.Title})
                If other.Headers.Count > 0 Then Rows.Add(other.Headers.ToArray())
            End If
            Rows.AddRange(other.Rows)
        End Sub

        Private Iterator Function AllRows() As IEnumerable(Of String())
            If Title <> "" Then Yield New String() {Title}
            If Headers.Count > 0 Then Yield Headers.ToArray()
            For Each r In Rows
                Yield r
            Next
        End Function

        Public Sub WriteText(path As String)
            Using w As New StreamWriter(path, False, New UTF8Encoding(True))
                For Each r In AllRows()
                    w.WriteLine(String.Join(vbTab, r.Select(Function(c) c.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))))
                Next
            End Using
        End Sub

        Private Function HtmlDocument(title As String) As String
            Dim sb As New StringBuilder
            sb.Append("<!DOCTYPE html><html><head><meta charset=""utf-8""><title>").Append(Net.WebUtility.HtmlEncode(If(title, ""))).Append("</title></head><body>")
            If Me.Title <> "" Then sb.Append("<h3>").Append(Net.WebUtility.HtmlEncode(Me.Title)).Append("</h3>")
            sb.Append("<table border=""1"" cellspacing=""0"" cellpadding=""3"">")
            If Headers.Count > 0 Then
                sb.Append("<tr>")
                For Each h In Headers
                    sb.Append("<th>").Append(Net.WebUtility.HtmlEncode(h)).Append("</th>")
                Next
                sb.Append("</tr>")
            End If
            For Each r In Rows
                sb.Append("<tr>")
                For Each c In r
                    sb.Append("<td>").Append(Net.WebUtility.HtmlEncode(c)).Append("</td>")
                Next
                sb.Append("</tr>")
            Next
            sb.Append("</table></body></html>")
            Return sb.ToString()
        End Function

        Public Sub WriteHtml(path As String, title As String)
            File.WriteAllText(path, HtmlDocument(title), New UTF8Encoding(False))
        End Sub

        Public Sub WriteMht(path As String, title As String)
            Dim boundary = "----=_Part_" & Guid.NewGuid().ToString("N")
            Dim sb As New StringBuilder
            sb.Append("MIME-Version: 1.0" & vbCrLf)
            sb.Append("Content-Type: multipart/related; boundary=""" & boundary & """; type=""text/html""" & vbCrLf & vbCrLf)
            sb.Append("--" & boundary & vbCrLf)
            sb.Append("Content-Type: text/html; charset=""utf-8""" & vbCrLf)
            sb.Append("Content-Transfer-Encoding: base64" & vbCrLf)
            sb.Append("Content-Location: file:///report.htm" & vbCrLf & vbCrLf)
            Dim b64 = Convert.ToBase64String(Encoding.UTF8.GetBytes(HtmlDocument(title)))
            For i = 0 To b64.Length - 1 Step 76
                sb.Append(b64.Substring(i, Math.Min(76, b64.Length - i)) & vbCrLf)
            Next
            sb.Append("--" & boundary & "--" & vbCrLf)
            File.WriteAllText(path, sb.ToString(), Encoding.ASCII)
        End Sub

        Private Shared Function RtfText(s As String) As String
            Dim sb As New StringBuilder
            For Each ch In s
                Select Case ch
                    Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(ch)
                    Case ControlChars.Cr
                    Case ControlChars.Lf : sb.Append("\line ")
                    Case Else
                        If AscW(ch) < 128 Then sb.Append(ch) Else sb.Append("\u").Append(CShort(AscW(ch))).Append("?")
                End Select
            Next
            Return sb.ToString()
        End Function

        Public Sub WriteRtf(path As String)
            Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\fs18" & vbCrLf)
            Dim cols = Math.Max(1, Math.Max(Headers.Count, If(Rows.Count = 0, 0, Rows.Max(Function(r) r.Length))))
            Dim cw = Math.Max(600, 14000 \ cols)
            For Each r In AllRows()
                sb.Append("\trowd\trgaph60")
                For i = 1 To Math.Max(1, r.Length)
                    sb.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx").Append(i * cw)
                Next
                For Each c In If(r.Length = 0, New String() {""}, r)
                    sb.Append("\pard\intbl ").Append(RtfText(c)).Append("\cell")
                Next
                sb.Append("\row" & vbCrLf)
            Next
            sb.Append("}")
            File.WriteAllText(path, sb.ToString(), Encoding.ASCII)
        End Sub

        ''' <summary>An XML spreadsheet (SpreadsheetML), which spreadsheet programs open as .xls.</summary>
        Public Sub WriteXls(path As String)
            ' The library's ExportToXls writes a binary Excel 97–2003 workbook, whereas this
            ' writes the XML spreadsheet form. Neither this file nor the .xlsx below carries the
            ' grid's fonts, colours, column widths or number formats, only the cell texts, some of
            ' them typed as numbers.
            Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim table As New XElement(ss + "Table")
            For Each r In AllRows()
                Dim row As New XElement(ss + "Row")
                For Each c In r
                    row.Add(New XElement(ss + "Cell", New XElement(ss + "Data", New XAttribute(ss + "Type", CellType(c)), c)))
                Next
                table.Add(row)
            Next
            Dim doc As New XDocument(New XProcessingInstruction("mso-application", "progid=""Excel.Sheet"""),
                New XElement(ss + "Workbook", New XAttribute(XNamespace.Xmlns + "ss", ss.NamespaceName),
                    New XElement(ss + "Worksheet", New XAttribute(ss + "Name", "Sheet1"), table)))
            doc.Save(path)
        End Sub

        Private Shared Function CellType(c As String) As String
            Dim d As Decimal
            ' A cell counts as a number only when its display text parses under invariant-culture
            ' number rules: "1,234.50" gives 1234.50, while "1.234,50", "12 %" or a currency sign
            ' leaves it a string. The library types exported cells from the column values rather
            ' than from their texts, so formatted or culture-specific columns can come out
            ' differently.
            If c <> "" AndAlso Decimal.TryParse(c, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, d) Then Return "Number"
            Return "String"
        End Function

        Private Shared Function ColumnName(i As Integer) As String
            Dim s = ""
            i += 1
            While i > 0
                Dim m = (i - 1) Mod 26
                s = ChrW(65 + m) & s
                i = (i - 1) \ 26
            End While
            Return s
        End Function

        ''' <summary>A one-sheet Office Open XML workbook with inline strings and numbers.</summary>
        Public Sub WriteXlsx(path As String)
            Dim m As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
            Dim data As New XElement(m + "sheetData")
            Dim ri = 1
            For Each r In AllRows()
                Dim row As New XElement(m + "row", New XAttribute("r", ri))
                For ci = 0 To r.Length - 1
                    Dim refName = ColumnName(ci) & ri
                    If CellType(r(ci)) = "Number" Then
                        row.Add(New XElement(m + "c", New XAttribute("r", refName), New XElement(m + "v", r(ci))))
                    Else
                        row.Add(New XElement(m + "c", New XAttribute("r", refName), New XAttribute("t", "inlineStr"),
                            New XElement(m + "is", New XElement(m + "t", New XAttribute(XNamespace.Xml + "space", "preserve"), r(ci)))))
                    End If
                Next
                data.Add(row)
                ri += 1
            Next
            If File.Exists(path) Then File.Delete(path)
            Using zip = ZipFile.Open(path, ZipArchiveMode.Create)
                AddEntry(zip, "[Content_Types].xml", "<?xml version=""1.0"" encoding=""UTF-8""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>")
                AddEntry(zip, "_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
                AddEntry(zip, "xl/workbook.xml", "<?xml version=""1.0"" encoding=""UTF-8""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
                AddEntry(zip, "xl/_rels/workbook.xml.rels", "<?xml version=""1.0"" encoding=""UTF-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")
                AddEntry(zip, "xl/worksheets/sheet1.xml", "<?xml version=""1.0"" encoding=""UTF-8""?>" & New XElement(m + "worksheet", data).ToString(SaveOptions.DisableFormatting))
            End Using
        End Sub

        Private Shared Sub AddEntry(zip As ZipArchive, name As String, text As String)
            Using w As New StreamWriter(zip.CreateEntry(name).Open(), New UTF8Encoding(False))
                w.Write(text)
            End Using
        End Sub

        ''' <summary>A text-only PDF (landscape A4, Helvetica 8pt): the title, then the rows in
        ''' columns of equal width, over as many pages as needed.</summary>
        Public Sub WritePdf(path As String, title As String)
            Const pageW As Integer = 842, pageH As Integer = 595, margin As Integer = 30, lineH As Integer = 11
            Dim all = AllRows().ToList()
            Dim cols = Math.Max(1, all.Select(Function(r) r.Length).DefaultIfEmpty(1).Max())
            Dim colW = (pageW - 2 * margin) / cols
            Dim maxChars = Math.Max(3, CInt(colW / 4.4))
            Dim linesPerPage = (pageH - 2 * margin) \ lineH
            Dim pages As New List(Of String)
            Dim content As New StringBuilder
            Dim lineNo = 0
            Dim header = If(Not String.IsNullOrEmpty(title), title, "")
            For Each r In all
                If lineNo = 0 Then
                    content.Clear()
                    content.Append("BT /F1 8 Tf ")
                End If
                Dim y = pageH - margin - (lineNo + 1) * lineH
                For ci = 0 To r.Length - 1
                    Dim t = r(ci)
                    ' A row of one text (a title, a filter line) spans the page width.
                    Dim fits = If(r.Length = 1, CInt((pageW - 2 * margin) / 4.4), maxChars)
                    If t.Length > fits Then t = t.Substring(0, fits - 1) & "~"
                    content.Append("1 0 0 1 ").Append(CInt(margin + ci * colW)).Append(" ").Append(y).Append(" Tm (").Append(PdfText(t)).Append(") Tj ")
                Next
                lineNo += 1
                If lineNo >= linesPerPage Then
                    content.Append("ET")
                    pages.Add(content.ToString())
                    lineNo = 0
                End If
            Next
            If lineNo > 0 OrElse pages.Count = 0 Then
                If lineNo = 0 Then content.Append("BT /F1 8 Tf ")
                content.Append("ET")
                pages.Add(content.ToString())
            End If
            Dim objs As New List(Of String)
            objs.Add("<< /Type /Catalog /Pages 2 0 R >>")
            Dim kids = String.Join(" ", Enumerable.Range(0, pages.Count).Select(Function(i) (4 + 2 * i) & " 0 R"))
            objs.Add("<< /Type /Pages /Kids [" & kids & "] /Count " & pages.Count & " >>")
            objs.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            For i = 0 To pages.Count - 1
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & pageW & " " & pageH & "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * i) & " 0 R >>")
                Dim bytes = Encoding.GetEncoding(1252).GetByteCount(pages(i))
                objs.Add("<< /Length " & bytes & " >>" & vbLf & "stream" & vbLf & pages(i) & vbLf & "endstream")
            Next
            Dim enc = Encoding.GetEncoding(1252)
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                Dim offsets As New List(Of Long)
                Dim write = Sub(s As String)
                                Dim b = enc.GetBytes(s)
                                fs.Write(b, 0, b.Length)
                            End Sub
                write("%PDF-1.4" & vbLf)
                For i = 0 To objs.Count - 1
                    offsets.Add(fs.Position)
                    write((i + 1) & " 0 obj" & vbLf & objs(i) & vbLf & "endobj" & vbLf)
                Next
                Dim xref = fs.Position
                write("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    write(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                write("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            End Using
        End Sub

        ''' <summary>
        ''' Characters above U+00FF become "?", and the page uses the standard Helvetica font
        ''' without embedding it, so text outside Latin-1 is lost. The library's PDF export embeds
        ''' the fonts it draws with and keeps such text, along with the grid's lines and colours.
        ''' </summary>
        Private Shared Function PdfText(s As String) As String
            Dim sb As New StringBuilder
            For Each ch In s
                Select Case ch
                    Case "("c, ")"c, "\"c : sb.Append("\"c).Append(ch)
                    Case ControlChars.Cr, ControlChars.Lf, ControlChars.Tab : sb.Append(" "c)
                    Case Else
                        If AscW(ch) < 256 Then sb.Append(ch) Else sb.Append("?"c)
                End Select
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
