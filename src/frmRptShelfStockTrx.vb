' Runs a report screen that lists shelf stock transactions in a grid, filtered by a date range, a
' required customer, and optional brand, family and type levels. It then lets the user take one to
' three ticked rows either to a comparison dialog or to a printed report. The filters are held in
' a detached header DataRow: each lookup screen writes its code or ID into that row, and Browse
' reads the row to fill the grid's data object. The Load handler must run first, because it
' registers security and validators with the form manager, builds the header row and seeds the
' dates. btnCompare_Click and PrintReport pick rows the same way and pass their ssh_seq values on
' in grid order.
Imports DevExpress.XtraGrid.Views.Grid
Public Class frmRptShelfStockTrx
    Implements SD.IFormManagement

    ''' <summary>
    ''' Form manager shared by every member below; it owns status errors, validators, grid setup,
    ''' security and control locking for this form.
    ''' </summary>
    Private MyUtil As New SD.FormManagement(Me)
    ''' <summary>
    ''' Grid data object; it is used as a table through Select, DefaultView and HasErrors, and is
    ''' bound to the grid in SetupFormLink.
    ''' </summary>
    Private pBlGetShelfStockTrx As New BLGetShelfStockTrx
    Private _MainSettings As SD.MainSettings

    ''' <summary>
    ''' Detached row that holds the filter values. Every lookup binds to it and Browse reads from
    ''' it; it stays Nothing until CreateTable runs from Load.
    ''' </summary>
    Private pHeaderRow As DataRow

    ''' <summary>
    ''' If no settings were assigned, the getter falls back to the shared SD.MainSettings.MySettings
    ''' on first read and caches it.
    ''' </summary>
    Public Property MainSettings() As SD.MainSettings
        Get
            If _MainSettings Is Nothing Then _MainSettings = SD.MainSettings.MySettings
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property

    ''' <summary>
    ''' Single access point to the filter row, used by Browse and passed as SourceDataRow to every
    ''' lookup screen.
    ''' </summary>
    Private Function GetHeaderRow() As Object
        Return pHeaderRow
    End Function

    ''' <summary>
    ''' Builds a schema holding one ID or code column, plus a name column, for each filter level. It
    ''' keeps only a NewRow from it; the row is never added to the table, so all fields start as
    ''' DBNull until a lookup fills them.
    ''' </summary>
    Private Sub CreateTable()
        Dim objTable As DataTable
        objTable = New DataTable
        objTable.Columns.Add("br_id", Type.GetType("System.Int32"))
        objTable.Columns.Add("br_name", Type.GetType("System.String"))
        objTable.Columns.Add("cl_id", Type.GetType("System.Int32"))
        objTable.Columns.Add("cl_name", Type.GetType("System.String"))
        objTable.Columns.Add("fa_code", Type.GetType("System.String"))
        objTable.Columns.Add("fa_name", Type.GetType("System.String"))
        objTable.Columns.Add("sfa_code", Type.GetType("System.String"))
        objTable.Columns.Add("sfa_name", Type.GetType("System.String"))
        objTable.Columns.Add("ssfa_code", Type.GetType("System.String"))
        objTable.Columns.Add("ssfa_name", Type.GetType("System.String"))
        objTable.Columns.Add("ty_code", Type.GetType("System.String"))
        objTable.Columns.Add("ty_name", Type.GetType("System.String"))
        objTable.Columns.Add("sty_code", Type.GetType("System.String"))
        objTable.Columns.Add("sty_name", Type.GetType("System.String"))
        objTable.Columns.Add("ssty_code", Type.GetType("System.String"))
        objTable.Columns.Add("ssty_name", Type.GetType("System.String"))

        pHeaderRow = objTable.NewRow
    End Sub

    ''' <summary>
    ''' Has no body, so it returns False, the default Boolean value.
    ''' </summary>
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function
    ''' <summary>
    ''' Validates the filters, then reloads the grid. It returns False, leaving the grid untouched,
    ''' when the dates are reversed or no customer is set.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        MyUtil.ClearStatusError()


        ' Only the date parts are compared, so equal From and Till dates pass and a one-day range
        ' is allowed.
        If deFromDate.DateTime.Date > deTillDate.DateTime.Date Then
            SdStatus1.AddError("Wrong Date Interval, From Date should be less then Till Date")
            Return False
        End If

        ' The customer is the one required filter. A DBNull left by CreateTable or by a cleared
        ' lookup fails, and so does a stored 0.
        If IsDBNull(GetHeaderRow()("cl_id")) OrElse GetHeaderRow()("cl_id") = 0 Then
            SdStatus1.AddError("Customer cannot be empty")
            Return False
        End If

        ' Each optional filter that is still DBNull is passed as 0 for br_id or as an empty string
        ' for the code columns. The customer ID was already checked above, so its IIf branch only
        ' guards the conversion.
        pBlGetShelfStockTrx.Fill _
              (deFromDate.DateTime.Date, _
               deTillDate.DateTime.Date, _
               AppSettings.GetSettings.CompanySeq, _
               txtUsername.Text, _
               CInt(IIf(IsDBNull(GetHeaderRow()("cl_id")), 0, GetHeaderRow()("cl_id"))), _
               CInt(IIf(IsDBNull(GetHeaderRow()("br_id")), 0, GetHeaderRow()("br_id"))), _
               CStr(IIf(IsDBNull(GetHeaderRow()("fa_code")), "", GetHeaderRow()("fa_code"))), _
               CStr(IIf(IsDBNull(GetHeaderRow()("sfa_code")), "", GetHeaderRow()("sfa_code"))), _
               CStr(IIf(IsDBNull(GetHeaderRow()("ssfa_code")), "", GetHeaderRow()("ssfa_code"))), _
               CStr(IIf(IsDBNull(GetHeaderRow()("ty_code")), "", GetHeaderRow()("ty_code"))), _
               CStr(IIf(IsDBNull(GetHeaderRow()("sty_code")), "", GetHeaderRow()("sty_code"))), _
               CStr(IIf(IsDBNull(GetHeaderRow()("ssty_code")), "", GetHeaderRow()("ssty_code"))))

        ' Refresh the view so that the grid shows the rows Fill has just loaded into the bound
        ' table.
        BLGetShelfStockTrxGridView.RefreshData()
        Return True
    End Function

    ''' <summary>
    ''' Delete, EditForm, MoveCursor, RefreshForm, Save and Search only report success. The Load
    ''' handler also hides the matching navigator buttons.
    ''' </summary>
    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return True
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub
    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    ''' <summary>
    ''' Has no body, so it returns False, the default Boolean value.
    ''' </summary>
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
        ' Header filters are locked only while adding (Insert), which this report never does, so
        ' they stay editable while browsing.
        MyUtil.LockUnlockControls(panHeader, FromAction = SD.FormManagementStatus.Insert)
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function

    ''' <summary>
    ''' Prints or previews a comparison report for the ticked rows. It returns True only when a
    ''' report layout is found and shown; a bad selection, a missing layout or a caught exception
    ''' leaves the default of False.
    ''' </summary>
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Try

            deFromDate.Focus()


            MyUtil.ClearStatusError()

            ' Rows come back in table order, so the first ticked row becomes transaction 1. The
            ' count check allows 1, 2 or 3 rows; for example, 0 or 4 ticked rows stop here with an
            ' error.
            Dim transactions() As DataRow = pBlGetShelfStockTrx.Select("compare = 1")
            If transactions.Length < 1 OrElse transactions.Length > 3 Then
                SdStatus1.AddError("Number of transactions to be compared should be between 1 and 3")
                Return False
            End If

            ' Slots with no ticked row stay 0. For example, two ticked rows with ssh_seq 15 and 22
            ' give 15, 22 and 0 for the three report parameters.
            Dim ssh1 As Integer = 0
            Dim ssh2 As Integer = 0
            Dim ssh3 As Integer = 0


            If transactions.Length > 0 Then ssh1 = transactions(0).Item("ssh_seq")
            If transactions.Length > 1 Then ssh2 = transactions(1).Item("ssh_seq")
            If transactions.Length > 2 Then ssh3 = transactions(2).Item("ssh_seq")

            Dim _ReportManip As New SD.ReportManip(SD.MainSettings.MySettings)
            Dim _SDPrintReportParam As New SD.SDPrintReportParam
            _SDPrintReportParam.Preview = PreviewReport
            ' The layout is chosen by this form's security menu name, which the Load handler set.
            ' The Preview flag is passed along through the parameter object.
            Dim ReportLayoutRow As DataRow = _ReportManip.SelectReportLayout(MyUtil.FormSecurity.MenuName, _SDPrintReportParam)

            ' When no layout row is returned, no report is shown and no status error is added; the
            ' function falls through and returns False.
            If Not ReportLayoutRow Is Nothing Then
                Dim _BlReportLayoutByMenu As New BlReportLayoutByMenu

                _ReportManip.LoadMainReport(ReportLayoutRow(_BlReportLayoutByMenu.rptpathColumn.ColumnName))
                _ReportManip.CreateParameter("@intCmpSeq", AppSettings.GetSettings.CompanySeq)
                _ReportManip.CreateParameter("@intSshSeqTrx1", ssh1)
                _ReportManip.CreateParameter("@intSshSeqTrx2", ssh2)
                _ReportManip.CreateParameter("@intSshSeqTrx3", ssh3)
                ' The first binding source is pointed at the data source location stored in the
                ' layout row, so that row controls where the report reads its data.
                _ReportManip.BindingSources(0).Location = ReportLayoutRow(_BlReportLayoutByMenu.rptdatasrcColumn.ColumnName)

                ' The default formulas receive company details, the form caption, a version label
                ' built as "V Dolphin", the application name and then Max.Min.Rev from the upgrade
                ' release, and the report path.
                _ReportManip.SetDefaultFormula(AppSettings.GetSettings.CompanyName, AppSettings.GetSettings.CompanyAdress, AppSettings.GetSettings.CompanyTel, AppSettings.GetSettings.CompanyVatRegNo, Me.Text, "V Dolphin " & SD.MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion, CStr(ReportLayoutRow(_BlReportLayoutByMenu.rptpathColumn.ColumnName)))
                _ReportManip.SetFormula("Customer", txtCustomer.Text.ToString())
                ' The second argument is Not PreviewReport, so a preview request shows the report
                ' on screen and any other request sends it to print.
                _ReportManip.ShowReport(Me.Text & " Report", Not PreviewReport)
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "")
        End Try
    End Function

    ''' <summary>
    ''' Returns True without reloading anything; the grid changes only when Browse runs.
    ''' </summary>
    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Return True
    End Function

    ''' <summary>
    ''' Marks this form as a report screen for the form framework.
    ''' </summary>
    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.Report
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Return True
    End Function

    ''' <summary>
    ''' Binds the grid to the data object; Browse relies on this binding when it refreshes the view.
    ''' </summary>
    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        BLGetShelfStockTrxGridControl.DataSource = pBlGetShelfStockTrx
    End Sub

    ''' <summary>
    ''' Each check runs whatever the previous result was, so all errors are gathered in the status
    ''' list before it is expanded. The result is False if any single check fails or an exception is
    ''' caught.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        Try
            MyUtil.ClearStatusError()
            Dim blnValid As Boolean = True
            If Not Tools.ValidateGridExplicit(pBlGetShelfStockTrx, True) Then blnValid = False
            If Not MyUtil.ValidateSDValidators() Then blnValid = False
            If Not MyUtil.ValidateSDErrorValidators() Then blnValid = False
            If Not MyUtil.ValidateGridEditing(BLGetShelfStockTrxGridView) Then blnValid = False
            If pBlGetShelfStockTrx.HasErrors Then blnValid = False

            ' add your validation
            If pBlGetShelfStockTrx.DefaultView.Count = 0 Then
                SdStatus1.AddError("Please Fill Items In The Grid")
                blnValid = False
            End If

            ' The error list is expanded only on failure, so a valid form leaves the status panel
            ' as it is.
            If Not blnValid Then
                MyUtil.ExpandErrorList()
            End If

            Return blnValid
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try


    End Function

