' Handles the lookup screens and grid behaviour for company payment-method parameters: a header
' text box for a second cash method, a deposit grid and a withdrawal grid. F2 key presses and
' validation events route into Show...Help functions, which build a filter, open an
' SD.SDHelpScreen and let its value bindings write the chosen values into the header row or the
' focused grid row. An empty grid gets its first row on focus by simulating Ctrl+N through its
' KeyDown handler. The grid handlers do nothing while the form status is None.
Option Explicit On
Option Strict On
Imports SD.LanguageHelper

Partial Public Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement
#Region "Attribute"
#End Region

#Region "FormHeader"
    ''' <summary>
    ''' Returns True when the box is read-only, when a blank entry is cleared, or when the help
    ''' screen reports a selection; otherwise it falls through and VB returns the default False.
    ''' Callers ignore the result.
    ''' </summary>
    Private Function ShowMOPCash2Help(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Par_dfCashMOP2TextEdit.Properties.ReadOnly Then Return True
            ' A blank box left by validation, not by F2, clears the stored code to DBNull without
            ' opening the lookup; pressing F2 on a blank box still opens the full list.
            If Par_dfCashMOP2TextEdit.Text = "" And Not blnFromKey Then
                GetHeaderRow(False).Item(pBLParam.par_dfCashMOP2Column.ColumnName) = DBNull.Value
                Return True
            End If
            ' A missing company sequence is treated as 0, so the filter then matches methods with
            ' mod_cmp_seq = 0.
            Dim pSeq As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False).Item(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False).Item(pBLParam.fk_Cmp_SeqColumn.ColumnName)))
            Dim myHelp As New BLHelp
            Dim helpform As New SD.SDHelpScreen
            Dim SearchText As String = ""
            ' Limits the list to non-on-account methods of this company and excludes the code
            ' already chosen as the first cash method, doubling single quotes so the code stays a
            ' SQL literal. Example: sequence 3 and first method CSH give " mod_onaccount = 0 and
            ' mod_cmp_seq = 3 And mod_code <> 'CSH'".
            SearchText = " mod_onaccount = 0 and mod_cmp_seq = " & pSeq & CStr(IIf(Par_dfCashMOPTextEdit.Text <> "", " And mod_code <> '" & Replace(Par_dfCashMOPTextEdit.Text, "'", "''") & "'", ""))
            helpform.BlnFromF2 = blnFromKey
            helpform.TouchScreen = False
            helpform.OnlyForDisplay = Me.Par_dfCashMOP2TextEdit.Properties.ReadOnly
            helpform.SetHeaderValue("MOP")
            helpform.SourceDataRow = GetHeaderRow(False)
            helpform.CallerControl = Me
            ' The selected row's Code column is written into par_dfCashMOP2 of the header row.
            helpform.AddValueBinding(pBLParam.par_dfCashMOP2Column.ColumnName, "Code", DBNull.Value)
            helpform.Initialize(myHelp.GetMOPHelp(Par_dfCashMOP2TextEdit.Text.Trim, SearchText))
            helpform.AutoFitColumn = True
            If helpform.Show() Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function
    Private Sub par_dfCashMOP2TextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Par_dfCashMOP2TextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowMOPCash2Help(True)
            GetHeaderRow(True)
        End If

    End Sub
    ''' <summary>
    ''' Opens the lookup in validation mode, so a typed code is checked against the filtered list as
    ''' focus leaves the box.
    ''' </summary>
    Private Sub par_dfCashMOP2TextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Par_dfCashMOP2TextEdit.Validating
        ShowMOPCash2Help(False)
        GetHeaderRow(True)
    End Sub
#End Region

#Region "Deposit"

    ''' <summary>
    ''' An empty grid gets a first row as soon as it gains focus while the form is editable.
    ''' </summary>
    Private Sub BlRecMopGridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLRecMopGridView.GotFocus
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        If BLRecMopGridView.RowCount = 0 Then
            ' A synthetic Ctrl+N is sent to the KeyDown handler so the same "N" branch that adds
            ' rows by keyboard runs here too.
            Dim pKeyEvent As New KeyEventArgs(Keys.N Or Keys.Control)
            BlRecMopGridView_KeyDown(sender, pKeyEvent)
        End If
    End Sub

    Private Sub BlRecMopGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles BLRecMopGridView.InvalidRowException
        ' NoAction stops the grid from showing its own message for a failed row validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub BlRecMopGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BLRecMopGridView.KeyDown
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        MyUtil.SDGrid.SuppressEscape(BLRecMopGridView, e)
        Dim myKey As String
        ' GetGridKeyPress reduces the key to a command letter; "R" and "N" are handled by the
        ' shared grid helper, and any other key clears myKey so the column-specific F2 lookups
        ' below can run.
        myKey = MyUtil.SDGrid.GetGridKeyPress(BLRecMopGridView, e)
        Select Case myKey
            Case "R"
                myKey = MyUtil.SDGrid.GridKeyPress(BLRecMopGridView, e, colmp_seq.FieldName, GetHeaderRow, "Param_RecMop")
            Case "N"
                ' A new row is refused while the table still holds rows with errors.
                If Not pBLRecMop.HasErrors Then
                    Dim myrow As DataRow = Nothing
                    Try
                        ' Any exception from validating the open editor is swallowed so the add
                        ' can go on, and CloseEditor then posts or drops the pending edit.
                        BLRecMopGridView.ValidateEditor()
                    Catch ex As Exception

                    End Try
                    BLRecMopGridView.CloseEditor()
                    myKey = MyUtil.SDGrid.GridKeyPress(BLRecMopGridView, e, colmp_name.FieldName, GetHeaderRow, "Param_RecMop", myrow)
                    ' myrow is set by GridKeyPress only when a row was added; the new row starts
                    ' with an empty type and zero rates.
                    If myrow IsNot Nothing Then
                        myrow.Item(pBLRecMop.mp_typeColumn.ColumnName) = ""
                        myrow.Item(pBLRecMop.mp_RateFLColumn.ColumnName) = 0
                        myrow.Item(pBLRecMop.mp_RateSLColumn.ColumnName) = 0
                        BLRecMopGridView.FocusedRowHandle = BLRecMopGridView.RowCount - 1
                        ' The type editor is opened first and the name editor last, so the user
                        ' ends up typing in the name cell of the last row.
                        BLRecMopGridView.FocusedColumn = colmp_type
                        BLRecMopGridView.ShowEditor()
                        BLRecMopGridView.FocusedColumn = colmp_name
                        BLRecMopGridView.ShowEditor()
                    End If
                End If
            Case Else
                myKey = ""
        End Select
        ' Also reached when GridKeyPress returns an empty string for "R" or "N", so F2 on a lookup
        ' column still opens its help.
        If myKey = "" Then
            Select Case BLRecMopGridView.FocusedColumn.FieldName
                Case colfk_ch_account_auxb.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowAuxiliaryGridHelp(True, BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_auxb))
                Case colfk_ch_account_no.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowAccountGridHelp(True, BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no))
                Case colcura_code1.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowCurrencyGridHelp(True, BLRecMopGridView.GetFocusedRowCellValue(colcura_code1))
                Case colfk_ch_account_no_PDCBank.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowAccountPDCBankGridHelp(True, BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no_PDCBank))
                Case colfk_auxb_code_PDCBank.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowAuxiliaryPDCBankGridHelp(True, BLRecMopGridView.GetFocusedRowCellValue(colfk_auxb_code_PDCBank))
            End Select
        End If
    End Sub

    Private Sub BlRecMopGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles BLRecMopGridView.ValidateRow
        MyUtil.ValidateRow(BLRecMopGridView, e)
    End Sub

    ''' <summary>
    ''' Each lookup column is accepted only if its help screen resolves the typed value; e.Value is
    ''' passed ByRef, and VB copies the updated argument back into the property, so the editor takes
    ''' the value the help screen chose.
    ''' </summary>
    Private Sub BlRecMopGridView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles BLRecMopGridView.ValidatingEditor
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        Select Case BLRecMopGridView.FocusedColumn.FieldName
            Case colfk_ch_account_auxb.FieldName
                e.Valid = ShowAuxiliaryGridHelp(False, e.Value)
            Case colfk_ch_account_no.FieldName
                e.Valid = ShowAccountGridHelp(False, e.Value)
            Case colcura_code1.FieldName
                e.Valid = ShowCurrencyGridHelp(False, e.Value)
            Case colfk_ch_account_no_PDCBank.FieldName
                e.Valid = ShowAccountPDCBankGridHelp(False, e.Value)
            Case colfk_auxb_code_PDCBank.FieldName
                e.Valid = ShowAuxiliaryPDCBankGridHelp(False, e.Value)
        End Select
    End Sub

#End Region

#Region "withdrawal"

    Private Sub BlRetMopGridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLRetMopGridView.GotFocus
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        If BLRetMopGridView.RowCount = 0 Then
            Dim pKeyEvent As New KeyEventArgs(Keys.N Or Keys.Control)
            BlRetMopGridView_KeyDown(sender, pKeyEvent)
        End If
    End Sub

    Private Sub BlRetMopGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles BLRetMopGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Mirrors the deposit grid, but sorts on colrm_seq, sets no default values on a new row, and
    ''' opens the editor on the method code column.
    ''' </summary>
    Private Sub BlRetMopGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BLRetMopGridView.KeyDown
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        MyUtil.SDGrid.SuppressEscape(BLRetMopGridView, e)
        Dim myKey As String
        myKey = MyUtil.SDGrid.GetGridKeyPress(BLRetMopGridView, e)
        Select Case myKey
            Case "R"
                myKey = MyUtil.SDGrid.GridKeyPress(BLRetMopGridView, e, colrm_seq.FieldName, GetHeaderRow, "Param_RetMop")
            Case "N"
                If Not pBLRetMop.HasErrors Then
                    Dim myrow As DataRow = Nothing
                    Try
                        BLRetMopGridView.ValidateEditor()
                    Catch ex As Exception

                    End Try
                    BLRetMopGridView.CloseEditor()
                    ' myrow comes back set only when GridKeyPress actually added a row; focus then
                    ' moves to the method code cell of the last row.
                    myKey = MyUtil.SDGrid.GridKeyPress(BLRetMopGridView, e, colRmfk_mod_code.FieldName, GetHeaderRow, "Param_RetMop", myrow)
                    If myrow IsNot Nothing Then
                        BLRetMopGridView.FocusedRowHandle = BLRetMopGridView.RowCount - 1
                        BLRetMopGridView.FocusedColumn = colRmfk_mod_code
                        BLRetMopGridView.ShowEditor()
                    End If
                End If
            Case Else
                myKey = ""
        End Select
        If myKey = "" Then
            Select Case BLRetMopGridView.FocusedColumn.FieldName
                Case colRmfk_mod_code.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowRetailMopGridHelp(True, BLRetMopGridView.GetFocusedRowCellValue(colRmfk_mod_code))
                Case colRmcura_code1.FieldName
                    If MyUtil.IsF2KeyDown(e) Then ShowRetailCurrencyGridHelp(True, BLRetMopGridView.GetFocusedRowCellValue(colRmcura_code1))
            End Select
        End If
    End Sub

    Private Sub BlRetMopGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles BLRetMopGridView.ValidateRow
        MyUtil.ValidateRow(BLRetMopGridView, e)
    End Sub

    Private Sub BlRetMopGridView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles BLRetMopGridView.ValidatingEditor
        If MyUtil.FormStatus = SD.FormManagementStatus.None Then Exit Sub
        Select Case BLRetMopGridView.FocusedColumn.FieldName
            Case colRmfk_mod_code.FieldName
                e.Valid = ShowRetailMopGridHelp(False, e.Value)
            Case colRmcura_code1.FieldName
                e.Valid = ShowRetailCurrencyGridHelp(False, e.Value)
        End Select
    End Sub

    ''' <summary>
    ''' Lookup for the deposit grid's currency cell. The bindings fill code, name, sequence and
    ''' decimal columns of the focused row of BLRecMopGridView, and the help screen reads its
    ''' context from the header row.
    ''' </summary>
    Private Function ShowCurrencyGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim myHelp As New BLHelp
            Dim helpform As New SD.SDHelpScreen
            helpform.BlnFromF2 = blnFromKey
            helpform.TouchScreen = CBool(SystemSettings.GetSystemSettingsField("TouchScreen"))
            helpform.SetHeaderValue("Currency")
            helpform.CallerControl = Me
            helpform.SourceDataRow = GetHeaderRow(False)
            helpform.GridViewReference = BLRecMopGridView
            helpform.AddValueBinding(colcura_code1, colcura_code1.FieldName, "Code", DBNull.Value)
            helpform.AddValueBinding(colcura_name1.FieldName, "Name", DBNull.Value)
            helpform.AddValueBinding(colfk_cura_seq.FieldName, "Seq", DBNull.Value)
            helpform.AddValueBinding(colcura_dec.FieldName, "Decimal", DBNull.Value)
            helpform.Initialize(myHelp.GetCurHelp(ObjValue.ToString.Trim))
            helpform.AutoFitColumn = True
            If helpform.Show() Then
                ' After a selection the cell may hold a value other than the one typed, so
                ' ObjValue is replaced with the cell value to keep the caller's editor in step.
                If Not ObjValue.Equals(BLRecMopGridView.GetFocusedRowCellValue(colcura_code1)) Then ObjValue = BLRecMopGridView.GetFocusedRowCellValue(colcura_code1)
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
        ' Reached when the help screen reports no selection or when an exception was handled
        ' above, so validation then fails.
        Return False
    End Function

    ''' <summary>
    ''' Lookup for the deposit grid's account cell. The account list is filtered by the focused
    ''' row's method type, and the bindings fill account number, name and auxiliary type.
    ''' </summary>
    Private Function ShowAccountGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim myHelp As New BLHelp
            Dim helpform As New SD.SDHelpScreen
            ' With no focused grid row the function exits before any lookup and returns False.
            If IsNothing(GetGridRow()) Then Exit Function
            ' Example filters: type RCPTPDC gives "ch_title = 'R'  And ch_aux_type in('A') ", type
            ' CHQ keeps only "ch_title = 'R' ", and any other type, including an empty one, adds "
            ' And ch_aux_type in('', 'B') ".
            Dim SearchText As String = "ch_title = 'R' "
            If GetGridRow(False)(pBLRecMop.mp_typeColumn.ColumnName).ToString = "RCPTPDC" Then
                SearchText += " And ch_aux_type in('A') "
            ElseIf GetGridRow(False)(pBLRecMop.mp_typeColumn.ColumnName).ToString <> "CHQ" Then
                SearchText += " And ch_aux_type in('', 'B') "
            End If
            helpform.BlnFromF2 = blnFromKey
            ' Touch-screen mode follows the system setting here, while the header's cash method
            ' lookup always sets it off.
            helpform.TouchScreen = CBool(SystemSettings.GetSystemSettingsField("TouchScreen"))
            helpform.SetHeaderValue("Account")
            helpform.CallerControl = Me
            helpform.SourceDataRow = GetHeaderRow(False)
            helpform.GridViewReference = BLRecMopGridView
            helpform.AddValueBinding(colfk_ch_account_no, colfk_ch_account_no.FieldName, "Account", DBNull.Value)
            helpform.AddValueBinding(colch_name.FieldName, "Name", DBNull.Value)
            helpform.AddValueBinding(colch_aux_type.FieldName, "type", DBNull.Value)
            helpform.Initialize(myHelp.GetAccountHelp(ObjValue.ToString.Trim, SearchText))
            helpform.AutoFitColumn = True
            If helpform.Show() Then
                ' Copies the bound account back into ObjValue only when the selection changed it,
                ' so a ValidatingEditor caller sees the final account number.
                If Not ObjValue.Equals(BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no)) Then
                    ObjValue = BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no)
                End If
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
        Return False
    End Function

#End Region

End Class
