''' <summary>
''' Runs diagnostic checks for a chosen company and login profile and shows the result rows in the
''' bound grid. All selections live in one detached header row, pHeaderRow, built by CreateTable
''' during Load. The F2 and Validating handlers open lookup screens that fill that row, and the
''' handlers read it back afterwards. The user picks a company, then a profile and password, and
''' presses Log In; only a login whose first result row has ErrorFound = 0 reveals the
''' diagnostic-type list. Choosing "Items" or "Sales Order" shows the matching tab, whose Run button
''' validates the form and refills pBLGetDiagnostic with that check's rows.
''' </summary>
Public Class frmDiagnostic
    Implements SD.IFormManagement

#Region "Global Variables"

    ''' <summary>
    ''' Helper passed to every lookup screen and used for validation, status errors and grid setup;
    ''' FormManagement hands this same instance back to the caller.
    ''' </summary>
    Private MyUtil As SD.FormManagement = New SD.FormManagement(Me)
    ''' <summary>
    ''' Holds the diagnostic result rows. Load binds it to the grid's binding source, and each Fill
    ''' call replaces what the grid shows.
    ''' </summary>
    Private pBLGetDiagnostic As BLGetDiagnostic = New BLGetDiagnostic
    Private pBLModules As BLModules = New BLModules
    ''' <summary>
    ''' Lazily filled by the MainSettings getter, so it stays Nothing until first read or set.
    ''' </summary>
    Private _MainSettings As SD.MainSettings
    ''' <summary>
    ''' Detached row holding every selection (company, profile, salesman, customers, item). It is
    ''' never added to its table, so it is not saved anywhere; it is only read and written through
    ''' GetHeaderRow.
    ''' </summary>
    Private pHeaderRow As DataRow

#End Region

#Region " Properties "
    Public Property MainSettings() As SD.MainSettings
        Get
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get

        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property
#End Region

#Region "Private functions"
    ''' <summary>
    ''' Has no declared return type, so it returns Object. Indexing it by column name as
    ''' GetHeaderRow()("CmpSeq") therefore goes through late binding.
    ''' </summary>
    Private Function GetHeaderRow()
        Return pHeaderRow
    End Function

    ''' <summary>
    ''' Defines the header-row schema and creates the single row; every column starts as DBNull.
    ''' Load must call it before anything reads or writes the row, including the company defaults at
    ''' the end of Load.
    ''' </summary>
    Private Sub CreateTable()
        Dim dt = New DataTable
        dt.Columns.Add("ProfileName", Type.GetType("System.String"))
        dt.Columns.Add("ProfileId", Type.GetType("System.Decimal"))
        dt.Columns.Add("CmpCode", Type.GetType("System.String"))
        dt.Columns.Add("CmpName", Type.GetType("System.String"))
        dt.Columns.Add("CmpSeq", Type.GetType("System.Decimal"))
        dt.Columns.Add("AuxType", Type.GetType("System.String"))
        dt.Columns.Add("AuxName", Type.GetType("System.String"))
        dt.Columns.Add("AuxId", Type.GetType("System.Decimal"))
        dt.Columns.Add("cl_name", Type.GetType("System.String"))
        dt.Columns.Add("cl_id", Type.GetType("System.Decimal"))
        dt.Columns.Add("ia_code", Type.GetType("System.String"))
        dt.Columns.Add("ia_name", Type.GetType("System.String"))
        dt.Columns.Add("ia_id", Type.GetType("System.Decimal"))

        ' The sales-order customer has its own columns, so picking a customer on one tab never
        ' overwrites the customer chosen on the other.
        dt.Columns.Add("cl_SalesOrder_name", Type.GetType("System.String"))
        dt.Columns.Add("cl_SalesOrder_id", Type.GetType("System.Decimal"))
        pHeaderRow = dt.NewRow()
    End Sub

#End Region

#Region "Form"

