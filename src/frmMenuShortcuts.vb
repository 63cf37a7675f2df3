''' <summary>
''' Maintains menu shortcut sets: a header row for the current company and module, plus up to eight
''' detail rows, each tied to a menu and given a display order. SD.FormManagement (MyUtil) drives
''' the form's life cycle by calling the SD.IForm members. MoveCursor loads a header, then its saved
''' shortcuts into the upper grid and the available menus into a second grid. Rows are copied from
''' the menus grid with a button, removed with another, and reordered by drag and drop or the up and
''' down buttons. Every path that adds, removes or moves a row keeps msd_order as a contiguous 1..n
''' sequence, because the up and down buttons look up their neighbour by order ± 1. Save first
''' copies the detail rows onto the header object and then runs MyUtil's begin, save and end steps
''' in that order.
''' </summary>
Public Class frmMenuShortcuts
    Implements SD.IFormManagement

    Private Enum btnAction
        FillItemsFromCatalog
    End Enum


    Private MyUtil As New SD.FormManagement(Me)

    Private pDS As DataSet
    Private pBLMenuShortcutsHeader As BLMenuShortcutsHeader
    Private pBLMenuShortcutsDetail As BLMenuShortcutsDetail
    Private pBLAllMenuShortcutsDetail As BLMenuShortcutsDetail
    Private pBLModules As New BLModules
    Private WithEvents bgWorker As New System.ComponentModel.BackgroundWorker
    Private pDlgLoading As dlgLoading

    ''' <summary>
    ''' Backing field for MainSettings. The getter fills it from the shared
    ''' SD.MainSettings.MySettings the first time it is read, unless a caller has set it first.
    ''' </summary>
    Private _MainSettings As SD.MainSettings
    Property MainSettings() As SD.MainSettings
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

    ''' <summary>
    ''' Header ID waiting to be loaded. When it is non-zero, the next MoveCursor loads this exact
    ''' header instead of navigating, then resets it to zero, so it is used only once.
    ''' </summary>
    Public pGetRow As System.Data.DataRow

    Private pMenuShortcutsHeaderID As Double

#Region "General Functions"

    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_FillMenuShortcutsHeaderRow
        ' Returns the header row that MyUtil currently has bound, typed as the header row.
        ' WithEndEdit is passed on so that pending edits can be committed first.
        Return MyUtil.GetCurrentRow(WithEndEdit)
    End Function

    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_FillMenuShortcutsDetailRow
        ' Returns the focused row of the saved-shortcuts grid, typed as a detail row. The reorder
        ' buttons and DeleteRow act on this row.
        Return BLMenuShortcutsDetailGridView.GetFocusedDataRow
    End Function

    Private Function GetAllMenuGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_FillMenuShortcutsDetailRow
        ' Returns the focused row of the available-menus grid. moveMenu copies this row into the
        ' shortcuts table.
        Return BLAllMenuShortcutsDetailGridView.GetFocusedDataRow
    End Function

#End Region

#Region "IForm Functions"

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IForm.ActionSent
    End Function

    Public Function Browse() As Boolean Implements SD.IForm.Browse
        ' A new header object is created here only to build the browse query and supply the column
        ' name; the form's own header table is left alone.
        Dim pBLMenuShortcutsHeader As New BLMenuShortcutsHeader

        Dim frm As New SD.SDHelpScreen
        frm.BlnBrowsing = True
        frm.SetHeaderValue("Browse")
        frm.SourceDataRow = GetHeaderRow(False)
        frm.CallerControl = Me
        ' Lists only headers whose fk_cmp_seq matches the current company. The selected header's
        ' msh_id is bound back as "ID", and MyUtil reloads the page when the screen is confirmed.
        frm.Initialize(pBLMenuShortcutsHeader.Find("", " Where fk_cmp_seq = " & AppSettings.GetSettings.CompanySeq))
        frm.AutoFitColumn = True

        frm.AddValueBinding(pBLMenuShortcutsHeader.msh_idColumn.ColumnName, "ID", GetHeaderRow(False).msh_id)

        If frm.Show() Then
            MyUtil.ReloadPage()
        End If

    End Function

    Public Function Delete() As Boolean Implements SD.IForm.Delete
        Try
            ' Any exception from the framework delete is swallowed and reported as a failed
            ' delete.
            If Not MyUtil.FormDelete Then Return False
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IForm.EditedForm
    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormEdit.EditForm

        ' In add mode, the new header's module is preset to the first module row that matches the
        ' name filter, if one exists. The menus grid is then filled for the new header and that
        ' module, so menus can be picked straight away.
        If IsAdd Then
            Dim drFind As DataRow() = pBLModules.Select("smod_name = 'SellDor'")
            If drFind.Length > 0 Then
                GetHeaderRow(False).Item(pBLMenuShortcutsHeader.fk_smod_idColumn.ColumnName) = drFind(0).Item("smod_id")
            End If
            Msh_nameTextEdit.Focus()

            ''FILL THE ALLMENUS GRID FOR ADD AND EDIT
            pBLAllMenuShortcutsDetail.FillAllMenus(GetHeaderRow(False).msh_id, GetHeaderRow(False).fk_smod_id)


        Else
            ' In edit mode, the header fields already hold data, so focus goes straight to the
            ' shortcuts grid.
            BLMenuShortcutsDetailGridControl.Focus()
        End If

        Return True
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IForm.FillBlankInForm

        ' Both detail tables are cleared and replaced with new empty instances. Detail rows from
        ' the previous header are not carried into a blank form.
        pBLMenuShortcutsDetail.MyUtil.Clear()
        pBLMenuShortcutsDetail = Nothing
        pBLMenuShortcutsDetail = New BLMenuShortcutsDetail()

        pBLAllMenuShortcutsDetail.MyUtil.Clear()
        pBLAllMenuShortcutsDetail = Nothing
        pBLAllMenuShortcutsDetail = New BLMenuShortcutsDetail()

        Return True
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormScreenMap.FillCustomScreenMap
        SDScreenMap.AddRoot("ShortCuts", True)
    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IForm.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IForm.FormStatusChanged
    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IForm.LockUnlock

        ' The header panel is read-only only in View status. The grid is first unlocked and then
        ' locked again according to the same View test.
        MyUtil.LockUnlockControls(pnlHeader, FromAction = SD.FormManagementStatus.View)
        Dim lstDetail() As String = {""}

        MyUtil.LockUnlockGrid(BLMenuShortcutsDetailGridControl, False, False, Nothing)
        MyUtil.LockUnlockGrid(BLMenuShortcutsDetailGridControl, FromAction = SD.FormManagementStatus.View, True, lstDetail)


        ' Clears any column filter the user set on the menus grid, so all menus show after the
        ' status changes.
        BLAllMenuShortcutsDetailGridView.ClearColumnsFilter()
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IForm.MoveCursor
        Try
            Dim CheckHeader As Boolean
            ' If no header ID is waiting, MyUtil navigates in the requested direction from the
            ' current primary key, using "0" when there is none. Otherwise it loads the waiting ID
            ' directly with status None.
            If pMenuShortcutsHeaderID = 0 Then
                CheckHeader = MyUtil.CurrentMyUtil.Fill(MoveStatus, CDbl(SD.Util.MyUtil.GetStringValue(MyUtil.GetFormPKValue("0"))))
            Else
                CheckHeader = MyUtil.CurrentMyUtil.Fill(SD.MoveCursorStatus.None, pMenuShortcutsHeaderID)
                pMenuShortcutsHeaderID = 0
            End If

            If CheckHeader Then
                ' The details are loaded only after the header loads, because both fills use the
                ' header row just loaded: msh_id for the saved shortcuts, and msh_id plus
                ' fk_smod_id for the available menus.
                pBLMenuShortcutsDetail.Fill(SD.MoveCursorStatus.None, GetHeaderRow(False).msh_id)
                pBLAllMenuShortcutsDetail.FillAllMenus(GetHeaderRow(False).msh_id, GetHeaderRow(False).fk_smod_id)

                BLAllMenuShortcutsDetailGridView.ClearColumnsFilter()

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            ' After an error has been reported, navigation is treated as failed.
            MoveCursor = False
        End Try
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IForm.PrintReport
        Try
            Dim myReport As New SD.ReportManip(SD.MainSettings.MySettings)
            Dim myPrintReport As New SD.SDPrintReportParam
            myPrintReport.Preview = PreviewReport
            ' The user picks a report layout registered for this form's menu. If no layout row
            ' comes back, nothing is printed and the function returns its default False.
            Dim drPrintSetting As DataRow = myReport.SelectReportLayout(MyUtil.FormSecurity.MenuName, myPrintReport)

            If Not drPrintSetting Is Nothing Then
                Dim blRepLayout As New BlReportLayoutByMenu

                myReport.LoadMainReport(drPrintSetting(blRepLayout.rptpathColumn.ColumnName))
                ' The report is filtered by the current company and the current header's msh_id.
                ' Its first data source is pointed at the location stored in the chosen layout.
                myReport.CreateParameter("@intCmpSeq", AppSettings.GetSettings.CompanySeq)
                myReport.CreateParameter("@intMshId", GetHeaderRow(False).msh_id)
                myReport.BindingSources(0).Location = drPrintSetting(blRepLayout.rptdatasrcColumn.ColumnName)

                myReport.SetDefaultFormula(AppSettings.GetSettings.CompanyName, AppSettings.GetSettings.CompanyAdress, AppSettings.GetSettings.CompanyTel, AppSettings.GetSettings.CompanyVatRegNo, Me.Text, "V Dolphin " & SD.MainSettings.MySettings.ApplicationName & " " & AppSettings.GetSettings.UpgradeRelease.MaxVersion & "." & AppSettings.GetSettings.UpgradeRelease.MinVersion & "." & AppSettings.GetSettings.UpgradeRelease.RevVersion, drPrintSetting(blRepLayout.rptpathColumn.ColumnName))

                ' The second argument is the negation of PreviewReport: a preview request shows
                ' the report on screen, otherwise it is sent for printing.
                myReport.ShowReport(Me.Text & " Report", Not PreviewReport)

                Return True
            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "")
        End Try

    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IForm.RefreshForm
        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IForm.Save
        Try
            ' Copies every current shortcut row onto the header object before saving, so that the
            ' header save carries its details with it. CopyToDataTable throws when there are no
            ' rows; the catch below then makes Save return False. ValidateForm also rejects an
            ' empty grid.
            pBLMenuShortcutsHeader.dtMenuShortcutsDetail = pBLMenuShortcutsDetail.Select("1=1").CopyToDataTable

            ' The three save phases run in order, and the first one that fails stops the save.
            If Not MyUtil.BeginSave() Then Return False

            If Not MyUtil.FormSave(True) Then Return False

            If Not MyUtil.EndSave() Then Return False

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

        Return True
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormScreenMap.ScreenType
        Return SD.SDScreenMap.ScreenType.Form
    End Function

    Public Function Search() As Boolean Implements SD.IForm.Search
        Dim frm As New SD.SDSearchScreen
        frm.SourceDataRow = GetHeaderRow(False)
        ' Unlike Browse, the company filter here is passed as a clause starting with " And", to be
        ' appended to the search screen's own condition.
        frm.AddValueBinding(pBLMenuShortcutsHeader.msh_idColumn.ColumnName, "ID", GetHeaderRow(False).msh_id)
        frm.Initialize(New BLMenuShortcutsHeader, " And fk_cmp_seq = " & AppSettings.GetSettings.CompanySeq)

        If frm.Show() Then
            MyUtil.ReloadPage()
        End If
    End Function

    Public Sub SetupFormLink() Implements SD.IForm.SetupFormLink
        Try

            ' Links header msh_id to detail fk_msh_id under a named relation. KeyDown passes this
            ' same name to GridKeyPress, so the two strings must stay equal.
            MyUtil.LinkTable("MenuShortcutsHeader_MenuShortcutsDetail", pBLMenuShortcutsHeader.msh_idColumn, pBLMenuShortcutsDetail.fk_msh_idColumn)
            BLMenuShortcutsDetailGridControl.DataSource = pBLMenuShortcutsDetail

            ' The second grid is bound to its own detail-table instance. It shares the detail type
            ' but is filled by FillAllMenus rather than through the link.
            BLAllMenuShortcutsDetailGridControl.DataSource = pBLAllMenuShortcutsDetail
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error while setting up link", False, True)
        End Try
    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IForm.ValidateForm

        ' All checks run, even after a failure, so the status list can show every error at once.
        ' The result is only combined at the end.
        MyUtil.ClearStatusError()

        Dim blnFormStatus As Boolean = True

        If Not ValidateHeader() Then blnFormStatus = False

        Dim DupMenuShortcutsData As New DataTable
        ' Nothing here means the duplicate-check query threw and has already been reported. Any
        ' returned row means another header clashes, and the first column of the first row is
        ' shown as that header's ID.
        DupMenuShortcutsData = dtCheckDuplicateMenuShortcuts()

        If DupMenuShortcutsData Is Nothing Then
            blnFormStatus = False
        ElseIf DupMenuShortcutsData.Rows.Count > 0 Then
            SdStatus1.AddError("Duplicate Menu Shortcut Name with Shortcut ID: " & DupMenuShortcutsData.Rows(0).Item(0))
            blnFormStatus = False
        End If

        If Not MyUtil.ValidateGridEditing(BLMenuShortcutsDetailGridView) Then blnFormStatus = False

        If pBLMenuShortcutsDetail.HasErrors Then blnFormStatus = False

        ' DefaultView.Count counts the rows the view currently shows, so at least one shortcut is
        ' required.
        If pBLMenuShortcutsDetail.DefaultView.Count = 0 Then
            SdStatus1.AddError("Please Fill Items In The Grid")
            blnFormStatus = False
        End If

        ''CHECK THAT EACH MENU WILL BE UNIQUE IN THE GRID
        ''Get the group of values and repeated row count
        Dim dv As DataView = pBLMenuShortcutsDetail.DefaultView
        ' Groups the shortcut rows by menu name and title and keeps the groups with more than one
        ' row. For example, two rows with the same mnu_name and mnu_title form one group with
        ' count 2, giving one error message.
        Dim groupedByPartNumberAndRowCount = From row In dv.Cast(Of Object)() _
                                             Group By menuName = row("mnu_name"), menuTitle = row("mnu_title") Into ProcCount = Count() _
                                             Where ProcCount > 1 _
                                             Select menuName, menuTitle _
                                             Order By menuName, menuTitle


        ''loop through the repeated menus
        For Each row In groupedByPartNumberAndRowCount
            SdStatus1.AddError("Duplicate Menu: " & row.menuTitle & " In Grid ")
            blnFormStatus = False
        Next

        If Not blnFormStatus Then
            MyUtil.ExpandErrorList()
        End If

        Return blnFormStatus
    End Function

    Public Function ValidateHeader() As Boolean
        MyUtil.ClearStatusError()
        Dim ValStatus As Boolean = True


        ' Runs the form's explicit validation, then both validator sets, then checks for row
        ' errors on the header table. All of them run even if an earlier one fails.
        MyUtil.ValidateFormExplicit()

        If Not MyUtil.ValidateSDValidators() Then ValStatus = False
        If Not MyUtil.ValidateSDErrorValidators() Then ValStatus = False

        If pBLMenuShortcutsHeader.HasErrors Then ValStatus = False

        Return ValStatus
    End Function

    ''' <summary>
    ''' Lets a caller request a specific header. MoveCursor consumes the value and resets it to
    ''' zero.
    ''' </summary>
    Public Property MenuShortcutsHeaderID() As Double
        Get
            Return pMenuShortcutsHeaderID
        End Get
        Set(ByVal Value As Double)
            pMenuShortcutsHeaderID = Value
        End Set
    End Property

#End Region

#Region "Form Events"

    Private Sub frmMenuShortcuts_Load(ByVal Sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The business objects must exist before InitializeForm and before SetupFormLink uses
        ' their columns.
        pBLMenuShortcutsHeader = New BLMenuShortcutsHeader
        pBLMenuShortcutsDetail = New BLMenuShortcutsDetail()
        pBLAllMenuShortcutsDetail = New BLMenuShortcutsDetail()


        ' Form security is looked up under the menu key given here. PrintReport later uses the
        ' resulting MenuName to find layouts.
        MyUtil.FillSecurity(MainSettings, "MnuMenuShortcutsTemplate")

        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)

        MyUtil.InitializeForm(pBLMenuShortcutsHeader, BLMenuShortcutsHeaderBindingSource, pBLMenuShortcutsHeader.msh_idColumn, SdNavigatorBar1, SdStatus1)

        MyUtil.SetControlsMaxLength()

        MyUtil.UseMultiThread = False

        BLMenuShortcutsDetailGridControl.ShowOnlyPredefinedDetails = True

        MyUtil.SDGrid.SetProperties(BLMenuShortcutsDetailGridView, False, False, False, True, True, True, True, False)
        BLMenuShortcutsDetailGridView.OptionsView.ColumnAutoWidth = False

        MyUtil.AddGridView(BLMenuShortcutsDetailGridView, AddressOf BLMenuShortcutsDetailGridView_KeyDown)

        ''SORT THE GRID BY THE DETAIL
        BLMenuShortcutsDetailGridView.Columns(colmsd_order1.FieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        ''MODULES TO BE USED IN THIS SCREEN
        pBLModules.Fill(False)
        ' Only modules with a negative menu_id are offered in the module lookup. An empty table is
        ' used when none match, because CopyToDataTable cannot build a table from zero rows.
        Dim drfindModule() As DataRow = pBLModules.Select("menu_id < 0")

        Dim dtModule As New DataTable
        If drfindModule.Length > 0 Then
            dtModule = drfindModule.CopyToDataTable
        End If

        Fk_smod_idLookUpEdit.Properties.DataSource = dtModule
        Fk_smod_idLookUpEdit.Properties.DisplayMember = "smod_name"
        Fk_smod_idLookUpEdit.Properties.ValueMember = "smod_id"

    End Sub

    Private Sub BLMenuShortcutsDetailGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BLMenuShortcutsDetailGridView.CellValueChanged

        Try
            Dim Field As String = e.Column.FieldName
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try

    End Sub

    Private Sub BLMenuShortcutsDetailGridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLMenuShortcutsDetailGridView.GotFocus
        ' When the empty grid gets focus in an edit status and the header is valid, a Ctrl+N key
        ' press is sent to the KeyDown handler to start the first row.
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub

        If Not ValidateHeader() Then Exit Sub
        If BLMenuShortcutsDetailGridView.RowCount = 0 Then
            If ValidateHeader() Then
                Dim ek As New KeyEventArgs(Keys.N Or Keys.Control)
                BLMenuShortcutsDetailGridView_KeyDown(sender, ek)
            End If
        End If

    End Sub

    Private Sub BLMenuShortcutsDetailGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles BLMenuShortcutsDetailGridView.InvalidRowException
        ' Stops the grid from showing its own message box for an invalid row. Errors raised in
        ' ValidateRow are left for MyUtil to handle.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub BLMenuShortcutsDetailGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BLMenuShortcutsDetailGridView.KeyDown
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub

        ' Escape handling and mapping the key to an action are done by SDGrid.
        MyUtil.SDGrid.SuppressEscape(BLMenuShortcutsDetailGridView, e)

        Dim ActionString As String = MyUtil.SDGrid.GetGridKeyPress(BLMenuShortcutsDetailGridView, e)
        Select Case ActionString
            ' For the "R" action, SDGrid handles the key press using the header row (with edits
            ' committed) and the header–detail relation. The orders are then renumbered 1..n to
            ' close any gap.
            Case "R"
                ActionString = MyUtil.SDGrid.GridKeyPress(BLMenuShortcutsDetailGridView, e, colmnu_title1.FieldName, GetHeaderRow(True), "MenuShortcutsHeader_MenuShortcutsDetail", Nothing)
                ReOrder()
            Case "N"
                ' The "N" action is allowed only while the header validates.
                If Not ValidateHeader() Then Exit Sub
            Case Else
                ActionString = ""
        End Select
        ''DOESN'T WORK WITH CHECK BOX
        If ActionString = "" Then
            Dim strFieldName As String = BLMenuShortcutsDetailGridView.FocusedColumn.FieldName
        End If
    End Sub

    Private Sub BLMenuShortcutsDetailGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles BLMenuShortcutsDetailGridView.ValidateRow
        ' Row validation is left to MyUtil, which holds the form's rules for grid rows.
        MyUtil.ValidateRow(BLMenuShortcutsDetailGridView, e)
    End Sub

    Private Sub BLMenuShortcutsDetailGridView_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles BLMenuShortcutsDetailGridView.ValidatingEditor
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub

    End Sub

#End Region

    Private Function dtCheckDuplicateMenuShortcuts() As DataTable

        ' Asks the spwm_CheckDuplicateMenuShortcuts stored procedure for any clashing header. It
        ' passes the company, this header's ID, its module and its name.
        Dim dtCheckDuplicateMenu As New DataTable
        Dim myCriteria As SD.DataParam

        Try
            Dim MyDataManip As New SD.DataManip(AppSettings.GetSettings)

            'Create Criteria
            myCriteria = MyDataManip.CreateParameterManip
            myCriteria.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            myCriteria.AddDataParameter("@intMshId", SqlDbType.Decimal, GetHeaderRow(False).Item(pBLMenuShortcutsHeader.msh_idColumn.ColumnName))
            myCriteria.AddDataParameter("@intSmodId", SqlDbType.Decimal, GetHeaderRow(False).Item(pBLMenuShortcutsHeader.fk_smod_idColumn.ColumnName))
            myCriteria.AddDataParameter("@strMshName", SqlDbType.NVarChar, GetHeaderRow(False).Item(pBLMenuShortcutsHeader.msh_nameColumn.ColumnName))

            ' OwnerSP is placed before the procedure name. The result is a disconnected table, so
            ' no connection stays open after the call.
            dtCheckDuplicateMenu = MyDataManip.CreateDisconnectedDataTable(MyDataManip.OwnerSP & "spwm_CheckDuplicateMenuShortcuts", CommandType.StoredProcedure, myCriteria.GetParameterColection)

            Return dtCheckDuplicateMenu

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            ' On failure, Nothing is returned instead of an empty table, so ValidateForm can tell
            ' "query failed" apart from "no duplicates".
            dtCheckDuplicateMenu = Nothing
            Return dtCheckDuplicateMenu
        End Try
    End Function

#Region "Grid and Drag and Drop Code"
    ''' <summary>
    ''' Hit information from the last left mouse press on a data row. MouseMove uses it to start a
    ''' drag and clears it once the drag begins.
    ''' </summary>
    Dim downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Nothing

    Private Sub BLMenuShortcutsDetailGridView_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles BLMenuShortcutsDetailGridView.MouseDown
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        downHitInfo = Nothing

        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(New Point(e.X, e.Y))
        If ModifierKeys <> Keys.None Then Exit Sub
        ' A drag can start only from a left press with no modifier keys, on an existing data row.
        ' The new-item row is excluded.
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso hitInfo.InRow AndAlso hitInfo.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then downHitInfo = hitInfo
    End Sub

    Private Sub BLMenuShortcutsDetailGridView_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles BLMenuShortcutsDetailGridView.MouseMove
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If e.Button = Windows.Forms.MouseButtons.Left AndAlso downHitInfo IsNot Nothing Then

            Dim dragSize As Size = SystemInformation.DragSize
            ' Builds a rectangle of the system drag size centred on the press point. For example,
            ' with a 4×4 drag size and a press at (100,50), it spans x 98–102 and y 48–52. The
            ' drag starts once the pointer leaves that area.
            Dim dragRect As New Rectangle(New Point(downHitInfo.HitPoint.X - dragSize.Width \ 2, downHitInfo.HitPoint.Y - dragSize.Height \ 2), dragSize)

            If Not dragRect.Contains(New Point(e.X, e.Y)) Then
                ' The hit info itself is the drag payload. It is cleared right away so that the
                ' same press cannot start a second drag.
                View.GridControl.DoDragDrop(downHitInfo, DragDropEffects.All)
                downHitInfo = Nothing
            End If
        End If
    End Sub

    Private Sub BLMenuShortcutsDetailGridControl_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles BLMenuShortcutsDetailGridControl.DragOver
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        ' Only grid hit-info payloads are accepted. Move is allowed over another existing row; the
        ' source row and the new-item row give no drop.
        If e.Data.GetDataPresent(GetType(DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)) Then

            Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)

            If hitInfo Is Nothing Then Exit Sub

            Dim control As DevExpress.XtraGrid.GridControl = TryCast(sender, DevExpress.XtraGrid.GridControl)
            Dim targetView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(control.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim targetHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = targetView.CalcHitInfo(control.PointToClient(New Point(e.X, e.Y)))

            If targetHitInfo.InRow AndAlso targetHitInfo.RowHandle <> hitInfo.RowHandle AndAlso targetHitInfo.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then

                e.Effect = DragDropEffects.Move
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    Private Sub BLMenuShortcutsDetailGridControl_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles BLMenuShortcutsDetailGridControl.DragDrop

        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        Dim control As DevExpress.XtraGrid.GridControl = TryCast(sender, DevExpress.XtraGrid.GridControl)
        Dim targetView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(control.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = TryCast(e.Data.GetData(GetType(DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo)
        ' Drop coordinates are in screen space, so they are converted to grid client coordinates
        ' before the hit test.
        Dim targetHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = targetView.CalcHitInfo(control.PointToClient(New Point(e.X, e.Y)))

        Dim sourceRow As Integer = hitInfo.RowHandle
        Dim targetRow As Integer = targetHitInfo.RowHandle

        MoveMainViewRow(sourceRow, targetRow)
    End Sub

    ''' <summary>
    ''' Moves a row to the target's position and renumbers the rows around it. The row handles
    ''' follow msd_order ascending because of the grid sort, and BeginSort holds them in place
    ''' during the loop.
    ''' </summary>
    Private Sub MoveMainViewRow(ByVal sourceRow As Integer, ByVal targetRow As Integer)

        If sourceRow = targetRow Then Exit Sub

        Dim data1 As DataRow = BLMenuShortcutsDetailGridView.GetDataRow(sourceRow)
        Dim data2 As DataRow = BLMenuShortcutsDetailGridView.GetDataRow(targetRow)

        Dim d1 As Decimal = data1.Item(pBLMenuShortcutsDetail.msd_orderColumn)
        Dim d2 As Decimal = data2.Item(pBLMenuShortcutsDetail.msd_orderColumn)

        ''MOVING ROW UP
        If sourceRow > targetRow Then
            BLMenuShortcutsDetailGridView.BeginSort()
            data1(pBLMenuShortcutsDetail.msd_orderColumn) = d2
            data2(pBLMenuShortcutsDetail.msd_orderColumn) = d2 + 1
            Dim rowFix As Decimal = d2
            Dim drFix As DataRow
            For n As Integer = 0 To BLMenuShortcutsDetailGridView.DataRowCount - 1
                drFix = BLMenuShortcutsDetailGridView.GetDataRow(n)
                If drFix.Item(pBLMenuShortcutsDetail.msd_orderColumn) >= rowFix Then

                    rowFix += 1
                    drFix.Item(pBLMenuShortcutsDetail.msd_orderColumn) = rowFix
                End If

            Next
            BLMenuShortcutsDetailGridView.EndSort()
        Else
            ''MOVING ROW DOWN
            BLMenuShortcutsDetailGridView.BeginSort()
            data1(pBLMenuShortcutsDetail.msd_orderColumn) = d2
            Dim rowFix As Decimal = d2
            Dim drFix As DataRow
            For n As Integer = BLMenuShortcutsDetailGridView.DataRowCount - 1 To 0 Step -1
                drFix = BLMenuShortcutsDetailGridView.GetDataRow(n)
                If drFix.Item(pBLMenuShortcutsDetail.msd_orderColumn) <= rowFix Then

                    rowFix -= 1
                    drFix.Item(pBLMenuShortcutsDetail.msd_orderColumn) = rowFix
                End If
            Next
            BLMenuShortcutsDetailGridView.EndSort()
        End If
    End Sub
    ''' <summary>
    ''' Increments the referenced counter and returns the new value.
    ''' </summary>
    Private Function Increment(ByRef intIndex As Integer) As Integer
        intIndex += 1
        Return intIndex
    End Function

    Private Sub ReOrder()
        ' Renumbers msd_order as 1..n in displayed row order. This restores the contiguous
        ' sequence the up and down buttons depend on.
        For Row As Integer = 0 To BLMenuShortcutsDetailGridView.RowCount - 1
            BLMenuShortcutsDetailGridView.SetRowCellValue(Row, pBLMenuShortcutsDetail.msd_orderColumn.ColumnName, Row + 1)
        Next
    End Sub

    Private Sub RepositoryItemButtonEditMove_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditMove.ButtonClick
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        ' Only the first button of the editor triggers the copy.
        Dim index As Integer = e.Button.Index

        Select Case index
            Case 0
                moveMenu()
        End Select

    End Sub

    Private Sub moveMenu()
        ' Refuses a menu already in the shortcuts table, matched on fk_mnu_id, and refuses more
        ' than eight shortcuts.
        If pBLMenuShortcutsDetail.Select("fk_mnu_id = " & GetAllMenuGridRow(False).fk_mnu_id).Length > 0 Then
            SD.Util.MyUtil.ShowMessage("Menu Already Exists in the Menu Shortcuts Grid", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        If pBLMenuShortcutsDetail.Select("1 = 1").Length >= 8 Then
            SD.Util.MyUtil.ShowMessage("You can have at most 8 Menu Shortcuts", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If


        Dim drNew As DataRow = GetAllMenuGridRow(False)
        ' Order 10000 puts the copied row after every existing row in the sort. ReOrder then gives
        ' it the next number; for example, with 3 shortcuts it becomes 4.
        drNew.Item("msd_order") = 10000

        ' ImportRow adds a copy of the menus-grid row, so the row stays in the menus grid as well.
        pBLMenuShortcutsDetail.ImportRow(drNew)
        ReOrder()
    End Sub

    Private Sub RepositoryItemButtonEditDelete_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditDelete.ButtonClick
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        Dim index As Integer = e.Button.Index

        Select Case index
            Case 0
                DeleteRow()
        End Select
    End Sub

    Private Sub DeleteRow()
        Dim result As DialogResult = SD.Util.MyUtil.ShowMessage("Are you sure you want to delete this shortcut?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Only an explicit No cancels the delete.
        If result = DialogResult.No Then Exit Sub

        ' Removes the focused shortcut row, then renumbers the rest so the orders stay 1..n
        ' without a gap.
        pBLMenuShortcutsDetail.Rows.Remove(GetGridRow(False))
        ReOrder()
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub

        If GetGridRow(False) Is Nothing Then Exit Sub

        ' Finds the row whose order is one lower and swaps the two values. For example, focused 3
        ' and neighbour 2 become 2 and 3. On the first row no order-0 row exists, so nothing
        ' changes.
        Dim drFind() As DataRow = pBLMenuShortcutsDetail.Select("msd_order = " & GetGridRow(False).msd_order - 1)

        If drFind.Length > 0 Then
            ' BeginSort keeps the grid from re-sorting between the two assignments, so GetGridRow
            ' still returns the same focused row when its own value is changed.
            BLMenuShortcutsDetailGridView.BeginSort()
            drFind(0).Item("msd_order") = GetGridRow(False).msd_order
            GetGridRow(False).msd_order = GetGridRow(False).msd_order - 1
            BLMenuShortcutsDetailGridView.EndSort()
        End If


    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDown.Click
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub

        If GetGridRow(False) Is Nothing Then Exit Sub

        ' Mirror of btnUp: swaps with the row whose order is one higher. On the last row no such
        ' row exists, so nothing changes.
        Dim drFind() As DataRow = pBLMenuShortcutsDetail.Select("msd_order = " & GetGridRow(False).msd_order + 1)

        If drFind.Length > 0 Then
            BLMenuShortcutsDetailGridView.BeginSort()
            drFind(0).Item("msd_order") = GetGridRow(False).msd_order
            GetGridRow(False).msd_order = GetGridRow(False).msd_order + 1
            BLMenuShortcutsDetailGridView.EndSort()
        End If
    End Sub
#End Region

End Class
