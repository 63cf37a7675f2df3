' Provides lookup (help screen) support for the return, replacement and delivery fields of the
' company parameters form: invoice types, the invoice return reason, the salesman and RSR flow
' steps, the truck plate and the cash invoice price list. Each field's KeyDown handler opens its
' lookup with blnFromKey True when F2 is pressed, and its Validating handler runs the same lookup
' with False when focus leaves the field. Every Show…Help function follows one pattern: it skips
' read-only fields, reads the company from the header row, configures an SD.SDHelpScreen with
' bindings from result columns to header-row columns, loads BLHelp data filtered by the trimmed
' field text and the company, and shows it. The header row from GetHeaderRow(False) is both the
' source of the company and the SourceDataRow that the bindings target.
#Region " Imports "

Imports SD.LanguageHelper.en
Imports SD.Util
Imports SD.SDHelpScreen
Imports SD.ControlArrays
Imports WirelessAdministrator.BLL

#End Region

Partial Public Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

#Region " Find Record "
#Region "Salesman Flow Step"

    ''' <summary>
    ''' Returns True when the field is read-only or when Show returns True; otherwise execution
    ''' falls off the end and VB returns the Boolean default, False, which is also the result after
    ''' a caught exception.
    ''' </summary>
    Private Function ShowSlsFlowStepHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            ' A read-only field counts as successful, so no lookup is built and no header value
            ' can be overwritten.
            If Me.SoSlsFLStepDescTextEdit.Properties.ReadOnly Then Return True
            ' A DBNull company becomes 0, otherwise the stored value is converted, e.g. fk_Cmp_Seq
            ' = 5 gives iCompany = 5. IIf evaluates both branches, so GetHeaderRow(False) and the
            ' item read run twice regardless.
            Dim iCompany As Integer = CInt(IIf(IsDBNull(Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)))
            Dim objBLHelp As New BLHelp
            Dim ObjHelpScreen As New SD.SDHelpScreen
            ObjHelpScreen.BlnFromF2 = blnFromKey
            ObjHelpScreen.TouchScreen = False
            ObjHelpScreen.OnlyForDisplay = Me.SoSlsFLStepDescTextEdit.Properties.ReadOnly
            ObjHelpScreen.SetHeaderValue("Salesman Flow Step")
            ObjHelpScreen.SourceDataRow = Me.GetHeaderRow(False)
            ObjHelpScreen.CallerControl = Me
            ' The picked record's Name fills both the text edit and the soSlsFLStepDesc column,
            ' with an empty-string default.
            ObjHelpScreen.AddValueBinding(Me.SoSlsFLStepDescTextEdit, Me.pBLParam.soSlsFLStepDescColumn.ColumnName, "Name", "")
            ' This overload has no control, so the record's Sequence is written only into the
            ' header row's flow step sequence column, with DBNull as its default.
            ObjHelpScreen.AddValueBinding(Me.pBLParam.par_SoSls_fl_step_seqColumn.ColumnName, "Sequence", DBNull.Value)
            ' The trimmed text is the search value, so "  Visit " is passed as "Visit"; the
            ' company limits the rows to the current company.
            ObjHelpScreen.Initialize(objBLHelp.GetFlowStepHelp(Me.SoSlsFLStepDescTextEdit.Text.Trim, iCompany))
            ObjHelpScreen.AutoFitColumn = True
            If ObjHelpScreen.Show Then
                Return True
            End If
        Catch ex As Exception
            ' Any exception is handed to CatchException and not rethrown, so callers just see
            ' False.
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

#End Region

#Region "Salesman Invoice Type"
    ''' <summary>
    ''' F2 passes True so the help screen knows it was opened explicitly rather than from
    ''' validation.
    ''' </summary>
    Private Sub SalesReturn_invt_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SalesReturn_invt_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowSalesReturnInvoiceTypeHelp(True)
    End Sub

    ''' <summary>
    ''' The result is ignored and e.Cancel is never set here, so this handler itself never keeps
    ''' focus in the field.
    ''' </summary>
    Private Sub SalesReturn_invt_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SalesReturn_invt_nameTextEdit.Validating
        ShowSalesReturnInvoiceTypeHelp(False)
    End Sub

    ''' <summary>
    ''' Same pattern as the salesman flow step lookup, writing into the sales return invoice type
    ''' columns.
    ''' </summary>
    Private Function ShowSalesReturnInvoiceTypeHelp(ByVal blnFromKey As Boolean) As Boolean
        Try

            If Me.SalesReturn_invt_nameTextEdit.Properties.ReadOnly Then Return True
            Dim iCompany As Integer = CInt(IIf(IsDBNull(Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)))
            Dim objBLHelp As New BLHelp
            Dim ObjHelpScreen As New SD.SDHelpScreen
            ObjHelpScreen.BlnFromF2 = blnFromKey
            ObjHelpScreen.TouchScreen = False
            ObjHelpScreen.OnlyForDisplay = Me.SalesReturn_invt_nameTextEdit.Properties.ReadOnly
            ObjHelpScreen.SetHeaderValue("InvoiceType")
            ObjHelpScreen.SourceDataRow = Me.GetHeaderRow(False)
            ObjHelpScreen.CallerControl = Me
            ObjHelpScreen.AddValueBinding(Me.SalesReturn_invt_nameTextEdit, Me.pBLParam.salesReturn_invt_nameColumn.ColumnName, "Name", "")
            ' The record's ID goes into the hidden foreign key column; only the name is visible in
            ' the text edit.
            ObjHelpScreen.AddValueBinding(Me.pBLParam.fk_salesReturn_invt_idColumn.ColumnName, "ID", DBNull.Value)
            ObjHelpScreen.Initialize(objBLHelp.GetInvoiceTypeHelp(Me.SalesReturn_invt_nameTextEdit.Text.Trim, iCompany))
            ObjHelpScreen.AutoFitColumn = True
            If ObjHelpScreen.Show Then
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub SalesReplace_invt_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SalesReplace_invt_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowSalesReplaceInvoiceTypeHelp(True)
    End Sub

    Private Sub SalesReplace_invt_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SalesReplace_invt_nameTextEdit.Validating
        ShowSalesReplaceInvoiceTypeHelp(False)
    End Sub

    ''' <summary>
    ''' Uses the same GetInvoiceTypeHelp source as the sales return lookup but binds to the
    ''' salesReplace columns, so the two settings are chosen independently.
    ''' </summary>
    Private Function ShowSalesReplaceInvoiceTypeHelp(ByVal blnFromKey As Boolean) As Boolean
        Try

            If Me.SalesReplace_invt_nameTextEdit.Properties.ReadOnly Then Return True
            Dim iCompany As Integer = CInt(IIf(IsDBNull(Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)))
            Dim objBLHelp As New BLHelp
            Dim ObjHelpScreen As New SD.SDHelpScreen
            ObjHelpScreen.BlnFromF2 = blnFromKey
            ObjHelpScreen.TouchScreen = False
            ObjHelpScreen.OnlyForDisplay = Me.SalesReplace_invt_nameTextEdit.Properties.ReadOnly
            ObjHelpScreen.SetHeaderValue("InvoiceType")
            ObjHelpScreen.SourceDataRow = Me.GetHeaderRow(False)
            ObjHelpScreen.CallerControl = Me
            ObjHelpScreen.AddValueBinding(Me.SalesReplace_invt_nameTextEdit, Me.pBLParam.salesReplace_invt_nameColumn.ColumnName, "Name", "")
            ' The selected invoice type ID is stored in fk_salesReplace_invt_id, DBNull by
            ' default.
            ObjHelpScreen.AddValueBinding(Me.pBLParam.fk_salesReplace_invt_idColumn.ColumnName, "ID", DBNull.Value)
            ObjHelpScreen.Initialize(objBLHelp.GetInvoiceTypeHelp(Me.SalesReplace_invt_nameTextEdit.Text.Trim, iCompany))
            ObjHelpScreen.AutoFitColumn = True
            If ObjHelpScreen.Show Then
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function
#End Region

#Region "Invoice Return Reason"

    Private Sub InvRet_re_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles InvRet_re_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowInvoiceReturnReasonHelp(True)
    End Sub


    Private Sub InvRet_re_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles InvRet_re_nameTextEdit.Validating
        ShowInvoiceReturnReasonHelp(False)
    End Sub

    ''' <summary>
    ''' Looks up the reason used for invoice returns, binding its name and key into the invRet
    ''' columns.
    ''' </summary>
    Private Function ShowInvoiceReturnReasonHelp(ByVal blnFromKey As Boolean) As Boolean
        Try

            If Me.InvRet_re_nameTextEdit.Properties.ReadOnly Then Return True
            Dim iCompany As Integer = CInt(IIf(IsDBNull(Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)))
            Dim objBLHelp As New BLHelp
            Dim ObjHelpScreen As New SD.SDHelpScreen
            ObjHelpScreen.BlnFromF2 = blnFromKey
            ObjHelpScreen.TouchScreen = False
            ObjHelpScreen.OnlyForDisplay = Me.InvRet_re_nameTextEdit.Properties.ReadOnly
            ObjHelpScreen.SetHeaderValue("Reason")
            ObjHelpScreen.SourceDataRow = Me.GetHeaderRow(False)
            ObjHelpScreen.CallerControl = Me
            ObjHelpScreen.AddValueBinding(Me.InvRet_re_nameTextEdit, Me.pBLParam.invRet_re_nameColumn.ColumnName, "Name", "")
            ' The reason's Sequence field, not an ID field, is what populates fk_invRet_re_id.
            ObjHelpScreen.AddValueBinding(Me.pBLParam.fk_invRet_re_idColumn.ColumnName, "Sequence", DBNull.Value)
            ' The fixed filter " re_type = 'Inv' " is passed alongside the text and company,
            ' narrowing the reasons to that type.
            ObjHelpScreen.Initialize(objBLHelp.GetReasonHelp(Me.InvRet_re_nameTextEdit.Text.Trim, iCompany, " re_type = 'Inv' "))
            ObjHelpScreen.AutoFitColumn = True
            If ObjHelpScreen.Show Then
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

#End Region

#Region "RSR Flow Step"

    Private Sub RSRGenFlStepDescTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RSRGenFlStepDescTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowFlowStepRSRGenHelp(True)
    End Sub


    Private Sub RSRGenFlStepDescTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RSRGenFlStepDescTextEdit.Validating
        ShowFlowStepRSRGenHelp(False)
    End Sub

    ''' <summary>
    ''' Same pattern for the RSR generation flow step, using GetFlowStepRSRGenHelp as its data
    ''' source.
    ''' </summary>
    Private Function ShowFlowStepRSRGenHelp(ByVal blnFromKey As Boolean) As Boolean
        Try

            If Me.RSRGenFlStepDescTextEdit.Properties.ReadOnly Then Return True
            Dim iCompany As Integer = CInt(IIf(IsDBNull(Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)))
            Dim objBLHelp As New BLHelp
            Dim ObjHelpScreen As New SD.SDHelpScreen
            ObjHelpScreen.BlnFromF2 = blnFromKey
            ObjHelpScreen.TouchScreen = False
            ObjHelpScreen.OnlyForDisplay = Me.RSRGenFlStepDescTextEdit.Properties.ReadOnly
            ' Unlike the invoice type and reason lookups, this one sets
            ' ShowHelpScreenWithOneRecord to True.
            ObjHelpScreen.ShowHelpScreenWithOneRecord = True
            ObjHelpScreen.SetHeaderValue("RSR Flow Step")
            ObjHelpScreen.SourceDataRow = Me.GetHeaderRow(False)
            ObjHelpScreen.CallerControl = Me
            ObjHelpScreen.AddValueBinding(Me.RSRGenFlStepDescTextEdit, Me.pBLParam.RSRGenFlStepDescColumn.ColumnName, "Name", "")
            ' The step's Sequence is stored in fk_RSRGen_step_seq while its Name fills the text
            ' edit.
            ObjHelpScreen.AddValueBinding(Me.pBLParam.fk_RSRGen_step_seqColumn.ColumnName, "Sequence", DBNull.Value)
            ObjHelpScreen.Initialize(objBLHelp.GetFlowStepRSRGenHelp(Me.RSRGenFlStepDescTextEdit.Text.Trim, iCompany))
            ObjHelpScreen.AutoFitColumn = True
            If ObjHelpScreen.Show Then
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

#End Region

#Region "Truck"
    Private Sub Fk_WhsDelRet_plateTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fk_WhsDelRet_plateTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowTrucksHelp(True)
    End Sub


    Private Sub Fk_WhsDelRet_plateTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Fk_WhsDelRet_plateTextEdit.Validating
        ShowTrucksHelp(False)
    End Sub

    ''' <summary>
    ''' Selects the truck plate for warehouse delivery returns; the plate itself is the stored key.
    ''' </summary>
    Private Function ShowTrucksHelp(ByVal blnFromKey As Boolean) As Boolean
        Try

            If Me.Fk_WhsDelRet_plateTextEdit.Properties.ReadOnly Then Return True
            Dim iCompany As Integer = CInt(IIf(IsDBNull(Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)))
            Dim objBLHelp As New BLHelp
            Dim ObjHelpScreen As New SD.SDHelpScreen
            ObjHelpScreen.BlnFromF2 = blnFromKey
            ObjHelpScreen.TouchScreen = False
            ObjHelpScreen.OnlyForDisplay = Me.Fk_WhsDelRet_plateTextEdit.Properties.ReadOnly
            ObjHelpScreen.ShowHelpScreenWithOneRecord = True
            ObjHelpScreen.SetHeaderValue("Truck")
            ObjHelpScreen.SourceDataRow = Me.GetHeaderRow(False)
            ObjHelpScreen.CallerControl = Me
            ' Only one binding exists, so the Plate value fills both the text edit and
            ' fk_WhsDelRet_plate with DBNull as its default, and no separate ID column is written.
            ObjHelpScreen.AddValueBinding(Me.Fk_WhsDelRet_plateTextEdit, Me.pBLParam.fk_WhsDelRet_plateColumn.ColumnName, "Plate", DBNull.Value)
            ' The second argument is passed as an empty string, so only the typed plate and the
            ' company drive the query.
            ObjHelpScreen.Initialize(objBLHelp.GetTrucksHelp(Me.Fk_WhsDelRet_plateTextEdit.Text.Trim, "", iCompany))
            ObjHelpScreen.AutoFitColumn = True
            If ObjHelpScreen.Show Then
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

