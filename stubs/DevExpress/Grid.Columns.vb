' Stand-in for the DevExpress WinForms grid columns (DevExpress.XtraGrid.Columns: GridColumn, its
' options and sort info): which field a column shows, its caption, width, order, sort, editor and
' appearance. The view reads them when it lays out its DataGridView.

Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace Global.DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Private pAllowEdit As Boolean = True
        Private pReadOnly As Boolean

        Friend Sub New()
        End Sub

        Public Property AllowEdit As Boolean
            Get
                Return pAllowEdit
            End Get
            Set(value As Boolean)
                pAllowEdit = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return pReadOnly
            End Get
            Set(value As Boolean)
                pReadOnly = value
            End Set
        End Property

        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSize As Boolean = True
        Public Property FixedWidth As Boolean
    End Class

    ''' <summary>A summary of a column's values over the view's rows (shown in the footer).</summary>
    Public Class GridColumnSummaryItem
        Friend Column As GridColumn

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""

        ''' <summary>The summary of the field over the view's rows (Nothing when there is none).</summary>
        Public ReadOnly Property SummaryValue As Object
            Get
                ' A Custom summary gives Nothing here. DevExpress instead computes it through the
                ' view's CustomSummaryCalculate event.
                If Column Is Nothing OrElse Column.View Is Nothing OrElse SummaryType = SummaryItemType.None OrElse SummaryType = SummaryItemType.Custom Then Return Nothing
                Dim v = Column.View
                Dim field = If(FieldName <> "", FieldName, Column.FieldName)
                If SummaryType = SummaryItemType.Count Then Return v.RowCount
                Dim nums As New List(Of Decimal)
                For h = 0 To v.RowCount - 1
                    Dim x = v.GetRowCellValue(h, field)
                    Dim d As Decimal
                    If x IsNot Nothing AndAlso Not IsDBNull(x) AndAlso Decimal.TryParse(Convert.ToString(x), d) Then nums.Add(d)
                Next
                Select Case SummaryType
                    Case SummaryItemType.Sum : Return nums.Sum()
                    Case SummaryItemType.Min : Return If(nums.Count = 0, Nothing, CObj(nums.Min()))
                    Case SummaryItemType.Max : Return If(nums.Count = 0, Nothing, CObj(nums.Max()))
                    Case SummaryItemType.Average : Return If(nums.Count = 0, Nothing, CObj(nums.Average()))
                End Select
                Return Nothing
            End Get
        End Property
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSummaryItem)
        Private pColumn As GridColumn

        Friend Sub New(column As GridColumn)
            pColumn = column
        End Sub

        ''' <summary>Adds a summary like the column's SummaryItem.</summary>
        Public Overloads Function Add() As GridColumnSummaryItem
            Dim it As New GridColumnSummaryItem(pColumn.SummaryItem.SummaryType, pColumn.SummaryItem.FieldName, pColumn.SummaryItem.DisplayFormat)
            Add(it)
            Return it
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSummaryItem)
            item.Column = pColumn
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>A column of a grid view: shows the FieldName field of each row.</summary>
    <ToolboxItem(False)>
    Public Class GridColumn
        Inherits Component
        Private pFieldName As String = ""
        Private pCaption As String = ""
        Private pVisible As Boolean
        Private pVisibleIndex As Integer = -1
        Private pWidth As Integer = 75
        Private pSortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private pGroupIndex As Integer = -1
        Private pColumnEdit As RepositoryItem
        Private WithEvents pAppearanceCell As New AppearanceObject
        Private WithEvents pAppearanceHeader As New AppearanceObject
        Private pOptions As OptionsColumn
        Private pDisplayFormat As New FormatInfo
        Private pGroupFormat As New FormatInfo
        Private pView As ColumnView

        Private pSummaryItem As GridColumnSummaryItem
        Private pSummary As GridColumnSummaryItemCollection

        Public Sub New()
            pOptions = New OptionsColumn()
            pSummaryItem = New GridColumnSummaryItem With {.Column = Me}
            pSummary = New GridColumnSummaryItemCollection(Me)
        End Sub

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                Return pSummaryItem
            End Get
        End Property

        Public ReadOnly Property Summary As GridColumnSummaryItemCollection
            Get
                Return pSummary
            End Get
        End Property

        ''' <summary>The view the column belongs to.</summary>
        Public Property View As ColumnView
            Get
                Return pView
            End Get
            Friend Set(value As ColumnView)
                pView = value
            End Set
        End Property

        Friend Sub Changed()
            If pView IsNot Nothing Then pView.OnColumnsChanged()
        End Sub

        Public Property Name As String = ""
        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
        Public Property ShowButtonMode As ShowButtonModeEnum = ShowButtonModeEnum.Default

        Public Property FieldName As String
            Get
                Return pFieldName
            End Get
            Set(value As String)
                pFieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return pCaption
            End Get
            Set(value As String)
                pCaption = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>Caption, or the field name when there is none.</summary>
        Public Function GetCaption() As String
            If pCaption <> "" Then Return pCaption
            Return pFieldName
        End Function

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(value As Boolean)
                If pVisible = value Then Return
                pVisible = value
                If value AndAlso pVisibleIndex < 0 AndAlso pView IsNot Nothing Then
                    pVisibleIndex = pView.NextVisibleIndex()
                ElseIf Not value Then
                    pVisibleIndex = -1
                End If
                Changed()
            End Set
        End Property

        ''' <summary>Position among the visible columns (-1: hidden).</summary>
        Public Property VisibleIndex As Integer
            Get
                Return pVisibleIndex
            End Get
            Set(value As Integer)
                ' The value is stored as given and the other columns are not renumbered, so two
                ' columns can share an index or leave gaps. DevExpress keeps visible indexes as an
                ' unbroken run from 0 and shifts the other columns when one moves.
                pVisibleIndex = value
                pVisible = value >= 0
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return pWidth
            End Get
            Set(value As Integer)
                ' Any width, even zero or a negative one, is kept as given. DevExpress does not
                ' let a column's width go below its MinWidth.
                If pWidth = value Then Return
                pWidth = value
                Changed()
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return pSortOrder
            End Get
            Set(value As ColumnSortOrder)
                If pSortOrder = value Then Return
                pSortOrder = value
                If pView IsNot Nothing Then pView.OnSortChanged(Me)
            End Set
        End Property

        ''' <summary>Position among the grouping columns (-1: not grouped).</summary>
        Public Property GroupIndex As Integer
            Get
                Return pGroupIndex
            End Get
            Set(value As Integer)
                pGroupIndex = value
                If pView IsNot Nothing Then
                    pView.OnSortChanged(Me)
                    pView.OnColumnsChanged()
                End If
            End Set
        End Property

        ''' <summary>Position among the view's sorted columns (-1: not sorted).</summary>
        Public ReadOnly Property SortIndex As Integer
            Get
                If pView Is Nothing Then Return -1
                Return pView.SortedColumns.IndexOf(Me)
            End Get
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return pColumnEdit
            End Get
            Set(value As RepositoryItem)
                pColumnEdit = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property RealColumnEdit As RepositoryItem
            Get
                If pColumnEdit IsNot Nothing Then Return pColumnEdit
                If pView IsNot Nothing Then Return pView.DefaultRepositoryItem(Me)
                Return Nothing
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

        Public ReadOnly Property OptionsColumn As OptionsColumn
            Get
                Return pOptions
            End Get
        End Property

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return pDisplayFormat
            End Get
        End Property

        Public ReadOnly Property GroupFormat As FormatInfo
            Get
                Return pGroupFormat
            End Get
        End Property

        ''' <summary>Type of the field's values (Object while the view has no data).</summary>
        Public ReadOnly Property ColumnType As Type
            Get
                ' UnboundType is ignored here, so the type comes only from the view's field.
                ' DevExpress gives an unbound column the type that its UnboundType names.
                If pView IsNot Nothing Then
                    Dim pd = pView.FindProperty(pFieldName)
                    If pd IsNot Nothing Then Return pd.PropertyType
                End If
                Return GetType(Object)
            End Get
        End Property

        Private Sub Appearance_Changed(sender As Object, e As EventArgs) Handles pAppearanceCell.Changed, pAppearanceHeader.Changed
            If pView IsNot Nothing Then pView.OnAppearanceChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private pView As ColumnView

        Friend Sub New(view As ColumnView)
            pView = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        ''' <summary>Adds a new visible column for a field.</summary>
        Public Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn With {.FieldName = fieldName, .Caption = fieldName}
            Add(c)
            ' The new column becomes visible at once in this stub. In DevExpress a column added by
            ' AddField stays hidden until its Visible or VisibleIndex is set.
            c.Visible = True
            Return c
        End Function

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function ColumnByName(name As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>The column of a field (by field name, then by name).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(ColumnByFieldName(fieldName), ColumnByName(fieldName))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = pView
            MyBase.InsertItem(index, item)
            pView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            pView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            pView.OnColumnsChanged()
        End Sub
    End Class

    ''' <summary>A designer-recorded sort: a column and its order.</summary>
    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder
    End Class

    ''' <summary>The sorted (and grouped: the first GroupCount entries) columns of a view.</summary>
    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
        Private pView As ColumnView

        Friend Sub New(view As ColumnView)
            pView = view
        End Sub

        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            item.Column.SortOrder = item.SortOrder
            pView.ApplyGroupCount()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each i In Me
                i.Column.SortOrder = ColumnSortOrder.None
                i.Column.GroupIndex = -1
            Next
            MyBase.ClearItems()
        End Sub
    End Class

End Namespace
