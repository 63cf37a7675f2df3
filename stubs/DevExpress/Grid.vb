' Stand-in for the DevExpress WinForms grid control (DevExpress.XtraGrid.GridControl, level tree,
' group summary items). The control binds its main view to DataSource through its binding
' context, shows the view's DataGridView (and an auto-filter row when the view asks for one), passes
' the view's keys and drags on and gives the view's rows to the printing links that export it.

Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.DevExpress.XtraGrid

    ''' <summary>
    ''' GridLevelNode only records a RelationName and child Nodes; the DevExpress node also ties a
    ''' level to the view it shows (its LevelTemplate), which this stub has no way to do.
    ''' </summary>
    Public Class GridLevelNode
        Private pNodes As GridLevelNodeCollection

        Public Sub New()
            pNodes = New GridLevelNodeCollection
        End Sub

        Public Property RelationName As String = ""

        Public ReadOnly Property Nodes As GridLevelNodeCollection
            Get
                Return pNodes
            End Get
        End Property
    End Class

    Public Class GridLevelNodeCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridLevelNode)

        Public Sub AddRange(nodes As GridLevelNode())
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class

    ''' <summary>The master-detail levels of a grid (recorded; the grid shows its main view only).</summary>
    Public Class GridLevelTree
        Inherits GridLevelNode
    End Class

    ''' <summary>A summary of a field per group (kept with the view).</summary>
    Public Class GridGroupSummaryItem
        Public Sub New()
        End Sub

        Public Property FieldName As String = ""
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property DisplayFormat As String = ""
        Public Property ShowInGroupColumnFooter As GridColumn
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridGroupSummaryItem)
    End Class

    Public Class ViewRepositoryCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)
        Private pGrid As GridControl

        Friend Sub New(grid As GridControl)
            pGrid = grid
        End Sub

        Public Sub AddRange(views As BaseView())
            For Each v In views
                If Not Contains(v) Then Add(v)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseView)
            MyBase.InsertItem(index, item)
            item.GridControl = pGrid
        End Sub
    End Class

    ''' <summary>Text boxes over the columns filtering the rows whose text contains what is typed.</summary>
    <ToolboxItem(False)>
    Friend Class FilterStrip
        Inherits Control
        Private pView As GridView
        Private pBoxes As New List(Of TextBox)
        Private pUpdating As Boolean

        Public Sub New()
            Dock = DockStyle.Top
            Height = 22
            BackColor = SystemColors.Control
        End Sub

        Friend Sub Bind(view As GridView)
            If pView IsNot Nothing Then RemoveHandler pView.Inner.ColumnsMoved, AddressOf Arrange
            pView = view
            If view IsNot Nothing Then AddHandler view.Inner.ColumnsMoved, AddressOf Arrange
            Arrange(Nothing, EventArgs.Empty)
        End Sub

        Friend Sub ClearTexts()
            pUpdating = True
            For Each b In pBoxes
                b.Text = ""
            Next
            pUpdating = False
        End Sub

        Private Sub Arrange(sender As Object, e As EventArgs)
            If pView Is Nothing Then Return
            Visible = pView.OptionsView.ShowAutoFilterRow
            If Not Visible Then Return
            Dim inner = pView.Inner
            Dim cols = pView.ShownColumns
            While pBoxes.Count < cols.Count
                Dim tb As New TextBox With {.BorderStyle = BorderStyle.FixedSingle}
                AddHandler tb.TextChanged, AddressOf Box_TextChanged
                pBoxes.Add(tb)
                Controls.Add(tb)
            End While
            For i = 0 To pBoxes.Count - 1
                Dim tb = pBoxes(i)
                If i >= cols.Count OrElse i >= inner.ColumnCount Then
                    tb.Visible = False
                    Continue For
                End If
                Dim r = inner.GetColumnDisplayRectangle(i, False)
                tb.Tag = cols(i)
                pUpdating = True
                tb.Text = pView.GetColumnFilter(cols(i))
                pUpdating = False
                tb.Visible = r.Width > 4
                If tb.Visible Then tb.SetBounds(r.X, 1, r.Width, Height - 2)
            Next
        End Sub

        Private Sub Box_TextChanged(sender As Object, e As EventArgs)
            If pUpdating OrElse pView Is Nothing Then Return
            Dim tb = DirectCast(sender, TextBox)
            Dim col = TryCast(tb.Tag, GridColumn)
            If col IsNot Nothing Then pView.SetColumnFilter(col, tb.Text)
        End Sub
    End Class

    ''' <summary>Shows its main view's rows from DataSource.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Private pMainView As BaseView
        Private pViews As ViewRepositoryCollection
        Private pDataSource As Object
        Private pRepositoryItems As New RepositoryItemCollection
        Private pLevelTree As New GridLevelTree
        Private pToolTipController As ToolTipController
        Private pFilter As New FilterStrip
        Private pGroups As New GroupStrip
        Private pInit As Integer
        Private pBoundContext As BindingContext
        Private pBoundOnce As Boolean

        Public Event EditorKeyDown As KeyEventHandler

        Public Sub New()
            pViews = New ViewRepositoryCollection(Me)
            Controls.Add(pFilter)
            pFilter.Visible = False
            Controls.Add(pGroups)
            Size = New Size(400, 200)
        End Sub

        ''' <summary>A click in the main view is a click on the grid control too.</summary>
        Friend Sub RaiseViewClick(e As EventArgs, isDouble As Boolean)
            If isDouble Then OnDoubleClick(e) Else OnClick(e)
        End Sub

        Public Property MainView As BaseView
            Get
                Return pMainView
            End Get
            Set(value As BaseView)
                If pMainView Is value Then Return
                If pMainView IsNot Nothing Then pMainView.Detach()
                pMainView = value
                If value IsNot Nothing Then
                    If Not pViews.Contains(value) Then pViews.Add(value)
                    value.GridControl = Me
                    value.Attach(Me)
                    pFilter.Bind(TryCast(value, GridView))
                End If
                Bind(True)
            End Set
        End Property

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return pViews
            End Get
        End Property

        ''' <summary>
        ''' This stub always returns the main view, whereas in DevExpress FocusedView is whichever
        ''' view holds focus, which can be a detail view opened from a master row.
        ''' </summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return pMainView
            End Get
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return pMainView
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As RepositoryItemCollection
            Get
                Return pRepositoryItems
            End Get
        End Property

        Public ReadOnly Property LevelTree As GridLevelTree
            Get
                Return pLevelTree
            End Get
        End Property

        ''' <summary>
        ''' This stub stores the value but reads it nowhere, whereas in DevExpress it limits the
        ''' detail views a master row can open to those defined in LevelTree.
        ''' </summary>
        Public Property ShowOnlyPredefinedDetails As Boolean

        Public Property ToolTipController As ToolTipController
            Get
                Return pToolTipController
            End Get
            Set(value As ToolTipController)
                Dim gv = TryCast(pMainView, GridView)
                If pToolTipController IsNot Nothing AndAlso gv IsNot Nothing Then pToolTipController.Detach(gv.Inner)
                pToolTipController = value
                If value IsNot Nothing AndAlso gv IsNot Nothing Then value.Attach(Me, gv.Inner)
            End Set
        End Property

        <AttributeProvider(GetType(IListSource))>
        Public Property DataSource As Object
            Get
                Return pDataSource
            End Get
            Set(value As Object)
                pDataSource = value
                Bind(True)
            End Set
        End Property

        ''' <summary>Binds the main view (again when forced or when the binding context changed).</summary>
        Private Sub Bind(force As Boolean)
            If pInit > 0 OrElse pMainView Is Nothing Then Return
            Dim bc = BindingContext
            If Not force AndAlso pBoundOnce AndAlso bc Is pBoundContext Then Return
            pBoundContext = bc
            pBoundOnce = True
            pMainView.DataBind(pDataSource)
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            Bind(False)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Bind(False)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Bind(False)
        End Sub

        ''' <summary>Puts a view's DataGridView into the control (below the filter row).</summary>
        Friend Sub HostInner(inner As Control)
            If inner.Parent IsNot Me Then Controls.Add(inner)
            Controls.SetChildIndex(inner, 0)
            inner.AllowDrop = AllowDrop
            If pToolTipController IsNot Nothing Then pToolTipController.Attach(Me, inner)
        End Sub

        ''' <summary>Lists the main view's groups above its rows.</summary>
        Friend Sub ShowGroups()
            pGroups.ShowGroups(TryCast(pMainView, GridView))
        End Sub

        Friend Sub ClearFilterTexts()
            pFilter.ClearTexts()
        End Sub

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                Dim gv = TryCast(pMainView, GridView)
                If gv IsNot Nothing Then gv.Inner.AllowDrop = value
            End Set
        End Property

        Friend Sub RaiseEditorKeyDown(e As KeyEventArgs)
            RaiseEvent EditorKeyDown(Me, e)
        End Sub

        Friend Sub RaiseDragEnter(e As DragEventArgs)
            OnDragEnter(e)
        End Sub

        Friend Sub RaiseDragOver(e As DragEventArgs)
            OnDragOver(e)
        End Sub

        Friend Sub RaiseDragDrop(e As DragEventArgs)
            OnDragDrop(e)
        End Sub

        Friend Sub RaiseDragLeave(e As EventArgs)
            OnDragLeave(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Dim gv = TryCast(pMainView, GridView)
            If gv IsNot Nothing AndAlso gv.Inner.CanFocus Then gv.Inner.Focus()
        End Sub

#Region "Export"
        Private ReadOnly Property MainGridView As GridView
            Get
                Dim gv = TryCast(pMainView, GridView)
                If gv Is Nothing Then Throw New InvalidOperationException("The grid has no grid view to export.")
                Return gv
            End Get
        End Property

        Friend Function GetExportTable() As ExportTable
            Return MainGridView.GetExportTable()
        End Function
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            If pInit = 0 Then Bind(True)
        End Sub
    End Class

End Namespace
