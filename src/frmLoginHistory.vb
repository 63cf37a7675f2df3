''' <summary>
''' Lets a user list and delete login history records filtered by a date range, a user name, a
''' module and an optional company. Load sets up security, validation, the grid and the navigator,
''' builds the company header row, seeds the date range from the login date and fills the module
''' lookup. Browse checks the date interval and fills pBLLoginHistory with the filters. The delete
''' button sends the same filters to pBLLoginHistory.Delete and then empties the local table. The
''' company filter is read from pHeaderRow, so CreateTable must run in Load before the help screen,
''' Browse or the delete button use it.
''' </summary>
Public Class frmLoginHistory
    Implements SD.IFormManagement

#Region "Declaration region"

    ''' <summary>
    ''' Form-management helper bound to this form; Load configures it through FillSecurity and
    ''' InitializeForm before any browse, lock or report call uses it.
    ''' </summary>
    Private MyUtil As New SD.FormManagement(Me)
    Private pBLLoginHistory As New BLLoginHistory
    Private pBLModules As New BLModules
    Private dtModules As New DataTable
    ''' <summary>
    ''' Holds the rows of the menu security table that match this form's menu control name; Load
    ''' reads sec_deleting from the first row.
    ''' </summary>
    Private drSecurity As DataRow()

#End Region

#Region "Property"
    Private _MainSettings As SD.MainSettings
    Public Property MainSettings() As SD.MainSettings
        Get
            ' Falls back to the shared SD.MainSettings.MySettings on the first read when no value
            ' has been assigned.
            If _MainSettings Is Nothing Then _MainSettings = SD.MainSettings.MySettings
            Return _MainSettings
        End Get
        Set(ByVal Value As SD.MainSettings)
            _MainSettings = Value
        End Set
    End Property
#End Region

#Region "Header Screen variable"

    ''' <summary>
    ''' Detached row that holds the company chosen in the help screen; within this form only CmpCode
    ''' and CmpSeq are bound.
    ''' </summary>
    Private pHeaderRow As DataRow

    ''' <summary>
    ''' The get header row.
    ''' </summary>
    ''' <returns>
    ''' The <see cref="Object"/>.
    ''' </returns>
    Private Function GetHeaderRow() As Object
        ' Browse and the delete handler write GetHeaderRow("CmpSeq"), which indexes the returned
        ' Object late-bound by column name.
        Return pHeaderRow
    End Function

    ''' <summary>
    ''' The create table.
    ''' </summary>
    Private Sub CreateTable()
        Dim dtTmp As New DataTable
        dtTmp.Columns.Add("CmpCode", Type.GetType("System.String"))
        dtTmp.Columns.Add("CmpSeq", Type.GetType("System.Decimal"))
        dtTmp.Columns.Add("AuxType", Type.GetType("System.String"))
        dtTmp.Columns.Add("AuxName", Type.GetType("System.String"))
        dtTmp.Columns.Add("AuxId", Type.GetType("System.Decimal"))
        ' NewRow creates the row without adding it to the table, so its values start as DBNull;
        ' the filters turn a DBNull CmpSeq into 0.
        pHeaderRow = dtTmp.NewRow
    End Sub

#End Region

#Region "Header Help Screen"
    Private Sub txtCompany_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        ' F2 opens the company help with blnFromKey True.
        If MyUtil.IsF2KeyDown(e) Then Me.ShowCompanyHelp(True)
    End Sub

    Private Sub txtCompany_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCompany.Validating
        ' Leaving the box runs the same help with blnFromKey False.
        ShowCompanyHelp(False)
    End Sub

    ''' <summary>
    ''' Returns True when the box is read-only or when the help's Show returns True; after an
    ''' exception, or when Show returns False, the function ends without a Return and yields False.
    ''' </summary>
    Private Function ShowCompanyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try

            If txtCompany.Properties.ReadOnly Then Return True

            Dim MyBL As New BLHelp
            Dim MyHelp As New SD.SDHelpScreen
            MyHelp.BlnFromF2 = blnFromKey
            MyHelp.TouchScreen = False
            MyHelp.OnlyForDisplay = txtCompany.Properties.ReadOnly
            MyHelp.SetHeaderValue("Company")
            MyHelp.SourceDataRow = CType(GetHeaderRow(), DataRow)
            MyHelp.CallerControl = Me
            ' Maps the help's Code column to txtCompany and header CmpCode, and Seq to header
            ' CmpSeq with DBNull as its default.
            MyHelp.AddValueBinding(txtCompany, "CmpCode", "Code", "")
            MyHelp.AddValueBinding("CmpSeq", "Seq", DBNull.Value)
            ' Help rows are looked up from the trimmed company text.
            MyHelp.Initialize(MyBL.GetCompanyHelp(txtCompany.Text.Trim, "", ""))
            MyHelp.AutoFitColumn = True
            MyHelp.SetColumnProperty("AccCmpSeq", False, 0)

            If MyHelp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function
