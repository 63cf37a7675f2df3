Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The Reports menu's screens on the test database, driven as a user drives them: the salesman
''' check-in filter control, the uploaded images monitoring screen with its dialogs, the offline
''' sync and login histories.
''' </summary>
Public Class ReportsTests

    ''' <summary>
    ''' Shared across test instances, so LoadMain runs only until it first succeeds; a False result
    ''' leaves the flag unset and the load is tried again by the next test.
    ''' </summary>
    Private Shared pSessionLoaded As Boolean

    Public Sub New()
        ' The connection is made for every test, while the session load is guarded below.
        TestDatabase.Connect()
        ' What the main window loads after the log-in: rights, role, company 1, its parameters.
        If Not pSessionLoaded Then pSessionLoaded = AppSettings.GetSettings.LoadMain()
    End Sub

#Region "R1 Salesman location"
    <Fact>
    Public Sub SalesmanCheckInsListTheSessionCompanyAndNeedACompany()
        Dim vForm As New frmrptSalesmanLocation
        vForm.Show()
        Try
            Dim vGrid As DevExpress.XtraGrid.GridControl = Find(Of DevExpress.XtraGrid.GridControl)(vForm, "grdReport")
            ' Browse lists the check-ins: one expected for the session's company must be there,
            ' and one expected outside it must not.
            Find(Of Button)(vForm, "btnBrowse").PerformClick()
            Dim vRows As DataTable = CType(vGrid.DataSource, DataTable)
            Assert.Contains(vRows.AsEnumerable, Function(r) CStr(r("sio_locationName")) = "Corner Shop, Saida")
            Assert.DoesNotContain(vRows.AsEnumerable, Function(r) CStr(r("sio_locationName")) = "North Grocery, Tripoli")

            ' Without a company the check-ins are not listed again.
            Find(Of Button)(vForm, "btnClearChoiceCmp").PerformClick()
            Find(Of Button)(vForm, "btnBrowse").PerformClick()
            ' With no company chosen, Browse leaves the grid holding the very same table instance,
            ' so no new result was loaded.
            Assert.Same(vRows, vGrid.DataSource)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SalesmanCheckInsFollowATypedFromDate()
        Dim vForm As New frmrptSalesmanLocation
        vForm.Show()
        Try
            ' The date is typed into the editor's inner TextBox by replacing the selected text, so
            ' the control's own text handling runs instead of a value being set directly.
            Dim vFrom As Control = Find(Of Control)(vForm, "dtFromFromTillDate")
            vFrom.Focus()
            Dim vBox As TextBox = vFrom.Controls.OfType(Of TextBox).First
            vBox.SelectAll()
            ' ToShortDateString uses the current culture, the format the editor is expected to
            ' parse.
            vBox.SelectedText = Today.ToShortDateString
            Find(Of Button)(vForm, "btnBrowse").PerformClick()
            Dim vRows As DataTable = CType(Find(Of DevExpress.XtraGrid.GridControl)(vForm, "grdReport").DataSource, DataTable)
            Assert.Contains(vRows.AsEnumerable, Function(r) CStr(r("sio_locationName")) = "Corner Shop, Saida")
            ' Yesterday's check-ins fall before the typed date.
            Assert.DoesNotContain(vRows.AsEnumerable, Function(r) CStr(r("sio_locationName")) = "Market One, Hamra")
        Finally
            vForm.Close()
        End Try
    End Sub
#End Region

#Region "R2 Uploaded images"
    <Fact>
    Public Sub SalesNoteOpensWithItsImagesAndVoiceNote()
        Dim vForm As frmRptUploadedImages = ShowUploadedImages()
        Try
            Find(Of Button)(vForm.UcSearchFillter, "btnApply").PerformClick()
            Dim vNotes As DataTable = CType(vForm.grdInquiry.DataSource, DataTable)
            ' Sales note 3 is focused so that the double click below opens it.
            FocusRow(vForm.grvInquiry, "Id", "3")

            Dim vImages As Integer = -1
            ' The voice memo click is expected to write the played file's name into this file; it
            ' is deleted first so that an earlier run's content cannot pass the check, and
            ' File.Delete does nothing when the file is missing.
            Dim vPlayed As String = IO.Path.Combine(IO.Path.GetTempPath(), "WMPLib-played.txt")
            IO.File.Delete(vPlayed)
            ' The answers are nested: inside the sales note dialog, the gallery answer is set up
            ' before btnImages is clicked, then the voice memo is played and the note is closed.
            AnswerDialog("Sales Note #3", Sub(vNote)
                                              AnswerDialog("Image Gallery", Sub(vGallery)
                                                                                ' Only the first group's items are counted; sales
                                                                                ' note 3 is expected to have two images.
                                                                                vImages = CType(vGallery, frmImageGallery).Gallery1.Gallery.Groups(0).Items.Count
                                                                                vGallery.Close()
                                                                            End Sub)
                                              CType(vNote, frmSalesNotesDetails).btnImages.PerformClick()
                                              CType(vNote, frmSalesNotesDetails).btnVoiceMemo.PerformClick()
                                              vNote.Close()
                                          End Sub)
            ' The double click handler is called directly, with the grid as sender, while row 3 is
            ' focused.
            vForm.grvInquiryDoubleClick(vForm.grdInquiry, EventArgs.Empty)

            Assert.Equal(2, vImages)
            Assert.Contains("note_3_memo.wav", IO.File.ReadAllText(vPlayed))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FilterSetIsSavedWithANameAndDescriptionAndLoadedBack()
        Dim vName As String = "Returns " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim vForm As frmRptUploadedImages = ShowUploadedImages()
        Try
            Dim vType As ComboBox = Find(Of ComboBox)(vForm.UcSearchFillter, "cboTransactionType")
            vType.SelectedIndex = 1
            Dim vRefused As Boolean
            AnswerDialog("Save Filter", Sub(vDialog)
                                            Dim vSave As frmMonitoringSaveFilter = CType(vDialog, frmMonitoringSaveFilter)
                                            vSave.txtName.Text = vName
                                            vSave.btnSave.PerformClick()
                                            ' The dialog still being visible after the first Save
                                            ' means a name without a description was refused; the
                                            ' second Save has both.
                                            vRefused = vSave.Visible
                                            vSave.txtDescription.Text = "Request returns"
                                            vSave.btnSave.PerformClick()
                                        End Sub)
            ' btnSave opens the Save Filter dialog answered above.
            Find(Of Button)(vForm.UcSearchFillter, "btnSave").PerformClick()
            Assert.True(vRefused)

            ' The type is moved away from index 1, so the load must visibly restore it.
            vType.SelectedIndex = 0
            AnswerDialog("Load Filter", Sub(vDialog)
                                            Dim vView As GridView = CType(vDialog, frmLoadMonitoringFilter).grvFilters
                                            FocusRow(vView, "mf_name", vName)
                                            ' The double click on the focused row picks that
                                            ' filter set and loads it.
                                            DoubleClick(vView)
                                        End Sub)
            Find(Of Button)(vForm.UcSearchFillter, "btnLoad").PerformClick()
            Assert.Equal("RequestReturn", vType.Text)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GridLayoutIsSavedLoadedAndDeletedUnderAFreeName()
        ' A random name keeps this layout apart from any other saved layout.
        Dim vName As String = "Layout " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim vForm As frmRptUploadedImages = ShowUploadedImages()
        Try
            Find(Of Button)(vForm.UcSearchFillter, "btnApply").PerformClick()
            Dim vCustomer As DevExpress.XtraGrid.Columns.GridColumn = vForm.grvInquiry.Columns("Customer Name")
            vCustomer.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            Dim vEmptyRefused, vDuplicateRefused As Boolean
            AnswerDialog("Save Layout", Sub(vDialog)
                                            Dim vSave As frmMonitoringSaveLayout = CType(vDialog, frmMonitoringSaveLayout)
                                            vSave.btnSave.PerformClick()
                                            ' Saving with no name must leave the dialog open; the
                                            ' name and description are then filled and saved.
                                            vEmptyRefused = vSave.Visible
                                            vSave.txtName.Text = vName
                                            vSave.txtDescription.Text = "By customer"
                                            vSave.btnSave.PerformClick()
                                        End Sub)
            vForm.bbiNewLayout.PerformClick()
            Assert.True(vEmptyRefused)
            AnswerDialog("Save Layout", Sub(vDialog)
                                            Dim vSave As frmMonitoringSaveLayout = CType(vDialog, frmMonitoringSaveLayout)
                                            ' The second dialog is saved as it opens, and the test
                                            ' expects this save to be refused as well before
                                            ' cancelling it.
                                            vSave.btnSave.PerformClick()
                                            vDuplicateRefused = vSave.Visible
                                            vSave.btnCancel.PerformClick()
                                        End Sub)
            vForm.bbiNewLayout.PerformClick()
            Assert.True(vDuplicateRefused)

            vCustomer.SortOrder = DevExpress.Data.ColumnSortOrder.None
            AnswerDialog("Load Layout", Sub(vDialog)
                                            Dim vView As GridView = CType(vDialog, frmLoadMonitoringLayout).grvLayouts
                                            FocusRow(vView, "mlh_name", vName)
                                            DoubleClick(vView)
                                        End Sub)
            vForm.btnloadLayout.PerformClick()
            Assert.Equal(DevExpress.Data.ColumnSortOrder.Descending, vCustomer.SortOrder)

            AnswerDialog("Load Layout", Sub(vDialog)
                                            Dim vView As GridView = CType(vDialog, frmLoadMonitoringLayout).grvLayouts
                                            FocusRow(vView, "mlh_name", vName)
                                            ' Ctrl+R deletes the focused layout.
                                            GetType(DevExpress.XtraGrid.Views.Base.BaseView).GetMethod("RaiseKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vView, {New KeyEventArgs(Keys.Control Or Keys.R)})
                                            vDialog.Close()
                                        End Sub)
            vForm.btnloadLayout.PerformClick()
            Dim vLayouts As New blMonitoringLayout(SD.MainSettings.MySettings.DataManip, 1, 1)
            ' The layouts are read back from the database to show that the deleted name is gone.
            Assert.DoesNotContain(vLayouts.LoadLayout.AsEnumerable, Function(r) CStr(r("mlh_name")) = vName)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SearchesAreReplayedBackAndForth()
        Dim vForm As frmRptUploadedImages = ShowUploadedImages()
        Try
            Dim vType As ComboBox = Find(Of ComboBox)(vForm.UcSearchFillter, "cboTransactionType")
            Find(Of Button)(vForm.UcSearchFillter, "btnApply").PerformClick()
            ' Index 2 is the Signatures search, whose result carries the "Signature File Name"
            ' column.
            vType.SelectedIndex = 2
            Find(Of Button)(vForm.UcSearchFillter, "btnApply").PerformClick()
            Assert.True(CType(vForm.grdInquiry.DataSource, DataTable).Columns.Contains("Signature File Name"))

            ' Back replays the first search with its type and columns; being at the start of the
            ' history disables Back, and Next replays Signatures again.
            vForm.bbrBackSearch.PerformClick()
            Assert.Equal("SalesNotes", vType.Text)
            Assert.True(CType(vForm.grdInquiry.DataSource, DataTable).Columns.Contains("Action Date"))
            Assert.False(vForm.bbrBackSearch.Enabled)
            vForm.bbrNextSearch.PerformClick()
            Assert.Equal("Signatures", vType.Text)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SearchResultIsExportedWithItsTitleAndFilters()
        ' A unique file under the temp folder, deleted in the Finally block.
        Dim vFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "uploaded-" & Guid.NewGuid.ToString("N") & ".txt")
        Dim vForm As frmRptUploadedImages = ShowUploadedImages()
        Try
            Find(Of Button)(vForm.UcSearchFillter, "btnApply").PerformClick()
            ' A search run again after a sort lists its rows afresh; sorted again, the export keeps
            ' the order the grid shows.
            vForm.grvInquiry.Columns("Transaction #").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            Find(Of Button)(vForm.UcSearchFillter, "btnApply").PerformClick()
            vForm.grvInquiry.Columns("Transaction #").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            AnswerDialog("Save As", Sub(vDialog)
                                        ' The file name goes into the dialog's first editable
                                        ' combo box, and the dialog's Save button is then clicked.
                                        AllControls(vDialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = vFile
                                        AllControls(vDialog).OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                    End Sub)
            vForm.bbrText.PerformClick()
            Dim vText As String = IO.File.ReadAllText(vFile)
            Assert.Contains("Uploaded Images", vText)
            Assert.Contains("Transaction Type: SalesNotes", vText)
            ' InRange requires "Order follow-up" to be found no later than "Shelf space review",
            ' as the descending sort shows it; a missing text gives -1 and fails the check.
            Assert.InRange(vText.IndexOf("Order follow-up"), 0, vText.IndexOf("Shelf space review"))
        Finally
            vForm.Close()
            IO.File.Delete(vFile)
        End Try
    End Sub

    <Fact>
    Public Sub ReturnsGroupedGetGroupTotalsAndTheChartTakesTheChosenType()
        Dim vForm As frmRptUploadedImages = ShowUploadedImages()
        Try
            Find(Of ComboBox)(vForm.UcSearchFillter, "cboTransactionType").SelectedIndex = 1
            Find(Of Button)(vForm.UcSearchFillter, "btnApply").PerformClick()
            ' After a Returns search the total label and the row count label must not overlap.
            Assert.False(vForm.lblTotal.Bounds.IntersectsWith(vForm.lblNbRows.Bounds))
            vForm.grvInquiry.Columns("Customer Name").GroupIndex = 0
            ' Grouping by customer is expected to give summaries on exactly these three fields, in
            ' this order.
            Assert.Equal({"Transaction #", "NetFl", "NetSl"}, vForm.grvInquiry.GroupSummary.Cast(Of DevExpress.XtraGrid.GridGroupSummaryItem).Select(Function(s) s.FieldName).ToArray)

            vForm.InitializeChart(3)
            ' comboChartType is non-public, so it is read through reflection; choosing Line must
            ' switch the series template to a line view.
            Dim vChartType As DevExpress.XtraEditors.ComboBoxEdit = CType(vForm.GetType.GetProperty("comboChartType", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(vForm), DevExpress.XtraEditors.ComboBoxEdit)
            vChartType.SelectedItem = DevExpress.XtraCharts.ViewType.Line
            Assert.IsType(Of DevExpress.XtraCharts.LineSeriesView)(vForm.ChartControl.SeriesTemplate.View)
        Finally
            vForm.Close()
        End Try
    End Sub
#End Region

#Region "R3, R4 Histories"
    <Fact>
    Public Sub OfflineSyncHistoryListsTheSendsOfAUserInTheDateInterval()
        Dim vForm As New frmRptOfflineSyncHistory
        vForm.Show()
        Try
            vForm.deFromDate.DateTime = Today.AddDays(-30)
            ' The dates, the user and the send flag set the filter; karim is expected to have two
            ' matching sends in the last 30 days.
            vForm.deTillDate.DateTime = Today
            vForm.txtUsername.Text = "karim"
            vForm.cboSend.EditValue = 1
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            Assert.Equal(2, vForm.BlRptOfflineSyncHistoryGridView.RowCount)

            ' A from date after the till date must be refused with the interval error.
            vForm.deFromDate.DateTime = Today.AddDays(1)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            Assert.Contains("Wrong Date Interval, From Date should be less then Till Date", vForm.SdStatus1.ErrorList)
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LoginHistoryOfAUserIsListedThenClearedAfterTheQuestion()
        ' A log-in of a new user, as the mobile web service records it.
        Dim vUser As String = "u" & Guid.NewGuid.ToString("N").Substring(0, 10)
        ' The log-in is written straight through SD.DataManip with the username as a parameter;
        ' the trailing SELECT 1 gives the statement a result set for the table it builds.
        Dim vDataManip As New SD.DataManip(SD.MainSettings.MySettings)
        Dim vParam As SD.DataParam = vDataManip.CreateParameterManip()
        vParam.AddDataParameter("@strUser", SqlDbType.VarChar, vUser)
        vDataManip.CreateDisconnectedDataTable("INSERT INTO swm_LoginHistory (lh_date, lh_username, fk_rg_id, fk_cmp_seq, lh_app, lh_event) " &
                                               "VALUES (NOW(), @strUser, 1, 1, 'SellDor', 'Login'); SELECT 1", CommandType.Text, vParam.GetParameterColection)
        Dim vForm As New frmLoginHistory
        vForm.Show()
        Try
            vForm.txtUsername.Text = vUser
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            ' The new user has exactly the one log-in inserted above.
            Assert.Equal(1, vForm.BLLoginHistoryAdvBandedGridView.RowCount)

            ' The question's Yes button is clicked; "&" is removed from the button texts because
            ' it marks an access key.
            AnswerDialog(Nothing, Sub(vQuestion) AllControls(vQuestion).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick())
            vForm.btnLoginHistory.PerformClick()
            ' Fill over the past year is expected to return False once the user's history has been
            ' cleared.
            Assert.False(New BLLoginHistory().Fill(Today.AddYears(-1), Today, vUser))
        Finally
            vForm.Close()
        End Try
    End Sub
#End Region

#Region "Helpers"
    Private Shared Function ShowUploadedImages() As frmRptUploadedImages
        ' The title, transaction type and module are set before Show, so they are in place when
        ' the form is shown.
        Dim vForm As New frmRptUploadedImages With {.Text = "Uploaded Images", .TrxType = 1, .ModuleId = 1}
        vForm.Show()
        Return vForm
    End Function

    Private Shared Function Find(Of T As Control)(ByVal Parent As Control, ByVal Name As String) As T
        ' The first control of type T with that exact name is returned; First throws when there is
        ' none.
        Return AllControls(Parent).OfType(Of T).First(Function(c) c.Name = Name)
    End Function

    ''' <summary>A double click on the view's focused row.</summary>
    Private Shared Sub DoubleClick(ByVal View As GridView)
        ' RaiseDoubleClick is non-public on BaseView, so it is invoked through reflection to act
        ' on the view's focused row.
        GetType(DevExpress.XtraGrid.Views.Base.BaseView).GetMethod("RaiseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(View, {EventArgs.Empty})
    End Sub

#End Region

End Class
