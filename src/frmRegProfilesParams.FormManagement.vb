' Shows and edits, in a grid, the parameter rows of one registration profile, held in a
' BLRegProfilesParams business object and driven by the shared MyUtil form-management helper. Load
' dereferences pBLProfilesParams and pDrRegProfile, so BlProfileParams and DrRegProfile must be
' assigned before the form is shown, along with AuxType and FrmStatus. Load then binds the grid,
' fills the lookup editors from small in-memory tables, copies the profile's app and id into the
' business object, and hides grid bands and columns according to that app value. Save delegates to
' MyUtil.FormSave, LockUnlock sets which cells are editable, and closing validates unless the form
' is browsing.
Option Explicit On

Imports SD
Imports SD.SDFormGrid
Imports SD.Utilities
Imports SD.ClassManip

Partial Public Class frmRegProfilesParams
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IFormManagement

#Region "Properties"
    Public Property MainSettings() As MainSettings
        Get
            ' Falls back to the shared MainSettings.MySettings the first time it is read with
            ' nothing assigned; Load passes this value to FillSecurity.
            If _MainSettings Is Nothing Then _MainSettings = MainSettings.MySettings
            Return _MainSettings
        End Get
        Set(ByVal value As MainSettings)

            _MainSettings = value
        End Set
    End Property

    ''' <summary>
    ''' Casts the grid view's focused data row to the typed profile-parameter row.
    ''' </summary>
    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_GetRegProfilesParamsRow
        Return CType(BLRegProfilesParamsGridView.GetFocusedDataRow, DSInitialization.spwm_GetRegProfilesParamsRow)
    End Function

    ''' <summary>
    ''' Business object that Load binds as the grid's data source and into which it writes AuxType,
    ''' App and RegId.
    ''' </summary>
    Public Property BlProfileParams() As BLRegProfilesParams
        Get
            Return pBLProfilesParams
        End Get
        Set(ByVal value As BLRegProfilesParams)
            pBLProfilesParams = value
        End Set
    End Property
    ''' <summary>
    ''' Registration profile row; Load reads its rg_app and rg_id columns to decide which bands show
    ''' and which registration the parameters belong to.
    ''' </summary>
    Public Property DrRegProfile() As DSInitialization.spwm_GetRegistrationsProfilesRow
        Get
            Return pDrRegProfile
        End Get
        Set(ByVal value As DSInitialization.spwm_GetRegistrationsProfilesRow)
            pDrRegProfile = value
        End Set
    End Property
    ''' <summary>
    ''' Load forwards this to the business object, and any value other than Customer hides the SO
    ''' username column.
    ''' </summary>
    Public Property AuxType() As Notification.ThirdPartyType
        Get
            Return pAuxType
        End Get
        Set(ByVal value As Notification.ThirdPartyType)
            pAuxType = value
        End Set
    End Property
    ''' <summary>
    ''' Requested opening mode: Browse keeps MyUtil in Browse, and every other value puts it in
    ''' EditOrDelete.
    ''' </summary>
    Public Property FrmStatus() As FormManagementStatus
        Get
            Return pFrmStatus
        End Get
        Set(ByVal value As FormManagementStatus)
            pFrmStatus = value
        End Set
    End Property
#End Region

    Private Sub frmRegProfilesParams_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'to focus on status bar for no data bound exception in case of invoices
        SdStatus1.Focus()
        ' Outside Browse mode, a failed validation cancels the close so the user can correct the
        ' grid.
        If MyUtil.FormStatus <> FormManagementStatus.Browse Then
            If Not ValidateForm() Then e.Cancel = True
        End If

        ' Disposes the registration-profile object whose column definitions Load used to read the
        ' profile row.
        pBlRegProfile.Dispose()


    End Sub

    Private Sub frmRegProfilesParams_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Security is taken from the registrations-profiles menu entry, so this form shares that
        ' entry's rights.
        MyUtil.FillSecurity(MainSettings, "MnuRegistrationsProfiles")
        With MyUtil
            ' Validator and error provider are registered before InitializeForm so the helper can
            ' use them once binding starts.
            .AddValidationControl(SdValidator1)
            .AddErrorProviderControl(DxErrorProvider1)
        End With

        DxErrorProvider1.ClearErrors()
        ' Binds the business object through the binding source, naming rgp_id as the identifying
        ' column and SdStatus1 as the status bar.
        MyUtil.InitializeForm(pBLProfilesParams, BLRegProfilesParamsBindingSource, pBLProfilesParams.rgp_idColumn, Nothing, SdStatus1)

        MyUtil.SetControlsMaxLength()

        MyUtil.UseMultiThread = False

        grdRegProfilesParams.ShowOnlyPredefinedDetails = True

        MyUtil.SDGrid.SetProperties(BLRegProfilesParamsGridView, False, False, False, True, True, True, True, False)
        grdRegProfilesParams.DataSource = pBLProfilesParams
        ' Status is set only after the grid has its data source, so the mode applies to the bound
        ' rows.
        If pFrmStatus = FormManagementStatus.Browse Then
            MyUtil.FormStatus = FormManagementStatus.Browse
        Else : MyUtil.FormStatus = FormManagementStatus.EditOrDelete
        End If
        ' Errors are cleared again because switching status can run validation and leave marks
        ' behind.
        DxErrorProvider1.ClearErrors()
        MyUtil.ClearStatusError()
        MyUtil.HideMessage()

        ' Registers the grid view with the helper together with its KeyDown handler.
        MyUtil.AddGridView(BLRegProfilesParamsGridView, AddressOf BLRegProfilesParamsGridView_KeyDown)

        pBLProfilesParams.AuxType = AuxType
        If AuxType <> Notification.ThirdPartyType.Customer Then colrgp_SOUsername.Visible = False
        '==========================================================================================

        ' Fill the Combobox SOPrintLayout ==========================================================================================
        Dim dtSOPrintLayout As New DataTable

        ' Each lookup below follows one pattern: an in-memory table whose ID is stored in the row
        ' and whose Name is displayed, with the ID column and header hidden; picking "Quantity
        ' Only" stores 1.
        dtSOPrintLayout.Columns.Add("ID", Type.GetType("System.Int32"))
        dtSOPrintLayout.Columns.Add("Name", Type.GetType("System.String"))

        dtSOPrintLayout.Rows.Add(New Object() {0, "Quantity & Amounts"})
        dtSOPrintLayout.Rows.Add(New Object() {1, "Quantity Only"})

        RepositoryItemLookUpEditSOPrintLayout.DataSource = dtSOPrintLayout.DefaultView
        RepositoryItemLookUpEditSOPrintLayout.ValueMember = "ID"
        RepositoryItemLookUpEditSOPrintLayout.DisplayMember = "Name"
        RepositoryItemLookUpEditSOPrintLayout.PopulateColumns()
        RepositoryItemLookUpEditSOPrintLayout.Columns("ID").Visible = False
        RepositoryItemLookUpEditSOPrintLayout.ShowHeader = False
        '==========================================================================================

        'Fill the Combobox ShowInventoryItems available QTY ============================================================================

        Dim dtInvItemsAvQty As New DataTable
        ' Stores 0 for the profile's warehouse and 1 for POS warehouses.
        dtInvItemsAvQty.Columns.Add("ID", Type.GetType("System.Int32"))
        dtInvItemsAvQty.Columns.Add("Name", Type.GetType("System.String"))

        dtInvItemsAvQty.Rows.Add(New Object() {0, "Profile Warehouse"})
        dtInvItemsAvQty.Rows.Add(New Object() {1, "Pos Warehouses"})

        RepositoryItemLookUpEditInvItemsAvQty.DataSource = dtInvItemsAvQty.DefaultView
        RepositoryItemLookUpEditInvItemsAvQty.ValueMember = "ID"
        RepositoryItemLookUpEditInvItemsAvQty.DisplayMember = "Name"
        RepositoryItemLookUpEditInvItemsAvQty.PopulateColumns()
        RepositoryItemLookUpEditInvItemsAvQty.Columns("ID").Visible = False
        RepositoryItemLookUpEditInvItemsAvQty.ShowHeader = False


        '=============================================================================================================================

        'Fill the Combobox printerType 24-06-2108 ====================================================================================

        Dim dtPrinterType As New DataTable

        ' Unlike the integer lookups, this one stores a string code: choosing "CPCL(Zebra)" writes
        ' "CPCL" into the row.
        dtPrinterType.Columns.Add("Code", Type.GetType("System.String"))
        dtPrinterType.Columns.Add("Name", Type.GetType("System.String"))

        dtPrinterType.Rows.Add(New Object() {"Other", "Other"})
        dtPrinterType.Rows.Add(New Object() {"CPCL", "CPCL(Zebra)"})
        dtPrinterType.Rows.Add(New Object() {"ExPCL", "ExPCL (Datamax O'neil)"})
        dtPrinterType.Rows.Add(New Object() {"EscPos", "EscPos"})

        RepositoryItemLookUpEditPrinterType.DataSource = dtPrinterType.DefaultView
        RepositoryItemLookUpEditPrinterType.ValueMember = "Code"
        RepositoryItemLookUpEditPrinterType.DisplayMember = "Name"
        RepositoryItemLookUpEditPrinterType.PopulateColumns()
        RepositoryItemLookUpEditPrinterType.Columns("Code").Visible = False
        RepositoryItemLookUpEditPrinterType.ShowHeader = False

        '================================================================================================================================


        RepositoryItemLookUpEditPaperWidth.DataSource = getPaperWidthTable("").DefaultView
        '==========================================================================================
        pBLProfilesParams.App = pDrRegProfile.Item(pBlRegProfile.rg_appColumn.ColumnName).ToString
        ' rg_id goes through its text form before CInt, so it must hold a number; a null value
        ' becomes an empty string and CInt throws.
        pBLProfilesParams.RegId = CInt(pDrRegProfile.Item(pBlRegProfile.rg_idColumn.ColumnName).ToString)

        ' Matching is on the exact app text; a value matching no case leaves every band and column
        ' visible. For example, "FillDor" keeps the Filldor band but hides the JobDor, ShelfDor,
        ' offline and SO print layout bands.
        Select Case pBLProfilesParams.App
            Case "SellDor"
                gridBandJobDor.Visible = False
                gridBandFilldor.Visible = False
                gridBandShelfDor.Visible = False

            Case "FillDor"
                colrgp_MachineID.Visible = False
                colrgp_ShiftNo.Visible = False

                gridBandJobDor.Visible = False

                colrgp_pendingInv.Visible = False
                gridBandSOPrintLayout.Visible = False
                colrgp_SDActivateOffline.Visible = False
                colrgp_OfflinePrintSpc.Visible = False
                gridBandOffline.Visible = False
                gridBandShelfDor.Visible = False

            Case "JobDor"
                colBatchName.Visible = False
                colPOSName.Visible = False
                colrgp_MachineID.Visible = False
                colrgp_ShiftNo.Visible = False
                gbShowItemAvailableQTY.Visible = False
                gridBandSOPrintLayout.Visible = False
                gridBandFilldor.Visible = False
                colrgp_SDActivateOffline.Visible = False
                colrgp_OfflinePrintSpc.Visible = False
                gridBandOffline.Visible = False
                gridBandShelfDor.Visible = False

            ' Both apps share one layout that also hides the printer and SellDor/FillDor bands.
            Case "Calia", "PersoDor"

                colBatchName.Visible = False
                gridBandSelldorFilldor.Visible = False
                gridBandJobDor.Visible = False
                gbShowItemAvailableQTY.Visible = False
                gridBandSOPrintLayout.Visible = False
                gridBandPrinters.Visible = False
                gridBandFilldor.Visible = False
                colrgp_SDActivateOffline.Visible = False
                colrgp_OfflinePrintSpc.Visible = False
                gridBandOffline.Visible = False
                gridBandShelfDor.Visible = False

            ' The only case that keeps gridBandShelfDor visible while hiding the offline band and
            ' POS-related columns.
            Case "ShelfDor"
                gridBandJobDor.Visible = False
                gridBandFilldor.Visible = False
                colBatchName.Visible = False
                gridBandJobDor.Visible = False
                gbShowItemAvailableQTY.Visible = False
                gridBandSOPrintLayout.Visible = False
                colrgp_SDActivateOffline.Visible = False
                colrgp_OfflinePrintSpc.Visible = False
                colPOSName.Visible = False
                colrgp_MachineID.Visible = False
                colrgp_ShiftNo.Visible = False
                gridBandOffline.Visible = False


            ' Hides only the SO print layout column, not its band, unlike the other apps.
            Case "CuantoDor"
                colBatchName.Visible = False

                colrgp_SOUsername.Visible = False
                colrgp_SDActivateOffline.Visible = False
                colrgp_OfflinePrintSpc.Visible = False
                colrgp_MachineID.Visible = False
                colrgp_ShiftNo.Visible = False

                colrgp_pendingInv.Visible = False
                colrgp_SOPrintLayout.Visible = False
                gridBandOffline.Visible = False


                gridBandJobDor.Visible = False
                gridBandFilldor.Visible = False
                gridBandShelfDor.Visible = False

        End Select


        'Fill the Combobox PCWhs =====================================================================================================
        Dim dt As New DataTable

        ' Warehouse source lookup: 0 means the profile's warehouse, 1 the POS warehouse.
        dt.Columns.Add("Code", Type.GetType("System.Int32"))
        dt.Columns.Add("Name", Type.GetType("System.String"))

        dt.Rows.Add(New Object() {0, "Profile WHS"})
        dt.Rows.Add(New Object() {1, "POS WHS"})

        RepositoryItemLookUpEditPCWhs.DataSource = dt.DefaultView
        RepositoryItemLookUpEditPCWhs.ValueMember = "Code"
        RepositoryItemLookUpEditPCWhs.DisplayMember = "Name"
        RepositoryItemLookUpEditPCWhs.PopulateColumns()
        RepositoryItemLookUpEditPCWhs.Columns("Code").Visible = False
        RepositoryItemLookUpEditPCWhs.ShowHeader = False
        '==========================================================================================================================

        Dim dt2 As New DataTable
        ' Customer-visibility lookup where 0 means none chosen, 1 all customers and 2 only the
        ' salesman's customers.
        dt2.Columns.Add("Id", Type.GetType("System.Int32"))
        dt2.Columns.Add("Name", Type.GetType("System.String"))

        dt2.Rows.Add(New Object() {0, "<Not Specified>"})
        dt2.Rows.Add(New Object() {1, "ALL Customers"})
        dt2.Rows.Add(New Object() {2, "Salesman Customers"})

        RepositoryItemLookUpEditShowCust.DataSource = dt2.DefaultView
        RepositoryItemLookUpEditShowCust.ValueMember = "Id"
        RepositoryItemLookUpEditShowCust.DisplayMember = "Name"
        RepositoryItemLookUpEditShowCust.PopulateColumns()
        RepositoryItemLookUpEditShowCust.Columns("Id").Visible = False
        RepositoryItemLookUpEditShowCust.ShowHeader = False

    End Sub


    ''' <summary>
    ''' Builds the paper-width lookup as decimal inch values and also binds it to the paper-width
    ''' editor itself, so the Load caller's assignment sets the same table's view a second time.
    ''' </summary>
    Private Function getPaperWidthTable(ByVal printerType As String) As DataTable
        Dim dt As New DataTable

        ' The Decimal column converts the literals, so choosing "2.95 inch" stores 2.95 as a
        ' decimal.
        dt.Columns.Add("Code", Type.GetType("System.Decimal"))
        dt.Columns.Add("Name", Type.GetType("System.String"))

        dt.Rows.Add(New Object() {2.9, "2.9 inch"})
        dt.Rows.Add(New Object() {2.95, "2.95 inch"})
        dt.Rows.Add(New Object() {3, "3 inch"})
        dt.Rows.Add(New Object() {3.15, "3.15 inch"})
        dt.Rows.Add(New Object() {4.1, "4.1 inch"})
        dt.Rows.Add(New Object() {8.5, "8.5 inch"})

        RepositoryItemLookUpEditPaperWidth.DataSource = dt.DefaultView
        RepositoryItemLookUpEditPaperWidth.ValueMember = "Code"
        RepositoryItemLookUpEditPaperWidth.DisplayMember = "Name"
        RepositoryItemLookUpEditPaperWidth.PopulateColumns()
        RepositoryItemLookUpEditPaperWidth.Columns("Code").Visible = False
        RepositoryItemLookUpEditPaperWidth.ShowHeader = False
        Return dt
    End Function
#Region "IFormManagement"
    ''' <summary>
    ''' Boolean interface members with empty bodies return False, the Visual Basic default.
    ''' </summary>
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete

    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm
    End Sub

    ''' <summary>
    ''' Always returns True, so every add or edit request is accepted.
    ''' </summary>
    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
    End Sub

    ''' <summary>
    ''' Hands the shared helper to callers, which then drive this form through it.
    ''' </summary>
    Public Function FormManagement() As FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub

    ''' <summary>
    ''' Grid locking runs twice: once with fixed arguments and no column list, then with the lock
    ''' flag true only in Browse and with the aux username and password columns named.
    ''' </summary>
    Public Sub LockUnlock(ByVal FromAction As FormManagementStatus) Implements IFormManagement.LockUnlock

        MyUtil.LockUnlockGrid(grdRegProfilesParams, True, True, Nothing)
        MyUtil.LockUnlockGrid(grdRegProfilesParams, FromAction = FormManagementStatus.Browse, True, New String() {colRpauxUsername.Name, colRpauxPassword.Name})
        ' The row id and the profile foreign key stay read-only in every mode, whatever the calls
        ' above set.
        BLRegProfilesParamsGridView.Columns(colrgp_id.FieldName).OptionsColumn.ReadOnly = True
        BLRegProfilesParamsGridView.Columns(colfk_rg_id.FieldName).OptionsColumn.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Always reports success, without moving to another record.
    ''' </summary>
    Public Function MoveCursor(ByVal MoveStatus As MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
    End Function

    Public Function RefreshForm(ByVal FromAction As FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
    End Function

    ''' <summary>
    ''' Any exception from FormSave is shown to the user, and callers then see False.
    ''' </summary>
    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try
            ' A False result from FormSave returns False without showing a message; only
            ' exceptions reach CatchException.
            If Not MyUtil.FormSave() Then Return False
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reports a grid screen, matching the single grid that holds every parameter row.
    ''' </summary>
    Public Function ScreenType() As SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SDScreenMap.ScreenType.Grid
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
    End Sub

#End Region

End Class
