' Loads user-defined field lists from stored procedures into two dual-list controls, and handles
' F2 and Validating on the header edit boxes by opening lookup help screens. Each lookup builds an
' SD.SDHelpScreen over the header row from GetHeaderRow(False), registers which result columns go
' into which header columns, and seeds the search with the trimmed edit text. Most lookups also
' filter by the company sequence read from fk_Cmp_Seq, and the batch lookup reads InvAccCmpSeq;
' the company lookup is what fills both, so until a company is picked those lookups run with 0.
' Both MOP lookups call GetHeaderRow(True) once the help has finished.
Imports System.ComponentModel
Imports DevExpress.XtraLayout.Utils

Partial Public Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm


#Region " DualList "

    ''' <summary>
    ''' Builds a list-box item collection of field descriptions for the current company, using a
    ''' dictionary keyed on the FieldsValues column only to pair each value with its description.
    ''' </summary>
    Private Function GetItemaUdf() As DevExpress.XtraEditors.Controls.ListBoxItemCollection
        Dim lsbx As DevExpress.XtraEditors.Controls.ListBoxItemCollection
        Dim qryDt As DataTable = Nothing
        Dim dataDict As Dictionary(Of String, String)
        Dim dtRow As DataRow
        Dim sdDataManip As SD.DataManip = New SD.DataManip(Me.MainSettings)

        lsbx = New DevExpress.XtraEditors.Controls.ListBoxItemCollection
        dataDict = New Dictionary(Of String, String)
        Dim sdDataParam As SD.DataParam
        Try

            sdDataParam = sdDataManip.CreateParameterManip
            sdDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, Me.MainSettings.CompanySeq)
            ' The procedure name gets the OwnerSP prefix from the data manipulator, and the single
            ' parameter is the company sequence taken from MainSettings.
            qryDt = sdDataManip.CreateDisconnectedDataTable(sdDataManip.OwnerSP & "spwm_GetItemaUdf", CommandType.StoredProcedure, sdDataParam.GetParameterColection)
            For Each dtRow In qryDt.Rows
                ' Dictionary.Add throws on a repeated FieldsValues, which jumps to the Catch, so
                ' rows after the first duplicate are neither added to the dictionary nor listed.
                dataDict.Add(dtRow("FieldsValues"), dtRow("FieldsDesc"))
                ' The list shows the description, not the value; the value is only the dictionary
                ' key.
                lsbx.Add(dataDict.Item(dtRow("FieldsValues")))
            Next
        Catch ex As Exception
            ' Errors are reported and swallowed, so the caller gets whatever items were added
            ' before the failure, possibly an empty collection.
            SD.Util.MyUtil.CatchException(ex)
            qryDt = Nothing
        End Try
        Return lsbx
    End Function

    ''' <summary>
    ''' Returns a value-to-description map for the current company's user-defined fields, with each
    ''' key lowercased.
    ''' </summary>
    Private Function GetItemaUdfDict() As Dictionary(Of String, String)
        Dim qryDt As DataTable = Nothing
        Dim dataDict As Dictionary(Of String, String)
        Dim dtRow As DataRow
        Dim sdDataManip As SD.DataManip = New SD.DataManip(Me.MainSettings)
        dataDict = New Dictionary(Of String, String)
        Dim sdDataParam As SD.DataParam
        Try
            sdDataParam = sdDataManip.CreateParameterManip
            sdDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, Me.MainSettings.CompanySeq)
            qryDt = sdDataManip.CreateDisconnectedDataTable(sdDataManip.OwnerSP & "spwm_GetItemaUdf", CommandType.StoredProcedure, sdDataParam.GetParameterColection)
            For Each dtRow In qryDt.Rows
                ' Lowercasing means values differing only in case collide; for example "Color" and
                ' "COLOR" both become "color", the second Add throws, and the partly filled map is
                ' returned.
                dataDict.Add(dtRow("FieldsValues").ToString.ToLower, dtRow("FieldsDesc"))
            Next
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            qryDt = Nothing
        End Try

        Return dataDict
    End Function

    ''' <summary>
    ''' Same shape of map as GetItemaUdfDict but from spwm_GetItemaSdUdf, which is called with an
    ''' empty parameter collection, so the result does not depend on the company.
    ''' </summary>
    Private Function GetItemaSdUdfDict() As Dictionary(Of String, String)
        Dim qryDt As DataTable = Nothing
        Dim dataDict As Dictionary(Of String, String)
        Dim dtRow As DataRow
        Dim sdDataManip As SD.DataManip = New SD.DataManip(Me.MainSettings)
        dataDict = New Dictionary(Of String, String)
        Dim sdDataParam As SD.DataParam
        Try
            sdDataParam = sdDataManip.CreateParameterManip
            qryDt = sdDataManip.CreateDisconnectedDataTable(sdDataManip.OwnerSP & "spwm_GetItemaSdUdf", CommandType.StoredProcedure, sdDataParam.GetParameterColection)
            For Each dtRow In qryDt.Rows
                ' Keys keep the case returned by the procedure, unlike GetItemaUdfDict.
                dataDict.Add(dtRow("FieldsValues"), dtRow("FieldsDesc"))
            Next
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            qryDt = Nothing
        End Try

        Return dataDict
    End Function

    ''' <summary>
    ''' DualList1 gets the company-specific, lowercased map and DualList2 the company-independent
    ''' one; both are passed True as the second argument.
    ''' </summary>
    Private Sub FillDualLists()
        DualList1.Intialize(GetItemaUdfDict(), True)
        DualList2.Intialize(GetItemaSdUdfDict(), True)
    End Sub

