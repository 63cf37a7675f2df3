' Supplies the lookup (help screen) handlers for the company parameters form: grid-cell lookups on
' the receipt and retail method-of-payment grids, text-box lookups for invoice type, physical
' count reason and flow steps, a database check for the ct_c_checks table, and the printer paper
' width choices. Each lookup builds a fresh SDHelpScreen, binds result fields back into the
' focused grid row or the header row, and fills it from a BLHelp query, filtered by the company
' sequence where the lookup needs one. Grid lookups hand the picked code back through the ByRef
' ObjValue and return True only when Show succeeds. The auxiliary lookups read the account number
' and aux type that the account lookups wrote into the same row, so an account must be chosen
' before its auxiliary. The paper width list is rebuilt whenever the printer type changes.
Imports SD
Imports System.Linq
Imports SD.Util.MyUtil
Imports System.Windows.Forms
Imports System.Xml.Schema
Imports System.Xml.XPath
Imports Microsoft.Win32
Imports iPushNotification

Partial Public Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IFormManagement

#Region " Auxiliary Grid Help"

    ''' <summary>
    ''' Acts on the focused row of BLRecMopGridView and has three outcomes. If the account cell is
    ''' Nothing, nothing happens. If the account is empty or its aux type is not "B", the auxiliary
    ''' code and name are cleared. Otherwise the auxiliary lookup opens for that account. Returns
    ''' True only when the help screen's Show returns True; clearing, cancelling and exceptions all
    ''' return False.
    ''' </summary>
    Private Function ShowAuxiliaryGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean

        Try

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen

            ' The empty branch leaves the row untouched. A DBNull account is not Nothing, and
            ' DBNull's ToString is empty, so a blank account takes the clearing branch instead.
            If IsNothing(BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no)) Then
            ElseIf BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no).ToString = "" OrElse BLRecMopGridView.GetFocusedRowCellValue(colch_aux_type) <> "B" Then
                ' Only accounts of aux type "B" carry an auxiliary, so stale auxiliary values are
                ' wiped to keep the row consistent with its account.
                BLRecMopGridView.SetFocusedRowCellValue(colfk_ch_account_auxb, DBNull.Value)
                BLRecMopGridView.SetFocusedRowCellValue(colauxb_name, DBNull.Value)
            Else
                With objHelpScrn
                    .BlnFromF2 = blnFromKey
                    .TouchScreen = False
                    .SetHeaderValue("Auxiliary")
                    .CallerControl = Me
                    .SourceDataRow = GetHeaderRow(False)
                    .GridViewReference = BLRecMopGridView
                    ' The first binding names the edited grid column and fills it from the
                    ' lookup's "code" field; the second fills the auxiliary name from "name".
                    .AddValueBinding(colfk_ch_account_auxb, colfk_ch_account_auxb.FieldName, "code", DBNull.Value)
                    .AddValueBinding(colauxb_name.FieldName, "name", DBNull.Value)
                    ' The filter limits results to the header's InvAccCmpSeq company and the row's
                    ' account, with single quotes doubled. For example, sequence 3 and account
                    ' 1010 give "auxb_cmp_seq = 3 And auxb_account_no = '1010'".
                    .Initialize(objBLHelp.GetAuxbHelp(ObjValue.ToString.Trim, "auxb_cmp_seq = " & GetHeaderRow(False)(pBLParam.InvAccCmpSeqColumn.ColumnName) & " And auxb_account_no = '" & BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no).ToString.Replace("'", "''") & "'"))
                    .AutoFitColumn = True
                    .SetColumnProperty("Account", False, 0)
                    If .Show() Then
                        ' After a pick, the bindings have already written the code into the grid;
                        ' ObjValue is updated from that cell so the caller sees the chosen code.
                        If Not ObjValue.Equals(BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_auxb)) Then
                            ObjValue = BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_auxb)
                        End If
                        Return True
                    End If
                End With
            End If

        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

#End Region

#Region " Retail Currency Grid Help"

    ''' <summary>
    ''' Currency lookup for the retail MOP grid, with no precondition on the row. A pick writes
    ''' code, name, sequence and decimal places into the focused row at once. The typed value is
    ''' passed trimmed, with an empty filter string.
    ''' </summary>
    Private Function ShowRetailCurrencyGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean

        Try

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen

            With objHelpScrn
                .BlnFromF2 = blnFromKey
                .TouchScreen = False
                .SetHeaderValue("Currency")
                .CallerControl = Me
                .SourceDataRow = GetHeaderRow(False)
                .GridViewReference = BLRetMopGridView
                .AddValueBinding(colRmcura_code1, colRmcura_code1.FieldName, "Code", DBNull.Value)
                .AddValueBinding(colRmcura_name1.FieldName, "Name", DBNull.Value)
                .AddValueBinding(colRmfk_cura_seq.FieldName, "Seq", DBNull.Value)
                .AddValueBinding(colRmcura_dec.FieldName, "Decimal", DBNull.Value)
                .Initialize(objBLHelp.GetCurHelp(ObjValue.ToString.Trim, ""))
                .AutoFitColumn = True

                If .Show Then
                    ' ObjValue takes the currency code from the grid cell the binding just filled,
                    ' not the sequence or name.
                    If Not ObjValue.Equals(BLRetMopGridView.GetFocusedRowCellValue(colRmcura_code1)) Then
                        ObjValue = BLRetMopGridView.GetFocusedRowCellValue(colRmcura_code1)
                    End If
                    Return True
                End If
            End With

        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