#End Region


#Region "Form Events"

    Private Sub frmLoginHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        MyUtil.FillSecurity(MainSettings, "MnuLoginHistory")

        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)
        DxErrorProvider1.ClearErrors()


        ' Binds the BL table to the grid's binding source with lh_seq as the key column, together
        ' with the navigator and the status bar.
        MyUtil.InitializeForm(pBLLoginHistory, BLLoginHistoryBindingSource, pBLLoginHistory.lh_seqColumn, SdNavigatorBar1, SdStatus1)
        MyUtil.UseMultiThread = False

        ' Must run before any help, browse or delete call, because those read pHeaderRow.
        Me.CreateTable()

        BLLoginHistoryGridControl.ShowOnlyPredefinedDetails = True
        MyUtil.SDGrid.SetProperties(BLLoginHistoryAdvBandedGridView, False, False, False, True, True, True, True, False)

        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Add)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.BeginEdit)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Delete)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.EndEdit)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Search)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.FilterRecord)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Last)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.First)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Find)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.OpenQuery)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Refresh)

        ' Requires at least one matching security row; a sec_deleting value other than 1 hides the
        ' delete button.
        drSecurity = CType(MainSettings.MenuSecurity, DataTable).Select("mnu_controlname = 'mnuLoginHistory'")
        If drSecurity(0)("sec_deleting") <> 1 Then
            btnLoginHistory.Visible = False
        End If

        ' The range starts on the first day of the login date's year and ends on the login date
        ' itself.
        dtFromDate.DateTime = "01/01/" & AppSettings.GetSettings.LoginDate.Year
        dtTillDate.DateTime = AppSettings.GetSettings.LoginDate.Date

        Dim drTmp As DataRow()
        pBLModules.Fill(False)
        ' Only modules with a negative menu_id are offered in the lookup.
        drTmp = pBLModules.Select("menu_id < 0")

        ' When no module has a negative menu_id, dtModules is an empty copy of the modules schema.
        If drTmp.Length > 0 Then dtModules = drTmp.CopyToDataTable Else dtModules = pBLModules.Clone

        ' Sorting through a DataView and calling ToTable replaces dtModules with a copy ordered by
        ' smod_id.
        Dim dv As New DataView(dtModules)
        dv.Sort = " smod_id ASC"
        dtModules = dv.ToTable
        LookUpEditModule.Properties.DataSource = dtModules
        LookUpEditModule.Properties.DisplayMember = "smod_name"
        ' With smod_name as the ValueMember, EditValue is the module name string that Fill, Delete
        ' and the report's @strApp receive.
        LookUpEditModule.Properties.ValueMember = "smod_name"
        LookUpEditModule.EditValue = "SellDor"

        dtFromDate.Focus()
    End Sub

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

        Return True
    End Function

#End Region

