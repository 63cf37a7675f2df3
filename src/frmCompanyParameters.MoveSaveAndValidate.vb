' Drives the company parameter screen: loading it, moving between records, validating and saving.
' The parameter record is the parent, and two child grids (receipt and retail modes of payment)
' are linked to it by company sequence. Load builds the fixed lookup tables and sets up the form
' and its grids. SetupFormLink ties the child tables to the parent key. MoveCursor fills the
' parent row, reloads both child tables for that company and rebuilds the payment type lookup.
' Save copies the dual-list selections into the row, saves the parent, then the children, then
' ends the save. ValidateForm gathers every error before reporting.
Imports SD
Imports SD.SDScreenMap
Imports System.Windows.Forms.ListView
Imports SD.Business.Classes
Imports SD.Util
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking
Imports SD.SDBaseForm
Imports SD.Util.MyUtil
Imports SD.SDFormGrid
Imports SD.ClassManip
Imports SD.Reports
Imports SD.SDReportManager

Partial Public Class frmCompanyParameters
    Inherits XtraForm
    Implements IFormManagement

    ''' <summary>
    ''' Returns True only when the underlying Fill finds a record for the requested move. After that
    ''' it syncs the screen to the new row. Any exception is reported through CatchException and
    ''' returns False, so the caller treats it like a failed move.
    ''' </summary>
    Public Function MoveCursor(ByVal MoveStatus As MoveCursorStatus) As Boolean Implements IFormManagement.MoveCursor
        Try
            ' An empty or null current key gives 0. Otherwise the key string is implicitly
            ' converted to Double. IIf evaluates both branches, so GetFormPKValue runs twice.
            Dim ParSeq As Double = IIf(String.IsNullOrEmpty(SD.Util.MyUtil.GetStringValue(MyUtil.GetFormPKValue("0"))), 0, GetStringValue(MyUtil.GetFormPKValue("0")))
            If MyUtil.CurrentMyUtil.Fill(MoveStatus, ParSeq) Then
                ' The lists are refilled before the stored key strings are applied, so the
                ' selection is set against the current items.
                FillDualLists()
                DualList1.SetSelectedItemKeys(MyUtil.GetCurrentRow()(pBLParam.par_ItemaUdfColumn.ColumnName).ToString)
                DualList2.SetSelectedItemKeys(MyUtil.GetCurrentRow()(pBLParam.par_ItemaSdUdfColumn.ColumnName).ToString)
                ' The label and check edit are shown only when the ExistsCounter text is exactly
                ' "1". A DBNull value becomes "" through ToString, so both stay hidden.
                Par_EnableCounterInvLabel.Visible = (MyUtil.GetCurrentRow()(pBLParam.ExistsCounterColumn.ColumnName).ToString = "1")
                Par_EnableCounterInvCheckEdit.Visible = (MyUtil.GetCurrentRow()(pBLParam.ExistsCounterColumn.ColumnName).ToString = "1")

                ' Both child tables are reloaded with MoveCursorStatus.First for the header's
                ' fk_Cmp_Seq, so the grids follow the company of the record just reached.
                pBLRecMop.Fill(MoveCursorStatus.First, GetHeaderRow(False).fk_Cmp_Seq)
                pBLRetMop.Fill(MoveCursorStatus.First, GetHeaderRow(False).fk_Cmp_Seq)

                ' Select("") returns every row of dtType. The rows are copied into a new table so
                ' that adding Rcpt+PDC below never changes dtType, which keeps the base list for
                ' the next move. CopyToDataTable throws on an empty array, hence the length check.
                Dim rowsFiltered As DataRow() = dtType.[Select]("")
                Dim tblNew As New DataTable()
                If rowsFiltered.Length > 0 Then
                    tblNew = rowsFiltered.CopyToDataTable()
                End If
                ' The extra "RCPTPDC" choice appears only when PDC checks exist and the header's
                ' cp_PDCInReiceipt is 1. For example, with checks present and the flag at 0, the
                ' lookup offers Cash, Cheque and PDC only.
                If blnChecksExists AndAlso GetHeaderRow(False).cp_PDCInReiceipt = 1 Then
                    tblNew.Rows.Add()
                    tblNew.Rows(tblNew.Rows.Count - 1)("Code") = "RCPTPDC"
                    tblNew.Rows(tblNew.Rows.Count - 1)("Name") = "Rcpt+PDC"
                End If
                Dim distinctTable As New DataView(tblNew)
                tblNew = distinctTable.ToTable()
                ' The type lookup is rebound on every move because its rows depend on the current
                ' company's flag. PopulateColumns builds the columns from the new source, so
                ' "Code" exists before it is hidden.
                RepositoryItemLookUpEditType.DataSource = tblNew.DefaultView
                RepositoryItemLookUpEditType.ValueMember = "Code"
                RepositoryItemLookUpEditType.DisplayMember = "Name"
                RepositoryItemLookUpEditType.PopulateColumns()
                RepositoryItemLookUpEditType.Columns("Code").Visible = False
                RepositoryItemLookUpEditType.ShowHeader = False

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements IFormManagement.PrintReport
    End Function

    ''' <summary>
    ''' Does nothing and always reports success.
    ''' </summary>
    Public Function RefreshForm(ByVal FromAction As FormManagementStatus) As Boolean Implements IFormManagement.RefreshForm
        Return True
    End Function

    ''' <summary>
    ''' The order matters. The dual-list keys are written into the current row before BeginSave so
    ''' they are saved with the parent. The parent is saved before the children are linked and
    ''' saved. EndSave runs only if every earlier step succeeded. Any False step returns at once and
    ''' skips the remaining saves and EndSave.
    ''' </summary>
    Public Function Save() As Boolean Implements IFormManagement.Save
        Try
            MyUtil.GetCurrentRow()(pBLParam.par_ItemaUdfColumn.ColumnName) = DualList1.GetSelectedItemKeys
            MyUtil.GetCurrentRow()(pBLParam.par_ItemaSdUdfColumn.ColumnName) = DualList2.GetSelectedItemKeys

            If Not MyUtil.BeginSave Then Return False
            If Not MyUtil.FormSave(True) Then Return False
            ' Each child is linked to the parameter data after the parent row has been saved and
            ' before its own save.
            pBLRecMop.MyUtil.LinkDataManip(pBLParam)
            pBLRetMop.MyUtil.LinkDataManip(pBLParam)

            If Not pBLRecMop.MyUtil.Save(False) Then Return False
            If Not pBLRetMop.MyUtil.Save(False) Then Return False

            If Not MyUtil.EndSave Then Return False

            'Reload the company parameters when the saved company is the current one
            If Not IsDBNull(GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName)) AndAlso AppSettings.GetSettings.CompanySeq = GetHeaderRow(False)(pBLParam.fk_Cmp_SeqColumn.ColumnName) Then
                AppSettings.GetSettings.LoadCompanyParameters()
            End If
        Catch ex As Exception
            ' Any exception is reported through CatchException and makes Save return False.
            CatchException(ex)
            Return False
        End Try

        ' Reached only when every save step returned True and no exception occurred.
        Return True
    End Function


    ''' <summary>
    ''' Tells the form management framework which screen this form is.
    ''' </summary>
    Public Function ScreenType() As SDScreenMap.ScreenType Implements IFormManagement.ScreenType
        Return SDScreenMap.ScreenType.CompanyParam
    End Function

    Public Function Search() As Boolean Implements IFormManagement.Search
    End Function

    ''' <summary>
    ''' The parent fk_Cmp_Seq is linked to each child's fk_Cmp_seq under the names Param_RecMop and
    ''' Param_RetMop. Each grid is then bound directly to its child table. Failures are reported
    ''' with a custom message rather than rethrown.
    ''' </summary>
    Public Sub SetupFormLink() Implements IFormManagement.SetupFormLink
        Try
            MyUtil.LinkTable("Param_RecMop", pBLParam.fk_Cmp_SeqColumn, pBLRecMop.fk_Cmp_seqColumn)
            MyUtil.LinkTable("Param_RetMop", pBLParam.fk_Cmp_SeqColumn, pBLRetMop.fk_Cmp_seqColumn)

            BLRecMopGridControl.DataSource = pBLRecMop
            BLRetMopGridControl.DataSource = pBLRetMop
        Catch ex As Exception
            CatchException(ex, "Error while setting up link", False, True)
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs, even after one fails, so the status list shows all problems at once.
    ''' Previous errors are cleared first so stale messages do not remain.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements IFormManagement.ValidateForm
        MyUtil.ClearStatusError()
        Dim blnIsValid As Boolean = True
        If Not MyUtil.ValidateSDValidators Then blnIsValid = False
        If Not MyUtil.ValidateSDErrorValidators Then blnIsValid = False
        If Not MyUtil.ValidateGridEditing(BLRecMopGridView) Then blnIsValid = False
        If Not MyUtil.ValidateGridEditing(BLRetMopGridView) Then blnIsValid = False
        If pBLRecMop.HasErrors Then blnIsValid = False
        If pBLRetMop.HasErrors Then blnIsValid = False

        Dim dv = pBLRecMop.DefaultView
        ' Receipt rows are grouped by MopName, and each name that appears more than once adds one
        ' error. For example, three rows named Visa give a single error with a count of 3. Groups
        ' are listed by count, then by name.
        Dim query = From obj In dv Group By key = obj("MopName") Into cnt = Count() Where cnt > 1 Select key, cnt Order By cnt, key
        For Each grp In query
            SdStatus1.AddError("Duplicate Receipt MOP Name: " & grp.key & " In Grid ")
            blnIsValid = False
        Next


        ' The same receipt view is checked again. This time a row counts as a duplicate when
        ' Currency, Account and AUXILIARY all match another row.
        Dim query_rec = From obj In dv Group By Currency = obj("Currency"), Account = obj("Account"), Aux = obj("AUXILIARY") Into cnt = Count() Where cnt > 1 Select Currency, Account, Aux, cnt Order By cnt, Currency, Account, Aux
        For Each grp In query_rec
            SdStatus1.AddError("Duplicate Currency: " & grp.Currency & " Account: " & grp.Account & " Auxiliary: " & grp.Aux & " In Grid ")
            blnIsValid = False
        Next

        Dim dv_ret = pBLRetMop.DefaultView
        ' Retail rows are duplicates when both the MOp and the Currency values repeat. A repeated
        ' MOp with different currencies is allowed.
        Dim query_ret = From obj In dv_ret Group By MOP = obj("MOp"), Cur = obj("Currency") Into cnt = Count() Where cnt > 1 Select MOP, Cur, cnt Order By cnt, MOP, Cur
        For Each grp In query_ret
            SdStatus1.AddError("Duplicate Retail MOP : " & grp.MOP & " Currency : " & grp.Cur & " In Grid ")
            blnIsValid = False
        Next

        ' The error list is expanded only when at least one check failed.
        If Not blnIsValid Then MyUtil.ExpandErrorList()
        Return blnIsValid
    End Function

    ''' <summary>
    ''' Runs once when the form loads. dtType gets its columns here, so MoveCursor depends on this
    ''' having run first. The child tables are created before InitializeForm so the grids and links
    ''' have objects to bind to.
    ''' </summary>
    Private Sub frmCompanyParameters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This result decides whether PDC is offered here and whether Rcpt+PDC is added on
            ' each move.
            blnChecksExists = CheckCtcCChecks()
            dtType.Columns.Add("Code", Type.GetType("System.String"))
            dtType.Columns.Add("Name", Type.GetType("System.String"))
            dtType.Rows.Add("", "Cash")
            dtType.Rows.Add("CHQ", "Cheque")
            If blnChecksExists Then
                dtType.Rows.Add("PDC", "PDC")
            End If

            RepositoryItemLookUpEditType.DataSource = dtType.DefaultView
            RepositoryItemLookUpEditType.ValueMember = "Code"
            RepositoryItemLookUpEditType.DisplayMember = "Name"
            RepositoryItemLookUpEditType.PopulateColumns()
            RepositoryItemLookUpEditType.Columns("Code").Visible = False
            RepositoryItemLookUpEditType.ShowHeader = False

            pBLRecMop = New BLRecMop
            pBLRetMop = New BLRetMop
            MyUtil.FillSecurity(MainSettings, "MnuParameters")

            MyUtil.AddValidationControl(SdValidator1)
            MyUtil.AddErrorProviderControl(DxErrorProvider1)
            FillDualLists()
            MyUtil.InitializeForm(pBLParam, BLParamBindingSource, pBLParam.fk_Cmp_SeqColumn, SdNavigatorBar1, SdStatus1)
            MyUtil.SetControlsMaxLength()

            MyUtil.UseMultiThread = False

            BLRecMopGridControl.ShowOnlyPredefinedDetails = True
            MyUtil.SDGrid.SetProperties(BLRecMopGridView, False, False, False, True, True, True, True, False)
            BLRecMopGridView.OptionsView.ColumnAutoWidth = False
            ' Each grid is registered with its own KeyDown handler.
            MyUtil.AddGridView(BLRecMopGridView, AddressOf BlRecMopGridView_KeyDown)

            BLRetMopGridControl.ShowOnlyPredefinedDetails = True
            MyUtil.SDGrid.SetProperties(BLRetMopGridView, False, False, False, True, True, True, True, False)
            BLRetMopGridView.OptionsView.ColumnAutoWidth = False
            MyUtil.AddGridView(BLRetMopGridView, AddressOf BlRetMopGridView_KeyDown)

            ' Each fixed lookup below stores the Code or Id value in the record, shows only Name
            ' and hides the header.
            Dim dtPrinter As New DataTable()
            dtPrinter.Columns.Add("Code", Type.GetType("System.String"))
            dtPrinter.Columns.Add("Name", Type.GetType("System.String"))
            dtPrinter.Rows.Add("Other", "Other")
            dtPrinter.Rows.Add("CPCL", "CPCL(Zebra)")
            dtPrinter.Rows.Add("ExPCL", "ExPCL (Datamax O'neil)")
            dtPrinter.Rows.Add("EscPos", "EscPos")
            cboPrinterType.Properties.DataSource = dtPrinter.DefaultView
            cboPrinterType.Properties.ValueMember = "Code"
            cboPrinterType.Properties.DisplayMember = "Name"
            cboPrinterType.Properties.Columns("Code").Visible = False
            cboPrinterType.Properties.ShowHeader = False

            ' fill Paper width dropdown list based on the chosen Printer type 
            If Not IsDBNull(cboPrinterType.EditValue) Then
                cboPrinterPaperWidth.Properties.DataSource = getPaperWidthTable(cboPrinterType.EditValue).DefaultView
            End If


            'Inventory Scan option Control
            Dim invScanOp As New DataTable()
            invScanOp.Columns.Add("Code", Type.GetType("System.String"))
            invScanOp.Columns.Add("Name", Type.GetType("System.String"))
            invScanOp.Rows.Add("B", "Barcode")
            invScanOp.Rows.Add("C", "Item Code")
            invScanOp.Rows.Add("S", "Item Serial")
            cboInvScanOption.Properties.DataSource = invScanOp.DefaultView
            cboInvScanOption.Properties.ValueMember = "Code"
            cboInvScanOption.Properties.DisplayMember = "Name"
            cboInvScanOption.Properties.Columns("Code").Visible = False
            cboInvScanOption.Properties.ShowHeader = False

            'Offline data option Control
            Dim prepareDataOptions As New DataTable()
            ' The codes are Int32 so they match integer values in the record. The same DefaultView
            ' feeds two lookups, so a sort or filter applied through one would show in the other.
            prepareDataOptions.Columns.Add("Code", Type.GetType("System.Int32"))
            prepareDataOptions.Columns.Add("Name", Type.GetType("System.String"))
            prepareDataOptions.Rows.Add(0, "Offline")
            prepareDataOptions.Rows.Add(1, "Online")

            Par_prepareOfflineDataLookUpEdit.Properties.DataSource = prepareDataOptions.DefaultView
            Par_prepareOfflineDataLookUpEdit.Properties.ValueMember = "Code"
            Par_prepareOfflineDataLookUpEdit.Properties.DisplayMember = "Name"
            Par_prepareOfflineDataLookUpEdit.Properties.Columns("Code").Visible = False
            Par_prepareOfflineDataLookUpEdit.Properties.ShowHeader = False


            Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.DataSource = prepareDataOptions.DefaultView
            Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.ValueMember = "Code"
            Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.DisplayMember = "Name"
            Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.Columns("Code").Visible = False
            Par_prepareOfflineDataUnsettledTrxLookUpEdit.Properties.ShowHeader = False


            'Shelf stock count template option Control
            Dim ShelfStockCountTemplateBy As New DataTable()
            ShelfStockCountTemplateBy.Columns.Add("Code", Type.GetType("System.Int32"))
            ShelfStockCountTemplateBy.Columns.Add("Name", Type.GetType("System.String"))
            ShelfStockCountTemplateBy.Rows.Add(0, "Client Category")
            ShelfStockCountTemplateBy.Rows.Add(1, "Client")
            ShelfStockCountTemplateBy.Rows.Add(2, "Activity")


            Par_ShelfStockCountTemplateByLookUpEdit.Properties.DataSource = ShelfStockCountTemplateBy.DefaultView
            Par_ShelfStockCountTemplateByLookUpEdit.Properties.ValueMember = "Code"
            Par_ShelfStockCountTemplateByLookUpEdit.Properties.DisplayMember = "Name"
            Par_ShelfStockCountTemplateByLookUpEdit.Properties.Columns("Code").Visible = False
            Par_ShelfStockCountTemplateByLookUpEdit.Properties.ShowHeader = False

            ' For All Customer option
            Dim custOpt As New DataTable()
            ' This lookup calls PopulateColumns before hiding "Id", so the column exists when it
            ' is hidden.
            custOpt.Columns.Add("Id", Type.GetType("System.Int32"))
            custOpt.Columns.Add("Name", Type.GetType("System.String"))
            custOpt.Rows.Add(0, "Salesman Customers")
            custOpt.Rows.Add(1, "ALL Customers")
            Par_AllCustLookUpEdit.Properties.DataSource = custOpt.DefaultView
            Par_AllCustLookUpEdit.Properties.ValueMember = "Id"
            Par_AllCustLookUpEdit.Properties.DisplayMember = "Name"
            Par_AllCustLookUpEdit.Properties.PopulateColumns()

            Par_AllCustLookUpEdit.Properties.Columns("Id").Visible = False
            Par_AllCustLookUpEdit.Properties.ShowHeader = False


            ' For sync with server
            Dim syncOpt As New DataTable()
            syncOpt.Columns.Add("Id", Type.GetType("System.Int32"))
            syncOpt.Columns.Add("Name", Type.GetType("System.String"))
            syncOpt.Rows.Add(0, "Manual Sync")
            syncOpt.Rows.Add(1, "Force auto Sync When Switching Between Offline and Online")
            Par_offlineSyncLookUpEdit.Properties.DataSource = syncOpt.DefaultView
            Par_offlineSyncLookUpEdit.Properties.ValueMember = "Id"
            Par_offlineSyncLookUpEdit.Properties.DisplayMember = "Name"
            Par_offlineSyncLookUpEdit.Properties.Columns("Id").Visible = False
            Par_offlineSyncLookUpEdit.Properties.ShowHeader = False

            ' For GridMode
            Dim GridModeTable As New DataTable()
            GridModeTable.Columns.Add("Id", Type.GetType("System.Int32"))
            GridModeTable.Columns.Add("Name", Type.GetType("System.String"))
            GridModeTable.Rows.Add(0, "Item Code")
            GridModeTable.Rows.Add(1, "Item Name")
            GridModeTable.Rows.Add(2, "Model Number")
            Par_itemsSortingOrderByLookUpEdit.Properties.DataSource = GridModeTable.DefaultView
            Par_itemsSortingOrderByLookUpEdit.Properties.ValueMember = "Id"
            Par_itemsSortingOrderByLookUpEdit.Properties.DisplayMember = "Name"
            Par_itemsSortingOrderByLookUpEdit.Properties.Columns("Id").Visible = False
            Par_itemsSortingOrderByLookUpEdit.Properties.ShowHeader = False


            ' For Statistics Default UOM
            Dim uomTable As New DataTable()
            uomTable.Columns.Add("Id", Type.GetType("System.Int32"))
            uomTable.Columns.Add("Name", Type.GetType("System.String"))
            uomTable.Rows.Add(0, "Smallest Unit")
            uomTable.Rows.Add(1, "Base Unit")
            Par_StatisticsUOMLookUpEdit.Properties.DataSource = uomTable.DefaultView
            Par_StatisticsUOMLookUpEdit.Properties.ValueMember = "Id"
            Par_StatisticsUOMLookUpEdit.Properties.DisplayMember = "Name"
            Par_StatisticsUOMLookUpEdit.Properties.Columns("Id").Visible = False
            Par_StatisticsUOMLookUpEdit.Properties.ShowHeader = False

            ' For Work Load Customer Prepare Option
            Dim prepareOption As New DataTable()
            prepareOption.Columns.Add("Id", Type.GetType("System.Int32"))
            prepareOption.Columns.Add("Name", Type.GetType("System.String"))
            prepareOption.Rows.Add(0, "Deliver Only")
            prepareOption.Rows.Add(1, "Prepare And Deliver")
            Par_WDPrepareAndDeliverLookUpEdit.Properties.DataSource = prepareOption.DefaultView
            Par_WDPrepareAndDeliverLookUpEdit.Properties.ValueMember = "Id"
            Par_WDPrepareAndDeliverLookUpEdit.Properties.DisplayMember = "Name"
            Par_WDPrepareAndDeliverLookUpEdit.Properties.Columns("Id").Visible = False
            Par_WDPrepareAndDeliverLookUpEdit.Properties.ShowHeader = False

            ' For rate field caption update based on local currencies
            colmp_RateSL.Caption = "Rate " + SD.MainSettings.MySettings.Currency.FirstLocal + " Based On " + SD.MainSettings.MySettings.Currency.SecondLocal
        Catch ex As Exception
            ' Any load error is reported with a custom message, and the form stays open in
            ' whatever state setup had reached.
            CatchException(ex, "Error during loading", False, True)
        End Try
    End Sub


End Class
