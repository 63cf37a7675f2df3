''' <summary>
''' Edits group-of-users parameter records by handing all navigation, locking, row access and saving
''' to the SD.FormManagement helper held in MyUtil. On Load, the helper receives the business
''' object, binding source, uid key column, navigator and status bar. Browse and the F2 shortcut
''' lookup open SD.SDHelpScreen pickers that write the chosen values into the current header row.
''' Save runs the helper's begin, save and end phases in order. Assigning MainSettings forwards it
''' to the business object created in Load, so Load must run first.
''' </summary>
Public Class frmGrpOfUsersParams : Implements SD.IFormManagement
#Region "Declaration"
    ''' <summary>
    ''' MyUtil is built with this form at field initialization, so it exists before any interface
    ''' method or Load handler uses it.
    ''' </summary>
    Dim MyUtil As New SD.FormManagement(Me)
    Private pDS As DataSet
    Private _MainSettings As SD.MainSettings
    Private pBLGrpOfUsersParams As BLGrpOfUsersParams

    ''' <summary>
    ''' Passed to every BLGrpOfUsersParams constructed here, in both Load and Browse, so it must be
    ''' set before the form loads to reach the editing business object.
    ''' </summary>
    Private pUserTypeSec As BLGrpOfUsersParams.UserType

#End Region
    Public Property MainSettings() As SD.MainSettings
        Get
            ' When nothing has been assigned, the getter falls back to the shared
            ' SD.MainSettings.MySettings; Load reads security settings through this getter.
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
            ' pBLGrpOfUsersParams is created only in Load, so this setter needs Load to have run,
            ' or the call goes to a Nothing reference.
            pBLGrpOfUsersParams.SetMainSetting(value)
        End Set
    End Property

    Public Property UserTypeSec() As BLGrpOfUsersParams.UserType
        Get
            Return pUserTypeSec
        End Get
        Set(ByVal value As BLGrpOfUsersParams.UserType)
            pUserTypeSec = value
        End Set
    End Property

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        ' Browse builds its own business object with the same user type instead of reusing
        ' pBLGrpOfUsersParams; the list is filled with whatever Find returns for two empty
        ' arguments.
        Dim BLGrpOfUsersParams As New BLGrpOfUsersParams(pUserTypeSec)
        Dim BrowseScr As New SD.SDHelpScreen
        BrowseScr.BlnBrowsing = True
        BrowseScr.SetHeaderValue("Browse")
        BrowseScr.SourceDataRow = GetHeaderRow(False)
        BrowseScr.CallerControl = Me
        BrowseScr.Initialize(BLGrpOfUsersParams.Find("", ""))
        BrowseScr.AutoFitColumn = True
        ' Binds the list's uid column to the current row's uid, so a pick writes its key back; a
        ' confirmed Show then reloads the page to display that record.
        BrowseScr.AddValueBinding(BLGrpOfUsersParams.uidColumn.ColumnName, "uid", Me.GetHeaderRow(False).uid)
        If BrowseScr.Show() Then
            MyUtil.ReloadPage()
        End If
    End Function


    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete

        Return False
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
        SDScreenMap.AddRoot("ShortCuts", True)
    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' Header controls are locked only in View status; every other status unlocks them.
        MyUtil.LockUnlockControls(Me.pnlHeader, FromAction = SD.FormManagementStatus.View)
    End Sub
    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_getGrpOfUsersParamsRow
        ' Returns MyUtil's current row as the typed header row; every caller in this class passes
        ' False, so pending edits are not ended first.
        Return MyUtil.GetCurrentRow(WithEndEdit)

    End Function

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try

            ' Refills through MyUtil.CurrentMyUtil using the move direction and the first
            ' primary-key value of the current record; an exception is reported and counts as a
            ' failed move.
            If MyUtil.CurrentMyUtil.Fill(MoveStatus, MyUtil.GetFormPKValue(0)) = True Then
                Return True
            End If
            Return False

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport

    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True

    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        ' The phases must run in this order; the first one that fails returns False and the later
        ' phases are skipped.
        If Not MyUtil.BeginSave() Then
            Return False
        End If
        If Not MyUtil.FormSave(True) Then
            Return False
        End If

        If Not MyUtil.EndSave() Then
            Return False
        End If

        Return True
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.Form
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search

    End Function
    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        Try
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error while setting up link", False, True)
        End Try
    End Sub
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        ' Only clears earlier status errors, so every record passes validation.
        MyUtil.ClearStatusError()
        ValidateForm = True
    End Function
