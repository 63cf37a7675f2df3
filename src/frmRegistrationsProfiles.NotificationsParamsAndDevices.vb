' Handles the per-profile buttons and editors of the registration profiles grid. It sends
' activation push notifications to a profile's device tokens, opens the parameters and
' device-token dialogs, and replaces the AuxType cell editor with a lookup whose choices depend on
' the row's app. The parameter and token tables are shared across profiles: FillRegProfileParams
' and FillDeviceTokens narrow each table's DefaultView to one profile, loading it on first use, so
' they must run before the tables are read or passed to a dialog. Sends record their outcome in
' rg_NotificationSent and in the status and info columns of the profile row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement


    ''' <summary>
    ''' Shows a help screen over the profile grid, filtered by the current text, whose bindings put
    ''' the picked Name into the group-name column and Seq into fk_grp_seq. It returns True only
    ''' when the help screen reports a selection; on cancel or on any caught exception the function
    ''' ends without Return and yields False.
    ''' </summary>
    Private Function ShowProfileGroupGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim objBLHelp As New BLHelp
            Dim objSDHelpScreen As New SD.SDHelpScreen

            objSDHelpScreen.BlnFromF2 = blnFromKey
            objSDHelpScreen.TouchScreen = False
            objSDHelpScreen.SetHeaderValue("Profile Group")
            objSDHelpScreen.GridViewReference = Me.BLRegProfilesGridView
            objSDHelpScreen.CallerControl = Me
            objSDHelpScreen.AddValueBinding(Me.colgrp_name, pBLRegProfiles.grp_nameColumn.ColumnName, "Name")
            objSDHelpScreen.AddValueBinding(pBLRegProfiles.fk_grp_seqColumn.ColumnName, "Seq")
            ' ObjValue must not be Nothing, or ToString throws and the handler below makes the
            ' function return False.
            objSDHelpScreen.Initialize(objBLHelp.GetProfileGroupHelp(ObjValue.ToString.Trim))
            objSDHelpScreen.AutoFitColumn = True
            If objSDHelpScreen.Show() Then
                ' ObjValue is ByRef, so reassigning it hands the newly chosen group name back to
                ' the calling editor, and only when it changed.
                If Not ObjValue.Equals(Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colgrp_name)) Then
                    ObjValue = Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colgrp_name)
                End If
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' The cases are 0, 1, 2 and -1, the same IDs the AuxType lookup offers. Any other
    ''' value falls through and returns the enumeration's zero value.
    ''' </summary>
    Private Function intGetAuxType(ByVal AuxType As Integer) As Notification.ThirdPartyType
        Select Case AuxType
            Case 0
                Return Notification.ThirdPartyType.Salesman
            Case 1
                Return Notification.ThirdPartyType.Customer
            Case 2
                Return Notification.ThirdPartyType.MivalinEmployee
            Case -1
                Return Notification.ThirdPartyType.Both
        End Select
    End Function

    Private Sub RepositoryItemButtonEditSendNot_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditSendNot.ButtonClick
        ' Sending is allowed only while the form is browsing, not while a row is being edited.
        If Me.MyUtil.FormStatus <> SD.FormManagementStatus.Browse Then Exit Sub

        ' rg_NotificationSent works as a send counter, so any value above zero means at least one
        ' earlier successful send and asks for confirmation.
        If Not IsDBNull(Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_NotificationSent)) Then
            If Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_NotificationSent) > 0 Then
                If MessageBox.Show("Notification already sent, do you want to send it anyway?", "Send Notification", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' A profile whose active flag is null or zero gets no notification.
        If IsDBNull(Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_active)) Then
            Exit Sub

        ElseIf Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_active) = 0 Then
            Exit Sub
        End If

        Select Case e.Button.Index
            Case 0
                Dim objNotification As New Notification
                Dim strNotifStatus As String = ""
                Dim StrNotifInfo As String = ""

                ' Narrows the token table's view to this profile, loading its tokens if none are
                ' cached; selecting with that same filter string yields only this profile's token
                ' rows.
                FillDeviceTokens(Me.BLRegProfilesGridView.GetDataRow(Me.BLRegProfilesGridView.FocusedRowHandle))

                For Each dr As Object In pBLRegProfilesTokens.Select(pBLRegProfilesTokens.DefaultView.RowFilter)

                    With dr
                        If .Item(pBLRegProfilesTokens.rgt_BlockedColumn.ColumnName) = True Then
                            Continue For
                        End If

                        If .RowState = DataRowState.Deleted Then
                            'row: do nothing
                        ElseIf SD.Util.MyUtil.IsStringEmpty(.Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName)) Then
                            'skip row
                        Else

                            ' One send per unblocked, non-empty token, using the focused profile's
                            ' id, credentials and web-service details.
                            Dim objResult As iPushNotification.NotificationStatus = objNotification.SendProfileActivationNotification(Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_id), _
                                                  .Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName), .Item(pBLRegProfilesTokens.rgt_devicetypeColumn.ColumnName), _
                                                  Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_username), _
                                                  Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_password), Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_wsurl), Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_WsName))

                            ' Each successful token send adds one to the counter and saves the
                            ' focused profile row at once. For example, a count of 2 with three
                            ' successful tokens ends at 5 after three saves.
                            If objResult.Sent Then
                                If IsDBNull(Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_NotificationSent)) Then
                                    Me.BLRegProfilesGridView.SetFocusedRowCellValue(Me.colrg_NotificationSent, 1)
                                Else
                                    Me.BLRegProfilesGridView.SetFocusedRowCellValue(Me.colrg_NotificationSent, _
                                        Me.BLRegProfilesGridView.GetFocusedRowCellValue(Me.colrg_NotificationSent) + 1)
                                End If

                                pBLRegProfiles.DataManip.OpenConnection()
                                ' The Finally closes the connection even when UpdateRow throws.
                                Try
                                    pBLRegProfiles.UpdateRow(Me.BLRegProfilesGridView.GetFocusedDataRow)
                                Finally
                                    pBLRegProfiles.DataManip.CloseConnection()
                                End Try
                            End If

                            ' The status and info texts collect one line per token, joined with
                            ' line feeds, for example "Token: A- Sent" then "Token: B- Failed";
                            ' the IIf keeps the first line from starting with a line feed.
                            strNotifStatus &= IIf(strNotifStatus = "", "", ControlChars.Lf) & "Token: " & .Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName) & "- " & IIf(objResult.Sent, "Sent", "Failed")
                            StrNotifInfo &= IIf(StrNotifInfo = "", "", ControlChars.Lf) & "Token: " & .Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName) & "- " & objResult.Message

                        End If

                    End With
                Next

                ' These overwrite any earlier results on the focused row, including with empty
                ' text when no token was sent.
                Me.BLRegProfilesGridView.SetFocusedRowCellValue(Me.colNotifStatus, strNotifStatus)
                Me.BLRegProfilesGridView.SetFocusedRowCellValue(Me.colNotifInfo, StrNotifInfo)

                objNotification = Nothing
        End Select
    End Sub


    ''' <summary>
    ''' Sends activation notifications for every active profile whose counter is null or zero, after
    ''' one confirmation. The results stay in memory: rows are marked modified and nothing is saved
    ''' here.
    ''' </summary>
    Private Sub SendNotifForActiveProfiles()
        Dim dtv As DataView = pBLRegProfiles.DefaultView

        ' isNull treats a missing counter as 0, so a never-sent profile qualifies.
        dtv.RowFilter = "rg_active=true and isNull(rg_NotificationSent, 0) < 1"

        ' The question is asked only when some profile qualifies; with none, the loop below simply
        ' does nothing.
        If dtv.Count > 0 Then
            If MessageBox.Show("Do you want to send notifications for activated profiles?", "Send Notifications", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                dtv.RowFilter = ""
                Exit Sub
            End If
        End If

        Dim objNotification As New Notification
        Dim LocalNotifStatus As String = ""
        Dim LocalNotifInfo As String = ""

        Dim dr As System.Data.DataRow
        Dim ResultStatus As iPushNotification.NotificationStatus
        ' The loop runs backwards because setting the counter to 1 drops a row from the filtered
        ' view. Removing index i leaves indices 0 to i-1 in place, whereas a forward loop would
        ' skip rows.
        For i As Integer = dtv.Count - 1 To 0 Step -1
            LocalNotifStatus = ""
            LocalNotifInfo = ""

            dr = dtv.Item(i).Row

            ' Refilters the shared token table for this profile; this must happen before the
            ' Select below, which reuses the view's filter string.
            FillDeviceTokens(dr)

            For Each devicedr As Object In pBLRegProfilesTokens.Select(pBLRegProfilesTokens.DefaultView.RowFilter)
                With devicedr
                    If .RowState = DataRowState.Deleted Then Continue For
                    If .Item(pBLRegProfilesTokens.rgt_BlockedColumn.ColumnName) = 1 Then
                        Continue For
                    End If

                    If SD.Util.MyUtil.IsStringEmpty(.Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName)) Then Continue For

                    ResultStatus = objNotification.SendProfileActivationNotification(dr.Item(Me.colrg_id.FieldName), _
                                                            .Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName), _
                                                            .Item(pBLRegProfilesTokens.rgt_devicetypeColumn.ColumnName), _
                                                            dr.Item(Me.colrg_username.FieldName), _
                                                            dr.Item(Me.colrg_password.FieldName), _
                                                            dr.Item(Me.colrg_wsurl.FieldName), _
                                                            dr.Item(Me.colrg_WsName.FieldName))

                    ' SetModified is only valid on an unchanged row, hence the check. It flags the
                    ' profile for a later update even when the send failed.
                    If dr.RowState = DataRowState.Unchanged Then
                        dr.SetModified()
                    End If
                    If ResultStatus.Sent Then
                        ' Unlike the single-row button, this sets the counter to 1 rather than
                        ' incrementing it. After one success the row no longer matches the filter.
                        dr.Item(Me.colrg_NotificationSent.FieldName) = 1
                    End If


                    LocalNotifStatus &= IIf(LocalNotifStatus = "", "", ControlChars.Lf) & "Token: " & .Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName) & "- " & IIf(ResultStatus.Sent, "Sent", "Failed")
                    LocalNotifInfo &= IIf(LocalNotifInfo = "", "", ControlChars.Lf) & "Token: " & .Item(pBLRegProfilesTokens.rgt_devicetokenColumn.ColumnName) & "- " & ResultStatus.Message

                End With
            Next

            ' Results cover only this profile's tokens, because both texts are reset at the top of
            ' each outer pass.
            dr.Item(Me.colNotifStatus.FieldName) = LocalNotifStatus
            dr.Item(Me.colNotifInfo.FieldName) = LocalNotifInfo

        Next

        objNotification = Nothing

        ' Clears the filter so the profile view shows all rows again; the early exit on "No" does
        ' the same.
        dtv.RowFilter = ""

    End Sub


    Private Sub RepositoryItemButtonEditParams_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditParams.ButtonClick
        Select Case e.Button.Index
            Case 0
                ' A null AuxType is passed as -1, which intGetAuxType maps to Both, matching the
                ' "<Not Specified>" lookup entry.
                OpenProfileParams(False, If(IsDBNull(GetGridRow(False).Item(pBLRegProfiles.rg_AuxTypeColumn.ColumnName)), -1, CInt(GetGridRow(False).Item(pBLRegProfiles.rg_AuxTypeColumn.ColumnName))))
        End Select
    End Sub

    ''' <summary>
    ''' Loads the focused profile's parameters and, when asked, blanks their third-party data before
    ''' opening the parameters dialog modally. The dialog edits the shared parameter table in place,
    ''' so changes stay in pBLRegProfilesParams after it is disposed.
    ''' </summary>
    Private Sub OpenProfileParams(ByVal ClearThirdParty As Boolean, ByVal AuxType As Integer)
        FillRegProfileParams(GetGridRow(False))

        If ClearThirdParty = True Then
            ' Clears third-party fields on every parameter of this profile that has one: the
            ' parameters' third parties were picked among the profile's previous type, which now differs.
            Array.ForEach(Of DataRow)(pBLRegProfilesParams.AsEnumerable.Where(Function(dr) (dr.RowState <> DataRowState.Deleted AndAlso dr.fk_rg_id = GetGridRow(False).rg_id AndAlso Not dr.Isfk_aux_idNull)).ToArray(), AddressOf ClearParamsThirdPartyInfo)
        End If

        Dim frm As New frmRegProfilesParams
        frm.BlProfileParams = pBLRegProfilesParams
        frm.DrRegProfile = GetGridRow(False)
        ' Turns the lookup ID into the dialog's third-party type; an ID outside the mapped cases
        ' gives the enumeration's zero value.
        frm.AuxType = intGetAuxType(AuxType)
        frm.FrmStatus = Me.MyUtil.FormStatus
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Lazy load of one profile's parameters. The view is filtered on fk_rg_id; only if nothing is
    ''' cached is the table filled for that id and the filter applied again. For example, rg_id 15
    ''' gives the filter "fk_rg_id = 15". A profile with no parameters triggers a Fill on every
    ''' call.
    ''' </summary>
    Private Sub FillRegProfileParams(ByVal row As DSInitialization.spwm_GetRegistrationsProfilesRow)
        Dim dtv As DataView = pBLRegProfilesParams.DefaultView
        ' Clearing before setting makes the view re-evaluate even when the new filter equals the
        ' old one.
        dtv.RowFilter = ""
        dtv.RowFilter = pBLRegProfilesParams.fk_rg_idColumn.ColumnName & " = " & row(pBLRegProfiles.rg_idColumn.ColumnName)
        If dtv.Count = 0 Then
            pBLRegProfilesParams.Fill(CDbl(row(pBLRegProfiles.rg_idColumn.ColumnName)))

            dtv.RowFilter = ""
            dtv.RowFilter = pBLRegProfilesParams.fk_rg_idColumn.ColumnName & " = " & row(pBLRegProfiles.rg_idColumn.ColumnName)
        End If
    End Sub


    ''' <summary>
    ''' Nulls the third-party id, name, username and password of one parameter row; used as the
    ''' per-row action of Array.ForEach in OpenProfileParams.
    ''' </summary>
    Private Sub ClearParamsThirdPartyInfo(ByVal dr As DataRow)
        dr.Item(Me.pBLRegProfilesParams.fk_aux_idColumn.ColumnName) = DBNull.Value
        dr.Item(Me.pBLRegProfilesParams.AuxNameColumn.ColumnName) = DBNull.Value
        dr.Item(Me.pBLRegProfilesParams.RpauxUsernameColumn.ColumnName) = DBNull.Value
        dr.Item(Me.pBLRegProfilesParams.RpauxPasswordColumn.ColumnName) = DBNull.Value
    End Sub

    ''' <summary>
    ''' Loads the focused profile's tokens and opens the token dialog modally on the shared token
    ''' table, which keeps any edits afterwards.
    ''' </summary>
    Private Sub RepositoryItemButtonEditDevices_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditDevices.ButtonClick
        FillDeviceTokens(GetGridRow(False))

        Dim frmProfilesTokens As New frmProfileTokens
        frmProfilesTokens.BLProfilesTokens = pBLRegProfilesTokens
        frmProfilesTokens.FrmStatus = Me.MyUtil.FormStatus
        frmProfilesTokens.StartPosition = FormStartPosition.CenterScreen
        frmProfilesTokens.ShowDialog()
        frmProfilesTokens.Dispose()
    End Sub


    ''' <summary>
    ''' Same lazy-load pattern as FillRegProfileParams, for device tokens. Both send routines depend
    ''' on it leaving the view filtered to this profile.
    ''' </summary>
    Private Sub FillDeviceTokens(ByVal row As DSInitialization.spwm_GetRegistrationsProfilesRow)
        Dim dtv As DataView = pBLRegProfilesTokens.DefaultView
        dtv.RowFilter = ""
        dtv.RowFilter = pBLRegProfilesTokens.fk_rg_idColumn.ColumnName & " = " & row(pBLRegProfiles.rg_idColumn.ColumnName)
        If dtv.Count = 0 Then
            pBLRegProfilesTokens.Fill(CDbl(row(pBLRegProfiles.rg_idColumn.ColumnName)))

            dtv.RowFilter = ""
            dtv.RowFilter = pBLRegProfilesTokens.fk_rg_idColumn.ColumnName & " = " & row(pBLRegProfiles.rg_idColumn.ColumnName)
        End If
    End Sub


    ''' <summary>
    ''' Runs for each cell the grid draws or edits. For the AuxType column it builds a new lookup
    ''' whose choices depend on the row's app value, while other columns keep their default editor.
    ''' </summary>
    Private Sub BLRegProfilesGridView_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles BLRegProfilesGridView.CustomRowCellEdit
        If e.Column Is colrg_AuxType Then
            Dim App As String = Me.BLRegProfilesGridView.GetRowCellValue(e.RowHandle, colrg_app).ToString

            Dim dtAuxTypes As New DataTable
            dtAuxTypes.Columns.Add("ID", Type.GetType("System.Int32"))
            dtAuxTypes.Columns.Add("Name", Type.GetType("System.String"))

            ' An empty app falls back to the Salesman and Client choices. An app that matches no
            ' branch offers only "<Not Specified>".
            If App = "SellDor" Or App = "" Then
                dtAuxTypes.Rows.Add(0, "Salesman")
                dtAuxTypes.Rows.Add(1, "Client")

            ElseIf App = "FillDor" Then
                dtAuxTypes.Rows.Add(0, "Employee")

            ElseIf App = "JobDor" Then
                dtAuxTypes.Rows.Add(0, "Handler")

            ElseIf App = "Mivalin" Then
                dtAuxTypes.Rows.Add(0, "Manager")
                ' IDs need not be contiguous. 2 is what intGetAuxType maps to MivalinEmployee.
                dtAuxTypes.Rows.Add(2, "Employee")

            ElseIf App = "PersoDor" Then
                dtAuxTypes.Rows.Add(0, "Manager")
                dtAuxTypes.Rows.Add(2, "Employee")

            ElseIf App = "ShelfDor" Then
                dtAuxTypes.Rows.Add(0, "Merchandiser")

            ElseIf App = "CuantoDor" Then
                dtAuxTypes.Rows.Add(0, "Salesman")

            End If
            ' Always added last, so every app can store -1, the same value used when AuxType is
            ' null.
            dtAuxTypes.Rows.Add(-1, "<Not Specified>")

            Dim riLookUpAuxType As New RepositoryItemLookUpEdit()
            riLookUpAuxType.AutoHeight = False
            riLookUpAuxType.Columns.AddRange(New LookUpColumnInfo() {New LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), _
                                                            New LookUpColumnInfo("Name", "Name")})
            riLookUpAuxType.Name = "RepositoryItemLookUpEditAuxTypeByApp"
            riLookUpAuxType.ShowHeader = False
            riLookUpAuxType.DataSource = dtAuxTypes.DefaultView
            riLookUpAuxType.ValueMember = "ID"
            riLookUpAuxType.DisplayMember = "Name"
            riLookUpAuxType.PopulateColumns()
            ' The ID column is hidden, but ValueMember is still ID, so the cell stores the number
            ' while showing the name. For example, picking "Handler" for JobDor stores 0.
            riLookUpAuxType.Columns("ID").Visible = False
            riLookUpAuxType.ShowHeader = False
            riLookUpAuxType.NullText = "Choose Value"

            e.RepositoryItem = riLookUpAuxType

        End If
    End Sub

End Class