#End Region


#Region " Company "

    ''' <summary>
    ''' Returns True when the field is read-only or the help's Show returns True; otherwise,
    ''' including after an exception, the function falls through and returns False.
    ''' </summary>
    Private Function ShowCompanyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If CompanyTextEdit.Properties.ReadOnly Then
                Return True
            End If

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen

            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = CompanyTextEdit.Properties.ReadOnly
            hlp.SetHeaderValue("Company")
            ' The help writes its bound values into this header row, and the warehouse, batch, POS
            ' and MOP lookups later read the company columns back from the same row.
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            hlp.AddValueBinding(CompanyTextEdit, pBLParam.companyColumn.ColumnName, "Code", "")
            ' Besides the visible code, the chosen company's Seq goes to fk_Cmp_Seq and its
            ' AccCmpSeq to InvAccCmpSeq, defaulting to DBNull.
            hlp.AddValueBinding(pBLParam.fk_Cmp_SeqColumn.ColumnName, "Seq", DBNull.Value)
            hlp.AddValueBinding(pBLParam.InvAccCmpSeqColumn.ColumnName, "AccCmpSeq", DBNull.Value)

            ' The extra condition keeps only companies with no row in swm_c_param whose fk_cmp_seq
            ' matches their cmp_seq.
            hlp.Initialize(bl.GetCompanyHelp(CompanyTextEdit.Text.Trim, " not exists (select top 1 1 from swm_c_param where fk_cmp_seq = cmp_seq)", ""))
            hlp.AutoFitColumn = True
            hlp.SetColumnProperty("AccCmpSeq", False, 0)
            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub CompanyTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CompanyTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowCompanyHelp(True)
        End If
    End Sub

    ''' <summary>
    ''' Runs on every focus leave with blnFromKey False and never sets e.Cancel, so leaving the
    ''' field is not blocked by the result.
    ''' </summary>
    Private Sub CompanyTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CompanyTextEdit.Validating
        ShowCompanyHelp(False)
    End Sub

#End Region

#Region " Warehouse "

    ''' <summary>
    ''' Looks up a default warehouse for the selected company and stores its name and code in the
    ''' header row.
    ''' </summary>
    Private Function ShowWarehouseHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Wa_nameTextEdit.Properties.ReadOnly Then
                Return True
            End If
            ' A DBNull company becomes 0, so before a company is chosen the warehouse query runs
            ' for company 0; a stored value of 12 gives 12.
            Dim intCmp As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)))

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen

            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = Wa_nameTextEdit.Properties.ReadOnly
            hlp.SetHeaderValue("Warehouse")
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            hlp.AddValueBinding(Wa_nameTextEdit, pBLParam.wa_nameColumn.ColumnName, "Name", "")
            ' The warehouse code is bound with a DBNull default while the name defaults to an
            ' empty string.
            hlp.AddValueBinding(pBLParam.fk_df_wa_codeColumn.ColumnName, "Code", DBNull.Value)

            hlp.Initialize(bl.GetWarehouseHelp(Wa_nameTextEdit.Text.Trim, intCmp))

            hlp.AutoFitColumn = True

            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub Wa_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Wa_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowWarehouseHelp(True)
        End If
    End Sub

    Private Sub Wa_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wa_nameTextEdit.Validating
        ShowWarehouseHelp(False)
    End Sub

#End Region