#End Region

#Region " Retail Mop Grid Help"

    ''' <summary>
    ''' MOP lookup for the retail grid, which needs the header row; without it the method returns
    ''' False and opens nothing. The list is limited to the header's company.
    ''' </summary>
    Private Function ShowRetailMopGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean

        Try

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen

            If IsNothing(GetHeaderRow(False)) Then
            Else
                Dim intCompanySequence As Integer
                ' A DBNull fk_Cmp_Seq becomes 0, so the filter reads " mod_cmp_seq = 0" rather
                ' than failing on the conversion.
                intCompanySequence = CType(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), Integer)

                With objHelpScrn
                    .BlnFromF2 = blnFromKey
                    .TouchScreen = False
                    .SetHeaderValue("MOP")
                    .CallerControl = Me
                    .SourceDataRow = GetHeaderRow(False)
                    .GridViewReference = BLRetMopGridView
                    ' Only the code is bound here, so no name or other column is written into the
                    ' row by this lookup.
                    .AddValueBinding(colRmfk_mod_code, colRmfk_mod_code.FieldName, "Code", DBNull.Value)
                    .Initialize(objBLHelp.GetMOPHelp(ObjValue.ToString.Trim, " mod_cmp_seq = " & intCompanySequence))
                    .AutoFitColumn = True

                    If .Show Then
                        If Not ObjValue.Equals(BLRetMopGridView.GetFocusedRowCellValue(colRmfk_mod_code)) Then
                            ObjValue = BLRetMopGridView.GetFocusedRowCellValue(colRmfk_mod_code)
                        End If
                        Return True
                    End If
                End With
            End If
        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

#End Region

