' Validates the registration profile parameter grid before saving, and handles the grid's key and
' editor events. ValidateForm runs every check in turn. A failing check adds a message to the
' status control and clears the result, but the later checks still run, so the user sees all
' problems at once. The key handler and the editor validation share the same per-column lookup
' helpers and FillDefaultParams. The key handler opens those lookups on F2, and the editor
' validation runs them without a dialog against the typed value.
Imports SD.Util
Partial Public Class frmRegProfilesParams
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

    ''' <summary>
    ''' Returns True only if every check below passes. The error list is expanded at the end
    ''' whenever any check failed.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        ' Clears the previous run's messages first, so the status list only shows errors from this
        ' validation.
        MyUtil.ClearStatusError()
        Dim valid As Boolean = True

        ' The grid, validator and editing checks come first, before the row-level checks built
        ' from the same table.
        If Not ValidateGridExplicit(pBLProfilesParams, True) Then
            valid = False
        End If
        If Not MyUtil.ValidateSDValidators() Then
            valid = False
        End If
        If Not MyUtil.ValidateSDErrorValidators() Then
            valid = False
        End If
        If Not MyUtil.ValidateGridEditing(BLRegProfilesParamsGridView) Then
            valid = False
        End If
        ' HasErrors covers row or column errors already set on the table, even if the checks above
        ' passed.
        If pBLProfilesParams.HasErrors Then
            valid = False
        End If


        'lines with one company multiple times
        Dim SOPriceListsView As DataView = pBLProfilesParams.DefaultView
        ' Columns are read by name through the row view's default member (late binding on
        ' Object), so a renamed column fails at run time, not at compile time. Any company code that appears on more than one line gets one error.
        Dim duplicates = From row In SOPriceListsView.Cast(Of Object)()
                         Group By CmpCode = row("CmpCode").ToString Into Count()
                         Where Count > 1
                         Select CmpCode, Count
                         Order By Count, CmpCode

        ' One error per repeated company code. For example, three lines for company A give a
        ' single message naming A.
        For Each companyCode In duplicates
            SdStatus1.AddError("Duplicate Lines For Same Company, Company: " & companyCode.CmpCode.ToString)
            valid = False
        Next

        ' Only added or modified rows are checked against the profile credentials, so unchanged
        ' rows saved earlier are not retested.
        Dim RegProfileRows = From pl In SOPriceListsView.Cast(Of Object)()
                         Select RowState = pl.Row.RowState,
                                CmpCode = pl("CmpCode").ToString,
                                RpauxUsername = pl("RpauxUsername")
                         Where RowState = DataRowState.Added Or RowState = DataRowState.Modified
                         Order By CmpCode

        ' The credential check applies only when the third party type is Salesman; other types
        ' pass this loop unchecked.
        For Each RegProfile In RegProfileRows
            If pAuxType = Notification.ThirdPartyType.Salesman Then
                ' The usernames are compared case-insensitively. The connection test only runs
                ' when they match, and a mismatch is reported without trying to connect.
                If pDrRegProfile(pBlRegProfile.rg_usernameColumn.ColumnName).ToString.ToLower = RegProfile.RpauxUsername.ToString.ToLower Then
                    ' The test uses the profile's own username and password against the database,
                    ' server and other values in MainSettings.
                    If Not TestConnection(pDrRegProfile(pBlRegProfile.rg_usernameColumn.ColumnName).ToString, pDrRegProfile(pBlRegProfile.rg_passwordColumn.ColumnName).ToString, MainSettings.Database, MainSettings.Server, MainSettings.ApplicationName, MainSettings.CompanySeq, MainSettings.ModuleName) Then
                        SdStatus1.AddError("Profile Username/Password does not match with Third Party Username/Password, Profile Company: " & RegProfile.CmpCode.ToString)
                        valid = False
                    End If
                Else
                    SdStatus1.AddError("Profile Username does not match with Third Party SQL Username, Profile Company: " & RegProfile.CmpCode.ToString)
                    valid = False
                End If
            Else

            End If

        Next

        ' Printer type and paper width are only required for these four App values; other apps
        ' skip both printer checks.
        If pBLProfilesParams.App = "SellDor" Or pBLProfilesParams.App = "FillDor" Or pBLProfilesParams.App = "JobDor" Or pBLProfilesParams.App = "CuantoDor" Then

            Dim countPrinterTypePaper As Integer = 0
            Dim invalidPrinterTypePaperGroup As String = ""

            ' Picks added or modified rows where the printer type or paper width is missing, or
            ' where getInvalidPaperWidth rejects the pair.
            Dim invalidPrinterTypePaper = From pl In SOPriceListsView.Cast(Of DataRowView)()
                         Select RowState = pl.Row.RowState,
                                CmpCode = pl("CmpCode").ToString,
                                LineNo = pl("rgp_id"),
                                regProfiles = pl("CmpCode").ToString,
                                rg_CmpCode = pl("CmpCode").ToString,
                                printerType = pl.Row.Field(Of String)("rgp_printerType"),
                                paperWidth = pl.Row.Field(Of Object)("rgp_printerPaperWidth")
                         Where (RowState = DataRowState.Added Or RowState = DataRowState.Modified) And ((printerType Is Nothing Or paperWidth = Nothing) Or getInvalidPaperWidth(printerType, paperWidth))
                         Order By regProfiles

            For Each printerTypePaper In invalidPrinterTypePaper
                If printerTypePaper.regProfiles.ToString <> String.Empty Then
                    ' Builds a comma-separated list of company codes, for example "A,B". Rows with
                    ' an empty company code still fail validation but are not named.
                    invalidPrinterTypePaperGroup = invalidPrinterTypePaperGroup & IIf(invalidPrinterTypePaperGroup = "", "", ",") & printerTypePaper.regProfiles.ToString()
                End If

                valid = False
            Next

            If invalidPrinterTypePaper.Count > 0 Then
                countPrinterTypePaper = 1

                SdStatus1.AddError("Printer type/ paper width cannot be empty for profiles: " & invalidPrinterTypePaperGroup)
                valid = False
            End If

            ' The second printer check only runs when the first one found nothing, so at most one
            ' printer message is shown.
            If Not countPrinterTypePaper > 0 Then
                invalidPrinterTypePaperGroup = ""
                ' Scans every non-deleted row in the table, unchanged ones included, skipping rows
                ' whose printer type or width is null. It collects the codes of rows whose pair
                ' getInvalidPaperWidth rejects.
                Array.ForEach((From aux In pBLProfilesParams Select aux Where aux.RowState <> DataRowState.Deleted AndAlso Not aux.Isrgp_printerTypeNull AndAlso Not aux.Isrgp_printerPaperWidthNull AndAlso getInvalidPaperWidth(aux.rgp_printerType, aux.rgp_printerPaperWidth)).ToArray(), Sub(aux)
                                                                                                                                                 ' Codes are appended with no separator, so companies
                                                                                                                                                 ' A and B appear as "AB".
                                                                                                                                                 invalidPrinterTypePaperGroup += aux.CmpCode.ToString()
                                                                                                                                             End Sub)

                If invalidPrinterTypePaperGroup <> String.Empty Then
                    SdStatus1.AddError("incorrect Printer type and paper width for profiles: " & invalidPrinterTypePaperGroup)
                    valid = False
                End If
            End If
        End If


        Dim missingUserDefaults = ""

        'not allow JobDor to proceed without users defined on JC user info for this profile
        If pBLProfilesParams.App = "JobDor" Then
            Dim missingCmpCodes = ""

            ' Gathers the company code of every non-deleted row into a string with a trailing
            ' comma, for example "A,B,".
            Array.ForEach((From aux In pBLProfilesParams Select aux Where aux.RowState <> DataRowState.Deleted).ToArray(), Sub(aux)
                                                                                                                              missingCmpCodes += aux.CmpCode + ","

                                                                                                                          End Sub)
            If missingCmpCodes <> "" Then
                ' The server-side check receives the profile id, the profile username and the
                ' company list. Its first result row carries two text columns naming the companies
                ' that lack parameters.
                Dim dtResult = pBLProfilesParams.ValidateProfilesCompanies(pDrRegProfile(pBlRegProfile.rg_idColumn.ColumnName).ToString(), pDrRegProfile(pBlRegProfile.rg_usernameColumn.ColumnName).ToString(), missingCmpCodes)
                ' A null or empty result, or an empty or DBNull column, means nothing is missing
                ' for that category.
                If Not IsNothing(dtResult) AndAlso dtResult.Rows.Count > 0 Then
                    If Not IsDBNull(dtResult.Rows(0).Item("missingCompanyParams")) AndAlso Not String.IsNullOrEmpty(dtResult.Rows(0).Item("missingCompanyParams")) Then
                        SdStatus1.AddError("Missing company parameters for company(s): " & dtResult.Rows(0).Item("missingCompanyParams"))
                        valid = False
                    End If
                    If Not IsDBNull(dtResult.Rows(0).Item("missingJcUserInfo")) AndAlso Not String.IsNullOrEmpty(dtResult.Rows(0).Item("missingJcUserInfo")) Then
                        SdStatus1.AddError("Missing job costing user parameters for current user in company(s): " & dtResult.Rows(0).Item("missingJcUserInfo"))
                        valid = False
                    End If
                End If
            End If

        End If

        If Not valid Then
            MyUtil.ExpandErrorList()
        End If

        Return valid
    End Function

    ''' <summary>
    ''' Returns True when a known printer type has a width outside its allowed set. Other and EscPos
    ''' allow 2.9 or 8.5, CPCL allows 2.95, 3.15 or 4.1, and ExPCL allows only 3. For example, CPCL
    ''' with 3 gives True and ExPCL with 3 gives False. Any other printer type returns False.
    ''' </summary>
    Private Function getInvalidPaperWidth(ByVal printerType As String, ByVal paperWidth As Decimal) As Boolean

        If (printerType = "Other" And Not (paperWidth = 2.9 Or paperWidth = 8.5)) Then
            Return True

        ElseIf (printerType = "CPCL" And Not (paperWidth = 2.95 Or paperWidth = 3.15 Or paperWidth = 4.1)) Then
            Return True

        ElseIf (printerType = "ExPCL" And Not paperWidth = 3) Then
            Return True

        ElseIf (printerType = "EscPos" And Not (paperWidth = 2.9 Or paperWidth = 8.5)) Then
            Return True

        End If
        Return False

    End Function
    ''' <summary>
    ''' When the company cell is being changed to DBNull or an empty value, the company-dependent
    ''' fields of the row are cleared.
    ''' </summary>
    Private Sub BLRegProfilesParamsGridView_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BLRegProfilesParamsGridView.CellValueChanging
        Select Case e.Column.FieldName
            Case colCmpCode.FieldName
                If IsDBNull(e.Value) Then
                    ClearCompanyRelated()
                End If

                If String.IsNullOrEmpty(e.Value.ToString) Then
                    ClearCompanyRelated()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Read-only (Consulting) mode ignores all keys. Otherwise the key is classified first, and
    ''' only unclassified keys fall through to the F2 lookups below.
    ''' </summary>
    Private Sub BLRegProfilesParamsGridView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BLRegProfilesParamsGridView.KeyDown
        If MyUtil.FormStatus = SD.FormManagementStatus.Consulting Then Exit Sub
        Dim answer As String
        ' Escape is suppressed on the grid before the key is interpreted.
        MyUtil.SDGrid.SuppressEscape(BLRegProfilesParamsGridView, e)
        answer = MyUtil.SDGrid.GetGridKeyPress(BLRegProfilesParamsGridView, e)
        Select Case answer
            Case "R"
                answer = MyUtil.SDGrid.GridKeyPress(BLRegProfilesParamsGridView, e, colCmpCode.FieldName, Nothing, "", Nothing)

            ' A new line is only added when the table has no errors.
            Case "N"
                If Not pBLProfilesParams.HasErrors Then
                    Dim dr As DataRow = Nothing
                    Try
                        ' Editor validation errors are swallowed here, so the pending value is
                        ' still closed and the new line is still added.
                        BLRegProfilesParamsGridView.ValidateEditor()
                    Catch ex As Exception
                    End Try

                    BLRegProfilesParamsGridView.CloseEditor()
                    ' The dr variable is passed to GridKeyPress and then on to FillDefaultParams
                    ' with True. Focus then moves to the last row, where the new line is expected.
                    answer = MyUtil.SDGrid.GridKeyPress(BLRegProfilesParamsGridView, e, colCmpCode.FieldName, Nothing, "", dr)

                    FillDefaultParams(dr, True)
                    BLRegProfilesParamsGridView.FocusedRowHandle = BLRegProfilesParamsGridView.RowCount - 1
                End If
            Case Else
                ' Pressing Enter in the password column of the last row acts like Ctrl+N. It adds
                ' and fills a new line, then exits so no lookup runs for this key.
                If e.KeyCode = Keys.Enter And BLRegProfilesParamsGridView.FocusedColumn Is colRpauxPassword And BLRegProfilesParamsGridView.FocusedRowHandle = BLRegProfilesParamsGridView.RowCount - 1 Then
                    answer = "N"
                    Dim dr As DataRow = Nothing
                    answer = MyUtil.SDGrid.GridKeyPress(BLRegProfilesParamsGridView, New System.Windows.Forms.KeyEventArgs(Keys.N Or Keys.Control), colCmpCode.FieldName, Nothing, "", dr)
                    FillDefaultParams(dr, True)
                    BLRegProfilesParamsGridView.FocusedRowHandle = BLRegProfilesParamsGridView.RowCount - 1
                    Exit Sub
                Else
                    ' An empty answer marks the key as unhandled, which sends it to the per-column
                    ' F2 lookups.
                    answer = ""
                End If
        End Select
        If answer = "" Then
            Dim columnName = BLRegProfilesParamsGridView.FocusedColumn.FieldName
            Select Case columnName
                Case colCmpCode.FieldName
                    If MyUtil.IsF2KeyDown(e) Then
                        ' After a company is picked, the row's defaults are refilled with False,
                        ' unlike the True used for a new line.
                        ShowCompanyGridHelp(True, SD.Util.MyUtil.EmptyIfNull(BLRegProfilesParamsGridView.EditingValue))
                        FillDefaultParams(BLRegProfilesParamsGridView.GetFocusedDataRow(), False)
                    End If

                Case colwa_name.FieldName

                    If MyUtil.IsF2KeyDown(e) Then
                        If ShowWarehouseGridHelp(True, SD.Util.MyUtil.EmptyIfNull(BLRegProfilesParamsGridView.EditingValue)) Then
                            ' An information message appears when the chosen warehouse differs
                            ' from the salesman's default warehouse. It is skipped for the JobDor
                            ' and Calia apps, for Customer third parties, and when the salesman
                            ' warehouse is empty or equal to the chosen one.
                            If Not (pBLProfilesParams.App = "JobDor" OrElse pBLProfilesParams.App = "Calia" OrElse pAuxType = Notification.ThirdPartyType.Customer OrElse GetGridRow(False)(pBLProfilesParams.fk_sal_wa_codeColumn.ColumnName).ToString = "" OrElse GetGridRow(False)(pBLProfilesParams.fk_sal_wa_codeColumn.ColumnName).ToString = GetGridRow(False)(pBLProfilesParams.fk_wa_codeColumn.ColumnName).ToString) Then
                                SD.Util.MyUtil.ShowMessage("Default warehouse chosen is different than salesman default warehouse.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If

                        End If

                    End If
                Case colAuxName.FieldName
                    If MyUtil.IsF2KeyDown(e) Then
                        ShowThirdPartyGridHelp(True, SD.Util.MyUtil.EmptyIfNull(BLRegProfilesParamsGridView.EditingValue))
                    End If

                Case colPOSName.FieldName
                    If MyUtil.IsF2KeyDown(e) Then
                        ShowPOSGridHelp(True, SD.Util.MyUtil.EmptyIfNull(BLRegProfilesParamsGridView.EditingValue))
                    End If

                Case colBatchName.FieldName
                    If MyUtil.IsF2KeyDown(e) Then
                        ShowBatchGridHelp(True, SD.Util.MyUtil.EmptyIfNull(BLRegProfilesParamsGridView.EditingValue))
                    End If

                Case colJDBrName.FieldName
                    If MyUtil.IsF2KeyDown(e) Then
                        ShowBranchGridHelp(True, SD.Util.MyUtil.EmptyIfNull(BLRegProfilesParamsGridView.EditingValue))
                    End If

                Case colrgp_SOUsername.FieldName
                    If MyUtil.IsF2KeyDown(e) Then
                        ShowSOUserGridHelp(True, SD.Util.MyUtil.EmptyIfNull(BLRegProfilesParamsGridView.EditingValue))
                    End If

            End Select


        End If
    End Sub

    ''' <summary>
    ''' Runs the same lookups as F2 but with False and the typed value. This resolves or checks what
    ''' the user entered when the editor is validated.
    ''' </summary>
    Private Sub BLRegProfilesParamsGridView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles BLRegProfilesParamsGridView.ValidatingEditor
        If MyUtil.FormStatus = SD.FormManagementStatus.Consulting Then Exit Sub
        Dim columnName = BLRegProfilesParamsGridView.FocusedColumn.FieldName

        Select Case columnName
            Case colCmpCode.FieldName
                ' Company entry also refreshes the row defaults, the same way as the F2 path does.
                ShowCompanyGridHelp(False, e.Value)
                FillDefaultParams(BLRegProfilesParamsGridView.GetFocusedDataRow(), False)
            Case colwa_name.FieldName
                If ShowWarehouseGridHelp(False, e.Value) Then
                    ' The same warehouse mismatch notice as in the F2 path, with the same
                    ' exceptions.
                    If Not (pBLProfilesParams.App = "JobDor" OrElse pBLProfilesParams.App = "Calia" OrElse pAuxType = Notification.ThirdPartyType.Customer OrElse GetGridRow(False)(pBLProfilesParams.fk_sal_wa_codeColumn.ColumnName).ToString = "" OrElse GetGridRow(False)(pBLProfilesParams.fk_sal_wa_codeColumn.ColumnName).ToString = GetGridRow(False)(pBLProfilesParams.fk_wa_codeColumn.ColumnName).ToString) Then
                        SD.Util.MyUtil.ShowMessage("Default warehouse chosen is different than salesman default warehouse.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            Case colAuxName.FieldName
                ShowThirdPartyGridHelp(False, e.Value)
            Case colPOSName.FieldName
                ShowPOSGridHelp(False, e.Value)
            Case colBatchName.FieldName
                ShowBatchGridHelp(False, e.Value)
            Case colJDBrName.FieldName
                ShowBranchGridHelp(False, e.Value)
            Case colrgp_SOUsername.FieldName
                ' Only the SO username column can reject the edit: its lookup result becomes
                ' e.Valid. The other columns leave e.Valid as the grid set it.
                e.Valid = ShowSOUserGridHelp(False, e.Value)
        End Select

    End Sub

End Class