#Region "Company"
    ''' <summary>
    ''' F2 opens the profile lookup. The ProfileId before and after is compared, and if it was
    ''' cleared or changed, the diagnostic panel and parameter tabs are hidden and the password is
    ''' cleared, forcing a new login. For example, if profile 5 is replaced by 7, 5 &lt;&gt; 7 and
    ''' the form resets; re-picking 5 changes nothing.
    ''' </summary>
    Private Sub txtProfile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProfile.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' 0 stands for "nothing chosen before"; the Decimal ProfileId is converted to Integer
            ' when assigned.
            Dim FromId As Integer = 0
            If IsDBNull(GetHeaderRow()("ProfileId")) = False Then FromId = GetHeaderRow()("ProfileId")
            ShowProfileHelp(True)
            If IsDBNull(GetHeaderRow()("ProfileId")) Then
                pnlDiagType.Visible = False
                Me.xtcParams.Visible = False
                Me.txtPassword.Enabled = True
                txtPassword.Text = ""
            Else
                If FromId <> GetHeaderRow()("ProfileId") Then
                    pnlDiagType.Visible = False
                    Me.xtcParams.Visible = False
                    Me.txtPassword.Enabled = True
                    txtPassword.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same reset logic as the F2 handler, but runs as focus leaves the box, with the lookup opened
    ''' in non-F2 mode. e.Cancel is never set, so focus always moves on.
    ''' </summary>
    Private Sub txtProfile_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtProfile.Validating
        Dim FromId As Integer = 0
        If IsDBNull(GetHeaderRow()("ProfileId")) = False Then FromId = GetHeaderRow()("ProfileId")
        ShowProfileHelp(False)
        If IsDBNull(GetHeaderRow()("ProfileId")) Then
            Me.pnlDiagType.Visible = False
            Me.xtcParams.Visible = False
            Me.txtPassword.Enabled = True
            Me.txtPassword.Text = ""
        Else
            If FromId <> GetHeaderRow()("ProfileId") Then
                pnlDiagType.Visible = False
                Me.xtcParams.Visible = False
                Me.txtPassword.Enabled = True
                txtPassword.Text = ""
            End If
        End If
    End Sub


    ''' <summary>
    ''' A new company invalidates the profile and salesman, because the profile lookup is filtered
    ''' by company. The profile text, password and the four profile/salesman columns are cleared,
    ''' and the login area is reopened.
    ''' </summary>
    Private Sub txtCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            Dim FromId As Integer = 0
            If IsDBNull(GetHeaderRow()("CmpSeq")) = False Then FromId = GetHeaderRow()("CmpSeq")
            ShowCompanyHelp(True)
            If IsDBNull(GetHeaderRow()("CmpSeq")) Then
                txtProfile.Text = ""
                txtPassword.Text = ""
                ' The row is cleared as well as the text box, because ValidateForm and the Fill
                ' calls read ProfileId and AuxId from the row, not from the box.
                GetHeaderRow()("ProfileId") = DBNull.Value
                GetHeaderRow()("ProfileName") = ""
                GetHeaderRow()("AuxName") = ""
                GetHeaderRow()("AuxId") = DBNull.Value

                Me.pnlDiagType.Visible = False
                Me.xtcParams.Visible = False
                Me.txtPassword.Enabled = True
            Else
                If FromId <> GetHeaderRow()("CmpSeq") Then
                    txtProfile.Text = ""
                    txtPassword.Text = ""
                    GetHeaderRow()("ProfileId") = DBNull.Value
                    GetHeaderRow()("ProfileName") = ""
                    GetHeaderRow()("AuxName") = ""
                    GetHeaderRow()("AuxId") = DBNull.Value

                    Me.pnlDiagType.Visible = False
                    Me.xtcParams.Visible = False
                    Me.txtPassword.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validating counterpart of txtCompany_KeyDown, with the same before/after CmpSeq comparison
    ''' and the same reset.
    ''' </summary>
    Private Sub txtCompany_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCompany.Validating
        Dim FromId As Integer = 0
        If IsDBNull(GetHeaderRow()("CmpSeq")) = False Then FromId = GetHeaderRow()("CmpSeq")
        ShowCompanyHelp(False)
        If IsDBNull(GetHeaderRow()("CmpSeq")) Then
            txtProfile.Text = ""
            txtPassword.Text = ""
            GetHeaderRow()("ProfileId") = DBNull.Value
            GetHeaderRow()("ProfileName") = ""
            GetHeaderRow()("AuxName") = ""
            GetHeaderRow()("AuxId") = DBNull.Value

            Me.pnlDiagType.Visible = False
            Me.xtcParams.Visible = False
            Me.txtPassword.Enabled = True
        Else
            If FromId <> GetHeaderRow()("CmpSeq") Then
                txtProfile.Text = ""
                txtPassword.Text = ""
                GetHeaderRow()("ProfileId") = DBNull.Value
                GetHeaderRow()("ProfileName") = ""
                GetHeaderRow()("AuxName") = ""
                GetHeaderRow()("AuxId") = DBNull.Value

                Me.pnlDiagType.Visible = False
                Me.xtcParams.Visible = False
                Me.txtPassword.Enabled = True
            End If
        End If
    End Sub

#End Region

#Region "Header"
    ''' <summary>
    ''' F2 opens the customer lookup for the Items tab, which fills cl_name and cl_id.
    ''' </summary>
    Private Sub txtItemsCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemsCustomer.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowItemsCustomerHelp(True)
        End If
    End Sub

    Private Sub txtItemsCustomer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtItemsCustomer.Validating
        ShowItemsCustomerHelp(False)
    End Sub

    Private Sub txtSalesOrderCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesOrderCustomer.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowSalesOrderCustomerHelp(True)
        End If
    End Sub


    ''' <summary>
    ''' Runs the lookup as focus leaves, so typed text is resolved against the same customer list as
    ''' F2.
    ''' </summary>
    Private Sub txtSalesOrderCustomer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSalesOrderCustomer.Validating
        ShowSalesOrderCustomerHelp(False)
    End Sub


    ''' <summary>
    ''' The item lookup fills ia_code, ia_id and ia_name, but only the code box is bound. The name
    ''' box is copied from the row afterwards.
    ''' </summary>
    Private Sub txtItemsItemCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemsItemCode.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowItemsItemHelp(True)
            ' IIf evaluates both branches, which is harmless here because reading a DBNull column
            ' does not throw.
            Me.txtItemsItemName.Text = IIf(IsDBNull(GetHeaderRow()("ia_name")), "", GetHeaderRow()("ia_name"))
        End If
    End Sub
    Private Sub txtItemsItemCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtItemsItemCode.Validating
        ShowItemsItemHelp(False)
        Me.txtItemsItemName.Text = IIf(IsDBNull(GetHeaderRow()("ia_name")), "", GetHeaderRow()("ia_name"))
    End Sub

    ''' <summary>
    ''' Returns True when the box is read-only (no lookup opened) or when the lookup's Show returns
    ''' True. Otherwise it reaches End Function and returns the default False, and the same happens
    ''' after an exception is reported.
    ''' </summary>
    Private Function ShowItemsCustomerHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtItemsCustomer.Properties.ReadOnly Then Return True

            ' With no company chosen, fkSeq becomes 0 and the filter below reads cust_cmp_seq = 0.
            Dim fkSeq As Integer = IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq"))
            Dim BLHelp As New BLHelp

            Dim frm As New SD.SDHelpScreen
            frm.BlnFromF2 = blnFromKey
            frm.TouchScreen = False
            ' This is always False at this point, because the read-only case already returned
            ' above.
            frm.OnlyForDisplay = txtItemsCustomer.Properties.ReadOnly
            frm.SetHeaderValue("Third Party")
            frm.SourceDataRow = GetHeaderRow()
            frm.CallerControl = Me
            frm.AddValueBinding(txtItemsCustomer, "cl_name", "Name", "")
            frm.AddValueBinding("cl_id", "ID", DBNull.Value)

            ' The filter keeps customers whose aux_blocked is 0 or null and who belong to the
            ' selected company; the Integer company sequence is appended as a literal.
            frm.Initialize(BLHelp.GetCustomerHelp(txtItemsCustomer.Text.Trim, " isNull(aux_blocked, 0) = 0 and cust_cmp_seq = " & fkSeq))

            frm.AutoFitColumn = True
            ' The category columns are hidden from the lookup grid.
            frm.SetColumnProperty("CustCatID", False)
            frm.SetColumnProperty("CustCatName", False)

            If frm.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as ShowItemsCustomerHelp, but it writes cl_SalesOrder_name and cl_SalesOrder_id,
    ''' so the Items tab's customer is untouched.
    ''' </summary>
    Private Function ShowSalesOrderCustomerHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtSalesOrderCustomer.Properties.ReadOnly Then Return True

            Dim fkSeq As Integer = IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq"))
            Dim BLHelp As New BLHelp

            Dim frm As New SD.SDHelpScreen
            frm.BlnFromF2 = blnFromKey
            frm.TouchScreen = False
            frm.OnlyForDisplay = txtSalesOrderCustomer.Properties.ReadOnly
            frm.SetHeaderValue("Third Party")
            frm.SourceDataRow = GetHeaderRow()
            frm.CallerControl = Me
            frm.AddValueBinding(txtSalesOrderCustomer, "cl_SalesOrder_name", "Name", "")
            frm.AddValueBinding("cl_SalesOrder_id", "ID", DBNull.Value)

            frm.Initialize(BLHelp.GetCustomerHelp(txtSalesOrderCustomer.Text.Trim, " isNull(aux_blocked, 0) = 0 and cust_cmp_seq = " & fkSeq))

            frm.AutoFitColumn = True
            frm.SetColumnProperty("CustCatID", False)
            frm.SetColumnProperty("CustCatName", False)

            If frm.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Function

    ''' <summary>
    ''' The company lookup has no company filter; it passes the trimmed text, an empty filter and
    ''' "SellDor". It fills CmpCode into the box and CmpName and CmpSeq into the row; the company
    ''' handlers then compare CmpSeq.
    ''' </summary>
    Private Function ShowCompanyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtCompany.Properties.ReadOnly Then Return True

            Dim BLHelp As New BLHelp

            Dim frm As New SD.SDHelpScreen
            frm.BlnFromF2 = blnFromKey
            frm.TouchScreen = False
            frm.OnlyForDisplay = txtCompany.Properties.ReadOnly
            frm.SetHeaderValue("Company")
            frm.SourceDataRow = GetHeaderRow()
            frm.CallerControl = Me
            frm.AddValueBinding(txtCompany, "CmpCode", "Code", "")
            frm.AddValueBinding("CmpName", "name", "")
            frm.AddValueBinding("CmpSeq", "Seq", DBNull.Value)

            ' The third argument is passed as it stands to GetCompanyHelp.
            frm.Initialize(BLHelp.GetCompanyHelp(txtCompany.Text.Trim, "", "SellDor"))

            frm.AutoFitColumn = True
            frm.SetColumnProperty("AccCmpSeq", False)

            If frm.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try

    End Function

    ''' <summary>
    ''' The profile lookup is scoped to the selected company and also supplies the salesman name and
    ''' ID, which are later passed as AuxId to FillItemsDiagnostic.
    ''' </summary>
    Private Function ShowProfileHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtProfile.Properties.ReadOnly Then Return True

            Dim fkSeq As Integer = IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq"))
            ' With no company, only the text box is cleared and True is returned without opening a
            ' lookup; ProfileId in the row is left as it was.
            If fkSeq = 0 Then
                txtProfile.Text = ""
                Return True
            End If

            Dim BLHelp As New BLHelp

            Dim frm As New SD.SDHelpScreen
            frm.BlnFromF2 = blnFromKey
            frm.TouchScreen = False
            frm.OnlyForDisplay = txtProfile.Properties.ReadOnly
            frm.SetHeaderValue("Log In As")
            frm.SourceDataRow = GetHeaderRow()
            frm.CallerControl = Me
            frm.AddValueBinding(txtProfile, "ProfileName", "UserName", "")
            frm.AddValueBinding("ProfileId", "ID", DBNull.Value)
            frm.AddValueBinding("AuxName", "SalesmanName", "")
            frm.AddValueBinding("AuxId", "SalesmanID", DBNull.Value)

            ' Only profiles that are not blocked, are active, have rg_APP 'SELLDOR' and belong to
            ' the selected company are listed.
            frm.Initialize(BLHelp.GetProfilesByCompHelp(txtProfile.Text.Trim, " ISNULL(rg_blocked, 0) <> 1 And ISNULL(rg_active, 0) = 1 and rg_APP = 'SELLDOR' and regparam.fk_cmp_seq =  " & fkSeq))
            frm.AutoFitColumn = True
            ' The company columns are hidden, since every listed row already matches the selected
            ' company.
            frm.SetColumnProperty("CompanySeq", False)
            frm.SetColumnProperty("CompanyCode", False)
            frm.SetColumnProperty("CompanyName", False)

            If frm.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try

    End Function

    ''' <summary>
    ''' Item lookup for the Items tab, filling ia_code, ia_id and ia_name.
    ''' </summary>
    Private Function ShowItemsItemHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtItemsItemCode.Properties.ReadOnly Then Return True

            Dim fkSeq As Integer = IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq"))
            Dim BLHelp As New BLHelp

            Dim frm As New SD.SDHelpScreen
            frm.BlnFromF2 = blnFromKey
            frm.TouchScreen = False
            frm.OnlyForDisplay = txtItemsItemCode.Properties.ReadOnly
            frm.SetHeaderValue("Item")
            frm.SourceDataRow = GetHeaderRow()
            frm.CallerControl = Me
            frm.AddValueBinding(txtItemsItemCode, "ia_code", "Code", "")
            frm.AddValueBinding("ia_id", "ID", DBNull.Value)
            frm.AddValueBinding("ia_name", "Name", "")


            frm.Initialize(BLHelp.GetItemHelp(txtItemsItemCode.Text.Trim, " /*ISNULL(ia_item_blocked, 0) <> 1 And ISNULL(ia_export_eshop, 0) = 1 and*/ ia_cmp_seq = " & fkSeq))
            frm.AutoFitColumn = True

            If frm.Show Then Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try


    End Function

#End Region

    ''' <summary>
    ''' Setup order matters: security and validators are registered first, then the result object is
    ''' bound to the grid, navigator and status bar. CreateTable must run before the company
    ''' defaults, which write into the header row.
    ''' </summary>
    Private Sub frmDiagnostic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyUtil.FillSecurity(MainSettings, "mnuDiagnostic")
        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)
        DxErrorProvider1.ClearErrors()
        MyUtil.InitializeForm(pBLGetDiagnostic, BLGetDiagnosticBindingSource, Nothing, SdNavigatorBar1, SdStatus1)
        ' Multi-threading is switched off in the helper; the Fill calls are made directly from the
        ' click handlers and Browse.
        MyUtil.UseMultiThread = False
        CreateTable()

        ' Only the predefined grid details are shown.
        BLGetDiagnosticGridControl.ShowOnlyPredefinedDetails = True
        MyUtil.SDGrid.SetProperties(BLGetDiagnosticGridView, True, False, False, True, True, True, True, False)

        ' The navigation, editing, saving, printing and search buttons are hidden, because the
        ' grid only displays diagnostic results.
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.NavigateBackward)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.NavigateForward)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Edit)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Add)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Delete)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Save)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Cancel)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.LockUnlock)


        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Find)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Print)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.OpenFromList)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.ReportSetup)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Move)


        ' Lookup table for the transaction-type combo. Its ID is what cboItemsTrxType.EditValue
        ' hands unchanged to FillItemsDiagnostic, so a return or replace entry passes its negative
        ' ID, such as -6 for "Invoice Return".
        Dim pDatatable As DataTable = New DataTable
        pDatatable.Columns.Add("ID", Type.GetType("System.Int32"))
        pDatatable.Columns.Add("Name", Type.GetType("System.String"))
        pDatatable.Rows.Add(6, "Invoice")
        pDatatable.Rows.Add(16, "Sales Order")
        pDatatable.Rows.Add(33, "Sales Return")
        pDatatable.Rows.Add(11, "Consignment")
        pDatatable.Rows.Add(-11, "Consignment Return")
        pDatatable.Rows.Add(100, "Request Transfer Goods")
        pDatatable.Rows.Add(111, "Transfer Between Warehouses")
        pDatatable.Rows.Add(-6, "Invoice Return")
        pDatatable.Rows.Add(-60, "Invoice Replace")
        cboItemsTrxType.Properties.DataSource = pDatatable.DefaultView
        cboItemsTrxType.Properties.ValueMember = "ID"
        cboItemsTrxType.Properties.DisplayMember = "Name"
        ' Only the Name column is shown in the drop-down; ID stays the value member.
        cboItemsTrxType.Properties.Columns("ID").Visible = False
        cboItemsTrxType.Properties.ShowHeader = False

        ' Preselects the "Invoice" row, so an Items run always has a transaction type.
        cboItemsTrxType.EditValue = 6

        ' When the application settings carry company parameters, the company is preset without a
        ' lookup. CmpCode and CmpName both receive the same company value, and CmpSeq receives
        ' fk_Cmp_Seq, so the company check in ValidateForm passes.
        If Not IsNothing(AppSettings.GetSettings.CompanyParams) Then
            GetHeaderRow()("CmpSeq") = AppSettings.GetSettings.CompanyParams.fk_Cmp_Seq
            GetHeaderRow()("CmpCode") = AppSettings.GetSettings.CompanyParams.company
            GetHeaderRow()("CmpName") = AppSettings.GetSettings.CompanyParams.company
            txtCompany.Text = AppSettings.GetSettings.CompanyParams.company
        End If
    End Sub

