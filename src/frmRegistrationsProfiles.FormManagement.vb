' Loads and filters registration profiles in a grid, following the SD form-management contract.
' Browse checks the date range, then reads the header filter controls and the header row built by
' CreateTable to fill pBLRegProfiles. MoveCursor refills pBLRegProfiles from the ids in its
' default view. After each refill the grid is refreshed and the parameter and token detail lists
' are cleared; they are also cleared on every form status change. LockUnlock sets whether the
' header filters and the grid can be edited, based on the status it is given, while Delete and
' EditForm simply return True.
Imports SD.Localization

Partial Public Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement


    Public Property MainSettings() As SD.MainSettings
        Get
            ' Settings are loaded on the first read; a value assigned through the setter replaces
            ' them.
            If _MainSettings Is Nothing Then
                Me._MainSettings = SD.MainSettings.MySettings()
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            Me._MainSettings = value
        End Set
    End Property

    Private Function GetGridRow(Optional ByVal WithEndEdit As Boolean = False) As MobileAdmin.DSInitialization.spwm_GetRegistrationsProfilesRow
        ' Returns the focused grid row cast to the typed profile row, or Nothing when no data row
        ' is focused.
        Return CType(BLRegProfilesGridView.GetFocusedDataRow, MobileAdmin.DSInitialization.spwm_GetRegistrationsProfilesRow)
    End Function

    ''' <summary>
    ''' Callers index the returned Object by column name, e.g. GetHeaderRow("CmpSeq"), which is
    ''' resolved late-bound to the DataRow's default item. CreateTable must have run first so that
    ''' pHeaderRow is set.
    ''' </summary>
    Private Function GetHeaderRow() As Object
        Return (pHeaderRow)
    End Function

    ''' <summary>
    ''' Builds a schema-only table whose columns match the header filter fields and keeps only a new
    ''' row from it. Every field of that row starts as DBNull until it is filled.
    ''' </summary>
    Private Sub CreateTable()
        Dim dt As New DataTable
        dt.Columns.Add("FirstName", System.Type.GetType("System.String"))
        dt.Columns.Add("LastName", System.Type.GetType("System.String"))
        dt.Columns.Add("Username", System.Type.GetType("System.String"))
        dt.Columns.Add("WsUrl", System.Type.GetType("System.String"))
        dt.Columns.Add("MobileNbr", System.Type.GetType("System.String"))
        dt.Columns.Add("Active", System.Type.GetType("System.Decimal"))
        dt.Columns.Add("DeviceToken", System.Type.GetType("System.String"))
        dt.Columns.Add("DeviceType", System.Type.GetType("System.String"))
        dt.Columns.Add("CmpCode", System.Type.GetType("System.String"))
        dt.Columns.Add("CmpSeq", System.Type.GetType("System.Decimal"))
        dt.Columns.Add("WaName", System.Type.GetType("System.String"))
        dt.Columns.Add("WaCode", System.Type.GetType("System.String"))
        dt.Columns.Add("AuxType", System.Type.GetType("System.String"))
        dt.Columns.Add("AuxName", System.Type.GetType("System.String"))
        dt.Columns.Add("AuxId", System.Type.GetType("System.Decimal"))
        dt.Columns.Add("Blocked", System.Type.GetType("System.Decimal"))
        dt.Columns.Add("App", System.Type.GetType("System.String"))
        dt.Columns.Add("secByProfileGrp", System.Type.GetType("System.Decimal"))

        ' NewRow gives a row with the table's schema but does not add it to dt.Rows.
        pHeaderRow = dt.NewRow
    End Sub

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        MyUtil.ClearStatusError()
        ' Only the date parts are compared, so the same day with different times passes. On
        ' failure, nothing is filled and False is returned.
        If deFromDate.DateTime.Date > deTillDate.DateTime.Date Then
            Me.SdStatus1.AddError("Wrong Date Interval, From Date should be less then Till Date")
            Return (False)
        Else
            ' For cboActive and cboBlocked, index 2 is sent as -1 and other indexes are sent
            ' unchanged (index 1 sends 1). DBNull header values become 0 for CmpSeq and AuxId and
            ' "" for WaCode, while App is passed as is.
            pBLRegProfiles.Fill(deFromDate.DateTime.Date, deTillDate.DateTime.Date, _
                txtFirstName.Text, txtLastName.Text, txtUsername.Text, txtWsUrl.Text, "", txtMobileNbr.Text, _
                IIf(Me.cboActive.SelectedIndex = 2, -1, Me.cboActive.SelectedIndex), txtDeviceToken.Text, CType(cboDeviceType.EditValue, String), _
                IIf(IsDBNull(GetHeaderRow("CmpSeq")), 0, GetHeaderRow("CmpSeq")), IIf(IsDBNull(GetHeaderRow("WaCode")), "", GetHeaderRow("WaCode")), CType(cboThirdParty.EditValue, Integer), _
                IIf(IsDBNull(GetHeaderRow("AuxId")), 0, GetHeaderRow("AuxId")), IIf(cboBlocked.SelectedIndex = 2, -1, cboBlocked.SelectedIndex), GetHeaderRow("App"))
            BLRegProfilesGridView.RefreshData()
            ' Clearing both detail lists keeps them from showing data for a row of the previous
            ' result.
            pBLRegProfilesParams.MyUtil.Clear()
            pBLRegProfilesTokens.MyUtil.Clear()
        End If
        Return True

    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return (True)
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return (True)
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm

    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap


    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return (MyUtil)
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
        ' Any status change clears both detail lists, the same clearing that Browse and MoveCursor
        ' do after a refill.
        pBLRegProfilesParams.MyUtil.Clear()
        pBLRegProfilesTokens.MyUtil.Clear()
    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' Header controls are locked or unlocked depending on whether the status is Edit. The four
        ' combos below are disabled in Edit and enabled otherwise.
        MyUtil.LockUnlockControls(panHeader, FromAction = SD.FormManagementStatus.Edit)

        cboActive.Enabled = Not (FromAction = SD.FormManagementStatus.Edit)

        cboBlocked.Enabled = Not (FromAction = SD.FormManagementStatus.Edit)

        cboDeviceType.Enabled = Not (FromAction = SD.FormManagementStatus.Edit)

        cboThirdParty.Enabled = Not (FromAction = SD.FormManagementStatus.Edit)

        RepositoryItemTextEditPassword.PasswordChar = "*"c

        ' The grid is first set with True and then set again with whether the status is Browse, so
        ' the second call decides the final state. rg_id is then made read-only whatever the
        ' status.
        MyUtil.LockUnlockGrid(grdRegProfiles, True, True, Nothing)

        MyUtil.LockUnlockGrid(grdRegProfiles, FromAction = SD.FormManagementStatus.Browse, True, Nothing)
        BLRegProfilesGridView.Columns(colrg_id.FieldName).OptionsColumn.ReadOnly = True
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Dim dv As DataView = pBLRegProfiles.DefaultView
        ' Joins the rg_id of every row of the default view with ", ". An empty view gives an empty string,
        ' which leaves the grid and the detail lists untouched.
        Dim SqlWhere As String = String.Join(", ", From row As Object In dv Select row("rg_id"))

        If SqlWhere <> "" Then
            ' This Fill overload takes the joined id list and reloads only those profiles, e.g.
            ' ids 4 and 9 give "4, 9".
            pBLRegProfiles.Fill(SqlWhere)
            BLRegProfilesGridView.RefreshData()
            pBLRegProfilesParams.MyUtil.Clear()
            pBLRegProfilesTokens.MyUtil.Clear()
        End If
        Return True
    End Function

End Class
