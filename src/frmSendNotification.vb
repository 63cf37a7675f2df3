''' <summary>
''' A form for sending a push notification: the user filters registered mobile profiles, ticks some
''' of them in a grid, and sends the typed text to each ticked device. Load sets up security,
''' validators, the grid, the lookup combos and the application list. Browse fills the profile table
''' from the filter fields and from a detached header row that the company, third-party and
''' user-role help screens write their hidden keys into. Send validates, copies the table into
''' pBLProfilesToSendNotTemp and runs a BackgroundWorker that pushes once per distinct device and
''' records history for every ticked row. Meanwhile a modal loading dialog blocks; when the worker
''' completes it closes the dialog, and the copy, now carrying results, is merged into a fresh table
''' that is rebound to the grid.
''' </summary>
Public Class frmSendNotification : Implements SD.IFormManagement

    ''' <summary>
    ''' Form helper tied to this form; FormManagement hands out this same instance, and Load,
    ''' ValidateForm and LockUnlock drive the grid, validators and status bar through it.
    ''' </summary>
    Dim MyUtil As SD.FormManagement = New SD.FormManagement(Me)
    ''' <summary>
    ''' Grid-bound profile table that Browse fills. After every send it is replaced by a new
    ''' instance merged from the worker's copy, so references to the old instance stop seeing
    ''' updates.
    ''' </summary>
    Private pBLProfilesToSendNot As BLProfilesToSendNotif = New BLProfilesToSendNotif
    Private WithEvents bgWorker As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Created anew for each send; RunWorkerCompleted closes and disposes it, which ends the
    ''' ShowDialog call in btnSend_Click.
    ''' </summary>
    Private pDlgLoading As dlgLoading
    ''' <summary>
    ''' Set True before each send and cleared by DoWork when any device fails or an exception
    ''' occurs. It is written on the worker thread and read on the UI thread only after the dialog
    ''' has closed, and it decides whether the NotInfo column is shown.
    ''' </summary>
    Private blnSent As Boolean
    ''' <summary>
    ''' Working copy that the worker thread edits, so the table bound to the grid is not touched off
    ''' the UI thread.
    ''' </summary>
    Private pBLProfilesToSendNotTemp As New BLProfilesToSendNotif
    Private pBLModules As BLModules = New BLModules
    Private _MainSettings As SD.MainSettings
    ''' <summary>
    ''' Falls back to SD.MainSettings.MySettings on first read when nothing has been assigned.
    ''' </summary>
    Public Property MainSettings() As SD.MainSettings
        Get
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property

    ''' <summary>
    ''' A detached row (NewRow is never added to its table) that holds the hidden keys picked
    ''' through the help screens. Browse and ShowThirdPartyHelp read it, and a column still DBNull
    ''' means nothing was picked.
    ''' </summary>
    Dim pHeaderRow As DataRow
    Private Function GetHeaderRow() As Object
        Return pHeaderRow
    End Function
    ''' <summary>
    ''' Must run before any help screen or Browse reads GetHeaderRow; until then pHeaderRow is
    ''' Nothing and indexing it throws. Load calls it for that reason.
    ''' </summary>
    Private Sub CreateTable()
        Dim DtHeaderTable As DataTable = New DataTable
        DtHeaderTable.Columns.Add("CmpCode", Type.GetType("System.String"))
        DtHeaderTable.Columns.Add("CmpSeq", Type.GetType("System.Decimal"))
        DtHeaderTable.Columns.Add("AuxType", Type.GetType("System.String"))
        DtHeaderTable.Columns.Add("AuxName", Type.GetType("System.String"))
        DtHeaderTable.Columns.Add("AuxId", Type.GetType("System.Decimal"))
        DtHeaderTable.Columns.Add("UserRole", Type.GetType("System.String"))
        pHeaderRow = DtHeaderTable.NewRow()
    End Sub
    Private Sub txtThirdParty_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtThirdParty.KeyDown
        If e.KeyCode = Keys.F2 Then
            ShowThirdPartyHelp(True)
        End If
    End Sub

    Private Sub txtThirdParty_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtThirdParty.Validating
        ShowThirdPartyHelp(False)
    End Sub
    ''' <summary>
    ''' F2 passes True and Validating passes False. The selected help row's Name goes into the
    ''' textbox and the AuxName column, and its Seq goes into AuxId. The function returns True when
    ''' the box is read-only or Show returns True; otherwise it ends with the default False.
    ''' </summary>
    Private Function ShowThirdPartyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtThirdParty.Properties.ReadOnly Then Return True

            ' The third-party search is narrowed by the company already picked; with no company,
            ' CmpSeq is DBNull and 0 is passed.
            Dim intCmpSeq As Integer = IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq"))

            Dim pBLHelp As BLHelp = New BLHelp
            Dim pSDHelpScreen As SD.SDHelpScreen = New SD.SDHelpScreen
            pSDHelpScreen.BlnFromF2 = blnFromKey
            pSDHelpScreen.TouchScreen = False
            pSDHelpScreen.OnlyForDisplay = txtThirdParty.Properties.ReadOnly
            pSDHelpScreen.SetHeaderValue("Third Party")
            pSDHelpScreen.SourceDataRow = GetHeaderRow()
            pSDHelpScreen.CallerControl = Me

            pSDHelpScreen.AddValueBinding(txtThirdParty, "AuxName", "Name")
            pSDHelpScreen.AddValueBinding("AuxId", "Seq", DBNull.Value)

            ' The list offered is filtered by the trimmed text already typed in the box.
            pSDHelpScreen.Initialize(pBLHelp.GetThirdPartyHelp(txtThirdParty.Text.Trim, intCmpSeq))
            pSDHelpScreen.AutoFitColumn = True
            If pSDHelpScreen.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub txtCompany_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowCompanyHelp(True)
        End If
    End Sub

    Private Sub txtCompany_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCompany.Validating
        ShowCompanyHelp(False)
    End Sub
    ''' <summary>
    ''' Picks a company the same way, writing CmpCode and CmpSeq into the header row. The CmpSeq
    ''' written here later narrows ShowThirdPartyHelp and Browse.
    ''' </summary>
    Private Function ShowCompanyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtCompany.Properties.ReadOnly Then Return True

            Dim pBLHelp As BLHelp = New BLHelp
            Dim pSDHelpScreen As SD.SDHelpScreen = New SD.SDHelpScreen
            pSDHelpScreen.BlnFromF2 = blnFromKey
            pSDHelpScreen.TouchScreen = False
            pSDHelpScreen.OnlyForDisplay = txtCompany.Properties.ReadOnly
            pSDHelpScreen.SetHeaderValue("Company")
            pSDHelpScreen.SourceDataRow = GetHeaderRow()
            pSDHelpScreen.CallerControl = Me

            pSDHelpScreen.AddValueBinding(txtCompany, "CmpCode", "Code")
            pSDHelpScreen.AddValueBinding("CmpSeq", "Seq", DBNull.Value)


            ' The company list is restricted by the displayed text of the application combo, so
            ' changing the application changes which companies are offered.
            pSDHelpScreen.Initialize(pBLHelp.GetCompanyHelp(txtCompany.Text.Trim, "", Me.cboApplication.Text))
            pSDHelpScreen.AutoFitColumn = True
            pSDHelpScreen.SetColumnProperty("AccCmpSeq", False)
            If pSDHelpScreen.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub txtUserRole_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserRole.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowUserRoleHelp(True)
        End If
    End Sub

    Private Sub txtUserRole_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUserRole.Validating
        ShowUserRoleHelp(False)
    End Sub
    ''' <summary>
    ''' Only the role name is bound; no sequence column is written, and Browse passes UserRole as
    ''' text.
    ''' </summary>
    Private Function ShowUserRoleHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtUserRole.Properties.ReadOnly Then Return True

            Dim pBLHelp As BLHelp = New BLHelp
            Dim pSDHelpScreen As SD.SDHelpScreen = New SD.SDHelpScreen
            pSDHelpScreen.BlnFromF2 = blnFromKey
            pSDHelpScreen.TouchScreen = False
            pSDHelpScreen.OnlyForDisplay = txtUserRole.Properties.ReadOnly
            pSDHelpScreen.SetHeaderValue("User Role")
            pSDHelpScreen.SourceDataRow = GetHeaderRow()
            pSDHelpScreen.CallerControl = Me

            pSDHelpScreen.AddValueBinding(txtUserRole, "UserRole", "UserName")

            pSDHelpScreen.Initialize(pBLHelp.GetUserRoleHelp(txtUserRole.Text.Trim, ""))
            pSDHelpScreen.AutoFitColumn = True
            If pSDHelpScreen.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Order matters: security and validators come first, then the table is bound, and CreateTable
    ''' runs before anything can open a help screen or call Browse.
    ''' </summary>
    Private Sub frmSendNotification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MyUtil.FillSecurity(MainSettings, "MnuSendNotification")


        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)
        DxErrorProvider1.ClearErrors()

        MyUtil.InitializeForm(pBLProfilesToSendNot, BLProfilesToSendNotifBindingSource, pBLProfilesToSendNot.rg_idColumn, SdNavigatorBar1, SdStatus1)
        MyUtil.UseMultiThread = False

        pBLProfilesToSendNot.BlockOldDeviceTokens()

        CreateTable()

        grdProfiles.ShowOnlyPredefinedDetails = True

        MyUtil.SDGrid.SetProperties(BLProfilesGridView, False, False, False, True, True, True, True, False)

        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.AddType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.DeleteType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.EditType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.FirstType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.ImportType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.LastType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.NextType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.PrevType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.SearchType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.PrintListType)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.ViewType)

        Tools.FillReferencesDataTables(Me.DSInitialization.dtThirdParyType, Me.DSInitialization.dtDeviceType)

        colSendNot.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

        ' The result columns stay hidden until btnSend_Click reveals them; Browse hides them again
        ' on each new search.
        colNotInfo.Visible = False
        colSending.Visible = False

        ' Browse passes these EditValues straight to Fill as the device-type and third-party
        ' filters.
        cboDeviceType.EditValue = "-1"

        cboThirdParty.EditValue = -1
        cboThirdParty.Properties.PopupFormMinSize = New Size(cboThirdParty.Width - 25, 25)
        cboDeviceType.Properties.PopupFormMinSize = New Size(cboDeviceType.Width - 25, 25)


        ' Builds the application list from modules whose menu_id is negative, mapping known module
        ' names to MobileAppCode values. For example, a module named FillDor maps to
        ' MobileAppCode.Dor, and names not listed are dropped.
        Dim dtApplication As DataTable = New DataTable
        dtApplication.Columns.Add("Code", Type.GetType("System.Int32"))
        dtApplication.Columns.Add("Name", Type.GetType("System.String"))

        pBLModules.Fill(False)
        Dim rows() As DataRow = pBLModules.Select("menu_id < 0")

        Dim dtApp As DataTable = New DataTable

        ' CopyToDataTable throws on an empty row array, hence the length check; with no rows the
        ' combo gets an empty list.
        If rows.Length > 0 Then
            dtApp = rows.CopyToDataTable
            For Each dr As DataRow In dtApp.Rows
                If dr("smod_name") = "SellDor" Then
                    dtApplication.Rows.Add(iPushNotification.MobileAppCode.SellDor, dr("smod_name"))
                ElseIf dr("smod_name") = "FillDor" Then
                    dtApplication.Rows.Add(iPushNotification.MobileAppCode.Dor, dr("smod_name"))
                ElseIf dr("smod_name") = "JobDor" Then
                    dtApplication.Rows.Add(iPushNotification.MobileAppCode.JobDor, dr("smod_name"))
                ElseIf dr("smod_name") = "Calia" Then
                    dtApplication.Rows.Add(iPushNotification.MobileAppCode.Calia, dr("smod_name"))
                ElseIf dr("smod_name") = "PersoDor" Then
                    dtApplication.Rows.Add(iPushNotification.MobileAppCode.PersoDor, dr("smod_name"))
                ElseIf dr("smod_name") = "ShelfDor" Then
                    dtApplication.Rows.Add(iPushNotification.MobileAppCode.ShelfDor, dr("smod_name"))
                End If
            Next

        End If
        ' The selected Code is sent with each notification and stored in history, while the
        ' displayed Name is what ShowCompanyHelp filters by.
        Me.cboApplication.Properties.DataSource = dtApplication.DefaultView
        Me.cboApplication.Properties.ValueMember = "Code"
        Me.cboApplication.Properties.DisplayMember = "Name"
        cboApplication.EditValue = 2
        cboThirdParty.Focus()


    End Sub

    ''' <summary>
    ''' Runs on the worker thread against the temporary copy only. Ticked rows are reduced to
    ''' distinct device token/type pairs, one push is sent per pair, and the outcome is copied back
    ''' to every ticked row, each of which gets its own history record. Example: three ticked
    ''' profiles, two of which share a token and type, give two pushes but three history entries.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork

        Try
            Dim SendingDataView As DataView
            For Each row In pBLProfilesToSendNotTemp.Rows

                ' Blanking both result columns is what lets the distinct table below collapse to
                ' one row per device. It also clears results left over from an earlier send.
                row(pBLProfilesToSendNotTemp.NotInfoColumn.ColumnName) = ""
                row(pBLProfilesToSendNotTemp.SendingColumn.ColumnName) = ""
            Next

            SendingDataView = pBLProfilesToSendNotTemp.DefaultView
            SendingDataView.RowFilter = "SendNot=true"

            Dim rtnMiscNotif As iPushNotification.NotificationStatus
            Dim pNotification As Notification = New Notification

            ' ToTable works on the filtered view, so only ticked rows are included, and the
            ' distinct flag removes repeated device pairs.
            Dim TableSent As DataTable = pBLProfilesToSendNotTemp.DefaultView.ToTable(True, "rgt_devicetoken", "rgt_devicetype", colSending.FieldName, colNotInfo.FieldName)

            For Each sentRow In TableSent.Rows
                rtnMiscNotif = pNotification.SendMiscNotification(0, sentRow(colrgt_devicetoken.FieldName), sentRow(colrgt_devicetype.FieldName), Me.memoEditNotification.Text, Me.cboApplication.EditValue, False)
                ' The text stored here, "Sent" or "Failed", is what later decides blnSent and the
                ' success flag in history.
                sentRow(colSending.FieldName) = IIf(rtnMiscNotif.Sent, "Sent", "Failed")
                sentRow(colNotInfo.FieldName) = rtnMiscNotif.Message
            Next

            For i As Integer = 0 To SendingDataView.Count - 1

                ' SetModified throws unless the row is Unchanged, so added or already modified
                ' rows are left as they are.
                If SendingDataView.Item(i).Row.RowState = DataRowState.Unchanged Then
                    SendingDataView.Item(i).Row.SetModified()
                End If

                ' A match is expected because TableSent was built from these same filtered rows.
                Dim rowSent As DataRow = (From dr As DataRow In TableSent Where dr.Item("rgt_devicetoken") = SendingDataView.Item(i).Item(colrgt_devicetoken.FieldName) AndAlso dr.Item("rgt_devicetype") = SendingDataView.Item(i).Item(colrgt_devicetype.FieldName)).FirstOrDefault

                SendingDataView.Item(i).Item(colSending.FieldName) = rowSent.Item(colSending.FieldName)
                SendingDataView.Item(i).Item(colNotInfo.FieldName) = rowSent.Item(colNotInfo.FieldName)

                ' One failed device is enough to mark the whole send as not fully successful.
                If rowSent(colSending.FieldName) = "Failed" Then
                    blnSent = False
                End If
                pNotification.InsertNotificationHistory(SendingDataView.Item(i).Item(colrg_id.FieldName), IIf(SendingDataView.Item(i).Item(colSending.FieldName) = "Failed", False, True), SendingDataView.Item(i).Item(colNotInfo.FieldName), memoEditNotification.Text, "", SendingDataView.Item(i).Item(colrgt_devicetoken.FieldName), SendingDataView.Item(i).Item(colrgt_devicetype.FieldName), Me.cboApplication.EditValue)
            Next

            pNotification = Nothing
            ' Clearing the filter lets the merged copy show every row again, ticked or not.
            SendingDataView.RowFilter = ""

        Catch ex As Exception
            blnSent = False
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, whether it succeeded or not. Closing the dialog here is what lets
    ''' btnSend_Click continue past ShowDialog.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        pDlgLoading.Close()
        pDlgLoading.Dispose()
        If e.Error IsNot Nothing Then MsgBox("Notification Not Sent: " & e.Error.ToString)
    End Sub
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Try
            ' A second RunWorkerAsync while the worker is busy would throw, so repeated clicks are
            ' ignored.
            If bgWorker.IsBusy Then Exit Sub
            If Not ValidateForm() Then Exit Sub

            colSending.Visible = True
            colSending.VisibleIndex = 1
            blnSent = True

            ' A fresh copy each time, merged from the bound table, carries the current ticks into
            ' the worker without sharing the grid's table.
            pBLProfilesToSendNotTemp = New BLProfilesToSendNotif
            pBLProfilesToSendNotTemp.Merge(pBLProfilesToSendNot)

            pDlgLoading = New dlgLoading
            pDlgLoading.StartPosition = FormStartPosition.CenterParent
            bgWorker.RunWorkerAsync()
            DevExpress.Data.CurrencyDataController.DisableThreadingProblemsDetection = True
            ' Blocks this handler until RunWorkerCompleted closes the dialog; everything below
            ' therefore sees the worker's finished results.
            pDlgLoading.ShowDialog(Me)

            ' The bound table is replaced instead of updated, and the grid is rebound to the new
            ' instance.
            pBLProfilesToSendNot = New BLProfilesToSendNotif
            pBLProfilesToSendNot.Merge(pBLProfilesToSendNotTemp)
            Me.grdProfiles.DataSource = pBLProfilesToSendNot

            ' The NotInfo column with the per-device messages is shown only when at least one
            ' device failed.
            If Not blnSent Then
                colNotInfo.Visible = True
                colNotInfo.VisibleIndex = 2
            Else
                colNotInfo.Visible = False
            End If


        Catch ex As Exception
            MsgBox("Notification Not Sent: " & ex.ToString)
            Exit Sub
        End Try
    End Sub
