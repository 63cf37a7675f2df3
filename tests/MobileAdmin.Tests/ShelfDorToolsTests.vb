Imports System.Windows.Forms

''' <summary>
''' The ShelfDor and Tools screens on the test database, driven as a user drives them (navigator,
''' buttons, F2 look-ups, grid ticks, the Edit menu's Save): stock-count item templates, the stock
''' count report and its comparison, VDRA by month, the SellDor diagnostic.
''' </summary>
Public Class ShelfDorToolsTests

    ''' <summary>
    ''' Connect points the shared session at company 1 of the test database and starts this thread's
    ''' message-box closer, so it must run before the company parameters are loaded for that
    ''' company.
    ''' </summary>
    Public Sub New()
        TestDatabase.Connect()
        AppSettings.GetSettings.LoadCompanyParameters()
    End Sub

    <Fact>
    Public Sub StockCountTemplateIsFilledFromTheCatalogSavedEditedAndDeleted()
        Dim vForm As New frmStockCountItemsTemplate
        vForm.Show()
        Try
            ' Add puts the form in insert mode, which is what lets the header fields and the
            ' detail grid be typed into.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            vForm.Sth_descTextEdit.EditValue = "Wholesale facings"
            ' The look-up list opens as a modal dialog on F2, so Pick queues its answer, keyed on
            ' the dialog caption, before it raises F2; the timer fills the search box and clicks
            ' OK inside the dialog's own loop.
            Pick(vForm.Cc_nameTextEdit, "Client Category", "Wholesale")
            Pick(vForm.Cura_code1TextEdit, "Currency", "EUR")
            ' The catalog fill builds the detail lines for the chosen category and currency; they
            ' are expected to be items 1002 and 1003, each with its price and a quantity of 0.
            vForm.btnFillItemsFromCatalog.PerformClick()
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' Browse after Save shows the save went through; a refused save stays in Insert, as
            ' the next test checks.
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
            ' The new header's sth_seq is the key that Lines and the delete check below query by.
            Dim vSeq As Integer = CInt(vForm.FormManagement.GetCurrentRow()("sth_seq"))
            ' Lines gives "item price qty" per line, in std_seq order and joined by "|", so this
            ' reads as two lines with quantity zero.
            Assert.Equal("1002 1.4000 0.0000|1003 1.1000 0.0000", Lines(vSeq))

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            vForm.BLShelfStockTemplateDetailGridView.GetDataRow(0)("std_qty") = 24
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal("1002 1.4000 24.0000|1003 1.1000 0.0000", Lines(vSeq))

            ' The delete asks for confirmation in a modal message box, so the "Yes" answer is
            ' queued first; while it waits, the closer timer leaves message boxes open.
            AnswerMessage("Yes")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Delete)
            ' With no detail rows left, String.Join over nothing gives "", which is why an empty
            ' string means every line is gone.
            Assert.Equal("", Lines(vSeq))
            ' The header row is checked on its own, so a delete that removed the lines but kept
            ' the header would fail here.
            Assert.Equal(0, CInt(Query("select count(*) from swm_ShelfStockTemplateHeader where sth_seq = @intSeq", vSeq).Rows(0)(0)))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StockCountTemplateChecksItsHeaderTheClashAndItsLines()
        Dim vForm As New frmStockCountItemsTemplate
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            ' Saving the empty new record reports all three errors together in ErrorList; the
            ' asserts depend on validation collecting them rather than stopping at the first one.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("Currency cannot be empty", vForm.SdStatus1.ErrorList)
            Assert.Contains("Client Category cannot be empty", vForm.SdStatus1.ErrorList)
            Assert.Contains("Please Fill Items In The Grid", vForm.SdStatus1.ErrorList)

            ' Retail in USD is the seed's template 1; a second line of the same item and unit.
            Pick(vForm.Cc_nameTextEdit, "Client Category", "Retail")
            Pick(vForm.Cura_code1TextEdit, "Currency", "USD")
            vForm.btnFillItemsFromCatalog.PerformClick()
            Dim vView As DevExpress.XtraGrid.Views.Grid.GridView = vForm.BLShelfStockTemplateDetailGridView
            Dim vFirst As DataRow = vView.GetDataRow(0)
            Dim vAgain As DataRow = Nothing
            ' Ctrl+N goes through the form's grid key handler with the header row and its relation
            ' name. vAgain starts as Nothing and is read right after the call, so the new detail
            ' row is expected to come back through that argument.
            vForm.FormManagement.SDGrid.GridKeyPress(vView, New KeyEventArgs(Keys.Control Or Keys.N), "ia_item_code",
                                                     vForm.FormManagement.GetCurrentRow(True), "ShelfStockTemplateHeader_ShelfStockTemplateDetail", vAgain)
            ' Copying these four columns makes the second line the same item and unit as the
            ' first, which is what the duplicate-item rule checks.
            For Each vColumn As String In {"fk_ia_item_id", "ia_item_code", "ia_name", "fk_un_code"}
                vAgain(vColumn) = vFirst(vColumn)
            Next
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' One save reports both clashes: the header matches seed template 1, and the copied
            ' line repeats an item and unit (PCS).
            Assert.Contains("Duplicate Shelf Stock Template: 1 - Retail shelf count", vForm.SdStatus1.ErrorList)
            Assert.Contains("Duplicate Item: " & vFirst("ia_item_code") & " (PCS)", vForm.SdStatus1.ErrorList)
            ' The refused save leaves the record in Insert, still open for correction.
            Assert.Equal(SD.FormManagementStatus.Insert, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StockCountReportListsACustomersCountsAndComparesOneToThree()
        Dim vForm As New frmRptShelfStockTrx
        vForm.Show()
        Try
            ' A five-year range back from today takes in every seeded count, so only the customer
            ' filter decides what is listed.
            vForm.deFromDate.EditValue = Today.AddYears(-5)
            vForm.deTillDate.EditValue = Today
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            ' A browse with no customer is refused before anything is listed.
            Assert.Contains("Customer cannot be empty", vForm.SdStatus1.ErrorList)

            ' The filters are typed while browsing; the category is a family code of 9 characters.
            Pick(vForm.txtCustomer, "Third Party", "Market One")
            Pick(vForm.txtCategory, "Category", "Potato Chips")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            ' The grid is bound to a DataTable, so ticks written to its rows reach the Compare
            ' button's check.
            Dim vCounts As DataTable = CType(vForm.BLGetShelfStockTrxGridControl.DataSource, DataTable)
            ' Five counts are listed for that customer and category, and their totalQty values are
            ' read in grid order.
            Assert.Equal("10 18 10 4 0", String.Join(" ", vCounts.AsEnumerable.Select(Function(r) CInt(r("totalQty")))))

            For Each vCount As DataRow In vCounts.Rows
                vCount("compare") = True
            Next
            vForm.btnCompare.PerformClick()
            ' Five ticks are over the limit; the comparison takes at most three counts.
            Assert.Contains("Number of transactions to be compared should be between 1 and 3", vForm.SdStatus1.ErrorList)

            ' Rows 2 and 3 stay ticked. Row 4 is unticked here and ticked again by the click
            ' below, which is how three counts reach the comparison.
            vCounts.Rows(0)("compare") = False
            vCounts.Rows(1)("compare") = False
            vCounts.Rows(4)("compare") = False
            ' The last tick is still in its cell's editor when the button takes the focus.
            ClickCell(vForm.BLGetShelfStockTrxGridView, 4, vForm.colcompare)
            ' Moving the focus to the button ends the cell edit, so row 4's tick is posted to the
            ' DataTable before Compare reads it.
            vForm.btnCompare.Focus()
            Dim vItems As String = ""
            ' The comparison dialog is modal, so its answer is queued before the click; the
            ' callback reads the result grid into vItems and closes the dialog, which lets
            ' PerformClick return.
            AnswerDialog("Compare Shelf Stock Trx", Sub(vCompare)
                                                       Dim vGrid As DevExpress.XtraGrid.GridControl = CType(vCompare, frmCompareShelfStockTrx).BLCompareShelfStockTrxGridControl
                                                       vItems = String.Join(" ", CType(vGrid.DataSource, DataTable).AsEnumerable.Select(Function(r) r("ia_item_code") & "=" & r("qtyTrx1").ToString & "/" & r("qtyTrx3").ToString))
                                                       vCompare.Close()
                                                   End Sub)
            vForm.btnCompare.PerformClick()
            ' Each item shows its quantity in the first and third compared counts; SNK-001 has
            ' 0.0000 in the third.
            Assert.Equal("BEV-001=18.0000/30.0000 BEV-002=6.0000/12.0000 SNK-001=10.0000/0.0000", vItems)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VdraMonthsTickedAreClearedWithTheEditMenusSave()
        Dim vForm As New frmVdraByMonth
        vForm.Show()
        Try
            vForm.dtFromDate.EditValue = New Date(2024, 1, 1)
            vForm.dtTillDate.EditValue = New Date(2024, 12, 31)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            ' vMonths is read once. The check after the save relies on the save updating this same
            ' table in place.
            Dim vMonths As DataTable = CType(vForm.FormManagement.CurrentMyUtil, DataTable)
            ' Months writes "year-month:trxNumber" per row, so January 2024 has 2 transactions and
            ' February 1.
            Assert.Equal("2024-1:2 2024-2:1", Months(vMonths))

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' PerformNavigatorAction is the Edit menu's path to Save; with no month ticked it is
            ' refused.
            vForm.FormManagement.PerformNavigatorAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("The record was not saved.", vForm.SdStatus1.ErrorList)

            ' The tick is still in its cell's editor when the Edit menu saves.
            ClickCell(vForm.BLVdraByMonthGridView, 0, vForm.coldeleted)
            ' Saved while the tick is still in the editor, so this passes only if the save first
            ' posts the editor's value to the row.
            vForm.FormManagement.PerformNavigatorAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal("2024-2:1", Months(vMonths))
            ' The ticked month is removed from the database as well as from the listed table.
            Assert.Equal(0, CInt(Query("select count(*) from swm_Vdra where vdra_year = 2024 and vdra_month = 1").Rows(0)(0)))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DiagnosticLogsInAsASellDorProfileThenReportsItsFindings()
        ' No point-of-sale security in company 1 (other tests save some), so karim's POS may take orders.
        Query("delete from swm_SecSOPos where fk_cmp_seq = 1")
        Dim vForm As New frmDiagnostic
        vForm.Show()
        Try
            ' The profile look-up is answered the same way as the other F2 pickers, through its
            ' "Log In As" caption.
            Pick(vForm.txtProfile, "Log In As", "karim")
            vForm.btnLogIn.PerformClick()
            ' Log in is refused until a password is typed, and the refusal shows in ErrorList.
            Assert.Contains("Password cannot be empty", vForm.SdStatus1.ErrorList)
            vForm.txtPassword.EditValue = "k1234"
            vForm.btnLogIn.PerformClick()
            ' Findings reads the form's CurrentMyUtil table as "type: message" rows joined by "|",
            ' so one row here means the log-in succeeded.
            Assert.Equal("Info: Log in succeeded: profile karim in company 01.", Findings(vForm))
            ' The panel for picking a diagnostic type is shown only after a log-in succeeds.
            Assert.True(vForm.pnlDiagType.Visible)

            vForm.lstDiagnosticType.SelectedItem = "Items"
            Pick(vForm.txtItemsCustomer, "Third Party", "Market One")
            Pick(vForm.txtItemsItemCode, "Item", "SNK-002")
            vForm.btnRunItemsDiagnostic.PerformClick()
            ' Both findings for the item come from one run, in the order the table holds them.
            Assert.Equal("Error: Item SNK-002 is blocked.|Error: Item SNK-002 is not exported to the mobile (e-shop flag).", Findings(vForm))

            vForm.lstDiagnosticType.SelectedItem = "Sales Order"
            vForm.btnRunSalesOrderDiagnostic.PerformClick()
            ' The sales order diagnostic has its own customer field, so it refuses to run even
            ' though the items customer is filled.
            Assert.Contains("Customer cannot be empty", vForm.SdStatus1.ErrorList)
            Pick(vForm.txtSalesOrderCustomer, "Third Party", "Market One")
            vForm.btnRunSalesOrderDiagnostic.PerformClick()
            ' This message is reached only with the company's point-of-sale security rows deleted
            ' at the start.
            Assert.Equal("Info: Profile karim can add a new sales order for customer Market One.", Findings(vForm))
        Finally
            vForm.Close()
        End Try
    End Sub

#Region " Helpers "
    ''' <summary>A template's stored lines: item, price and quantity, in line order.</summary>
    Private Shared Function Lines(ByVal Seq As Integer) As String
        ' Passing Seq to Query binds it to @intSeq. r(0), r(1) and r(2) are item, price and
        ' quantity, in the select's column order.
        Return String.Join("|", Query("select fk_ia_item_id, std_item_price, std_qty from swm_ShelfStockTemplateDetail where fk_sth_seq = @intSeq order by std_seq", Seq).AsEnumerable.Select(Function(r) r(0).ToString & " " & r(1).ToString & " " & r(2).ToString))
    End Function

    Private Shared Function Months(ByVal Table As DataTable) As String
        Return String.Join(" ", Table.AsEnumerable.Select(Function(r) r("vdra_year") & "-" & r("vdra_month") & ":" & r("trxNumber")))
    End Function

    Private Shared Function Findings(ByVal Form As frmDiagnostic) As String
        Return String.Join("|", CType(Form.FormManagement.CurrentMyUtil, DataTable).AsEnumerable.Select(Function(r) r("strDiagType") & ": " & r("strMessage")))
    End Function
#End Region

End Class
