' Handles keyboard, editing and lookup behaviour for the registration profiles grid on this form.
' Keys pressed in the grid are first classified by the shared SDGrid helper, which handles the "R"
' and "N" actions and can add a row. New rows get their defaults from FillDefaultParams. Any other
' key can open a help screen through F2 in a lookup column. ValidatingEditor reuses the same
' Show...GridHelp routines with blnFromKey False, so text typed into a lookup column is checked
' against the same lists. Each help routine binds fields of the chosen lookup row to columns of
' the focused grid row, then hands the new display value back through its ByRef argument.
Imports System.Data.SqlTypes
Imports SD.Util
Imports DevExpress.Data.Filtering.Helpers
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.RichEdit.Export.Rtf
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Partial Public Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub BLRegProfilesGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BLRegProfilesGridView.KeyDown
        ' Grid key handling is skipped entirely while the form status is None.
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        Dim strAction As String
        ' Escape is suppressed before the key is classified into an action code.
        MyUtil.SDGrid.SuppressEscape(BLRegProfilesGridView, e)
        strAction = MyUtil.SDGrid.GetGridKeyPress(BLRegProfilesGridView, e)

        Select Case strAction
            Case "R"
                ' For the "R" action, the shared helper gets the id column and the
                ' profile-to-params relation name along with the header row.
                strAction = MyUtil.SDGrid.GridKeyPress(BLRegProfilesGridView, e, colrg_id.FieldName, GetHeaderRow(), "RegProfiles_RegProfilesParams")
            Case "N"
                ' A new row is added only when the profile table reports no errors.
                If pBLRegProfiles.HasErrors = False Then
                    Dim OldRow As DataRow = Nothing
                    ' A failing validation of the open editor is swallowed so that the add still
                    ' proceeds; CloseEditor then closes the editor before the row is added.
                    Try
                        BLRegProfilesGridView.ValidateEditor()
                    Catch ex As Exception

                    End Try
                    BLRegProfilesGridView.CloseEditor()
                    ' OldRow starts as Nothing. FillDefaultParams ignores Nothing, so defaults are
                    ' written only if GridKeyPress hands a row back through this argument.
                    strAction = MyUtil.SDGrid.GridKeyPress(BLRegProfilesGridView, _
                                                                           e, _
                                                                           colrg_createddate.FieldName, _
                                                                           GetHeaderRow(), _
                                                                           "RegProfiles_RegProfilesParams", _
                                                                           OldRow)

                    FillDefaultParams(OldRow)
                    ' Focus moves to the last row handle, RowCount - 1. For example, with 5 rows
                    ' the focus goes to handle 4.
                    BLRegProfilesGridView.FocusedRowHandle = BLRegProfilesGridView.RowCount - 1
                End If
            Case Else


                ' Enter on the mobile number column of the last row acts like Ctrl+N. With 5 rows
                ' and the focus on handle 4, a new row is added, defaulted and focused. Enter on
                ' any earlier row only clears the action.
                If e.KeyCode = Keys.Enter And BLRegProfilesGridView.FocusedColumn Is colrg_mobilenbr And BLRegProfilesGridView.FocusedRowHandle = BLRegProfilesGridView.RowCount - 1 Then
                    Dim drNew As DataRow = Nothing
                    strAction = "N"
                    strAction = MyUtil.SDGrid.GridKeyPress(BLRegProfilesGridView, _
                                                                    New System.Windows.Forms.KeyEventArgs(Keys.N Or Keys.Control), _
                                                                    colrg_createddate.FieldName, _
                                                                    GetHeaderRow(), _
                                                                    "RegProfiles_RegProfilesParams", _
                                                                    drNew)
                    FillDefaultParams(drNew)
                    BLRegProfilesGridView.FocusedRowHandle = BLRegProfilesGridView.RowCount - 1
                    ' Leaving here keeps the F2 lookup dispatch below from running for this key.
                    Exit Sub
                Else
                    ' Any other key leaves no grid action, so it falls through to the column
                    ' lookups.
                    strAction = ""
                End If
        End Select


        ' Lookups run only when strAction is empty after the handling above. This includes an "R"
        ' or "N" call whose helper returned an empty string.
        If strAction = "" Then
            Select Case BLRegProfilesGridView.FocusedColumn.FieldName

                Case colCmpCode.FieldName
                    ' The company column opens its lookup only on Ctrl+F2, while the other columns
                    ' use MyUtil.IsF2KeyDown. The editor's current text is passed as the search
                    ' value.
                    If e.Control = True And e.KeyCode = Keys.F2 Then ShowCompanyGridHelp(True, MyUtil.EmptyIfNull(BLRegProfilesGridView.EditingValue))
                Case colwa_name.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowWarehouseGridHelp(True, MyUtil.EmptyIfNull(BLRegProfilesGridView.EditingValue))
                Case colAuxName.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowThirdPartyGridHelp(True, MyUtil.EmptyIfNull(BLRegProfilesGridView.EditingValue))
                Case colPOSName.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowPOSGridHelp(True, MyUtil.EmptyIfNull(BLRegProfilesGridView.EditingValue))
                Case colBatchName.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowBatchGridHelp(True, MyUtil.EmptyIfNull(BLRegProfilesGridView.EditingValue))
                Case colgrp_name.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowProfileGroupGridHelp(True, MyUtil.EmptyIfNull(BLRegProfilesGridView.EditingValue))
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when row is Nothing. An aux type of -1 makes ShowThirdPartyGridHelp clear the
    ''' third-party fields instead of opening a list. The app and secByProfileGrp values are copied
    ''' from the header row.
    ''' </summary>
    Private Sub FillDefaultParams(ByVal row As DataRow)
        If Not row Is Nothing Then
            row(pBLRegProfiles.rg_AuxTypeColumn.ColumnName) = -1
            row(pBLRegProfiles.rg_createddateColumn.ColumnName) = Date.Now
            row(pBLRegProfiles.rg_activeColumn.ColumnName) = False
            row(pBLRegProfiles.rg_blockedColumn.ColumnName) = False
            row(pBLRegProfiles.rg_appColumn.ColumnName) = GetHeaderRow("App")
            row(pBLRegProfiles.smod_secByProfileGrpColumn.ColumnName) = GetHeaderRow("secByProfileGrp")
        End If
    End Sub

    ''' <summary>
    ''' e.Value is a property passed ByRef, so VB copies it back after the call. A help routine can
    ''' therefore replace the typed text with the display value of the chosen row.
    ''' </summary>
    Private Sub BLRegProfilesGridView_ValidatingEditor(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs) Handles BLRegProfilesGridView.ValidatingEditor
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        Select Case BLRegProfilesGridView.FocusedColumn.FieldName
            Case colCmpCode.FieldName
                ShowCompanyGridHelp(False, e.Value)
            Case colwa_name.FieldName
                ShowWarehouseGridHelp(False, e.Value)
            Case colAuxName.FieldName
                ShowThirdPartyGridHelp(False, e.Value)
            Case colPOSName.FieldName
                ShowPOSGridHelp(False, e.Value)
            Case colBatchName.FieldName
                ShowBatchGridHelp(False, e.Value)
            Case colgrp_name.FieldName
                ShowProfileGroupGridHelp(False, e.Value)
        End Select
    End Sub

    Private Sub BLRegProfilesGridView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BLRegProfilesGridView.ShowingEditor
        ' Without a current data row there is nothing to lock.
        If IsNothing(GetGridRow()) Then Exit Sub
        ' These columns are only ever filled by code or lookups, never typed, so their editors are
        ' cancelled.
        If BLRegProfilesGridView.FocusedColumn Is colrg_createddate _
            Or BLRegProfilesGridView.FocusedColumn Is colrg_id _
            Or BLRegProfilesGridView.FocusedColumn Is colrg_NotificationSent _
            Or BLRegProfilesGridView.FocusedColumn Is colRpauxUsername _
            Or BLRegProfilesGridView.FocusedColumn Is colRpauxPassword _
            Or BLRegProfilesGridView.FocusedColumn Is colNotifStatus _
            Or BLRegProfilesGridView.FocusedColumn Is colNotifInfo Then
            e.Cancel = True
        End If
        ' The username stays editable only while rg_id is not above zero and no params row refers
        ' to it. For example, a new row with rg_id -1 and no params is editable, but rg_id 12 is
        ' locked without running the Select. The filter text is built by concatenation, e.g.
        ' "fk_rg_id = -1".
        If BLRegProfilesGridView.FocusedColumn Is colrg_username Then
            If GetGridRow()(colrg_id.FieldName) > 0 _
             OrElse pBLRegProfilesParams.Select("fk_rg_id = " & GetGridRow()(colrg_id.FieldName)).Count > 0 Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds the lookup's Code, Seq and AccCmpSeq fields to the grid's company code, fk_cmp_seq and
    ''' AccCmpSeq columns. The list is filtered by the trimmed text and the row's app value. The
    ''' function returns True only when Show succeeds. On cancel or on an exception it ends without
    ''' Return, so it yields the Boolean default False.
    ''' </summary>
    Private Function ShowCompanyGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim helper As New BLHelp
            Dim HelpScr As New SDHelpScreen
            HelpScr.BlnFromF2 = blnFromKey
            HelpScr.TouchScreen = False
            HelpScr.SetHeaderValue("Company")
            HelpScr.CallerControl = Me
            HelpScr.GridViewReference = BLRegProfilesGridView
            HelpScr.AddValueBinding(colCmpCode.FieldName, "Code", "")
            HelpScr.AddValueBinding(pBLRegProfiles.fk_cmp_seqColumn.ColumnName, "Seq", DBNull.Value)
            HelpScr.AddValueBinding(pBLRegProfiles.AccCmpSeqColumn.ColumnName, "AccCmpSeq", DBNull.Value)
            HelpScr.Initialize(helper.GetCompanyHelp(ObjValue.ToString.Trim, "", GetGridRow()(colrg_app.FieldName)))

            HelpScr.AutoFitColumn = True
            HelpScr.SetColumnProperty("AccCmpSeq", False, 0)
            ' When Show succeeds, the bindings have already written into the focused row. The
            ' display value is read back from the grid and returned through ObjValue.
            If HelpScr.Show() Then
                If Not ObjValue.Equals(BLRegProfilesGridView.GetFocusedRowCellValue(colCmpCode)) Then
                    ObjValue = BLRegProfilesGridView.GetFocusedRowCellValue(colCmpCode)
                End If
                Return True
            End If
        Catch ex As Exception
            ' Exceptions are reported through MyUtil.CatchException, and the caller then sees
            ' False.
            MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowWarehouseGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            ' The warehouse list is filtered by the company sequence set by the company lookup. A
            ' blank company becomes 0.
            Dim intCompSeq As Integer = IIf(IsDBNull(GetGridRow()(colfk_cmp_seq.FieldName)), 0, GetGridRow()(colfk_cmp_seq.FieldName))
            Dim helper As New BLHelp
            Dim HelpScr As New SDHelpScreen
            HelpScr.BlnFromF2 = blnFromKey
            HelpScr.TouchScreen = False
            HelpScr.SetHeaderValue("Warehouse")
            HelpScr.GridViewReference = BLRegProfilesGridView
            HelpScr.CallerControl = Me
            HelpScr.AddValueBinding(colwa_name.FieldName, "Name", "")
            HelpScr.AddValueBinding(pBLRegProfiles.fk_wa_codeColumn.ColumnName, "Code", DBNull.Value)
            HelpScr.Initialize(helper.GetWarehouseHelp(ObjValue.ToString.Trim, intCompSeq))
            HelpScr.AutoFitColumn = True
            If HelpScr.Show() Then
                If Not ObjValue.Equals(BLRegProfilesGridView.GetFocusedRowCellValue(colwa_name)) Then ObjValue = BLRegProfilesGridView.GetFocusedRowCellValue(colwa_name)
                Return True
            End If
        Catch ex As Exception
            MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowPOSGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            ' As with warehouses, the point-of-sale list depends on fk_cmp_seq, with DBNull
            ' treated as 0.
            Dim intCompSeq As Integer = IIf(IsDBNull(GetGridRow()(colfk_cmp_seq.FieldName)), 0, GetGridRow()(colfk_cmp_seq.FieldName))
            Dim helper As New BLHelp
            Dim HelpScr As New SDHelpScreen
            HelpScr.BlnFromF2 = blnFromKey
            HelpScr.TouchScreen = False
            HelpScr.SetHeaderValue("Point Of Sale")
            HelpScr.GridViewReference = BLRegProfilesGridView
            HelpScr.CallerControl = Me
            HelpScr.AddValueBinding(colPOSName.FieldName, "Name", "")
            HelpScr.AddValueBinding(pBLRegProfiles.fk_ps_codeColumn.ColumnName, "Code", DBNull.Value)
            HelpScr.Initialize(helper.GetPOSHelp(ObjValue.ToString.Trim, intCompSeq))
            HelpScr.AutoFitColumn = True
            If HelpScr.Show() Then
                If Not ObjValue.Equals(BLRegProfilesGridView.GetFocusedRowCellValue(colPOSName)) Then ObjValue = BLRegProfilesGridView.GetFocusedRowCellValue(colPOSName)
                Return True
            End If
        Catch ex As Exception
            MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowBatchGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            ' Batches are filtered by AccCmpSeq, not fk_cmp_seq. The company lookup fills
            ' AccCmpSeq through its binding.
            Dim intCompSeq As Integer = IIf(IsDBNull(GetGridRow()(colAccCmpSeq.FieldName)), 0, GetGridRow()(colAccCmpSeq.FieldName))
            Dim helper As New BLHelp
            Dim HelpScr As New SDHelpScreen
            HelpScr.BlnFromF2 = blnFromKey
            HelpScr.TouchScreen = False
            HelpScr.SetHeaderValue("Batch")
            HelpScr.GridViewReference = BLRegProfilesGridView
            HelpScr.CallerControl = Me
            HelpScr.AddValueBinding(colBatchName.FieldName, "Name", "")
            HelpScr.AddValueBinding(pBLRegProfiles.fk_bat_codeColumn.ColumnName, "Code", DBNull.Value)
            HelpScr.Initialize(helper.GetBatchHelp(ObjValue.ToString.Trim, intCompSeq))
            HelpScr.AutoFitColumn = True
            If HelpScr.Show() Then
                If Not ObjValue.Equals(BLRegProfilesGridView.GetFocusedRowCellValue(colBatchName)) Then ObjValue = BLRegProfilesGridView.GetFocusedRowCellValue(colBatchName)
                Return True
            End If
        Catch ex As Exception
            MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowThirdPartyGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim intCompSeq As Integer = IIf(IsDBNull(GetGridRow()(colfk_cmp_seq.FieldName)), 0, GetGridRow()(colfk_cmp_seq.FieldName))
            ' When the aux type is DBNull or -1, which is the new-row default, the name and id are
            ' cleared and True is returned without showing any list.
            If IsDBNull(GetGridRow()(colrg_AuxType.FieldName)) OrElse GetGridRow()(colrg_AuxType.FieldName) = -1 Then
                GetGridRow()(colAuxName.FieldName) = DBNull.Value
                GetGridRow()(colfk_aux_id.FieldName) = DBNull.Value
                Return True
            End If
            Dim helper As New BLHelp
            Dim HelpScr As New SDHelpScreen
            HelpScr.BlnFromF2 = blnFromKey
            HelpScr.TouchScreen = False
            ' Type 1 is searched as a client, and any other type except -1 is searched as a
            ' salesman. Both the header and the data source follow this test.
            HelpScr.SetHeaderValue(IIf(GetGridRow()(colrg_AuxType.FieldName) = 1, "Client", "Salesman"))
            HelpScr.GridViewReference = BLRegProfilesGridView
            HelpScr.CallerControl = Me
            HelpScr.AddValueBinding(colAuxName.FieldName, "Name", "")
            ' Username and password are filled only through these bindings, because ShowingEditor
            ' cancels editing of those columns.
            HelpScr.AddValueBinding(pBLRegProfiles.fk_aux_idColumn.ColumnName, "Seq", DBNull.Value)
            HelpScr.AddValueBinding(pBLRegProfiles.RpauxUsernameColumn.ColumnName, "Username", DBNull.Value)
            HelpScr.AddValueBinding(pBLRegProfiles.RpauxPasswordColumn.ColumnName, "Password", DBNull.Value)

            If GetGridRow()(colrg_AuxType.FieldName) = 1 Then
                HelpScr.Initialize(helper.GetClientHelp(ObjValue.ToString.Trim, intCompSeq))
            Else
                HelpScr.Initialize(helper.GetSalesmanHelp(ObjValue.ToString.Trim, intCompSeq))
            End If

            HelpScr.AutoFitColumn = True
            If HelpScr.Show() Then
                ' The chosen third-party name is handed back so the validated editor value matches
                ' the row.
                If Not ObjValue.Equals(BLRegProfilesGridView.GetFocusedRowCellValue(colAuxName)) Then ObjValue = BLRegProfilesGridView.GetFocusedRowCellValue(colAuxName)
                Return True
            End If
        Catch ex As Exception
            MyUtil.CatchException(ex)
        End Try
    End Function

End Class