#Region "Form Management"

    ''' <summary>
    ''' Sends a Tab keystroke to move focus off the current editor, then checks the interval before
    ''' filling the table.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        MyUtil.ClearStatusError()
        SendKeys.Send("{TAB}")

        ' Only the date parts are compared, so a range that starts and ends on the same day
        ' passes.
        If dtFromDate.DateTime.Date > dtTillDate.DateTime.Date Then
            SdStatus1.AddError("Wrong Date Interval, From Date should be less then Till Date")
            Return False
        End If

        ' With no company chosen, CmpSeq is DBNull and 0 is passed; a chosen company passes its
        ' Seq value.
        pBLLoginHistory.Fill(dtFromDate.DateTime.Date, dtTillDate.DateTime.Date, txtUsername.Text.ToString, _
            LookUpEditModule.EditValue, IIf(IsDBNull(GetHeaderRow("CmpSeq")), 0, GetHeaderRow("CmpSeq")))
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

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' Each status change calls LockUnlockGrid with the same fixed arguments, whatever
        ' FromAction is.
        MyUtil.LockUnlockGrid(BLLoginHistoryGridControl, True, True, Nothing)

    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Try
            Dim mytool As New SD.ReportManip(SD.MainSettings.MySettings)
            Dim reportParam As New SD.SDPrintReportParam
            reportParam.Preview = PreviewReport
            Dim FoundDtr As DataRow = mytool.SelectReportLayout(MyUtil.FormSecurity.MenuName, reportParam)
            If Not FoundDtr Is Nothing Then
                Dim myrep As New BlReportLayoutByMenu
                mytool.LoadMainReport(CStr(FoundDtr.Item(myrep.rptpathColumn.ColumnName)))
                mytool.CreateParameter("@intCmpSeq", AppSettings.GetSettings.CompanySeq)
                mytool.CreateParameter("@dtFromDate", dtFromDate.DateTime)
                mytool.CreateParameter("@dtTillDate", dtTillDate.DateTime)
                mytool.CreateParameter("@strUsername", txtUsername.Text.ToString)
                mytool.CreateParameter("@strApp", LookUpEditModule.EditValue)
                ' The report's first binding source reads from the data source stored in the
                ' chosen layout row.
                mytool.BindingSources(0).Location = CStr(FoundDtr.Item(myrep.rptdatasrcColumn.ColumnName))
                mytool.SetDefaultFormula(AppSettings.GetSettings.CompanyName, AppSettings.GetSettings.CompanyAdress, AppSettings.GetSettings.CompanyTel, _
                    AppSettings.GetSettings.CompanyVatRegNo, Me.Text, _
                    "V Dolphin " & SD.MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion, _
                    FoundDtr.Item(myrep.rptpathColumn.ColumnName))
                mytool.SetFormula("Company", txtCompany.Text.ToString)
                ' The second argument is the inverse of PreviewReport.
                mytool.ShowReport(Me.Text & " Report", Not PreviewReport)
                Return True
            End If
        Catch ex As Exception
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
        ' Declares this form as a browse-only custom screen to the form framework.
        Return SD.SDScreenMap.ScreenType.BrowseCustomScreen
    End Function


    Public Function Search() As Boolean Implements SD.IFormManagement.Search


        Return True
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink

    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()

        Dim Ok As Boolean = True

        Return Ok
    End Function
#End Region

#Region "Log In History"
    Private Sub btnLoginHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginHistory.Click
        ' Only a No answer cancels; a Yes continues to the interval check.
        If SD.Util.MyUtil.ShowMessage("Are You Sure You Want To delete the login history?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        MyUtil.ClearStatusError()
        ' Runs the same focus move and interval check as Browse, so the delete uses the same
        ' validated filters.
        SendKeys.Send("{TAB}")

        If dtFromDate.DateTime.Date > dtTillDate.DateTime.Date Then
            SdStatus1.AddError("Wrong Date Interval, From Date should be less then Till Date")
            Exit Sub
        End If

        ' Deletes with the same filters Browse uses, including the 0 company sequence when the
        ' header CmpSeq is DBNull.
        pBLLoginHistory.Delete(dtFromDate.DateTime.Date, dtTillDate.DateTime.Date, txtUsername.Text.ToString, _
            LookUpEditModule.EditValue, IIf(IsDBNull(GetHeaderRow("CmpSeq")), 0, GetHeaderRow("CmpSeq")))

        ' Empties the local table so the grid no longer shows the rows that were just deleted.
        pBLLoginHistory.Clear()
    End Sub

#End Region

End Class
