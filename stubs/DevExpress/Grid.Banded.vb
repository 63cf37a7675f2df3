' Stand-in for the DevExpress WinForms banded grid views (DevExpress.XtraGrid.Views.BandedGrid:
' BandedGridView, AdvBandedGridView, GridBand, BandedGridColumn) and the card view
' (DevExpress.XtraGrid.Views.Card.CardView). Bands group columns under a caption drawn above their
' headers; a hidden band hides its columns. The card view keeps its columns and data like any
' column view (the grid shows its main view only).

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridColumn
        Inherits GridColumn
        Private pOwnerBand As GridBand

        Public Property OwnerBand As GridBand
            Get
                Return pOwnerBand
            End Get
            Set(value As GridBand)
                If pOwnerBand Is value Then Return
                If pOwnerBand IsNot Nothing Then pOwnerBand.Columns.Remove(Me)
                pOwnerBand = value
                If value IsNot Nothing AndAlso Not value.Columns.Contains(Me) Then value.Columns.Add(Me)
                Changed()
            End Set
        End Property

        Friend Sub SetOwnerBand(band As GridBand)
            pOwnerBand = band
        End Sub
    End Class

    Public Class GridBandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)
        Private pBand As GridBand

        Friend Sub New(band As GridBand)
            pBand = band
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            MyBase.InsertItem(index, item)
            item.SetOwnerBand(pBand)
            pBand.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).SetOwnerBand(Nothing)
            MyBase.RemoveItem(index)
            pBand.Changed()
        End Sub
    End Class

    ''' <summary>A caption over a set of columns.</summary>
    <ToolboxItem(False)>
    Public Class GridBand
        Inherits Component
        Private pColumns As GridBandColumnCollection
        Private pVisible As Boolean = True
        Private pCaption As String = ""
        Private WithEvents pAppearanceHeader As New AppearanceObject
        Friend View As BandedGridView

        Public Sub New()
            pColumns = New GridBandColumnCollection(Me)
        End Sub

        Friend Sub Changed()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub

        Public Property Name As String = ""
        Public Property Width As Integer = 75
        Public Property ImageAlignment As StringAlignment = StringAlignment.Near

        Public Property Caption As String
            Get
                Return pCaption
            End Get
            Set(value As String)
                pCaption = If(value, "")
                If View IsNot Nothing Then View.Inner.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(value As Boolean)
                If pVisible = value Then Return
                pVisible = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property Columns As GridBandColumnCollection
            Get
                Return pColumns
            End Get
        End Property

        Public ReadOnly Property AppearanceHeader As AppearanceObject
            Get
                Return pAppearanceHeader
            End Get
        End Property

        ''' <summary>Position among the visible bands (-1: hidden); setting it moves the band there.</summary>
        Public Property VisibleIndex As Integer
            Get
                If View Is Nothing Then Return If(pVisible, pSetIndex, -1)
                If Not pVisible Then Return -1
                Return View.Bands.Where(Function(b) b.Visible).ToList().IndexOf(Me)
            End Get
            Set(value As Integer)
                pSetIndex = value
                If value < 0 Then
                    Visible = False
                    Return
                End If
                pVisible = True
                If View IsNot Nothing Then View.MoveBand(Me, value)
            End Set
        End Property
        Private pSetIndex As Integer

        Private Sub pAppearanceHeader_Changed(sender As Object, e As EventArgs) Handles pAppearanceHeader.Changed
            If View IsNot Nothing Then View.Inner.Invalidate()
        End Sub
    End Class

    Public Class GridBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridBand)
        Private pView As BandedGridView

        Friend Sub New(view As BandedGridView)
            pView = view
        End Sub

        Public Sub AddRange(bands As GridBand())
            For Each b In bands
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridBand)
            item.View = pView
            MyBase.InsertItem(index, item)
            If pView IsNot Nothing Then pView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If pView IsNot Nothing Then pView.OnColumnsChanged()
        End Sub
    End Class

    ''' <summary>A grid view whose columns are grouped into bands.</summary>
    Public Class BandedGridView
        Inherits GridView
        Private pBands As GridBandCollection

        Public Sub New()
            MyBase.New()
            pBands = New GridBandCollection(Me)
        End Sub

        Public ReadOnly Property Bands As GridBandCollection
            Get
                Return pBands
            End Get
        End Property

        ''' <summary>Moves a band to a position among the visible bands.</summary>
        Friend Sub MoveBand(band As GridBand, visibleIndex As Integer)
            If Not pBands.Contains(band) Then Return
            Dim visible = pBands.Where(Function(b) b.Visible AndAlso b IsNot band).ToList()
            pBands.Remove(band)
            Dim at = If(visibleIndex >= visible.Count, pBands.Count, pBands.IndexOf(visible(Math.Max(0, visibleIndex))))
            pBands.Insert(at, band)
        End Sub

        ''' <summary>Visible columns of visible bands, band by band (then columns not in a band).</summary>
        Public Overrides ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Dim res As New List(Of GridColumn)
                If pBands Is Nothing Then Return MyBase.VisibleColumns
                For Each b In pBands
                    If Not b.Visible Then Continue For
                    res.AddRange(b.Columns.Where(Function(c) c.Visible AndAlso Columns.Contains(c)).OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) b.Columns.IndexOf(c)))
                Next
                For Each c In MyBase.VisibleColumns
                    Dim bc = TryCast(c, BandedGridColumn)
                    If bc Is Nothing OrElse bc.OwnerBand Is Nothing Then res.Add(c)
                Next
                Return res
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This stub adds nothing over BandedGridView, so columns cannot be laid out in several rows
    ''' inside a band, as the DevExpress advanced banded view allows.
    ''' </summary>
    Public Class AdvBandedGridView
        Inherits BandedGridView

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Card
    ''' <summary>A view showing each row as a card of fields (kept as a column view; not drawn).</summary>
    Public Class CardView
        Inherits ColumnView

        ''' <summary>
        ''' These three properties are only stored and change nothing in this stub. In DevExpress
        ''' they set which field is shown first in the focused card, when cell buttons appear, and
        ''' when the vertical scroll bar shows.
        ''' </summary>
        Public Property FocusedCardTopFieldIndex As Integer
        Public Property ShowButtonMode As ShowButtonModeEnum = ShowButtonModeEnum.Default
        Public Property VertScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
    End Class
End Namespace
