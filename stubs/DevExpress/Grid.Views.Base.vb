' Stand-in for the DevExpress WinForms grid views' data side (DevExpress.XtraGrid.Views.Base:
' BaseView, ColumnView, their event arguments and options). A column view reads the rows of its grid's
' DataSource (DataTable, DataView, BindingSource or list) through the form's
' CurrencyManager, keeps its own row order (sorted and grouped columns first, new rows last), keeps
' its focused row in step with the CurrencyManager's Position, and reads and writes cell values.
' Row handles are positions in that order.

Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Namespace Global.DevExpress.XtraGrid.Views.Base

#Region "Enums"
    ''' <summary>
    ''' Binding goes through DataBind, which takes a CurrencyManager from the grid's BindingContext
    ''' when it can and otherwise reads the list through ListBindingHelper; it then listens to that
    ''' manager's PositionChanged and to the list's ListChanged. RebuildRows turns the list into
    ''' pRows, a list of list indices. It drops rows whose display text lacks a column's auto-filter
    ''' text, sorts by SortedColumns with new DataRowView rows placed last and list index breaking
    ''' ties, and then refocuses the same DataRow. pSyncing keeps the focused handle and the
    ''' manager's Position from feeding back into each other. BeginUpdate stops rebuilding until the
    ''' matching EndUpdate. Every focus move first passes LeaveRow, which posts the editor and then
    ''' validates the row.
    ''' </summary>
    Public Enum ScrollVisibility
        Always
        Auto
    End Enum

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowOnlyInEditor
    End Enum
#End Region

#Region "Event arguments"
    ''' <summary>
    ''' Carries no data here, whereas DevExpress's FocusedRowChangedEventArgs gives
    ''' PrevFocusedRowHandle and FocusedRowHandle. Handlers must read the view's FocusedRowHandle
    ''' instead, and the previous handle cannot be had from the event.
    ''' </summary>
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    ''' <summary>
    ''' Holds only the column and value, whereas DevExpress's CellValueChangedEventArgs also carries
    ''' RowHandle. A handler here cannot tell which row changed from the arguments alone.
    ''' </summary>
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Private pColumn As GridColumn
        Private pValue As Object

        Public Sub New(column As GridColumn, value As Object)
            pColumn = column
            pValue = value
        End Sub

        Public ReadOnly Property Column As GridColumn
            Get
                Return pColumn
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                Return pValue
            End Get
        End Property
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    ''' <summary>
    ''' Carries only the row object, whereas DevExpress's RowObjectEventArgs also gives RowHandle.
    ''' ValidateRow and InvalidRowException handlers built on it see no handle.
    ''' </summary>
    Public Class RowObjectEventArgs
        Inherits EventArgs
        Private pRow As Object

        Public Sub New(row As Object)
            pRow = row
        End Sub

        Public ReadOnly Property Row As Object
            Get
                Return pRow
            End Get
        End Property
    End Class

    Public Class ValidateRowEventArgs
        Inherits RowObjectEventArgs

        Public Sub New(row As Object)
            MyBase.New(row)
        End Sub

        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub ValidateRowEventHandler(sender As Object, e As ValidateRowEventArgs)

    Public Class InvalidRowExceptionEventArgs
        Inherits RowObjectEventArgs

        Public Sub New(row As Object, errorText As String)
            MyBase.New(row)
            Me.ErrorText = errorText
        End Sub

        Public Property ExceptionMode As ExceptionMode = ExceptionMode.DisplayError
        Public Property ErrorText As String = ""
        Public Property WindowCaption As String = "Error"
    End Class

    Public Delegate Sub InvalidRowExceptionEventHandler(sender As Object, e As InvalidRowExceptionEventArgs)
#End Region

#Region "Options"
    Public Class ColumnViewOptionsBehavior
        Private pView As ColumnView
        Private pEditable As Boolean = True
        Private pReadOnly As Boolean

        Friend Sub New(view As ColumnView)
            pView = view
        End Sub

        Public Property Editable As Boolean
            Get
                Return pEditable
            End Get
            Set(value As Boolean)
                pEditable = value
                If Not value Then pView.HideEditor()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return pReadOnly
            End Get
            Set(value As Boolean)
                pReadOnly = value
                If value Then pView.HideEditor()
            End Set
        End Property

        Public Property AutoExpandAllGroups As Boolean
        Public Property AutoPopulateColumns As Boolean = True
    End Class

    ''' <summary>Which columns' settings a saved layout keeps.</summary>
    Public Class OptionsColumnLayout
        Public Property StoreAllOptions As Boolean
    End Class

    Public Class OptionsLayoutGrid
        Private pColumns As New OptionsColumnLayout

        Public ReadOnly Property Columns As OptionsColumnLayout
            Get
                Return pColumns
            End Get
        End Property
    End Class
#End Region

    ''' <summary>A view of a grid control: the control-like events it raises and its place in the grid.</summary>
    <ToolboxItem(False)>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private pGrid As GridControl
        Private pLayout As New OptionsLayoutGrid

        Public Event DoubleClick As EventHandler
        Public Event GotFocus As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseMove As MouseEventHandler

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return pGrid
            End Get
            Set(value As GridControl)
                If pGrid Is value Then Return
                pGrid = value
                OnGridControlChanged()
            End Set
        End Property

        Public ReadOnly Property OptionsLayout As OptionsLayoutGrid
            Get
                Return pLayout
            End Get
        End Property

        ''' <summary>Whether this view is the one its grid shows.</summary>
        Public ReadOnly Property IsFocusedView As Boolean
            Get
                Return pGrid IsNot Nothing AndAlso pGrid.MainView Is Me
            End Get
        End Property

        Protected Overridable Sub OnGridControlChanged()
        End Sub

        ''' <summary>Shows the view inside its grid control (called for the grid's main view).</summary>
        Friend Overridable Sub Attach(host As GridControl)
        End Sub

        Friend Overridable Sub Detach()
        End Sub

        ''' <summary>Binds the view to the grid's data.</summary>
        Friend Overridable Sub DataBind(dataSource As Object)
        End Sub

        Public Overridable Sub RefreshData()
        End Sub

        Public Overridable ReadOnly Property DataRowCount As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overridable Sub BeginUpdate()
        End Sub

        Public Overridable Sub EndUpdate()
        End Sub

        ''' <summary>
        ''' The view itself declares no Click event, unlike DevExpress's BaseView, which raises one.
        ''' A click only reaches the grid, and only when this view is the grid's main view.
        ''' </summary>
        Friend Sub RaiseClick(e As EventArgs)
            If IsFocusedView Then pGrid.RaiseViewClick(e, False)
        End Sub

        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
            If IsFocusedView Then pGrid.RaiseViewClick(e, True)
        End Sub

        Friend Sub RaiseGotFocus(e As EventArgs)
            RaiseEvent GotFocus(Me, e)
        End Sub

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Friend Sub RaiseMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Friend Sub RaiseMouseMove(e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A view made of columns over the rows of the grid's data source.</summary>
    Public Class ColumnView
        Inherits BaseView
        Private pColumns As GridColumnCollection
        Private pSortInfo As GridColumnSortInfoCollection
        Private pSorted As New List(Of GridColumn)
        Private pBehavior As ColumnViewOptionsBehavior
        Private pDataSource As Object
        Private pCM As CurrencyManager
        Private pList As IList
        Private pHookedList As IBindingList
        Private pProps As PropertyDescriptorCollection
        Private pRows As New List(Of Integer)
        Private pFocusedRow As Integer = InvalidHandle
        Private pFocusedColumn As GridColumn
        Private pRowModified As Boolean
        Private pSortLock As Integer
        Private pUpdateLock As Integer
        Private pSyncing As Boolean
        Private pInitializing As Integer
        Private pFilters As New Dictionary(Of GridColumn, String)
        Private pDefaultItems As New Dictionary(Of Type, RepositoryItem)
        Friend Const InvalidHandle As Integer = Integer.MinValue
        Friend Const NewItemHandle As Integer = Integer.MinValue + 1

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event ValidateRow As ValidateRowEventHandler
        Public Event InvalidRowException As InvalidRowExceptionEventHandler
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler
        Public Event ShowingEditor As CancelEventHandler

        Public Sub New()
            pColumns = New GridColumnCollection(Me)
            pSortInfo = New GridColumnSortInfoCollection(Me)
            pBehavior = New ColumnViewOptionsBehavior(Me)
        End Sub

#Region "Columns and sorting"
        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return pColumns
            End Get
        End Property

        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
            Get
                Return pSortInfo
            End Get
        End Property

        Public ReadOnly Property OptionsBehavior As ColumnViewOptionsBehavior
            Get
                Return pBehavior
            End Get
        End Property

        ''' <summary>The visible columns in display order.</summary>
        Public Overridable ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return pColumns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) pColumns.IndexOf(c)).ToList()
            End Get
        End Property

        ''' <summary>The sorted columns in sort order (grouping columns first); a column taken out
        ''' of the view (Columns.Clear) no longer sorts its rows.</summary>
        Public ReadOnly Property SortedColumns As List(Of GridColumn)
            Get
                Return pColumns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).Concat(pSorted.Where(Function(c) c.GroupIndex < 0 AndAlso pColumns.Contains(c))).ToList()
            End Get
        End Property

        ''' <summary>Number of grouping columns: the first so many sorted columns group the rows.</summary>
        Public Property GroupCount As Integer
            Get
                Return pColumns.Where(Function(c) c.GroupIndex >= 0).Count()
            End Get
            Set(value As Integer)
                pGroupCountSet = value
                ApplyGroupCount()
            End Set
        End Property
        Private pGroupCountSet As Integer

        ''' <summary>
        ''' Grouping here only sets GroupIndex on the first pGroupCountSet SortInfo columns so that
        ''' they sort ahead of the others. No group rows are made, so every handle from 0 up is a
        ''' data row, whereas DevExpress inserts group rows with negative handles.
        ''' </summary>
        Friend Sub ApplyGroupCount()
            For i = 0 To pSortInfo.Count - 1
                Dim c = pSortInfo(i).Column
                If c IsNot Nothing Then c.GroupIndex = If(i < pGroupCountSet, i, -1)
            Next
        End Sub

        Friend Function NextVisibleIndex() As Integer
            Dim m = -1
            For Each c In pColumns
                m = Math.Max(m, c.VisibleIndex)
            Next
            Return m + 1
        End Function

        Friend Sub OnSortChanged(col As GridColumn)
            If col.SortOrder = ColumnSortOrder.None Then
                pSorted.Remove(col)
            ElseIf Not pSorted.Contains(col) Then
                pSorted.Add(col)
            End If
            If pSortLock = 0 AndAlso pInitializing = 0 Then RebuildRows(True)
        End Sub

        Public Sub ClearSorting()
            BeginSort()
            For Each c In pColumns
                c.SortOrder = ColumnSortOrder.None
            Next
            EndSort()
        End Sub

        ''' <summary>Keeps the row order while rows are changed (until EndSort).</summary>
        Public Sub BeginSort()
            pSortLock += 1
        End Sub

        Public Sub EndSort()
            pSortLock = Math.Max(0, pSortLock - 1)
            If pSortLock = 0 Then RebuildRows(True)
        End Sub

        ''' <summary>Called when columns or their settings changed.</summary>
        Friend Overridable Sub OnColumnsChanged()
        End Sub

        Friend Overridable Sub OnAppearanceChanged()
        End Sub

        Friend Overridable Sub BestFitColumn(col As GridColumn)
        End Sub

        ''' <summary>Adds a visible column for every field of the data source.</summary>
        Public Sub PopulateColumns()
            pColumns.Clear()
            If pProps Is Nothing Then Return
            For Each pd As PropertyDescriptor In pProps
                If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                pColumns.AddField(pd.Name)
            Next
        End Sub
#End Region

#Region "Data"
        ''' <summary>The editor a column without ColumnEdit uses, by the field's type.</summary>
        Friend Function DefaultRepositoryItem(col As GridColumn) As RepositoryItem
            Dim t = col.ColumnType
            t = If(Nullable.GetUnderlyingType(t), t)
            Dim key As Type
            If t Is GetType(Boolean) Then
                key = GetType(RepositoryItemCheckEdit)
            ElseIf t Is GetType(Date) Then
                key = GetType(RepositoryItemDateEdit)
            ElseIf t Is GetType(Byte()) OrElse GetType(Image).IsAssignableFrom(t) Then
                key = GetType(RepositoryItemPictureEdit)
            Else
                key = GetType(RepositoryItemTextEdit)
            End If
            Dim it As RepositoryItem = Nothing
            If Not pDefaultItems.TryGetValue(key, it) Then
                it = DirectCast(Activator.CreateInstance(key), RepositoryItem)
                pDefaultItems(key) = it
            End If
            Return it
        End Function

        Friend Function FindProperty(fieldName As String) As PropertyDescriptor
            If pProps Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return pProps.Find(fieldName, True)
        End Function

        ''' <summary>Binds to the grid's data through the grid's binding context.</summary>
        Friend Overrides Sub DataBind(dataSource As Object)
            CloseEditorSilently()
            If pCM IsNot Nothing Then
                RemoveHandler pCM.PositionChanged, AddressOf CM_PositionChanged
            End If
            If pHookedList IsNot Nothing Then RemoveHandler pHookedList.ListChanged, AddressOf List_Changed
            pCM = Nothing
            pHookedList = Nothing
            pList = Nothing
            pProps = Nothing
            pDataSource = dataSource
            pRowModified = False
            If dataSource IsNot Nothing Then
                Dim bc = If(GridControl IsNot Nothing, GridControl.BindingContext, Nothing)
                If bc IsNot Nothing Then
                    Try
                        pCM = TryCast(bc(dataSource), CurrencyManager)
                    Catch ex As ArgumentException
                        pCM = Nothing
                    End Try
                End If
                If pCM IsNot Nothing Then
                    pList = pCM.List
                    pProps = pCM.GetItemProperties()
                    AddHandler pCM.PositionChanged, AddressOf CM_PositionChanged
                Else
                    pList = TryCast(ListBindingHelper.GetList(dataSource), IList)
                    pProps = ListBindingHelper.GetListItemProperties(pList)
                End If
                pHookedList = TryCast(pList, IBindingList)
                If pHookedList IsNot Nothing Then AddHandler pHookedList.ListChanged, AddressOf List_Changed
                If pColumns.Count = 0 AndAlso pBehavior.AutoPopulateColumns AndAlso pProps IsNot Nothing Then PopulateColumns()
            End If
            OnColumnsChanged()
            Dim prev = pFocusedRow
            pFocusedRow = InvalidHandle
            RebuildRows(False)
            Dim h = If(pCM IsNot Nothing AndAlso pCM.Count > 0, HandleOfListIndex(pCM.Position), If(pRows.Count > 0, 0, InvalidHandle))
            SetFocusedRowInternal(h, True, prev)
        End Sub

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    OnRowsChanged(False)
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    pProps = If(pCM IsNot Nothing, pCM.GetItemProperties(), ListBindingHelper.GetListItemProperties(pList))
                    OnColumnsChanged()
                Case Else
                    RebuildRows(True)
            End Select
        End Sub

        Private Shared Function RowKey(item As Object) As Object
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return item
        End Function

        Private Function PassesFilter(item As Object) As Boolean
            For Each kv In pFilters
                If kv.Value = "" Then Continue For
                Dim pd = FindProperty(kv.Key.FieldName)
                If pd Is Nothing Then Continue For
                Dim text = kv.Key.RealColumnEdit.GetDisplayText(pd.GetValue(item))
                If text.IndexOf(kv.Value, StringComparison.CurrentCultureIgnoreCase) < 0 Then Return False
            Next
            Return True
        End Function

        ''' <summary>Recomputes the row order; the focused row stays on the same data row.</summary>
        Friend Sub RebuildRows(keepFocus As Boolean)
            If pUpdateLock > 0 Then Return
            Dim focusedKey As Object = Nothing
            If keepFocus AndAlso IsValidRowHandle(pFocusedRow) Then focusedKey = RowKey(pList(pRows(pFocusedRow)))
            pRows.Clear()
            If pList IsNot Nothing Then
                Dim items As New List(Of Integer)
                For i = 0 To pList.Count - 1
                    If pFilters.Count = 0 OrElse PassesFilter(pList(i)) Then items.Add(i)
                Next
                Dim sortCols = SortedColumns.Where(Function(c) FindProperty(c.FieldName) IsNot Nothing).ToList()
                If sortCols.Count > 0 AndAlso pSortLock = 0 Then
                    Dim pds = sortCols.Select(Function(c) FindProperty(c.FieldName)).ToList()
                    Dim lst = pList
                    items.Sort(Function(a, b)
                                   Dim na = IsNewRow(lst(a)), nb = IsNewRow(lst(b))
                                   If na <> nb Then Return If(na, 1, -1)
                                   For k = 0 To pds.Count - 1
                                       Dim r = CompareValues(pds(k).GetValue(lst(a)), pds(k).GetValue(lst(b)))
                                       If r <> 0 Then Return If(sortCols(k).SortOrder = ColumnSortOrder.Descending, -r, r)
                                   Next
                                   Return a.CompareTo(b)
                               End Function)
                End If
                pRows.AddRange(items)
            End If
            Dim newFocus = pFocusedRow
            If focusedKey IsNot Nothing Then
                newFocus = InvalidHandle
                For h = 0 To pRows.Count - 1
                    If RowKey(pList(pRows(h))) Is focusedKey Then
                        newFocus = h
                        Exit For
                    End If
                Next
            End If
            If pCM IsNot Nothing AndAlso pCM.Count > 0 AndAlso pCM.Position >= 0 AndAlso Not pSyncing Then
                Dim hcm = HandleOfListIndex(pCM.Position)
                If hcm <> InvalidHandle AndAlso (focusedKey Is Nothing OrElse newFocus = InvalidHandle) Then newFocus = hcm
            End If
            If newFocus >= pRows.Count Then newFocus = pRows.Count - 1
            If newFocus < 0 AndAlso pRows.Count > 0 Then newFocus = 0
            If pRows.Count = 0 Then newFocus = InvalidHandle
            OnRowsChanged(True)
            SetFocusedRowInternal(newFocus, True, pFocusedRow)
        End Sub

        Private Shared Function IsNewRow(item As Object) As Boolean
            Dim drv = TryCast(item, DataRowView)
            Return drv IsNot Nothing AndAlso drv.IsNew
        End Function

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim na = a Is Nothing OrElse IsDBNull(a), nb = b Is Nothing OrElse IsDBNull(b)
            If na OrElse nb Then Return If(na = nb, 0, If(na, -1, 1))
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            Try
                Return Comparer.Default.Compare(a, b)
            Catch ex As ArgumentException
                Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
            End Try
        End Function

        ''' <summary>Called when rows were added, removed, reordered (structure) or changed in place.</summary>
        Friend Overridable Sub OnRowsChanged(reorder As Boolean)
        End Sub

        Friend Function HandleOfListIndex(listIndex As Integer) As Integer
            Dim h = pRows.IndexOf(listIndex)
            If h < 0 Then Return InvalidHandle
            Return h
        End Function

        Public Overrides Sub RefreshData()
            If pList Is Nothing AndAlso pDataSource IsNot Nothing Then
                DataBind(pDataSource)
            Else
                RebuildRows(True)
            End If
        End Sub

        ''' <summary>
        ''' The handle is ignored, unlike DevExpress, which refreshes only the given row. Here every
        ''' row is reported as changed in place through OnRowsChanged(False).
        ''' </summary>
        Public Overridable Sub RefreshRow(rowHandle As Integer)
            OnRowsChanged(False)
        End Sub

        Public Overrides Sub BeginUpdate()
            pUpdateLock += 1
        End Sub

        Public Overrides Sub EndUpdate()
            pUpdateLock = Math.Max(0, pUpdateLock - 1)
            If pUpdateLock = 0 Then
                OnColumnsChanged()
                RebuildRows(True)
            End If
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return pRows.Count
            End Get
        End Property

        Public Overrides ReadOnly Property DataRowCount As Integer
            Get
                Return pRows.Count
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return pList IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < pRows.Count AndAlso pRows(rowHandle) < pList.Count
        End Function

        ''' <summary>The row object (a DataRowView for tables and views).</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return pList(pRows(rowHandle))
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim drv = TryCast(GetRow(rowHandle), DataRowView)
            If drv Is Nothing Then Return TryCast(GetRow(rowHandle), DataRow)
            Return drv.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(pFocusedRow)
        End Function

        Private Function ColumnOf(column As Object) As GridColumn
            Dim c = TryCast(column, GridColumn)
            If c IsNot Nothing Then Return c
            Dim s = TryCast(column, String)
            If s IsNot Nothing Then
                c = pColumns.ColumnByFieldName(s)
                If c Is Nothing Then c = New GridColumn With {.FieldName = s}
                Return c
            End If
            Dim dc = TryCast(column, DataColumn)
            If dc IsNot Nothing Then Return ColumnOf(dc.ColumnName)
            Return Nothing
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Dim row = GetRow(rowHandle)
            If row Is Nothing OrElse column Is Nothing Then Return Nothing
            Dim pd = FindProperty(column.FieldName)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return GetRowCellValue(rowHandle, ColumnOf(fieldName))
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(pFocusedRow, column)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return GetCellDisplayText(rowHandle, column, GetRowCellValue(rowHandle, column))
        End Function

        ''' <summary>The text a cell shows: the column's DisplayFormat, else its editor's text.</summary>
        Friend Overridable Function GetCellDisplayText(rowHandle As Integer, column As GridColumn, value As Object) As String
            If column.DisplayFormat.FormatType <> FormatType.None AndAlso column.DisplayFormat.FormatString <> "" Then
                Return column.DisplayFormat.GetDisplayText(value)
            End If
            Dim item = GetRowCellRepositoryItem(rowHandle, column)
            If item Is Nothing Then Return If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value))
            Return item.GetDisplayText(value)
        End Function

        ''' <summary>The editor a cell uses (GridView lets CustomRowCellEdit choose it).</summary>
        Friend Overridable Function GetRowCellRepositoryItem(rowHandle As Integer, column As GridColumn) As RepositoryItem
            Return column.RealColumnEdit
        End Function

        ''' <summary>Sets a field of a row (converted to the field's type) and raises CellValueChanged.
        ''' The focused row stays in edit until it is left; other rows take the value at once.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            Dim row = GetRow(rowHandle)
            If row Is Nothing OrElse column Is Nothing Then Return
            Dim pd = FindProperty(column.FieldName)
            If pd Is Nothing OrElse pd.IsReadOnly Then Return
            Dim drv = TryCast(row, DataRowView)
            Dim converted As Object = Nothing
            If Not BaseEdit.ConvertTo(value, pd.PropertyType, drv IsNot Nothing, converted) Then
                Throw New FormatException("The value '" & Convert.ToString(value) & "' does not suit the column " & column.GetCaption() & ".")
            End If
            If rowHandle = pFocusedRow OrElse drv Is Nothing OrElse drv.IsNew OrElse drv.IsEdit Then
                pd.SetValue(row, converted)
                If rowHandle = pFocusedRow Then pRowModified = True
            Else
                drv.Row(pd.Name) = converted
            End If
            OnRowsChanged(False)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(column, value))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, ColumnOf(fieldName), value)
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(pFocusedRow, column, value)
        End Sub

        Friend Sub RaiseCellValueChanging(rowHandle As Integer, column As GridColumn, value As Object)
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(column, value))
        End Sub
