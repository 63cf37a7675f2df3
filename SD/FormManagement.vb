Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace SD

    ''' <summary>
    ''' The engine behind every data form. The form (which implements IFormManagement) hands it
    ''' its BL table, binding source, key column, navigator bar and status control; the engine
    ''' then runs the navigator's actions by calling the form's IFormManagement members, keeps the
    ''' form's status (browsing, editing, adding), locks and unlocks the form through LockUnlock,
    ''' enables the navigator by status and menu rights, saves in one transaction and reports
    ''' errors in the status control.
    ''' Statuses: FormManagementStatus.Browse (browsing), Edit (editing the shown record) and
    ''' Insert (adding a record).
    ''' </summary>
    Public Class FormManagement

#Region " Attributes "
        Private pOwner As Form
        Private pForm As IFormManagement
        Private pMyUtil As ClassManip.IMyUtil
        Private pBindingSource As BindingSource
        Private pPKColumn As DataColumn
        Private pNavigator As SDNavigatorBar
        Private pStatus As SDStatus
        Private pFormStatus As FormManagementStatus = FormManagementStatus.Browse
        Private pFormAction As FormActionStatus = FormActionStatus.Browse
        Private pFormSecurity As New FormSecurityCustom
        Private pAllowed As New HashSet(Of SDNavigatorBar.NavigationType)
        Private pValidators As New List(Of DXValidationProvider)
        Private pErrorProviders As New List(Of DXErrorProvider)
        Private pGridViews As New Dictionary(Of GridView, KeyEventHandler)
        Private pSDGrid As SDFormGrid
        Private pUseMultiThread As Boolean
        Private pDefaultFocusControl As Control
        Private pLinkDataSet As DataSet
        Private pLastPKValue As Object = 0
        Private pSetMaxLength As Boolean
        Private pSaveDataManip As DataManip
        Private pInTransaction As Boolean
        Private pReadingValues As Boolean
#End Region

        Public Sub New(ByVal Owner As Form)
            pOwner = Owner
            pForm = TryCast(Owner, IFormManagement)
            pSDGrid = New SDFormGrid(Me)
            If pOwner IsNot Nothing Then
                AddHandler pOwner.Activated, AddressOf Owner_Activated
                AddHandler pOwner.Deactivate, AddressOf Owner_Deactivate
                AddHandler pOwner.FormClosed, AddressOf Owner_FormClosed
            End If
            UpdateNavigator()
        End Sub

#Region " Properties "
        ''' <summary>
        ''' Setting it moves the form to that status: LockUnlock and FormStatusChanged run and the
        ''' navigator follows.
        ''' </summary>
        Public Property FormStatus() As FormManagementStatus
            Get
                Return pFormStatus
            End Get
            Set(ByVal value As FormManagementStatus)
                SetFormStatus(value)
            End Set
        End Property

        Public ReadOnly Property FormAction() As FormActionStatus
            Get
                Return pFormAction
            End Get
        End Property

        ''' <summary>
        ''' The BL given to InitializeForm.
        ''' </summary>
        Public ReadOnly Property CurrentMyUtil() As ClassManip.IMyUtil
            Get
                Return pMyUtil
            End Get
        End Property

        Public ReadOnly Property FormSecurity() As FormSecurityCustom
            Get
                Return pFormSecurity
            End Get
        End Property

        Public ReadOnly Property SDGrid() As SDFormGrid
            Get
                Return pSDGrid
            End Get
        End Property

        Public Property UseMultiThread() As Boolean
            Get
                Return pUseMultiThread
            End Get
            Set(ByVal value As Boolean)
                pUseMultiThread = value
            End Set
        End Property

        ''' <summary>
        ''' The control that gets the focus when adding or editing starts.
        ''' </summary>
        Public Property DefaultFocusControl() As Control
            Get
                Return pDefaultFocusControl
            End Get
            Set(ByVal value As Control)
                pDefaultFocusControl = value
            End Set
        End Property

        Friend ReadOnly Property LinkDataSet() As DataSet
            Get
                Return pLinkDataSet
            End Get
        End Property
#End Region