#Region " PDC Account Help"

    ''' <summary>
    ''' PDC bank account lookup on the receipt grid. It opens only when the current grid row's
    ''' mp_type is "RCPTPDC"; any other type clears all five PDC bank columns, including the
    ''' auxiliary ones that depend on the account.
    ''' </summary>
    Private Function ShowAccountPDCBankGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean

        Try

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen

            ' With no current grid row the method does nothing and returns False.
            If IsNothing(GetGridRow(False)) Then
            Else
                'add case drill down to check title = 'R' on lookup account help
                If GetGridRow(False)(pBLRecMop.mp_typeColumn.ColumnName).ToString <> "RCPTPDC" Then
                    BLRecMopGridView.SetFocusedRowCellValue(colfk_ch_account_no_PDCBank, DBNull.Value)
                    BLRecMopGridView.SetFocusedRowCellValue(colPDCBankCh_Name, DBNull.Value)
                    BLRecMopGridView.SetFocusedRowCellValue(colPDCBankch_aux_type, DBNull.Value)
                    BLRecMopGridView.SetFocusedRowCellValue(colfk_auxb_code_PDCBank, DBNull.Value)
                    BLRecMopGridView.SetFocusedRowCellValue(colPDCBankauxb_name, DBNull.Value)
                Else
                    ' Offers only accounts with title 'R' whose aux type is empty or 'B', the two
                    ' cases ShowAuxiliaryPDCBankGridHelp distinguishes.
                    Dim varPDCFilter As String = "ch_title = 'R' And ch_aux_type in('', 'B')"
                    With objHelpScrn
                        .BlnFromF2 = blnFromKey
                        .TouchScreen = False
                        .SetHeaderValue("Account")
                        .CallerControl = Me
                        .SourceDataRow = GetHeaderRow(False)
                        .GridViewReference = BLRecMopGridView
                        .AddValueBinding(colfk_ch_account_no_PDCBank, colfk_ch_account_no_PDCBank.FieldName, "Account", DBNull.Value)
                        .AddValueBinding(colPDCBankCh_Name.FieldName, "Name", DBNull.Value)
                        ' Writes the account's aux type into the row. ShowAuxiliaryPDCBankGridHelp
                        ' reads it to decide whether an auxiliary may be chosen, so this binding
                        ' must stay in step with that check.
                        .AddValueBinding(colPDCBankch_aux_type.FieldName, "type", DBNull.Value)
                        .Initialize(objBLHelp.GetAccountHelp(ObjValue.ToString.Trim, varPDCFilter))
                        .AutoFitColumn = True

                        If .Show Then
                            ' ObjValue takes the account number the binding placed in the PDC bank
                            ' account cell.
                            If Not ObjValue.Equals(BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no_PDCBank)) Then
                                ObjValue = BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no_PDCBank)
                            End If
                            Return True
                        End If
                    End With
                End If
            End If
        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

#End Region

#Region " PDC Auxiliary Grid Help"

    ''' <summary>
    ''' Same three-way logic as ShowAuxiliaryGridHelp, applied to the PDC bank account, aux type,
    ''' auxiliary code and name columns. The auxiliary list is filtered by the header company and
    ''' the PDC bank account.
    ''' </summary>
    Private Function ShowAuxiliaryPDCBankGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean

        Try

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen

            ' A Nothing account leaves the row alone, while an empty or DBNull account, or a
            ' non-"B" type, clears the PDC auxiliary.
            If IsNothing(BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no_PDCBank)) Then
            ElseIf BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no_PDCBank).ToString = "" OrElse BLRecMopGridView.GetFocusedRowCellValue(colPDCBankch_aux_type) <> "B" Then
                BLRecMopGridView.SetFocusedRowCellValue(colfk_auxb_code_PDCBank, DBNull.Value)
                BLRecMopGridView.SetFocusedRowCellValue(colPDCBankauxb_name, DBNull.Value)
            Else
                With objHelpScrn
                    .BlnFromF2 = blnFromKey
                    .TouchScreen = False
                    .SetHeaderValue("Auxiliary")
                    .CallerControl = Me
                    .SourceDataRow = GetHeaderRow(False)
                    .GridViewReference = BLRecMopGridView
                    .AddValueBinding(colfk_auxb_code_PDCBank, colfk_auxb_code_PDCBank.FieldName, "code", DBNull.Value)
                    .AddValueBinding(colPDCBankauxb_name.FieldName, "name", DBNull.Value)
                    ' Quotes in the account number are doubled for the SQL literal, as in the
                    ' non-PDC auxiliary filter.
                    .Initialize(objBLHelp.GetAuxbHelp(ObjValue.ToString.Trim, "auxb_cmp_seq = " & GetHeaderRow(False)(pBLParam.InvAccCmpSeqColumn.ColumnName) & " And auxb_account_no = '" & BLRecMopGridView.GetFocusedRowCellValue(colfk_ch_account_no_PDCBank).ToString.Replace("'", "''") & "'"))
                    .AutoFitColumn = True
                    .SetColumnProperty("Account", False, 0)
                    If .Show() Then
                        If Not ObjValue.Equals(BLRecMopGridView.GetFocusedRowCellValue(colfk_auxb_code_PDCBank)) Then
                            ObjValue = BLRecMopGridView.GetFocusedRowCellValue(colfk_auxb_code_PDCBank)
                        End If
                        Return True
                    End If
                End With
            End If

        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