#Region " Consignment Warehouse "

    ''' <summary>
    ''' Same lookup as ShowWarehouseHelp, filtered by the same company, but writing into the
    ''' consignment warehouse name and code columns.
    ''' </summary>
    Private Function ShowWarehouseConsignmentHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Wa_name_consignmentTextEdit.Properties.ReadOnly Then
                Return True
            End If
            Dim intCmp As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)))

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen

            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = Wa_name_consignmentTextEdit.Properties.ReadOnly
            hlp.SetHeaderValue("Warehouse")
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            hlp.AddValueBinding(Wa_name_consignmentTextEdit, pBLParam.wa_name_consignmentColumn.ColumnName, "Name", "")
            hlp.AddValueBinding(pBLParam.fk_consignment_wa_codeColumn.ColumnName, "Code", DBNull.Value)

            hlp.Initialize(bl.GetWarehouseHelp(Wa_name_consignmentTextEdit.Text.Trim, intCmp))

            hlp.AutoFitColumn = True

            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Same warehouse lookup again, this time filling the Reqtransfer warehouse name and code
    ''' columns under the same "Warehouse" header.
    ''' </summary>
    Private Function ShowWarehouseTransferHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If wa_name_ReqtransferTextEdit.Properties.ReadOnly Then
                Return True
            End If
            Dim intCmp As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)))

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen

            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = wa_name_ReqtransferTextEdit.Properties.ReadOnly
            hlp.SetHeaderValue("Warehouse")
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            hlp.AddValueBinding(wa_name_ReqtransferTextEdit, pBLParam.wa_name_ReqtransferColumn.ColumnName, "Name", "")
            hlp.AddValueBinding(pBLParam.fk_Reqtransfer_wa_codeColumn.ColumnName, "Code", DBNull.Value)

            hlp.Initialize(bl.GetWarehouseHelp(wa_name_ReqtransferTextEdit.Text.Trim, intCmp))

            hlp.AutoFitColumn = True

            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub Wa_name_consignmentTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Wa_name_consignmentTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowWarehouseConsignmentHelp(True)
        End If
    End Sub

    Private Sub Wa_name_consignmentTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Wa_name_consignmentTextEdit.Validating
        ShowWarehouseConsignmentHelp(False)
    End Sub

    Private Sub wa_name_ReqtransferTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles wa_name_ReqtransferTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowWarehouseTransferHelp(True)
        End If
    End Sub

    Private Sub wa_name_ReqtransferTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wa_name_ReqtransferTextEdit.Validating
        ShowWarehouseTransferHelp(False)
    End Sub

#End Region

#Region " Batch Grid "

    ''' <summary>
    ''' Unlike the other lookups, batches are filtered by InvAccCmpSeq, the AccCmpSeq copied in by
    ''' the company lookup, with DBNull again becoming 0.
    ''' </summary>
    Private Function ShowBatchGridHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Bat_nameTextEdit.Properties.ReadOnly Then
                Return True
            End If

            Dim AccCmpSeq As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.InvAccCmpSeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.InvAccCmpSeqColumn.ColumnName)))

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen

            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.SetHeaderValue("Batch")
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            ' No edit control is passed here, so the name binding targets only the bat_name column
            ' of the header row; OnlyForDisplay is not set for this help.
            hlp.AddValueBinding(pBLParam.bat_nameColumn.ColumnName, "Name", "")
            hlp.AddValueBinding(pBLParam.fk_df_bat_codeColumn.ColumnName, "Code", DBNull.Value)

            hlp.Initialize(bl.GetBatchHelp(Bat_nameTextEdit.Text.Trim, AccCmpSeq))

            hlp.AutoFitColumn = True

            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub Bat_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Bat_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowBatchGridHelp(True)
        End If
    End Sub

    Private Sub Bat_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Bat_nameTextEdit.Validating
        ShowBatchGridHelp(False)
    End Sub

#End Region

#Region " Point Of Sale "

    ''' <summary>
    ''' Point-of-sale lookup filtered by fk_Cmp_Seq, binding name and code into the row without
    ''' passing the edit control.
    ''' </summary>
    Private Function ShowPOSHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Ps_nameTextEdit.Properties.ReadOnly Then
                Return True
            End If
            Dim intCmp As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)))

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen

            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.SetHeaderValue("Point Of Sale")
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            hlp.AddValueBinding(pBLParam.ps_nameColumn.ColumnName, "Name", "")
            hlp.AddValueBinding(pBLParam.fk_df_ps_codeColumn.ColumnName, "Code", DBNull.Value)

            hlp.Initialize(bl.GetPOSHelp(Ps_nameTextEdit.Text.Trim, intCmp))

            hlp.AutoFitColumn = True

            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub Ps_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ps_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowPOSHelp(True)
        End If
    End Sub

    Private Sub Ps_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Ps_nameTextEdit.Validating
        ShowPOSHelp(False)
    End Sub