#Region " Initialization "
        Public Sub InitializeForm()
            InitializeForm(Nothing, Nothing, Nothing, Nothing, Nothing)
        End Sub

        Public Sub InitializeForm(ByVal BL As ClassManip.IMyUtil, ByVal BindingSource As BindingSource, ByVal PKColumn As DataColumn)
            InitializeForm(BL, BindingSource, PKColumn, Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' Binds the BL table to the binding source, wires the navigator, makes the form's child
        ''' tables and links them (FillBlankInForm, SetupFormLink, as an Add does), loads the first
        ''' record and puts the form in browse status. Any of the arguments may be Nothing.
        ''' </summary>
        Public Sub InitializeForm(ByVal BL As ClassManip.IMyUtil, ByVal BindingSource As BindingSource, ByVal PKColumn As DataColumn, _
                                  ByVal Navigator As SDNavigatorBar, ByVal Status As SDStatus)
            Try
                pMyUtil = BL
                pBindingSource = BindingSource
                pPKColumn = PKColumn
                pStatus = Status
                If pOwner IsNot Nothing Then FormatCheckStates()
                If pBindingSource IsNot Nothing AndAlso TypeOf BL Is DataTable Then
                    ' Mono's BindingSource clears the filter and sort of the table's view when it
                    ' takes the table; a form may have set them (a dialog showing one profile's lines).
                    Dim vView As DataView = DirectCast(BL, DataTable).DefaultView
                    Dim vFilter As String = vView.RowFilter, vSort As String = vView.Sort
                    pBindingSource.DataSource = BL
                    If vView.RowFilter <> vFilter Then vView.RowFilter = vFilter
                    If vView.Sort <> vSort Then vView.Sort = vSort
                End If
                If TypeOf BL Is DataTable Then
                    RemoveHandler DirectCast(BL, DataTable).ColumnChanged, AddressOf Table_ColumnChanged
                    AddHandler DirectCast(BL, DataTable).ColumnChanged, AddressOf Table_ColumnChanged
                End If
                If pNavigator IsNot Nothing Then RemoveHandler pNavigator.NavigatorAction, AddressOf Navigator_NavigatorAction
                pNavigator = Navigator
                If pNavigator IsNot Nothing Then
                    AddHandler pNavigator.NavigatorAction, AddressOf Navigator_NavigatorAction
                    pNavigator.MenuSecurity = pFormSecurity
                End If
                If pForm IsNot Nothing Then
                    pForm.FillBlankInForm()
                    pForm.SetupFormLink()
                End If
                If pSetMaxLength Then ApplyMaxLength()

                If pForm IsNot Nothing AndAlso pMyUtil IsNot Nothing Then
                    If pForm.MoveCursor(MoveCursorStatus.First) Then RememberPK()
                End If
                SetFormStatus(FormManagementStatus.Browse)
                UpdateStatusInfo()
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Reads the user's rights on the menu item from MainSettings.MenuSecurity (columns
        ''' mnu_controlname, sec_viewing, sec_adding, sec_editing, sec_deleting, sec_printing;
        ''' 1 = allowed). Without a row for the menu the user has every right.
        ''' </summary>
        Public Sub FillSecurity(ByVal Settings As MainSettings, ByVal MenuName As String)
            Try
                Dim Security As New FormSecurityCustom
                Security.MenuName = MenuName
                Dim Rights As DataTable = Nothing
                If Settings IsNot Nothing Then Rights = TryCast(Settings.MenuSecurity, DataTable)
                If Rights IsNot Nothing AndAlso Rights.Columns.Contains("mnu_controlname") Then
                    For Each dr As DataRow In Rights.Rows
                        If dr.RowState = DataRowState.Deleted Then Continue For
                        If String.Equals(dr("mnu_controlname").ToString, MenuName, StringComparison.OrdinalIgnoreCase) Then
                            Security.AllowView = RightOf(dr, "sec_viewing")
                            Security.AllowAdd = RightOf(dr, "sec_adding")
                            Security.AllowEdit = RightOf(dr, "sec_editing")
                            Security.AllowDelete = RightOf(dr, "sec_deleting")
                            Security.AllowPrint = RightOf(dr, "sec_printing")
                            Exit For
                        End If
                    Next
                End If
                pFormSecurity = Security
                If pNavigator IsNot Nothing Then pNavigator.MenuSecurity = pFormSecurity
                UpdateNavigator()
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub

        Public Sub AddValidationControl(ByVal Validator As DXValidationProvider)
            If Validator IsNot Nothing AndAlso Not pValidators.Contains(Validator) Then pValidators.Add(Validator)
        End Sub

        Public Sub AddErrorProviderControl(ByVal ErrorProvider As DXErrorProvider)
            If ErrorProvider IsNot Nothing AndAlso Not pErrorProviders.Contains(ErrorProvider) Then pErrorProviders.Add(ErrorProvider)
        End Sub

        ''' <summary>
        ''' Registers a grid of the form with its key handler: while the form is adding or editing
        ''' and the grid has the focus, the Add command (menu Ctrl+N) goes to the grid as Ctrl+N
        ''' (a new grid row) instead of starting a new record.
        ''' </summary>
        Public Sub AddGridView(ByVal View As GridView, ByVal KeyHandler As KeyEventHandler)
            If View Is Nothing Then Exit Sub
            pGridViews(View) = KeyHandler
        End Sub

        ''' <summary>
        ''' Limits the text editors bound to the BL to the length of their column (at once, or at
        ''' InitializeForm when the BL is not known yet).
        ''' </summary>
        Public Sub SetControlsMaxLength()
            pSetMaxLength = True
            If pMyUtil IsNot Nothing Then ApplyMaxLength()
        End Sub

        ''' <summary>
        ''' A DataRelation between two BL tables (kept in a DataSet of this form). New grid rows
        ''' (SDGrid.GridKeyPress) take the header's key, a new key given to the header on save
        ''' reaches its child rows, and deleting a grid row deletes its child rows. Linking again
        ''' under the same name replaces the relation (the form's blank tables after an Add).
        ''' </summary>
        Public Sub LinkTable(ByVal RelationName As String, ByVal ParentColumn As DataColumn, ByVal ChildColumn As DataColumn)
            Try
                If pLinkDataSet Is Nothing Then
                    pLinkDataSet = New DataSet("FormManagement")
                    pLinkDataSet.EnforceConstraints = False
                End If
                If pLinkDataSet.Relations.Contains(RelationName) Then RemoveRelation(pLinkDataSet.Relations(RelationName))
                AddLinkTable(ParentColumn.Table)
                AddLinkTable(ChildColumn.Table)
                pLinkDataSet.Relations.Add(New DataRelation(RelationName, ParentColumn, ChildColumn, True))
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub
#End Region

#Region " Navigator actions "
        Public Sub PerformNavigatorAction(ByVal NavigationType As SDNavigatorBar.NavigationType)
            Dim Actions As SDNavigatorBar.NavigationType() = SDNavigatorBar.GetActions(NavigationType)
            If Actions.Length = 0 Then Exit Sub
            If Actions(0) = SDNavigatorBar.NavigationType.Add AndAlso pFormStatus <> FormManagementStatus.Browse Then
                For Each Item As KeyValuePair(Of GridView, KeyEventHandler) In pGridViews
                    If Item.Value IsNot Nothing AndAlso Item.Key.GridControl IsNot Nothing AndAlso Item.Key.GridControl.ContainsFocus Then
                        Item.Value.Invoke(Item.Key, New KeyEventArgs(Keys.Control Or Keys.N))
                        Exit Sub
                    End If
                Next
            End If
            If Not ActionNavigatorEnabled(NavigationType) Then Exit Sub
            RunAction(Actions(0))
        End Sub

        ''' <summary>
        ''' True when the action is allowed now (status, rights) and the form has not disabled
        ''' its button; a hidden button still counts, so the Edit menu reaches it.
        ''' </summary>
        Public Function ActionNavigatorEnabled(ByVal NavigationType As SDNavigatorBar.NavigationType) As Boolean
            Dim Actions As SDNavigatorBar.NavigationType() = SDNavigatorBar.GetActions(NavigationType)
            If Actions.Length = 0 Then Return False
            If pNavigator IsNot Nothing Then Return pNavigator.IsActionEnabled(Actions(0))
            Return pAllowed.Contains(Actions(0))
        End Function

        Private Sub Navigator_NavigatorAction(ByVal sender As Object, ByVal Action As SDNavigatorBar.NavigationType)
            RunAction(Action)
        End Sub

        Private Sub RunAction(ByVal Action As SDNavigatorBar.NavigationType)
            If pForm Is Nothing Then Exit Sub
            Try
                Select Case Action
                    Case SDNavigatorBar.NavigationType.First
                        MoveTo(MoveCursorStatus.First)
                    Case SDNavigatorBar.NavigationType.Prev
                        MoveTo(MoveCursorStatus.Previous)
                    Case SDNavigatorBar.NavigationType.Next
                        MoveTo(MoveCursorStatus.Next)
                    Case SDNavigatorBar.NavigationType.Last
                        MoveTo(MoveCursorStatus.Last)
                    Case SDNavigatorBar.NavigationType.Add
                        ' A setup screen shows the product's own records (its BL inserts none): its
                        ' Add opens the shown record for editing.
                        If pForm.ScreenType() = SDScreenMap.ScreenType.Setup Then EditRecord() Else AddRecord()
                    Case SDNavigatorBar.NavigationType.Edit
                        EditRecord()
                    Case SDNavigatorBar.NavigationType.Delete
                        DeleteRecord()
                    Case SDNavigatorBar.NavigationType.Save
                        SaveRecord()
                    Case SDNavigatorBar.NavigationType.Cancel
                        CancelRecord()
                    Case SDNavigatorBar.NavigationType.Browse
                        pForm.Browse()
                        AfterRecordChanged()
                    Case SDNavigatorBar.NavigationType.Find
                        pForm.Search()
                        AfterRecordChanged()
                    Case SDNavigatorBar.NavigationType.Print
                        pForm.PrintReport(True)
                    Case SDNavigatorBar.NavigationType.Refresh
                        RefreshForm(pFormStatus)
                End Select
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Moves to another record with fresh child tables (FillBlankInForm, SetupFormLink), so no
        ''' rows of the record shown before stay. When there is none the record shown before is
        ''' loaded again.
        ''' </summary>
        Private Sub MoveTo(ByVal MoveStatus As MoveCursorStatus)
            ClearStatusError()
            pForm.FillBlankInForm()
            pForm.SetupFormLink()
            If pForm.MoveCursor(MoveStatus) AndAlso GetCurrentRow() IsNot Nothing Then
                RememberPK()
            ElseIf pForm.MoveCursor(MoveCursorStatus.Current) Then
                RememberPK()
            End If
            AfterRecordChanged()
        End Sub

        Private Sub AddRecord()
            ClearStatusError()
            RememberPK()
            pForm.FillBlankInForm()
            pForm.SetupFormLink()
            If pBindingSource IsNot Nothing AndAlso pBindingSource.DataSource IsNot Nothing Then
                Dim NewView As DataRowView = TryCast(pBindingSource.AddNew(), DataRowView)
                If NewView IsNot Nothing Then
                    NewView.EndEdit()
                    ShowRow(NewView.Row)
                Else
                    pBindingSource.EndEdit()
                End If
            End If
            SetFormStatus(FormManagementStatus.Insert)
            UpdateStatusInfo()
            FocusDefaultControl()
            If Not pForm.EditForm(True) Then
                CancelRecord()
                Exit Sub
            End If
            pForm.EditedForm(True)
        End Sub

        Private Sub EditRecord()
            ClearStatusError()
            RememberPK()
            SetFormStatus(FormManagementStatus.Edit)
            FocusDefaultControl()
            If Not pForm.EditForm(False) Then
                SetFormStatus(FormManagementStatus.Browse)
                Exit Sub
            End If
            pForm.EditedForm(False)
        End Sub

        ''' <summary>
        ''' Validates (ValidateForm) and saves (the form's Save, which runs BeginSave, FormSave and
        ''' EndSave). A failed save is rolled back and the form stays in its edit status; a good one
        ''' goes back to browsing and reloads the saved record.
        ''' </summary>
        Private Sub SaveRecord()
            PushEditorValues()
            If Not pForm.ValidateForm() Then
                ExpandErrorList()
                Exit Sub
            End If
            Dim Saved As Boolean
            Try
                Saved = pForm.Save()
            Catch ex As Exception
                CatchException(ex)
                Saved = False
            End Try
            If Saved AndAlso pInTransaction Then Saved = EndSave()
            If Not Saved Then
                RollbackSave()
                If pStatus IsNot Nothing AndAlso pStatus.ErrorCount = 0 Then pStatus.AddError("The record was not saved.")
                ExpandErrorList()
                Exit Sub
            End If
            If TypeOf pMyUtil Is DataTable Then CType(pMyUtil, DataTable).AcceptChanges()
            RememberPK()
            ClearStatusError()
            SetFormStatus(FormManagementStatus.Browse)
            If pForm.MoveCursor(MoveCursorStatus.Current) Then RememberPK()
            AfterRecordChanged()
        End Sub

        ''' <summary>
        ''' Drops the changes and reloads the record shown before adding or editing.
        ''' </summary>
        Private Sub CancelRecord()
            If pBindingSource IsNot Nothing Then pBindingSource.CancelEdit()
            If TypeOf pMyUtil Is DataTable Then CType(pMyUtil, DataTable).RejectChanges()
            If pLinkDataSet IsNot Nothing Then pLinkDataSet.RejectChanges()
            ClearStatusError()
            SetFormStatus(FormManagementStatus.Browse)
            If pMyUtil IsNot Nothing AndAlso pForm.MoveCursor(MoveCursorStatus.Current) Then RememberPK()
            AfterRecordChanged()
        End Sub

        ''' <summary>
        ''' After a confirmation, the form's Delete (which calls FormDelete) removes the record and
        ''' the next one is shown (else the previous one).
        ''' </summary>
        Private Sub DeleteRecord()
            If pMyUtil IsNot Nothing AndAlso GetCurrentRow() Is Nothing Then Exit Sub
            If Util.MyUtil.ShowMessage("Are you sure you want to delete this record?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            ClearStatusError()
            RememberPK()
            If Not pForm.Delete() Then
                If TypeOf pMyUtil Is DataTable Then CType(pMyUtil, DataTable).RejectChanges()
                If pStatus IsNot Nothing AndAlso pStatus.ErrorCount = 0 Then pStatus.AddError("The record was not deleted.")
                ExpandErrorList()
                AfterRecordChanged()
                Exit Sub
            End If
            If pForm.MoveCursor(MoveCursorStatus.Next) OrElse pForm.MoveCursor(MoveCursorStatus.Previous) Then
                RememberPK()
            Else
                pLastPKValue = 0
            End If
            AfterRecordChanged()
        End Sub

        ''' <summary>
        ''' Reloads the shown record (after a look-up or search wrote another key into it).
        ''' </summary>
        Public Sub ReloadPage()
            If pForm Is Nothing Then Exit Sub
            Try
                MoveTo(MoveCursorStatus.Current)
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Runs the form's RefreshForm and, when it agrees, reloads the shown record.
        ''' </summary>
        Public Sub RefreshForm(ByVal FromAction As FormManagementStatus)
            If pForm Is Nothing Then Exit Sub
            Try
                If pForm.RefreshForm(FromAction) AndAlso pFormStatus = FormManagementStatus.Browse Then ReloadPage()
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub
#End Region

#Region " Saving "
        ''' <summary>
        ''' Opens the BL's connection and a transaction on it (BLs linked with LinkDataManip share it).
        ''' </summary>
        Public Function BeginSave() As Boolean
            Try
                GetCurrentRow(True)
                pSaveDataManip = pMyUtil.DataManip
                pSaveDataManip.OpenConnection()
                pSaveDataManip.BeginTransaction()
                pInTransaction = True
                Return True
            Catch ex As Exception
                CatchException(ex)
                RollbackSave()
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Ends the binding edit and saves the BL's changed rows (MyUtil.Save). While adding, the
        ''' shown record is a new one even when it was filled from another (a duplicate).
        ''' </summary>
        Public Function FormSave(Optional ByVal SaveFlag As Boolean = True) As Boolean
            Try
                Dim Row As DataRow = GetCurrentRow(True)
                If pFormStatus = FormManagementStatus.Insert AndAlso Row IsNot Nothing _
                   AndAlso (Row.RowState = DataRowState.Modified OrElse Row.RowState = DataRowState.Unchanged) Then
                    Row.AcceptChanges()
                    Row.SetAdded()
                End If
                Return pMyUtil.MyUtil().Save(SaveFlag)
            Catch ex As Exception
                CatchException(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Commits the transaction BeginSave opened.
        ''' </summary>
        Public Function EndSave() As Boolean
            Try
                If Not pInTransaction Then Return True
                pSaveDataManip.CommitTransaction()
                pInTransaction = False
                pSaveDataManip.CloseConnection()
                Return True
            Catch ex As Exception
                CatchException(ex)
                RollbackSave()
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Deletes the shown record in its own transaction: the BL's DeleteRow gets it while it
        ''' still holds its values, then it leaves the table.
        ''' </summary>
        Public Function FormDelete() As Boolean
            Dim Row As DataRow = GetCurrentRow(True)
            If Row Is Nothing Then Return False
            Try
                If Not BeginSave() Then Return False
                If Not pMyUtil.DeleteRow(Row) OrElse Not EndSave() Then
                    RollbackSave()
                    If TypeOf pMyUtil Is DataTable Then CType(pMyUtil, DataTable).RejectChanges()
                    Return False
                End If
                Row.Delete()
                If TypeOf pMyUtil Is DataTable Then CType(pMyUtil, DataTable).AcceptChanges()
                Return True
            Catch ex As Exception
                CatchException(ex)
                RollbackSave()
                If TypeOf pMyUtil Is DataTable Then CType(pMyUtil, DataTable).RejectChanges()
                Return False
            End Try
        End Function

        Private Sub RollbackSave()
            If Not pInTransaction Then Exit Sub
            pInTransaction = False
            Try
                pSaveDataManip.RollbackTransaction()
                pSaveDataManip.CloseConnection()
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub
#End Region

#Region " Rows "
        ''' <summary>
        ''' The binding source's current row (cast it to the typed row); Nothing when there is none.
        ''' WithEndEdit first writes pending editor values into the row.
        ''' </summary>
        Public Function GetCurrentRow(Optional ByVal WithEndEdit As Boolean = False) As DataRow
            If pBindingSource Is Nothing Then Return Nothing
            If WithEndEdit Then pBindingSource.EndEdit()
            Dim View As DataRowView = TryCast(pBindingSource.Current, DataRowView)
            If View Is Nothing Then Return Nothing
            Return View.Row
        End Function

        ''' <summary>
        ''' The key of the shown record; when none is shown, the key of the last one shown (0 at
        ''' first).
        ''' </summary>
        Public Function GetFormPKValue(ByVal Index As Object) As Object
            If pPKColumn Is Nothing Then Return pLastPKValue
            Dim Row As DataRow = GetCurrentRow()
            If Row IsNot Nothing AndAlso Row.RowState <> DataRowState.Deleted AndAlso Row.RowState <> DataRowState.Detached _
               AndAlso Row.Table.Columns.Contains(pPKColumn.ColumnName) Then
                Dim Value As Object = Row(pPKColumn.ColumnName)
                If Not IsDBNull(Value) Then Return Value
            End If
            Return pLastPKValue
        End Function

        ''' <summary>
        ''' Moves the binding source onto the row.
        ''' </summary>
        Private Sub ShowRow(ByVal Row As DataRow)
            For i As Integer = 0 To pBindingSource.Count - 1
                Dim View As DataRowView = TryCast(pBindingSource(i), DataRowView)
                If View IsNot Nothing AndAlso View.Row Is Row Then
                    pBindingSource.Position = i
                    Exit Sub
                End If
            Next
        End Sub

        ''' <summary>
        ''' Validates the focused editor and writes what the bound editors show into the row. Mono's
        ''' Validate validates nothing, so the focused grid's open cell editor is posted here.
        ''' </summary>
        Private Sub PushEditorValues()
            If pOwner IsNot Nothing Then
                pOwner.Validate()
                Dim Focused As Control = pOwner.ActiveControl
                Do While TypeOf Focused Is ContainerControl AndAlso CType(Focused, ContainerControl).ActiveControl IsNot Nothing
                    Focused = CType(Focused, ContainerControl).ActiveControl
                Loop
                Do While Focused IsNot Nothing AndAlso Not TypeOf Focused Is GridControl
                    Focused = Focused.Parent
                Loop
                If Focused IsNot Nothing AndAlso TypeOf CType(Focused, GridControl).FocusedView Is ColumnView Then CType(CType(Focused, GridControl).FocusedView, ColumnView).CloseEditor()
                For Each Ctrl As Control In BoundControls(pOwner)
                    For Each Item As Binding In Ctrl.DataBindings
                        If Item.DataSource Is pBindingSource AndAlso Item.IsBinding Then Item.WriteValue()
                    Next
                Next
            End If
            If pBindingSource IsNot Nothing Then pBindingSource.EndEdit()
        End Sub

        ''' <summary>
        ''' A value the code writes into the shown record (a default, a look-up) reaches its
        ''' editors: once it is stored, the column's bindings read the record again. Mono's
        ''' bindings do not on a changed row, or read it while the row is still being changed (a
        ''' column check's SetColumnError reports the row changed before the value is stored),
        ''' which showed the old value again and wrote it back.
        ''' </summary>
        Private Sub Table_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
            If pReadingValues OrElse pOwner Is Nothing OrElse e.Row IsNot GetCurrentRow() Then Exit Sub
            pReadingValues = True
            Try
                For Each Ctrl As Control In BoundControls(pOwner)
                    For Each Item As Binding In Ctrl.DataBindings
                        If Item.DataSource Is pBindingSource AndAlso Item.IsBinding _
                           AndAlso String.Equals(Item.BindingMemberInfo.BindingField, e.Column.ColumnName, StringComparison.OrdinalIgnoreCase) Then Item.ReadValue()
                    Next
                Next
            Finally
                pReadingValues = False
            End Try
        End Sub

        Private Sub RememberPK()
            If pPKColumn Is Nothing Then Exit Sub
            Dim Row As DataRow = GetCurrentRow()
            If Row Is Nothing OrElse Row.RowState = DataRowState.Deleted OrElse Row.RowState = DataRowState.Detached _
               OrElse Row.RowState = DataRowState.Added Then Exit Sub
            If Not Row.Table.Columns.Contains(pPKColumn.ColumnName) Then Exit Sub
            Dim Value As Object = Row(pPKColumn.ColumnName)
            If Not IsDBNull(Value) Then pLastPKValue = Value
        End Sub
#End Region

#Region " Locking "
        ''' <summary>
        ''' Makes the editors in the container read-only (Lock True) or editable again; nested
        ''' panels are followed, grids, trees and user controls are left to the form.
        ''' </summary>
        Public Sub LockUnlockControls(ByVal Container As Control, ByVal Lock As Boolean)
            If Container Is Nothing Then Exit Sub
            For Each Ctrl As Control In Container.Controls
                If TypeOf Ctrl Is BaseEdit Then
                    CType(Ctrl, BaseEdit).Properties.ReadOnly = Lock
                ElseIf TypeOf Ctrl Is TextBoxBase Then
                    CType(Ctrl, TextBoxBase).ReadOnly = Lock
                ElseIf TypeOf Ctrl Is GridControl OrElse TypeOf Ctrl Is DevExpress.XtraTreeList.TreeList OrElse TypeOf Ctrl Is UserControl Then
                    Continue For
                ElseIf Ctrl.HasChildren Then
                    LockUnlockControls(Ctrl, Lock)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Makes the grid's columns read-only (Lock True) or editable, except the columns named in
        ''' ExceptColumns (by name or field name). WithRows applies the same lock to adding and
        ''' removing rows through SDGrid.GridKeyPress.
        ''' </summary>
        Public Sub LockUnlockGrid(ByVal Grid As GridControl, ByVal Lock As Boolean, ByVal WithRows As Boolean, Optional ByVal ExceptColumns As String() = Nothing)
            If Grid Is Nothing Then Exit Sub
            Dim View As ColumnView = TryCast(Grid.MainView, ColumnView)
            If View Is Nothing Then Exit Sub
            For Each Col As GridColumn In View.Columns
                If ExceptColumns IsNot Nothing AndAlso (Array.IndexOf(ExceptColumns, Col.Name) >= 0 OrElse Array.IndexOf(ExceptColumns, Col.FieldName) >= 0) Then Continue For
                Col.OptionsColumn.ReadOnly = Lock
            Next
            If WithRows Then pSDGrid.SetRowsLocked(View, Lock)
        End Sub

        ''' <summary>
        ''' Locks or unlocks only the named columns (by name or field name).
        ''' </summary>
        Public Sub LockUnlockGridSpecificColumn(ByVal Grid As GridControl, ByVal Lock As Boolean, ByVal Columns As String())
            If Grid Is Nothing OrElse Columns Is Nothing Then Exit Sub
            Dim View As ColumnView = TryCast(Grid.MainView, ColumnView)
            If View Is Nothing Then Exit Sub
            For Each Col As GridColumn In View.Columns
                If Array.IndexOf(Columns, Col.Name) >= 0 OrElse Array.IndexOf(Columns, Col.FieldName) >= 0 Then Col.OptionsColumn.ReadOnly = Lock
            Next
        End Sub
#End Region

#Region " Validation "
        ''' <summary>
        ''' Runs the registered validators; the error text of each invalid control goes to the
        ''' status list.
        ''' </summary>
        Public Function ValidateSDValidators() As Boolean
            Dim Valid As Boolean = True
            For Each Validator As DXValidationProvider In pValidators
                If TypeOf Validator Is SDValidator AndAlso CType(Validator, SDValidator).IsInitializing Then Continue For
                If Not Validator.Validate() Then
                    Valid = False
                    For Each Ctrl As Control In Validator.GetInvalidControls()
                        Dim Rule As ValidationRuleBase = Validator.GetValidationRule(Ctrl)
                        If Rule IsNot Nothing Then AddStatusError(Rule.ErrorText)
                    Next
                End If
            Next
            Return Valid
        End Function

        ''' <summary>
        ''' Checks the shown record: its columns are written back to themselves so the BL's
        ''' column checks run, then every column error goes to the status list and to the error
        ''' providers next to the bound editors.
        ''' </summary>
        Public Function ValidateSDErrorValidators() As Boolean
            Dim Row As DataRow = GetCurrentRow(True)
            If Row Is Nothing OrElse Row.RowState = DataRowState.Deleted OrElse Row.RowState = DataRowState.Detached Then Return True
            If Row.RowState <> DataRowState.Unchanged Then ValidateRowExplicit(Row)
            ShowRowErrors(Row)
            Return Not Row.HasErrors
        End Function

        ''' <summary>
        ''' Writes every column of the shown record back to itself, so the BL's column checks run
        ''' also on fields nobody touched.
        ''' </summary>
        Public Sub ValidateFormExplicit()
            Dim Row As DataRow = GetCurrentRow(True)
            If Row Is Nothing OrElse Row.RowState = DataRowState.Deleted OrElse Row.RowState = DataRowState.Detached Then Exit Sub
            ValidateRowExplicit(Row)
        End Sub

        ''' <summary>
        ''' Posts the grid's open edit and checks its new and changed rows; their column errors go
        ''' to the status list.
        ''' </summary>
        Public Function ValidateGridEditing(ByVal View As GridView) As Boolean
            If View Is Nothing Then Return True
            View.CloseEditor()
            Dim Valid As Boolean = View.UpdateCurrentRow()
            Dim Table As DataTable = SDFormGrid.GetViewTable(View)
            If Table Is Nothing Then Return Valid
            For Each Row As DataRow In Table.Rows
                If Row.RowState = DataRowState.Deleted Then Continue For
                If Row.RowState <> DataRowState.Unchanged Then ValidateRowExplicit(Row)
                If Row.HasErrors Then
                    Valid = False
                    For Each Col As DataColumn In Row.GetColumnsInError()
                        AddStatusError(Row.GetColumnError(Col))
                    Next
                End If
            Next
            Return Valid
        End Function

        ''' <summary>
        ''' For a grid's ValidateRow event: a row with column errors may not be left.
        ''' </summary>
        Public Sub ValidateRow(ByVal View As GridView, ByVal e As ValidateRowEventArgs)
            Dim RowView As DataRowView = TryCast(e.Row, DataRowView)
            If RowView Is Nothing Then Exit Sub
            Dim Row As DataRow = RowView.Row
            If Row.RowState = DataRowState.Deleted OrElse Row.RowState = DataRowState.Detached Then Exit Sub
            If Row.RowState <> DataRowState.Unchanged Then ValidateRowExplicit(Row)
            If Row.HasErrors Then
                e.Valid = False
                e.ErrorText = Row.GetColumnError(Row.GetColumnsInError()(0))
            End If
        End Sub

        Private Sub ValidateRowExplicit(ByVal Row As DataRow)
            For Each Col As DataColumn In Row.Table.Columns
                If Col.ReadOnly OrElse Col.Expression <> "" Then Continue For
                Try
                    Row(Col) = Row(Col)
                Catch ex As Exception
                    Row.SetColumnError(Col, ex.Message)
                End Try
            Next
        End Sub

        Private Sub ShowRowErrors(ByVal Row As DataRow)
            For Each Col As DataColumn In Row.GetColumnsInError()
                AddStatusError(Row.GetColumnError(Col))
            Next
            If pErrorProviders.Count = 0 OrElse pOwner Is Nothing Then Exit Sub
            For Each Ctrl As Control In BoundControls(pOwner)
                Dim Field As String = Ctrl.DataBindings(0).BindingMemberInfo.BindingField
                Dim Message As String = ""
                If Row.Table.Columns.Contains(Field) Then Message = Row.GetColumnError(Field)
                For Each Provider As DXErrorProvider In pErrorProviders
                    Provider.SetError(Ctrl, Message)
                Next
            Next
        End Sub

        Public Sub ClearStatusError()
            If pStatus IsNot Nothing Then pStatus.ClearError()
            For Each Provider As DXErrorProvider In pErrorProviders
                Provider.ClearErrors()
            Next
        End Sub

        Public Sub ExpandErrorList()
            If pStatus IsNot Nothing Then pStatus.ExpandErrorList()
        End Sub

        Public Sub HideMessage()
            If pStatus IsNot Nothing Then pStatus.HideErrorList()
        End Sub

        Private Sub AddStatusError(ByVal Message As String)
            If pStatus IsNot Nothing AndAlso Message <> "" Then pStatus.AddError(Message)
        End Sub
#End Region

#Region " Helpers "
        Public Function IsF2KeyDown(ByVal e As KeyEventArgs) As Boolean
            Return Util.MyUtil.IsF2KeyDown(e)
        End Function

        Public Function EmptyIfNull(ByVal Value As Object) As Object
            Return Util.MyUtil.EmptyIfNull(Value)
        End Function

        Public Sub CatchException(ByVal ex As Exception)
            Util.MyUtil.CatchException(ex)
        End Sub
#End Region

#Region " Status "
        Private Sub SetFormStatus(ByVal NewStatus As FormManagementStatus)
            pFormStatus = NewStatus
            If NewStatus = FormManagementStatus.Browse Then
                pFormAction = FormActionStatus.Browse
            Else
                pFormAction = FormActionStatus.Update
            End If
            If pForm IsNot Nothing Then
                pForm.LockUnlock(NewStatus)
                pForm.FormStatusChanged(NewStatus)
            End If
            UpdateNavigator()
            If NewStatus = FormManagementStatus.Browse AndAlso pNavigator IsNot Nothing Then pNavigator.FocusBeginButton()
            NotifyActiveChild()
        End Sub

        Private Sub AfterRecordChanged()
            UpdateStatusInfo()
            UpdateNavigator()
            NotifyActiveChild()
        End Sub

        ''' <summary>
        ''' Which actions the status and the user's rights allow now.
        ''' </summary>
        Private Sub UpdateNavigator()
            Dim Browsing As Boolean = (pFormStatus = FormManagementStatus.Browse)
            Dim HasRow As Boolean = (pBindingSource Is Nothing OrElse GetCurrentRow() IsNot Nothing)
            SetAllowed(SDNavigatorBar.NavigationType.First, Browsing AndAlso pFormSecurity.AllowView)
            SetAllowed(SDNavigatorBar.NavigationType.Prev, Browsing AndAlso pFormSecurity.AllowView)
            SetAllowed(SDNavigatorBar.NavigationType.Next, Browsing AndAlso pFormSecurity.AllowView)
            SetAllowed(SDNavigatorBar.NavigationType.Last, Browsing AndAlso pFormSecurity.AllowView)
            SetAllowed(SDNavigatorBar.NavigationType.Add, Browsing AndAlso pFormSecurity.AllowAdd)
            SetAllowed(SDNavigatorBar.NavigationType.Edit, Browsing AndAlso pFormSecurity.AllowEdit)
            SetAllowed(SDNavigatorBar.NavigationType.Delete, Browsing AndAlso pFormSecurity.AllowDelete AndAlso HasRow)
            SetAllowed(SDNavigatorBar.NavigationType.Save, Not Browsing)
            SetAllowed(SDNavigatorBar.NavigationType.Cancel, Not Browsing)
            SetAllowed(SDNavigatorBar.NavigationType.Browse, Browsing AndAlso pFormSecurity.AllowView)
            SetAllowed(SDNavigatorBar.NavigationType.Find, Browsing AndAlso pFormSecurity.AllowView)
            SetAllowed(SDNavigatorBar.NavigationType.Print, Browsing AndAlso pFormSecurity.AllowPrint)
            SetAllowed(SDNavigatorBar.NavigationType.Refresh, Browsing)
        End Sub

        Private Sub SetAllowed(ByVal Action As SDNavigatorBar.NavigationType, ByVal Allowed As Boolean)
            If Allowed Then
                pAllowed.Add(Action)
            Else
                pAllowed.Remove(Action)
            End If
            If pNavigator IsNot Nothing Then pNavigator.SetActionAllowed(Action, Allowed)
        End Sub

        ''' <summary>
        ''' Created/modified information of the shown record, from the BL's status fields.
        ''' </summary>
        Private Sub UpdateStatusInfo()
            If pStatus Is Nothing Then Exit Sub
            Dim Fields As ClassManip.TableStatusFields = Nothing
            Try
                If pMyUtil IsNot Nothing AndAlso pMyUtil.MyUtil() IsNot Nothing Then Fields = pMyUtil.MyUtil().StatusFields
            Catch ex As Exception
                Fields = Nothing
            End Try
            Dim Row As DataRow = GetCurrentRow()
            If Row Is Nothing OrElse Row.RowState = DataRowState.Deleted OrElse Row.RowState = DataRowState.Detached Then
                pStatus.CreatedBy = ""
                pStatus.CreatedDate = Date.MinValue
                pStatus.ModifiedBy = ""
                pStatus.ModifiedDate = Date.MinValue
                Exit Sub
            End If
            pStatus.CreatedBy = RowText(Row, Fields.CreateBy)
            pStatus.CreatedDate = RowDate(Row, Fields.CreateByDate)
            pStatus.ModifiedBy = RowText(Row, Fields.UpdateBy)
            pStatus.ModifiedDate = RowDate(Row, Fields.UpdateByDate)
        End Sub

        Private Sub FocusDefaultControl()
            If pDefaultFocusControl IsNot Nothing AndAlso pDefaultFocusControl.CanFocus Then pDefaultFocusControl.Focus()
        End Sub
#End Region

#Region " Main window "
        Private Sub Owner_Activated(ByVal sender As Object, ByVal e As EventArgs)
            Dim Main As IFrmMain = TryCast(pOwner.MdiParent, IFrmMain)
            If Main Is Nothing OrElse pForm Is Nothing Then Exit Sub
            Try
                Main.ActionSentFromChild(pForm, ActionFromChild.ActivateChild)
                Dim Tree As DevExpress.XtraTreeList.TreeList = Main.GetScreenMapTree()
                If Tree IsNot Nothing Then
                    Dim Map As New SDScreenMap(Tree)
                    Map.Clear()
                    Map.AddRoot(pOwner.Text, False)
                    pForm.FillCustomScreenMap(Map)
                End If
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub

        Private Sub Owner_Deactivate(ByVal sender As Object, ByVal e As EventArgs)
            Dim Main As IFrmMain = TryCast(pOwner.MdiParent, IFrmMain)
            If Main Is Nothing OrElse pForm Is Nothing Then Exit Sub
            Try
                Main.ActionSentFromChild(pForm, ActionFromChild.DeactivateChild)
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub

        Private Sub Owner_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
            RollbackSave()
            Dim Main As IFrmMain = TryCast(pOwner.MdiParent, IFrmMain)
            If Main Is Nothing OrElse pForm Is Nothing Then Exit Sub
            Try
                Main.ActionSentFromChild(pForm, ActionFromChild.CloseChild)
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' The main window's Edit menu copies the active child's navigator; after a change it is
        ''' told again.
        ''' </summary>
        Private Sub NotifyActiveChild()
            If pOwner Is Nothing OrElse pForm Is Nothing Then Exit Sub
            Dim Parent As Form = pOwner.MdiParent
            Dim Main As IFrmMain = TryCast(Parent, IFrmMain)
            If Main Is Nothing OrElse Parent.ActiveMdiChild IsNot pOwner Then Exit Sub
            Try
                Main.ActionSentFromChild(pForm, ActionFromChild.ActivateChild)
            Catch ex As Exception
                CatchException(ex)
            End Try
        End Sub
#End Region

#Region " Private "
        Private Shared Function RightOf(ByVal Row As DataRow, ByVal Column As String) As Boolean
            If Not Row.Table.Columns.Contains(Column) Then Return True
            Dim Value As Object = Row(Column)
            If IsDBNull(Value) Then Return False
            Return CInt(Value) <> 0
        End Function

        Private Shared Function RowText(ByVal Row As DataRow, ByVal Column As String) As String
            If String.IsNullOrEmpty(Column) OrElse Not Row.Table.Columns.Contains(Column) OrElse IsDBNull(Row(Column)) Then Return ""
            Return Row(Column).ToString
        End Function

        Private Shared Function RowDate(ByVal Row As DataRow, ByVal Column As String) As Date
            If String.IsNullOrEmpty(Column) OrElse Not Row.Table.Columns.Contains(Column) OrElse IsDBNull(Row(Column)) Then Return Date.MinValue
            Dim Value As Date
            If Date.TryParse(Row(Column).ToString, Value) Then Return Value
            Return Date.MinValue
        End Function

        ''' <summary>
        ''' The controls of the form with a simple binding to the BL (the form's binding source).
        ''' </summary>
        Private Function BoundControls(ByVal Container As Control) As List(Of Control)
            Dim Found As New List(Of Control)
            For Each Ctrl As Control In Container.Controls
                If Ctrl.DataBindings.Count > 0 AndAlso (Ctrl.DataBindings(0).DataSource Is pBindingSource OrElse Ctrl.DataBindings(0).DataSource Is pMyUtil) Then
                    Found.Add(Ctrl)
                ElseIf Ctrl.HasChildren AndAlso Not TypeOf Ctrl Is BaseEdit Then
                    Found.AddRange(BoundControls(Ctrl))
                End If
            Next
            Return Found
        End Function

        ''' <summary>
        ''' Check boxes bound by CheckState to a Boolean column: Mono's Binding can't convert
        ''' between the two as .NET's binding formatter does, so the bindings convert here.
        ''' </summary>
        Private Sub FormatCheckStates()
            For Each Ctrl As Control In BoundControls(pOwner)
                For Each B As Binding In Ctrl.DataBindings
                    If B.PropertyName <> "CheckState" Then Continue For
                    AddHandler B.Format, AddressOf CheckState_Format
                    AddHandler B.Parse, AddressOf CheckState_Parse
                Next
            Next
        End Sub

        Private Shared Sub CheckState_Format(ByVal sender As Object, ByVal e As ConvertEventArgs)
            If TypeOf e.Value Is Boolean Then
                e.Value = If(CBool(e.Value), CheckState.Checked, CheckState.Unchecked)
            ElseIf e.Value Is Nothing OrElse IsDBNull(e.Value) Then
                e.Value = CheckState.Indeterminate
            End If
        End Sub

        Private Shared Sub CheckState_Parse(ByVal sender As Object, ByVal e As ConvertEventArgs)
            If TypeOf e.Value Is CheckState Then
                e.Value = If(CType(e.Value, CheckState) = CheckState.Indeterminate, CObj(DBNull.Value), CType(e.Value, CheckState) = CheckState.Checked)
            End If
        End Sub

        Private Sub ApplyMaxLength()
            Dim Table As DataTable = TryCast(pMyUtil, DataTable)
            If Table Is Nothing OrElse pOwner Is Nothing Then Exit Sub
            For Each Ctrl As Control In BoundControls(pOwner)
                Dim Field As String = Ctrl.DataBindings(0).BindingMemberInfo.BindingField
                If Not Table.Columns.Contains(Field) Then Continue For
                Dim Col As DataColumn = Table.Columns(Field)
                If Col.DataType IsNot GetType(String) OrElse Col.MaxLength <= 0 Then Continue For
                If TypeOf Ctrl Is TextEdit Then
                    CType(Ctrl, TextEdit).Properties.MaxLength = Col.MaxLength
                ElseIf TypeOf Ctrl Is TextBoxBase Then
                    CType(Ctrl, TextBoxBase).MaxLength = Col.MaxLength
                End If
            Next
        End Sub

        Private Sub AddLinkTable(ByVal Table As DataTable)
            If Table.DataSet Is pLinkDataSet Then Exit Sub
            If pLinkDataSet.Tables.Contains(Table.TableName, Table.Namespace) Then
                ' The blank table an Add made replaces the one of the same name.
                Dim Old As DataTable = pLinkDataSet.Tables(Table.TableName, Table.Namespace)
                For Each Rel As DataRelation In New ArrayList(pLinkDataSet.Relations)
                    If Rel.ParentTable Is Old OrElse Rel.ChildTable Is Old Then RemoveRelation(Rel)
                Next
                pLinkDataSet.Tables.Remove(Old)
            End If
            pLinkDataSet.Tables.Add(Table)
        End Sub

        Private Sub RemoveRelation(ByVal Rel As DataRelation)
            Dim Child As DataTable = Rel.ChildTable
            Dim Key As ForeignKeyConstraint = Rel.ChildKeyConstraint
            pLinkDataSet.Relations.Remove(Rel)
            If Key IsNot Nothing AndAlso Child.Constraints.Contains(Key.ConstraintName) Then Child.Constraints.Remove(Key)
        End Sub
#End Region

    End Class

End Namespace