#Region "Form IFormManagement Interface Implementation"
    ''' <summary>
    ''' Like Delete, EditForm, FillBlankInForm, MoveCursor, PrintReport, RefreshForm, Save and
    ''' Search, this returns True without doing anything.
    ''' </summary>
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
        Return True
    End Function
    ''' <summary>
    ''' Header-row keys that were never picked become 0 or an empty string. For example, with a
    ''' company of CmpSeq 12 and no third party or role picked, Fill gets 12, 0 and "".
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse

        colNotInfo.Visible = False
        colSending.Visible = False

        pBLProfilesToSendNot.Fill(txtFirstName.Text.ToString(), txtLastName.Text.ToString(), txtUsername.Text.ToString(), txtMobileNbr.Text, txtDeviceToken.Text.ToString(), cboDeviceType.EditValue(), IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq")), cboThirdParty.EditValue, IIf(IsDBNull(GetHeaderRow()("AuxId")), 0, GetHeaderRow()("AuxId")), IIf(IsDBNull(GetHeaderRow()("UserRole")), "", GetHeaderRow()("UserRole")))
        Return True

    End Function
    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return True
    End Function
    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm
    End Sub
    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function
    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
        Return True
    End Function
    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
    End Sub
    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function
    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub
    ''' <summary>
    ''' Locks the grid, then makes only the SendNot column editable again, so the user can tick rows
    ''' but not change profile data.
    ''' </summary>
    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        MyUtil.LockUnlockGrid(grdProfiles, True, True, Nothing)
        BLProfilesGridView.Columns(colSendNot.FieldName).OptionsColumn.ReadOnly = False
    End Sub
    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Return True
    End Function
    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function
    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Return True
    End Function
    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.BrowseAndEditScreen
    End Function
    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Return True
    End Function
    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
    End Sub
    ''' <summary>
    ''' Every check runs without stopping at the first failure, so the status list gathers all
    ''' errors before it is expanded.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()
        Dim rtnValue As Boolean = True

        If Not MyUtil.ValidateSDValidators() Then
            rtnValue = False
        End If
        If Not MyUtil.ValidateSDErrorValidators() Then
            rtnValue = False
        End If

        If Not MyUtil.ValidateGridEditing(BLProfilesGridView) Then
            rtnValue = False
        End If
        If pBLProfilesToSendNot.HasErrors Then
            rtnValue = False
        End If

        ' IsNullOrEmpty lets text made only of spaces pass as a notification.
        If String.IsNullOrEmpty(memoEditNotification.Text) Then
            memoEditNotification.Focus()
            SdStatus1.AddError("Enter Notification Text")
            rtnValue = False
        End If

        Dim SendingDataView As DataView
        SendingDataView = pBLProfilesToSendNot.DefaultView
        ' Counts ticked rows through the table's DefaultView, so any row filter set on that view
        ' limits which rows are counted.
        Dim rows = (From row In SendingDataView.Cast(Of Object)() Select rg_send = row("SendNot"), rg_devicetoken = row("rgt_devicetoken"), rg_devicetype = row("rgt_devicetype")).Where(Function(row) row.rg_send = True)
        If rows.Count = 0 Then
            memoEditNotification.Focus()
            SdStatus1.AddError("Check At Least One Profile From The Grid")
            rtnValue = False
        End If

        If Not rtnValue Then MyUtil.ExpandErrorList()

        Return rtnValue
    End Function