#End Region

#Region "Focus"
        ''' <summary>The focused row; moving it first posts the editor and validates a changed row.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                Return pFocusedRow
            End Get
            Set(value As Integer)
                If value = pFocusedRow Then Return
                If Not LeaveRow() Then Return
                If value <> InvalidHandle AndAlso value <> NewItemHandle Then
                    If pRows.Count = 0 Then Return
                    value = Math.Max(0, Math.Min(pRows.Count - 1, value))
                End If
                SetFocusedRowInternal(value, True, pFocusedRow)
            End Set
        End Property

        ''' <summary>Posts the editor and validates the focused row before focus leaves it.</summary>
        Friend Function LeaveRow() As Boolean
            If Not CloseEditorCore() Then Return False
            Return ValidateFocusedRow()
        End Function

        Friend Sub SetFocusedRowInternal(h As Integer, moveCM As Boolean, prev As Integer)
            pFocusedRow = h
            If moveCM AndAlso pCM IsNot Nothing AndAlso IsValidRowHandle(h) AndAlso Not pSyncing Then
                pSyncing = True
                Try
                    If pCM.Position <> pRows(h) Then pCM.Position = pRows(h)
                Finally
                    pSyncing = False
                End Try
            End If
            OnFocusedRowMoved()
            If h <> prev Then
                pRowModified = False
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs())
            End If
        End Sub

        Private Sub CM_PositionChanged(sender As Object, e As EventArgs)
            If pSyncing Then Return
            Dim h = If(pCM.Count > 0, HandleOfListIndex(pCM.Position), InvalidHandle)
            If h = InvalidHandle AndAlso pCM.Count > 0 Then
                ' The list grew (a row added through the data source) before the rows were read again.
                RebuildRows(False)
                h = HandleOfListIndex(pCM.Position)
            End If
            If h = pFocusedRow Then Return
            CloseEditorSilently()
            SetFocusedRowInternal(h, False, pFocusedRow)
        End Sub

        ''' <summary>Called after the focused row moved (GridView moves its current cell).</summary>
        Friend Overridable Sub OnFocusedRowMoved()
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                If pFocusedColumn Is Nothing OrElse Not pFocusedColumn.Visible Then
                    Dim v = VisibleColumns
                    If v.Count > 0 Then pFocusedColumn = v(0)
                End If
                Return pFocusedColumn
            End Get
            Set(value As GridColumn)
                If value Is pFocusedColumn Then Return
                If Not CloseEditorCore() Then Return
                SetFocusedColumnInternal(value)
            End Set
        End Property

        Friend Sub SetFocusedColumnInternal(value As GridColumn)
            Dim prev = pFocusedColumn
            If prev Is value Then Return
            pFocusedColumn = value
            OnFocusedColumnMoved()
        End Sub

        Friend Overridable Sub OnFocusedColumnMoved()
        End Sub

        Public ReadOnly Property IsFirstRow As Boolean
            Get
                Return pFocusedRow = 0
            End Get
        End Property

        Public ReadOnly Property IsLastRow As Boolean
            Get
                Return pFocusedRow = pRows.Count - 1
            End Get
        End Property

        Public Sub MoveBy(delta As Integer)
            FocusedRowHandle = Math.Max(0, Math.Min(pRows.Count - 1, pFocusedRow + delta))
        End Sub
#End Region

#Region "Row editing"
        ''' <summary>Whether the focused row has changes not yet validated.</summary>
        Public ReadOnly Property IsEditing As Boolean
            Get
                Return pRowModified OrElse ActiveEditor IsNot Nothing
            End Get
        End Property

        Friend Property RowModified As Boolean
            Get
                Return pRowModified
            End Get
            Set(value As Boolean)
                pRowModified = value
            End Set
        End Property

        ''' <summary>Raises ValidateRow for a changed focused row and InvalidRowException when it
        ''' fails; True when focus may leave the row.</summary>
        Friend Function ValidateFocusedRow() As Boolean
            If Not pRowModified OrElse Not IsValidRowHandle(pFocusedRow) Then Return True
            Dim e As New ValidateRowEventArgs(GetRow(pFocusedRow))
            RaiseEvent ValidateRow(Me, e)
            If e.Valid Then
                pRowModified = False
                Return True
            End If
            Dim ie As New InvalidRowExceptionEventArgs(e.Row, If(e.ErrorText <> "", e.ErrorText, "Invalid row."))
            RaiseEvent InvalidRowException(Me, ie)
            Select Case ie.ExceptionMode
                Case ExceptionMode.DisplayError
                    If MessageBox.Show(ie.ErrorText & Environment.NewLine & "Do you want to correct the value?", ie.WindowCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.No Then
                        CancelUpdateCurrentRow()
                        Return True
                    End If
                    Return False
                Case ExceptionMode.Ignore
                    CancelUpdateCurrentRow()
                    Return True
                Case ExceptionMode.ThrowException
                    Throw New InvalidOperationException(ie.ErrorText)
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>Posts the editor, validates the focused row and ends its edit in the data source.</summary>
        Public Function UpdateCurrentRow() As Boolean
            If Not CloseEditorCore() Then Return False
            Dim wasModified = pRowModified
            If Not ValidateFocusedRow() Then Return False
            If pCM IsNot Nothing AndAlso pCM.Count > 0 Then
                pSyncing = True
                Try
                    pCM.EndCurrentEdit()
                Finally
                    pSyncing = False
                End Try
                If wasModified Then RebuildRows(True)
            End If
            Return True
        End Function

        ''' <summary>Drops the focused row's unsaved changes (a new row is removed).</summary>
        Public Sub CancelUpdateCurrentRow()
            HideEditor()
            pRowModified = False
            If pCM IsNot Nothing AndAlso pCM.Count > 0 Then
                pCM.CancelCurrentEdit()
            Else
                Dim eo = TryCast(GetRow(pFocusedRow), IEditableObject)
                If eo IsNot Nothing Then eo.CancelEdit()
            End If
            OnRowsChanged(False)
        End Sub

        ''' <summary>Deletes a row from the data source.</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            If rowHandle = pFocusedRow Then
                HideEditor()
                pRowModified = False
            End If
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing AndAlso drv.IsNew Then
                drv.CancelEdit()
            ElseIf drv IsNot Nothing Then
                drv.Delete()
            Else
                pList.RemoveAt(pRows(rowHandle))
            End If
            RebuildRows(False)
        End Sub
#End Region

#Region "Cell editor"
        ''' <summary>The in-place editor open in the focused cell, if any.</summary>
        Public Overridable ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>The value in the open editor (the cell's value while none is open).</summary>
        Public Property EditingValue As Object
            Get
                Dim ed = ActiveEditor
                If ed IsNot Nothing Then
                    ed.DoValidate()
                    Return ed.EditValue
                End If
                Return GetRowCellValue(pFocusedRow, FocusedColumn)
            End Get
            Set(value As Object)
                Dim ed = ActiveEditor
                If ed IsNot Nothing Then ed.EditValue = value
            End Set
        End Property

        ''' <summary>Whether a cell's editor may open (view, column and ShowingEditor allow it).</summary>
        Friend Function CanEditCell(rowHandle As Integer, column As GridColumn) As Boolean
            If column Is Nothing OrElse Not IsValidRowHandle(rowHandle) Then Return False
            If Not pBehavior.Editable OrElse pBehavior.ReadOnly Then Return False
            If Not column.OptionsColumn.AllowEdit Then Return False
            ' A read-only column opens only a buttons-only editor, which changes no value: its
            ' buttons still click, as in a read-only DevExpress editor.
            If column.OptionsColumn.ReadOnly Then
                Dim be = TryCast(GetRowCellRepositoryItem(rowHandle, column), RepositoryItemButtonEdit)
                If be Is Nothing OrElse be.GetType IsNot GetType(RepositoryItemButtonEdit) OrElse be.TextEditStyle <> TextEditStyles.HideTextEditor Then Return False
            End If
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            Return Not ce.Cancel
        End Function

        ''' <summary>Raises ValidatingEditor for a value about to be posted; the handler may change
        ''' it. Returns the (possibly changed) value, or False when it is refused.</summary>
        Friend Function ValidateEditorValue(ByRef value As Object) As Boolean
            Dim e As New BaseContainerValidateEditorEventArgs(value)
            RaiseEvent ValidatingEditor(Me, e)
            If e.Valid Then
                value = e.Value
                Return True
            End If
            MessageBox.Show(If(e.ErrorText <> "", e.ErrorText, "Invalid value"), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Function

        Public Overridable Sub ShowEditor()
        End Sub

        ''' <summary>Closes the editor without posting its value.</summary>
        Public Overridable Sub HideEditor()
        End Sub

        ''' <summary>Validates and posts the editor's value, leaving the editor open.</summary>
        Public Overridable Function PostEditor() As Boolean
            Return True
        End Function

        ''' <summary>Posts the editor's value and closes it; False when the value is refused.</summary>
        Friend Overridable Function CloseEditorCore() As Boolean
            Return True
        End Function

        Public Sub CloseEditor()
            CloseEditorCore()
        End Sub

        Friend Sub CloseEditorSilently()
            HideEditor()
        End Sub

        Public Function ValidateEditor() As Boolean
            Return PostEditor()
        End Function
#End Region

#Region "Filter"
        ''' <summary>Text a column's auto-filter cell holds ("" or Nothing: no filter).</summary>
        Friend Sub SetColumnFilter(column As GridColumn, text As String)
            If String.IsNullOrEmpty(text) Then
                If Not pFilters.Remove(column) Then Return
            Else
                pFilters(column) = text
            End If
            RebuildRows(True)
        End Sub

        Friend Function GetColumnFilter(column As GridColumn) As String
            Dim s As String = Nothing
            If pFilters.TryGetValue(column, s) Then Return s
            Return ""
        End Function

        ''' <summary>The filter in force (Nothing when rows are not filtered).</summary>
        Public ReadOnly Property ActiveFilterCriteria As FilterCriteria
            Get
                ' Returns this module's FilterCriteria of Contains conditions, whereas DevExpress
                ' returns a CriteriaOperator built from the view's filter.
                If pFilters.Count = 0 Then Return Nothing
                Return New FilterCriteria(pFilters.Select(Function(kv) New KeyValuePair(Of String, String)(kv.Key.FieldName, kv.Value)))
            End Get
        End Property

        Public Overridable Sub ClearColumnsFilter()
            If pFilters.Count = 0 Then Return
            pFilters.Clear()
            OnFiltersCleared()
            RebuildRows(True)
        End Sub

        Friend Overridable Sub OnFiltersCleared()
        End Sub
#End Region

        Public Overrides Sub BeginInit()
            pInitializing += 1
        End Sub

        Public Overrides Sub EndInit()
            pInitializing = Math.Max(0, pInitializing - 1)
            If pInitializing = 0 Then
                OnColumnsChanged()
                RebuildRows(True)
            End If
        End Sub
    End Class

    ''' <summary>The auto-filter conditions of a view: the rows whose field text contains the typed text.</summary>
    Public Class FilterCriteria
        Private pConditions As List(Of KeyValuePair(Of String, String))

        Public Sub New(conditions As IEnumerable(Of KeyValuePair(Of String, String)))
            pConditions = conditions.ToList()
        End Sub

        ''' <summary>The conditions in criteria language, e.g. Contains([Name], 'ab') And Contains([Code], '1').</summary>
        Public Overrides Function ToString() As String
            Return String.Join(" And ", pConditions.Select(Function(c) "Contains([" & c.Key & "], '" & c.Value.Replace("'", "''") & "')"))
        End Function
    End Class

End Namespace