#End Region

#Region "Implement IFormManagement"

    ''' <summary>
    ''' No actions from the main window are handled; it always reports success.
    ''' </summary>
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
        Return True
    End Function


    ''' <summary>
    ''' Validates, then refills the items diagnostic only when "Items" is selected; otherwise
    ''' nothing is fetched and True is still returned.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        If Not ValidateForm() Then Return False

        If lstDiagnosticType.SelectedItem = "Items" Then
            ' ValidateForm has already required CmpSeq, ProfileId and ia_id here, so of these
            ' fallbacks only the 0 for cl_id and AuxId can actually apply.
            pBLGetDiagnostic.FillItemsDiagnostic(IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq")), IIf(IsDBNull(GetHeaderRow()("cl_id")), 0, GetHeaderRow()("cl_id")), IIf(IsDBNull(GetHeaderRow()("AuxId")), 0, GetHeaderRow()("AuxId")), cboItemsTrxType.EditValue, IIf(IsDBNull(GetHeaderRow()("ia_id")), "", GetHeaderRow()("ia_id")))
        End If
        Return True
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return True
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
        Return True
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap

    End Sub

    ''' <summary>
    ''' Returns the same helper instance the form uses internally.
    ''' </summary>
    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub

    ''' <summary>
    ''' FromAction is ignored; the grid is always passed the same fixed arguments.
    ''' </summary>
    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock

        MyUtil.LockUnlockGrid(BLGetDiagnosticGridControl, True, True, Nothing)
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Return True
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Return True
    End Function

    ''' <summary>
    ''' Reports this form to the framework as a browse screen, matching its read-only grid.
    ''' </summary>
    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.Browse
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Return True
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink

    End Sub

    ''' <summary>
    ''' Runs every check instead of stopping at the first, so all errors are listed together. Each
    ''' failing check moves focus, so the last failing one keeps it. For example, with both profile
    ''' and company empty, two errors are added and focus ends on txtCompany.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        ' Clears earlier messages so errors from a previous attempt do not linger.
        MyUtil.ClearStatusError()
        Dim blnValidate As Boolean = True
        If Not MyUtil.ValidateSDValidators Then blnValidate = False
        If Not MyUtil.ValidateSDErrorValidators Then blnValidate = False
        If Not MyUtil.ValidateGridEditing(BLGetDiagnosticGridView) Then blnValidate = False
        If pBLGetDiagnostic.HasErrors Then blnValidate = False

        ' The login profile is required for every action, including the item and sales-order runs,
        ' not only for Log In.
        If IsDBNull(GetHeaderRow()("ProfileId")) Then
            txtProfile.Focus()
            SdStatus1.AddError("Log In cannot be empty")
            blnValidate = False
        End If
        If IsDBNull(GetHeaderRow()("CmpSeq")) Then
            txtCompany.Focus()
            SdStatus1.AddError("Company cannot be empty")
            blnValidate = False
        End If
        ' The password is only required while the box is enabled; after a successful login it is
        ' disabled, so later runs skip this check.
        If txtPassword.Text = "" AndAlso txtPassword.Enabled = True Then
            txtPassword.Focus()
            SdStatus1.AddError("Password cannot be empty")
            blnValidate = False
        End If
        ' With nothing selected in the list, neither branch runs and only the login fields are
        ' checked.
        If lstDiagnosticType.SelectedItem = "Items" Then
            If IsDBNull(GetHeaderRow()("ia_id")) Then
                txtItemsItemCode.Focus()
                SdStatus1.AddError("Item cannot be empty")
                blnValidate = False
            End If
        ElseIf lstDiagnosticType.SelectedItem = "Sales Order" Then
            If IsDBNull(GetHeaderRow()("cl_SalesOrder_id")) Then
                txtSalesOrderCustomer.Focus()
                SdStatus1.AddError("Customer cannot be empty")
                blnValidate = False
            End If
        End If
        If Not blnValidate Then MyUtil.ExpandErrorList()
        Return blnValidate

    End Function

#End Region

    ''' <summary>
    ''' Shows the parameter tabs, hides both pages and shows only the selected one. It also resets
    ''' that page's selections in both the row and the boxes, so values from an earlier choice never
    ''' carry over into the next run.
    ''' </summary>
    Private Sub lstDiagnosticType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDiagnosticType.SelectedIndexChanged
        Me.xtcParams.Visible = True
        Me.tbItems.PageVisible = False
        Me.tbSalesOrder.PageVisible = False

        If lstDiagnosticType.SelectedItem = "Items" Then
            Me.tbItems.PageVisible = True

            GetHeaderRow()("ia_id") = DBNull.Value
            GetHeaderRow()("ia_code") = ""
            GetHeaderRow()("ia_name") = ""
            txtItemsItemCode.Text = ""
            txtItemsItemName.Text = ""

            GetHeaderRow()("cl_id") = DBNull.Value
            GetHeaderRow()("cl_name") = ""
            txtItemsCustomer.Text = ""
            ' The customer box gets focus, leaving the item code as the next field to fill.
            txtItemsCustomer.Focus()
        ElseIf lstDiagnosticType.SelectedItem = "Sales Order" Then

            Me.tbSalesOrder.PageVisible = True

            GetHeaderRow()("cl_SalesOrder_id") = DBNull.Value
            GetHeaderRow()("cl_SalesOrder_name") = ""
            Me.txtSalesOrderCustomer.Text = ""
            Me.txtSalesOrderCustomer.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Validates, then runs the login diagnostic with company, profile and the typed password; the
    ''' result rows replace the grid content.
    ''' </summary>
    Private Sub btnLogIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogIn.Click
        If Not ValidateForm() Then Exit Sub
        pBLGetDiagnostic.FillLogInDiagnostic(IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq")), IIf(IsDBNull(GetHeaderRow()("ProfileId")), 0, GetHeaderRow()("ProfileId")), txtPassword.Text)

        ' Success means at least one row and ErrorFound = 0 in the first row; an empty result
        ' counts as failure.
        If pBLGetDiagnostic.Rows.Count > 0 AndAlso pBLGetDiagnostic.Rows(0)("ErrorFound") = 0 Then
            ' The credentials are locked, so every later diagnostic runs under the same company
            ' and profile.
            txtCompany.Enabled = False
            txtProfile.Enabled = False
            txtPassword.Enabled = False
            btnLogIn.Enabled = False

            Me.pnlDiagType.Visible = True
            lstDiagnosticType.Focus()
        Else
            ' On failure the diagnostic area stays hidden and the password remains editable for
            ' another try.
            Me.pnlDiagType.Visible = False
            Me.xtcParams.Visible = False
            Me.txtPassword.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the items diagnostic with company, Items-tab customer, the profile's salesman ID, the
    ''' transaction type and the item ID.
    ''' </summary>
    Private Sub btnRunItemsDiagnostic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRunItemsDiagnostic.Click
        If Not ValidateForm() Then Exit Sub
        pBLGetDiagnostic.FillItemsDiagnostic(IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq")), IIf(IsDBNull(GetHeaderRow()("cl_id")), 0, GetHeaderRow()("cl_id")), IIf(IsDBNull(GetHeaderRow()("AuxId")), 0, GetHeaderRow()("AuxId")), cboItemsTrxType.EditValue, IIf(IsDBNull(GetHeaderRow()("ia_id")), "", GetHeaderRow()("ia_id")))
        ' Labels the message column with the chosen item, for example code A1 and name Widget
        ' gives "Message For Product A1 - Widget".
        colstrMessage.Caption = "Message For Product " & GetHeaderRow()("ia_code") & " - " & GetHeaderRow()("ia_name")
    End Sub

    ''' <summary>
    ''' Runs the new-sales-order diagnostic with company, profile and the Sales Order tab's own
    ''' customer, then relabels the message column.
    ''' </summary>
    Private Sub btnRunSalesOrderDiagnostic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRunSalesOrderDiagnostic.Click
        If Not ValidateForm() Then Exit Sub
        pBLGetDiagnostic.FillNewSalesOrderDiagnostic(IIf(IsDBNull(GetHeaderRow()("CmpSeq")), 0, GetHeaderRow()("CmpSeq")), IIf(IsDBNull(GetHeaderRow()("ProfileId")), 0, GetHeaderRow()("ProfileId")), IIf(IsDBNull(GetHeaderRow()("cl_SalesOrder_id")), 0, GetHeaderRow()("cl_SalesOrder_id")))
        colstrMessage.Caption = "Message For New Sales Order"
    End Sub
End Class
