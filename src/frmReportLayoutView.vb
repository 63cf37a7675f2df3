' Shows one report layout entry and its sub-report rows for viewing or editing, then writes the
' result back into report and sub-report tables the caller passes in. On load it filters those
' parent tables by dblRptId, copies the matching rows into the private tables dt and dtSub, and
' binds the editors and grid to these copies, so the caller's tables change only when OK is
' pressed. btnOk_Click either clones the report and every sub-report as new parent rows
' (blnAddRep) or pushes back only the modified rows, marking each as Added or Modified for a later
' save. The caller must set dblRptId, formstatus, blnAddRep and both parent tables before the form
' loads, because Load reads them. Many IFormManagement members do nothing or just return True.
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class frmReportLayoutView
    Implements SD.IFormManagement
    Dim MyUtil As SD.FormManagement = New SD.FormManagement(Me)
    Private pDS As DataSet
    ''' <summary>
    ''' Caller-owned report table; it starts as an empty table, while the sub-report table has no
    ''' default and must be assigned.
    ''' </summary>
    Private pBLParentReport As New BlReportLayoutByMenu
    Private pBLParentSubReport As BLSubReportLayoutByMenu
    Private view As DataView
    ''' <summary>
    ''' Private copy holding the filtered report row; every later step reads row 0 of it as the
    ''' report being edited.
    ''' </summary>
    Private dt As BlReportLayoutByMenu

    Private viewSub As DataView
    ''' <summary>
    ''' Private copy of the sub-report rows whose subrptreportseq equals dblRptId, bound to the
    ''' grid.
    ''' </summary>
    Private dtSub As BLSubReportLayoutByMenu

    Private pdblRptId As Double
    Private pdblParentRptSeq As Double
    Private pblnAddRep As Boolean
    Private frmstatus As SD.FormManagementStatus