#End Region

    ''' <summary>
    ''' Toggles every row to the opposite of the first row's value, whatever the other rows hold: if
    ''' row 0 is ticked, all rows become unticked. On an empty table Rows(0) throws, and the error
    ''' is reported through CatchException.
    ''' </summary>
    Private Sub SelectDeselectAll()
        Try
            Dim CheckAll As Boolean = Not pBLProfilesToSendNot.Rows(0).Item(Me.colSendNot.FieldName)

            For Each rowitem As DataRow In pBLProfilesToSendNot.Rows
                rowitem.Item(Me.colSendNot.FieldName) = CheckAll
            Next

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try


    End Sub


    ''' <summary>
    ''' A double-click on the SendNot column header toggles all rows through SelectDeselectAll;
    ''' double-clicks elsewhere do nothing.
    ''' </summary>
    Private Sub BLProfilesGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLProfilesGridView.DoubleClick

        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim htInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(grdProfiles.PointToClient(Control.MousePosition))
        If htInfo.InColumn And htInfo.InColumnPanel Then
            If htInfo.Column.Name = colSendNot.Name Then SelectDeselectAll()
        End If

    End Sub


    ''' <summary>
    ''' For row menus the default items are always cleared. Select All and Deselect All are added
    ''' only when the focused column, not necessarily the one clicked, is SendNot, so other columns
    ''' get an empty menu.
    ''' </summary>
    Private Sub BLProfilesGridView_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles BLProfilesGridView.PopupMenuShowing
        If e.MenuType <> DevExpress.XtraGrid.Views.Grid.GridMenuType.Row Then Return
        Dim rowHandle As Integer = e.HitInfo.RowHandle
        DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Clear()

        Select Case BLProfilesGridView.FocusedColumn.Name
            Case Me.colSendNot.Name
                Dim item As DevExpress.Utils.Menu.DXMenuItem = CreateSelectAllMenuItem(Me.BLProfilesGridView, rowHandle)
                DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(item)
                item = CreateDeselectAllMenuItem(Me.BLProfilesGridView, rowHandle)
                DirectCast(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(item)
        End Select
    End Sub


    Private Function CreateSelectAllMenuItem(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer) As DevExpress.Utils.Menu.DXMenuItem
        Dim item As DevExpress.Utils.Menu.DXMenuItem = New DevExpress.Utils.Menu.DXMenuItem("&Select All", AddressOf CheckAll)
        item.Tag = New RowInfo(view, rowHandle)
        Return item
    End Function
    Private Sub CheckAll()
        CheckUncheck(True)
    End Sub
    Private Function CreateDeselectAllMenuItem(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer) As DevExpress.Utils.Menu.DXMenuItem
        Dim item As DevExpress.Utils.Menu.DXMenuItem = New DevExpress.Utils.Menu.DXMenuItem("&Deselect All", AddressOf UnCheckAll)
        item.Tag = New RowInfo(view, rowHandle)
        Return item
    End Function
    Private Sub UnCheckAll()
        CheckUncheck(False)
    End Sub

    ''' <summary>
    ''' Sets SendNot on every row except deleted ones, whose fields cannot be read or written.
    ''' Unlike SelectDeselectAll, it sets an explicit value instead of toggling from the first row.
    ''' </summary>
    Private Sub CheckUncheck(ByVal Check As Boolean)
        Array.ForEach(Of DSInitialization.spwm_GetProfilesToSendNotifRow)( _
         pBLProfilesToSendNot.Where(Function(r) (r.RowState <> DataRowState.Deleted)).ToArray, _
         Sub(row) row(Me.pBLProfilesToSendNot.SendNotColumn.ColumnName) = Check)

    End Sub

End Class