#End Region
    ''' <summary>
    ''' Reports whether a user table dbo.ct_c_checks exists in the connected database. It assigns a
    ''' new DataManip built from AppSettings to the form's shared pDataManip before querying. Any
    ''' exception is routed to CatchException and yields False.
    ''' </summary>
    Public Function CheckCtcCChecks() As Boolean
        Try
            pDataManip = New DataManip(AppSettings.GetSettings)

            Dim objParam As DataParam = pDataManip.CreateParameterManip()

            ' The subquery yields 1 only for an object with that id that is a table. IsNull turns
            ' the no-row case into 0, so the result table always has one row.
            Dim dt As DataTable = pDataManip.CreateDisconnectedDataTable("Select IsNull((select top 1 1 from dbo.sysobjects where id = object_id(N'[dbo].[ct_c_checks]') and OBJECTPROPERTY(id, N'IsTable') = 1), 0) As Checks", CommandType.Text, objParam.GetParameterColection)


            ' True only when that single value is 1.
            Return dt(0)(0) = 1

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

#Region "Invoice Type Lookup"

    ''' <summary>
    ''' F2 opens the invoice type lookup with blnFromKey True.
    ''' </summary>
    Private Sub Invt_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Invt_nameTextEdit.KeyDown
        If IsF2KeyDown(e) Then ShowInvoiceTypeHelp(True)
    End Sub

    ''' <summary>
    ''' Leaving the field runs the same lookup with blnFromKey False. The result is not used and
    ''' e.Cancel is never set, so focus is not held by this handler.
    ''' </summary>
    Private Sub Invt_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Invt_nameTextEdit.Validating
        ShowInvoiceTypeHelp(False)
    End Sub

    ''' <summary>
    ''' Invoice type lookup against the header row. A read-only field returns True at once, so no
    ''' lookup opens on a locked field. A pick writes the name into the text box and invt_name, and
    ''' the ID into invt_id. A pick returns True; a cancel or exception ends the function with its
    ''' default value, False.
    ''' </summary>
    Private Function ShowInvoiceTypeHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Invt_nameTextEdit.Properties.ReadOnly Then
                Return True
            End If

            Dim intCompanySequence As Integer
            ' Company sequence falls back to 0 when the header value is DBNull, and is passed to
            ' GetInvoiceTypeHelp as a number.
            intCompanySequence = CType(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), Integer)

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen()


            With objHelpScrn
                .BlnFromF2 = blnFromKey
                .TouchScreen = False
                .OnlyForDisplay = Invt_nameTextEdit.Properties.ReadOnly
                .SetHeaderValue("InvoiceType")
                .SourceDataRow = GetHeaderRow(False)
                .CallerControl = Me
                .AddValueBinding(Invt_nameTextEdit, pBLParam.invt_nameColumn.ColumnName, "Name", "")
                .AddValueBinding(pBLParam.invt_idColumn.ColumnName, "ID", DBNull.Value)
                .Initialize(objBLHelp.GetInvoiceTypeHelp(Invt_nameTextEdit.Text.Trim, intCompanySequence))
                .AutoFitColumn = True


                If .Show Then
                    Return True
                End If
            End With
        Catch ex As Exception
            CatchException(ex)
        End Try
    End Function

