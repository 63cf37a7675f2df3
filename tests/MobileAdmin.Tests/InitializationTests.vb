Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The Initialization menu on the test database, driven as a user drives it: About Us edited as
''' HTML, a news item made with sub-items, edited, notified and deleted, the services overview
''' opening the chosen service, then the checks a news item and a sub-item's gallery rest on.
''' </summary>
Public Class InitializationTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test connects to the test database and
    ''' loads the session first. The assertion makes a failed session load stop the test here,
    ''' before any form is shown.
    ''' </summary>
    Public Sub New()
        TestDatabase.Connect()
        Assert.True(AppSettings.GetSettings.LoadMain())
    End Sub

    <Fact>
    Public Sub AboutUsEditedAsHtmlIsSavedAndKeepsItsImages()
        ' The text typed into the HTML dialog must come back from swm_AboutUs exactly as typed, so
        ' the HTML path stores the markup unchanged.
        Assert.Equal("<html><body><p>Open on Sundays.</p></body></html>", SaveAboutUsEditedIn("HTML", Function(f) f.btnHtml, Sub(vHtml) CType(vHtml, frmHtml).txtHtml.Text = "<html><body><p>Open on Sundays.</p></body></html>"))
        ' The gallery was not opened: the images deleted before the save are written back.
        Assert.Equal("warehouse.jpg", Query("select group_concat(URL) from swm_Images where ScreenType = 3 and ParentID = 1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AboutUsEditedInTheRichTextEditorIsSavedWithTheMobileViewportTag()
        ' Only plain text goes into the rich text editor, so the viewport tag can only come from
        ' the save itself; Contains is used because the rest of the stored markup is not pinned.
        Assert.Contains("<meta name=""viewport"" content=""width=device-width; initial-scale=1.0; maximum-scale=3.0;"" />", SaveAboutUsEditedIn("Rich Text Editor", Function(f) f.btnEditor, Sub(vEditor) CType(vEditor, frmRichText).rchTxt.Text = "Open daily."))
    End Sub

    <Fact>
    Public Sub NewsItemIsMadeWithSubItemsEditedNotifiedAndDeleted()
        ' NewsServices is set before Show, so the screen type is already in place when the form is
        ' shown.
        Dim vForm As New frmNewsEvents With {.NewsServices = BLNewsEvents.ScreenType.NewsEvents}
        vForm.Show()
        Try
            ' Add puts the form in insert mode; the title and description are then set on the
            ' editors, as a user would type them.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            vForm.Nev_nameTextEdit.EditValue = "Summer Festival"
            vForm.Nev_descTextEdit.EditValue = "Free tastings in July."
            AddSubItem(vForm, "Tasting Day Beirut")
            AddSubItem(vForm, "Tasting Day Saida")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' The form returning to Browse is how a successful save shows; a refused save leaves
            ' it in Insert.
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
            ' The new item's ID is read back from the current row after the save and is used for
            ' every later database check, including the one after the delete.
            Dim vId As Integer = CInt(vForm.FormManagement.GetCurrentRow()("ID"))
            Assert.Equal("Tasting Day Beirut 1|Tasting Day Saida 2", SubItems(vId))

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' One click on a sub-item's send button sends it; the item's and the sub-item's push reach
            ' each unblocked device of company 01's active profiles.
            ClickCell(vForm.BlSubNewsEventsGridView, 0, vForm.colSendNotif, True)
            ' The expected device list is built from the profiles to notify for company seq 1, one
            ' "rg_id token Sent" entry per row. It is sorted so it can be compared with Sends,
            ' whose rows come ordered by profile, then token.
            Dim vProfiles As New BLProfilesToSendNotif
            vProfiles.Fill(intCmpSeq:=1)
            Dim vDevices As String = String.Join(",", vProfiles.AsEnumerable.Select(Function(r) r("rg_id") & " " & r("rgt_devicetoken") & " Sent").OrderBy(Function(t) t, StringComparer.Ordinal))
            Assert.Equal("4: " & vDevices, Sends("Subnews - Tasting Day Beirut"))
            ' The logo cell's View button slides the image viewer out with the sub-item's logo.
            vForm.BlSubNewsEventsGridView.GetDataRow(0)("Logo") = "cola.png"
            ClickCell(vForm.BlSubNewsEventsGridView, 0, vForm.colsne_logo, True)
            Assert.True(vForm.DockPanImgViewer.Visible AndAlso vForm.picEditDock.Image IsNot Nothing)
            vForm.BlSubNewsEventsGridView.FocusedRowHandle = 1
            PressKey(vForm.grdSub, Keys.Control Or Keys.R)
            vForm.btnSendNotification.PerformClick()
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal("Tasting Day Beirut 1", SubItems(vId))
            Assert.Equal("3: " & vDevices, Sends("Summer Festival - Free tastings in July."))

            ' The answer is set up before Delete, so the confirmation the delete asks is answered
            ' Yes.
            AnswerMessage("Yes")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Delete)
            Assert.Equal(0, CInt(Query("select count(*) from swm_newsevents where ID = @intId", vId).Rows(0)(0)))
            ' The item's sub-items go with it: none are left under its ID.
            Assert.Equal("", SubItems(vId))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ServicesOverviewListsTheSubItemsOfTheFocusedServiceAndOpensIt()
        ' The service is made through the BL class rather than a form, so the overview has a
        ' service of its own to open.
        Dim vService As New BLNewsEvents(BLNewsEvents.ScreenType.Services)
        Dim vRow As DataRow = vService.NewRow
        vRow(vService.NameColumn) = "Cold Room Rental"
        vRow(vService.DateColumn) = Today
        vRow(vService.StatusColumn) = True
        vService.Rows.Add(vRow)
        ' The save fills the row's ID column, and the ID is read back from the row afterwards.
        Assert.True(vService.MyUtil.Save(True))
        Dim vId As Integer = CInt(vRow(vService.IDColumn))

        Dim vList As New frmNewsEventsList With {.NewsServices = BLNewsEvents.ScreenType.Services}
        vList.Show()
        Try
            ' The Services overview has its own caption and hides the sub-items' till date column.
            Assert.Equal("Services Overview", vList.Text)
            Assert.False(vList.colSubTillDate.Visible)
            ' The sub-items binding source follows the focused row: row 0 is expected to be a
            ' seeded service with the single sub-item "Weekly Visit", and row 1 the service made
            ' here, which has none.
            vList.grvNewsEvents.FocusedRowHandle = 0
            Assert.Equal("Weekly Visit", String.Join("|", vList.SubNewsEventsBindingSource.Cast(Of DataRowView).Select(Function(r) r("Name"))))
            vList.grvNewsEvents.FocusedRowHandle = 1
            Assert.Equal(0, vList.SubNewsEventsBindingSource.Count)

            ' OnDoubleClick is protected, so it is invoked through reflection on the grid's inner
            ' control while row 1 is focused. Single then fails unless exactly one news form was
            ' opened.
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Inner(vList.grdNewsEvents), {EventArgs.Empty})
            Dim vForm As frmNewsEvents = Application.OpenForms.OfType(Of frmNewsEvents).Single
            Try
                Assert.Equal("Services", vForm.Text)
                Assert.Equal(vId, CInt(vForm.FormManagement.GetCurrentRow()("ID")))
            Finally
                ' The opened form is closed in its own Finally block, so the list is still closed
                ' if this check fails.
                vForm.Close()
            End Try
        Finally
            vList.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NewsItemNeedsATitleAndSubItemsWhoseTillDateIsNotBeforeTheirDate()
        Dim vForm As New frmNewsEvents With {.NewsServices = BLNewsEvents.ScreenType.NewsEvents}
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            ' Saving a blank new item must give both errors at once, the missing title and the
            ' empty sub-items grid.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("Title cannot be empty", vForm.SdStatus1.ErrorList)
            Assert.Contains("Please Fill Items In The Grid", vForm.SdStatus1.ErrorList)

            vForm.Nev_nameTextEdit.EditValue = "Winter Sale"
            Dim vSubItem As DataRow = AddSubItem(vForm, "Coats")
            ' The till date is one day before the sub-item's own date (for example 10 March
            ' becomes 9 March). Date is read from the new row, so Ctrl+N must fill it.
            vSubItem("TillDate") = CDate(vSubItem("Date")).AddDays(-1)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("Till Date Cannot Be greater then From Date", vForm.SdStatus1.ErrorList)
            Assert.Equal(SD.FormManagementStatus.Insert, vForm.FormManagement.FormStatus)
            Assert.Equal(0, CInt(Query("select count(*) from swm_newsevents where Name = 'Winter Sale'").Rows(0)(0)))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GalleryOfANewSubItemHoldsNoImageOfTheOthers()
        ' The seed's first news item: its sub-item "Colas -10%" has two images.
        Dim vForm As New frmNewsEvents With {.NewsServices = BLNewsEvents.ScreenType.NewsEvents}
        vForm.Show()
        Try
            ' The first record is opened in edit mode; the comment above says which seeded item
            ' that is and which images it has.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.First)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            AddSubItem(vForm, "Orange -5%")
            ' The -1 makes the assertion fail if the gallery never opened.
            Dim vImages As Integer = -1
            ' The answer is set up before the cell's button is clicked; it counts every gallery
            ' item, then closes the gallery.
            AnswerDialog("Image Gallery", Sub(vGallery)
                                              vImages = CType(vGallery, frmImageGallery).Gallery1.Gallery.GetAllItems.Count
                                              vGallery.Close()
                                          End Sub)
            With vForm.BlSubNewsEventsGridView
                ' The gallery column is focused and its editor is shown, so ActiveEditor is the
                ' ButtonEdit of the new, still focused sub-item; its first button opens the
                ' gallery.
                .FocusedColumn = vForm.colImagesGalley
                .ShowEditor()
                Dim vButton As DevExpress.XtraEditors.ButtonEdit = CType(.ActiveEditor, DevExpress.XtraEditors.ButtonEdit)
                vButton.PerformClick(vButton.Properties.Buttons(0))
            End With
            ' A new sub-item's gallery must be empty, with none of the other sub-item's images in
            ' it.
            Assert.Equal(0, vImages)
        Finally
            vForm.Close()
        End Try
    End Sub

#Region " Helpers "
    ''' <summary>About Us edited: Edit, the text set in the dialog the button opens, then Save;
    ''' gives the stored HTML.</summary>
    Private Shared Function SaveAboutUsEditedIn(ByVal Caption As String, ByVal Button As Func(Of frmAboutUs, DevExpress.XtraEditors.SimpleButton), ByVal Answer As Action(Of Form)) As String
        ' Both About Us tests go through here: the form is closed in the Finally block even when
        ' an assertion fails.
        Dim vForm As New frmAboutUs
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' The answer is set up before the button click that opens the dialog; it runs the
            ' caller's edit and then closes the dialog.
            AnswerDialog(Caption, Sub(vDialog)
                                      Answer(vDialog)
                                      vDialog.Close()
                                  End Sub)
            ' The button is chosen by a selector rather than passed in, because it belongs to the
            ' form created in this function.
            Button(vForm).PerformClick()
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
            ' The stored HTML is read from the About Us row with au_ID 1.
            Return CStr(Query("select au_DescriptionHtml from swm_AboutUs where au_ID = 1").Rows(0)(0))
        Finally
            vForm.Close()
        End Try
    End Function

    ''' <summary>Ctrl+N in the sub-items grid, then the new row's title.</summary>
    Private Shared Function AddSubItem(ByVal Form As frmNewsEvents, ByVal Title As String) As DataRow
        ' Ctrl+N is expected to add a row and focus it, so the focused data row is the new
        ' sub-item.
        PressKey(Form.grdSub, Keys.Control Or Keys.N)
        Dim vRow As DataRow = Form.BlSubNewsEventsGridView.GetFocusedDataRow
        vRow("Name") = Title
        Return vRow
    End Function

    ''' <summary>A key pressed in a grid: its inner grid control gets it as from the keyboard.</summary>
    Private Shared Sub PressKey(ByVal Grid As DevExpress.XtraGrid.GridControl, ByVal Key As Keys)
        ' OnKeyDown and OnKeyUp are protected members of Control, so they are invoked through
        ' reflection, in that order, as a real key press raises them.
        For Each vName As String In {"OnKeyDown", "OnKeyUp"}
            GetType(Control).GetMethod(vName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Inner(Grid), {New KeyEventArgs(Key)})
        Next
    End Sub

    Private Shared Function Inner(ByVal Grid As DevExpress.XtraGrid.GridControl) As Control
        ' The grid's key handling is driven through the first DataGridView among its direct child
        ' controls; First throws if the grid has none.
        Return Grid.Controls.OfType(Of DataGridView).First
    End Function

    ''' <summary>The pushes of a message in the history: protocol, then profile, device token and answer of each.</summary>
    Private Shared Function Sends(ByVal Message As String) As String
        ' Rows are ordered by profile, then device token. The result is the first row's protocol
        ' followed by every push, for example "4: 1 abc Sent,2 def Sent"; Rows(0) throws when
        ' nothing was recorded for the message.
        Dim vRows As DataTable = Query("select nh_NotificationProtocol, concat(fk_rg_id, ' ', nh_devicetoken, ' ', nh_NotificationInfo) from swm_NotificationsHistory " &
                                       "where nh_Notification = @strMessage order by fk_rg_id, nh_devicetoken", Message)
        Return vRows.Rows(0)(0).ToString & ": " & String.Join(",", vRows.AsEnumerable.Select(Function(r) r(1).ToString))
    End Function

    ''' <summary>A news item's stored sub-items: title and order, in order.</summary>
    Private Shared Function SubItems(ByVal Id As Integer) As String
        ' Only screen type 1 rows of that parent are read, ordered by Ord and then SubID; this
        ' gives "" when there are none, or for example "Tasting Day Beirut 1|Tasting Day Saida 2".
        Return String.Join("|", Query("select Name, Ord from swm_SubNewsEvents where ScreenType = 1 and ParentID = @intId order by Ord, SubID", Id).AsEnumerable.Select(Function(r) r(0).ToString & " " & r(1).ToString))
    End Function
#End Region

End Class