#Region " Business Logic Layer / Public Variables "


    ''' <summary>
    ''' Falls back to the shared SD.MainSettings.MySettings the first time it is read without having
    ''' been set.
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

    Dim _MainSettings As SD.MainSettings


    ' posibles mandatory variables for each form 
    Public Property formstatus() As SD.FormManagementStatus
        Get
            Return frmstatus
        End Get
        Set(ByVal value As SD.FormManagementStatus)
            frmstatus = value
        End Set
    End Property

    Public Property blnAddRep() As Boolean
        Get
            Return pblnAddRep
        End Get
        Set(ByVal value As Boolean)
            pblnAddRep = value
        End Set
    End Property


    Public Property dblRptId() As Double
        Get
            Return pdblRptId
        End Get
        Set(ByVal value As Double)
            pdblRptId = value
        End Set
    End Property

    Public Property dblParentRptSeq() As Double
        Get
            Return pdblParentRptSeq
        End Get
        Set(ByVal value As Double)
            pdblParentRptSeq = value
        End Set
    End Property


    ' posibles mandatory variables for each form 
    Public Property BLParentReport() As BlReportLayoutByMenu
        Get
            Return pBLParentReport
        End Get
        Set(ByVal value As BlReportLayoutByMenu)
            pBLParentReport = value
        End Set
    End Property

    ' posibles mandatory variables for each form 
    Public Property BLParentSubReport() As BLSubReportLayoutByMenu
        Get
            Return pBLParentSubReport
        End Get
        Set(ByVal value As BLSubReportLayoutByMenu)
            pBLParentSubReport = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Returns the form's current row from MyUtil, typed as a report layout row.
    ''' </summary>
    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_GetAllReportLayoutByMenuRow
        Return MyUtil.GetCurrentRow(WithEndEdit)
    End Function

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
        Return True
    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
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
        ' Registers a single root, "ShortCuts", in the screen map.
        SDScreenMap.AddRoot("ShortCuts", True)
    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' locks/unlocks the controls on the form.
        MyUtil.LockUnlockControls(Me.pnlHeader, FromAction = SD.FormManagementStatus.FindStatus)
        Dim blnneworsystemdefined As Boolean
        Dim blnIsReadOnly As Boolean
        ' A row count other than zero counts as true here, so the special flag is read only when
        ' dt holds a row.
        If Not dt Is Nothing AndAlso dt.Rows.Count Then
            blnneworsystemdefined = IIf(CBool(dt.Rows(0).Item("rptisspecial").ToString) = False, False, True)
        Else
            blnneworsystemdefined = False
        End If

        ' Outside add mode, a report whose rptisspecial is false gets read-only title, path and
        ' data source, and a disabled Bluetooth check box.
        If pblnAddRep = False And blnneworsystemdefined = False Then
            txtRptTitle.Properties.ReadOnly = True
            txtRptPath.Properties.ReadOnly = True
            txtRptDataSrc.Properties.ReadOnly = True
            RptBluetoothCheckEdit.Enabled = False
            blnIsReadOnly = True
        End If
        Dim exCols() As String = {""}
        ' The whole sub-report grid is locked or unlocked by find status first; the read-only case
        ' then passes the three title, path and data source columns to MyUtil with True.
        MyUtil.LockUnlockGrid(Me.BLSubReportLayoutByMenuGridControl, frmstatus = SD.FormManagementStatus.FindStatus, True, exCols)
        If blnIsReadOnly Then
            Dim unlockCols As String() = {"colsubrpttitle", "colsubrptpath", "colsubrptdatasource"}
            MyUtil.LockUnlockGridSpecificColumn(Me.BLSubReportLayoutByMenuGridControl, True, unlockCols)
        End If
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Dim blnfound As Boolean
        Try
            ' Check if there is where the browse ended to fill the form again   

            blnfound = MyUtil.CurrentMyUtil.Fill(MoveStatus, SD.Util.MyUtil.GetStringValue(MyUtil.GetFormPKValue("0")))

            ' Gives True only when Fill found a record; a thrown exception is reported and ends in
            ' False.
            If blnfound = True Then
                Return True
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
        Return False
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Return True
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try
            ' The three save stages run in order, and the first one that returns False stops the
            ' save with False.
            If MyUtil.BeginSave() = False Then
                Return False
            End If

            If MyUtil.FormSave(True) = False Then
                Return False
            End If

            If MyUtil.EndSave() = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.DisplayForms
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()
        Dim blnFormValid As Boolean = True

        ' Validate validation hooks 
        If MyUtil.ValidateSDValidators = False Then
            blnFormValid = False
        End If

        ' Validate Error Providers
        If MyUtil.ValidateSDErrorValidators = False Then
            blnFormValid = False
        End If

        If blnFormValid = False Then
            MyUtil.ExpandErrorList()
        End If

        Return blnFormValid
    End Function


    Private Sub frmReportLayoutView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Applies the security settings of the "MnuReportLayoutByCompany" menu entry to the
            ' form.
            MyUtil.FillSecurity(MainSettings, "MnuReportLayoutByCompany")

            ' Sets up data validation intelligence
            MyUtil.AddValidationControl(DxValidationProvider1)
            MyUtil.AddErrorProviderControl(DxErrorProvider1)

            ' The form is first set up against the caller's table; the binding source is pointed
            ' at the private copy a few lines later.
            MyUtil.InitializeForm(pBLParentReport, BLReportLayoutViewBindingSource, pBLParentReport.rptseqColumn, Nothing, SdStatus1)

            view = New DataView(pBLParentReport)
            ' The filter is built from the number as text, e.g. dblRptId = 12 gives "rptseq = 12"
            ' and -3 gives "rptseq = -3".
            view.RowFilter = "rptseq = " & pdblRptId
            dt = New BlReportLayoutByMenu
            dt.Merge(view.ToTable(), True)
            ' Accepting changes leaves the copied rows Unchanged, so only fields the user edits
            ' turn a row Modified, which is what btnOk_Click tests.
            dt.AcceptChanges()

            MyUtil.FormStatus = frmstatus
            BLReportLayoutViewBindingSource.DataSource = dt

            MyUtil.DefaultFocusControl = Me.txtRptTitle

            viewSub = New DataView(pBLParentSubReport)
            viewSub.RowFilter = "subrptreportseq = " & pdblRptId
            dtSub = New BLSubReportLayoutByMenu
            ' Unlike the report copy, the sub-report merge does not preserve changes;
            ' AcceptChanges again resets every row to Unchanged.
            dtSub.Merge(viewSub.ToTable(), False)
            dtSub.AcceptChanges()

            BLSubReportLayoutByMenuBindingSource.DataSource = dtSub

            ' In find status the form is view-only, so OK is disabled; btnOk_Click repeats this
            ' check.
            If frmstatus = SD.FormManagementStatus.FindStatus Then
                btnOk.Enabled = False
            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error during load", False, True)
        End Try
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim dr As DataRow
        If frmstatus = SD.FormManagementStatus.FindStatus Then
            Exit Sub
        Else
            If Not validateLine() Then
                Exit Sub
            End If
            ' EndEdit commits any pending edit in the bound controls, so the RowState checks below
            ' see the user's last change.
            Me.BLReportLayoutViewBindingSource.EndEdit()
            dt = BLReportLayoutViewBindingSource.DataSource

            Dim drLoop As DataRow

            Me.BLSubReportLayoutByMenuBindingSource.EndEdit()
            dtSub = BLSubReportLayoutByMenuBindingSource.DataSource

            If pblnAddRep Then

                ' Add row to Report Table
                Dim drnewrep As DataRow



                ' A new parent row is built from the first local row and appended with
                ' LoadDataRow; OverwriteChanges leaves it Unchanged, which is the state SetAdded
                ' requires.
                dr = pBLParentReport.NewRow
                ' The column positions are taken from dt and applied to a row of the parent table,
                ' so both tables must share the same column layout.
                blnAddNewRecord(dr, dt.Columns.IndexOf(dt.rptseqColumn.ColumnName), dt.Columns.IndexOf(dt.rptparentrptColumn.ColumnName), dt.Columns.IndexOf(dt.rptorderColumn.ColumnName), dt.Columns.IndexOf(dt.rptisspecialColumn.ColumnName))
                drnewrep = pBLParentReport.LoadDataRow(dr.ItemArray, LoadOption.OverwriteChanges)
                drnewrep.SetAdded()

                'add rows to Sub Report TAble                
                If dtSub.Rows.Count > 0 Then
                    For Each drLoop In dtSub.Rows

                        ' Add row to Sub Report Table
                        Dim drnewrepsub As DataRow

                        dr = pBLParentSubReport.NewRow
                        blnAddNewRecordSub(dr, dtSub.Columns.IndexOf(dtSub.subrptseqColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptparentsubrptColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptorderColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptisspecialColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptreportseqColumn.ColumnName), drLoop)
                        drnewrepsub = pBLParentSubReport.LoadDataRow(dr.ItemArray, LoadOption.OverwriteChanges)
                        drnewrepsub.SetAdded()
                    Next
                End If

            Else
                Dim dravremove As DataRow

                'Add row to Report Table
                If dt.Rows(0).RowState = DataRowState.Modified Then
                    Dim drdeleterep As DataRow
                    drdeleterep = BLParentReport.LoadDataRow(dt.Rows(0).ItemArray, LoadOption.OverwriteChanges)
                    ' A parent row whose NewRow column is 1, or any report with a negative
                    ' dblRptId, is marked Added; otherwise it is marked Modified.
                    If drdeleterep(BLParentReport.NewRowColumn.ColumnName) = 1 Then
                        drdeleterep.SetAdded()
                    Else
                        If dblRptId < 0 Then
                            drdeleterep.SetAdded()
                        Else
                            drdeleterep.SetModified()
                        End If
                    End If

                End If

                If dtSub.Rows.Count > 0 Then
                    Dim drsub As DataRow
                    For Each drsub In CType(dtSub, DataTable).Rows
                        If drsub.RowState = DataRowState.Modified Then
                            ' For a negative report id the modified local row itself gets a new
                            ' order number and dblRptId as its report link, then is loaded and
                            ' marked Added.
                            If dblRptId < 0 Then
                                blnAddNewRecordSub(drsub, dtSub.Columns.IndexOf(dtSub.subrptseqColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptparentsubrptColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptorderColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptisspecialColumn.ColumnName), dtSub.Columns.IndexOf(dtSub.subrptreportseqColumn.ColumnName))
                                dravremove = pBLParentSubReport.LoadDataRow(drsub.ItemArray, LoadOption.OverwriteChanges)
                                dravremove.SetAdded()
                            Else
                                dravremove = pBLParentSubReport.LoadDataRow(drsub.ItemArray, LoadOption.OverwriteChanges)
                                ' For a non-negative id the NewRow flag decides: 1 marks the row
                                ' Added, any other value Modified.
                                If dravremove(pBLParentSubReport.NewRowColumn.ColumnName) = 1 Then
                                    dravremove.SetAdded()
                                Else
                                    dravremove.SetModified()
                                End If
                            End If

                        End If
                    Next
                End If


            End If

            ' The form closes only after the parent tables have been updated; Cancel closes
            ' without touching them.
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Builds a copy of dt row 0 in dr, with per-column exceptions; the function sets no return
    ''' value.
    ''' </summary>
    Private Function blnAddNewRecord(ByVal dr As DataRow, ByVal intPkCol As Integer, ByVal intParentCol As Integer, ByVal intOrderCol As Integer, ByVal intSpecialCol As Integer) As Boolean
        ' Adds a new record to the report layout based on the first record of the report table
        Dim i As Integer

        For i = 0 To dt.Columns.Count - 1

            Select Case i
                ' The primary key column is not written, so it keeps the value the new row already
                ' had.
                Case intPkCol

                Case intParentCol
                    dr.Item(i) = dt.Rows(0).Item(intParentCol)
                Case intOrderCol
                    ' The order becomes one past the highest rptorder in the parent table, e.g.
                    ' orders 1, 4 and 7 give 8.
                    Dim intMax = (From x In BLParentReport Select rptorder = x("rptorder")).Max()
                    dr.Item(i) = intMax + 1
                Case intSpecialCol
                    ' The copy is always flagged special, which keeps it editable in LockUnlock.
                    dr.Item(i) = 1
                Case Else
                    ' Copy data from first Row
                    dr.Item(i) = dt.Rows(0).Item(i)
            End Select
        Next
    End Function

    Private Function blnAddNewRecordSub(ByVal dr As DataRow, ByVal intPkCol As Integer, ByVal intParentSubCol As Integer, ByVal intOrderCol As Integer, ByVal intSpecialCol As Integer, ByVal intParentRepCol As Integer, Optional ByVal drOrigin As DataRow = Nothing) As Boolean
        ' Adds a new record to the report layout based on the first record of the report table
        Dim i As Integer

        ' The same per-column rules as blnAddNewRecord, applied to the sub-report layout of dtSub.
        For i = 0 To dtSub.Columns.Count - 1

            Select Case i
                Case intPkCol

                Case intParentRepCol
                    ' Outside add mode the link is dblRptId; in add mode it is column 0 of the
                    ' last parent report row, read after btnOk_Click has loaded the new report
                    ' row.
                    dr.Item(i) = IIf(pblnAddRep = False, dblRptId, pBLParentReport.Rows(pBLParentReport.Rows.Count - 1).Item(0))
                Case intOrderCol
                    ' Same numbering as for reports: one past the highest subrptorder in the
                    ' parent sub-report table.
                    Dim intMax = (From x In pBLParentSubReport Select subrptorder = x("subrptorder")).Max()
                    dr.Item(i) = intMax + 1
                Case intSpecialCol
                    ' Copies column 9 of this report (the last parent row when adding) into the
                    ' sub-report's special column.
                    dr.Item(i) = IIf(pblnAddRep = False, dt.Rows(0).Item(9), pBLParentReport.Rows(pBLParentReport.Rows.Count - 1).Item(9))
                Case Else

                    ' Without drOrigin, dr must be a row of dtSub itself, so these columns are
                    ' copied onto themselves unchanged; with drOrigin, values come from that dtSub
                    ' row.
                    If drOrigin Is Nothing Then
                        dr.Item(i) = dtSub.Rows(dr.Table.Rows.IndexOf(dr)).Item(i)
                    Else
                        dr.Item(i) = dtSub.Rows(drOrigin.Table.Rows.IndexOf(drOrigin)).Item(i)
                    End If

            End Select
        Next
    End Function

    Private Function validateLine() As Boolean
        Dim blnValid As Boolean = True
        Me.SdStatus1.ClearError()
        ' Only the errors already set on the rows of dt or dtSub are checked; each failing table
        ' adds its own message to the status bar.
        If dt.HasErrors Then
            Me.SdStatus1.AddError("Check Report Layout Fields Have Errors")
            blnValid = False
        End If


        If dtSub.HasErrors Then
            Me.SdStatus1.AddError("Check Sub Report Layout Fields Have Errors")
            blnValid = False
        End If

        Return blnValid
    End Function


    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' Grid key handling is skipped entirely in find status.
        If MyUtil.FormStatus = SD.FormManagementStatus.FindStatus Then Exit Sub
        MyUtil.SDGrid.SuppressEscape(GridView1, e)
        Dim strcode As String = MyUtil.SDGrid.GetGridKeyPress(GridView1, e)

        Select Case strcode
            ' The remove key is acted on only when the form's security allows deleting.
            Case "R"
                '' Remove Row
                If MyUtil.FormSecurity.AllowDelete = False Then Exit Sub
                ' get row to be removed
                Dim row As Integer = GridView1.FocusedRowHandle

            Case Else
                ' Every other key code is cleared and ignored.
                strcode = ""
        End Select
    End Sub

End Class
