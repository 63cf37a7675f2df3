' A report form that filters offline sync history by date range, company, username and direction.
' It fills a business-layer table shown in a grid, and prints with the same filters through a
' stored report layout. Load wires validators, the navigator and the status bar, builds a one-row
' header holder for the company, hides every navigator button, and seeds the dates and the
' direction combo. Browse and PrintReport read the company sequence from that header row, which
' the company help screen fills. Several interface members only return True or have empty bodies.
Imports SD.LanguageHelper.Translate

Public Class frmRptOfflineSyncHistory
  Implements SD.IFormManagement

  Private MyUtil As SD.FormManagement = New SD.FormManagement(Me)
  ''' <summary>
  ''' Holds the result rows. SetupFormLink binds the grid to it, and Browse refills it through Fill.
  ''' </summary>
  Private pBlRptOfflineSyncHistory As blRptOfflineSyncHistory = New blRptOfflineSyncHistory
  Public Property MainSettings() As SD.MainSettings
    Get
      ' Falls back to the shared settings on first read when no value was assigned.
      If _MainSettings Is Nothing Then _MainSettings = SD.MainSettings.MySettings
      Return _MainSettings
    End Get
    Set(ByVal value As SD.MainSettings)
      _MainSettings = value
    End Set
  End Property
  Private _MainSettings As SD.MainSettings
  ''' <summary>
  ''' A detached row holding the chosen company's CmpSeq and CmpCode. It stays Nothing until
  ''' CreateTable runs in Load.
  ''' </summary>
  Private pHeaderRow As DataRow

  ''' <summary>
  ''' Returns Object, so callers index it late-bound or cast it back to DataRow, as ShowCompanyHelp
  ''' does.
  ''' </summary>
  Private Function GetHeaderRow() As Object
    Return pHeaderRow
  End Function

  ''' <summary>
  ''' The table exists only to give the row its schema. Both columns start as DBNull, so with no
  ''' company chosen the filters send 0.
  ''' </summary>
  Private Sub CreateTable()
    Dim tblHeader As New DataTable

    tblHeader.Columns.Add("CmpSeq", Type.GetType("System.Int32"))
    tblHeader.Columns.Add("CmpCode", Type.GetType("System.String"))
    pHeaderRow = tblHeader.NewRow
  End Sub

  Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

  End Function

  Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
    MyUtil.ClearStatusError()

    ' Only date parts are compared, so equal dates pass and a single-day range is allowed.
    If deFromDate.DateTime.Date > deTillDate.DateTime.Date Then

      SdStatus1.AddError("Wrong Date Interval, From Date should be less then Till Date")
      Return False
    End If

    ' A DBNull CmpSeq becomes 0. The direction is the combo ID: -1 for all, 0 for Get, 1 for Send.
    ' For example, with no company picked and the default combo value, Fill gets company 0 and
    ' direction -1.
    pBlRptOfflineSyncHistory.Fill(deFromDate.DateTime.Date, deTillDate.DateTime.Date, CInt(IIf(IsDBNull(GetHeaderRow()("CmpSeq")) = True, 0, GetHeaderRow()("CmpSeq"))), txtUsername.Text, CInt(cboSend.EditValue))

    ' The grid is refreshed after Fill so it shows the new rows.
    BlRptOfflineSyncHistoryGridView.RefreshData()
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

  End Function

  Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap

  End Sub

  Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
    Return MyUtil
  End Function

  Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged

  End Sub

  Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
    ' Header controls are editable in every status except Browse.
    MyUtil.LockUnlockControls(panHeader, FromAction <> SD.FormManagementStatus.Browse)
    MyUtil.LockUnlockGrid(BlRptOfflineSyncHistoryGridControl, True, True, Nothing)
    Dim Fields() As String
    ' The grid is locked a second time, with the second argument true only when the status is Add.
    MyUtil.LockUnlockGrid(BlRptOfflineSyncHistoryGridControl, FromAction = SD.FormManagementStatus.Add, True, Fields)
  End Sub

  Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
    Return True
  End Function

  Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
    Try
      Dim objData As SD.ReportManip = New SD.ReportManip(SD.MainSettings.MySettings)
      Dim SDReportParam As SD.SDPrintReportParam = New SD.SDPrintReportParam
      SDReportParam.Preview = PreviewReport
      ' A Nothing row means no layout was chosen. The method then skips the print and ends
      ' returning False.
      Dim drReport As DataRow = objData.SelectReportLayout(MyUtil.FormSecurity.MenuName, SDReportParam)
      If drReport IsNot Nothing Then
        Dim blReportLayout As BlReportLayoutByMenu = New BlReportLayoutByMenu

        objData.LoadMainReport(CStr(drReport(blReportLayout.rptpathColumn.ColumnName)))
        objData.CreateParameter("@dtFromDate", deFromDate.DateTime.Date)
        objData.CreateParameter("@dtTillDate", deTillDate.DateTime.Date)
        ' Uses the same DBNull-to-0 rule as Browse, so the printed report matches the grid's
        ' filters.
        objData.CreateParameter("@intCmpSeq", IIf(IsDBNull(GetHeaderRow()("CmpSeq")) = True, 0, GetHeaderRow()("CmpSeq")))
        objData.CreateParameter("@strUsername", txtUsername.Text)
        objData.CreateParameter("@intSend", cboSend.EditValue)

        ' The first binding source reads its data from the location stored in the layout row.
        objData.BindingSources(0).Location = CStr(drReport(blReportLayout.rptdatasrcColumn.ColumnName))

        ' The footer version text joins the application name with the major, minor and revision
        ' numbers.
        objData.SetDefaultFormula(AppSettings.GetSettings.CompanyName, AppSettings.GetSettings.CompanyAdress, AppSettings.GetSettings.CompanyTel, AppSettings.GetSettings.CompanyVatRegNo, Me.Text, "V Dolphin " & SD.MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion, CStr(drReport(blReportLayout.rptpathColumn.ColumnName)))

        'Add Company
        objData.SetFormula("Company", txtCompany.Text.ToString())

        ' The second argument is the inverse of the preview flag.
        objData.ShowReport(Me.Text & " Report", Not (PreviewReport))
        Return True
      End If
    Catch ex As Exception
      ' After the exception is reported, the function returns False by default.
      SD.Util.MyUtil.CatchException(ex, "")
    End Try
  End Function

  Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
    Return True
  End Function

  Public Function Save() As Boolean Implements SD.IFormManagement.Save
    Return True
  End Function

  Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
    Return SD.SDScreenMap.ScreenType.Secondary_Medium
  End Function

  Public Function Search() As Boolean Implements SD.IFormManagement.Search
    Return True
  End Function

  Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
    BlRptOfflineSyncHistoryGridControl.DataSource = pBlRptOfflineSyncHistory
  End Sub

  Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
    Try
      MyUtil.ClearStatusError()
      ValidateForm = True

      ' Each check runs even after an earlier one fails, so every error is collected before the
      ' list is expanded.
      If Not Tools.ValidateGridExplicit(pBlRptOfflineSyncHistory, True) Then ValidateForm = False
      If Not MyUtil.ValidateSDValidators() Then ValidateForm = False
      If Not MyUtil.ValidateSDErrorValidators() Then
        ValidateForm = False
      End If
      If Not MyUtil.ValidateGridEditing(BlRptOfflineSyncHistoryGridView) Then ValidateForm = False
      If pBlRptOfflineSyncHistory.HasErrors Then ValidateForm = False
      ' An empty grid counts as a validation failure.
      If pBlRptOfflineSyncHistory.DefaultView.Count = 0 Then
          SdStatus1.AddError("Please Fill Items In The Grid")
          ValidateForm = False
      End If

      If Not ValidateForm Then
        MyUtil.ExpandErrorList()
      Else
      End If

    Catch ex As Exception
      SD.Util.MyUtil.CatchException(ex)
      ValidateForm = False
    End Try
  End Function

  Private Function getInvalidPaperWidth(ByVal printerType As String, ByVal paperWidth As Integer) As Boolean

  End Function

  Private Sub AddProfileError(ByVal ProfileId As Double)

  End Sub

  Private Sub frmRptOfflineSyncHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    MyUtil.FillSecurity(MainSettings, "MnuRptOfflineSyncHistory")

    MyUtil.AddValidationControl(SdValidator1)
    MyUtil.AddErrorProviderControl(DxErrorProvider1)
    DxErrorProvider1.ClearErrors()

    ' Binds the business object, the binding source, the navigator and the status bar to the form
    ' manager. The Nothing argument is passed through as given.
    MyUtil.InitializeForm(pBlRptOfflineSyncHistory, BlRptOfflineSyncHistoryBindingSource, Nothing, SdNavigatorBar1, SdStatus1)

    MyUtil.UseMultiThread = False
    MyUtil.SetControlsMaxLength()
    ' Must run before any help lookup, Browse or print, since all of them index the header row.
    CreateTable()

    BlRptOfflineSyncHistoryGridControl.ShowOnlyPredefinedDetails = True
    ' Applies the flag set for the grid view's behaviour through the shared grid helper.
    MyUtil.SDGrid.SetProperties(BlRptOfflineSyncHistoryGridView, False, False, False, True, True, True, True, False)

    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.FirstButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.PrevButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.NextButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.LastButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.EditButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.DeleteButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.SearchButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.AddButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.SaveButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.UndoButton)
    SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.CancelButton)

    ' Builds the string "01/01/" plus the login year, which converts to January 1 of that year.
    ' The day and month are both 01, so their order cannot change the result.
    deFromDate.DateTime = "01/01/" & AppSettings.GetSettings.LoginDate.Year
    deTillDate.DateTime = AppSettings.GetSettings.LoginDate.Date

    'Create Send Type
    Dim dtSend As DataTable = New DataTable
    dtSend.Columns.Add("ID", Type.GetType("System.Int32"))
    dtSend.Columns.Add("Code", Type.GetType("System.String"))

    ' These IDs are the direction values passed to Fill and to @intSend. Only the labels are
    ' translated.
    dtSend.Rows.Add(New Object() {-1, "<" & Tran("ALL") & ">"})
    dtSend.Rows.Add(New Object() {0, Tran("Get")})
    dtSend.Rows.Add(New Object() {1, Tran("Send")})

    cboSend.Properties.DataSource = dtSend.DefaultView
    cboSend.Properties.ValueMember = "ID"
    cboSend.Properties.DisplayMember = "Code"
    cboSend.Properties.PopulateColumns()
    ' Hides the ID column, so the dropdown shows only the translated labels.
    cboSend.Properties.Columns("ID").Visible = False
    cboSend.Properties.ShowHeader = False

    ' The default is -1, which selects all directions.
    cboSend.EditValue = -1

  End Sub

  Private Sub txtCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
    ' F2 opens the help with BlnFromF2 set to True.
    If MyUtil.IsF2KeyDown(e) = True Then
      ShowCompanyHelp(True)
    End If
  End Sub

  Private Sub txtCompany_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCompany.Validating
    ' Leaving the box looks up the typed text with BlnFromF2 set to False.
    ShowCompanyHelp(False)
  End Sub

  Private Function ShowCompanyHelp(ByVal blnFromKey As Boolean) As Boolean
    Try
      ' A read-only box skips the lookup, so OnlyForDisplay below is always False when it is
      ' reached.
      If txtCompany.Properties.ReadOnly Then Return True
      Dim blCustomer As BLHelp = New BLHelp
      Dim shelp As SD.SDHelpScreen = New SD.SDHelpScreen
      shelp.BlnFromF2 = blnFromKey
      shelp.TouchScreen = False
      shelp.OnlyForDisplay = txtCompany.Properties.ReadOnly
      shelp.SetHeaderValue("Company")
      shelp.SourceDataRow = CType(GetHeaderRow(), DataRow)
      shelp.CallerControl = Me
      ' The help writes the chosen Code into txtCompany and CmpCode, and Seq into CmpSeq. CmpSeq
      ' falls back to DBNull, which later filters as company 0.
      shelp.AddValueBinding(txtCompany, "CmpCode", "Code", "")
      shelp.AddValueBinding("CmpSeq", "Seq", DBNull.Value)
      ' Company candidates are filtered by the trimmed text in the box.
      shelp.Initialize(blCustomer.GetCompanyHelp(txtCompany.Text.Trim(), "", "SellDor"))
      shelp.AutoFitColumn = True
      shelp.SetColumnProperty("AccCmpSeq", False, 0)

      ' Returns True when Show reports success. Otherwise it falls through and returns False.
      If shelp.Show Then
        Return True
      End If
    Catch ex As Exception
      SD.Util.MyUtil.CatchException(ex)
    End Try
  End Function


End Class