#End Region

#Region "PhysicalCountTypeReason Lookup"

    ''' <summary>
    ''' F2 opens the physical count reason lookup.
    ''' </summary>
    Private Sub PhyC_reasonTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PhyC_reasonTextEdit.KeyDown
        If IsF2KeyDown(e) Then ShowPhysCountReasonHelp(True)
    End Sub

    ''' <summary>
    ''' Runs the reason lookup on leaving the field, without cancelling validation.
    ''' </summary>
    Private Sub PhyC_reasonTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PhyC_reasonTextEdit.Validating
        ShowPhysCountReasonHelp(False)
    End Sub

    ''' <summary>
    ''' Same pattern as the invoice type lookup: read-only returns True, and a pick writes the
    ''' reason name into re_name and its Sequence into re_id for the header's company. GetReasonHelp
    ''' gets an empty string as its third argument.
    ''' </summary>
    Private Function ShowPhysCountReasonHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If PhyC_reasonTextEdit.Properties.ReadOnly Then
                Return True
            End If

            Dim intCompanySequence As Integer
            intCompanySequence = CType(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), Integer)

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen()

            With objHelpScrn
                .BlnFromF2 = blnFromKey
                .TouchScreen = False
                .OnlyForDisplay = PhyC_reasonTextEdit.Properties.ReadOnly
                .SetHeaderValue("physicalCountReason")
                .SourceDataRow = GetHeaderRow(False)
                .CallerControl = Me
                .AddValueBinding(PhyC_reasonTextEdit, pBLParam.re_nameColumn.ColumnName, "Name", "")
                .AddValueBinding(pBLParam.re_idColumn.ColumnName, "Sequence", DBNull.Value)
                .Initialize(objBLHelp.GetReasonHelp(PhyC_reasonTextEdit.Text.Trim, intCompanySequence, ""))
                .AutoFitColumn = True


                If .Show Then
                    Return True
                End If
            End With
        Catch ex As Exception
            CatchException(ex)
        End Try
    End Function

#End Region
    ''' <summary>
    ''' Builds the list of paper widths (Code in inches, Name as its label) for a printer type. For
    ''' example, "CPCL" gives 2.95, 3.15 and 4.1, and "ExPCL" gives only 3. An unmatched type gives
    ''' an empty table. As a side effect it binds cboPrinterPaperWidth to the table, shows only Name
    ''' and hides the header.
    ''' </summary>
    Private Function getPaperWidthTable(ByVal printerType As String) As DataTable


        Dim flowStepTable As New DataTable
        flowStepTable.Columns.Add("Code", Type.GetType("System.Decimal"))
        flowStepTable.Columns.Add("Name", Type.GetType("System.String"))

        ' "Other" and "EscPos" share the same two widths, 2.9 and 8.5.
        If printerType = "Other" Then
            flowStepTable.Rows.Add(2.9, "2.9 inch")
            flowStepTable.Rows.Add(8.5, "8.5 inch")
        End If
        If printerType = "CPCL" Then
            flowStepTable.Rows.Add(2.95, "2.95 inch")
            flowStepTable.Rows.Add(3.15, "3.15 inch")
            flowStepTable.Rows.Add(4.1, "4.1 inch")
        End If
        If printerType = "ExPCL" Then
            flowStepTable.Rows.Add(3, "3 inch")
        End If
        If printerType = "EscPos" Then
            flowStepTable.Rows.Add(2.9, "2.9 inch")
            flowStepTable.Rows.Add(8.5, "8.5 inch")
        End If

        cboPrinterPaperWidth.Properties.DataSource = flowStepTable.DefaultView
        cboPrinterPaperWidth.Properties.ValueMember = "Code"
        cboPrinterPaperWidth.Properties.DisplayMember = "Name"
        cboPrinterPaperWidth.Properties.Columns.Item("Code").Visible = False
        cboPrinterPaperWidth.Properties.ShowHeader = False

        Return flowStepTable

    End Function
    ''' <summary>
    ''' Rebuilds the paper width choices when the printer type changes. A Nothing or empty type
    ''' exits early and leaves the previous list in place.
    ''' </summary>
    Private Sub cboPrinterType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrinterType.EditValueChanged
        If IsNothing(cboPrinterType.EditValue) OrElse cboPrinterType.EditValue.ToString = "" Then
            Exit Sub
        End If
        ' getPaperWidthTable already binds the combo; this assigns the data source again with the
        ' same table's view.
        cboPrinterPaperWidth.Properties.DataSource = getPaperWidthTable(cboPrinterType.EditValue).DefaultView
    End Sub

#Region "Customer Flow Step Lookup"

    ''' <summary>
    ''' F2 opens the customer flow step lookup.
    ''' </summary>
    Private Sub SoCustFLStepDescTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SoCustFLStepDescTextEdit.KeyDown
        If IsF2KeyDown(e) Then ShowCustFlowStepHelp(True)
    End Sub

    ''' <summary>
    ''' Runs the customer flow step lookup on leaving the field; the result is ignored.
    ''' </summary>
    Private Sub SoCustFLStepDescTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SoCustFLStepDescTextEdit.Validating
        ShowCustFlowStepHelp(False)
    End Sub


    ''' <summary>
    ''' Customer flow step lookup for the header's company. A read-only field returns True with no
    ''' lookup. A pick writes the description into soCustFLStepDesc and the step's Sequence into
    ''' par_SoCust_fl_step_seq, returning True; otherwise the result is False.
    ''' </summary>
    Private Function ShowCustFlowStepHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If SoCustFLStepDescTextEdit.Properties.ReadOnly Then
                Return True
            End If

            Dim intCompanySequence As Integer
            ' DBNull company sequence becomes 0 before it is passed to GetFlowStepHelp.
            intCompanySequence = CType(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), Integer)

            Dim objBLHelp As New BLHelp
            Dim objHelpScrn As New SDHelpScreen()

            With objHelpScrn
                .BlnFromF2 = blnFromKey
                .TouchScreen = False
                .OnlyForDisplay = SoCustFLStepDescTextEdit.Properties.ReadOnly
                .SetHeaderValue("Customer Flow Step")
                .SourceDataRow = GetHeaderRow(False)
                .CallerControl = Me
                .AddValueBinding(SoCustFLStepDescTextEdit, pBLParam.soCustFLStepDescColumn.ColumnName, "Name", "")
                .AddValueBinding(pBLParam.par_SoCust_fl_step_seqColumn.ColumnName, "Sequence", DBNull.Value)
                .Initialize(objBLHelp.GetFlowStepHelp(SoCustFLStepDescTextEdit.Text.Trim, intCompanySequence))
                .AutoFitColumn = True


                If .Show Then
                    Return True
                End If
            End With
        Catch ex As Exception
            CatchException(ex)
        End Try
    End Function

#End Region

#Region "Salesman Flow Step Lookup"

    ''' <summary>
    ''' F2 opens the salesman flow step lookup with blnFromKey True.
    ''' </summary>
    Private Sub SoSlsFLStepDescTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SoSlsFLStepDescTextEdit.KeyDown
        If IsF2KeyDown(e) Then ShowSlsFlowStepHelp(True)
    End Sub

    ''' <summary>
    ''' Leaving the salesman flow step field runs the same lookup with blnFromKey False, and its
    ''' result is not used.
    ''' </summary>
    Private Sub SoSlsFLStepDescTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SoSlsFLStepDescTextEdit.Validating
        ShowSlsFlowStepHelp(False)
    End Sub

#End Region

End Class