#Region "From Events"
    Private Sub frmGrpOfUsersParams_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.pBLGrpOfUsersParams = New BLGrpOfUsersParams(pUserTypeSec)
            ' Security is applied under the "MnuGrpOfUsersParams" key, using the lazily defaulted
            ' MainSettings.
            MyUtil.FillSecurity(MainSettings, "MnuGrpOfUsersParams")
            MyUtil.AddValidationControl(Me.SdValidator1)
            MyUtil.AddErrorProviderControl(Me.DxErrorProvider1)

            MyUtil.InitializeForm( _
            Me.pBLGrpOfUsersParams, _
            Me.BLGrpOfUsersParamsBindingSource, _
            Me.pBLGrpOfUsersParams.uidColumn, _
            SdNavigatorBar1, _
            SdStatus1)

            MyUtil.SetControlsMaxLength()
            MyUtil.UseMultiThread = False
            MyUtil.DefaultFocusControl = SellDor_msh_nameTextEdit
            Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Lov)
            Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.ViewAllWithDetails)
            Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.ViewAll)
            Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Last)
            ' Refresh becomes the navigator's begin button, while Lov, ViewAll,
            ' ViewAllWithDetails, Last, Origin and Commit are hidden.
            Me.SdNavigatorBar1.SetBeginButton(SD.SDNavigatorBar.NavigationType.Refresh)
            Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Origin)
            Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Commit)

        Catch ex As Exception
            ' Any load failure is reported with a fixed message instead of propagating out of the
            ' handler.
            SD.Util.MyUtil.CatchException(ex, "Error during load", False, True)
        End Try
    End Sub


    Private Sub SellDor_msh_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SellDor_msh_nameTextEdit.KeyDown
        ' F2 opens the picker flagged as key-triggered; leaving the field through Validating opens
        ' it with the flag False.
        If MyUtil.IsF2KeyDown(e) Then
            ShowmenuShortcutsHelp(True)
        End If
    End Sub
    Private Sub SellDor_msh_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SellDor_msh_nameTextEdit.Validating
        ShowmenuShortcutsHelp(False)
    End Sub
    Private Function ShowmenuShortcutsHelp(ByVal blnFromKey As Boolean) As Boolean

        Try
            ' A read-only field skips the lookup and reports success, so view mode never opens the
            ' picker; below this point ReadOnly is False.
            If SellDor_msh_nameTextEdit.Properties.ReadOnly Then
                Return True
            End If
            Dim BLBrnch As New BLHelp
            Dim HelpScr As New SD.SDHelpScreen
            HelpScr.BlnFromF2 = blnFromKey
            HelpScr.TouchScreen = False
            HelpScr.OnlyForDisplay = SellDor_msh_nameTextEdit.Properties.ReadOnly
            HelpScr.SetHeaderValue("Menu Shortcuts")
            HelpScr.SourceDataRow = Me.GetHeaderRow(False)
            HelpScr.CallerControl = Me
            ' The picked "Name" goes into both the text box and the row's name column, and the
            ' picked "ID" into the fk id column.
            HelpScr.AddValueBinding(SellDor_msh_nameTextEdit, Me.pBLGrpOfUsersParams.SellDor_msh_nameColumn.ColumnName, "Name", "")
            HelpScr.AddValueBinding(Me.pBLGrpOfUsersParams.fk_SellDor_msh_idColumn.ColumnName, "ID", DBNull.Value)

            ' Rows are looked up by the trimmed typed text plus a condition string built from the
            ' current company sequence and the module name 'SELLDOR'.
            HelpScr.Initialize(BLBrnch.GetMenuShortcutsHelp(SellDor_msh_nameTextEdit.Text.Trim, " msh.fk_cmp_seq = " & AppSettings.GetSettings.CompanySeq & " and smod_name = 'SELLDOR'  "))
            HelpScr.AutoFitColumn = True
            ' Returns True only on a confirmed pick; otherwise, or after a caught exception, the
            ' function ends without a Return and yields the Boolean default False.
            If HelpScr.Show() Then
                Return True
            End If


        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

#End Region
End Class
