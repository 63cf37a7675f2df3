' Backs a registration-profile screen with grid printing, saving and validation, all driven
' through the SD.IFormManagement members. ValidateForm collects every problem into SdStatus1
' before returning, and Save then writes the profile header table followed by its parameter and
' token child tables. The two child tables are tied to the profiles by rg_id in SetupFormLink.
' That link must exist before Save calls LinkDataManip. After a save, the profiles are reloaded by
' id and the child tables are emptied.
Imports SD
Imports SD.ClassManip
Imports SD.LanguageClass.Strings
Imports SD.SDScreenMap

Partial Public Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

#Region "My Variables"

#End Region

#Region "IFormManagement"

    ''' <summary>
    ''' Returns True only when a layout row is found for the menu and the report is shown. Otherwise
    ''' it falls out of the Try with the function's default of False, including after a caught
    ''' exception.
    ''' </summary>
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Try
            Dim myReportManip As New SD.ReportManip(MainSettings.MySettings)
            Dim myParam As New SDPrintReportParam
            myParam.Preview = PreviewReport

            Dim drRptLayout As DataRow = myReportManip.SelectReportLayout(MyUtil.FormSecurity.MenuName, myParam)
            If Not drRptLayout Is Nothing Then
                Dim myBLRptLayout As New BlReportLayoutByMenu
                ' The layout row supplies the report file path here and the data source location
                ' below, so both come from the same menu entry.
                myReportManip.LoadMainReport(drRptLayout.Item(myBLRptLayout.rptpathColumn.ColumnName))

                myReportManip.CreateParameter("@dtFromDate", deFromDate.DateTime.Date)
                myReportManip.CreateParameter("@dtTillDate", deTillDate.DateTime.Date)

                myReportManip.CreateParameter("@strFirstName", txtFirstName.Text)
                myReportManip.CreateParameter("@strLastName", txtLastName.Text)
                myReportManip.CreateParameter("@strUsername", txtUsername.Text)
                myReportManip.CreateParameter("@strWsUrl", txtWsUrl.Text)
                myReportManip.CreateParameter("@strEmail", "")
                myReportManip.CreateParameter("@strMobileNbr", txtMobileNbr.Text)
                ' SelectedIndex 2 is sent as -1, while 0 and 1 pass through unchanged. For
                ' example, index 1 gives 1 and index 2 gives -1. cboBlocked below uses the same
                ' mapping.
                myReportManip.CreateParameter("@intActive", IIf(cboActive.SelectedIndex = 2, -1, cboActive.SelectedIndex))
                myReportManip.CreateParameter("@strDeviceToken", txtDeviceToken.Text)
                myReportManip.CreateParameter("@strDeviceType", cboDeviceType.EditValue)

                ' IIf evaluates both branches, so GetHeaderRow is read twice. A DBNull CmpSeq
                ' becomes 0, and a DBNull WaCode becomes an empty string.
                myReportManip.CreateParameter("@intCmpSeq", IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq")))
                myReportManip.CreateParameter("@strWaCode", IIf(IsDBNull(GetHeaderRow()("WaCode")), "", GetHeaderRow()("WaCode")))

                myReportManip.CreateParameter("@intAuxType", cboThirdParty.EditValue)
                myReportManip.CreateParameter("@intAuxId", IIf(IsDBNull(GetHeaderRow()("AuxId")), 0, GetHeaderRow()("AuxId")))
                myReportManip.CreateParameter("@intBlocked", IIf(cboBlocked.SelectedIndex = 2, -1, cboBlocked.SelectedIndex))

                myReportManip.CreateParameter("@strApp", GetHeaderRow()("App"))

                myReportManip.BindingSources(0).Location = drRptLayout.Item(myBLRptLayout.rptdatasrcColumn.ColumnName)

                ' The version text is built as MaxVersion.MinVersion.RevVersion after the
                ' application name. The same layout path is passed again alongside the company
                ' details and the form caption.
                myReportManip.SetDefaultFormula(AppSettings.GetSettings.CompanyName, AppSettings.GetSettings.CompanyAdress, AppSettings.GetSettings.CompanyTel, AppSettings.GetSettings.CompanyVatRegNo, Me.Text, "V Dolphin " & MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion, drRptLayout.Item(myBLRptLayout.rptpathColumn.ColumnName))

                myReportManip.SetFormula("Company", txtCompany.Text.ToString())
                myReportManip.SetFormula("ThirdParty", txtThirdParty.Text.ToString())

                ' Passing Not PreviewReport sends the report straight to the printer when no
                ' preview was asked for.
                myReportManip.ShowReport(Me.Text & " Report", Not PreviewReport)

                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex, "")
        End Try
    End Function

    ''' <summary>
    ''' Does no work and always reports success.
    ''' </summary>
    Public Function RefreshForm(ByVal FromAction As FormManagementStatus) As Boolean Implements IFormManagement.RefreshForm
        Return True
    End Function

    Public Function Save() As Boolean Implements IFormManagement.Save

        Try
            ' Each step returns False as soon as it fails, so later tables are not saved once an
            ' earlier step has stopped.
            If Not MyUtil.BeginSave() Then
                Return False
            End If
            If Not MyUtil.FormSave(True) Then
                Return False
            End If
            If Not pBLRegProfiles.MyUtil.Save(False) Then
                Return False
            End If

            ' The filter is cleared so that every parameter row, not only the ones shown for the
            ' current profile, is linked and saved.
            pBLRegProfilesParams.DefaultView.RowFilter = ""
            ' Links the child rows to the just-saved header table before their own save.
            pBLRegProfilesParams.MyUtil().LinkDataManip(pBLRegProfiles)
            If Not pBLRegProfilesParams.MyUtil().Save(False) Then
                Return False
            End If

            pBLRegProfilesTokens.DefaultView.RowFilter = ""
            pBLRegProfilesTokens.MyUtil().LinkDataManip(pBLRegProfiles)
            If Not pBLRegProfilesTokens.MyUtil().Save(False) Then
                Return False
            End If

            If Not MyUtil.EndSave() Then
                Return False
            End If

            Dim vw As DataView = pBLRegProfiles.DefaultView

            ' Joins the rg_id of every row in the view, e.g. ids 3 and 8 give "3, 8". An empty
            ' view yields "" and skips the reload.
            Dim ProfileIdList As String = String.Join(", ", From dr In vw Select dr("rg_id"))
            If ProfileIdList <> "" Then
                If Not pBLRegProfiles.Fill(ProfileIdList) Then
                    Return False
                End If
                BLRegProfilesGridView.RefreshData()
                ' After reloading the profiles, the child tables are emptied.
                pBLRegProfilesParams.MyUtil().Clear()
                pBLRegProfilesTokens.MyUtil().Clear()
            End If

            Return True
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function

    Public Function ScreenType() As SDScreenMap.ScreenType Implements IFormManagement.ScreenType
        Return ScreenType.Header
    End Function

    Public Function Search() As Boolean Implements IFormManagement.Search
        Return True
    End Function

    ''' <summary>
    ''' Both child tables link rg_id on the profile to fk_rg_id on the child. The grid is bound to
    ''' the profile table here.
    ''' </summary>
    Public Sub SetupFormLink() Implements IFormManagement.SetupFormLink
        MyUtil.LinkTable("RegProfiles_RegProfilesParams", pBLRegProfiles.rg_idColumn, pBLRegProfilesParams.fk_rg_idColumn)
        MyUtil.LinkTable("RegProfiles_RegProfilesTokens", pBLRegProfiles.rg_idColumn, pBLRegProfilesTokens.fk_rg_idColumn)

        grdRegProfiles.DataSource = pBLRegProfiles

    End Sub

    Public Function ValidateForm() As Boolean Implements IFormManagement.ValidateForm

        Try
            ' Every check runs even after a failure, so all errors are listed together and Result
            ' only records whether any check failed.
            MyUtil.ClearStatusError()
            Dim Result As Boolean = True
            If Not Tools.ValidateGridExplicit(pBLRegProfiles, True) Then Result = False
            If Not MyUtil.ValidateSDValidators() Then Result = False
            If Not MyUtil.ValidateSDErrorValidators() Then Result = False
            If Not MyUtil.ValidateGridEditing(BLRegProfilesGridView) Then Result = False
            If pBLRegProfiles.HasErrors Then Result = False
            ' The colon puts both statements on the If line, so Result is cleared only when the
            ' view is empty.
            If pBLRegProfiles.DefaultView.Count = 0 Then SdStatus1.AddError("Please Fill Items In The Grid") : Result = False

            Dim vw As DataView = pBLRegProfiles.DefaultView

            ' Groups the visible rows by first and last name together. Any pair appearing more
            ' than once adds one error naming that pair.
            For Each d In From dr In vw Group By a = dr("rg_firstname"), b = dr("rg_lastname") Into grp = Group, t = Count() Order By t Where t > 1 Select a, b, t, grp
                SdStatus1.AddError("Duplicate Lines For Same First Name/Last Name: " + d.a.ToString + " " + d.b.ToString)
                Result = False
            Next

            For Each d In From dr In vw Group By a = dr("rg_email") Into grp = Group, t = Count() Order By t Where t > 1 Select a, t, grp
                SdStatus1.AddError("Duplicate Lines For Same Email: " + d.a.ToString)
                Result = False
            Next

            ' The key is username plus web service URL, so the same username under two URLs is
            ' allowed. The message shows only the username.
            For Each d In From dr In vw Group By a = dr("rg_username"), b = dr("rg_wsurl") Into grp = Group, t = Count() Order By t Where t > 1 Select a, b, t, grp
                SdStatus1.AddError("Duplicate Lines For Same Username: " + d.a.ToString)
                Result = False
            Next

            For Each d In From dr In vw Group By a = dr("rg_mobilenbr") Into grp = Group, t = Count() Order By t Where t > 1 Select a, t, grp
                SdStatus1.AddError("Duplicate Lines For Same Mobile Nbr.: " + d.a.ToString)
                Result = False
            Next


            Dim dt As New DataTable

            Dim rg_id As String = ""
            ' Builds a comma list of modified profile ids, e.g. "4,7". The server-side checks
            ' below run only when at least one row is in the Modified state.
            Array.ForEach((From dr In pBLRegProfiles Where dr.RowState = DataRowState.Modified).ToArray(), Sub(dr) rg_id = rg_id & IIf(rg_id <> "", "," & dr.rg_id, dr.rg_id))
            If rg_id <> "" Then

                ' rg_id in (1,2,3,4)
                Dim newdra() As DataRow = pBLRegProfiles.Select(" rg_id in (" & rg_id & ")")
                Dim dtu As DataTable = newdra.CopyToDataTable()

                Dim dtp As DataTable = Nothing
                ' CopyToDataTable throws on an empty row set, so the row count is checked first
                ' and dtp stays Nothing when no rgp_id is non-zero.
                Dim p As Integer = pBLRegProfilesParams.Select("rgp_id <> 0").Count
                If p > 0 Then dtp = pBLRegProfilesParams.Select("rgp_id <> 0").CopyToDataTable()

                Dim fddList As String = ""
                ' Each deleted profile gives its rg_id (strDelRgIds of ValidateRegProfiles), and the
                ' ids are joined by commas.
                Array.ForEach((From dr In pBLRegProfiles Where dr.RowState = DataRowState.Deleted).ToArray(), Sub(dr) fddList = fddList & IIf(fddList <> "", "," & dr(pBLRegProfiles.rg_idColumn, DataRowVersion.Original).ToString, dr(pBLRegProfiles.rg_idColumn, DataRowVersion.Original).ToString))

                Dim fdlist As String = ""
                ' Every deleted parameter row gives its rgp_id (strDelRgParamIds), joined by commas.
                Array.ForEach((From drp In pBLRegProfilesParams Where drp.RowState = DataRowState.Deleted).ToArray(), Sub(drp) fdlist = fdlist & IIf(fdlist <> "", "," & drp(pBLRegProfilesParams.rgp_idColumn, DataRowVersion.Original).ToString, drp(pBLRegProfilesParams.rgp_idColumn, DataRowVersion.Original).ToString))

                ' Each row returned carries a CheckError text, which becomes one status error.
                dt = pBLRegProfiles.ValidateRegProfiles(dtu, dtp, fddList, fdlist)
                For Each dr As DataRow In dt.Rows
                    SdStatus1.AddError(dr.Item("CheckError"))
                    Result = False
                Next

                ' The user-limit check runs only when web service settings are loaded.
                If Not IsNothing(AppSettings.GetSettings.WServices) Then
                    Dim dra() As DataRow
                    Dim dtnbusers As New DataTable
                    dtnbusers = pBLRegProfiles.GetRegProfilesNbUsersEdit(dtu, dtp, fddList, fdlist)
                    For c As Integer = 0 To dtnbusers.Rows.Count - 1
                        ' Matches each app in the result against the decrypted app column of the
                        ' web service table. Apps with no match are skipped.
                        dra = AppSettings.GetSettings.WServices.Select(AppSettings.GetSettings.WServices.ws_app_DecryptedColumn.ColumnName & " = '" & dtnbusers.Rows(c).Item("rg_app") & "'")
                        If dra.Length > 0 Then

                            Dim maxNOU As String = dra(0).Item(AppSettings.GetSettings.WServices.ws_maxNOU_DecryptedColumn.ColumnName)
                            Dim tDevices As Decimal = 0
                            Dim devList As String = ""
                            Array.ForEach((From dr In pBLRegProfiles Where dr.RowState <> DataRowState.Deleted).ToArray(), Sub(dr) devList = devList & IIf(devList <> "", "," & dr.rg_id, dr.rg_id))
                            ' Counts the profile rows that are not deleted by splitting the joined
                            ' id list.
                            tDevices = devList.Split(","c).Length
                            ' Fails when rg_nbUsers is numeric and above maxNOU, or when the row
                            ' count exceeds rg_nbUsers. For example, maxNOU 10 with rg_nbUsers 12
                            ' fails, and so does rg_nbUsers 5 with 6 rows.
                            If (IsNumeric(dtnbusers.Rows(c).Item("rg_nbUsers")) AndAlso CDec(maxNOU) < CDec(dtnbusers.Rows(c).Item("rg_nbUsers"))) OrElse tDevices > CDec(dtnbusers.Rows(c).Item("rg_nbUsers")) Then
                                SdStatus1.AddError(dtnbusers.Rows(c).Item("rg_app") & " having " & dtnbusers.Rows(c).Item("rg_nbUsers") & " users, exceeded the maximum number of users " & maxNOU & ".")
                                Result = False
                            End If

                        End If
                    Next
                End If
            End If
            ' The error list is expanded only when something failed, so a passing validation
            ' leaves it as it was.
            If Not Result Then
                MyUtil.ExpandErrorList()
            End If
            Return Result


        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function

#End Region

    Private Function getInvalidPaperWidth(ByVal printerType As String, ByVal paperWidth As Integer) As Boolean
    End Function

    Private Sub AddProfileError(ByVal ProfileId As Double)
    End Sub

End Class
