' Stand-in for the DevExpress WinForms grid view (DevExpress.XtraGrid.Views.Grid: GridView, its
' options, event arguments and hit info). The view shows its rows in a DataGridView (virtual mode:
' cells are read from the view) inside the grid control; a cell is edited by an in-place editor made
' from the column's repository item and placed over the cell, as the vendor's grid does; the editor's
' value is validated (ValidatingEditor) and posted to the row, and a changed row is validated
' (ValidateRow, InvalidRowException) before the focus leaves it.

Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace Global.DevExpress.XtraGrid.Views.Grid

#Region "Enums, options"
    ''' <summary>
    ''' Layout options (ColumnAutoWidth, ShowAutoFilterRow, ShowIndicator, ShowColumnHeaders) call
    ''' OnColumnsChanged when set. That closes any open editor and rebuilds the DataGridView's
    ''' columns, and it raises EndGrouping only when the ordered list of grouped columns changes.
    ''' Appearance objects are created on first use, and a change to any of them reapplies the
    ''' view's appearance. An in-place editor lives in pEditor from ShowEditorCore until
    ''' RemoveEditor. CloseEditorCore posts the value before removing the editor, and pClosing stops
    ''' a second close from starting while one is under way. This enum has only three menu kinds,
    ''' while DevExpress's GridMenuType has more, such as Group and Summary.
    ''' </summary>
    Public Enum GridMenuType
        User
        Column
        Row
    End Enum

    Public Enum GroupFooterShowMode
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Class GridOptionsView
        Private pView As GridView
        Private pColumnAutoWidth As Boolean = True
        Private pShowAutoFilterRow As Boolean
        Private pShowIndicator As Boolean = True
        Private pShowColumnHeaders As Boolean = True

        Friend Sub New(view As GridView)
            pView = view
        End Sub

        Public Property ColumnAutoWidth As Boolean
            Get
                Return pColumnAutoWidth
            End Get
            Set(value As Boolean)
                pColumnAutoWidth = value
                pView.OnColumnsChanged()
            End Set
        End Property

        Public Property ShowAutoFilterRow As Boolean
            Get
                Return pShowAutoFilterRow
            End Get
            Set(value As Boolean)
                pShowAutoFilterRow = value
                pView.OnColumnsChanged()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return pShowIndicator
            End Get
            Set(value As Boolean)
                pShowIndicator = value
                pView.OnColumnsChanged()
            End Set
        End Property

        Public Property ShowColumnHeaders As Boolean
            Get
                Return pShowColumnHeaders
            End Get
            Set(value As Boolean)
                pShowColumnHeaders = value
                pView.OnColumnsChanged()
            End Set
        End Property

        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property RowAutoHeight As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property ShowBands As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowSort As Boolean = True
        Public Property AllowGroup As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property ShowGroupSummaryEditorItem As Boolean
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
    End Class

    Public Class GridOptionsDetail
        Public Property EnableMasterViewMode As Boolean = True
    End Class

    Public Class GridOptionsHint
        Public Property ShowColumnHeaderHints As Boolean = True
    End Class

    ''' <summary>Appearances of the parts of a grid view.</summary>
    Public Class GridViewAppearances
        Private pView As GridView
        Private pItems As New Dictionary(Of String, AppearanceObject)

        Friend Sub New(view As GridView)
            pView = view
        End Sub

        Private Function Get_(name As String) As AppearanceObject
            Dim a As AppearanceObject = Nothing
            If Not pItems.TryGetValue(name, a) Then
                a = New AppearanceObject
                AddHandler a.Changed, Sub() pView.OnAppearanceChanged()
                pItems(name) = a
            End If
            Return a
        End Function

        ''' <summary>
        ''' Only Row, FocusedRow and SelectedRow are exposed here, while DevExpress's
        ''' GridViewAppearances has many more, such as HeaderPanel, EvenRow and GroupRow.
        ''' </summary>
        Public ReadOnly Property Row As AppearanceObject
            Get
                Return Get_("Row")
            End Get
        End Property

        Public ReadOnly Property FocusedRow As AppearanceObject
            Get
                Return Get_("FocusedRow")
            End Get
        End Property

        Public ReadOnly Property SelectedRow As AppearanceObject
            Get
                Return Get_("SelectedRow")
            End Get
        End Property

        Friend Function Has(name As String) As AppearanceObject
            Dim a As AppearanceObject = Nothing
            pItems.TryGetValue(name, a)
            Return a
        End Function
    End Class
#End Region

#Region "Event arguments"
    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Private pRowHandle As Integer
        Private pColumn As GridColumn
        Private pAppearance As AppearanceObject

        Public Sub New(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
            pRowHandle = rowHandle
            pColumn = column
            pAppearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
            Get
                Return pRowHandle
            End Get
        End Property

        Public ReadOnly Property Column As GridColumn
            Get
                Return pColumn
            End Get
        End Property

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return pAppearance
            End Get
        End Property
    End Class

    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    ''' <summary>Arguments of CustomRowCellEdit: the handler may pick another editor for a cell.</summary>
    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Private pRowHandle As Integer
        Private pColumn As GridColumn

        Public Sub New(rowHandle As Integer, column As GridColumn, item As RepositoryItem)
            pRowHandle = rowHandle
            pColumn = column
            RepositoryItem = item
        End Sub

        Public ReadOnly Property RowHandle As Integer
            Get
                Return pRowHandle
            End Get
        End Property

        Public ReadOnly Property Column As GridColumn
            Get
                Return pColumn
            End Get
        End Property

        Public Property RepositoryItem As RepositoryItem
    End Class

    Public Delegate Sub CustomRowCellEditEventHandler(sender As Object, e As CustomRowCellEditEventArgs)

    ''' <summary>The context menu a grid view is about to show.</summary>
    Public Class GridViewMenu
        Inherits DXPopupMenu
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Private pMenu As GridViewMenu
        Private pMenuType As GridMenuType
        Private pHitInfo As GridHitInfo

        Public Sub New(menu As GridViewMenu, menuType As GridMenuType, hitInfo As GridHitInfo)
            pMenu = menu
            pMenuType = menuType
            pHitInfo = hitInfo
        End Sub

        Public Property Menu As GridViewMenu
            Get
                Return pMenu
            End Get
            Set(value As GridViewMenu)
                pMenu = value
            End Set
        End Property

        Public ReadOnly Property MenuType As GridMenuType
            Get
                Return pMenuType
            End Get
        End Property

        Public ReadOnly Property HitInfo As GridHitInfo
            Get
                Return pHitInfo
            End Get
        End Property

        Public Property Allow As Boolean = True
    End Class

    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)
#End Region

    ''' <summary>A table of rows and columns shown in a DataGridView inside the grid control.</summary>
    Public Class GridView
        Inherits ColumnView
        Friend Inner As GridInner
        Private pOptionsView As GridOptionsView
        Private pCustomization As New GridOptionsCustomization
        Private pNavigation As New GridOptionsNavigation
        Private pMenu As New GridOptionsMenu
        Private pPrint As New GridOptionsPrint
        Private pDetail As New GridOptionsDetail
        Private pHint As New GridOptionsHint
        Private pAppearance As GridViewAppearances
        Private pGroupSummary As New GridGroupSummaryItemCollection
        Private pGroupFormat As String = "{0}: [#image]{1} {2}"
        Private pEditor As BaseEdit
        Private pEditorRow As Integer
        Private pEditorColumn As GridColumn
        Private pClosing As Boolean
        Private pShownColumns As New List(Of GridColumn)
        Private pLastGroupColumns As String = ""

        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event EndGrouping As EventHandler

        Public Sub New()
            pOptionsView = New GridOptionsView(Me)
            pAppearance = New GridViewAppearances(Me)
            Inner = New GridInner(Me)
        End Sub

        Public Sub New(grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub

#Region "Options and appearance"
        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return pOptionsView
            End Get
        End Property

        Public ReadOnly Property OptionsCustomization As GridOptionsCustomization
            Get
                Return pCustomization
            End Get
        End Property

        Public ReadOnly Property OptionsNavigation As GridOptionsNavigation
            Get
                Return pNavigation
            End Get
        End Property

        Public ReadOnly Property OptionsMenu As GridOptionsMenu
            Get
                Return pMenu
            End Get
        End Property

        Public ReadOnly Property OptionsPrint As GridOptionsPrint
            Get
                Return pPrint
            End Get
        End Property

        Public ReadOnly Property OptionsDetail As GridOptionsDetail
            Get
                Return pDetail
            End Get
        End Property

        Public ReadOnly Property OptionsHint As GridOptionsHint
            Get
                Return pHint
            End Get
        End Property

        Public ReadOnly Property Appearance As GridViewAppearances
            Get
                Return pAppearance
            End Get
        End Property

        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
            Get
                Return pGroupSummary
            End Get
        End Property

        Public Property GroupFormat As String
            Get
                Return pGroupFormat
            End Get
            Set(value As String)
                pGroupFormat = value
            End Set
        End Property

        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
        Public Property ShowButtonMode As ShowButtonModeEnum = ShowButtonModeEnum.Default
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property BestFitMaxRowCount As Integer = -1

        Friend Overrides Sub OnAppearanceChanged()
            Inner.ApplyAppearance()
        End Sub
#End Region

#Region "Display"
        Friend Overrides Sub Attach(host As GridControl)
            host.HostInner(Inner)
            OnColumnsChanged()
        End Sub

        Friend Overrides Sub Detach()
            HideEditor()
            If Inner.Parent IsNot Nothing Then Inner.Parent.Controls.Remove(Inner)
        End Sub

        ''' <summary>The columns the DataGridView shows, in order.</summary>
        Friend ReadOnly Property ShownColumns As List(Of GridColumn)
            Get
                Return pShownColumns
            End Get
        End Property

        Friend Overrides Sub OnColumnsChanged()
            If Inner Is Nothing Then Return
            HideEditor()
            pShownColumns = VisibleColumns
            Inner.BuildColumns(pShownColumns)
            Dim g = String.Join(",", Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).Select(Function(c) c.Name & "|" & c.FieldName))
            If g <> pLastGroupColumns Then
                pLastGroupColumns = g
                RaiseEvent EndGrouping(Me, EventArgs.Empty)
            End If
            If IsFocusedView Then GridControl.ShowGroups()
        End Sub

        Friend Overrides Sub OnRowsChanged(reorder As Boolean)
            If Inner Is Nothing Then Return
            If reorder Then Inner.SetRowCount(RowCount)
            Inner.Invalidate()
            If IsFocusedView Then GridControl.ShowGroups()
        End Sub

        Friend Overrides Sub OnFocusedRowMoved()
            If Inner IsNot Nothing Then Inner.ShowFocus(FocusedRowHandle, FocusedColumn)
        End Sub

        Friend Overrides Sub OnFocusedColumnMoved()
            If Inner IsNot Nothing Then Inner.ShowFocus(FocusedRowHandle, FocusedColumn)
        End Sub

        Public Overrides Sub RefreshRow(rowHandle As Integer)
            If rowHandle >= 0 AndAlso rowHandle < Inner.RowCount Then Inner.InvalidateRow(rowHandle) Else Inner.Invalidate()
        End Sub

        Friend Overrides Sub OnFiltersCleared()
            If GridControl IsNot Nothing Then GridControl.ClearFilterTexts()
        End Sub

        ''' <summary>Sizes the visible columns to their widest text.</summary>
        Public Sub BestFitColumns()
            For Each c In pShownColumns
                BestFitColumn(c)
            Next
        End Sub

        Friend Overrides Sub BestFitColumn(col As GridColumn)
            Dim f = Inner.Font
            Dim w = TextRenderer.MeasureText(col.GetCaption(), f).Width + 24
            Dim n = If(BestFitMaxRowCount > 0, Math.Min(BestFitMaxRowCount, RowCount), RowCount)
            For h = 0 To n - 1
                w = Math.Max(w, TextRenderer.MeasureText(GetRowCellDisplayText(h, col), f).Width + 12)
            Next
            col.Width = Math.Min(w, 600)
        End Sub

        ''' <summary>
        ''' This stub does nothing here, unlike DevExpress, which expands every group row.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        ''' <summary>
        ''' This stub does nothing here, unlike DevExpress, which collapses every group row.
        ''' </summary>
        Public Sub CollapseAllGroups()
        End Sub

        ''' <summary>What lies at a point of the grid control.</summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Return Inner.CalcHitInfo(pt)
        End Function
#End Region

#Region "Cells"
        ''' <summary>The cell's editor: the column's, unless CustomRowCellEdit picks another.</summary>
        Friend Overrides Function GetRowCellRepositoryItem(rowHandle As Integer, column As GridColumn) As RepositoryItem
            Dim item = column.RealColumnEdit
            Dim e As New CustomRowCellEditEventArgs(rowHandle, column, item)
            RaiseEvent CustomRowCellEdit(Me, e)
            Return If(e.RepositoryItem, item)
        End Function

        ''' <summary>The appearance a cell is drawn with (column's, then RowCellStyle's changes).</summary>
        Friend Function GetCellAppearance(rowHandle As Integer, column As GridColumn) As AppearanceObject
            Dim a As New AppearanceObject
            Dim src = column.AppearanceCell
            a.BackColor = src.BackColor
            a.ForeColor = src.ForeColor
            a.Font = src.Font
            a.TextOptions.HAlignment = src.TextOptions.HAlignment
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(rowHandle, column, a))
            Return a
        End Function

        Friend Sub RaisePopupMenuShowing(e As PopupMenuShowingEventArgs)
            RaiseEvent PopupMenuShowing(Me, e)
        End Sub

        ''' <summary>Whether a cell's editor buttons are drawn (ShowButtonMode of column and view).</summary>
        Friend Function ShowsButtons(rowHandle As Integer, column As GridColumn) As Boolean
            Dim mode = If(column.ShowButtonMode <> ShowButtonModeEnum.Default, column.ShowButtonMode, ShowButtonMode)
            Select Case mode
                Case ShowButtonModeEnum.ShowAlways : Return True
                Case ShowButtonModeEnum.ShowForFocusedRow : Return rowHandle = FocusedRowHandle
                Case ShowButtonModeEnum.ShowOnlyInEditor : Return False
                Case Else : Return rowHandle = FocusedRowHandle AndAlso column Is FocusedColumn
            End Select
        End Function
#End Region

#Region "Editor"
        Public Overrides ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return pEditor
            End Get
        End Property

        ''' <summary>Opens the focused cell's editor over the cell.</summary>
        Public Overrides Sub ShowEditor()
            ShowEditorCore()
        End Sub

        Friend Function ShowEditorCore() As BaseEdit
            If pEditor IsNot Nothing Then Return pEditor
            Dim h = FocusedRowHandle, col = FocusedColumn
            If Not CanEditCell(h, col) Then Return Nothing
            Dim ci = pShownColumns.IndexOf(col)
            If ci < 0 OrElse h >= Inner.RowCount Then Return Nothing
            Inner.ShowFocus(h, col)
            Dim item = GetRowCellRepositoryItem(h, col)
            If item Is Nothing Then Return Nothing
            Dim ed = item.CreateEditor()
            ed.EditValue = GetRowCellValue(h, col)
            ed.IsModified = False
            Dim r = Inner.GetCellDisplayRectangle(ci, h, False)
            If r.Width <= 0 OrElse r.Height <= 0 Then
                ed.Dispose()
                Return Nothing
            End If
            ed.Bounds = r
            ed.Font = Inner.Font
            pEditor = ed
            pEditorRow = h
            pEditorColumn = col
            AddHandler ed.KeyDown, AddressOf Editor_KeyDown
            AddHandler ed.LostFocus, AddressOf Editor_LostFocus
            AddHandler ed.EditValueChanged, AddressOf Editor_EditValueChanged
            Inner.Controls.Add(ed)
            ed.BringToFront()
            ed.Focus()
            Return ed
        End Function

        Private Sub RemoveEditor()
            Dim ed = pEditor
            If ed Is Nothing Then Return
            pEditor = Nothing
            RemoveHandler ed.KeyDown, AddressOf Editor_KeyDown
            RemoveHandler ed.LostFocus, AddressOf Editor_LostFocus
            RemoveHandler ed.EditValueChanged, AddressOf Editor_EditValueChanged
            Dim hadFocus = ed.ContainsFocus
            Inner.Controls.Remove(ed)
            ed.Dispose()
            If hadFocus AndAlso Inner.CanFocus AndAlso Not Inner.Leaving Then Inner.Focus()
            Inner.Invalidate()
        End Sub

        Public Overrides Sub HideEditor()
            RemoveEditor()
        End Sub

        ''' <summary>Validates the editor's value (ValidatingEditor) and writes it to the cell.</summary>
        Public Overrides Function PostEditor() As Boolean
            Dim ed = pEditor
            If ed Is Nothing Then Return True
            If Not ed.DoValidate() Then Return False
            Dim v = ed.EditValue
            If Not ed.IsModified Then Return True
            If Not ValidateEditorValue(v) Then Return False
            Try
                SetRowCellValue(pEditorRow, pEditorColumn, v)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            If pEditor Is ed Then ed.IsModified = False
            Return True
        End Function

        Friend Overrides Function CloseEditorCore() As Boolean
            If pEditor Is Nothing OrElse pClosing Then Return True
            pClosing = True
            Try
                If Not PostEditor() Then Return False
                RemoveEditor()
                Return True
            Finally
                pClosing = False
            End Try
        End Function

        Private Sub Editor_EditValueChanged(sender As Object, e As EventArgs)
            Dim ed = DirectCast(sender, BaseEdit)
            If ed.IsModified Then RaiseCellValueChanging(pEditorRow, pEditorColumn, ed.EditValue)
        End Sub

        Private Sub Editor_LostFocus(sender As Object, e As EventArgs)
            Dim ed = TryCast(sender, BaseEdit)
            If ed Is Nothing OrElse Not Inner.IsHandleCreated Then Return
            Inner.BeginInvoke(New MethodInvoker(Sub()
                                                    If pEditor IsNot ed OrElse ed.ContainsFocus Then Return
                                                    Dim pe = TryCast(ed, PopupBaseEdit)
                                                    If pe IsNot Nothing AndAlso pe.IsPopupOpen Then Return
                                                    If Form.ActiveForm IsNot Nothing AndAlso Form.ActiveForm IsNot Inner.FindForm() Then Return
                                                    If Not CloseEditorCore() AndAlso pEditor Is ed Then ed.Focus()
                                                End Sub))
        End Sub

        ''' <summary>Keys in the editor: the grid's EditorKeyDown and the view's KeyDown come first;
        ''' then Enter posts, Esc cancels, Tab and Up/Down post and move.</summary>
        Private Sub Editor_KeyDown(sender As Object, e As KeyEventArgs)
            If GridControl IsNot Nothing Then GridControl.RaiseEditorKeyDown(e)
            If e.Handled Then Return
            RaiseKeyDown(e)
            If e.Handled OrElse pEditor Is Nothing Then Return
            Dim pe = TryCast(pEditor, PopupBaseEdit)
            Select Case e.KeyCode
                Case Keys.Escape
                    HideEditor()
                    e.Handled = True
                Case Keys.Enter
                    If CloseEditorCore() AndAlso pNavigation.EnterMoveNextColumn Then Inner.MoveColumn(1)
                    e.Handled = True
                Case Keys.Tab
                    If CloseEditorCore() Then Inner.MoveColumn(If(e.Shift, -1, 1))
                    e.Handled = True
                Case Keys.Up, Keys.Down
                    If TypeOf pEditor Is MemoEdit OrElse (pe IsNot Nothing AndAlso (e.Alt OrElse pe.IsPopupOpen)) Then Return
                    If CloseEditorCore() Then MoveBy(If(e.KeyCode = Keys.Up, -1, 1))
                    e.Handled = True
            End Select
        End Sub
#End Region

#Region "Layout"
        ''' <summary>
        ''' The options argument is ignored here, while DevExpress uses it to choose what the layout
        ''' holds. Only each column's name, field name, visible index, width, sort order, sort
        ''' index, group index and caption are written, under a GridLayout root element rather than
        ''' DevExpress's own layout format.
        ''' </summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream, options As OptionsLayoutBase)
            Dim root As New XElement("GridLayout")
            For Each c In Columns
                root.Add(New XElement("Column", New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName),
                    New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width), New XAttribute("SortOrder", c.SortOrder.ToString()),
                    New XAttribute("SortIndex", c.SortIndex), New XAttribute("GroupIndex", c.GroupIndex), New XAttribute("Caption", c.Caption)))
            Next
            root.Save(stream)
            stream.Flush()
        End Sub

        ''' <summary>
        ''' The options argument is ignored here, while DevExpress uses it to choose what is
        ''' restored. Only the Column elements written by SaveLayoutToStream above are read.
        ''' </summary>
        Public Sub RestoreLayoutFromStream(stream As IO.Stream, options As OptionsLayoutBase)
            Dim doc As XElement
            Try
                doc = XElement.Load(stream)
            Catch ex As Xml.XmlException
                Return
            End Try
            BeginUpdate()
            Try
                ClearSorting()
                Dim sorts As New List(Of KeyValuePair(Of Integer, KeyValuePair(Of GridColumn, ColumnSortOrder)))
                For Each x In doc.Elements("Column")
                    Dim c = If(CStr(x.Attribute("Name")) <> "", Columns.ColumnByName(CStr(x.Attribute("Name"))), Nothing)
                    If c Is Nothing Then c = Columns.ColumnByFieldName(CStr(x.Attribute("FieldName")))
                    If c Is Nothing Then Continue For
                    c.VisibleIndex = CInt(x.Attribute("VisibleIndex"))
                    c.Width = CInt(x.Attribute("Width"))
                    c.GroupIndex = CInt(x.Attribute("GroupIndex"))
                    Dim so As ColumnSortOrder
                    If [Enum].TryParse(CStr(x.Attribute("SortOrder")), so) AndAlso so <> ColumnSortOrder.None Then
                        sorts.Add(New KeyValuePair(Of Integer, KeyValuePair(Of GridColumn, ColumnSortOrder))(CInt(x.Attribute("SortIndex")), New KeyValuePair(Of GridColumn, ColumnSortOrder)(c, so)))
                    End If
                Next
                For Each s In sorts.OrderBy(Function(k) k.Key)
                    s.Value.Key.SortOrder = s.Value.Value
                Next
            Finally
                EndUpdate()
            End Try
        End Sub
#End Region

#Region "Export"
        ''' <summary>The shown columns' captions and the rows' display texts.</summary>
        Friend Function GetExportTable() As ExportTable
            Dim t As New ExportTable
            For Each c In pShownColumns
                t.Headers.Add(c.GetCaption())
            Next
            For h = 0 To RowCount - 1
                Dim cells As New List(Of String)
                For Each c In pShownColumns
                    Dim item = GetRowCellRepositoryItem(h, c)
                    If TypeOf item Is RepositoryItemCheckEdit AndAlso c.DisplayFormat.FormatType = FormatType.None Then
                        cells.Add(If(DirectCast(item, RepositoryItemCheckEdit).GetCheckState(GetRowCellValue(h, c)) = CheckState.Checked, "Yes", "No"))
                    Else
                        cells.Add(GetRowCellDisplayText(h, c))
                    End If
                Next
                t.Rows.Add(cells.ToArray())
            Next
            Return t
        End Function