#End Region

#Region " MOP On Account"
    ''' <summary>
    ''' Looks up an on-account method of payment for the selected company and stores only its code
    ''' in par_dfOnAccountMOP.
    ''' </summary>
    Private Function ShowMOPOnAccountHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Par_dfOnAccountMOPTextEdit.Properties.ReadOnly Then
                Return True
            End If

            ' Leaving the box empty clears the stored code to DBNull without opening the help;
            ' pressing F2 on an empty box still opens it with an empty search.
            If Par_dfOnAccountMOPTextEdit.Text = "" And blnFromKey = False Then
                GetHeaderRow(False)(pBLParam.par_dfOnAccountMOPColumn.ColumnName) = DBNull.Value
                Return True
            End If

            Dim intCmp As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)))

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = Par_dfOnAccountMOPTextEdit.Properties.ReadOnly
            hlp.SetHeaderValue("MOP")
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            hlp.AddValueBinding(pBLParam.par_dfOnAccountMOPColumn.ColumnName, "Code", DBNull.Value)
            ' With company 5 the condition reads " mod_onaccount = 1 and mod_cmp_seq = 5"; intCmp
            ' is an Integer, so only digits are appended.
            hlp.Initialize(bl.GetMOPHelp(Par_dfOnAccountMOPTextEdit.Text.Trim, " mod_onaccount = 1 and mod_cmp_seq = " & intCmp))

            hlp.AutoFitColumn = True
            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    Private Sub par_dfOnAccountMOPTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Par_dfOnAccountMOPTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowMOPOnAccountHelp(True)
            ' GetHeaderRow(True) runs only after the help has closed, so it sees the MOP column as
            ' the help or the empty-text branch left it.
            GetHeaderRow(True)
        End If
    End Sub

    Private Sub par_dfOnAccountMOPTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Par_dfOnAccountMOPTextEdit.Validating
        ShowMOPOnAccountHelp(False)
        GetHeaderRow(True)
    End Sub

#End Region

#Region " MOP Cash "

    ''' <summary>
    ''' Cash counterpart of ShowMOPOnAccountHelp: restricted to mod_onaccount = 0 and also excluding
    ''' whatever code is currently in the second cash MOP box.
    ''' </summary>
    Private Function ShowMOPCashHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Par_dfCashMOPTextEdit.Properties.ReadOnly Then
                Return True
            End If

            If Par_dfCashMOPTextEdit.Text = "" And blnFromKey = False Then
                GetHeaderRow(False)(pBLParam.par_dfCashMOPColumn.ColumnName) = DBNull.Value
                Return True
            End If

            Dim intCmp As Integer = CInt(IIf(IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)), 0, GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)))

            Dim bl As New BLHelp
            Dim hlp As New SD.SDHelpScreen
            hlp.BlnFromF2 = blnFromKey
            hlp.TouchScreen = False
            hlp.OnlyForDisplay = Par_dfCashMOPTextEdit.Properties.ReadOnly

            hlp.SetHeaderValue("MOP")
            hlp.SourceDataRow = GetHeaderRow(False)
            hlp.CallerControl = Me
            hlp.AddValueBinding(pBLParam.par_dfCashMOPColumn.ColumnName, "Code", DBNull.Value)
            ' Quotes are doubled before the code is embedded; with company 3 and second MOP text
            ' CA'SH the condition is " mod_onaccount = 0 and mod_cmp_seq = 3 And mod_code <>
            ' 'CA''SH'", and an empty second box adds nothing.
            hlp.Initialize(bl.GetMOPHelp(Par_dfCashMOPTextEdit.Text.Trim, " mod_onaccount = 0 and mod_cmp_seq = " & intCmp & IIf(Par_dfCashMOP2TextEdit.Text = "", "", " And mod_code <> " & "'" & Replace(Par_dfCashMOP2TextEdit.Text, "'", "''") & "'")))

            hlp.AutoFitColumn = True
            If hlp.Show Then Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function


    Private Sub par_dfCashMOPTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Par_dfCashMOPTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowMOPCashHelp(True)
            GetHeaderRow(True)
        End If
    End Sub

    ''' <summary>
    ''' As with the on-account box, the clear-or-lookup step runs first and GetHeaderRow(True)
    ''' follows it; e.Cancel is never set.
    ''' </summary>
    Private Sub par_dfCashMOPTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Par_dfCashMOPTextEdit.Validating
        ShowMOPCashHelp(False)
        GetHeaderRow(True)
    End Sub

#End Region

End Class
