Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' The screens' Print jobs on the test database: the layout of the screen's menu, its data
''' procedure with the screen's filters, the printed report file (the report renderer's text file
''' under the temp folder) holding the rows made here.
''' </summary>
Public Class PrintTests

    Public Sub New()
        ' The session as the start-up leaves it: rights, company 1, general and company parameters.
        TestDatabase.Connect()
        Assert.True(AppSettings.GetSettings.LoadMain())
    End Sub

    <Fact>
    Public Sub LoginHistoryPreviewShowsTheRowsAndItsPrintButtonPrintsThem()
        ' A random device name lets the printed text be matched to this test's row alone, since
        ' the row stays in the table.
        Dim vDevice As String = "Tab " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Query("INSERT INTO swm_LoginHistory (lh_date, lh_username, fk_rg_id, fk_cmp_seq, lh_deviceName, lh_app, lh_event) " &
                "VALUES (@dtDate, 'karim', 1, 1, @strDevice, 'SellDor', 'Login')", Today.AddHours(7), vDevice)
        Dim vForm As New frmLoginHistory
        vForm.Show()
        Try
            vForm.txtUsername.EditValue = "karim"
            ' Print opens a preview first; Single fails unless exactly one preview form is open.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Print)
            Dim vPreview As ReportRenderer.ReportPreviewForm = Application.OpenForms.OfType(Of ReportRenderer.ReportPreviewForm).Single
            Try
                Assert.Equal("Preview - Login History Report", vPreview.Text)

                ' The file is written by the preview's own Print button, and Printed picks out the
                ' one new report file.
                Dim vText As String = Printed("Login History Report", Sub() FindButton(vPreview, "Print").PerformClick())
                Assert.Contains("Layout: rptLoginHistory.rpt", vText)
                Assert.Contains(vDevice, vText)
                ' The username filter is expected to keep out a value that appears only in other
                ' users' rows.
                Assert.DoesNotContain("market1", vText)
            Finally
                vPreview.Close()
            End Try
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OfflineSyncHistoryPrintsTheRowsOfItsUser()
        Query("INSERT INTO swm_OfflineSyncHistory (fk_rg_id, fk_cmp_seq, fk_aux_id, sh_date, sh_send) VALUES (4, 1, 103, @dtDate, 1)", Today.AddHours(9))
        Dim vText As String = PrintedBy(New frmRptOfflineSyncHistory, "Offline Sync History Report", Sub(f) f.txtUsername.EditValue = "nadia")
        Assert.Contains("nadia", vText)
        Assert.Contains(Today.AddHours(9).ToString, vText)
        Assert.DoesNotContain("karim", vText)
    End Sub

    <Fact>
    Public Sub NotificationsHistoryPrintsItsNotifications()
        ' A unique notification text identifies this row in the printed report.
        Dim vText As String = "Printed " & Guid.NewGuid.ToString("N")
        Query("INSERT INTO swm_NotificationsHistory (fk_rg_id, nh_devicetoken, nh_devicetype, nh_AuxType, nh_NotificationSent, nh_Notification, " &
                "nh_NotificationSentDate, nh_NotificationSentUser, nh_NotificationProtocol, nh_MobileApp) " &
                "VALUES (3, 'c3d4e5f6a1b2', 'iPhone 14', 0, 1, @strText, @dtDate, 'mobileadmi', '0', 'SellDor')", vText, Today.AddHours(8))
        Dim vReport As String = PrintedBy(New frmNotificationsHistory, "Notifications History Report", Sub(f) f.txtUsername.EditValue = "rami")
        Assert.Contains("Layout: rptNotificationHistory.rpt", vReport)
        Assert.Contains(vText, vReport)
    End Sub

    <Fact>
    Public Sub MenuShortcutsTemplatePrintsItsMenus()
        ' Header 90 gets two details with orders 1 and 2; Last moves the screen to the last
        ' header, which is expected to be this one.
        Query("INSERT INTO swm_MenuShortcutsHeader (fk_cmp_seq, msh_id, fk_smod_id, msh_name) VALUES (1, 90, 1, 'Printed shortcuts')")
        Query("INSERT INTO swm_MenuShortcutsDetail (fk_cmp_seq, fk_msh_id, msd_id, fk_mnu_id, msd_order, msd_parent) VALUES (1, 90, 90, 1004, 1, 0), (1, 90, 91, 1003, 2, 0)")
        Dim vText As String = PrintedBy(New frmMenuShortcuts, "Menu Shortcuts Template Report",
                                        Sub(f) f.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Last))
        ' The two menus are expected on consecutive lines in this order.
        Assert.Matches("Sales Notes .*\r?\n.*Sales Orders ", vText)
        Assert.Contains("2 row(s)", vText)
    End Sub

    <Fact>
    Public Sub StockCountItemsTemplatePrintsItsItems()
        Query("INSERT INTO swm_ShelfStockTemplateHeader (fk_cmp_seq, sth_seq, fk_cc_id, fk_cura_seq, sth_date, sth_desc) VALUES (1, 90, 1, 1, @dtDate, 'Printed template')", Today)
        Query("INSERT INTO swm_ShelfStockTemplateDetail (fk_cmp_seq, fk_sth_seq, std_seq, fk_ia_item_id, std_item_price, fk_un_code, std_qty) VALUES (1, 90, 1, 1004, 9.5, 'PCS', 7)")
        Dim vText As String = PrintedBy(New frmStockCountItemsTemplate, "Stock Count Items Template Report",
                                        Sub(f) f.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Last))
        ' The spaces in the pattern allow for column padding. The expected fields are template
        ' seq, line seq, item id, code, name, price with four decimals, unit and quantity.
        Assert.Matches("90 +1 +1004 +SNK-002 +Potato Chips Box +9\.5000 +PCS +7\.0000", vText)
        Assert.Contains("1 row(s)", vText)
    End Sub

    <Fact>
    Public Sub ShelfCountComparisonPrintsTheTickedCounts()
        Query("INSERT INTO swm_ShelfStockHeader (fk_cmp_seq, ssh_seq, fk_rg_id, fk_cl_aux_id, fk_sal_aux_id, fk_cura_seq, ssh_date, ssh_desc) " &
                "VALUES (1, 90, 1, 201, 101, 1, @dtDate, 'Printed count A'), (1, 91, 1, 201, 101, 1, @dtDate, 'Printed count B')", Today.AddHours(10))
        Query("INSERT INTO swm_ShelfStockDetail (fk_cmp_seq, fk_ssh_seq, ssd_seq, fk_ia_item_id, fk_un_code, ssd_price, ssd_qty) VALUES (1, 90, 1, 1004, 'PCS', 9.5, 77), (1, 91, 1, 1004, 'PCS', 9.5, 88)")
        Dim vText As String = PrintedBy(New frmRptShelfStockTrx, "Stock Count Report Report",
            Sub(f)
                ' The customer typed and left (one match: taken), the counts listed, two ticked.
                f.txtCustomer.EditValue = "Market One"
                ' OnValidating is protected, so it is invoked through reflection with a fresh
                ' CancelEventArgs, as leaving the box would raise it; this runs the customer
                ' lookup on the typed text.
                GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.txtCustomer, {New System.ComponentModel.CancelEventArgs})
                f.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
                For Each vRow As DataRow In CType(f.BLGetShelfStockTrxGridControl.DataSource, DataTable).Rows
                    ' Only the counts with ssh_seq 90 and above, the two inserted here, are ticked
                    ' for the comparison.
                    vRow("compare") = vRow("ssh_seq") >= 90
                Next
            End Sub)
        ' The two counts go again, so the other tests of this customer see only their own.
        Query("DELETE FROM swm_ShelfStockDetail WHERE fk_cmp_seq = 1 AND fk_ssh_seq IN (90, 91)")
        Query("DELETE FROM swm_ShelfStockHeader WHERE fk_cmp_seq = 1 AND ssh_seq IN (90, 91)")
        Assert.Contains("Customer: Market One", vText)
        ' The item's line is expected to show the count of 77 before the count of 88.
        Assert.Matches("Potato Chips Box.* 77\.0000 .* 88\.0000 ", vText)
    End Sub

    <Fact>
    Public Sub SalesmanCheckInPrintsTheFiltersAndTheRows()
        Dim vPlace As String = "Shop " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Query("INSERT INTO erp_SalesmanCheckInOut (sio_cmp_seq, sio_user, sio_date, sio_type, sio_locationName, fk_salauxid, fk_auxid) " &
                "VALUES (1, 'rami', @dtDate, 'CheckIn', @strPlace, 102, 203)", Today.AddHours(11), vPlace)
        Dim vForm As New frmrptSalesmanLocation
        vForm.Show()
        Try
            ' The Print button is searched for inside the report user control, not on the form.
            Dim vText As String = Printed("Salesman CheckIn", Sub() FindButton(vForm.UcReportSalemanLocation, "Print").PerformClick())
            Assert.Contains("Layout: rptSalesmanLocation.rpt", vText)
            Assert.Contains("f2: Company: Cedar Trading", vText)
            Assert.Contains(vPlace, vText)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WithoutALayoutForTheMenuNothingIsShown()
        ' Without an active layout for the menu, printing must do nothing; the Finally block turns
        ' the layout back on so the other print tests still find it.
        Query("UPDATE swm_ReportLayout SET rptActive = 0 WHERE rptmenuname = 'MnuLoginHistory'")
        Dim vForm As New frmLoginHistory
        vForm.Show()
        Try
            Dim vFiles As String() = ReportFiles("Login History Report")
            Assert.False(vForm.PrintReport(True))
            Assert.False(vForm.PrintReport(False))
            Assert.Empty(Application.OpenForms.OfType(Of ReportRenderer.ReportPreviewForm))
            Assert.Equal(vFiles, ReportFiles("Login History Report"))
        Finally
            vForm.Close()
            Query("UPDATE swm_ReportLayout SET rptActive = 1 WHERE rptmenuname = 'MnuLoginHistory'")
        End Try
    End Sub

#Region "Helpers"
    ''' <summary>Shows the screen, sets it up, prints it (PrintReport(False)) and reads the file.</summary>
    Private Shared Function PrintedBy(Of T As Form)(ByVal Screen As T, ByVal Title As String, ByVal Setup As Action(Of T)) As String
        ' PrintReport is not a member of Form, so it is called late-bound through CObj; the screen
        ' is closed even when Setup or the print fails.
        Screen.Show()
        Try
            Setup(Screen)
            Return Printed(Title, Sub() Assert.True(CObj(Screen).PrintReport(False)))
        Finally
            Screen.Close()
        End Try
    End Function

    ''' <summary>The text of the one report file of that title the action writes.</summary>
    Private Shared Function Printed(ByVal Title As String, ByVal Print As Action) As String
        ' The new file is found by comparing the file lists from before and after the print;
        ' Single fails if the action wrote none or more than one.
        Dim vBefore As String() = ReportFiles(Title)
        Print()
        Return File.ReadAllText(ReportFiles(Title).Except(vBefore).Single)
    End Function

    ''' <summary>The report files of that title in the temp folder (the renderer names them so).</summary>
    Private Shared Function ReportFiles(ByVal Title As String) As String()
        ' The title's spaces become underscores, so "Login History Report" matches
        ' Login_History_Report_*.txt; the list is sorted so two snapshots compare equal element by
        ' element.
        Return Directory.GetFiles(Path.GetTempPath, Title.Replace(" "c, "_"c) & "_*.txt").OrderBy(Function(f) f).ToArray
    End Function

    Private Shared Function FindButton(ByVal Parent As Control, ByVal Text As String) As Button
        ' The button's text must match exactly; First throws if no such button is found.
        Return AllControls(Parent).OfType(Of Button).First(Function(b) b.Text = Text)
    End Function

#End Region

End Class
