' Handles row details, export and grid behaviour for this form. Double-clicking the inquiry grid
' reads the focused row and uses its Type column to fill and open one of three detail dialogs.
' Each export button asks for a file name and passes a format code to PrepareExport. PrepareExport
' builds a composite print link from a title, the active filters and either the grid alone or the
' pivot grid plus chart, depending on which split panel is collapsed. Ending a grouping rebuilds
' the group summaries, with decimal places taken from the currency settings. Module loading is
' forwarded to the main form.
Partial Public Class frmRptUploadedImages
    Inherits System.Windows.Forms.Form
    Implements SD.IFormManagement


#Region "DETAILS"

    ''' <summary>
    ''' Copies columns from the focused row into the matching dialog's properties and shows the
    ''' dialog modally. Type 0 opens the sales note dialog and Type 1 the return dialog; every other
    ''' Type value falls to the signature dialog, which also receives Type. Each branch reads a
    ''' different set of column names, so the row source must supply those columns for that kind of
    ''' row, or Item throws.
    ''' </summary>
    Private Sub OpenDetails()
        ' With no focused row, for example an empty grid or a group row, there is nothing to open.
        If grvInquiry.GetFocusedDataRow Is Nothing Then
            Return
        End If
        If grvInquiry.GetFocusedDataRow.Item("Type") = 0 Then 'Sales Note
            Dim _frmSalesNote As New frmSalesNotesDetails
            _frmSalesNote.CompanySeq = grvInquiry.GetFocusedDataRow.Item("cmp_seq")
            _frmSalesNote.Company = grvInquiry.GetFocusedDataRow.Item("Company")
            _frmSalesNote.ID = grvInquiry.GetFocusedDataRow.Item("Id")
            _frmSalesNote.User = grvInquiry.GetFocusedDataRow.Item("User")
            _frmSalesNote.Customer = grvInquiry.GetFocusedDataRow.Item("Customer Name")
            _frmSalesNote.CustomerId = grvInquiry.GetFocusedDataRow.Item("Aux Id")
            _frmSalesNote.dtDate = grvInquiry.GetFocusedDataRow.Item("Date")
            _frmSalesNote.dtActionDate = grvInquiry.GetFocusedDataRow.Item("Action Date")
            _frmSalesNote.Title = grvInquiry.GetFocusedDataRow.Item("Title")
            _frmSalesNote.Type = grvInquiry.GetFocusedDataRow.Item("Action Type")
            _frmSalesNote.TimeSpent = grvInquiry.GetFocusedDataRow.Item("Time Spent")
            _frmSalesNote.Remark = grvInquiry.GetFocusedDataRow.Item("Note")
            _frmSalesNote.Contact = grvInquiry.GetFocusedDataRow.Item("Contact Name")
            _frmSalesNote.Attachment = grvInquiry.GetFocusedDataRow.Item("Attachment")
            _frmSalesNote.ShowDialog()
        ElseIf grvInquiry.GetFocusedDataRow.Item("Type") = 1 Then 'Return
            Dim _frmRequestReturn As New frmRequestReturnDetails
            _frmRequestReturn.CompanySeq = grvInquiry.GetFocusedDataRow.Item("cmp_seq")
            _frmRequestReturn.Company = grvInquiry.GetFocusedDataRow.Item("Company")
            _frmRequestReturn.ID = grvInquiry.GetFocusedDataRow.Item("Id")
            _frmRequestReturn.User = grvInquiry.GetFocusedDataRow.Item("User")
            _frmRequestReturn.Customer = grvInquiry.GetFocusedDataRow.Item("Customer Name")
            _frmRequestReturn.CustomerId = grvInquiry.GetFocusedDataRow.Item("Aux Id")
            _frmRequestReturn.dtDate = grvInquiry.GetFocusedDataRow.Item("Date")
            _frmRequestReturn.Currency = grvInquiry.GetFocusedDataRow.Item("Currency")
            _frmRequestReturn.CurrencyDecimal = grvInquiry.GetFocusedDataRow.Item("Currency Dec")
            _frmRequestReturn.Net = grvInquiry.GetFocusedDataRow.Item("Net")
            _frmRequestReturn.NetFL = grvInquiry.GetFocusedDataRow.Item("NetFl")
            _frmRequestReturn.NetSL = grvInquiry.GetFocusedDataRow.Item("NetSl")
            _frmRequestReturn.Remark = grvInquiry.GetFocusedDataRow.Item("Remark")
            _frmRequestReturn.Attachment = grvInquiry.GetFocusedDataRow.Item("Attachment")
            _frmRequestReturn.ShowDialog()
        Else                'Delivery Order Signature
            Dim _frmDO As New frmDeliveryOrderSignature
            _frmDO.Sequence = grvInquiry.GetFocusedDataRow.Item("Sequence")
            _frmDO.Type = grvInquiry.GetFocusedDataRow.Item("Type")
            _frmDO.URL = grvInquiry.GetFocusedDataRow.Item("Signature File Name")
            _frmDO.CmpCode = grvInquiry.GetFocusedDataRow.Item("Company Code")
            _frmDO.CmpName = grvInquiry.GetFocusedDataRow.Item("Company Name")
            _frmDO.CustID = grvInquiry.GetFocusedDataRow.Item("Customer ID")
            _frmDO.CustName = grvInquiry.GetFocusedDataRow.Item("Customer Name")
            _frmDO.DeliveryOrderId = grvInquiry.GetFocusedDataRow.Item("Delivery Order ID")
            _frmDO.Attachment = grvInquiry.GetFocusedDataRow.Item("Attachment")

            _frmDO.ShowDialog()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Forwards to frmMain.LoadForm. The two branches differ only in the literal flag they pass, so
    ''' the effect is the same as passing isDotNet straight through.
    ''' </summary>
    Public Sub LoadForm(ByVal ModulePath As String, _
                               ByVal MenuName As String, _
                               ByVal cmpseq As Integer, _
                               ByVal ScreenTag As String, _
                               ByVal ScreenId As String, _
                               ByVal servername As String, _
                               ByVal databasename As String, _
                               ByVal dsn As String, _
                               Optional ByVal isDotNet As Boolean = False)
        ' A Nothing ScreenTag or ScreenId fails on ToString inside the Try, so it produces the
        ' same generic message as a failure inside frmMain.
        Try
            If isDotNet = True Then
                frmMain.LoadForm(ModulePath, MenuName, cmpseq, ScreenTag.ToString, ScreenId.ToString, servername, databasename, dsn, True)
            Else
                frmMain.LoadForm(ModulePath, MenuName, cmpseq, ScreenTag.ToString, ScreenId.ToString, servername, databasename, dsn, False)
            End If
        Catch ex As Exception
            SD.Util.MyUtil.ShowMessage("Error occured while loading Module", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Add-mode version of LoadForm, with the same forwarding and the same error handling;
    ''' defaultValue1 and defaultValue2 go to frmMain unchanged.
    ''' </summary>
    Public Sub LoadFormAddMode(ByVal ModulePath As String, _
                               ByVal MenuName As String, _
                               ByVal cmpseq As Integer, _
                               ByVal ScreenTag As String, _
                               ByVal defaultValue1 As String, _
                               ByVal DatabaseName As String, _
                               ByVal defaultValue2 As String, _
                               Optional ByVal isDotNet As Boolean = False)
        Try
            If isDotNet = True Then
                frmMain.LoadFormAddMode(ModulePath, MenuName, cmpseq, ScreenTag.ToString, defaultValue1.ToString, DatabaseName, defaultValue2, True)
            Else
                frmMain.LoadFormAddMode(ModulePath, MenuName, cmpseq, ScreenTag.ToString, defaultValue1.ToString, DatabaseName, defaultValue2, False)
            End If
        Catch ex As Exception
            SD.Util.MyUtil.ShowMessage("Error occured while loading Module", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Maps TrxType to a screen id; for example, TrxType 16 gives 2 and TrxType 26 gives 114. Any
    ''' type not listed returns 0.
    ''' </summary>
    Public Function getScreenId() As Integer
        Select Case TrxType
            Case 16
                Return 2
            Case 6
                Return 4
            Case 5
                Return 3
            Case 2
                Return 18
            Case 20
                Return 32
            Case 15
                Return 14
            Case 26
                Return 114
        End Select
        Return 0
    End Function

    Private Sub grvNotes_DoubleClick(sender As Object, e As EventArgs)

    End Sub

#Region "PrepareExport"

    ''' <summary>
    ''' type selects the output format: 0 PDF, 1 HTML, 2 MHT, 3 XLS, 4 XLSX, 5 RTF, 6 text. Any
    ''' other value writes no file, but the finally block still disposes the link.
    ''' </summary>
    Private Sub PrepareExport(ByVal fileName As String, ByVal type As Integer)

        ' The printing system is created inline, so the finally block reads it back from the link
        ' to dispose it.
        Dim newCompositeLink As New DevExpress.XtraPrintingLinks.CompositeLink(New DevExpress.XtraPrinting.PrintingSystem())

        AddHandler newCompositeLink.CreateMarginalHeaderArea, AddressOf composLink_CreateMarginalHeaderArea

        ' Holds the grid or the pivot grid, depending on which view is showing.
        Dim printableComponentMainLink As New DevExpress.XtraPrinting.PrintableComponentLink()

        ' Holds the chart when the pivot view is shown; it stays empty in grid view, and that
        ' decides below whether the chart section is added.
        Dim printableComponentGridLink As New DevExpress.XtraPrinting.PrintableComponentLink()

        Dim linkMainReport As New DevExpress.XtraPrinting.Link()
        AddHandler linkMainReport.CreateDetailArea, AddressOf linkMainReport_CreateDetailArea

        Dim linkGrid1Report As New DevExpress.XtraPrinting.Link()
        AddHandler linkGrid1Report.CreateDetailArea, AddressOf linkGrid1Report_CreateDetailArea

        Dim linkGridFilters As New DevExpress.XtraPrinting.Link()
        AddHandler linkGridFilters.CreateDetailArea, AddressOf linkGridFiltersReport_CreateDetailArea

        Dim linkGrid2Report As New DevExpress.XtraPrinting.Link()
        AddHandler linkGrid2Report.CreateDetailArea, AddressOf linkGrid2Report_CreateDetailArea

        ' A collapsed Panel1 means the pivot grid and chart are showing, so those are exported.
        ' Otherwise only the flat grid is exported.
        If (splitContainer.Panel1Collapsed) Then
            ' Fits the pivot areas to their content so that the export does not keep on-screen
            ' column widths.
            pivotGridControl.BestFitColumnArea()
            pivotGridControl.BestFitRowArea()
            printableComponentMainLink.Component = pivotGridControl
            printableComponentGridLink.Component = ChartControl
        Else
            ' Best-fit widths are kept only because AutoWidth is turned off next; with AutoWidth
            ' on, columns would be squeezed to the page width.
            grvInquiry.BestFitColumns()
            grvInquiry.OptionsPrint.AutoWidth = False
            printableComponentMainLink.Component = grdInquiry
            printableComponentGridLink.Component = Nothing
        End If

        ' The order in which links are added is the order of sections in the output: title,
        ' filters, then the main component.
        newCompositeLink.Links.Add(linkGrid1Report)
        newCompositeLink.Links.Add(linkGridFilters)
        newCompositeLink.Links.Add(printableComponentMainLink)

        ' The chart part is a blank spacer, then a "Chart" caption, then the chart itself, and is
        ' added only in pivot view.
        If (printableComponentGridLink.Component IsNot Nothing) Then
            newCompositeLink.Links.Add(linkMainReport)
            newCompositeLink.Links.Add(linkGrid2Report)
            newCompositeLink.Links.Add(printableComponentGridLink)
        End If

        newCompositeLink.EnablePageDialog = True

        Try
            Select Case (type)
                Case 0
                    newCompositeLink.ExportToPdf(fileName)
                Case 1
                    newCompositeLink.ExportToHtml(fileName)
                Case 2
                    newCompositeLink.ExportToMht(fileName)
                Case 3
                    newCompositeLink.ExportToXls(fileName)
                Case 4
                    newCompositeLink.ExportToXlsx(fileName)
                Case 5
                    newCompositeLink.ExportToRtf(fileName)
                Case 6
                    newCompositeLink.ExportToText(fileName)
            End Select
        Finally
            ' The reference is read before the link is disposed so that both objects can be
            ' released even when an export throws.
            Dim exportPrintingSystem = newCompositeLink.PrintingSystem
            newCompositeLink.Dispose()
            exportPrintingSystem.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Prints the current date and time in the top-left of each page margin header, in a 200 by 20
    ''' box. The format uses the full month name, a two-digit day, the year and a 24-hour clock with
    ''' no leading zero on the hour.
    ''' </summary>
    Private Sub composLink_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "{MMMM dd, yyyy H:mm:ss}", Color.Black, New RectangleF(0, 0, 200, 20), DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    ''' <summary>
    ''' Title section: the form's caption in 15-point Arial, spanning the printable page width and
    ''' 25 units tall.
    ''' </summary>
    Private Sub linkGrid1Report_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim tBrick As New DevExpress.XtraPrinting.TextBrick()
        tBrick.Text = Me.Text
        tBrick.Font = New Font("Arial", 15)
        tBrick.Rect = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 25)
        tBrick.BorderWidth = 0
        tBrick.BackColor = Color.Transparent
        tBrick.HorzAlignment = DevExpress.Utils.HorzAlignment.Near
        e.Graph.DrawBrick(tBrick)
    End Sub

    ''' <summary>
    ''' Lists the active search filters, one per line, joined with line feeds into a single brick 40
    ''' units tall.
    ''' </summary>
    Private Sub linkGridFiltersReport_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim tBrick As New DevExpress.XtraPrinting.TextBrick()
        tBrick.Text = String.Join(vbLf, UcSearchFillter.GetFiltersDisplay().ToArray())
        tBrick.Font = New Font("Arial", 10)
        tBrick.Rect = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 40)
        tBrick.BorderWidth = 0
        tBrick.BackColor = Color.Transparent
        tBrick.HorzAlignment = DevExpress.Utils.HorzAlignment.Near
        e.Graph.DrawBrick(tBrick)
    End Sub

    ''' <summary>
    ''' An empty 50-unit brick that only adds vertical space between the main component and the
    ''' chart caption.
    ''' </summary>
    Private Sub linkMainReport_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim tBrick As New DevExpress.XtraPrinting.TextBrick()
        tBrick.Rect = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        tBrick.BackColor = Color.Transparent
        e.Graph.DrawBrick(tBrick)
    End Sub

    ''' <summary>
    ''' Caption shown above the chart, in a fixed 300-unit-wide box rather than the full page width.
    ''' </summary>
    Private Sub linkGrid2Report_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim tBrick As New DevExpress.XtraPrinting.TextBrick()
        tBrick.Text = "Chart"
        tBrick.Font = New Font("Arial", 15)
        tBrick.Rect = New RectangleF(0, 0, 300, 25)
        tBrick.BorderWidth = 0
        tBrick.BackColor = Color.Transparent
        tBrick.HorzAlignment = DevExpress.Utils.HorzAlignment.Near
        e.Graph.DrawBrick(tBrick)
    End Sub

#End Region


#Region "Export"

    ''' <summary>
    ''' Every export button follows this pattern: a save dialog with one file filter, then
    ''' PrepareExport with that format's code. Cancelling the dialog exports nothing. The code
    ''' passed here must match the Select Case in PrepareExport.
    ''' </summary>
    Private Sub bbrPdf_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrPdf.ItemClick

        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Pdf (.pdf)|*.pdf"
        If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.PrepareExport(saveFileDialog.FileName, 0)
        End If
    End Sub

    Private Sub bbrHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrHtml.ItemClick
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Html (.Html)|*.Html"
        If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.PrepareExport(saveFileDialog.FileName, 1)
        End If
    End Sub

    Private Sub bbrMht_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrMht.ItemClick
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Mht (.mht)|*.mht"
        If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.PrepareExport(saveFileDialog.FileName, 2)
        End If
    End Sub

    ''' <summary>
    ''' XLS and XLSX use separate codes (3 and 4), so each calls a different export method on the
    ''' same link.
    ''' </summary>
    Private Sub bbrXls_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrXls.ItemClick
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Excel (.xls)|*.Xls"
        If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.PrepareExport(saveFileDialog.FileName, 3)
        End If
    End Sub

    Private Sub bbrXlsx_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrXlsx.ItemClick
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Excel (.xlsx)|*.Xlsx"
        If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.PrepareExport(saveFileDialog.FileName, 4)
        End If
    End Sub

    Private Sub bbrRtf_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrRtf.ItemClick
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Rich Text (.rtf)|*.rtf"
        If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.PrepareExport(saveFileDialog.FileName, 5)
        End If
    End Sub

    Private Sub bbrText_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrText.ItemClick
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Text (.txt)|*.txt"
        If (saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.PrepareExport(saveFileDialog.FileName, 6)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Passes the direction as a string; Back and Next share RefreshFromSearchHistory and differ
    ''' only in this argument.
    ''' </summary>
    Private Sub bbrBackSearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrBackSearch.ItemClick
        RefreshFromSearchHistory("Back")
    End Sub

    Private Sub bbrNextSearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbrNextSearch.ItemClick
        RefreshFromSearchHistory("Next")
    End Sub

#Region "grvInquiry"

    ''' <summary>
    ''' Wired to the grid control's Click and forwarded to a public method, so the same handling can
    ''' be called from outside the form.
    ''' </summary>
    Private Sub grvInquiry_Click(sender As Object, e As EventArgs) Handles grdInquiry.Click
        grvinquiryClick(sender, e)
    End Sub

    Public Sub grvinquiryClick(sender As Object, e As EventArgs)
        If grvInquiry.GetFocusedDataRow Is Nothing Then
            Return
        End If
    End Sub

    ''' <summary>
    ''' Forwards to a public method, so outside code can open the same details as a double-click.
    ''' </summary>
    Private Sub grvInquiry_DoubleClick(sender As Object, e As EventArgs) Handles grdInquiry.DoubleClick
        grvInquiryDoubleClick(sender, e)
    End Sub

    Public Sub grvInquiryDoubleClick(sender As Object, e As EventArgs)
        OpenDetails()
    End Sub

    ''' <summary>
    ''' The attachment columns show the "yes" button editor when the row's Attachment value converts
    ''' to True, and the "no" editor otherwise. Both column names are checked, so either column gets
    ''' the same editor.
    ''' </summary>
    Private Sub grvInquiry_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles grvInquiry.CustomRowCellEdit
        If e.Column.Name = "AttachmentImage" Then
            e.RepositoryItem = IIf(grvInquiry.GetRowCellValue(e.RowHandle, "Attachment"), _RIButtonYes, _RIButtonNo)
        End If

        If e.Column.Name = "colAttachment" Then
            e.RepositoryItem = IIf(grvInquiry.GetRowCellValue(e.RowHandle, "Attachment"), _RIButtonYes, _RIButtonNo)
        End If
    End Sub

    ''' <summary>
    ''' Runs after any grouping change. All groups start collapsed, and the summaries are rebuilt
    ''' only while at least one column is grouped.
    ''' </summary>
    Private Sub grvInquiry_EndGrouping(sender As Object, e As EventArgs) Handles grvInquiry.EndGrouping
        grvInquiry.CollapseAllGroups()
        If grvInquiry.GroupCount > 0 Then
            Dim transGroupItem As New DevExpress.XtraGrid.GridGroupSummaryItem
            Dim netFlGroupItem As New DevExpress.XtraGrid.GridGroupSummaryItem
            Dim netSlGroupItem As New DevExpress.XtraGrid.GridGroupSummaryItem

            ' Clearing first keeps repeated grouping changes from stacking duplicate summary
            ' items.
            grvInquiry.GroupSummary.Clear()

            grvInquiry.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            ' Counts rows per group on the Transaction # field.
            transGroupItem.FieldName = "Transaction #"
            transGroupItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            grvInquiry.GroupSummary.Add(transGroupItem)

            netFlGroupItem.FieldName = "NetFl"
            netFlGroupItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            ' The decimal setting picks the pattern: 0 adds no decimal zeros, 2 gives
            ' "{0:#,##0.00}" and any other value gives three zeros. With 2, a group sum of 1234.5
            ' shows as 1,234.50.
            netFlGroupItem.DisplayFormat = "{0:#,##0." + IIf(SD.MainSettings.MySettings.Currency.FirstLocalDecimal = 0, "", IIf(SD.MainSettings.MySettings.Currency.FirstLocalDecimal = 2, "00", "000")) + "}"
            ' Puts the sum in the group footer under the NetFl column rather than in the group
            ' row.
            netFlGroupItem.ShowInGroupColumnFooter = grvInquiry.Columns("NetFl")
            grvInquiry.GroupSummary.Add(netFlGroupItem)

            netSlGroupItem.FieldName = "NetSl"
            netSlGroupItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            ' Same rule as NetFl, driven by the second local currency decimal setting.
            netSlGroupItem.DisplayFormat = "{0:#,##0." + IIf(SD.MainSettings.MySettings.Currency.SecondLocalDecimal = 0, "", IIf(SD.MainSettings.MySettings.Currency.SecondLocalDecimal = 2, "00", "000")) + "}"
            netSlGroupItem.ShowInGroupColumnFooter = grvInquiry.Columns("NetSl")
            grvInquiry.GroupSummary.Add(netSlGroupItem)

        End If
    End Sub

#End Region

#Region "GetFormatString"

    ''' <summary>
    ''' Builds a .NET numeric format with BeforeDec integer placeholders and AfterDec zeros after
    ''' the point. For example, AfterDec 0 and BeforeDec 3 turn "###" into "###," and then trim it
    ''' to "###", giving "###;###;0".
    ''' </summary>
    Function GetFormatString(ByVal AfterDec As Integer, ByVal BeforeDec As Integer) As String
        Dim MainString As String
        Dim AfterString As String

        ' StrDup with a count of 0 returns an empty string, so AfterDec 0 leaves out the decimal
        ' point entirely.
        MainString = StrDup(BeforeDec, "#")
        AfterString = StrDup(AfterDec, "0")
        AfterString = IIf(String.IsNullOrEmpty(AfterString), "", "." + AfterString)

        ' Puts a comma after each run of three placeholders; any comma between digit placeholders
        ' switches on grouping.
        MainString = Replace(MainString, "###", "###,", , , CompareMethod.Binary)
        ' A comma at the end of the integer part would divide the number by 1000 in a .NET format
        ' string, so the grouping comma that Replace leaves there is trimmed. With AfterDec 2 and
        ' BeforeDec 6, "######" becomes "###,###," and then "###,###.00".
        MainString = MainString.TrimEnd(","c)
        ' Removes any comma that sits directly before the decimal point.
        Dim test = Replace(MainString + AfterString, ",.", ".", , , CompareMethod.Binary)

        ' The three sections are positive, negative and zero. Because the negative section repeats
        ' the positive one and has no sign, negative values print without a minus sign. Zero
        ' prints as "0" followed by the decimal zeros, for example "0.00".
        GetFormatString = test & ";" & test & ";" & "0" + AfterString
    End Function

#End Region

End Class