#End Region

#Region "Price List"
    Private Sub fk_cashINV_pc_codeTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fk_cashINV_pc_codeTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowPriceListCodeHelp(True)

    End Sub

    Private Sub fk_cashINV_pc_codeTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles fk_cashINV_pc_codeTextEdit.Validating
        ShowPriceListCodeHelp(False)
    End Sub

    ''' <summary>
    ''' Picks the price list for cash invoices and copies its code, name and TTC value into the
    ''' header row.
    ''' </summary>
    Private Function ShowPriceListCodeHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            ' As in the other lookups, a read-only code field returns True before the company is
            ' read.
            If Me.fk_cashINV_pc_codeTextEdit.Properties.ReadOnly Then Return True

            Dim iCompany As Integer = CInt(IIf(IsDBNull(Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, Me.GetHeaderRow(False).Item(Me.pBLParam.fk_Cmp_SeqColumn.ColumnName)))

            Dim objBLHelp As New BLHelp
            Dim ObjHelpScreen As New SD.SDHelpScreen
            ObjHelpScreen.BlnFromF2 = blnFromKey
            ObjHelpScreen.TouchScreen = False
            ObjHelpScreen.OnlyForDisplay = Me.fk_cashINV_pc_codeTextEdit.Properties.ReadOnly
            ObjHelpScreen.ShowHelpScreenWithOneRecord = True
            ObjHelpScreen.SetHeaderValue("Price List")
            ObjHelpScreen.SourceDataRow = Me.GetHeaderRow(False)
            ObjHelpScreen.CallerControl = Me

            ' The Code field fills both the text edit and fk_cashINV_pc_code, DBNull by default.
            ObjHelpScreen.AddValueBinding(Me.fk_cashINV_pc_codeTextEdit, Me.pBLParam.fk_cashINV_pc_codeColumn.ColumnName, "Code", DBNull.Value)
            ' The name and TTC values are copied into header columns with no control of their own,
            ' so they follow whichever code is picked.
            ObjHelpScreen.AddValueBinding(Me.pBLParam.cashInv_pc_nameColumn.ColumnName, "Name", "")
            ' TTC falls back to 0 rather than DBNull, unlike the key columns.
            ObjHelpScreen.AddValueBinding(Me.pBLParam.cashInv_pc_ttcColumn.ColumnName, "TTC", 0)
            ' The company filter is built as text, so iCompany = 5 produces " pc_cmp_seq = 5", and
            ' a DBNull company produces " pc_cmp_seq = 0".
            ObjHelpScreen.Initialize(objBLHelp.GetPriceListCodeHelp(Me.fk_cashINV_pc_codeTextEdit.Text.Trim, " pc_cmp_seq = " & iCompany))
            ObjHelpScreen.AutoFitColumn = True
            If ObjHelpScreen.Show Then
                Return True
            End If

        Catch ex As Exception
            ' Errors are reported through CatchException and the function returns False.
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

#End Region

#End Region


End Class
