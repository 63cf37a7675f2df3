''' <summary>
''' Display-only screen listing notification history. Most form-management callbacks simply return
''' True or do nothing.
''' </summary>
Public Class frmNotificationsHistory
    Implements SD.IFormManagement

    Dim MyUtil As New SD.FormManagement(Me)
    Dim pBLNotificationsHistory As New BLNotificationsHistory
#Region "Properties"
    Private _MainSettings As SD.MainSettings
    ''' <summary>
    ''' Contains all the main settings of the application
    ''' </summary>
    Public Property MainSettings() As SD.MainSettings
        Get
            ' When no settings have been assigned, the shared application settings are used.
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property
#End Region
    Private pHeaderRow As DataRow
    Private Function GetHeaderRow()
        Return pHeaderRow
    End Function
    ''' <summary>
    ''' Must run before any lookup, Browse or PrintReport, since they all read pHeaderRow. The
    ''' column names must match the names given to AddValueBinding.
    ''' </summary>
    Private Sub CreateTable()
        Dim lDataTable As New DataTable
        With lDataTable.Columns
            .Add("CmpCode", Type.GetType("System.String"))
            .Add("CmpSeq", Type.GetType("System.Decimal"))
            .Add("AuxType", Type.GetType("System.String"))
            .Add("AuxName", Type.GetType("System.String"))
            .Add("AuxId", Type.GetType("System.Decimal"))
        End With
        ' This row is never added to its table. It only holds the values the lookups write back,
        ' and every column reads as DBNull until a lookup fills it.
        pHeaderRow = lDataTable.NewRow
    End Sub
    Private Sub txtThirdParty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtThirdParty.KeyDown
        ' F2 opens the lookup for browsing. Leaving the field runs it again with blnFromKey set to
        ' False.
        If e.KeyCode = Keys.F2 Then
            ShowThirdPartyHelp(True)
        End If
    End Sub

    Private Sub txtThirdParty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtThirdParty.Validating
        ' The result is ignored and e.Cancel is never set, so focus always leaves the field.
        ShowThirdPartyHelp(False)
    End Sub
    Private Function ShowThirdPartyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtThirdParty.Properties.ReadOnly = True Then Return True
            ' A third-party type of -1 is the unselected state set at load, so no lookup is
            ' offered.
            If cboThirdParty.EditValue = -1 Then Return True
            Dim lint As Integer = IIf(IsDBNull(pHeaderRow("CmpSeq")), 0, pHeaderRow("CmpSeq"))
            Dim lBLHelp As New BLHelp
            Dim frm As New SD.SDHelpScreen
            frm.BlnFromF2 = blnFromKey
            frm.TouchScreen = False
            frm.OnlyForDisplay = txtThirdParty.Properties.ReadOnly
            frm.SetHeaderValue("Third Party")
            frm.SourceDataRow = GetHeaderRow()
            frm.CallerControl = Me
            frm.AddValueBinding(txtThirdParty, "AuxName", "Name")

            ' Only the header row receives the chosen Seq. Browse and PrintReport later read it as
            ' AuxId.
            frm.AddValueBinding("AuxId", "Seq")
            ' Type 1 lists clients and any other type lists salesmen. Both are narrowed by the
            ' company sequence, which is 0 while no company is chosen.
            If cboThirdParty.EditValue = 1 Then
                frm.Initialize(lBLHelp.GetClientHelp(txtThirdParty.Text.Trim, lint))
            Else
                frm.Initialize(lBLHelp.GetSalesmanHelp(txtThirdParty.Text.Trim, lint))
            End If
            frm.AutoFitColumn = True
            ' The function returns True only when the help screen reports success. Otherwise it
            ' falls through and returns False.
            If frm.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub txtCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowCompanyHelp(True)
        End If
    End Sub

    Private Sub txtCompany_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCompany.Validating
        ShowCompanyHelp(False)
    End Sub

    Private Function ShowCompanyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtCompany.Properties.ReadOnly = True Then Return True
            Dim lBLHelp As New BLHelp
            Dim frm As New SD.SDHelpScreen
            frm.BlnFromF2 = blnFromKey
            frm.TouchScreen = False
            frm.OnlyForDisplay = txtCompany.Properties.ReadOnly
            frm.SetHeaderValue("Company")
            frm.SourceDataRow = GetHeaderRow()
            frm.CallerControl = Me
            frm.AddValueBinding(txtCompany, "CmpCode", "Code")
            ' Only the header row receives the company Seq. It narrows the third-party lookup and
            ' feeds the company filter.
            frm.AddValueBinding("CmpSeq", "Seq")
            frm.Initialize(lBLHelp.GetCompanyHelp(txtCompany.Text.Trim, "", ""))
            frm.AutoFitColumn = True
            ' The lookup hides its AccCmpSeq column.
            frm.SetColumnProperty("AccCmpSeq", False)
            If frm.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function


    Private Sub frmNotificationsHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Security is read under the "MnuNotificationsHistory" menu name.
        MyUtil.FillSecurity(MainSettings, "MnuNotificationsHistory")

        ' Put here the main table used to fill the screen
        ' The main class should have an Initialize function
        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)
        DxErrorProvider1.ClearErrors()
        ' nh_id is the key column for the bound history rows.
        MyUtil.InitializeForm(pBLNotificationsHistory, BLNotificationsHistoryBindingSource, pBLNotificationsHistory.nh_idColumn, SdNavigatorBar1, SdStatus1)
        MyUtil.UseMultiThread = False
        CreateTable()


        ' Use this to prevent the display of all the columns of the relation
        ' when you don't want to use the relation, you will need to define
        ' each column with its caption
        grdNotificationsHistory.ShowOnlyPredefinedDetails = True

        ' Set Access Right for the grids, use this statement for each grid
        MyUtil.SDGrid.SetProperties(BLNotificationsHistoryAdvBandedGridView, False, False, False, True, True, True, True, False)
        ' Use to hide standard VCR navigation button, in some case, you will want to
        ' hide those buttons
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.MovePrevious)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.MoveFirst)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.MoveNext)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.MoveLast)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.FirstEmpty)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.LastEmpty)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.AddNew)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Edit)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Delete)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Ok)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Cancel)

        Tools.FillReferencesDataTables(DSInitialization.dtThirdParyType, DSInitialization.dtDeviceType)
        ' The range defaults to the first day of the login year, up to the login date. For
        ' example, a login in March shows January 1 through that March day. "01/01" reads the same
        ' whether the culture puts the day or the month first.
        dtFromDate.DateTime = "01/01/" & AppSettings.GetSettings.LoginDate.Year
        dtTillDate.DateTime = AppSettings.GetSettings.LoginDate.Date
        ' Index 2 is the entry that Browse and PrintReport turn into -1.
        cboStatus.SelectedIndex = 2
        cboProtocolType.SelectedIndex = 2
        ' The third-party lookup has an integer "ID" value member, while device type has a string
        ' "Code" value member, so the two -1 defaults differ in type.
        cboThirdParty.EditValue = -1
        cboDeviceType.EditValue = "-1"
        ' The popup can shrink to 25 pixels narrower than its editor.
        cboThirdParty.Properties.PopupFormMinSize = New Size(cboThirdParty.Width - 25, 25)
        cboDeviceType.Properties.PopupFormMinSize = New Size(cboDeviceType.Width - 25, 25)
        dtFromDate.Focus()
    End Sub

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
        ' If not handle just return true

        Return True
    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        ' Setup search criterias and then call Fill(...) function in Business Layer.
        MyUtil.ClearStatusError()
        ' Only the dates are compared, so equal From and Till dates are accepted.
        If dtFromDate.DateTime.Date > dtTillDate.DateTime.Date Then
            SdStatus1.AddError("Wrong Date Interval, From Date should be less then Till Date")
            Return False
        End If
        ' Index 2 of the status and protocol lists is passed as -1, and indexes 0 and 1 are passed
        ' as they are. PrintReport repeats this mapping, so the grid and the report stay in step
        ' only if both change together. Company and third-party ids fall back to 0 until a lookup
        ' has filled them.
        pBLNotificationsHistory.Fill(dtFromDate.DateTime.Date, dtTillDate.DateTime.Date, IIf(cboStatus.SelectedIndex = 2, -1, cboStatus.SelectedIndex), IIf(cboProtocolType.SelectedIndex = 2, -1, cboProtocolType.SelectedIndex), txtFirstName.Text.ToString(), txtLastName.Text.ToString(), txtMobileNbr.Text.ToString(), txtUsername.Text.ToString(), cboDeviceType.EditValue, txtDeviceToken.Text.ToString(), IIf(IsDBNull(pHeaderRow("CmpSeq")), 0, pHeaderRow("CmpSeq")), cboThirdParty.EditValue, IIf(IsDBNull(pHeaderRow("AuxId")), 0, pHeaderRow("AuxId")))
        Return True
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        ' Confirmation of deletion already done in MainForm
        ' So you can proceed to deletion if DeleteMode of the relation is True
        ' if you don't want to allow deletion then just return false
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

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' The grid is locked the same way whatever FromAction is, which keeps this display screen
        ' read-only.
        MyUtil.LockUnlockGrid(grdNotificationsHistory, True, True)
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Dim lReportManip As New SD.ReportManip(SD.MainSettings.MySettings)
        lReportManip.LoadMainReport("rptNotificationHistory.rpt")
        lReportManip.CreateParameter("@dtFromDate", dtFromDate.DateTime)
        lReportManip.CreateParameter("@dtTillDate", dtTillDate.DateTime)
        lReportManip.CreateParameter("@intNotificationSent", IIf(cboStatus.SelectedIndex = 2, -1, cboStatus.SelectedIndex))
        lReportManip.CreateParameter("@intNotificationProtocol", IIf(cboProtocolType.SelectedIndex = 2, -1, cboProtocolType.SelectedIndex))
        lReportManip.CreateParameter("@strFirstName", txtFirstName.Text.ToString())
        lReportManip.CreateParameter("@strLastName", txtLastName.Text.ToString())
        lReportManip.CreateParameter("@strMobileNbr", txtMobileNbr.Text.ToString())
        lReportManip.CreateParameter("@strUsername", txtUsername.Text.ToString())
        lReportManip.CreateParameter("@strDeviceType", cboDeviceType.EditValue)
        lReportManip.CreateParameter("@strDeviceToken", txtDeviceToken.Text.ToString())
        lReportManip.CreateParameter("@intCmpSeq", IIf(IsDBNull(pHeaderRow("CmpSeq")), 0, pHeaderRow("CmpSeq")))
        lReportManip.CreateParameter("@intAuxType", cboThirdParty.EditValue)
        lReportManip.CreateParameter("@intAuxId", IIf(IsDBNull(pHeaderRow("AuxId")), 0, pHeaderRow("AuxId")))
        lReportManip.SetFormulaNative("CompCode", txtCompany.Text.ToString())
        lReportManip.SetFormulaNative("ThName", txtThirdParty.Text.ToString())

        ' This must follow LoadMainReport, because the binding sources belong to the loaded
        ' report. The report then reads from the stored procedure that the business layer names.
        lReportManip.BindingSources(0).Location = pBLNotificationsHistory.GetReportStoredProcedure


        lReportManip.SetDefaultFormula(AppSettings.GetSettings.CompanyName, _
                                       AppSettings.GetSettings.CompanyAdress, _
                                       AppSettings.GetSettings.CompanyTel, _
                                       AppSettings.GetSettings.CompanyVatRegNo, _
                                       Me.Text, _
                                       "V Dolphin " & SD.MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion, _
                                       "rptNotificationHistory.rpt")
        lReportManip.ShowReport(Me.Text & " Report", Not PreviewReport)
        Return True
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        ' Use defaultRefreshform If fill sub has been defined in Business layer
        ' Otherwize use your own code to refresh via the proper call of Business layer
        ' This function is ussually used when the form is open to refresh the data
        Return True ' RefreshForm when edition of this screen are done (ex : Part detail)
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Return True
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        ' Use ListScreen for screen with a grid only
        ' Use EditScreen for screen with only a form or a form with same relations
        ' Use DisplayScreen for screen with only display of data no add or update of data
        ' In Browse mode, for any control on a main form, detail form or in a relation,
        ' user can change the value but cannot modify or add a record.
        ' The only way to modify and add a record is by clicking the Edit or New Button
        Return SD.SDScreenMap.ScreenType.DisplayScreen
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Return True
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        ' If you want special action to occur in MainForm Control
        ' just define the action below
        ' like SetupMainForm.GuiNavigator.VGuiDefaultToolbar.AddNewToolStripButton.Visible = True
        ' for programming shortcut see Setup Import main
    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()
        Dim BlnValid As Boolean = True

        Return BlnValid
    End Function
End Class