#Region " Checking "
    ''' <summary>
    ''' Has no body, so it returns False, the default Boolean value.
    ''' </summary>
    Private Function getInvalidPaperWidth(ByVal printerType As String, ByVal paperWidth As Integer) As Boolean

    End Function
#End Region

    Private Sub AddProfileError(ByVal ProfileId As Double)

    End Sub

    ''' <summary>
    ''' Security and validators must be registered, and CreateTable must have built the header row,
    ''' before any lookup or Browse can run. That is why those calls come first here.
    ''' </summary>
    Private Sub frmRptShelfStockTrx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyUtil.FillSecurity(MainSettings, "MnuRptShelfCount")
        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)
        DxErrorProvider1.ClearErrors()
        ' The data object, binding source, navigator bar and status bar are handed to the form
        ' manager; no second binding source is given.
        MyUtil.InitializeForm(pBlGetShelfStockTrx, BLGetShelfStockTrxBindingSource, Nothing, SdNavigatorBar1, SdStatus1)
        ' With multithreading off, the form manager does its work on the UI thread.
        MyUtil.UseMultiThread = False
        MyUtil.SetControlsMaxLength()
        CreateTable()


        BLGetShelfStockTrxGridControl.ShowOnlyPredefinedDetails = True
        ' Applies the framework's grid options as a fixed sequence of eight flags; the detail rows
        ' shown are limited to predefined ones by the line above.
        MyUtil.SDGrid.SetProperties(BLGetShelfStockTrxGridView, False, False, False, True, True, True, True, False)

        ' Hides the add, edit, save, delete, lookup, navigation, print and duplicate buttons,
        ' since this screen only browses and reports.
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.AddNew)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Cancel)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Edit)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Save)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Delete)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Lookup)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.EndLookup)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.FirstPrevNext)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Print)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.New)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Duplicate)

        ' The range defaults to the start of the login year through the login date. Because both
        ' the day and month parts are "01", the string reads as January 1 whether the culture puts
        ' the day or the month first.
        deFromDate.DateTime = CDate("01/01/" & AppSettings.GetSettings.LoginDate.Year)
        deTillDate.DateTime = AppSettings.GetSettings.LoginDate.Date

        deFromDate.Focus()
    End Sub

    ''' <summary>
    ''' Each filter text box follows the same pattern: F2 opens its lookup with blnFromKey True, and
    ''' leaving the box calls the same lookup with False.
    ''' </summary>
    Private Sub txtCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustomer.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowCustomerHelp(True)
    End Sub
    ''' <summary>
    ''' The customer lookup runs on every Validating event, including an empty box, because it has
    ''' no empty-text shortcut.
    ''' </summary>
    Private Sub txtCustomer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCustomer.Validating
        ShowCustomerHelp()
    End Sub

    ''' <summary>
    ''' Brand, family and type boxes skip their lookup on Validating when empty, so a blank filter
    ''' stays DBNull in the header row.
    ''' </summary>
    Private Sub txtBrand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBrand.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowBrandHelp(True)
    End Sub
    Private Sub txtBrand_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBrand.Validating
        ShowBrandHelp()
    End Sub

    Private Sub txtFamily_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFamily.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowFamilyHelp(True)
    End Sub
    Private Sub txtFamily_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFamily.Validating
        ShowFamilyHelp()
    End Sub

    Private Sub txtsubFamily_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubFamily.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowSubFamilyHelp(True)
    End Sub
    Private Sub txtsubFamily_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSubFamily.Validating
        ShowSubFamilyHelp()
    End Sub

    ''' <summary>
    ''' The Category box drives the third family level, filling the ssfa columns of the header row.
    ''' </summary>
    Private Sub txtCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCategory.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowSubSubFamilyHelp(True)
    End Sub
    Private Sub txtCategory_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCategory.Validating
        ShowSubSubFamilyHelp()
    End Sub

    Private Sub txtType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtType.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowTypeHelp(True)
    End Sub
    Private Sub txtType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtType.Validating
        ShowTypeHelp()
    End Sub

    Private Sub txtsubType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubType.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowSubTypeHelp(True)
    End Sub
    Private Sub txtsubType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSubType.Validating
        ShowSubTypeHelp()
    End Sub

    Private Sub txtsubsubType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubSubType.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowSubSubTypeHelp(True)
    End Sub
    Private Sub txtsubsubType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSubSubType.Validating
        ShowSubSubTypeHelp()
    End Sub

    ''' <summary>
    ''' Opens the customer lookup over the header row. The displayed name goes to txtCustomer and
    ''' the ID only to the row's cl_id, which Browse requires. It returns True when the box is
    ''' read-only or a choice is made, and False otherwise, including after a caught exception.
    ''' </summary>
    Private Function ShowCustomerHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtCustomer.Properties.ReadOnly Then Return True
            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtCustomer.Properties.ReadOnly
            hlp.SetHeaderValue("Third Party")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtCustomer, "cl_name", "Name", "")
            hlp.AddValueBinding("cl_id", "ID", DBNull.Value)

            ' The list is narrowed to the typed text, with blocked customers left out (a NULL
            ' aux_blocked counts as 0) and only the current company's customers included.
            hlp.Initialize(_BLHelp.GetCustomerHelp(txtCustomer.Text.Trim, " isNull(aux_blocked, 0) = 0 and cust_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            hlp.AutoFitColumn = True
            ' The two customer category columns are configured with False and 0 here, so they are
            ' treated differently from the other columns in this lookup.
            hlp.SetColumnProperty("CustCatID", False, 0)
            hlp.SetColumnProperty("CustCatName", False, 0)
            If hlp.Show() Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as the customer lookup, but it returns True at once when the box is empty and
    ''' F2 was not pressed. The brand ID goes to br_id, which Browse sends as 0 when unset.
    ''' </summary>
    Private Function ShowBrandHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtBrand.Properties.ReadOnly OrElse Not blnFromKey AndAlso txtBrand.Text = "" Then Return True
            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtBrand.Properties.ReadOnly
            hlp.SetHeaderValue("Brand")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtBrand, "br_name", "Name", "")
            hlp.AddValueBinding("br_id", "Code", DBNull.Value)
            ' Only brands of the current company are listed.
            hlp.Initialize(_BLHelp.GetBrandHelp(txtBrand.Text.Trim, "br_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            hlp.AutoFitColumn = True
            If hlp.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Family, sub family and category all use the same family lookup. Each level is told apart
    ''' only by code length, so changing a length here changes which level the box can pick.
    ''' </summary>
    Private Function ShowFamilyHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtFamily.Properties.ReadOnly OrElse Not blnFromKey AndAlso txtFamily.Text = "" Then Return True
            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtFamily.Properties.ReadOnly
            hlp.SetHeaderValue("Family")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtFamily, "fa_name", "Name", "")
            hlp.AddValueBinding("fa_code", "Code", DBNull.Value)
            ' Top level: family codes of length 3 for the current company.
            hlp.Initialize(_BLHelp.GetFamilyHelp(txtFamily.Text.Trim, "len(fa_code) = 3 and fa_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            hlp.AutoFitColumn = True
            If hlp.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowSubFamilyHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtSubFamily.Properties.ReadOnly OrElse Not blnFromKey AndAlso txtSubFamily.Text = "" Then Return True
            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtSubFamily.Properties.ReadOnly
            hlp.SetHeaderValue("Sub Family")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtSubFamily, "sfa_name", "Name", "")
            hlp.AddValueBinding("sfa_code", "Code", DBNull.Value)
            ' Second level: family codes of length 6, stored in sfa_code.
            hlp.Initialize(_BLHelp.GetFamilyHelp(txtSubFamily.Text.Trim, "len(fa_code) = 6 and fa_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            hlp.AutoFitColumn = True
            If hlp.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function
    ''' <summary>
    ''' Third family level, bound to the Category box and stored in ssfa_code.
    ''' </summary>
    Private Function ShowSubSubFamilyHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtCategory.Properties.ReadOnly OrElse Not blnFromKey AndAlso txtCategory.Text = "" Then
                Return True
            End If

            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtCategory.Properties.ReadOnly
            hlp.SetHeaderValue("Category")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtCategory, "ssfa_name", "Name", "")
            hlp.AddValueBinding("ssfa_code", "Code", DBNull.Value)
            ' Third level: family codes of length 9.
            hlp.Initialize(_BLHelp.GetFamilyHelp(txtCategory.Text.Trim, "len(fa_code) = 9 and fa_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            hlp.AutoFitColumn = True
            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Type, sub type and sub sub type share the type lookup and differ only in the ty_code length
    ''' filter of 3, 6 or 9.
    ''' </summary>
    Private Function ShowTypeHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtType.Properties.ReadOnly OrElse Not blnFromKey AndAlso txtType.Text = "" Then Return True
            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtType.Properties.ReadOnly
            hlp.SetHeaderValue("Type")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtType, "ty_name", "Name", "")
            hlp.AddValueBinding("ty_code", "Code", DBNull.Value)

            ' Top type level: codes of length 3, stored in ty_code.
            hlp.Initialize(_BLHelp.GetTypeHelp(txtType.Text.Trim, "len(ty_code) = 3 and ty_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            hlp.AutoFitColumn = True
            If hlp.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowSubTypeHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtSubType.Properties.ReadOnly OrElse Not blnFromKey AndAlso txtSubType.Text = "" Then Return True
            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtSubType.Properties.ReadOnly
            hlp.SetHeaderValue("Sub Type")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtSubType, "sty_name", "Name", "")
            hlp.AddValueBinding("sty_code", "Code", DBNull.Value)
            ' Second type level: codes of length 6, stored in sty_code.
            hlp.Initialize(_BLHelp.GetTypeHelp(txtSubType.Text.Trim, "len(ty_code) = 6 and ty_cmp_seq = " & AppSettings.GetSettings.CompanySeq))

            hlp.AutoFitColumn = True
            If hlp.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowSubSubTypeHelp(Optional ByVal blnFromKey As Boolean = False) As Boolean
        Try
            If txtSubSubType.Properties.ReadOnly OrElse Not blnFromKey AndAlso txtSubSubType.Text = "" Then Return True
            Dim _BLHelp As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = txtSubSubType.Properties.ReadOnly
            hlp.SetHeaderValue("Sub Sub Type")
            hlp.SourceDataRow = GetHeaderRow()
            hlp.CallerControl = Me
            hlp.AddValueBinding(txtSubSubType, "ssty_name", "Name", "")
            hlp.AddValueBinding("ssty_code", "Code", DBNull.Value)
            ' Third type level: codes of length 9, stored in ssty_code.
            hlp.Initialize(_BLHelp.GetTypeHelp(txtSubSubType.Text.Trim, "len(ty_code) = 9 and ty_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            hlp.AutoFitColumn = True
            If hlp.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same selection rule and slot filling as PrintReport. It loads comparison data for
    ''' up to three ssh_seq values and shows it in a modal dialog.
    ''' </summary>
    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompare.Click
        MyUtil.ClearStatusError()

        ' Rows are taken in table order; fewer than 1 or more than 3 ticked rows add a status
        ' error and nothing opens.
        Dim transactions() As DataRow = pBlGetShelfStockTrx.Select("compare = 1")
        If transactions.Length < 1 OrElse transactions.Length > 3 Then
            SdStatus1.AddError("Number of transactions to be compared should be between 1 and 3")
            Return
        End If

        Dim ssh1 As Integer = 0
        Dim ssh2 As Integer = 0
        Dim ssh3 As Integer = 0


        If transactions.Length > 0 Then ssh1 = transactions(0).Item("ssh_seq")
        If transactions.Length > 1 Then ssh2 = transactions(1).Item("ssh_seq")
        If transactions.Length > 2 Then ssh3 = transactions(2).Item("ssh_seq")

        Dim _BLCompareShelfStockTrx As New BLCompareShelfStockTrx
        ' Unused slots are passed as 0, so the comparison data object always receives three
        ' sequence values.
        _BLCompareShelfStockTrx.Fill(AppSettings.GetSettings.CompanySeq, ssh1, ssh2, ssh3)

        Dim c As New frmCompareShelfStockTrx
        ' The dialog gets both the filled comparison data and the selected rows themselves, in the
        ' same order as the sequence values.
        c.BLCompareShelfStockTrx = _BLCompareShelfStockTrx
        c.myRow = transactions

        c.FrmStatus = MyUtil.FormStatus
        c.StartPosition = FormStartPosition.CenterScreen
        ' The dialog is modal, so Dispose runs only after the user closes it.
        c.ShowDialog()
        c.Dispose()

    End Sub
End Class