#End Region
    End Class

End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Grid.ViewInfo
    ''' <summary>
    ''' DevExpress's GridHitTest has many more values, such as GroupPanel, Footer and RowFooter.
    ''' Here, only these eight can be reported.
    ''' </summary>
    Public Enum GridHitTest
        None
        Row
        RowCell
        RowIndicator
        Column
        ColumnPanel
        Band
        EmptyRow
    End Enum

    ''' <summary>What lies at a point of a grid: a cell (row and column), a column header, a band.</summary>
    <Serializable>
    Public Class GridHitInfo
        Public Property HitPoint As Point
        Public Property HitTest As GridHitTest = GridHitTest.None
        Public Property RowHandle As Integer = Integer.MinValue
        <NonSerialized> Private pColumn As XtraGrid.Columns.GridColumn
        <NonSerialized> Private pBand As XtraGrid.Views.BandedGrid.GridBand

        Public Property Column As XtraGrid.Columns.GridColumn
            Get
                Return pColumn
            End Get
            Set(value As XtraGrid.Columns.GridColumn)
                pColumn = value
            End Set
        End Property

        Public Property Band As XtraGrid.Views.BandedGrid.GridBand
            Get
                Return pBand
            End Get
            Set(value As XtraGrid.Views.BandedGrid.GridBand)
                pBand = value
            End Set
        End Property

        Public ReadOnly Property InRow As Boolean
            Get
                Return HitTest = GridHitTest.Row OrElse HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.RowIndicator
            End Get
        End Property

        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property

        Public ReadOnly Property InColumn As Boolean
            Get
                Return HitTest = GridHitTest.Column
            End Get
        End Property

        Public ReadOnly Property InColumnPanel As Boolean
            Get
                Return HitTest = GridHitTest.Column OrElse HitTest = GridHitTest.ColumnPanel
            End Get
        End Property
    End Class
End Namespace
