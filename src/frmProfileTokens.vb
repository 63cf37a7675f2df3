''' <summary>
''' Displays and edits a grid of registration profile tokens supplied by the caller. The caller
''' assigns BLProfilesTokens and FrmStatus before the form loads. Load applies security for the
''' profiles menu entry, initializes MyUtil with that data keyed on rgt_idColumn, configures and
''' binds the grid, and turns FrmStatus into the shared form mode. The IFormManagement members are
''' the hooks MyUtil calls back into. LockUnlock decides whether the Blocked column can be edited,
''' and FormClosing asks ValidateForm before letting the form close outside default mode.
''' </summary>
Public Class frmProfileTokens
    Implements SD.IFormManagement
    Private MyUtil As New SD.FormManagement(Me)
    Private _MainSettings As SD.MainSettings
    Private pBLProfilesTokens As BLRegProfilesTokens
    Private pFrmStatus As SD.FormManagementStatus

    ''' <summary>
    ''' Lazily loads the shared settings on first read unless a caller has already assigned them, so
    ''' FillSecurity in Load gets settings without the caller having to supply them.
    ''' </summary>
    Public Property MainSettings() As SD.MainSettings
        Get
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings()
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property


    ''' <summary>
    ''' Casts the grid's focused data row to the profile params row type; a focused row of any other
    ''' type makes CType throw.
    ''' </summary>
    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_GetRegProfilesParamsRow
        Return CType(Me.BLRegProfilesTokensGridView.GetFocusedDataRow, DSInitialization.spwm_GetRegProfilesParamsRow)
    End Function

    ''' <summary>
    ''' Must be set before the form loads, because Load reads rgt_idColumn from it and binds it as
    ''' the grid's data source; left as Nothing, Load fails on that first access.
    ''' </summary>
    Property BLProfilesTokens() As BLRegProfilesTokens
        Get
            Return pBLProfilesTokens
        End Get
        Set(value As BLRegProfilesTokens)
            pBLProfilesTokens = value
        End Set
    End Property

    ''' <summary>
    ''' Read only in Load, where DefaultMode keeps the form in default mode and every other value
    ''' opens it in EditMode.
    ''' </summary>
    Property FrmStatus() As SD.FormManagementStatus
        Get
            Return pFrmStatus
        End Get
        Set(ByVal value As SD.FormManagementStatus)
            pFrmStatus = value
        End Set
    End Property

    Private Sub frmProfileTokens_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Moves focus away from the grid before the mode check and validation run.
        txtActivate.Focus()
        ' Only a form left outside default mode is validated; because ValidateForm returns True,
        ' this check does not cancel the close.
        If MyUtil.FormStatus <> SD.FormManagementStatus.DefaultMode Then
            If Not ValidateForm() Then e.Cancel = True
        End If
    End Sub
    Private Sub frmProfileTokens_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MyUtil.FillSecurity(Me.MainSettings, "MnuRegistrationsProfiles")
        MyUtil.InitializeForm(pBLProfilesTokens, BLRegProfilesTokensBindingSource, pBLProfilesTokens.rgt_idColumn, Nothing, Nothing)
        MyUtil.SetControlsMaxLength()

        MyUtil.UseMultiThread = False

        Me.grdBLRegProfilesTokens.ShowOnlyPredefinedDetails = True

        MyUtil.SDGrid.SetProperties(Me.BLRegProfilesTokensGridView, False, False, False, True, True, True, True, False)
        Me.grdBLRegProfilesTokens.DataSource = pBLProfilesTokens


        ' For example, an incoming status of EditMode or any other non-default value both end up
        ' as EditMode in MyUtil.
        If pFrmStatus = SD.FormManagementStatus.DefaultMode Then
            MyUtil.FormStatus = SD.FormManagementStatus.DefaultMode
        Else
            MyUtil.FormStatus = SD.FormManagementStatus.EditMode
        End If

        MyUtil.ClearStatusError()
        MyUtil.HideMessage()
    End Sub

#Region "IFormManagement"

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm
    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
    End Sub

    ''' <summary>
    ''' Hands back the same MyUtil instance that Load initialized, so the shared framework drives
    ''' this form through its configured state.
    ''' </summary>
    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        MyUtil.LockUnlockGrid(Me.grdBLRegProfilesTokens, True, True, Nothing)
        ' Blocked is read-only only in DefaultMode, so it becomes editable whenever the form
        ' switches to another mode, such as the EditMode chosen in Load.
        Me.BLRegProfilesTokensGridView.Columns(Me.colrgt_Blocked.FieldName).OptionsColumn.ReadOnly = (FromAction = SD.FormManagementStatus.DefaultMode)
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        ' Returning True lets every cursor move proceed without checks.
        Return True
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
    End Function

    ''' <summary>
    ''' Reports success without writing anything, so a save request from the framework always
    ''' completes.
    ''' </summary>
    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Return True
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.RegProfiles
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        ' Always passes, which lets FormClosing close the form in any mode.
        Return True
    End Function

#End Region


End Class
