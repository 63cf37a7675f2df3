''' <summary>
''' Windows form that shows and saves one BLSecSOPos data table in an editable grid, driven by the
''' form-management framework through the interface it implements. On Load it creates the table,
''' applies menu security, registers validation controls, disables or hides navigator buttons and
''' hands the table, binding source and navigator to MyUtil.InitializeForm. MoveCursor reloads the
''' table for the current key and sets the MoveNext and MoveLast buttons from the result. Save wraps
''' the table's own save between MyUtil.BeginSave and MyUtil.EndSave, and ValidateForm requires the
''' grid to hold at least one row. Most other interface members report success without acting.
''' </summary>
Public Class frmPosSoSecurity : Implements SD.IFormManagement
    ''' <summary>
    ''' A single helper bound to this form; every framework call here goes through it, and
    ''' FormManagement hands the same instance back to the framework.
    ''' </summary>
    Private MyUtil As New SD.FormManagement(Me)
    ''' <summary>
    ''' Created in Load and replaced in FillBlankInForm; MoveCursor, Save, ValidateForm and
    ''' SetupFormLink all dereference it, so they rely on Load having run first.
    ''' </summary>
    Private pBLSecSOPos As BLSecSOPos

    Private _MainSettings As SD.MainSettings
    Public Property MainSettings() As SD.MainSettings
        Get
            ' Lazy default: if nothing was assigned, the shared MySettings is used; Load passes
            ' this to FillSecurity.
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal Value As SD.MainSettings)
            _MainSettings = Value
        End Set
    End Property


    ''' <summary>
    ''' WithEndEdit is ignored; the result is simply the grid's focused row, cast to the typed row.
    ''' </summary>
    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_getSecPosRow
        Return BLSecSOPosGridView.GetFocusedDataRow
    End Function


    Public pGetRow As DataRow
    ''' <summary>
    ''' Like Browse, Delete, EditForm, RefreshForm and Search, this reports success without doing
    ''' anything; PrintReport is the one stub that returns False.
    ''' </summary>
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
        Return True
    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        Return True
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return True
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm
        ' After an add or edit finishes, focus goes back to the grid.
        BLSecSOPosGridControl.Focus()
    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
        ' The old table is cleared through its own helper before it is dropped. The grid's
        ' DataSource is assigned only in SetupFormLink, so it points at the new instance only
        ' after that runs.
        pBLSecSOPos.MyUtil.Clear()
        pBLSecSOPos = Nothing
        pBLSecSOPos = New BLSecSOPos()
        Return True
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
        ' Registers a single root entry named "ShortCuts" in the screen map, with the flag True.
        SDScreenMap.AddRoot("ShortCuts", True)

    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        Dim IgnoreColumns() As String = New String() {""}
        ' The grid is first reset with both flags False; the second call then passes True for its
        ' first flag only when FromAction is Modify, so any other status, such as Browse, leaves
        ' it False.
        MyUtil.LockUnlockGrid(BLSecSOPosGridControl, False, False)
        MyUtil.LockUnlockGrid(BLSecSOPosGridControl, FromAction = SD.FormManagementStatus.Modify, True, IgnoreColumns)
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try
            ' The table is filled for the move direction and the form's primary-key value at "0"
            ' as a string. A True result disables MoveNext and enables MoveLast; False does the
            ' reverse.
            If pBLSecSOPos.Fill(MoveStatus, SD.Util.MyUtil.GetStringValue(MyUtil.GetFormPKValue("0"))) Then
                SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.MoveNext)
                SdNavigatorBar1.EnableButton(SD.SDNavigatorBar.NavigationType.MoveLast)
            Else
                SdNavigatorBar1.EnableButton(SD.SDNavigatorBar.NavigationType.MoveNext)
                SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.MoveLast)
            End If
            Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)

        End Try
        ' Reached only after an exception: the buttons end up as in the False branch and the
        ' method reports failure.
        SdNavigatorBar1.EnableButton(SD.SDNavigatorBar.NavigationType.MoveNext)
        SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.MoveLast)
        Return False
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Return False
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try
            ' Each step runs only if the one before it returned True. A False or an exception
            ' stops the save and returns False; exceptions are reported first.
            If Not MyUtil.BeginSave() Then Return False
            If Not pBLSecSOPos.save Then Return False
            If Not MyUtil.EndSave() Then Return False
            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        ' Declares the form as a Listing screen to the screen map.
        Return SD.SDScreenMap.ScreenType.Listing
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Return True
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        Try
            ' Errors are reported through CatchException with a message instead of being thrown to
            ' the caller.
            BLSecSOPosGridControl.DataSource = pBLSecSOPos
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error while setting up link")
        End Try
    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()
        Dim ReturnValue As Boolean = True

        ' Every check below runs even after one fails, so all errors are collected before the list
        ' is expanded; ValidateHeader clears the status again, harmlessly, since nothing has been
        ' added yet.
        If Not Me.ValidateHeader Then ReturnValue = False
        If Not MyUtil.ValidateGridEditing(BLSecSOPosGridView) Then ReturnValue = False
        If pBLSecSOPos.HasErrors Then ReturnValue = False
        ' An empty default view, for example after all rows are deleted or none were loaded, fails
        ' validation with a message.
        If pBLSecSOPos.DefaultView.Count = 0 Then
            SdStatus1.AddError("Please Fill Items In The Grid")
            ReturnValue = False
        End If

        If Not ReturnValue Then MyUtil.ExpandErrorList()

        Return ReturnValue
    End Function

    Public Function ValidateHeader() As Boolean
        MyUtil.ClearStatusError()
        Return True
    End Function

    Private Sub frmPosSoSecurity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Must exist before InitializeForm, which is given this table and its fk_ps_code column.
        pBLSecSOPos = New BLSecSOPos()
        ' Security rights are looked up under the menu key "MnuPosSoSecurity".
        MyUtil.FillSecurity(MainSettings, "MnuPosSoSecurity")
        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)

        Me.SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.AddNew) ' disables the Addnew button

        Me.SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.MoveFirst)
        ' disables the Movefirst button
        Me.SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.MovePrevious)
        ' disables the MovePrevious button
        Me.SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.MoveNext)
        ' disables the MoveNext button
        Me.SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.MoveLast)
        ' disables the MoveLast button

        Me.SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.Delete)
        ' disables the Delete button

        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Find)
        ' hides the Find button
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Print)
        ' hides the Print button

        MyUtil.InitializeForm(pBLSecSOPos, BLSecSOPosBindingSource, pBLSecSOPos.fk_ps_codeColumn, SdNavigatorBar1, SdStatus1)

        MyUtil.SetControlsMaxLength()
        MyUtil.UseMultiThread = False
        BLSecSOPosGridControl.ShowOnlyPredefinedDetails = True
        MyUtil.SDGrid.SetProperties(BLSecSOPosGridView, False, False, False, True, True, True, True)
        ' With auto width off, columns keep their own widths and the grid scrolls horizontally
        ' instead of squeezing them to fit.
        BLSecSOPosGridView.OptionsView.ColumnAutoWidth = False
    End Sub
End Class
