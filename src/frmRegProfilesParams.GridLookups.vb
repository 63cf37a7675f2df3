' Provides the lookup pickers and row defaults for the profile parameter grid. Each Show*GridHelp
' function builds an SDHelpScreen tied to BLRegProfilesParamsGridView and filters its data with
' values from the focused row, usually the company or accounting company. On confirmation, value
' bindings copy the chosen help row's fields into grid columns, and the visible cell is passed
' back through ObjValue. ClearCompanyRelated resets the columns that depend on the company.
' FillDefaultParams gives a profile's first new row the application's default company, then loads
' company parameters through FillCompanyParams. All of them share pBLProfilesParams and the row
' returned by GetGridRow(False).
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports SD
Imports DevExpress.Utils.Menu

Partial Public Class frmRegProfilesParams
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IFormManagement

    ''' <summary>
    ''' Returns True only when the user confirms a pick. A function that ends without Return yields
    ''' False in VB, so a cancelled screen or a caught exception also gives False. If ObjValue is
    ''' Nothing, ObjValue.ToString throws, the Catch handles it, and the result is False.
    ''' </summary>
    Private Function ShowCompanyGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim objBLHelp As New BLHelp
            Dim HelpScreen As New SDHelpScreen
            HelpScreen.BlnFromF2 = blnFromKey
            HelpScreen.TouchScreen = False
            HelpScreen.SetHeaderValue("Company")
            HelpScreen.CallerControl = Me
            HelpScreen.GridViewReference = BLRegProfilesParamsGridView
            ' Only the first binding names a grid column. The other two fill the row's fk_cmp_seq
            ' and AccCmpSeq data columns from the help row's Seq and AccCmpSeq fields, so the
            ' company and accounting company are stored along with the displayed code.
            HelpScreen.AddValueBinding(colCmpCode, pBLProfilesParams.CmpCodeColumn.ColumnName, "Code", "")
            HelpScreen.AddValueBinding(pBLProfilesParams.fk_cmp_seqColumn.ColumnName, "Seq", DBNull.Value)
            HelpScreen.AddValueBinding(pBLProfilesParams.AccCmpSeqColumn.ColumnName, "AccCmpSeq", DBNull.Value)

            Dim colCmps As DataView
            colCmps = pBLProfilesParams.DefaultView
            ' Collects the company seqs already used by rows in the table's DefaultView, skipping
            ' DBNull, so the lookup can leave them out. For example, rows with seqs 3 and 7 give
            ' "3, 7", which becomes " cmp_seq not in (3, 7)". With no used seqs the filter stays
            ' "".
            Dim Ids As String = String.Join(", ", (From p In colCmps Where Not IsDBNull(p("fk_cmp_seq")) Select p("fk_cmp_seq")).ToArray)
            Ids = CStr(IIf(Ids = "", "", " cmp_seq not in (" & Ids & ")"))

            HelpScreen.Initialize(objBLHelp.GetCompanyHelp(ObjValue.ToString.Trim, Ids, pBLProfilesParams.App))
            HelpScreen.AutoFitColumn = True
            HelpScreen.SetColumnProperty("AccCmpSeq", False, 0)

            If HelpScreen.Show() Then
                ' The bindings have already written the pick into the focused row, so ObjValue is
                ' read back from the grid cell. It is replaced only when the value differs.
                If Not ObjValue.Equals(BLRegProfilesParamsGridView.GetFocusedRowCellValue(colCmpCode)) Then
                    ObjValue = BLRegProfilesParamsGridView.GetFocusedRowCellValue(colCmpCode)
                End If
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowWarehouseGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            ' The lookup is scoped to the focused row's company. A DBNull fk_cmp_seq becomes 0,
            ' and that 0 is passed to GetWarehouseHelp as is.
            Dim cmpSeq As Integer = CInt(IIf(IsDBNull(GetGridRow(False)(colfk_cmp_seq.FieldName)), 0, GetGridRow(False)(colfk_cmp_seq.FieldName)))
            Dim objBLHelp As New BLHelp
            Dim HelpScreen As New SDHelpScreen
            HelpScreen.BlnFromF2 = blnFromKey
            HelpScreen.TouchScreen = False
            HelpScreen.SetHeaderValue("Warehouse")
            HelpScreen.GridViewReference = BLRegProfilesParamsGridView
            HelpScreen.CallerControl = Me
            ' The display name goes to the grid column colwa_name, while the help row's Code is
            ' stored in fk_wa_code.
            HelpScreen.AddValueBinding(colwa_name, pBLProfilesParams.wa_nameColumn.ColumnName, "Name", "")
            HelpScreen.AddValueBinding(pBLProfilesParams.fk_wa_codeColumn.ColumnName, "Code", DBNull.Value)
            HelpScreen.Initialize(objBLHelp.GetWarehouseHelp(ObjValue.ToString.Trim, cmpSeq))
            HelpScreen.AutoFitColumn = True
            If HelpScreen.Show() Then
                If Not ObjValue.Equals(BLRegProfilesParamsGridView.GetFocusedRowCellValue(colwa_name)) Then
                    ObjValue = BLRegProfilesParamsGridView.GetFocusedRowCellValue(colwa_name)
                End If
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowPOSGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            ' Same company scoping as the warehouse lookup: a missing company is sent as 0 to
            ' GetPOSHelp.
            Dim cmpSeq As Integer = CInt(IIf(IsDBNull(GetGridRow(False)(colfk_cmp_seq.FieldName)), 0, GetGridRow(False)(colfk_cmp_seq.FieldName)))
            Dim objBLHelp As New BLHelp
            Dim HelpScreen As New SDHelpScreen
            HelpScreen.BlnFromF2 = blnFromKey
            HelpScreen.TouchScreen = False
            HelpScreen.SetHeaderValue("Point Of Sale")
            HelpScreen.GridViewReference = BLRegProfilesParamsGridView
            HelpScreen.CallerControl = Me

            ' Writes the chosen point of sale name to colPOSName and its Code to fk_ps_code.
            HelpScreen.AddValueBinding(colPOSName, pBLProfilesParams.POSNameColumn.ColumnName, "Name", "")
            HelpScreen.AddValueBinding(pBLProfilesParams.fk_ps_codeColumn.ColumnName, "Code", DBNull.Value)
            HelpScreen.Initialize(objBLHelp.GetPOSHelp(ObjValue.ToString.Trim, cmpSeq))
            HelpScreen.AutoFitColumn = True
            If HelpScreen.Show() Then
                If Not ObjValue.Equals(BLRegProfilesParamsGridView.GetFocusedRowCellValue(colPOSName)) Then
                    ObjValue = BLRegProfilesParamsGridView.GetFocusedRowCellValue(colPOSName)
                End If
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowBatchGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            ' Batches are scoped by the accounting company seq (AccCmpSeq), not fk_cmp_seq. That
            ' value is set by the company lookup or by FillDefaultParams. DBNull becomes 0.
            Dim AccCmpSeq As Integer = CInt(IIf(IsDBNull(GetGridRow(False)(colAccCmpSeq.FieldName)), 0, GetGridRow(False)(colAccCmpSeq.FieldName)))
            Dim objBLHelp As New BLHelp
            Dim HelpScreen As New SDHelpScreen
            HelpScreen.BlnFromF2 = blnFromKey
            HelpScreen.TouchScreen = False
            HelpScreen.SetHeaderValue("Batch")
            HelpScreen.GridViewReference = BLRegProfilesParamsGridView
            HelpScreen.CallerControl = Me
            ' The batch name goes to colBatchName and its Code to fk_bat_code.
            HelpScreen.AddValueBinding(colBatchName, pBLProfilesParams.BatchNameColumn.ColumnName, "Name", "")
            HelpScreen.AddValueBinding(pBLProfilesParams.fk_bat_codeColumn.ColumnName, "Code", DBNull.Value)
            HelpScreen.Initialize(objBLHelp.GetBatchHelp(ObjValue.ToString.Trim, AccCmpSeq))
            HelpScreen.AutoFitColumn = True
            If HelpScreen.Show() Then
                If Not ObjValue.Equals(BLRegProfilesParamsGridView.GetFocusedRowCellValue(colBatchName)) Then
                    ObjValue = BLRegProfilesParamsGridView.GetFocusedRowCellValue(colBatchName)
                End If
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Function ShowThirdPartyGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim cmpSeq As Integer = CInt(IIf(IsDBNull(GetGridRow(False)(colfk_cmp_seq.FieldName)), 0, GetGridRow(False)(colfk_cmp_seq.FieldName)))
            Dim objBLHelp As New BLHelp
            Dim HelpScreen As New SDHelpScreen
            HelpScreen.BlnFromF2 = blnFromKey
            HelpScreen.TouchScreen = False
            ' The header reads "Client" only for Customer; every other pAuxType shows "Salesman".
            HelpScreen.SetHeaderValue(CStr(IIf(pAuxType = Notification.ThirdPartyType.Customer, "Client", "Salesman")))
            HelpScreen.GridViewReference = BLRegProfilesParamsGridView
            HelpScreen.CallerControl = Me

            HelpScreen.AddValueBinding(colAuxName, pBLProfilesParams.AuxNameColumn.ColumnName, "Name", "")
            HelpScreen.AddValueBinding(pBLProfilesParams.fk_aux_idColumn.ColumnName, "Seq", DBNull.Value)

            ' The Username and Password bindings are added for every application branch below, so
            ' the help source must return those fields.
            HelpScreen.AddValueBinding(pBLProfilesParams.RpauxUsernameColumn.ColumnName, "Username", DBNull.Value)
            HelpScreen.AddValueBinding(pBLProfilesParams.RpauxPasswordColumn.ColumnName, "Password", DBNull.Value)


            ' The data source depends on the application. "JobDor" lists employees of the row's
            ' company. "Calia" calls GetRpauxHelp with 1 for Salesman and 0 otherwise, with no
            ' company filter. Any other value lists clients or salesmen of the row's company.
            Select Case pBLProfilesParams.App
                Case "JobDor"
                    HelpScreen.Initialize(objBLHelp.GetEmployeeHelp(ObjValue.ToString.Trim, cmpSeq))
                Case "Calia"
                    HelpScreen.Initialize(objBLHelp.GetRpauxHelp(ObjValue.ToString.Trim, CInt(IIf(pAuxType = Notification.ThirdPartyType.Salesman, 1, 0))))
                Case Else
                    If pAuxType = Notification.ThirdPartyType.Customer Then
                        HelpScreen.Initialize(objBLHelp.GetClientHelp(ObjValue.ToString.Trim, cmpSeq))
                    Else
                        ' A salesman pick also sets the warehouse. The same WarehouseCode field
                        ' fills both fk_wa_code and fk_sal_wa_code, and the name goes to
                        ' colwa_name.
                        HelpScreen.AddValueBinding(colwa_name, pBLProfilesParams.wa_nameColumn.ColumnName, "Warehouse", "")
                        HelpScreen.AddValueBinding(pBLProfilesParams.fk_wa_codeColumn.ColumnName, "WarehouseCode", DBNull.Value)
                        HelpScreen.AddValueBinding(pBLProfilesParams.fk_sal_wa_codeColumn.ColumnName, "WarehouseCode", DBNull.Value)
                        HelpScreen.Initialize(objBLHelp.GetSalesmanHelp(ObjValue.ToString.Trim, cmpSeq))
                    End If
            End Select
            HelpScreen.AutoFitColumn = True
            If HelpScreen.Show Then
                ' The third party's name in colAuxName is what goes back to the caller.
                If Not ObjValue.Equals(BLRegProfilesParamsGridView.GetFocusedRowCellValue(colAuxName)) Then
                    ObjValue = BLRegProfilesParamsGridView.GetFocusedRowCellValue(colAuxName)
                End If
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Lists users with no company filter. Unlike the other lookups, it hands the focused row to
    ''' the help screen as SourceDataRow. It binds colrgp_SOUsername through the column's own
    ''' FieldName, with DBNull.Value as the last argument rather than "".
    ''' </summary>
    Private Function ShowSOUserGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim objBLHelp As New BLHelp
            Dim HelpScreen As New SDHelpScreen
            HelpScreen.BlnFromF2 = blnFromKey
            HelpScreen.TouchScreen = False
            HelpScreen.SetHeaderValue("User")
            HelpScreen.GridViewReference = BLRegProfilesParamsGridView
            HelpScreen.SourceDataRow = GetGridRow(False)
            HelpScreen.CallerControl = Me

            HelpScreen.AddValueBinding(colrgp_SOUsername, colrgp_SOUsername.FieldName, "Name", DBNull.Value)
            HelpScreen.Initialize(objBLHelp.GetUserHelp(ObjValue.ToString.Trim))
            HelpScreen.AutoFitColumn = True
            If HelpScreen.Show Then
                ' A confirmed pick returns True whether or not the name changed; a cancel or
                ' exception reaches the explicit Return False.
                If Not ObjValue.Equals(BLRegProfilesParamsGridView.GetFocusedRowCellValue(colrgp_SOUsername)) Then
                    ObjValue = BLRegProfilesParamsGridView.GetFocusedRowCellValue(colrgp_SOUsername)
                End If
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try
        Return False
    End Function

    Private Function ShowBranchGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            ' Branches are scoped by AccCmpSeq like batches. A missing accounting company is
            ' passed as 0.
            Dim AccCmpSeq As Integer = CInt(IIf(IsDBNull(GetGridRow(False)(colAccCmpSeq.FieldName)), 0, GetGridRow(False)(colAccCmpSeq.FieldName)))
            Dim objBLHelp As New BLHelp
            Dim HelpScreen As New SDHelpScreen
            HelpScreen.BlnFromF2 = blnFromKey
            HelpScreen.TouchScreen = False
            HelpScreen.SetHeaderValue("Branch")
            HelpScreen.GridViewReference = BLRegProfilesParamsGridView
            HelpScreen.CallerControl = Me
            ' Writes the branch name to colJDBrName and its Code to JDBrCode; these are the branch
            ' columns cleared by ClearCompanyRelated.
            HelpScreen.AddValueBinding(colJDBrName, pBLProfilesParams.JDBrNameColumn.ColumnName, "Name", "")
            HelpScreen.AddValueBinding(pBLProfilesParams.JDBrCodeColumn.ColumnName, "Code", DBNull.Value)
            HelpScreen.Initialize(objBLHelp.GetBranchHelp(ObjValue.ToString.Trim, AccCmpSeq))
            HelpScreen.AutoFitColumn = True
            If HelpScreen.Show() Then
                If Not ObjValue.Equals(BLRegProfilesParamsGridView.GetFocusedRowCellValue(colJDBrName)) Then
                    ObjValue = BLRegProfilesParamsGridView.GetFocusedRowCellValue(colJDBrName)
                End If
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Nulls the focused row's third party, warehouse, point of sale, batch and branch, codes and
    ''' names, since these all depend on the company. The user name column is left as is.
    ''' </summary>
    Private Sub ClearCompanyRelated()
        ' Each assignment calls GetGridRow(False) again, so every column is written on whatever
        ' row that call returns at that moment.
        GetGridRow(False)(colfk_aux_id.FieldName) = DBNull.Value
        GetGridRow(False)(colAuxName.FieldName) = DBNull.Value
        GetGridRow(False)(colfk_wa_code.FieldName) = DBNull.Value
        GetGridRow(False)(colwa_name.FieldName) = DBNull.Value
        GetGridRow(False)(colfk_ps_code.FieldName) = DBNull.Value
        GetGridRow(False)(colPOSName.FieldName) = DBNull.Value
        GetGridRow(False)(colfk_bat_code.FieldName) = DBNull.Value
        GetGridRow(False)(colBatchName.FieldName) = DBNull.Value
        GetGridRow(False)(colJDBrCode.FieldName) = DBNull.Value
        GetGridRow(False)(colJDBrName.FieldName) = DBNull.Value
    End Sub

    ''' <summary>
    ''' With AddRow set, the row is first linked to the current profile and marked as not the
    ''' default company. Whether or not AddRow is set, the company parameters are then loaded for
    ''' the row's company.
    ''' </summary>
    Private Sub FillDefaultParams(ByVal row As DataRow, ByVal AddRow As Boolean)
        If AddRow Then
            row(pBLProfilesParams.fk_rg_idColumn.ColumnName) = pDrRegProfile(pBlRegProfile.rg_idColumn.ColumnName)
            row(pBLProfilesParams.rgp_defaultCmpColumn.ColumnName) = False
            Dim dtParams As New BLRegProfilesParams
            ' Copies this profile's existing parameter rows into a temporary table. If any exist,
            ' the method ends here, so the app-level company defaults and the company parameter
            ' load happen only for a profile's first row.
            Call (From p In pBLProfilesParams Where p.fk_rg_id = pDrRegProfile(pBlRegProfile.rg_idColumn.ColumnName)).CopyToDataTable(dtParams, LoadOption.OverwriteChanges)
            If dtParams.Rows.Count > 0 Then
                dtParams.Dispose()
                Exit Sub
            End If
            dtParams.Dispose()
            If AddRow And Not IsNothing(AppSettings.GetSettings.CompanyParams) Then

                ' The application's company is copied in only when the row has no company yet, as
                ' judged by Util.MyUtil.IsNumberZero. A company chosen earlier is kept.
                If Util.MyUtil.IsNumberZero(row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName)) Then
                    row(pBLProfilesParams.CmpCodeColumn.ColumnName) = AppSettings.GetSettings.CompanyParams.company
                    row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName) = AppSettings.GetSettings.CompanyParams.fk_Cmp_Seq
                    ' The accounting company depends on the application: JCAccCmpSeq for "JobDor",
                    ' InvAccCmpSeq for all others. The batch and branch lookups later filter on
                    ' this value.
                    row(pBLProfilesParams.AccCmpSeqColumn.ColumnName) = IIf(pBLProfilesParams.App = "JobDor", AppSettings.GetSettings.CompanyParams.JCAccCmpSeq, AppSettings.GetSettings.CompanyParams.InvAccCmpSeq)
                End If

            End If
        End If
        ' A row without a company, whether DBNull or an empty string, gets no company parameters.
        If IsDBNull(row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName)) Then
            Exit Sub
        ElseIf row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName).ToString = "" Then
            Exit Sub
        ElseIf row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName) = AppSettings.GetSettings.CompanySeq Then
            FillCompanyParams(row, AppSettings.GetSettings.CompanyParams)
        Else
            Dim dtCompany As New BLCompanyParameters
            ' Any other company is loaded by seq, converted to Double, with
            ' MoveCursorStatus.CommercialCode. If no row comes back, nothing is filled.
            dtCompany.Fill(MoveCursorStatus.CommercialCode, CDbl(row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName)))
            If IsNothing(dtCompany) Then
                Exit Sub
            End If
            If dtCompany.Rows.Count <= 0 Then
                Exit Sub
            End If
            ' Only the first returned company row is used.
            FillCompanyParams(row, dtCompany.Rows(0))
            dtCompany.Dispose()
        End If
    End Sub
End Class
