' Stand-in for the DevExpress WinForms tree list (DevExpress.XtraTreeList: TreeList, its columns,
' nodes, hit info and events). A multi-column tree drawn by itself: bound to a DataSource it builds
' its nodes from KeyFieldName / ParentFieldName (its focused node following the CurrencyManager's
' Position), unbound it holds the values given to AppendNode. Check-box columns toggle on click,
' other editable cells open their column's editor over the cell; values go back into the rows.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace Global.DevExpress.XtraTreeList

#Region "Options, appearance, events"
    ''' <summary>
    ''' Nodes are rebuilt from scratch by BuildNodes whenever the bound list changes other than by
    ''' an item edit, and expanded state and focus carry over by row identity. A flat list of the
    ''' expanded nodes in display order then drives scrolling, painting, hit testing and keyboard
    ''' moves. Focus and the CurrencyManager's Position follow each other both ways, and a flag
    ''' stops the tree's own position change from echoing back. Binding is redone when the data
    ''' source, the key or parent field, or the binding context changes. Between BeginInit and
    ''' EndInit it is held back, and EndInit rebinds once at the end. Cell editors open over the
    ''' focused cell and write back through the same path as check-box toggles.
    ''' </summary>
    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AutoMoveRowFocus As Boolean
        Public Property KeepSelectedOnClick As Boolean = True
        Public Property PopulateServiceColumns As Boolean
        Public Property AllowExpandOnDblClick As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class TreeListOptionsView
        Public Property ShowColumns As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property AutoWidth As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
    End Class

    Public Class TreeListAppearanceCollection
        Private pFocusedCell As New AppearanceObject
        Private pFocusedRow As New AppearanceObject
        Private pRow As New AppearanceObject

        Public ReadOnly Property FocusedCell As AppearanceObject
            Get
                Return pFocusedCell
            End Get
        End Property

        Public ReadOnly Property FocusedRow As AppearanceObject
            Get
                Return pFocusedRow
            End Get
        End Property

        ''' <summary>
        ''' Row appearance is only stored: painting never reads it, whereas DevExpress applies
        ''' Appearance.Row to the cells of every row.
        ''' </summary>
        Public ReadOnly Property Row As AppearanceObject
            Get
                Return pRow
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Carries only the newly focused node; DevExpress's FocusedNodeChangedEventArgs also exposes
    ''' the previously focused node as OldNode, which this stub lacks.
    ''' </summary>
    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Private pNode As TreeListNode

        Public Sub New(node As TreeListNode)
            pNode = node
        End Sub

        Public ReadOnly Property Node As TreeListNode
            Get
                Return pNode
            End Get
        End Property
    End Class

    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)

    ''' <summary>Arguments of ShowTreeListMenu, raised on a right click (the tree shows no menu of its own).</summary>
    Public Class TreeListMenuEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub TreeListMenuEventHandler(sender As Object, e As TreeListMenuEventArgs)

    Public Class TreeListMenuItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub TreeListMenuItemClickEventHandler(sender As Object, e As TreeListMenuItemClickEventArgs)

    Public Enum HitInfoType
        None
        Cell
        Column
        ColumnPanel
        Button
        RowIndicator
        Empty
    End Enum

    Public Class TreeListHitInfo
        Public Property HitInfoType As HitInfoType = HitInfoType.None
        Public Property Node As TreeListNode
        Public Property Column As TreeListColumn
    End Class
#End Region

    ''' <summary>Where the tree draws its parts.</summary>
    Public Class TreeListViewInfo
        Private pTree As TreeList

        Friend Sub New(tree As TreeList)
            pTree = tree
        End Sub

        Public ReadOnly Property ColumnsInfo(column As TreeListColumn) As ViewInfo.ColumnInfo
            Get
                Return New ViewInfo.ColumnInfo(pTree.ColumnHeaderBounds(column))
            End Get
        End Property
    End Class

    ''' <summary>A tree of nodes with one cell per column.</summary>
    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize
        Private pColumns As TreeListColumnCollection
        Private pNodes As TreeListNodes
        Private pRepositoryItems As New RepositoryItemCollection
        ''' <summary>
        ''' Format conditions are only recorded here and no painting code reads them, so unlike
        ''' DevExpress, where a matching condition changes a cell's appearance, they have no visible
        ''' effect.
        ''' </summary>
        Private pFormatConditions As New StyleFormatConditions.StyleFormatConditionCollection
        Private pBehavior As New TreeListOptionsBehavior
        Private pView As New TreeListOptionsView
        Private pAppearance As New TreeListAppearanceCollection
        Private pViewInfo As TreeListViewInfo
        Private pDataSource As Object
        Private pKeyField As String = "ID"
        Private pParentField As String = "ParentID"
        Private pCM As CurrencyManager
        Private pList As IList
        Private pHooked As IBindingList
        Private pProps As PropertyDescriptorCollection
        Private pFocused As TreeListNode
        Private pFocusedColumn As TreeListColumn
        Private pShown As New List(Of TreeListNode)
        Private pScroll As New VScrollBar
        Private pTop As Integer
        Private pNextId As Integer
        Private pInit As Integer
        Private pSyncing As Boolean
        Private pEditor As BaseEdit
        Private pEditorNode As TreeListNode
        Private pEditorColumn As TreeListColumn
        Private Const RowH As Integer = 20
        Private Const HeaderH As Integer = 22
        Private Const IndicatorW As Integer = 14
        Private Const Indent As Integer = 16

        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler
        Public Event ShowTreeListMenu As TreeListMenuEventHandler
        Public Event TreeListMenuItemClick As TreeListMenuItemClickEventHandler

        Public Sub New()
            pColumns = New TreeListColumnCollection(Me)
            pNodes = New TreeListNodes(Nothing)
            pViewInfo = New TreeListViewInfo(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            pScroll.Dock = DockStyle.Right
            pScroll.Visible = False
            AddHandler pScroll.ValueChanged, Sub()
                                                 pTop = pScroll.Value
                                                 CloseEditor()
                                                 Invalidate()
                                             End Sub
            Controls.Add(pScroll)
            Size = New Size(200, 150)
        End Sub

#Region "Properties"
        Public ReadOnly Property Columns As TreeListColumnCollection
            Get
                Return pColumns
            End Get
        End Property

        Public ReadOnly Property Nodes As TreeListNodes
            Get
                Return pNodes
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As RepositoryItemCollection
            Get
                Return pRepositoryItems
            End Get
        End Property

        Public ReadOnly Property FormatConditions As StyleFormatConditions.StyleFormatConditionCollection
            Get
                Return pFormatConditions
            End Get
        End Property

        Public ReadOnly Property OptionsBehavior As TreeListOptionsBehavior
            Get
                Return pBehavior
            End Get
        End Property

        Public ReadOnly Property Appearance As TreeListAppearanceCollection
            Get
                Return pAppearance
            End Get
        End Property

        Public ReadOnly Property ViewInfo As TreeListViewInfo
            Get
                Return pViewInfo
            End Get
        End Property

        Public Property PreviewFieldName As String = ""
        ''' <summary>
        ''' Defaults to Nothing here, so no parent value is ever taken as the root marker.
        ''' DevExpress defaults RootValue to 0, so a row whose parent value is 0 becomes a root
        ''' there. Here the same row nests under any row whose key is 0, and becomes a root only
        ''' when no key matches.
        ''' </summary>
        Public Property RootValue As Object

        Public Property KeyFieldName As String
            Get
                Return pKeyField
            End Get
            Set(value As String)
                pKeyField = If(value, "")
                Rebind()
            End Set
        End Property

        Public Property ParentFieldName As String
            Get
                Return pParentField
            End Get
            Set(value As String)
                pParentField = If(value, "")
                Rebind()
            End Set
        End Property

        <AttributeProvider(GetType(IListSource))>
        Public Property DataSource As Object
            Get
                Return pDataSource
            End Get
            Set(value As Object)
                pDataSource = value
                Rebind()
            End Set
        End Property

        Public Property FocusedNode As TreeListNode
            Get
                Return pFocused
            End Get
            Set(value As TreeListNode)
                SetFocusedNode(value)
            End Set
        End Property

        Public Property FocusedColumn As TreeListColumn
            Get
                If pFocusedColumn Is Nothing Then pFocusedColumn = VisibleColumns().FirstOrDefault()
                Return pFocusedColumn
            End Get
            Set(value As TreeListColumn)
                If value Is pFocusedColumn Then Return
                CloseEditor()
                pFocusedColumn = value
                Invalidate()
            End Set
        End Property
#End Region

#Region "Nodes and data"
        Friend Function NewId() As Integer
            pNextId += 1
            Return pNextId - 1
        End Function

        Friend Iterator Function AllNodes() As IEnumerable(Of TreeListNode)
            For Each n In pNodes.Walk()
                Yield n
            Next
        End Function

        ''' <summary>Adds an unbound node holding values for the columns (in column order).</summary>
        Public Function AppendNode(nodeData As Object, parentNode As TreeListNode) As TreeListNode
            Dim n As New TreeListNode(Me, NewId())
            Dim arr = TryCast(nodeData, Object())
            If arr IsNot Nothing Then
                n.Values = CType(arr.Clone(), Object())
            ElseIf TypeOf nodeData Is DataRow Then
                n.Values = DirectCast(nodeData, DataRow).ItemArray
            Else
                n.Values = New Object() {nodeData}
            End If
            If parentNode Is Nothing Then pNodes.AddNode(n) Else parentNode.Nodes.AddNode(n)
            RefreshShown()
            Return n
        End Function

        Public Sub ClearNodes()
            CloseEditor()
            pNodes.ClearNodes()
            pNextId = 0
            Dim old = pFocused
            pFocused = Nothing
            RefreshShown()
            If old IsNot Nothing Then RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(Nothing))
        End Sub

        Public Function FindNodeByID(id As Integer) As TreeListNode
            Return AllNodes().FirstOrDefault(Function(n) n.Id = id)
        End Function

        ''' <summary>The row a bound node stands for (a DataRowView for tables), or an unbound node's values.</summary>
        Public Function GetDataRecordByNode(node As TreeListNode) As Object
            If node Is Nothing Then Return Nothing
            If node.Record IsNot Nothing Then Return node.Record
            Return node.Values
        End Function

        Friend Function FindProperty(field As String) As PropertyDescriptor
            If pProps Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Return pProps.Find(field, True)
        End Function

        Private Sub Rebind()
            If pInit > 0 Then Return
            CloseEditor()
            If pCM IsNot Nothing Then RemoveHandler pCM.PositionChanged, AddressOf CM_PositionChanged
            If pHooked IsNot Nothing Then RemoveHandler pHooked.ListChanged, AddressOf List_Changed
            pCM = Nothing
            pHooked = Nothing
            pList = Nothing
            pProps = Nothing
            If pDataSource Is Nothing Then
                BuildNodes()
                Return
            End If
            If BindingContext IsNot Nothing Then
                Try
                    pCM = TryCast(BindingContext(pDataSource), CurrencyManager)
                Catch ex As ArgumentException
                    pCM = Nothing
                End Try
            End If
            If pCM IsNot Nothing Then
                pList = pCM.List
                pProps = pCM.GetItemProperties()
                AddHandler pCM.PositionChanged, AddressOf CM_PositionChanged
            Else
                pList = TryCast(ListBindingHelper.GetList(pDataSource), IList)
                pProps = ListBindingHelper.GetListItemProperties(pList)
            End If
            pHooked = TryCast(pList, IBindingList)
            If pHooked IsNot Nothing Then AddHandler pHooked.ListChanged, AddressOf List_Changed
            BuildNodes()
        End Sub

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then
                Invalidate()
            Else
                BuildNodes()
            End If
        End Sub

        Private Shared Function RowKey(item As Object) As Object
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return item
        End Function

        ''' <summary>Builds the nodes from the rows (Id = row position); expanded state and focus
        ''' stay with the same rows.</summary>
        Private Sub BuildNodes()
            If pList Is Nothing Then
                If pDataSource IsNot Nothing Then pNodes.ClearNodes()
                RefreshShown()
                Return
            End If
            Dim expanded As New HashSet(Of Object)
            For Each n In AllNodes()
                If n.Expanded AndAlso n.Record IsNot Nothing Then expanded.Add(RowKey(n.Record))
            Next
            Dim focusedKey = If(pFocused IsNot Nothing AndAlso pFocused.Record IsNot Nothing, RowKey(pFocused.Record), Nothing)
            pNodes.ClearNodes()
            pNextId = 0
            Dim keyPd = FindProperty(pKeyField), parentPd = FindProperty(pParentField)
            Dim byKey As New Dictionary(Of String, TreeListNode)
            Dim all As New List(Of TreeListNode)
            For i = 0 To pList.Count - 1
                Dim n As New TreeListNode(Me, NewId()) With {.Record = pList(i), .ListIndex = i}
                all.Add(n)
                If keyPd IsNot Nothing Then
                    Dim k = keyPd.GetValue(pList(i))
                    If k IsNot Nothing AndAlso Not IsDBNull(k) AndAlso Not byKey.ContainsKey(Convert.ToString(k)) Then byKey(Convert.ToString(k)) = n
                End If
            Next
            For Each n In all
                Dim parent As TreeListNode = Nothing
                If parentPd IsNot Nothing Then
                    Dim p = parentPd.GetValue(n.Record)
                    If p IsNot Nothing AndAlso Not IsDBNull(p) AndAlso Not (RootValue IsNot Nothing AndAlso Object.Equals(p, RootValue)) Then
                        byKey.TryGetValue(Convert.ToString(p), parent)
                        If parent Is n Then parent = Nothing
                    End If
                End If
                If parent Is Nothing Then pNodes.AddNode(n) Else parent.Nodes.AddNode(n)
                If n.Record IsNot Nothing AndAlso expanded.Contains(RowKey(n.Record)) Then n.SetExpandedSilently(True)
            Next
            Dim old = pFocused
            pFocused = Nothing
            If focusedKey IsNot Nothing Then pFocused = all.FirstOrDefault(Function(n) RowKey(n.Record) Is focusedKey)
            If pFocused Is Nothing AndAlso pCM IsNot Nothing AndAlso pCM.Count > 0 AndAlso pCM.Position >= 0 Then pFocused = all.FirstOrDefault(Function(n) n.ListIndex = pCM.Position)
            If pFocused Is Nothing AndAlso pNodes.Count > 0 Then pFocused = pNodes(0)
            RefreshShown()
            If pFocused IsNot old Then
                SyncPosition()
                RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(pFocused))
            End If
        End Sub

        Private Sub CM_PositionChanged(sender As Object, e As EventArgs)
            If pSyncing OrElse pCM.Count = 0 Then Return
            Dim n = AllNodes().FirstOrDefault(Function(x) x.ListIndex = pCM.Position)
            If n IsNot Nothing AndAlso n IsNot pFocused Then SetFocusedNode(n)
        End Sub

        Private Sub SyncPosition()
            If pCM Is Nothing OrElse pFocused Is Nothing OrElse pFocused.ListIndex < 0 Then Return
            pSyncing = True
            Try
                If pCM.Position <> pFocused.ListIndex AndAlso pFocused.ListIndex < pCM.Count Then pCM.Position = pFocused.ListIndex
            Finally
                pSyncing = False
            End Try
        End Sub

        Public Sub SetFocusedNode(node As TreeListNode)
            If node Is pFocused Then Return
            CloseEditor()
            Dim old = pFocused
            pFocused = node
            If node IsNot Nothing Then
                Dim p = node.ParentNode
                While p IsNot Nothing
                    p.SetExpandedSilently(True)
                    p = p.ParentNode
                End While
            End If
            RefreshShown()
            EnsureVisible(node)
            SyncPosition()
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(node))
        End Sub

        Public Sub ExpandAll()
            For Each n In AllNodes()
                n.SetExpandedSilently(True)
            Next
            RefreshShown()
        End Sub

        Friend Sub OnExpandedChanged(n As TreeListNode)
            RefreshShown()
        End Sub

        ''' <summary>Writes a node's cell (into its row when bound).</summary>
        Friend Sub SetNodeValue(n As TreeListNode, col As TreeListColumn, value As Object)
            If n.Record IsNot Nothing Then
                Dim pd = FindProperty(col.FieldName)
                If pd Is Nothing OrElse pd.IsReadOnly Then Return
                Dim conv As Object = Nothing
                If Not BaseEdit.ConvertTo(value, pd.PropertyType, TypeOf n.Record Is DataRowView, conv) Then Return
                Dim drv = TryCast(n.Record, DataRowView)
                If drv IsNot Nothing AndAlso Not drv.IsNew AndAlso Not drv.IsEdit Then
                    drv.Row(pd.Name) = conv
                Else
                    pd.SetValue(n.Record, conv)
                    ' A tree list posts a value at once: the edit Mono's CurrencyManager keeps open on
                    ' the current row is ended, so the row carries the change (Menu Security saved none).
                    If drv IsNot Nothing AndAlso Not drv.IsNew Then drv.EndEdit()
                End If
            Else
                Dim i = pColumns.IndexOf(col)
                If i < 0 Then Return
                If n.Values Is Nothing OrElse n.Values.Length <= i Then
                    Dim arr = If(n.Values, New Object() {})
                    ReDim Preserve arr(i)
                    n.Values = arr
                End If
                n.Values(i) = value
            End If
            Invalidate()
        End Sub

        Friend Function GetNodeValue(n As TreeListNode, col As TreeListColumn) As Object
            If col Is Nothing Then Return Nothing
            If n.Record IsNot Nothing Then
                Dim pd = FindProperty(col.FieldName)
                If pd Is Nothing Then Return Nothing
                Return pd.GetValue(n.Record)
            End If
            Dim i = pColumns.IndexOf(col)
            If n.Values Is Nothing OrElse i < 0 OrElse i >= n.Values.Length Then Return Nothing
            Return n.Values(i)
        End Function

        Friend Function GetNodeValue(n As TreeListNode, field As String) As Object
            Dim col = pColumns.ColumnByFieldName(field)
            If col IsNot Nothing Then Return GetNodeValue(n, col)
            If n.Record IsNot Nothing Then
                Dim pd = FindProperty(field)
                If pd IsNot Nothing Then Return pd.GetValue(n.Record)
            End If
            Return Nothing
        End Function
#End Region

#Region "Layout and painting"
        Friend Function VisibleColumns() As List(Of TreeListColumn)
            Return pColumns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) pColumns.IndexOf(c)).ToList()
        End Function

        Friend Sub RefreshShown()
            pShown.Clear()
            AddShown(pNodes)
            Dim visibleRows = Math.Max(1, (ClientSize.Height - If(pView.ShowColumns, HeaderH, 0)) \ RowH)
            pScroll.Maximum = Math.Max(0, pShown.Count - 1)
            pScroll.LargeChange = visibleRows
            pScroll.Visible = pShown.Count > visibleRows
            If pTop > Math.Max(0, pShown.Count - visibleRows) Then pTop = Math.Max(0, pShown.Count - visibleRows)
            If pScroll.Visible Then pScroll.Value = Math.Min(pTop, pScroll.Maximum)
            Invalidate()
        End Sub

        Private Sub AddShown(nodes As TreeListNodes)
            For Each n In nodes
                pShown.Add(n)
                If n.Expanded Then AddShown(n.Nodes)
            Next
        End Sub

        Private Sub EnsureVisible(n As TreeListNode)
            Dim i = pShown.IndexOf(n)
            If i < 0 Then Return
            Dim visibleRows = Math.Max(1, (ClientSize.Height - If(pView.ShowColumns, HeaderH, 0)) \ RowH)
            If i < pTop Then pTop = i
            If i >= pTop + visibleRows Then pTop = i - visibleRows + 1
            If pScroll.Visible Then pScroll.Value = Math.Min(pTop, pScroll.Maximum)
            Invalidate()
        End Sub

        ''' <summary>Left edge and width of each visible column (filling the width when AutoWidth).</summary>
        Private Function ColumnRects() As List(Of KeyValuePair(Of TreeListColumn, Rectangle))
            Dim res As New List(Of KeyValuePair(Of TreeListColumn, Rectangle))
            Dim cols = VisibleColumns()
            Dim left = If(pView.ShowIndicator, IndicatorW, 0)
            Dim avail = ClientSize.Width - left - If(pScroll.Visible, pScroll.Width, 0)
            Dim total = cols.Sum(Function(c) Math.Max(10, c.Width))
            Dim x = left
            For i = 0 To cols.Count - 1
                Dim w = Math.Max(10, cols(i).Width)
                If pView.AutoWidth AndAlso total > 0 Then w = If(i = cols.Count - 1, avail - (x - left), CInt(w * avail / total))
                res.Add(New KeyValuePair(Of TreeListColumn, Rectangle)(cols(i), New Rectangle(x, 0, Math.Max(1, w), HeaderH)))
                x += w
            Next
            Return res
        End Function

        Friend Function ColumnHeaderBounds(col As TreeListColumn) As Rectangle
            For Each kv In ColumnRects()
                If kv.Key Is col Then Return kv.Value
            Next
            Return Rectangle.Empty
        End Function

        Private Function RowTop(shownIndex As Integer) As Integer
            Return If(pView.ShowColumns, HeaderH, 0) + (shownIndex - pTop) * RowH
        End Function

        Private Function CellRect(n As TreeListNode, col As TreeListColumn) As Rectangle
            Dim i = pShown.IndexOf(n)
            If i < pTop Then Return Rectangle.Empty
            Dim r = ColumnHeaderBounds(col)
            If r.IsEmpty Then Return r
            Return New Rectangle(r.X, RowTop(i), r.Width, RowH)
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            RefreshShown()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim rects = ColumnRects()
            If pView.ShowColumns Then
                g.FillRectangle(SystemBrushes.Control, 0, 0, ClientSize.Width, HeaderH)
                For Each kv In rects
                    Dim c = kv.Key, r = kv.Value
                    Dim ap = c.AppearanceHeader
                    If Not ap.BackColor.IsEmpty Then
                        Using b As New SolidBrush(ap.BackColor)
                            g.FillRectangle(b, r)
                        End Using
                    End If
                    ControlPaint.DrawBorder(g, r, SystemColors.ControlDark, ButtonBorderStyle.Solid)
                    TextRenderer.DrawText(g, c.GetCaption(), If(ap.Font, Font), New Rectangle(r.X + 3, r.Y, r.Width - 6, r.Height), If(ap.ForeColor.IsEmpty, ForeColor, ap.ForeColor),
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or If(ap.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
                Next
            End If
            Dim firstCol = If(rects.Count > 0, rects(0).Key, Nothing)
            For i = pTop To pShown.Count - 1
                Dim y = RowTop(i)
                If y > ClientSize.Height Then Exit For
                Dim n = pShown(i)
                Dim isFocused = n Is pFocused
                If pView.ShowIndicator AndAlso isFocused Then TextRenderer.DrawText(g, "►", New Font(Font.FontFamily, 6), New Rectangle(0, y, IndicatorW, RowH), SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
                For Each kv In rects
                    Dim c = kv.Key
                    Dim r As New Rectangle(kv.Value.X, y, kv.Value.Width, RowH)
                    Dim back = c.AppearanceCell.BackColor
                    Dim fore = If(c.AppearanceCell.ForeColor.IsEmpty, ForeColor, c.AppearanceCell.ForeColor)
                    If isFocused Then
                        If c Is FocusedColumn AndAlso Not pAppearance.FocusedCell.BackColor.IsEmpty Then
                            back = pAppearance.FocusedCell.BackColor
                        ElseIf Not pAppearance.FocusedRow.BackColor.IsEmpty Then
                            back = pAppearance.FocusedRow.BackColor
                        Else
                            back = If(c Is FocusedColumn, SystemColors.Highlight, ControlPaint.LightLight(SystemColors.Highlight))
                            If c Is FocusedColumn Then fore = SystemColors.HighlightText
                        End If
                    End If
                    If Not back.IsEmpty Then
                        Using b As New SolidBrush(back)
                            g.FillRectangle(b, r)
                        End Using
                    End If
                    If pView.ShowVertLines Then g.DrawLine(SystemPens.ControlLight, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                    If pView.ShowHorzLines Then g.DrawLine(SystemPens.ControlLight, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                    Dim textRect = r
                    If c Is firstCol Then
                        Dim ind = n.Level * Indent
                        Dim gl As New Rectangle(r.X + ind + 3, y + (RowH - 9) \ 2, 9, 9)
                        If n.HasChildren Then
                            g.FillRectangle(SystemBrushes.Window, gl)
                            g.DrawRectangle(SystemPens.ControlDark, gl)
                            g.DrawLine(SystemPens.ControlText, gl.X + 2, gl.Y + 4, gl.X + 6, gl.Y + 4)
                            If Not n.Expanded Then g.DrawLine(SystemPens.ControlText, gl.X + 4, gl.Y + 2, gl.X + 4, gl.Y + 6)
                        End If
                        textRect = New Rectangle(r.X + ind + 16, y, Math.Max(0, r.Width - ind - 16), RowH)
                    End If
                    Dim value = GetNodeValue(n, c)
                    Dim item = c.ColumnEdit
                    Dim chk = TryCast(item, RepositoryItemCheckEdit)
                    If chk IsNot Nothing Then
                        Dim st = chk.GetCheckState(value)
                        Dim cb As New Rectangle(textRect.X + (textRect.Width - 13) \ 2, y + (RowH - 13) \ 2, 13, 13)
                        ControlPaint.DrawCheckBox(g, cb, If(st = CheckState.Checked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                    Else
                        Dim text = If(item IsNot Nothing, item.GetDisplayText(value), If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value)))
                        TextRenderer.DrawText(g, text, If(c.AppearanceCell.Font, Font), New Rectangle(textRect.X + 2, textRect.Y, Math.Max(0, textRect.Width - 4), textRect.Height), fore,
                                              TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.Left)
                    End If
                Next
            Next
        End Sub
#End Region

#Region "Mouse, keys, editing"
        Public Function CalcHitInfo(pt As Point) As TreeListHitInfo
            Dim hi As New TreeListHitInfo
            Dim rects = ColumnRects()
            For Each kv In rects
                If pt.X >= kv.Value.Left AndAlso pt.X < kv.Value.Right Then hi.Column = kv.Key
            Next
            If pView.ShowColumns AndAlso pt.Y < HeaderH Then
                hi.HitInfoType = If(hi.Column IsNot Nothing, HitInfoType.Column, HitInfoType.ColumnPanel)
                Return hi
            End If
            Dim i = pTop + (pt.Y - If(pView.ShowColumns, HeaderH, 0)) \ RowH
            If i >= 0 AndAlso i < pShown.Count Then
                hi.Node = pShown(i)
                If hi.Column IsNot Nothing Then
                    hi.HitInfoType = HitInfoType.Cell
                    If rects.Count > 0 AndAlso hi.Column Is rects(0).Key AndAlso hi.Node.HasChildren Then
                        Dim gx = rects(0).Value.X + hi.Node.Level * Indent
                        If pt.X >= gx AndAlso pt.X < gx + 16 Then hi.HitInfoType = HitInfoType.Button
                    End If
                Else
                    hi.HitInfoType = HitInfoType.RowIndicator
                End If
            Else
                hi.HitInfoType = HitInfoType.Empty
            End If
            Return hi
        End Function

        Private Function CanEdit(col As TreeListColumn) As Boolean
            Return col IsNot Nothing AndAlso pBehavior.Editable AndAlso Not pBehavior.ReadOnly AndAlso col.OptionsColumn.AllowEdit AndAlso Not col.OptionsColumn.ReadOnly
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
            Dim hi = CalcHitInfo(e.Location)
            If hi.Node Is Nothing Then Return
            If hi.HitInfoType = HitInfoType.Button AndAlso e.Button = MouseButtons.Left Then
                hi.Node.Expanded = Not hi.Node.Expanded
                Return
            End If
            If hi.Column IsNot Nothing Then FocusedColumn = hi.Column
            SetFocusedNode(hi.Node)
            If e.Button <> MouseButtons.Left OrElse hi.HitInfoType <> HitInfoType.Cell OrElse Not CanEdit(hi.Column) Then Return
            Dim chk = TryCast(hi.Column.ColumnEdit, RepositoryItemCheckEdit)
            If chk IsNot Nothing Then
                ToggleCheck(hi.Node, hi.Column, chk)
            Else
                ShowEditor()
            End If
        End Sub

        Private Sub ToggleCheck(n As TreeListNode, col As TreeListColumn, chk As RepositoryItemCheckEdit)
            Dim old = GetNodeValue(n, col)
            Dim st = chk.GetCheckState(old)
            SetNodeValue(n, col, chk.GetValue(If(st = CheckState.Checked, CheckState.Unchecked, CheckState.Checked), old))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim hi = CalcHitInfo(e.Location)
            If hi.Node IsNot Nothing AndAlso hi.Node.HasChildren AndAlso pBehavior.AllowExpandOnDblClick AndAlso hi.HitInfoType <> HitInfoType.Button Then hi.Node.Expanded = Not hi.Node.Expanded
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Right OrElse ContextMenuStrip IsNot Nothing Then Return
            RaiseEvent ShowTreeListMenu(Me, New TreeListMenuEventArgs())
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Not pScroll.Visible Then Return
            pScroll.Value = Math.Max(0, Math.Min(pScroll.Maximum - pScroll.LargeChange + 1, pScroll.Value - Math.Sign(e.Delta) * 3))
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown, Keys.Space, Keys.Enter
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse pShown.Count = 0 Then Return
            Dim i = Math.Max(0, pShown.IndexOf(pFocused))
            Select Case e.KeyCode
                Case Keys.Up : If i > 0 Then SetFocusedNode(pShown(i - 1))
                Case Keys.Down : If i < pShown.Count - 1 Then SetFocusedNode(pShown(i + 1))
                Case Keys.Home : SetFocusedNode(pShown(0))
                Case Keys.End : SetFocusedNode(pShown(pShown.Count - 1))
                Case Keys.PageDown : SetFocusedNode(pShown(Math.Min(pShown.Count - 1, i + pScroll.LargeChange)))
                Case Keys.PageUp : SetFocusedNode(pShown(Math.Max(0, i - pScroll.LargeChange)))
                Case Keys.Left
                    If pFocused IsNot Nothing AndAlso pFocused.Expanded AndAlso pFocused.HasChildren Then
                        pFocused.Expanded = False
                    ElseIf pFocused IsNot Nothing AndAlso pFocused.ParentNode IsNot Nothing Then
                        SetFocusedNode(pFocused.ParentNode)
                    End If
                Case Keys.Right
                    If pFocused IsNot Nothing AndAlso pFocused.HasChildren Then pFocused.Expanded = True
                Case Keys.Space, Keys.Enter
                    Dim col = FocusedColumn
                    If pFocused IsNot Nothing AndAlso CanEdit(col) Then
                        Dim chk = TryCast(col.ColumnEdit, RepositoryItemCheckEdit)
                        If chk IsNot Nothing Then ToggleCheck(pFocused, col, chk) Else ShowEditor()
                    End If
                Case Else
                    Return
            End Select
            e.Handled = True
        End Sub

        ''' <summary>Opens the focused cell's editor over the cell.</summary>
        Public Sub ShowEditor()
            If pEditor IsNot Nothing OrElse pFocused Is Nothing Then Return
            Dim col = FocusedColumn
            If Not CanEdit(col) Then Return
            Dim item = If(col.ColumnEdit, New RepositoryItemTextEdit)
            Dim r = CellRect(pFocused, col)
            If r.IsEmpty Then Return
            Dim ed = item.CreateEditor()
            ed.EditValue = GetNodeValue(pFocused, col)
            ed.IsModified = False
            ed.Bounds = r
            pEditor = ed
            pEditorNode = pFocused
            pEditorColumn = col
            AddHandler ed.KeyDown, Sub(s, ke)
                                       If ke.KeyCode = Keys.Enter Then
                                           CloseEditor()
                                           ke.Handled = True
                                       ElseIf ke.KeyCode = Keys.Escape Then
                                           HideEditor()
                                           ke.Handled = True
                                       End If
                                   End Sub
            AddHandler ed.LostFocus, Sub()
                                         BeginInvoke(New MethodInvoker(Sub()
                                                                           Dim pe = TryCast(ed, PopupBaseEdit)
                                                                           If pEditor Is ed AndAlso Not ed.ContainsFocus AndAlso (pe Is Nothing OrElse Not pe.IsPopupOpen) Then CloseEditor()
                                                                       End Sub))
                                     End Sub
            Controls.Add(ed)
            ed.BringToFront()
            ed.Focus()
        End Sub

        ''' <summary>Writes the editor's value to the cell and closes it.</summary>
        Public Sub CloseEditor()
            Dim ed = pEditor
            If ed Is Nothing Then Return
            pEditor = Nothing
            If ed.DoValidate() AndAlso ed.IsModified Then SetNodeValue(pEditorNode, pEditorColumn, ed.EditValue)
            RemoveEditorControl(ed)
        End Sub

        Public Sub HideEditor()
            Dim ed = pEditor
            If ed Is Nothing Then Return
            pEditor = Nothing
            RemoveEditorControl(ed)
        End Sub

        Private Sub RemoveEditorControl(ed As BaseEdit)
            Dim hadFocus = ed.ContainsFocus
            Controls.Remove(ed)
            ed.Dispose()
            If hadFocus AndAlso CanFocus Then Focus()
            Invalidate()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            If pDataSource IsNot Nothing AndAlso (pCM Is Nothing OrElse BindingContext Is Nothing OrElse Not Object.ReferenceEquals(BindingContext(pDataSource), pCM)) Then Rebind()
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If pDataSource IsNot Nothing AndAlso pCM Is Nothing AndAlso BindingContext IsNot Nothing Then Rebind()
        End Sub
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            If pInit = 0 Then Rebind()
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraTreeList.Repository
End Namespace

Namespace Global.DevExpress.XtraTreeList.ViewInfo
    Public Class ColumnInfo
        Private pBounds As Rectangle

        Public Sub New(bounds As Rectangle)
            pBounds = bounds
        End Sub

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return pBounds
            End Get
        End Property
    End Class
End Namespace

Namespace Global.DevExpress.XtraTreeList.StyleFormatConditions
    ''' <summary>A conditional appearance of a tree's cells (recorded).</summary>
    Public Class StyleFormatCondition
    End Class

    Public Class StyleFormatConditionCollection
        Inherits System.Collections.ObjectModel.Collection(Of StyleFormatCondition)

        Public Sub AddRange(conditions As StyleFormatCondition())
            For Each c In conditions
                Add(c)
            Next
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        ''' <summary>
        ''' Stored but never read. A header click here only focuses the column, whereas DevExpress
        ''' sorts the nodes by that column when sorting is allowed.
        ''' </summary>
        Public Property AllowSort As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    ''' <summary>A column of a tree list: the FieldName field (unbound: the value at its position).</summary>
    <ToolboxItem(False)>
    Public Class TreeListColumn
        Inherits Component
        Private pVisible As Boolean
        Private pVisibleIndex As Integer = -1
        Private pOptions As New TreeListOptionsColumn
        Private WithEvents pAppearanceCell As New AppearanceObject
        Private WithEvents pAppearanceHeader As New AppearanceObject
        Friend Tree As TreeList

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem

        Public Function GetCaption() As String
            Return If(Caption <> "", Caption, FieldName)
        End Function

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(value As Boolean)
                pVisible = value
                If value AndAlso pVisibleIndex < 0 Then pVisibleIndex = If(Tree Is Nothing, 0, Tree.Columns.Max(Function(c) c.VisibleIndex) + 1)
                If Not value Then pVisibleIndex = -1
                If Tree IsNot Nothing Then Tree.RefreshShown()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return pVisibleIndex
            End Get
            Set(value As Integer)
                pVisibleIndex = value
                pVisible = value >= 0
                If Tree IsNot Nothing Then Tree.RefreshShown()
            End Set
        End Property

        Public ReadOnly Property OptionsColumn As TreeListOptionsColumn
            Get
                Return pOptions
            End Get
        End Property

        Public ReadOnly Property AppearanceCell As AppearanceObject
            Get
                Return pAppearanceCell
            End Get
        End Property

        Public ReadOnly Property AppearanceHeader As AppearanceObject
            Get
                Return pAppearanceHeader
            End Get
        End Property

        ''' <summary>Position in the tree's Columns.</summary>
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If Tree Is Nothing Then Return -1
                Return Tree.Columns.IndexOf(Me)
            End Get
        End Property

        Private Sub Appearance_Changed(sender As Object, e As EventArgs) Handles pAppearanceCell.Changed, pAppearanceHeader.Changed
            If Tree IsNot Nothing Then Tree.Invalidate()
        End Sub
    End Class

    Public Class TreeListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListColumn)
        Private pTree As TreeList

        Friend Sub New(tree As TreeList)
            pTree = tree
        End Sub

        Public Sub AddRange(columns As TreeListColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Public Function ColumnByFieldName(fieldName As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function ColumnByName(name As String) As TreeListColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' When no column has the given FieldName, this falls back to a column whose Name matches;
        ''' DevExpress's string indexer looks columns up by field name only.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return If(ColumnByFieldName(fieldName), ColumnByName(fieldName))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            item.Tree = pTree
            MyBase.InsertItem(index, item)
            pTree.RefreshShown()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Tree = Nothing
            MyBase.RemoveItem(index)
            pTree.RefreshShown()
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraTreeList.Nodes
    ''' <summary>A node of a tree list: a data row (bound) or a set of values (unbound).</summary>
    Public Class TreeListNode
        Private pTree As TreeList
        Private pId As Integer
        Private pNodes As TreeListNodes
        Private pExpanded As Boolean
        Friend Record As Object
        Friend Values As Object()
        Friend ListIndex As Integer = -1
        Friend Owner As TreeListNodes

        Friend Sub New(tree As TreeList, id As Integer)
            pTree = tree
            pId = id
            pNodes = New TreeListNodes(Me)
        End Sub

        Public ReadOnly Property Id As Integer
            Get
                Return pId
            End Get
        End Property

        Public ReadOnly Property Nodes As TreeListNodes
            Get
                Return pNodes
            End Get
        End Property

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                If Owner Is Nothing Then Return Nothing
                Return Owner.ParentNode
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return pNodes.Count > 0
            End Get
        End Property

        Public ReadOnly Property Level As Integer
            Get
                Dim l = 0
                Dim p = ParentNode
                While p IsNot Nothing
                    l += 1
                    p = p.ParentNode
                End While
                Return l
            End Get
        End Property

        Public Property Expanded As Boolean
            Get
                Return pExpanded
            End Get
            Set(value As Boolean)
                If pExpanded = value Then Return
                pExpanded = value
                pTree.OnExpandedChanged(Me)
            End Set
        End Property

        Friend Sub SetExpandedSilently(value As Boolean)
            pExpanded = value
        End Sub

        Public Function GetValue(column As Object) As Object
            Dim c = TryCast(column, Columns.TreeListColumn)
            If c IsNot Nothing Then Return pTree.GetNodeValue(Me, c)
            If TypeOf column Is Integer Then
                Dim i = CInt(column)
                If i >= 0 AndAlso i < pTree.Columns.Count Then Return pTree.GetNodeValue(Me, pTree.Columns(i))
                If Values IsNot Nothing AndAlso i >= 0 AndAlso i < Values.Length Then Return Values(i)
                Return Nothing
            End If
            Return pTree.GetNodeValue(Me, Convert.ToString(column))
        End Function

        ''' <summary>Sets a cell (column, column position or field name).</summary>
        Public Sub SetValue(column As Object, value As Object)
            Dim c = TryCast(column, Columns.TreeListColumn)
            If c Is Nothing AndAlso TypeOf column Is Integer Then
                Dim i = CInt(column)
                If i >= 0 AndAlso i < pTree.Columns.Count Then c = pTree.Columns(i)
            ElseIf c Is Nothing Then
                c = pTree.Columns(Convert.ToString(column))
            End If
            If c IsNot Nothing Then pTree.SetNodeValue(Me, c, value)
        End Sub

        Default Public Property Item(column As Object) As Object
            Get
                Return GetValue(column)
            End Get
            Set(value As Object)
                SetValue(column, value)
            End Set
        End Property
    End Class

    Public Class TreeListNodes
        Implements IEnumerable(Of TreeListNode)
        Private pList As New List(Of TreeListNode)
        Private pParent As TreeListNode

        Friend Sub New(parent As TreeListNode)
            pParent = parent
        End Sub

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return pParent
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return pList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As TreeListNode
            Get
                Return pList(index)
            End Get
        End Property

        Public ReadOnly Property FirstNode As TreeListNode
            Get
                Return pList.FirstOrDefault()
            End Get
        End Property

        Friend Sub AddNode(n As TreeListNode)
            n.Owner = Me
            pList.Add(n)
        End Sub

        Friend Sub ClearNodes()
            pList.Clear()
        End Sub

        ''' <summary>These nodes and all below them, depth first.</summary>
        Friend Iterator Function Walk() As IEnumerable(Of TreeListNode)
            For Each n In pList.ToArray()
                Yield n
                For Each c In n.Nodes.Walk()
                    Yield c
                Next
            Next
        End Function

        Public Function GetEnumerator() As IEnumerator(Of TreeListNode) Implements IEnumerable(Of TreeListNode).GetEnumerator
            Return pList.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return pList.GetEnumerator()
        End Function
    End Class
End Namespace
