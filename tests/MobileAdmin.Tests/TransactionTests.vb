Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The Transaction menu on the test database, driven as a user drives it: registration profiles
''' (grid, server checks, company lines, activation), push notifications and their history. Pushes
''' go to the iPushNotification stand-in's outbox.
''' </summary>
Public Class TransactionTests

    ''' <summary>
    ''' Connect comes first so that LoadCompanyParameters reads company 1 of the test database, the
    ''' company FillProfile and the checks below assume.
    ''' </summary>
    Public Sub New()
        TestDatabase.Connect()
        AppSettings.GetSettings.LoadCompanyParameters()
    End Sub

#Region "Registration profiles"
    <Fact>
    Public Sub ProfileRegisteredInTheGridIsSaved()
        ' A fresh username from a Guid keeps reruns clear of the duplicate checks, because the
        ' saved profile is not deleted afterwards.
        Dim vUser As String = "t" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim vForm As frmRegistrationsProfiles = OpenProfiles("SellDor")
        Try
            Dim vView = vForm.BLRegProfilesGridView
            Assert.Contains("karim", Column(vView, "rg_username"))
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' Ctrl+N is raised on the inner DataGridView in edit mode and adds a row; the new row
            ' is the focused one read next.
            PressKey(vForm.grdRegProfiles, Keys.Control Or Keys.N)
            Dim vRow As DataRow = vView.GetFocusedDataRow
            ' The new row takes its app from the module chosen on the screen.
            Assert.Equal("SellDor", vRow("rg_app"))
            ' The mobile number is built from the same unique username, so the server's mobile
            ' check does not clash with earlier runs.
            FillProfile(vRow, vUser, "+961 70 " & vUser)

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
            ' The value is bound to @strUser; the saved row is found by the unique username.
            Dim vSaved As DataRow = Query("select rg_id, rg_app, fk_grp_seq, rg_AuxType from swm_RegistrationsProfiles where rg_username = @strUser", vUser).Rows(0)
            Assert.Equal("SellDor", vSaved("rg_app"))
            ' Group 2 is the fk_grp_seq that FillProfile typed into the cell.
            Assert.Equal(2, CInt(vSaved("fk_grp_seq")))
            ' The grid is read back from the database with the new id.
            Assert.Contains(vSaved("rg_id").ToString, Column(vView, "rg_id"))
        Finally
            ' CloseProfiles cancels before closing, so a failed assert does not leave unsaved
            ' edits behind.
            CloseProfiles(vForm)
        End Try
    End Sub

    <Fact>
    Public Sub ProfileColumnsAreChecked()
        Dim vProfiles As New BLRegProfiles
        Dim vRow As DataRow = vProfiles.NewRow
        vRow("rg_username") = " "
        ' A username of one space still counts as empty.
        Assert.Equal("Username cannot be empty", vRow.GetColumnError("rg_username"))
        vRow("rg_email") = "sami@cedar"
        Assert.Equal("Email is not valid", vRow.GetColumnError("rg_email"))
        ' An invalid email sets a column error, and the stored value is also cleared to "".
        Assert.Equal("", vRow("rg_email"))
        vRow("rg_email") = "sami@m.cedar.example"
        ' A valid address clears the column error that the bad one set.
        Assert.Equal("", vRow.GetColumnError("rg_email"))
        ' A new row's third party type is still blank when it is activated.
        Dim vNew As DataRow = vProfiles.NewRow
        vNew("rg_active") = True
        Assert.Equal("Third Party Type is not specified", vNew.GetColumnError("rg_AuxType"))
        ' -1 counts as not specified, the same as a blank type.
        vRow("rg_AuxType") = -1
        vRow("rg_active") = True
        Assert.Equal("Third Party Type is not specified", vRow.GetColumnError("rg_AuxType"))
        ' This equals the par_DfSOUsername value that StartTests reads for company 1.
        Assert.Equal("karim", vRow("rg_SOUsername"))
    End Sub

    <Fact>
    Public Sub NewRowWithNoAppYetOffersTheSellDorThirdPartyTypes()
        Dim vForm As frmRegistrationsProfiles = OpenProfiles("SellDor")
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            ' With the grid focused, the new row is drawn before its app is set.
            Dim vView = vForm.BLRegProfilesGridView
            ' Clearing the app reproduces a row drawn before its app is set.
            vView.GetFocusedDataRow()("rg_app") = DBNull.Value
            vView.FocusedColumn = vForm.colrg_AuxType
            vView.ShowEditor()
            ' Showing the editor binds the look-up, whose DataSource is a DataView of the types
            ' offered.
            Dim vTypes As DataView = DirectCast(vView.ActiveEditor, DevExpress.XtraEditors.LookUpEdit).Properties.DataSource
            ' With no app yet, the SellDor types are offered, in this order.
            Assert.Equal({"Salesman", "Client", "<Not Specified>"}, vTypes.Cast(Of DataRowView).Select(Function(r) r("Name").ToString))
        Finally
            CloseProfiles(vForm)
        End Try
    End Sub

    <Fact>
    Public Sub DuplicatesAreRefusedInTheGridAndOnTheServer()
        Dim vForm As frmRegistrationsProfiles = OpenProfiles("SellDor")
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            PressKey(vForm.grdRegProfiles, Keys.Control Or Keys.N)
            ' The username given here is already in the listed grid, so the clash is found among
            ' the grid's own lines before the server is asked.
            FillProfile(vForm.BLRegProfilesGridView.GetFocusedDataRow, "rami", "+961 70 000001")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("Duplicate Lines For Same Username: rami", vForm.SdStatus1.ErrorList)
            ' A refused save keeps the screen in Edit.
            Assert.Equal(SD.FormManagementStatus.Edit, vForm.FormManagement.FormStatus)
        Finally
            CloseProfiles(vForm)
        End Try

        ' Only Karim in the grid: Rami's mobile number is found on the server.
        vForm = OpenProfiles("SellDor", "karim")
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' This number belongs to seed profile 3, which is not in this filtered grid, so only
            ' the server check can find it.
            vForm.BLRegProfilesGridView.GetDataRow(0)("rg_mobilenbr") = "+961 3 333333"
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("Mobile Nbr. +961 3 333333 is already used by profile 3 in SellDor", vForm.SdStatus1.ErrorList)
            Assert.Equal(SD.FormManagementStatus.Edit, vForm.FormManagement.FormStatus)
        Finally
            CloseProfiles(vForm)
        End Try
    End Sub

    <Fact>
    Public Sub ServerChecksAndUserCountsLeaveTheDeletedProfilesOut()
        Dim vProfiles As New BLRegProfiles
        ' Fill takes the profile ids as a string; here only profile 1 is loaded.
        Assert.True(vProfiles.Fill("1"))
        vProfiles.Rows(0)("rg_mobilenbr") = "+961 3 333333"
        ' The copy is a snapshot holding the changed number, passed as the edited rows.
        Dim vEdited As DataTable = vProfiles.Copy
        Dim vSellDor As Integer = CInt(Query("select count(*) from swm_RegistrationsProfiles where rg_app = 'SellDor'").Rows(0)(0))

        ' The third argument is the list of profiles being deleted; when it is empty, the number
        ' clash gives one error row.
        Assert.Equal(1, vProfiles.ValidateRegProfiles(vEdited, Nothing, "", "").Rows.Count)
        ' Profile 3, whose number it is, is being deleted in the same save.
        Assert.Equal(0, vProfiles.ValidateRegProfiles(vEdited, Nothing, "3", "").Rows.Count)
        ' The deleted ids are a comma list. The result is 2 fewer SellDor users, so profiles 3 and
        ' 5 are both SellDor and both left out of the count.
        Dim vCounts As DataTable = vProfiles.GetRegProfilesNbUsersEdit(vEdited, Nothing, "3,5", "")
        Assert.Equal(vSellDor - 2, CInt(vCounts.Select("rg_app = 'SellDor'")(0)("rg_nbUsers")))
    End Sub

    <Fact>
    Public Sub CompanyLinesAreCheckedWhenTheirDialogCloses()
        ' Karim's username and password open a database session (the seed's login); Rami's do not.
        Assert.Equal("", CheckLines(1, Sub(l) l.Rows(0)("rgp_ProfileDescription") = "Van seller"))
        Assert.Contains("Profile Username/Password does not match with Third Party Username/Password, Profile Company: 01",
                        CheckLines(3, Sub(l) l.Rows(0)("rgp_ProfileDescription") = "Pre-seller"))
        Dim vErrors As String = CheckLines(1, Sub(l)
                                                   l.Rows(0)("rgp_printerType") = "CPCL"
                                                   l.Rows(0)("rgp_printerPaperWidth") = 3D
                                                   Dim vCopy As DataRow = l.NewRow
                                                   vCopy.ItemArray = l.Rows(0).ItemArray
                                                   vCopy("rgp_id") = -9
                                                   l.Rows.Add(vCopy)
                                               End Sub)
        Assert.Contains("Printer type/ paper width cannot be empty for profiles: 01", vErrors)
        ' The printer error and the duplicate error both come out of the one closing check.
        Assert.Contains("Duplicate Lines For Same Company, Company: 01", vErrors)
        ' A line's company cleared in its cell takes the branch chosen for it along.
        CheckLines(1, Sub(l)
                          l.Rows(0)("JDBrCode") = "B1"
                          l.Rows(0)("JDBrName") = "Main"
                          ' CheckLines has the dialog shown, so it is the only open form of its
                          ' type.
                          Dim vView = Application.OpenForms.OfType(Of frmRegProfilesParams).Single.BLRegProfilesParamsGridView
                          vView.FocusedColumn = vView.Columns("CmpCode")
                          vView.ShowEditor()
                          ' Clearing the company in its cell editor, rather than in the row, is
                          ' what clears the branch too.
                          vView.ActiveEditor.EditValue = ""
                          Assert.Equal(DBNull.Value, l.Rows(0)("JDBrCode"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub ActivationIsSentToTheProfilesDevices()
        Dim vForm As frmRegistrationsProfiles = OpenProfiles("Calia", "market1")
        Try
            Dim vView = vForm.BLRegProfilesGridView
            Dim vSent As Integer = CInt(vView.GetDataRow(0)("rg_NotificationSent"))
            ' One second back, so a file written in the same second as the click still passes
            ' Outbox's >= comparison.
            Dim vBefore As Date = Now.AddSeconds(-1)
            vView.FocusedColumn = vForm.colSendNotification
            vView.ShowEditor()
            Dim vButton = DirectCast(vView.ActiveEditor, DevExpress.XtraEditors.ButtonEdit)
            ' Clicking the editor button in the send column sends the activation for the focused
            ' row.
            vButton.PerformClick(vButton.Properties.Buttons(0))

            Assert.Equal("Token: f6e5d4c3b2a1- Sent", vView.GetDataRow(0)("NotifStatus"))
            ' rg_id 2 is the profile this filter lists; its sent counter goes up by one.
            Assert.Equal(vSent + 1, CInt(Query("select rg_NotificationSent from swm_RegistrationsProfiles where rg_id = 2").Rows(0)(0)))
            ' The device gets the password; the history keeps the protocol without it.
            Assert.Equal("1///market1//////https://ws.cedar-trading.example/calia///CaliaWS", Query("select nh_NotificationProtocol from swm_NotificationsHistory where fk_rg_id = 2 order by nh_id desc").Rows(0)(0).ToString)
            ' The outbox message holds the device, the protocol with the password, and the
            ' activation text.
            Assert.Contains(Outbox(vBefore), Function(m) m.Contains("Device: IOS f6e5d4c3b2a1") AndAlso m.Contains("1///market1///m1234///") AndAlso m.Contains("Account 'market1' Successfully Activated"))
        Finally
            vForm.Close()
        End Try
    End Sub
#End Region

#Region "Notifications"
    <Fact>
    Public Sub MessageIsSentToTheTickedDevicesAndRecorded()
        ' A unique text lets the history query and the outbox check find only this send.
        Dim vText As String = "Price list " & Guid.NewGuid.ToString("N")
        Dim vForm As New frmSendNotification
        vForm.Show()
        Try
            vForm.btnSend.PerformClick()
            Assert.Contains("Enter Notification Text", vForm.SdStatus1.ErrorList)
            ' Sending with no text and no ticked profile reports both errors at once.
            Assert.Contains("Check At Least One Profile From The Grid", vForm.SdStatus1.ErrorList)

            vForm.txtUsername.EditValue = "karim"
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            Dim vView = vForm.BLProfilesGridView
            Assert.Equal(2, vView.RowCount)
            vView.GetDataRow(0)("SendNot") = True
            ' The combo is set to the enum's value cast to Integer.
            vForm.cboApplication.EditValue = CInt(iPushNotification.MobileAppCode.SellDor)
            vForm.memoEditNotification.EditValue = vText
            vForm.btnSend.PerformClick()

            Assert.Equal("Sent", vForm.BLProfilesGridView.GetDataRow(0)("Sending"))
            ' The unticked row gets no status: it is either DBNull or "".
            Assert.True(IsDBNull(vForm.BLProfilesGridView.GetDataRow(1)("Sending")) OrElse vForm.BLProfilesGridView.GetDataRow(1)("Sending") = "")
            Dim vHistory As DataTable = Query("select fk_rg_id, nh_NotificationSent, nh_MobileApp from swm_NotificationsHistory where nh_Notification = @strText", vText)
            Assert.Equal(1, vHistory.Rows.Count)
            Assert.Equal("SellDor", vHistory.Rows(0)("nh_MobileApp"))
            Assert.Equal(1, CInt(vHistory.Rows(0)("nh_NotificationSent")))
            ' Date.MinValue takes every outbox file, so Single proves the unique text was sent
            ' exactly once.
            Assert.Single(Outbox(Date.MinValue), Function(m) m.Contains(vText))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HistoryIsListedByDatesAndFilters()
        Dim vForm As New frmNotificationsHistory
        vForm.Show()
        Try
            vForm.dtFromDate.DateTime = Today.AddDays(1)
            vForm.dtTillDate.DateTime = Today
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            ' From after Till is refused before listing.
            Assert.Contains("Wrong Date Interval, From Date should be less then Till Date", vForm.SdStatus1.ErrorList)

            vForm.dtFromDate.DateTime = Today.AddDays(-10)
            vForm.cboStatus.SelectedIndex = 0
            vForm.txtUsername.EditValue = "rami"
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            Dim vView = vForm.BLNotificationsHistoryAdvBandedGridView
            ' Distinct shows that every row listed for that username failed.
            Assert.Equal({"Failed"}, Column(vView, "NotificationSentDesc").Distinct.ToArray)
            Assert.Contains("Device token not registered", Column(vView, "nh_NotificationInfo"))

            ' Every notification went to profiles of company 01, so company 02 lists none.
            vForm.cboStatus.SelectedIndex = 2
            vForm.txtUsername.EditValue = ""
            ' The company filter is set through its F2 look-up, the same way as the other pickers.
            Pick(vForm.txtCompany, "Company", "02")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
            Assert.Equal(0, vView.RowCount)
        Finally
            vForm.Close()
        End Try
    End Sub
#End Region

#Region "Helpers"
    ''' <summary>The profiles screen listing an app's profiles since 2024 (active or not).</summary>
    Private Shared Function OpenProfiles(ByVal App As String, Optional ByVal Username As String = "") As frmRegistrationsProfiles
        Dim vForm As New frmRegistrationsProfiles
        vForm.Show()
        vForm.LookUpEditModule.EditValue = App
        ' Index 2 lists active and inactive profiles alike.
        vForm.cboActive.SelectedIndex = 2
        ' A fixed start date keeps the seed profiles in range whatever the day the tests run.
        vForm.deFromDate.DateTime = #1/1/2024#
        vForm.txtUsername.EditValue = Username
        vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Browse)
        Return vForm
    End Function

    ''' <summary>Cancels what is being edited and closes the screen.</summary>
    Private Shared Sub CloseProfiles(ByVal Form As frmRegistrationsProfiles)
        ' Cancel first, so closing does not find pending edits.
        Form.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Cancel)
        Form.Close()
    End Sub

    ''' <summary>A client profile of company 1 as typed in the grid's cells.</summary>
    Private Shared Sub FillProfile(ByVal Row As DataRow, ByVal Username As String, ByVal Mobile As String)
        Row("rg_firstname") = "Test"
        Row("rg_lastname") = Username
        Row("rg_username") = Username
        Row("rg_password") = "p1234"
        Row("rg_WsName") = "SellDorWS"
        Row("rg_wsurl") = "https://ws.cedar-trading.example/selldor"
        Row("rg_email") = Username & "@cedar.example"
        Row("rg_mobilenbr") = Mobile
        Row("rg_AuxType") = 1
        ' The third-party id, type 1, company 1 and group 2 are filled together, as the grid's
        ' cells would be.
        Row("fk_aux_id") = 202
        Row("fk_cmp_seq") = 1
        Row("CmpCode") = "01"
        Row("fk_grp_seq") = 2
        Row("grp_name") = "Pre-Sellers"
    End Sub

    ''' <summary>
    ''' The company-lines dialog of a salesman profile, opened in edit as the profiles screen opens
    ''' it, with its lines changed by Change; the errors its closing check reports.
    ''' </summary>
    Private Shared Function CheckLines(ByVal ProfileId As Integer, ByVal Change As Action(Of DataTable)) As String
        Dim vProfiles As New BLRegProfiles
        ' The profile is filled by its id as a string, and its lines by the id as an integer.
        vProfiles.Fill(ProfileId.ToString)
        Dim vLines As New BLRegProfilesParams
        vLines.Fill(ProfileId)
        Dim vDialog As New frmRegProfilesParams
        vDialog.BlProfileParams = vLines
        vDialog.DrRegProfile = CType(vProfiles.Rows(0), DSInitialization.spwm_GetRegistrationsProfilesRow)
        vDialog.AuxType = Notification.ThirdPartyType.Salesman
        ' The dialog is set up as the profiles screen sets it up, in Edit with a salesman profile,
        ' so ValidateForm runs its checks as it does there.
        vDialog.FrmStatus = SD.FormManagementStatus.Edit
        vDialog.Show()
        Try
            Change(vLines)
            ' ValidateForm is the closing check; when it passes, no errors are returned.
            If vDialog.ValidateForm() Then Return ""
            Return vDialog.SdStatus1.ErrorList
        Finally
            ' RejectChanges in Finally undoes Change's edits to the lines, even when the check or
            ' an assert fails.
            vLines.RejectChanges()
            vDialog.Close()
        End Try
    End Function

    ''' <summary>A key pressed in a grid, as the keyboard raises it.</summary>
    Private Shared Sub PressKey(ByVal Grid As Control, ByVal Key As Keys)
        Dim vInner As Control = Grid.Controls.OfType(Of DataGridView).First
        For Each vName As String In {"OnKeyDown", "OnKeyUp"}
            ' Key down then key up, both raised on the inner DataGridView, as a real key press
            ' would raise them.
            GetType(DataGridView).GetMethod(vName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vInner, {New KeyEventArgs(Key)})
        Next
    End Sub

    Private Shared Function Column(ByVal View As DevExpress.XtraGrid.Views.Base.ColumnView, ByVal FieldName As String) As List(Of String)
        ' Each row's value goes through ToString, so DBNull comes back as "".
        Return Enumerable.Range(0, View.RowCount).Select(Function(h) View.GetDataRow(h)(FieldName).ToString).ToList
    End Function

    ''' <summary>The notifications the push stand-in kept since a moment.</summary>
    Private Shared Function Outbox(ByVal Since As Date) As IEnumerable(Of String)
        Dim vFolder As String = iPushNotification.PushNotif.OutboxFolder
        ' When the folder does not exist yet, the outbox is empty rather than an error.
        If Not IO.Directory.Exists(vFolder) Then Return {}
        Return IO.Directory.GetFiles(vFolder).Where(Function(f) IO.File.GetLastWriteTime(f) >= Since).Select(Function(f) IO.File.ReadAllText(f)).ToArray
    End Function
#End Region

End Class
