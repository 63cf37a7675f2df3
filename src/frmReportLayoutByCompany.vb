' A setup screen for one module header record, the tree of that module's menus, and a grid of
' report layouts for the focused menu. MoveCursor loads the header, then refills the menu tree.
' The focused node then drives sFillMenuReports, which loads report and subreport rows for that
' menu and the company in AppSettings. FillBlankInForm and Save both rebuild the same chain of
' links: menus and reports under the module object, and subreports under reports. Row buttons open
' dialogs that work on the same report and subreport objects, so their edits reach the tables that
' Save writes.
Imports SD.Util
Imports DevExpress.XtraTreeList.Nodes

Public Class frmReportLayoutByCompany
    Implements SD.IFormManagement
    ''' <summary>
    ''' Built with this form; it holds the form status and the current header row that the methods
    ''' below read.
    ''' </summary>
    Dim MyUtil As New SD.FormManagement(Me)
    Private _MainSettings As SD.MainSettings
    ''' <summary>
    ''' pBLModule is the header source bound in Load; pBLmenus feeds the tree, pBLReport the grid,
    ''' and pBLSubReport holds the subreports of the loaded reports.
    ''' </summary>
    Dim pBLModule As New BLStdModule
    Dim pBLmenus As New BlAllStdMenusByComp
    Dim pBLReport As New BlReportLayoutByMenu
    Dim pBLSubReport As New BLSubReportLayoutByMenu

    Public Property MainSettings() As SD.MainSettings
        Set(ByVal Value As SD.MainSettings)
            _MainSettings = Value
        End Set
        Get
            ' Falls back to the shared SD.MainSettings.MySettings when no caller assigned
            ' settings, so Load's FillSecurity call still gets a value.
            If _MainSettings Is Nothing Then _MainSettings = SD.MainSettings.MySettings
            Return _MainSettings
        End Get
    End Property
    ''' <summary>
    ''' Returns the grid's focused row as a report layout row; the button handlers use it to find
    ''' the row behind the clicked cell.
    ''' </summary>
    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_GetAllReportLayoutByMenuRow
        Return GridView1.GetFocusedDataRow
    End Function
    ''' <summary>
    ''' The current module record from MyUtil; WithEndEdit is passed straight through.
    ''' </summary>
    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_getstdmodulesnavRow
        Return MyUtil.GetCurrentRow(WithEndEdit)
    End Function
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
        Return True
    End Function

    ''' <summary>
    ''' Opens a help screen over every module returned by Find with empty criteria. The chosen
    ''' smod_id is bound back into the header row, and the page reloads only when a choice is made.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        Dim BL As New BLStdModule
        Dim Help As New SD.SDHelpScreen
        Help.BlnBrowsing = True
        Help.SetHeaderValue("Browse")
        Help.SourceDataRow = GetHeaderRow(False)
        Help.CallerControl = Me
        Help.Initialize(BL.Find("", ""))
        Help.AutoFitColumn = True

        Help.AddValueBinding(BL.smod_idColumn.ColumnName, "smod_id", GetHeaderRow(False).smod_id)
        If Help.Show() Then
            MyUtil.ReloadPage()
        End If
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return False
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    ''' <summary>
    ''' Each child object is cleared and replaced with a new instance, then relinked. pBLReport must
    ''' be recreated before pBLSubReport links to it; otherwise the subreports would hang off the
    ''' discarded instance.
    ''' </summary>
    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
        pBLmenus.MyUtil().Clear()
        pBLmenus = Nothing
        pBLmenus = New BlAllStdMenusByComp
        pBLmenus.MyUtil.LinkDataManip(pBLModule)

        pBLReport.MyUtil().Clear()
        pBLReport = Nothing
        pBLReport = New BlReportLayoutByMenu

        pBLReport.MyUtil.LinkDataManip(pBLModule)

        pBLSubReport.MyUtil().Clear()
        pBLSubReport = Nothing
        pBLSubReport = New BLSubReportLayoutByMenu

        pBLSubReport.MyUtil.LinkDataManip(pBLReport)


        Return True
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap

    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
        ' The view button's caption tells the user whether the detail dialog will open read-only.
        If NewFormStatus = SD.FormManagementStatus.View Then
            GridView1.Columns.ColumnByName("colView").Caption = "View"
        Else
            GridView1.Columns.ColumnByName("colView").Caption = "Edit"
        End If
    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' The header panel and grid lock only in View, while the menu tree is never editable,
        ' whatever the status.
        MyUtil.LockUnlockControls(Me.pnlHeader, FromAction = SD.FormManagementStatus.View)
        Me.lstMenusStd.OptionsBehavior.Editable = False
        MyUtil.LockUnlockGrid(Me.BlReportLayoutByMenuGridControl, FromAction = SD.FormManagementStatus.View, True, New String() {""})
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try
            ' Fills the header for the requested move using the current primary key, and goes on
            ' to the menus only if that fill succeeds.
            If MyUtil.CurrentMyUtil.Fill(MoveStatus, MyUtil.GetFormPKValue(0)) Then
                ' Captured before DataSource is replaced, so the same node Id can be refocused
                ' after the tree is rebuilt.
                Dim nod As TreeListNode = Me.lstMenusStd.Nodes.FirstNode
                Me.pBLmenus.Fill(GetHeaderRow(False).smod_id)
                Me.lstMenusStd.DataSource = Me.pBLmenus
                Me.lstMenusStd.ExpandAll()
                If Not nod Is Nothing Then
                    If Not Me.lstMenusStd.FindNodeByID(nod.Id) Is Nothing Then
                        Me.lstMenusStd.SetFocusedNode(Me.lstMenusStd.FindNodeByID(nod.Id))
                    End If
                End If
                ' Loads the grid for whichever node ends up focused; an empty tree gives Nothing,
                ' which sFillMenuReports ignores.
                sFillMenuReports(Me.lstMenusStd.FocusedNode)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try

    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport

        Return True
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm

        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try
            ' Each step must succeed before the next runs: begin, header save, reports,
            ' subreports, end. The first False stops the save.
            If Not MyUtil.BeginSave Then Return False
            If Not MyUtil.FormSave(True) Then Return False

            ' Clears the per-menu filter left by sFillMenuReports, so the view spans the rows of
            ' every menu loaded so far.
            pBLReport.DefaultView.RowFilter = ""

            pBLReport.MyUtil.LinkDataManip(pBLModule)
            pBLSubReport.MyUtil.LinkDataManip(pBLReport)

            ' Reports are saved before subreports, because subrptreportseq points at rptseq
            ' through the link set up in SetupFormLink.
            If Not pBLReport.MyUtil().Save(False) Then Return False
            If Not pBLSubReport.MyUtil().Save(False) Then Return False
            If Not MyUtil.EndSave Then Return False
            Return True
        Catch ex As Exception
            CatchException(ex, "Error during save")
            Return False
        End Try

    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.Setup
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Dim SearchForm As New SD.SDSearchScreen
        SearchForm.SourceDataRow = Me.GetHeaderRow(False)

        ' Binds the chosen module's smod_id back into the header row; the page reloads only when
        ' the search screen returns True.
        SearchForm.AddValueBinding(pBLModule.smod_idColumn.ColumnName, "smod_id", GetHeaderRow(False).smod_id)

        SearchForm.Initialize(New BLStdModule, "")
        If SearchForm.Show() Then
            MyUtil.ReloadPage()
        End If

    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        Try
            ' The link name "report_subreport" is the same one GridView1_KeyDown passes to
            ' GridKeyPress.
            MyUtil.LinkTable("report_subreport", pBLReport.rptseqColumn, pBLSubReport.subrptreportseqColumn)
        Catch ex As Exception
            CatchException(ex, "Error while setting up link")
        End Try

    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()
        Dim Ret As Boolean = True

        Return Ret
    End Function


    Private Sub frmReportLayoutByCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Security is looked up by the menu key "MnuReportLayoutByCompany".
            MyUtil.FillSecurity(MainSettings, "MnuReportLayoutByCompany")
            MyUtil.AddValidationControl(Me.DxValidationProvider1)
            MyUtil.AddErrorProviderControl(Me.DxErrorProvider1)
            MyUtil.SetControlsMaxLength()
            ' Registers pBLModule, keyed by smod_id, as the form's header data, together with the
            ' navigator and status bar.
            MyUtil.InitializeForm(pBLModule, Me.BLStdModuleBindingSource, pBLModule.smod_idColumn, Me.SdNavigatorBar1, Me.SdStatus1)
            MyUtil.DefaultFocusControl = Me.txtModuleName
            ' Leaves the navigator with Add as its starting button; Edit, Prev, Next, Find, Save
            ' and Cancel are hidden.
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Edit)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Prev)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Next)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Find)
            SdNavigatorBar1.SetBeginButton(SD.SDNavigatorBar.NavigationType.Add)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Save)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Cancel)

        Catch ex As Exception
            CatchException(ex, "Error during load")
        End Try


    End Sub

    Private Sub lstMenusStd_FocusedNodeChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles lstMenusStd.FocusedNodeChanged
        sFillMenuReports(e.Node)
    End Sub

    ''' <summary>
    ''' Shows the report rows of one menu, loading them from the database only the first time that
    ''' menu has no rows in pBLReport. For example, focusing menu 12 sets the filter "menuid=12". If
    ''' that view is empty, Fill(12, CompanySeq) runs for reports and subreports; on a later visit
    ''' the count is non-zero, so the rows already held are reused without a fill.
    ''' </summary>
    Private Sub sFillMenuReports(ByVal nod As TreeListNode)

        Try
            If nod Is Nothing Then Exit Try
            ' The node's bound record is a DataRowView over a menu row; its mnu_id selects the
            ' reports.
            Dim rowValue As DSInitialization.spwm_getallstdmenusRow = CType(CType(lstMenusStd.GetDataRecordByNode(nod), Data.DataRowView).Row, DSInitialization.spwm_getallstdmenusRow)
            If rowValue Is Nothing Then Exit Sub
            pBLReport.DefaultView.RowFilter = ""

            pBLReport.DefaultView.RowFilter = "menuid=" & rowValue.mnu_id
            ' A menu with mnu_id 0 never triggers a fill, so it shows whatever the filter matches.
            If rowValue.mnu_id <> 0 Then
                If pBLReport.DefaultView.Count = 0 Then
                    pBLReport.DefaultView.Sort = "rptorder"
                    pBLReport.Fill(rowValue.mnu_id, AppSettings.GetSettings.CompanySeq)
                    pBLSubReport.Fill(rowValue.mnu_id, AppSettings.GetSettings.CompanySeq)
                    ' The filter is cleared and set again after the fill, so the view is filtered
                    ' over the newly loaded rows.
                    pBLReport.DefaultView.RowFilter = ""
                    pBLReport.DefaultView.RowFilter = "menuid=" & rowValue.mnu_id
                End If
            End If
            BlReportLayoutByMenuGridControl.DataSource = pBLReport
            Me.BlReportLayoutByMenuGridControl.ResumeLayout()
        Catch ex As Exception
            Dim err() As Data.DataRow = pBLReport.GetErrors
            CatchException(ex)
        End Try
    End Sub

    Private Sub colviewbutton_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles colViewButton.ButtonClick

        ' The dialog gets the shared report and subreport objects plus the focused row's rptseq
        ' and rptparentrpt. It opens modally with this form as owner and is disposed once closed.
        Dim frm As New frmReportLayoutView
        frm.BLParentReport = pBLReport
        frm.BLParentSubReport = pBLSubReport
        frm.dblRptId = GetGridRow(False).rptseq

        frm.dblParentRptSeq = GetGridRow(False).rptparentrpt

        frm.blnAddRep = False
        frm.formstatus = MyUtil.FormStatus
        frm.ShowDialog(Me)
        frm.Dispose()

    End Sub

    Private Sub colAddbutton_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles colAddbutton.ButtonClick
        ' Adding is refused in View; otherwise the dialog opens in add mode, based on the focused
        ' row's rptseq.
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        Dim frm As New frmReportLayoutView
        frm.BLParentReport = pBLReport
        frm.BLParentSubReport = pBLSubReport
        frm.dblRptId = GetGridRow(False).rptseq

        frm.blnAddRep = True
        frm.formstatus = MyUtil.FormStatus
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub colOfflineLayoutButton_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles colOfflineLayoutButton.ButtonClick
        ' The HTML editor is enabled only outside View and only for rows flagged rptisspecial. Its
        ' text is written back to the row after the dialog closes, whether or not it changed.
        Dim frm As New frmHtml
        frm.txtHtml.Text = GetGridRow(False).rptOfflineLayout
        frm.txtHtml.Enabled = If(Not MyUtil.FormStatus = SD.FormManagementStatus.View AndAlso GetGridRow(False)(Me.pBLReport.rptisspecialColumn) = True, True, False)
        frm.ShowDialog()
        GetGridRow(False).rptOfflineLayout = frm.txtHtml.Text
        frm.Dispose()
    End Sub

    Private Sub lstMenusStd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMenusStd.DoubleClick
        If MyUtil.FormStatus = SD.FormManagementStatus.Edit Then Exit Sub
        Me.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Swaps rptorder with the row above, and only in Edit. For example, orders 3 and 4 with
        ' the lower row focused become 4 and 3; since the view is sorted on rptorder, the row
        ' moves up.
        If Me.GridView1.IsFirstRow Or Not MyUtil.FormStatus = SD.FormManagementStatus.Edit Then Exit Sub
        Dim row As DataRow
        Dim curnum As Integer = Me.GridView1.FocusedRowHandle
        row = Me.GridView1.GetDataRow(curnum)
        Dim val As Integer = Me.GridView1.GetDataRow(curnum - 1)("rptorder")
        Me.GridView1.GetDataRow(curnum - 1)("rptorder") = row("rptorder")
        row("rptorder") = val

    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        ' Mirror of btnUp_Click: swaps rptorder with the row below, unless the focused row is the
        ' last or the form is not in Edit.
        If Me.GridView1.IsLastRow Or Not MyUtil.FormStatus = SD.FormManagementStatus.Edit Then Exit Sub
        Dim row As DataRow
        Dim curnum As Integer = Me.GridView1.FocusedRowHandle
        row = Me.GridView1.GetDataRow(curnum)
        Dim val As Integer = Me.GridView1.GetDataRow(curnum + 1)("rptorder")
        Me.GridView1.GetDataRow(curnum + 1)("rptorder") = row("rptorder")
        row("rptorder") = val
    End Sub

    Private Sub GridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.GotFocus
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        ' When an editable grid gains focus with no rows, a synthetic Ctrl+N is sent to
        ' GridView1_KeyDown, and SDGrid decides what that key means.
        If Me.GridView1.RowCount = 0 Then
            Dim keyArgs As New KeyEventArgs(Keys.N Or Keys.Control)
            GridView1_KeyDown(sender, keyArgs)
        End If
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        Dim sAction As String
        ' Escape is suppressed first; GetGridKeyPress then turns the key into an action code.
        Me.MyUtil.SDGrid.SuppressEscape(GridView1, e)
        sAction = MyUtil.SDGrid.GetGridKeyPress(GridView1, e)

        Select Case sAction
            ' Only action "R" is acted on, and only for rows flagged rptisspecial. It is handed to
            ' GridKeyPress with the title column, the header row with edits ended, and the
            ' report_subreport link; other codes are ignored.
            Case "R"

                If GetGridRow(False)(Me.pBLReport.rptisspecialColumn) = True Then
                    sAction = MyUtil.SDGrid.GridKeyPress(GridView1, e, Me.colrpttitle.FieldName, Me.GetHeaderRow(True), "report_subreport", Nothing)
                End If

            Case Else
                sAction = ""
        End Select
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub GridView1_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle

        ' Rows where the offline layout value is Nothing keep their default style.
        If IsNothing(GridView1.GetRowCellValue(e.RowHandle, Me.colrptOfflineLayout)) Then Exit Sub

        Select Case e.Column.Name
            Case Me.colBtnRptOfflineLayout.Name
                ' The offline layout button cell turns light blue when the row has layout text and
                ' stays transparent when the text is empty. A DBNull value prints as empty, so it
                ' counts as having no layout.
                If CType(GridView1.GetRowCellValue(e.RowHandle, Me.colrptOfflineLayout), Object).ToString = "" Then
                    e.Appearance.BackColor = Color.Transparent
                Else
                    e.Appearance.BackColor = Color.LightBlue
                End If
        End Select

    End Sub
End Class
