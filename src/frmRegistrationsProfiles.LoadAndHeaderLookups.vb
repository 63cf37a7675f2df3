' Sets up a registration-profile maintenance form on load, and handles the lookup fields of its
' header and the dependent columns of its grid. The Load handler applies security, registers the
' validator and error provider with the shared utility, prepares the header table through
' CreateTable, hides unused navigator buttons, sets the filter defaults and binds the lookup
' editors before calling ChangeAppConfiguration. The company, third-party and warehouse text boxes
' each call a help routine on F2 and on validation. That routine writes the chosen codes and names
' into the row returned by GetHeaderRow. The third-party and warehouse helps read CmpSeq from that
' same row, and it is 0 when no company is set. Editing the grid's third-party type or company
' cell blanks the dependent columns of the current grid row.
Partial Public Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

#Region " Private Variables "

#End Region

    Private Sub frmRegistrationsProfiles_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyUtil.FillSecurity(MainSettings, "MnuRegistrationsProfiles")

        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)
        DxErrorProvider1.ClearErrors()


        ' rg_idColumn goes to the shared initializer together with the binding source, navigator
        ' and status bar, so later MyUtil calls work on this form's data object.
        MyUtil.InitializeForm(pBLRegProfiles, BLRegProfilesBindingSource, pBLRegProfiles.rg_idColumn, SdNavigatorBar1, SdStatus1)
        MyUtil.UseMultiThread = False
        MyUtil.SetControlsMaxLength()

        'Prepare datatable for header lines.
        CreateTable()
        ' With this DevExpress grid setting on, only detail views defined in the grid's level tree
        ' are shown, not automatic child-relation views.
        grdRegProfiles.ShowOnlyPredefinedDetails = True

        MyUtil.SDGrid.SetProperties(BLRegProfilesGridView, _
                                    False, _
                                    False, _
                                    False, _
                                    True, _
                                    True, _
                                    True, _
                                    True, _
                                    False)

        ' Only the navigator buttons not listed in this block stay visible on this screen.
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Revision)
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Documents)
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.ThirdParty)
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Images)
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Memo)
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Print)
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Reports)
        Me.SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Configurator)


        MyUtil.AddGridView(BLRegProfilesGridView, AddressOf BLRegProfilesGridView_KeyDown)

        Tools.FillReferencesDataTables(DSInitialization.dtThirdParyType, DSInitialization.dtDeviceType) 'this datatable will be used for the combobox items

        ' The "from" date is built as a string and converted by Visual Basic to a Date. Because
        ' day and month are both 01, it gives 1 January of the login year whether the culture
        ' reads day or month first. For a login year Y, the range runs from 1 January Y to the
        ' login date.
        deFromDate.DateTime = "01/01/" & AppSettings.GetSettings.LoginDate.Year
        deTillDate.DateTime = AppSettings.GetSettings.LoginDate.Date

        cboActive.SelectedIndex = 0
        cboBlocked.SelectedIndex = 0

        ' The third-party combo gets an Integer here and the device-type combo a String.
        ' ShowThirdPartyHelp later compares this combo numerically, where 1 selects the "Client"
        ' header.
        cboThirdParty.EditValue = -1
        cboDeviceType.EditValue = "-1"

        ' The popup's minimum width is kept 25 pixels under the combo's width, with a minimum
        ' height of 25.
        cboThirdParty.Properties.PopupFormMinSize = New Size(cboThirdParty.Width - 25, 25)
        cboDeviceType.Properties.PopupFormMinSize = New Size(cboDeviceType.Width - 25, 25)

        ' Transparent selected and focused row colours keep the grid from painting a highlight
        ' over the cells.
        BLRegProfilesGridView.Appearance.SelectedRow.BackColor = System.Drawing.Color.Transparent
        BLRegProfilesGridView.Appearance.FocusedRow.BackColor = System.Drawing.Color.Transparent

        ' The printer-type lookup stores Code and shows Name. The "<Not Specified>" entry stores
        ' an empty string, and hiding the Code column leaves only names in the popup.
        Dim dtPrinter As New DataTable
        dtPrinter.Columns.Add("Code", Type.GetType("System.String"))
        dtPrinter.Columns.Add("Name", Type.GetType("System.String"))
        dtPrinter.Rows.Add("", "<Not Specified>")
        dtPrinter.Rows.Add("Zebra", "Zebra")
        dtPrinter.Rows.Add("Datamax O'neil", "Datamax O'neil")
        dtPrinter.Rows.Add("Text Buffer", "Text Buffer")

        RepositoryItemLookUpEditPrinterType.DataSource = dtPrinter.DefaultView
        RepositoryItemLookUpEditPrinterType.ValueMember = "Code"
        RepositoryItemLookUpEditPrinterType.DisplayMember = "Name"
        RepositoryItemLookUpEditPrinterType.PopulateColumns()
        RepositoryItemLookUpEditPrinterType.Columns("Code").Visible = False
        RepositoryItemLookUpEditPrinterType.ShowHeader = False

        ' getPaperWidthTable already binds and configures this editor itself; this line then sets
        ' the data source to the same table's view again.
        RepositoryItemLookUpEditPaperWidth.DataSource = getPaperWidthTable("").DefaultView

        'Fill Modules
        pBLModules.Fill(False)
        ' Only module rows with a negative menu_id are kept. CopyToDataTable throws on an empty
        ' row set, so the empty case falls back to Clone, which gives an empty table with the same
        ' columns for the bindings below.
        Dim rowsModules() As DataRow = pBLModules.Select("menu_id < 0")
        If rowsModules.Length > 0 Then dtModules = rowsModules.CopyToDataTable() Else dtModules = pBLModules.Clone

        Dim view As DataView
        ' Sorting a DataView and calling ToTable gives a new table already in smod_id order, which
        ' both module lookups then share.
        view = New DataView(dtModules)
        view.Sort = " smod_id ASC"
        dtModules = view.ToTable

        RepositoryItemLookUpEditApp.DataSource = dtModules
        RepositoryItemLookUpEditApp.DisplayMember = "smod_name"
        ' The stored value is smod_name, not smod_id, so the module is matched by name.
        RepositoryItemLookUpEditApp.ValueMember = "smod_name"

        LookUpEditModule.Properties.DataSource = dtModules
        LookUpEditModule.Properties.DisplayMember = "smod_name"
        LookUpEditModule.Properties.ValueMember = "smod_name"
        ' The default module is the first literal when a module of that name exists, otherwise the
        ' second.
        LookUpEditModule.EditValue = IIf(dtModules.Select("smod_name='Calia'").Length > 0, "Calia", "SellDor")

        ' This runs only after the module lookup has its default value.
        Call ChangeAppConfiguration()

        ' A message appears only when the returned text is not empty.
        Dim exp As String = Tools.GetOverRegProfilesNbUsers()
        If exp <> "" Then
            SD.Util.MyUtil.ShowMessage(exp, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    ''' <summary>
    ''' The paper-width lookup uses an Int32 Code with 0 for "&lt;Not Specified&gt;". The string
    ''' codes "3", "4" and "9" are converted to Int32 by the DataTable when each row is added. The
    ''' editor is configured here, so the caller only gets the table back.
    ''' </summary>
    Private Function getPaperWidthTable(ByVal printerType As String) As DataTable
        Dim dtPaperWidth As New DataTable
        dtPaperWidth.Columns.Add("Code", Type.GetType("System.Int32"))
        dtPaperWidth.Columns.Add("Name", Type.GetType("System.String"))
        dtPaperWidth.Rows.Add(0, "<Not Specified>")
        dtPaperWidth.Rows.Add("3", "3")
        dtPaperWidth.Rows.Add("4", "4")
        dtPaperWidth.Rows.Add("9", "9")

        RepositoryItemLookUpEditPaperWidth.DataSource = dtPaperWidth.DefaultView
        RepositoryItemLookUpEditPaperWidth.ValueMember = "Code"
        RepositoryItemLookUpEditPaperWidth.DisplayMember = "Name"
        RepositoryItemLookUpEditPaperWidth.PopulateColumns()
        RepositoryItemLookUpEditPaperWidth.Columns("Code").Visible = False
        RepositoryItemLookUpEditPaperWidth.ShowHeader = False

        Return dtPaperWidth
    End Function

#Region "Helps"

    Private Sub txtCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompany.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowCompanyHelp(True)
    End Sub

    ''' <summary>
    ''' Validating runs the help in non-F2 mode and never sets e.Cancel, so this handler never keeps
    ''' focus in the field.
    ''' </summary>
    Private Sub txtCompany_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCompany.Validating
        Me.ShowCompanyHelp(False)
    End Sub

    ''' <summary>
    ''' A read-only box returns True at once. Otherwise the result is True only when Show returns
    ''' True, and False when the user does not confirm or when an exception is caught and reported.
    ''' On a pick, the help writes CmpCode and CmpSeq into the header row and the text box; the last
    ''' argument of each binding is its default value.
    ''' </summary>
    Private Function ShowCompanyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtCompany.Properties.ReadOnly Then Return True

            Dim blHelp As New BLHelp
            Dim fHelp As New SD.SDHelpScreen

            fHelp.BlnFromF2 = blnFromKey
            fHelp.TouchScreen = False
            ' This is always False here, because a read-only box has already returned.
            fHelp.OnlyForDisplay = txtCompany.Properties.ReadOnly
            fHelp.SetHeaderValue("Company")
            fHelp.SourceDataRow = GetHeaderRow()
            fHelp.CallerControl = Me
            fHelp.AddValueBinding(txtCompany, "CmpCode", "Code", "")
            fHelp.AddValueBinding("CmpSeq", "Seq", DBNull.Value)

            fHelp.Initialize(blHelp.GetCompanyHelp(txtCompany.Text.Trim, "", ""))
            fHelp.AutoFitColumn = True

            fHelp.SetColumnProperty("AccCmpSeq", False, 0)
            If fHelp.Show Then Return True
        Catch exp As Exception
            SD.Util.MyUtil.CatchException(exp)
        End Try
    End Function

    Private Sub txtThirdParty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtThirdParty.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowThirdPartyHelp(True)
    End Sub

    Private Sub txtThirdParty_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtThirdParty.Validating
        Me.ShowThirdPartyHelp(False)
    End Sub

    Private Function ShowThirdPartyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtThirdParty.Properties.ReadOnly Then Return True

            ' IIf evaluates both arguments, so CmpSeq is read twice. A DBNull company gives 0 as
            ' the company filter for the help query.
            Dim intCmpSeq As Integer = IIf(IsDBNull(GetHeaderRow("CmpSeq")), 0, GetHeaderRow("CmpSeq"))
            Dim blHelp As New BLHelp
            Dim fHelp As New SD.SDHelpScreen

            fHelp.BlnFromF2 = blnFromKey
            fHelp.TouchScreen = False
            fHelp.OnlyForDisplay = txtThirdParty.Properties.ReadOnly
            ' An EditValue of 1 gives the "Client" header, and any other value gives "Salesman".
            fHelp.SetHeaderValue(IIf(cboThirdParty.EditValue = 1, "Client", "Salesman"))
            fHelp.SourceDataRow = GetHeaderRow()
            fHelp.CallerControl = Me
            fHelp.AddValueBinding(txtThirdParty, "AuxName", "Name", "")
            fHelp.AddValueBinding("AuxId", "Seq", DBNull.Value)

            fHelp.Initialize(blHelp.GetThirdPartyHelp(txtThirdParty.Text.Trim, intCmpSeq))
            fHelp.AutoFitColumn = True

            If fHelp.Show Then Return True
        Catch exp As Exception
            SD.Util.MyUtil.CatchException(exp)
        End Try
    End Function

    Private Sub txtWarehouse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWarehouse.KeyDown
        If MyUtil.IsF2KeyDown(e) Then ShowWarehouseHelp(True)
    End Sub

    Private Sub txtWarehouse_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWarehouse.Validating
        Me.ShowWarehouseHelp(False)
    End Sub

    Private Function ShowWarehouseHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If txtWarehouse.Properties.ReadOnly Then Return True

            Dim intCmpSeq As Integer = IIf(IsDBNull(GetHeaderRow("CmpSeq")), 0, GetHeaderRow("CmpSeq"))
            Dim blHelp As New BLHelp
            Dim fHelp As New SD.SDHelpScreen

            fHelp.BlnFromF2 = blnFromKey
            fHelp.TouchScreen = False
            fHelp.OnlyForDisplay = txtWarehouse.Properties.ReadOnly
            fHelp.SetHeaderValue("Warehouse")
            fHelp.SourceDataRow = GetHeaderRow()
            fHelp.CallerControl = Me
            fHelp.AddValueBinding(txtWarehouse, "WaName", "Name", "")
            ' The warehouse binds its Code into WaCode, whereas the third-party help binds Seq
            ' into AuxId.
            fHelp.AddValueBinding("WaCode", "Code", DBNull.Value)

            fHelp.Initialize(blHelp.GetWarehouseHelp(txtWarehouse.Text.Trim, intCmpSeq))
            fHelp.AutoFitColumn = True

            If fHelp.Show Then Return True
        Catch exp As Exception
            SD.Util.MyUtil.CatchException(exp)
        End Try
    End Function

    ''' <summary>
    ''' Changing the third-party type blanks the text box and both header fields, so a name picked
    ''' under the previous type cannot stay attached.
    ''' </summary>
    Private Sub cboThirdParty_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboThirdParty.EditValueChanged
        txtThirdParty.Text = ""
        GetHeaderRow("AuxName") = DBNull.Value  'To clear the prev description displayed
        GetHeaderRow("AuxID") = DBNull.Value    'To clear the prev code displayed
    End Sub

#End Region

    Private Sub BLRegProfilesGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BLRegProfilesGridView.CellValueChanged
        Dim strFieldName As String = e.Column.FieldName
    End Sub

    ''' <summary>
    ''' CellValueChanging fires while the editor value changes, before it is posted, and e.Value
    ''' holds the new editor value. A null or DBNull type is passed on as -1.
    ''' </summary>
    Private Sub BLRegProfilesGridView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BLRegProfilesGridView.CellValueChanging
        Dim strFieldName As String = e.Column.FieldName

        If strFieldName = Me.colrg_AuxType.FieldName Then

            ClearProfileThirdPartyInfo(If(IsDBNull(e.Value) OrElse e.Value Is Nothing, -1, CInt(e.Value)))

        ElseIf strFieldName = Me.colCmpCode.FieldName Then


            ' Only emptying the company clears the related columns; switching to another company
            ' leaves them as they are.
            If e.Value Is Nothing OrElse String.IsNullOrEmpty(e.Value.ToString()) Then
                sClearCompanyRelated()
            End If



        End If
    End Sub

    ''' <summary>
    ''' The third-party id, name, username and password are cleared before OpenProfileParams runs
    ''' with the new type.
    ''' </summary>
    Private Sub ClearProfileThirdPartyInfo(ByVal AuxType As Integer)

        GetGridRow(False)(colfk_aux_id.FieldName) = DBNull.Value
        GetGridRow(False)(colAuxName.FieldName) = DBNull.Value
        GetGridRow(False)(colRpauxUsername.FieldName) = DBNull.Value
        GetGridRow(False)(colRpauxPassword.FieldName) = DBNull.Value

        OpenProfileParams(True, AuxType)

    End Sub

    ''' <summary>
    ''' The id and name pairs for third party, warehouse, point of sale and batch are cleared.
    ''' Unlike ClearProfileThirdPartyInfo, this leaves the username and password columns untouched.
    ''' </summary>
    Private Sub sClearCompanyRelated()

        GetGridRow(False)(colfk_aux_id.FieldName) = DBNull.Value
        GetGridRow(False)(colAuxName.FieldName) = DBNull.Value

        GetGridRow(False)(colfk_wa_code.FieldName) = DBNull.Value
        GetGridRow(False)(colwa_name.FieldName) = DBNull.Value

        GetGridRow(False)(colfk_ps_code.FieldName) = DBNull.Value
        GetGridRow(False)(colPOSName.FieldName) = DBNull.Value

        GetGridRow(False)(colfk_bat_code.FieldName) = DBNull.Value
        GetGridRow(False)(colBatchName.FieldName) = DBNull.Value

    End Sub
End Class
