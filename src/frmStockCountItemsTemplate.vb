' Maintains shelf stock count templates: a header with date, description, currency and, depending
' on a company parameter, a customer, a customer category or an activity, plus a grid of item and
' unit detail lines. The form implements SD.IFormManagement, so the SD.FormManagement held in
' MyUtil drives navigation, editing, validation and saving through the callbacks here. MoveCursor
' loads the header first and then the detail lines matching its sth_seq, and Save hands the detail
' rows to the header object before the three-step save. F2 and Validating handlers open lookup
' screens that write the chosen values into the header row or the focused grid row. Items can also
' be filled from a catalog on a background worker while a modal loading dialog waits, and an
' existing template can be copied into a new one.
Imports SD.Util
Imports SD.ClassManip


Public Class frmStockCountItemsTemplate
    Implements SD.IFormManagement

    ''' <summary>
    ''' Form manager bound to this form; every navigation, lock, validation and save step below goes
    ''' through it.
    ''' </summary>
    Dim MyUtil As SD.FormManagement = New SD.FormManagement(Me)
    Dim pDS As DataSet
    ''' <summary>
    ''' Header business object; it is created in Load, registered with MyUtil as the form's main
    ''' table, and also serves as a source of column names for bindings.
    ''' </summary>
    Dim pBLShelfStockTemplateHeader As BLShelfStockTemplateHeader
    ''' <summary>
    ''' Detail business object bound to the grid; FillBlankInForm replaces it, and catalog filling
    ''' writes into it from the worker thread.
    ''' </summary>
    Dim pBLShelfStockTemplateDetail As BLShelfStockTemplateDetail
    ''' <summary>
    ''' Runs the catalog fill off the UI thread; its argument is a btnAction value.
    ''' </summary>
    Private WithEvents bgWorker As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker
    Dim dlgloading As dlgLoading
    Private _MainSettings As SD.MainSettings
    Public pGetRow As System.Data.DataRow

    ''' <summary>
    ''' Falls back to the shared SD.MainSettings.MySettings the first time it is read if nothing was
    ''' assigned.
    ''' </summary>
    Public Property MainSettings() As SD.MainSettings
        Get
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal Value As SD.MainSettings)
            _MainSettings = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the form manager's current header row typed as the generated header row; WithEndEdit
    ''' is handed straight to GetCurrentRow.
    ''' </summary>
    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_FillShelfStockTemplateHeaderRow
        GetHeaderRow = CType(MyUtil.GetCurrentRow(WithEndEdit), DSInitialization.spwm_FillShelfStockTemplateHeaderRow)
    End Function

    ''' <summary>
    ''' Returns the grid's focused data row typed as a detail row.
    ''' </summary>
    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_FillShelfStockTemplateDetailRow
        GetGridRow = CType(BLShelfStockTemplateDetailGridView.GetFocusedDataRow, DSInitialization.spwm_FillShelfStockTemplateDetailRow)
    End Function

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    ''' <summary>
    ''' Lists only this company's templates, filtered by CompanySeq, and binds the chosen row's
    ''' sequence into the current header row's sth_seq; the page reloads only when the user confirms
    ''' a choice.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        Dim BindInstance As New BLShelfStockTemplateHeader
        Dim Helper As New SD.SDHelpScreen
        Helper.BlnBrowsing = True
        Helper.SetHeaderValue("Browse")
        Helper.SourceDataRow = GetHeaderRow(False)
        Helper.CallerControl = Me
        Helper.Initialize(BindInstance.Find("", " Where fk_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
        Helper.AutoFitColumn = True
        Helper.AddValueBinding(BindInstance.sth_seqColumn.ColumnName, "Sequence", GetHeaderRow(False).sth_seq)

        If Helper.Show Then
            MyUtil.ReloadPage()
        End If

    End Function


    ''' <summary>
    ''' Any exception thrown by the form manager's delete is swallowed and reported as False, like a
    ''' refused delete.
    ''' </summary>
    Public Function [Delete]() As Boolean Implements SD.IFormManagement.Delete
        Try
            If Not MyUtil.FormDelete Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm
    End Sub

    ''' <summary>
    ''' A new template defaults its date to today, while editing an existing one moves focus to the
    ''' grid and reapplies the currency's decimal format.
    ''' </summary>
    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        If IsAdd Then
            Sth_dateDateEdit.Focus()
            GetHeaderRow(False)(pBLShelfStockTemplateHeader.sth_dateColumn.ColumnName) = Date.Today
        Else
            BLShelfStockTemplateDetailGridControl.Focus()
            SetDecimals()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Discards the current detail object after clearing it and starts a fresh empty one, so a
    ''' blank form carries no lines from the previous record.
    ''' </summary>
    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
        pBLShelfStockTemplateDetail.MyUtil.Clear()
        pBLShelfStockTemplateDetail = Nothing
        pBLShelfStockTemplateDetail = New BLShelfStockTemplateDetail
        Return True
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
        SDScreenMap.AddRoot("ShortCuts", True)
    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub

    ''' <summary>
    ''' Header controls lock in View mode. Duplicating is allowed only in View mode and catalog
    ''' filling only outside it. The grid is first reset with both flags False and then locked
    ''' according to the View flag, with a one-element lookup list holding an empty string.
    ''' </summary>
    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        MyUtil.LockUnlockControls(pnlHeader, FromAction = SD.FormManagementStatus.View)
        btnDuplicateTransaction.Enabled = FromAction = SD.FormManagementStatus.View
        btnFillItemsFromCatalog.Enabled = FromAction <> SD.FormManagementStatus.View
        Dim arrLookup(0) As String
        arrLookup(0) = ""
        MyUtil.LockUnlockGrid(BLShelfStockTemplateDetailGridControl, False, False)
        MyUtil.LockUnlockGrid(BLShelfStockTemplateDetailGridControl, FromAction = SD.FormManagementStatus.View, True, arrLookup)
    End Sub

    ''' <summary>
    ''' A pending ShelfStockTemplateHeaderID takes priority over the requested move: that record is
    ''' loaded as Current and the ID is reset to 0, so it applies only once. Otherwise the move
    ''' starts from the form's primary key value. Detail lines are loaded only when the header load
    ''' succeeds.
    ''' </summary>
    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try
            Dim blnResult As Boolean
            If pShelfStockTemplateHeaderID = 0 Then
                blnResult = MyUtil.CurrentMyUtil.Fill(MoveStatus, GetStringValue(MyUtil.GetFormPKValue("0")))
            Else
                blnResult = MyUtil.CurrentMyUtil.Fill(SD.MoveCursorStatus.Current, pShelfStockTemplateHeaderID)
                pShelfStockTemplateHeaderID = 0
            End If
            If blnResult Then
                pBLShelfStockTemplateDetail.Fill(SD.MoveCursorStatus.Current, GetHeaderRow(False).sth_seq)
                SetDecimals()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' The layout is chosen by this form's security menu name. The report receives the company
    ''' sequence and the current template's sequence as parameters. It returns True only when a
    ''' layout was picked, and False when the user picks none or an exception is caught.
    ''' </summary>
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Try
            Dim Report As SD.ReportManip = New SD.ReportManip(SD.MainSettings.MySettings)
            Dim SDPrintReportParam As New SD.SDPrintReportParam
            SDPrintReportParam.Preview = PreviewReport
            Dim myRowResult As DataRow
            myRowResult = Report.SelectReportLayout(MyUtil.FormSecurity.MenuName, SDPrintReportParam)
            If myRowResult IsNot Nothing Then
                Dim rptV As New BlReportLayoutByMenu
                ' The selected layout row provides both the report file path and the data source
                ' location for the first binding source.
                Report.LoadMainReport(myRowResult(rptV.rptpathColumn.ColumnName))
                Report.CreateParameter("@intCmpSeq", AppSettings.GetSettings.CompanySeq)
                Report.CreateParameter("@intSthSeq", GetHeaderRow(False).sth_seq)
                Report.BindingSources(0).Location = myRowResult(rptV.rptdatasrcColumn.ColumnName)
                Report.SetDefaultFormula(AppSettings.GetSettings.CompanyName, AppSettings.GetSettings.CompanyAdress, AppSettings.GetSettings.CompanyTel _
                , AppSettings.GetSettings.CompanyVatRegNo, Me.Text, "V Dolphin " & SD.MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion _
                , myRowResult(rptV.rptpathColumn.ColumnName))
                ' The second argument is the inverse of the preview flag.
                Report.ShowReport(Me.Text & " Report", Not PreviewReport)
                Return True
            End If
        Catch ex As Exception
            CatchException(ex, "")
        End Try
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function


    ''' <summary>
    ''' The detail rows must be copied onto the header object before BeginSave so the save carries
    ''' them. An empty detail table makes CopyToDataTable throw InvalidOperationException, which the
    ''' Catch turns into False. Each of the three save steps must succeed before the next one runs.
    ''' </summary>
    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try
            pBLShelfStockTemplateHeader.dtShelfStockTemplateDetail = pBLShelfStockTemplateDetail.Select("1=1").CopyToDataTable
            If Not MyUtil.BeginSave Then
                Return False
            End If
            If Not MyUtil.FormSave Then
                Return False
            End If
            If Not MyUtil.EndSave Then
                Return False
            End If
            Return True
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.MultiTransacItemGrid
    End Function

    ''' <summary>
    ''' Unlike Browse, the company filter is passed here as a fragment beginning with "And" instead
    ''' of a full Where clause.
    ''' </summary>
    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Dim sSearch As New SD.SDSearchScreen
        sSearch.SourceDataRow = GetHeaderRow(False)
        sSearch.AddValueBinding(pBLShelfStockTemplateHeader.sth_seqColumn.ColumnName, "Sequence", GetHeaderRow(False).sth_seq)
        sSearch.Initialize(New BLShelfStockTemplateHeader(), " And fk_cmp_seq = " & AppSettings.GetSettings.CompanySeq)
        If sSearch.Show Then
            MyUtil.ReloadPage()
        End If
    End Function

    ''' <summary>
    ''' Relates header sth_seq to detail fk_sth_seq under the relation name that the grid key
    ''' handlers pass to GridKeyPress, then binds the grid to the detail object.
    ''' </summary>
    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        Try
            MyUtil.LinkTable("ShelfStockTemplateHeader_ShelfStockTemplateDetail", pBLShelfStockTemplateHeader.sth_seqColumn, pBLShelfStockTemplateDetail.fk_sth_seqColumn)
            BLShelfStockTemplateDetailGridControl.DataSource = pBLShelfStockTemplateDetail
        Catch ex As Exception
            CatchException(ex, "Error while setting up link")
        End Try

    End Sub

    ''' <summary>
    ''' Every check runs even after an earlier one fails, so the status list shows all problems at
    ''' once, and the error list is expanded only when at least one check failed.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()
        Dim mResult As Boolean = True

        'validate info of header
        If Not ValidateHeader() Then
            mResult = False
        End If

        'validate duplicate transaction
        Dim dTable As New DataTable
        ' A Nothing table means the duplicate query itself failed, and this blocks the save
        ' without adding a message of its own. Any returned row means a matching template exists,
        ' and its first column is shown in the error.
        dTable = dtCheckDuplicateShelfStockTemplate()
        If dTable Is Nothing Then
            mResult = False
        ElseIf dTable.Rows.Count > 0 Then
            SdStatus1.AddError("Duplicate Shelf Stock Template: " & dTable.Rows(0).Item(0))
            mResult = False
        End If

        If Not MyUtil.ValidateGridEditing(BLShelfStockTemplateDetailGridView) Then mResult = False
        If pBLShelfStockTemplateDetail.HasErrors Then mResult = False
        If pBLShelfStockTemplateDetail.DefaultView.Count = 0 Then
            SdStatus1.AddError("Please Fill Items In The Grid")
            mResult = False
        End If

        'Check Duplicate Item In Grid
        Dim sort = From p In pBLShelfStockTemplateDetail.DefaultView.Cast(Of Object)() _
                   Group By item = p!ia_item_code, unit = p!fk_un_code _
                   Into ProcCount = Count() Where ProcCount > 1 _
                   Select item, unit _
                   Order By item, unit

        For Each vRow In sort
            SdStatus1.AddError("Duplicate Item: " & vRow.item & " (" & vRow.unit & ") " & " In Grid ")
            mResult = False
        Next

        If Not mResult Then
            MyUtil.ExpandErrorList()
        End If
        Return mResult
    End Function

    ''' <summary>
    ''' Runs explicit form validation, then both validator sets and the header's own row errors.
    ''' Each failure only clears the result, so all messages are collected.
    ''' </summary>
    Public Function ValidateHeader() As Boolean
        MyUtil.ClearStatusError()
        ValidateHeader = True
        MyUtil.ValidateFormExplicit()
        If Not MyUtil.ValidateSDValidators() Then ValidateHeader = False
        If Not MyUtil.ValidateSDErrorValidators() Then ValidateHeader = False
        If pBLShelfStockTemplateHeader.HasErrors Then ValidateHeader = False

    End Function

    ''' <summary>
    ''' Record to open on the next MoveCursor; 0 means none is pending.
    ''' </summary>
    Dim pShelfStockTemplateHeaderID As Double
    Public Property ShelfStockTemplateHeaderID() As Double
        Get
            Return pShelfStockTemplateHeaderID
        End Get
        Set(ByVal value As Double)
            pShelfStockTemplateHeaderID = value
        End Set
    End Property

    Private Sub frmStockCountItemsTemplate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pBLShelfStockTemplateHeader = New BLShelfStockTemplateHeader
        pBLShelfStockTemplateDetail = New BLShelfStockTemplateDetail

        ' The company parameter decides which of customer category (0), customer (1) or activity
        ' (2) the template is keyed by, and only the matching label and editor stay visible. In
        ' activity mode the catalog fill button is hidden as well. Any other value leaves the
        ' designer defaults.
        If AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 0 Then 'Customer Category
            lblClientCategory.Visible = True
            Cc_nameTextEdit.Visible = True
            lblClient.Visible = False
            Cust_nameTextEdit.Visible = False
            lblActivity.Visible = False
            Act_nameTextEdit.Visible = False
        ElseIf AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 1 Then 'Customer
            lblClientCategory.Visible = False
            Cc_nameTextEdit.Visible = False
            lblClient.Visible = True
            Cust_nameTextEdit.Visible = True
            lblActivity.Visible = False
            Act_nameTextEdit.Visible = False
        ElseIf AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 2 Then 'Activity
            lblClientCategory.Visible = False
            Cc_nameTextEdit.Visible = False
            lblClient.Visible = False
            Cust_nameTextEdit.Visible = False
            lblActivity.Visible = True
            Act_nameTextEdit.Visible = True
            btnFillItemsFromCatalog.Visible = False
        End If

        MyUtil.FillSecurity(MainSettings, "MnuStockCountItemsTemplate")

        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)

        ' Registers the header object, its binding source and key column, the navigator and the
        ' status bar; the business objects must be created before this call.
        MyUtil.InitializeForm(pBLShelfStockTemplateHeader, BLShelfStockTemplateHeaderBindingSource, pBLShelfStockTemplateHeader.sth_seqColumn _
         , SdNavigatorBar1, SdStatus1)

        MyUtil.SetControlsMaxLength()
        MyUtil.UseMultiThread = False
        BLShelfStockTemplateDetailGridControl.ShowOnlyPredefinedDetails = True
        MyUtil.SDGrid.SetProperties(BLShelfStockTemplateDetailGridView, False, False, False, True, True, True, True)
        BLShelfStockTemplateDetailGridView.OptionsView.ColumnAutoWidth = False
        ' Registers the grid with the form manager along with the same KeyDown handler that the
        ' grid events call directly.
        MyUtil.AddGridView(BLShelfStockTemplateDetailGridView, AddressOf BLShelfStockTemplateDetailGridView_KeyDown)
    End Sub

    Private Sub BLShelfStockTemplateDetailGridView_CellValueChanged(ByVal sender As Object, _
        ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
        Handles BLShelfStockTemplateDetailGridView.CellValueChanged

        Try
            Dim cc As String = e.Column.FieldName
        Catch ex As Exception
            CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the grid gets focus in an editable mode with a valid header and no rows yet, it
    ''' simulates Ctrl+N so that the first detail line is added automatically.
    ''' </summary>
    Private Sub BLShelfStockTemplateDetailGridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLShelfStockTemplateDetailGridView.GotFocus
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        If Not ValidateHeader() Then Exit Sub
        If BLShelfStockTemplateDetailGridView.RowCount = 0 Then
            If ValidateHeader() Then
                Dim E1 As System.Windows.Forms.KeyEventArgs = New System.Windows.Forms.KeyEventArgs(Keys.Control Or Keys.N)
                BLShelfStockTemplateDetailGridView_KeyDown(sender, E1)
            End If
        End If


    End Sub

    Private Sub BLShelfStockTemplateDetailGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles BLShelfStockTemplateDetailGridView.InvalidRowException
        ' NoAction stops the grid from showing its own message or taking its own action when a row
        ' fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' GetGridKeyPress maps the key to "R", "N" or something else. "R" and "N" are passed on to
    ''' GridKeyPress with the header row and the relation name. Otherwise, pressing Enter in the
    ''' quantity column of the last row also adds a line. When the key is not handled, F2 on the
    ''' item code column opens the item lookup.
    ''' </summary>
    Private Sub BLShelfStockTemplateDetailGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BLShelfStockTemplateDetailGridView.KeyDown
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        MyUtil.SDGrid.SuppressEscape(BLShelfStockTemplateDetailGridView, e)
        Dim sResult As String = MyUtil.SDGrid.GetGridKeyPress(BLShelfStockTemplateDetailGridView, e)
        Select Case sResult
            Case "R"
                sResult = MyUtil.SDGrid.GridKeyPress(BLShelfStockTemplateDetailGridView, e, _
                             colia_item_code.FieldName, GetHeaderRow(True), "ShelfStockTemplateHeader_ShelfStockTemplateDetail", Nothing)

            Case "N"
                ' A new line is refused while the header is invalid. While the detail table has
                ' errors, no line is added and sResult stays "N", so F2 help is skipped too.
                If Not ValidateHeader() Then
                    Exit Sub
                End If
                If Not pBLShelfStockTemplateDetail.HasErrors Then
                    Dim dtrDuplicate As DataRow = Nothing
                    ' Editor validation errors are ignored so that the editor still closes and its
                    ' value is committed before the new row is created.
                    Try
                        BLShelfStockTemplateDetailGridView.ValidateEditor()
                    Catch ex As Exception
                        'Do nothing
                    End Try
                    BLShelfStockTemplateDetailGridView.CloseEditor()

                    sResult = MyUtil.SDGrid.GridKeyPress(BLShelfStockTemplateDetailGridView, e, _
                                                         colia_item_code.FieldName, GetHeaderRow(True), "ShelfStockTemplateHeader_ShelfStockTemplateDetail", dtrDuplicate)
                End If
            Case Else
                If e.KeyCode = Keys.Enter And BLShelfStockTemplateDetailGridView.FocusedColumn Is colstd_qty _
                And BLShelfStockTemplateDetailGridView.FocusedRowHandle = BLShelfStockTemplateDetailGridView.RowCount - 1 Then
                    sResult = "N"
                    Dim dtrDuplicate As DataRow = Nothing
                    sResult = MyUtil.SDGrid.GridKeyPress(BLShelfStockTemplateDetailGridView, New System.Windows.Forms.KeyEventArgs(Keys.Control Or Keys.N), _
                                 colia_item_code.FieldName, GetHeaderRow(True), "ShelfStockTemplateHeader_ShelfStockTemplateDetail", dtrDuplicate)
                    ' Exits directly so that the F2 check below does not run on the focused column
                    ' after the new row is added.
                    Exit Sub
                Else
                    sResult = ""
                End If
        End Select
        If sResult = "" Then
            Select Case BLShelfStockTemplateDetailGridView.FocusedColumn.FieldName
                Case colia_item_code.FieldName
                    If MyUtil.IsF2KeyDown(e) Then
                        ShowItemeGridHelp(True, BLShelfStockTemplateDetailGridView.GetFocusedRowCellValue(colia_item_code))
                    End If
            End Select
        End If

    End Sub

    Private Sub BLShelfStockTemplateDetailGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles BLShelfStockTemplateDetailGridView.ValidateRow
        MyUtil.ValidateRow(BLShelfStockTemplateDetailGridView, e)
    End Sub

    ''' <summary>
    ''' An item code cell is accepted only if the item lookup resolves it. Because e.Value is a
    ''' property, Visual Basic passes it by copy-in and copy-out, so the code chosen in the help is
    ''' written back into the editor value.
    ''' </summary>
    Private Sub BLShelfStockTemplateDetailGridView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles BLShelfStockTemplateDetailGridView.ValidatingEditor
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        Select Case BLShelfStockTemplateDetailGridView.FocusedColumn.FieldName
            Case colia_item_code.FieldName
                e.Valid = ShowItemeGridHelp(False, e.Value)
        End Select
    End Sub


    ''' <summary>
    ''' Reapplies the decimal format on every key press as well as on F2, so the price format
    ''' follows the currency as soon as it changes.
    ''' </summary>
    Private Sub Cura_Code1TextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cura_code1TextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowCurrencyHelp(True)
        End If
        SetDecimals()
    End Sub

    Private Sub Cura_Code1TextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Cura_code1TextEdit.Validating
        ShowCurrencyHelp(False)
        SetDecimals()
    End Sub

    Private Sub Cust_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cust_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowCustomerHelp(True)
        End If
    End Sub

    Private Sub Cust_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Cust_nameTextEdit.Validating
        ShowCustomerHelp(False)
    End Sub

    Private Sub Cc_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cc_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowCustomerCategoryHelp(True)
        End If
    End Sub

    Private Sub Cc_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Cc_nameTextEdit.Validating
        ShowCustomerCategoryHelp(False)
    End Sub

    Private Sub act_nameTextEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Act_nameTextEdit.KeyDown
        If MyUtil.IsF2KeyDown(e) Then
            ShowActivityHelp(True)
        End If
    End Sub

    Private Sub act_nameTextEdit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Act_nameTextEdit.Validating
        ShowActivityHelp(False)
    End Sub


    ''' <summary>
    ''' Read-only editors return True without opening the lookup, so validation passes in locked
    ''' mode. On a confirmed choice, the currency code, sequence, decimal count and name are written
    ''' into the header row, and GetHeaderRow(True) is then called. The function returns False if
    ''' the user cancels or an exception is caught.
    ''' </summary>
    Private Function ShowCurrencyHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Cura_code1TextEdit.Properties.ReadOnly Then Return True
            Dim hlp As New BLHelp
            Dim helper As New SD.SDHelpScreen
            helper.BlnFromF2 = blnFromKey
            helper.TouchScreen = False

            helper.OnlyForDisplay = Cura_code1TextEdit.Properties.ReadOnly

            helper.SetHeaderValue("Currency")
            helper.SourceDataRow = GetHeaderRow(False)
            helper.CallerControl = Me

            helper.AddValueBinding(Cura_code1TextEdit, pBLShelfStockTemplateHeader.cura_code1Column.ColumnName, "Code")
            helper.AddValueBinding(pBLShelfStockTemplateHeader.fk_cura_seqColumn.ColumnName, "Seq")

            helper.AddValueBinding(pBLShelfStockTemplateHeader.cura_decColumn.ColumnName, "Decimal")
            helper.AddValueBinding(pBLShelfStockTemplateHeader.cura_name1Column.ColumnName, "Name")

            helper.Initialize(hlp.GetCurHelp(Cura_code1TextEdit.Text.Trim, ""))
            helper.AutoFitColumn = True
            If helper.Show Then
                GetHeaderRow(True)
                Return True
            End If
        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Lists only unblocked customers of the current company. The choice fills the customer's name
    ''' and ID as well as the customer's category ID and name, and the catalog fill reads that
    ''' category ID in customer mode.
    ''' </summary>
    Private Function ShowCustomerHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Cust_nameTextEdit.Properties.ReadOnly Then Return True
            Dim hlp As New BLHelp
            Dim helper As New SD.SDHelpScreen
            helper.BlnFromF2 = blnFromKey
            helper.TouchScreen = False


            helper.OnlyForDisplay = Cust_nameTextEdit.Properties.ReadOnly

            helper.SetHeaderValue("Client")


            helper.SourceDataRow = GetHeaderRow(False)
            helper.CallerControl = Me
            helper.AddValueBinding(Cust_nameTextEdit, pBLShelfStockTemplateHeader.cust_nameColumn.ColumnName, "Name")
            helper.AddValueBinding(pBLShelfStockTemplateHeader.fk_cust_aux_idColumn.ColumnName, "ID")
            helper.AddValueBinding(pBLShelfStockTemplateHeader.cust_cc_idColumn.ColumnName, "CustCatID")
            helper.AddValueBinding(pBLShelfStockTemplateHeader.cust_cc_nameColumn.ColumnName, "CustCatName")

            helper.Initialize(hlp.GetCustomerHelp(Cust_nameTextEdit.Text.Trim, " isNull(aux_blocked, 0) = 0 and cust_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            helper.AutoFitColumn = True
            If helper.Show Then
                GetHeaderRow(True)
                Return True
            End If
        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Lists customer categories of the current company only, and the choice writes their name and
    ''' ID into the header row.
    ''' </summary>
    Private Function ShowCustomerCategoryHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Cc_nameTextEdit.Properties.ReadOnly Then Return True
            Dim hlp As New BLHelp
            Dim helper As New SD.SDHelpScreen
            helper.BlnFromF2 = blnFromKey
            helper.TouchScreen = False

            helper.OnlyForDisplay = Cc_nameTextEdit.Properties.ReadOnly

            helper.SetHeaderValue("Client Category")
            helper.SourceDataRow = GetHeaderRow(False)
            helper.CallerControl = Me

            helper.AddValueBinding(Cc_nameTextEdit, pBLShelfStockTemplateHeader.cc_nameColumn.ColumnName, "Name")
            helper.AddValueBinding(pBLShelfStockTemplateHeader.fk_cc_idColumn.ColumnName, "ID")

            helper.Initialize(hlp.GetCustomerCategoryHelp(Cc_nameTextEdit.Text.Trim, " cc_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            helper.AutoFitColumn = True
            If helper.Show Then
                GetHeaderRow(True)
                Return True
            End If
        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function

    ''' <summary>
    ''' Looks up activities with no extra filter, and the choice writes their name and ID into the
    ''' header row.
    ''' </summary>
    Private Function ShowActivityHelp(ByVal blnFromKey As Boolean) As Boolean
        Try
            If Act_nameTextEdit.Properties.ReadOnly Then Return True
            Dim hlp As New BLHelp
            Dim helper As New SD.SDHelpScreen
            helper.BlnFromF2 = blnFromKey
            helper.TouchScreen = False

            helper.OnlyForDisplay = Act_nameTextEdit.Properties.ReadOnly

            helper.SetHeaderValue("Activity")

            helper.SourceDataRow = GetHeaderRow(False)
            helper.CallerControl = Me

            helper.AddValueBinding(Act_nameTextEdit, pBLShelfStockTemplateHeader.act_nameColumn.ColumnName, "Name")
            helper.AddValueBinding(pBLShelfStockTemplateHeader.fk_act_idColumn.ColumnName, "ID")

            helper.Initialize(hlp.GetActivityHelp(Act_nameTextEdit.Text.Trim, ""))
            helper.AutoFitColumn = True
            If helper.Show Then
                GetHeaderRow(True)
                Return True
            End If
        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False

    End Function


    ''' <summary>
    ''' Binds the code, ID, name and unit to the focused grid row through GridViewReference. The
    ''' list is limited to this company's items that are not blocked and have ia_export_eshop set to
    ''' 1. After a confirmed choice, ObjValue is replaced by the cell's new item code so the caller
    ''' sees the code that was actually picked.
    ''' </summary>
    Private Function ShowItemeGridHelp(ByVal blnFromKey As Boolean, ByRef ObjValue As Object) As Boolean
        Try
            Dim hlp As New BLHelp
            Dim helper As New SD.SDHelpScreen
            helper.BlnFromF2 = blnFromKey
            helper.TouchScreen = False

            helper.SetHeaderValue("Item")
            helper.CallerControl = Me
            helper.SourceDataRow = GetHeaderRow(False)

            helper.GridViewReference = BLShelfStockTemplateDetailGridView

            '----------------------set values to be returned in binding fields------------------------
            helper.AddValueBinding(colia_item_code, colia_item_code.FieldName, "Code")
            helper.AddValueBinding(colfk_ia_item_id.FieldName, "ID")
            helper.AddValueBinding(colia_name.FieldName, "Name")
            helper.AddValueBinding(colfk_un_code.FieldName, "Unit")
            '--------------------------------------------------------------------------------

            helper.Initialize(hlp.GetItemHelp(ObjValue.ToString.Trim, " ISNULL(ia_item_blocked, 0) <> 1 And ISNULL(ia_export_eshop, 0) = 1 and ia_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
            helper.AutoFitColumn = True
            If helper.Show Then
                If Not ObjValue.Equals(BLShelfStockTemplateDetailGridView.GetFocusedRowCellValue(colia_item_code)) Then
                    ObjValue = BLShelfStockTemplateDetailGridView.GetFocusedRowCellValue(colia_item_code)
                End If

                Return True
            End If
        Catch ex As Exception
            CatchException(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Builds a grouped number format with as many decimals as the currency's cura_dec and applies
    ''' it to the item price spin editor. For example, 2 gives "###,###,###,###,##0.00", which shows
    ''' 1234.5 as 1,234.50. A value outside 0 to 3 gives no decimal part, and an empty value leaves
    ''' the format unchanged.
    ''' </summary>
    Private Sub SetDecimals()

        If pBLShelfStockTemplateHeader.Rows.Count = 0 Then Exit Sub
        If GetHeaderRow(False)(pBLShelfStockTemplateHeader.cura_decColumn.ColumnName).ToString <> "" Then
            Dim sDecSign As String = ""
            Dim vCur As Object
            vCur = GetHeaderRow(False)(pBLShelfStockTemplateHeader.cura_decColumn.ColumnName)
            If vCur = 0 Then
                sDecSign = ""
            ElseIf vCur = 1 Then
                sDecSign = ".0"
            ElseIf vCur = 2 Then
                sDecSign = ".00"
            ElseIf vCur = 3 Then
                sDecSign = ".000"
            End If

            sDecSign = "###,###,###,###,##0" & sDecSign
            RepositoryItemSpinEditItemPrice.DisplayFormat.FormatString = sDecSign
            RepositoryItemSpinEditItemPrice.EditFormat.FormatString = sDecSign
            RepositoryItemSpinEditItemPrice.EditMask = sDecSign
        End If
    End Sub

    ''' <summary>
    ''' Sends the header's company, sequence, customer, category, activity, currency, date and
    ''' description to the duplicate-check stored procedure and returns its result. On any exception
    ''' it reports the error and returns Nothing, which ValidateForm treats as a failure.
    ''' </summary>
    Private Function dtCheckDuplicateShelfStockTemplate() As DataTable
        Dim dt As New DataTable
        Try
            Dim dtManip As SD.DataManip = New SD.DataManip(AppSettings.GetSettings)
            Dim dtParams As SD.DataParam = dtManip.CreateParameterManip

            dtParams.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            dtParams.AddDataParameter("@intSthSeq", SqlDbType.Decimal, GetHeaderRow(False)(pBLShelfStockTemplateHeader.sth_seqColumn.ColumnName))
            dtParams.AddDataParameter("@intCustAuxId", SqlDbType.Int, GetHeaderRow(False)(pBLShelfStockTemplateHeader.fk_cust_aux_idColumn.ColumnName))
            dtParams.AddDataParameter("@intCcId", SqlDbType.Int, GetHeaderRow(False)(pBLShelfStockTemplateHeader.fk_cc_idColumn.ColumnName))
            dtParams.AddDataParameter("@intActId", SqlDbType.Int, GetHeaderRow(False)(pBLShelfStockTemplateHeader.fk_act_idColumn.ColumnName))
            dtParams.AddDataParameter("@intCuraSeq", SqlDbType.Int, GetHeaderRow(False)(pBLShelfStockTemplateHeader.fk_cura_seqColumn.ColumnName))
            dtParams.AddDataParameter("@dteDate", SqlDbType.DateTime, GetHeaderRow(False)(pBLShelfStockTemplateHeader.sth_dateColumn.ColumnName))
            dtParams.AddDataParameter("@strDesc", SqlDbType.NVarChar, GetHeaderRow(False)(pBLShelfStockTemplateHeader.sth_descColumn.ColumnName))

            dt = dtManip.CreateDisconnectedDataTable(dtManip.OwnerSP & "spwm_CheckDuplicateShelfStockTemplate", CommandType.StoredProcedure, _
                                                     dtParams.GetParameterColection)

            Return dt

        Catch ex As Exception
            CatchException(ex)
            dt = Nothing
            Return dt
        End Try
    End Function

    ''' <summary>
    ''' Identifies the job passed to the background worker.
    ''' </summary>
    Private Enum btnAction
        FillItemsFromCatalog
    End Enum
    ''' <summary>
    ''' Validates the header and the grid first, then starts the worker before showing the modal
    ''' loading dialog. RunWorkerCompleted runs on the UI thread through the dialog's message loop,
    ''' so it can only close the dialog once ShowDialog is already running.
    ''' </summary>
    Private Sub btnFillItemsFromCatalog_Click(sender As Object, e As EventArgs) Handles btnFillItemsFromCatalog.Click
        If Not ValidateHeader() Then Exit Sub
        If Not MyUtil.ValidateGridEditing(BLShelfStockTemplateDetailGridView) Then Return
        If pBLShelfStockTemplateDetail.HasErrors Then Return

        dlgloading = New dlgLoading
        dlgloading.StartPosition = FormStartPosition.CenterParent

        bgWorker.RunWorkerAsync(btnAction.FillItemsFromCatalog)
        ' DoWork changes the grid-bound detail table from the worker thread, and this DevExpress
        ' flag turns off the grid's detection of such cross-thread changes.
        DevExpress.Data.CurrencyDataController.DisableThreadingProblemsDetection = True
        dlgloading.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The catalog key depends on the company parameter: the header's category in mode 0, the
    ''' customer's category in mode 1, and 0 in activity mode. For example, in mode 1 a customer
    ''' with ID 120 in category 7 calls FillShelfStockTemplateDetailByCatalog(seq, 120, 7).
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        Try
            If e.Argument = btnAction.FillItemsFromCatalog Then
                Dim iTempId As Integer
                If AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 0 Then 'Customer Category
                    iTempId = GetHeaderRow(False)(pBLShelfStockTemplateHeader.fk_cc_idColumn.ColumnName)
                ElseIf AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 1 Then 'Customer
                    iTempId = GetHeaderRow(False)(pBLShelfStockTemplateHeader.cust_cc_idColumn.ColumnName)
                ElseIf AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 2 Then 'Activity
                    iTempId = 0
                End If

                Dim iCustAuxId As Integer = 0
                If Not SD.Util.MyUtil.IsNumberZero(GetHeaderRow(False)(pBLShelfStockTemplateHeader.fk_cust_aux_idColumn.ColumnName)) Then
                    iCustAuxId = GetHeaderRow(False)(pBLShelfStockTemplateHeader.fk_cust_aux_idColumn.ColumnName)
                End If

                pBLShelfStockTemplateDetail.FillShelfStockTemplateDetailByCatalog(GetHeaderRow(False)(pBLShelfStockTemplateHeader.sth_seqColumn.ColumnName), _
                                                                          iCustAuxId, iTempId)

            End If
        Catch ex As Exception
            ' Rethrowing leaves the exception in RunWorkerCompleted's e.Error, where it is
            ' reported on the UI thread.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Closes and disposes the dialog before reporting any error, so the modal wait ends whether or
    ''' not the fill succeeded.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        dlgloading.Close()
        dlgloading.Dispose()
        If e.Error IsNot Nothing Then
            CatchException(e.Error)
        End If
    End Sub

    ''' <summary>
    ''' The source sequence must be read before the add menu runs, because adding replaces the
    ''' current header row. The code then relinks the tables, reloads the source header and detail
    ''' into the new form, and unlocks it for editing. Finally it sets sth_seq to -1 so the copy no
    ''' longer carries the source record's key.
    ''' </summary>
    Private Sub btnDuplicateTransaction_Click(sender As Object, e As EventArgs) Handles btnDuplicateTransaction.Click

        If pBLShelfStockTemplateHeader.Rows.Count = 0 Then Exit Sub
        Dim iSequence As Double
        Try
            iSequence = GetHeaderRow(False)(pBLShelfStockTemplateHeader.sth_seqColumn.ColumnName)
            frmMain.BarSubItemEditAddMenu1_ItemClick(SdNavigatorBar1, Nothing)
            SetupFormLink()
            pBLShelfStockTemplateHeader.Fill(SD.MoveCursorStatus.Current, iSequence)
            pBLShelfStockTemplateDetail.Fill(SD.MoveCursorStatus.Current, iSequence)
            GetHeaderRow(True)
            LockUnlock(SD.FormManagementStatus.Edit)
            SetDecimals()
            GetHeaderRow(False)(pBLShelfStockTemplateHeader.sth_seqColumn.ColumnName) = -1
        Catch ex As Exception
            CatchException(ex)
        End Try
    End Sub

End Class
