' Handles the search control's events for an inquiry grid. Applying a filter reads named filter
' values, runs a notes/returns inquiry or a signatures lookup, and rebinds and formats the grid
' for the chosen transaction type. Loading and saving share the blMonitoringFilter object. Loading
' rebuilds it for the current ModuleId and TrxType, then restores the filter list, dashboard
' columns and data area from double-quote-delimited strings. Saving writes those three lists back
' in the same delimited form, so the split and join code must stay in step.
Imports SD
Imports SD.Util
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmRptUploadedImages
    Inherits System.Windows.Forms.Form
    Implements SD.IFormManagement

    ''' <summary>
    ''' Gathers each filter by name into its own string. Values that are trimmed with Mid lose their
    ''' first and last character, so "xABCx" becomes "ABC". Such a value needs at least two
    ''' characters, because a single character gives Mid a negative length, which it rejects.
    ''' </summary>
    Private Sub UcSearchFillter1_ApplyFilter(ByVal strFiltersWhere As System.Collections.Generic.List(Of String), ByVal strFiltersParams As System.Collections.Generic.Dictionary(Of String, String)) Handles UcSearchFillter.ApplyFilter
        Dim dr As New blInquiry(MainSettings.MySettings.DataManip)
        Dim strValue As String = ""
        Dim txncmpSeqLike As String = ""
        Dim strCustomerLike As String = ""
        Dim custcmpSeqLike As String = ""
        Dim strContactLike As String = ""
        Dim contactSeqLike As String = ""
        Dim ctyactTyLike As String = ""
        Dim acttyCmpSeqLike As String = ""
        Dim strDateFrom As String = ""
        Dim strDateTo As String = ""
        Dim strActionDateFrom As String = ""
        Dim strActionDateTo As String = ""
        ' Stays 0 when no TransactionType is given, so an unset type runs the notes branch.
        Dim Type As Integer
        Dim strUserLike As String = ""


        strValue = ""
        strValue = UcSearchFillter.GetFilterParamValue("TransactionType")
        If Not strValue = "" Then
            ' CType throws if the parameter is not a whole number.
            Type = CType(strValue, Integer)

        End If
        strValue = ""

        strValue = UcSearchFillter.GetFilterParamValue("DateFrom")
        If Not strValue = "" Then
            strDateFrom = strValue
        End If

        strValue = ""

        strValue = UcSearchFillter.GetFilterParamValue("DateTill")
        If Not strValue = "" Then

            strDateTo = strValue

        End If
        strValue = ""

        strValue = UcSearchFillter.GetFilterParamValue("ActionDateFrom")
        If Not strValue = "" Then

            strActionDateFrom = strValue
        End If
        strValue = ""

        strValue = UcSearchFillter.GetFilterParamValue("ActionDateTill")
        If Not strValue = "" Then

            strActionDateTo = strValue

        End If
        strValue = ""
        strValue = UcSearchFillter.GetFilterParamValue("CmpSeq")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            txncmpSeqLike = strValue

        End If


        strValue = ""
        strValue = UcSearchFillter.GetFilterParamValue("User")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            strUserLike = strValue
        End If

        strValue = ""
        strValue = UcSearchFillter.GetFilterParamValue("Customer")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            strCustomerLike = strValue
        End If
        strValue = ""

        strValue = UcSearchFillter.GetFilterParamValue("CustomerCompanySeq")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            custcmpSeqLike = strValue
        End If

        ' CustomerName is read only when no CustomerCompanySeq was given, and it is not trimmed.
        ' It then replaces any value already taken from Customer.
        If custcmpSeqLike = "" Then
            strValue = ""
            strValue = UcSearchFillter.GetFilterParamValue("CustomerName")
            If Not strValue = "" Then

                strCustomerLike = strValue

            End If
        End If
        strValue = ""
        strValue = UcSearchFillter.GetFilterParamValue("Contact")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            strContactLike = strValue
        End If
        strValue = ""

        strValue = UcSearchFillter.GetFilterParamValue("CustomerContactSeq")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            contactSeqLike = strValue
        End If
        ' Unlike the customer branch, strContactLike is cleared first. A Contact value therefore
        ' survives only when CustomerContactSeq was supplied; otherwise ContactName or nothing is
        ' used.
        If contactSeqLike = "" Then
            strContactLike = ""
            strValue = UcSearchFillter.GetFilterParamValue("ContactName")
            If Not strValue = "" Then

                strContactLike = strValue

            End If
        End If

        strValue = ""
        strValue = UcSearchFillter.GetFilterParamValue("ActionTypeCode")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            ctyactTyLike = strValue
        End If
        strValue = ""
        strValue = UcSearchFillter.GetFilterParamValue("ActionTypeCompanySeq")
        If Not strValue = "" Then
            strValue = Mid(strValue, 2, Len(strValue) - 2)
            acttyCmpSeqLike = strValue
        End If
        ' ActionTypeName overrides ActionTypeCode only when no ActionTypeCompanySeq was given.
        If acttyCmpSeqLike = "" Then
            strValue = ""
            strValue = UcSearchFillter.GetFilterParamValue("ActionTypeName")
            If Not strValue = "" Then

                ctyactTyLike = strValue

            End If
        End If


        UcSearchFillter.GetFiltersSqlParams()

        dts = New DataSet

        ' Types 0 and 1 take the full inquiry with all collected criteria. Any other type calls
        ' GetSignatures with only the company sequence and customer text.
        If Type = 0 Or Type = 1 Then
            dts = dr.GetSalesNotesRequestReturnInquiry(Type, txncmpSeqLike, strCustomerLike, custcmpSeqLike, strDateFrom, strDateTo, strActionDateFrom, strActionDateTo, strContactLike, contactSeqLike, ctyactTyLike, _
                                              acttyCmpSeqLike, strUserLike)
        Else
            dts = dr.GetSignatures(txncmpSeqLike, strCustomerLike)

        End If
        ' History is written unless a caller cleared InsertIntoHistory. Resetting the flag to True
        ' afterwards limits any suppression to this single apply.
        If InsertIntoHistory Then
            sInsertFiltersHistory()
        End If
        InsertIntoHistory = True

        grdInquiry.DataSource = Nothing
        grdInquiry.Refresh()

        ' Clearing the columns lets the grid generate them from the new table. The named column
        ' lookups below therefore assume the returned table has those field names.
        grvInquiry.Columns.Clear()
        grdInquiry.DataSource = dts.Tables(0)
        lblTotal.Text = ""


        ' Net always shows three decimals. The local-currency columns show none when the setting
        ' is 0, two when it is 2, and three for any other value.
        If Type = 1 Then ' Return
            grvInquiry.Columns("Net").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            grvInquiry.Columns("Net").DisplayFormat.FormatString = "{0:#,##0.000}"
            grvInquiry.Columns("NetFl").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            grvInquiry.Columns("NetFl").DisplayFormat.FormatString = "{0:#,##0." + IIf(MainSettings.MySettings.Currency.FirstLocalDecimal = 0, "", IIf(MainSettings.MySettings.Currency.FirstLocalDecimal = 2, "00", "000")) + "}"
            grvInquiry.Columns("NetSl").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            grvInquiry.Columns("NetSl").DisplayFormat.FormatString = "{0:#,##0." + IIf(MainSettings.MySettings.Currency.SecondLocalDecimal = 0, "", IIf(MainSettings.MySettings.Currency.SecondLocalDecimal = 2, "00", "000")) + "}"
            grvInquiry.Columns("NetFl").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            grvInquiry.Columns("NetFl").Summary.Add()

            ' The footer total is read right after the sum is set up and is formatted without
            ' decimals. For example, a sum of 1234.6 shows as "Total 1,235" followed by the first
            ' local currency.
            lblTotal.Text = "Total " + Format(grvInquiry.Columns("NetFl").SummaryItem.SummaryValue, "#,##0") + " " + AppSettings.GetSettings.Currency.FirstLocal
            grvInquiry.Columns("NetSl").Caption = "Net " + AppSettings.GetSettings.Currency.SecondLocal
            grvInquiry.Columns("NetFl").Caption = "Net " + AppSettings.GetSettings.Currency.FirstLocal

            grvInquiry.Columns("Currency Seq").Visible = False
            grvInquiry.Columns("Currency Dec").Visible = False
            grvInquiry.Columns("Disc").Visible = False
            grvInquiry.Columns("Vat").Visible = False
        ElseIf Type = 0 Then ' Notes
            grvInquiry.Columns("Contact Id").Visible = False
            grvInquiry.Columns("Id").Visible = False
            ' The note column gets the memo editor and is left editable by the name check in the
            ' loop below.
            grvInquiry.Columns("Note").ColumnEdit = (Me.RepositoryItemMemoExEdit)

        Else

        End If
        grvInquiry.OptionsHint.ShowColumnHeaderHints = True
        Dim col As GridColumn
        ' Locks every other generated column against editing.
        For Each col In grvInquiry.Columns
            If col.Name.ToLower <> "AttachmentImage" And col.Name.ToLower <> "colnote" Then
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.ReadOnly = True
            End If
        Next
        ' Only notes and returns get the extra column hiding and the attachment column from
        ' AdjustScreenButtons. Signatures are just best-fitted.
        If Type = 0 Or Type = 1 Then
            AdjustScreenButtons()
        Else
            grvInquiry.BestFitColumns()

        End If
    End Sub


    ''' <summary>
    ''' Creates a new blMonitoringFilter for the current ModuleId and TrxType before the dialog
    ''' opens. SaveFilter later uses this object even when the dialog is cancelled.
    ''' </summary>
    Private Sub UcSearchFillter1_LoadFilters() Handles UcSearchFillter.LoadFilters
        Dim strFilters As String()
        Dim strFiltersDisplay As String()

        Dim filter As New Dictionary(Of String, String)
        blMonitoringFilter = New blMonitoringFilter(MainSettings.MySettings.DataManip, ModuleId, TrxType)
        Dim frm As New frmLoadMonitoringFilter
        frm.MonitoringFilter = blMonitoringFilter

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Filters and FiltersDisplay are split on a double quote and paired by index. Both
            ' strings must hold the same number of parts and no repeated filter, or indexing or
            ' Add throws. An empty Filters string splits into one empty part.
            strFilters = blMonitoringFilter.Filters.Split(""""c)
            strFiltersDisplay = blMonitoringFilter.FiltersDisplay.Split(""""c)
            For i As Integer = 0 To strFilters.Count - 1
                filter.Add(strFilters(i), strFiltersDisplay(i))
            Next
            UcSearchFillter.SetFilters(filter)

            Dim DicItemsInDataArea, DicItemsDataArea, DicItemsInDB, DicItemsDashBoardColumns As Dictionary(Of String, String)
            Dim DbItems As String()
            Dim iCount As Integer
            DicItemsInDB = New Dictionary(Of String, String)
            DicItemsDashBoardColumns = New Dictionary(Of String, String)
            FillDicDB(DicItemsInDB)
            ' Each saved dashboard field must still be a key filled in by FillDicDB, or the lookup
            ' throws. An empty DbFields string is skipped, so nothing is preselected.
            If Me.blMonitoringFilter.DbFields <> "" Then
                DbItems = Me.blMonitoringFilter.DbFields.Split(""""c)
                For iCount = 0 To DbItems.Count - 1
                    DicItemsDashBoardColumns.Add(DbItems(iCount), DicItemsInDB(DbItems(iCount)))
                Next
            End If
            ' Passes the full set of columns together with the saved subset.
            dlDashBoardColumns.Initialize(DicItemsInDB, DicItemsDashBoardColumns, "Dashboard Columns", False, "Dashboard", "DashBoard Parameters")


            DicItemsInDataArea = New Dictionary(Of String, String)
            DicItemsDataArea = New Dictionary(Of String, String)
            FilldicDataArea(DicItemsInDataArea)

            ' Same rule as the dashboard fields, checked against the keys from FilldicDataArea.
            If Me.blMonitoringFilter.DbDataArea <> "" Then
                DbItems = Me.blMonitoringFilter.DbDataArea.Split(""""c)
                For iCount = 0 To DbItems.Count - 1
                    DicItemsDataArea.Add(DbItems(iCount), DicItemsInDataArea(DbItems(iCount)))
                Next

            End If
            dlDataArea.Initialize(DicItemsInDataArea, DicItemsDataArea, "Data Area", False, "Dashboard", "Data Area")


        End If
        frm.Dispose()


    End Sub

    Private Sub UcSearchFillter1_SaveFilters(ByVal Filters As System.Collections.Generic.List(Of SD.SearchFilterCondition), ByVal UpdateFilter As Boolean) Handles UcSearchFillter.SaveFilters
        Dim DashBoardSetting As IDictionary(Of String, String)
        Dim DataArea As IDictionary(Of String, String)
        DashBoardSetting = Me.dlDashBoardColumns.GetItems
        DataArea = Me.dlDataArea.GetItems

        ' A save is refused only when all three lists are empty. Any single non-empty list is
        ' enough.
        If Filters.Count = 0 And DashBoardSetting.Count = 0 And DataArea.Count = 0 Then
            Util.MyUtil.ShowMessage("Please choose at least one filter", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        SaveFilter(UpdateFilter, Filters)

    End Sub


    ''' <summary>
    ''' Serializes the current filters, dashboard columns and data area into blMonitoringFilter and
    ''' persists it. It does nothing when no filter object exists yet, which LoadFilters creates.
    ''' </summary>
    Private Sub SaveFilter(ByVal UpdateFilter As Boolean, ByVal Filters As List(Of SearchFilterCondition))
        Dim frm As New frmMonitoringSaveFilter
        Dim DataAreasettings As IDictionary(Of String, String)
        Dim DashBoardSettings As IDictionary(Of String, String)
        Dim i As Integer
        If Not Me.blMonitoringFilter Is Nothing Then
            ' The name, description and Seq are prefilled only for a filter that already has a
            ' name. A new filter gets its Seq from the dialog.
            If Me.blMonitoringFilter.Name <> "" Then
                frm.txtName.Text = Me.blMonitoringFilter.Name
                frm.txtDescription.Text = Me.blMonitoringFilter.Description
                frm.Seq = Me.blMonitoringFilter.Seq
            End If
            frm.cmpseq = Me.blMonitoringFilter.fk_cmp_seq
            frm.moduleId = Me.blMonitoringFilter.ModuleId
            frm.TrxType = Me.blMonitoringFilter.TrxType
            frm.User = Me.blMonitoringFilter.User
            frm.UpdateFilter = UpdateFilter
            ' Copies ModuleId and TrxType from the filter onto the form, and they are written back
            ' before saving. The saved record therefore keeps the identity it was loaded with.
            Me.ModuleId = Me.blMonitoringFilter.ModuleId
            Me.TrxType = Me.blMonitoringFilter.TrxType
        Else
            Exit Sub
        End If

        ' Cancelling leaves blMonitoringFilter unchanged and saves nothing.
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.blMonitoringFilter.Seq = frm.Seq
        Else
            frm.Dispose()
            Exit Sub
        End If

        Me.blMonitoringFilter.Name = frm.txtName.Text
        Me.blMonitoringFilter.Description = frm.txtDescription.Text
        frm.Dispose()
        Me.blMonitoringFilter.ModuleId = Me.ModuleId
        Me.blMonitoringFilter.TrxType = Me.TrxType
        Me.blMonitoringFilter.Filters = ""
        Me.blMonitoringFilter.FiltersDisplay = ""


        ' Joins values with a double quote between them and none after the last. Filters A and B
        ' become A"B, which is the form LoadFilters splits. A value that itself contains a double
        ' quote would split into extra parts on reload.
        For i = 0 To Filters.Count - 1
            Me.blMonitoringFilter.Filters = Me.blMonitoringFilter.Filters + Filters(i).SqlValue & IIf(i <> Filters.Count - 1, """", "")
            Me.blMonitoringFilter.FiltersDisplay = Me.blMonitoringFilter.FiltersDisplay + Filters(i).DisplayValue & IIf(i <> Filters.Count - 1, """", "")
        Next
        Me.blMonitoringFilter.DbFields = ""
        DashBoardSettings = Me.dlDashBoardColumns.GetItems
        For i = 0 To DashBoardSettings.Count - 1
            Me.blMonitoringFilter.DbFields = Me.blMonitoringFilter.DbFields + DashBoardSettings.Keys(i) & IIf(i <> DashBoardSettings.Count - 1, """", "")
        Next
        Me.blMonitoringFilter.DbDataArea = ""
        DataAreasettings = Me.dlDataArea.GetItems
        For i = 0 To DataAreasettings.Count - 1

            Me.blMonitoringFilter.DbDataArea = Me.blMonitoringFilter.DbDataArea + DataAreasettings.Keys(i) & IIf(i <> DataAreasettings.Count - 1, """", "")

        Next
        Me.blMonitoringFilter.SaveFilter()
    End Sub

#Region "Grid functions implementation"

    ''' <summary>
    ''' Shows the row count and hides the internal identifier columns. It then adds an unbound
    ''' AttachmentImage column at the front, but only if one with that name is not already present.
    ''' The apply handler clears all columns first, so the column is re-added on each apply.
    ''' </summary>
    Public Sub AdjustScreenButtons()
        lblNbRows.Text = Format(Me.grdInquiry.MainView.DataRowCount, "#,##0") & " records   "
        grvInquiry.Columns("Type").Visible = False
        grvInquiry.Columns("Company Code").Visible = False
        grvInquiry.Columns("cmp_seq").Visible = False
        grvInquiry.Columns("Aux Id").Visible = False
        grvInquiry.Columns("Attachment").Visible = False
        If grvInquiry.Columns.ColumnByName("AttachmentImage") Is Nothing Then
            Dim attachmentImage As New GridColumn()
            attachmentImage.Caption = "Attachment"
            attachmentImage.Name = "AttachmentImage"
            ' ShowAlways keeps the cell button visible without entering edit mode.
            attachmentImage.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            attachmentImage.UnboundType = DevExpress.Data.UnboundColumnType.Object


            grvInquiry.Columns.Add(attachmentImage)
            attachmentImage.VisibleIndex = 0
        End If
        grvInquiry.BestFitColumns()

    End Sub

#End Region

#Region "Buttons and menu actions implementation"

    Private Sub RIGrdButtonHookClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Opens the details view for any button pressed on the cell editor, whichever button it was.
    ''' </summary>
    Private Sub RIButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        OpenDetails()
    End Sub

#End Region
End Class
