' Stand-in for the DevExpress WinForms ribbon and gallery (DevExpress.XtraBars.Ribbon: RibbonForm,
' RibbonControl, RibbonPage, RibbonPageGroup, RibbonStatusBar, RibbonMiniToolbar, GalleryControl and
' its items). The ribbon is shown plainly as one tool strip of its pages' groups (large glyphs), the
' status bar as a StatusStrip; the gallery draws its items' images in a scrolling grid and keeps
' their check state.

Imports System.ComponentModel
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraBars.Ribbon

    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
    End Enum

    ''' <summary>A form with a ribbon at the top and a ribbon status bar at the bottom.</summary>
    Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonMiniToolbar
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class RibbonMiniToolbarCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonMiniToolbar)
    End Class

    ''' <summary>A group of item links of a ribbon page.</summary>
    <ToolboxItem(False)>
    Public Class RibbonPageGroup
        Inherits Component
        Implements ILinksOwner
        Private pLinks As BarItemLinkCollection
        Friend Page As RibbonPage

        Public Sub New()
            pLinks = New BarItemLinkCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return pLinks
            End Get
        End Property

        Private Sub LinksChanged(link As BarItemLink, added As Boolean) Implements ILinksOwner.LinksChanged
            If Page IsNot Nothing AndAlso Page.Ribbon IsNot Nothing Then Page.Ribbon.Rebuild()
        End Sub
    End Class

    Public Class RibbonPageGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)
        Private pPage As RibbonPage

        Friend Sub New(page As RibbonPage)
            pPage = page
        End Sub

        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            item.Page = pPage
            MyBase.InsertItem(index, item)
            If pPage.Ribbon IsNot Nothing Then pPage.Ribbon.Rebuild()
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class RibbonPage
        Inherits Component
        Private pGroups As RibbonPageGroupCollection
        Friend Ribbon As RibbonControl

        Public Sub New()
            pGroups = New RibbonPageGroupCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""

        Public ReadOnly Property Groups As RibbonPageGroupCollection
            Get
                Return pGroups
            End Get
        End Property
    End Class

    Public Class RibbonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)
        Private pRibbon As RibbonControl

        Friend Sub New(ribbon As RibbonControl)
            pRibbon = ribbon
        End Sub

        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            item.Ribbon = pRibbon
            MyBase.InsertItem(index, item)
            pRibbon.Rebuild()
        End Sub
    End Class

    ''' <summary>The ribbon's bar manager (holds its items and the editor last worked with).</summary>
    Public Class RibbonBarManager
        Inherits BarManager
    End Class

    ''' <summary>A ribbon shown as one tool strip: the links of every group of every page, groups
    ''' separated, with their large glyphs.</summary>
    <ToolboxItem(False)>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private pManager As New RibbonBarManager
        Private pPages As RibbonPageCollection
        Private pStrip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Fill, .ImageScalingSize = New Size(32, 32)}
        Private pExpandCollapse As New BarButtonItem
        Private pMiniToolbars As New RibbonMiniToolbarCollection
        Private pInit As Integer

        Public Sub New()
            pPages = New RibbonPageCollection(Me)
            Dock = DockStyle.Top
            Height = 60
            Controls.Add(pStrip)
        End Sub

        Public ReadOnly Property Manager As RibbonBarManager
            Get
                Return pManager
            End Get
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return pManager.Items
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As RepositoryItemCollection
            Get
                Return pManager.RepositoryItems
            End Get
        End Property

        Public ReadOnly Property Pages As RibbonPageCollection
            Get
                Return pPages
            End Get
        End Property

        ''' <summary>
        ''' This button is never put on the strip, so the ribbon here cannot be collapsed, while
        ''' DevExpress shows it as the ribbon's minimize button.
        ''' </summary>
        Public ReadOnly Property ExpandCollapseItem As BarButtonItem
            Get
                Return pExpandCollapse
            End Get
        End Property

        Public ReadOnly Property MiniToolbars As RibbonMiniToolbarCollection
            Get
                Return pMiniToolbars
            End Get
        End Property

        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar
        Public Property TransparentEditors As Boolean

        ''' <summary>Shows the groups' links again.</summary>
        Friend Sub Rebuild()
            If pInit > 0 Then Return
            For Each l In pStrip.Items.OfType(Of ToolStripItem)().ToArray()
                pStrip.Items.Remove(l)
            Next
            ' All pages' groups go into this one strip with no page tabs, whereas a DevExpress
            ' ribbon shows page tabs and only the groups of the selected page.
            For Each p In pPages
                For Each g In p.Groups
                    If pStrip.Items.Count > 0 Then pStrip.Items.Add(New ToolStripSeparator)
                    For Each l In g.ItemLinks
                        l.AttachTo(pStrip.Items, False)
                        Dim tsi = l.ToolStripItem
                        ' Every link takes the item's large glyph whatever its RibbonStyle, unlike
                        ' DevExpress, where RibbonStyle and the room left in the group decide
                        ' between a large and a small glyph.
                        tsi.Image = If(l.Item.GetImage(True), tsi.Image)
                        tsi.TextImageRelation = TextImageRelation.ImageAboveText
                    Next
                Next
            Next
            Height = Math.Max(pStrip.PreferredSize.Height, 24)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            Rebuild()
        End Sub
    End Class

    ''' <summary>The status bar of a ribbon form, shown as a StatusStrip.</summary>
    <ToolboxItem(False)>
    Public Class RibbonStatusBar
        Inherits Control
        Implements ILinksOwner
        Private pLinks As BarItemLinkCollection
        Private pStrip As New StatusStrip With {.Dock = DockStyle.Fill, .SizingGrip = False}

        Public Sub New()
            pLinks = New BarItemLinkCollection(Me)
            Dock = DockStyle.Bottom
            Height = 26
            Controls.Add(pStrip)
        End Sub

        Public Property Ribbon As RibbonControl

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return pLinks
            End Get
        End Property

        Private Sub LinksChanged(link As BarItemLink, added As Boolean) Implements ILinksOwner.LinksChanged
            If added Then link.AttachTo(pStrip.Items, False) Else link.Detach()
        End Sub
    End Class

#Region "Gallery"
    ''' <summary>A picture of a gallery.</summary>
    Public Class GalleryItem
        Private pVisible As Boolean = True
        Friend Group As GalleryItemGroup

        Public Sub New()
        End Sub

        Public Property Image As Image
        ''' <summary>
        ''' HoverImage, HoverImageSize and AllowHoverImages are only stored; nothing here shows a
        ''' hover image, while DevExpress can show the larger hover image when the pointer rests on
        ''' an item.
        ''' </summary>
        Public Property HoverImage As Image
        Public Property Caption As String = ""
        Public Property Tag As Object
        ''' <summary>
        ''' Hint is only stored and no tooltip shows it here, unlike DevExpress, where an item's
        ''' hint appears as its tooltip.
        ''' </summary>
        Public Property Hint As String
        Public Property Checked As Boolean

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(value As Boolean)
                pVisible = value
                If Group IsNot Nothing AndAlso Group.Gallery IsNot Nothing Then Group.Gallery.OnChanged()
            End Set
        End Property
    End Class

    Public Class GalleryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GalleryItem)
        Private pGroup As GalleryItemGroup

        Friend Sub New(group As GalleryItemGroup)
            pGroup = group
        End Sub

        Private Sub Changed()
            If pGroup.Gallery IsNot Nothing Then pGroup.Gallery.OnChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItem)
            item.Group = pGroup
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Group = Nothing
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub
    End Class

    Public Class GalleryItemGroup
        Private pItems As GalleryItemCollection
        Friend Gallery As GalleryControlGallery

        Public Sub New()
            pItems = New GalleryItemCollection(Me)
        End Sub

        Public Property Caption As String = ""
        Public Property Visible As Boolean = True

        Public ReadOnly Property Items As GalleryItemCollection
            Get
                Return pItems
            End Get
        End Property
    End Class

    Public Class GalleryItemGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of GalleryItemGroup)
        Private pGallery As GalleryControlGallery

        Friend Sub New(gallery As GalleryControlGallery)
            pGallery = gallery
        End Sub

        Public Sub AddRange(groups As GalleryItemGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItemGroup)
            item.Gallery = pGallery
            MyBase.InsertItem(index, item)
            pGallery.OnChanged()
        End Sub
    End Class

    Public Class GalleryItemEventArgs
        Inherits EventArgs
        Private pItem As GalleryItem

        Public Sub New(item As GalleryItem)
            pItem = item
        End Sub

        Public ReadOnly Property Item As GalleryItem
            Get
                Return pItem
            End Get
        End Property
    End Class

    Public Delegate Sub GalleryItemEventHandler(sender As Object, e As GalleryItemEventArgs)

    Public Class GalleryItemCustomDrawEventArgs
        Inherits EventArgs
        Private pCache As GraphicsCache
        Private pItem As GalleryItem
        Private pInfo As GalleryItemViewInfo

        Public Sub New(cache As GraphicsCache, item As GalleryItem, info As GalleryItemViewInfo)
            pCache = cache
            pItem = item
            pInfo = info
        End Sub

        Public ReadOnly Property Cache As GraphicsCache
            Get
                Return pCache
            End Get
        End Property

        Public ReadOnly Property Item As GalleryItem
            Get
                Return pItem
            End Get
        End Property

        Public ReadOnly Property ItemInfo As Object
            Get
                Return pInfo
            End Get
        End Property

        Public Property Handled As Boolean
    End Class

    Public Delegate Sub GalleryItemCustomDrawEventHandler(sender As Object, e As GalleryItemCustomDrawEventArgs)

    ''' <summary>The gallery of a GalleryControl: its groups, item size and check state.</summary>
    Public Class GalleryControlGallery
        Private pGroups As GalleryItemGroupCollection
        Private pOwner As GalleryControl
        Private pImageSize As Size = New Size(64, 64)
        Private pUpdate As Integer

        Public Event CustomDrawItemImage As GalleryItemCustomDrawEventHandler
        Public Event ItemCheckedChanged As GalleryItemEventHandler

        Friend Sub New(owner As GalleryControl)
            pOwner = owner
            pGroups = New GalleryItemGroupCollection(Me)
        End Sub

        Public ReadOnly Property Groups As GalleryItemGroupCollection
            Get
                Return pGroups
            End Get
        End Property

        Public Property ImageSize As Size
            Get
                Return pImageSize
            End Get
            Set(value As Size)
                pImageSize = value
                OnChanged()
            End Set
        End Property

        Public Property HoverImageSize As Size
        Public Property AllowHoverImages As Boolean
        Public Property ShowItemText As Boolean = True
        Public Property ItemCheckMode As Gallery.ItemCheckMode = Gallery.ItemCheckMode.None

        Friend Sub OnChanged()
            If pUpdate = 0 Then pOwner.UpdateLayout()
        End Sub

        Public Function GetAllItems() As List(Of GalleryItem)
            Return pGroups.SelectMany(Function(g) g.Items).ToList()
        End Function

        Public Function GetCheckedItems() As List(Of GalleryItem)
            Return GetAllItems().Where(Function(i) i.Checked).ToList()
        End Function

        Public Sub SetItemCheck(item As GalleryItem, checked As Boolean)
            SetItemCheck(item, checked, False)
        End Sub

        ''' <summary>Checks or unchecks an item; exclusive unchecks every other item first.</summary>
        Public Sub SetItemCheck(item As GalleryItem, checked As Boolean, exclusive As Boolean)
            If exclusive Then
                For Each i In GetAllItems()
                    If i IsNot item AndAlso i.Checked Then
                        i.Checked = False
                        RaiseEvent ItemCheckedChanged(Me, New GalleryItemEventArgs(i))
                    End If
                Next
            End If
            If item.Checked <> checked Then
                item.Checked = checked
                RaiseEvent ItemCheckedChanged(Me, New GalleryItemEventArgs(item))
            End If
            pOwner.Invalidate()
        End Sub

        Public Sub BeginUpdate()
            pUpdate += 1
        End Sub

        Public Sub EndUpdate()
            pUpdate = Math.Max(0, pUpdate - 1)
            OnChanged()
        End Sub

        Public Sub CancelUpdate()
            pUpdate = Math.Max(0, pUpdate - 1)
        End Sub

        Friend Function RaiseCustomDraw(g As Graphics, item As GalleryItem, info As GalleryItemViewInfo) As Boolean
            Dim e As New GalleryItemCustomDrawEventArgs(New GraphicsCache(g), item, info)
            RaiseEvent CustomDrawItemImage(Me, e)
            Return e.Handled
        End Function
    End Class

    ''' <summary>Shows a gallery: per group a caption and its visible items in rows; a click checks
    ''' an item (Ctrl+click adds to the checked ones when several may be checked).</summary>
    <ToolboxItem(False)>
    Public Class GalleryControl
        Inherits ScrollableControl
        Implements ISupportInitialize
        Private pGallery As GalleryControlGallery
        Private pLayout As New List(Of KeyValuePair(Of GalleryItem, GalleryItemViewInfo))
        Private pCaptions As New List(Of KeyValuePair(Of String, Rectangle))
        Private Const ItemPadding As Integer = 6
        Private Const CaptionHeight As Integer = 22

        Public Sub New()
            pGallery = New GalleryControlGallery(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            AutoScroll = True
            BackColor = SystemColors.Window
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gallery As GalleryControlGallery
            Get
                Return pGallery
            End Get
        End Property

        Public Property DesignGalleryGroupIndex As Integer
        Public Property DesignGalleryItemIndex As Integer

        Private ReadOnly Property TextHeight As Integer
            Get
                Return If(pGallery.ShowItemText, Font.Height + 2, 0)
            End Get
        End Property

        ''' <summary>Places the items in rows that fit the width.</summary>
        Friend Sub UpdateLayout()
            pLayout.Clear()
            pCaptions.Clear()
            Dim isz = pGallery.ImageSize
            Dim cellW = isz.Width + 2 * ItemPadding, cellH = isz.Height + 2 * ItemPadding + TextHeight
            Dim avail = Math.Max(cellW, ClientSize.Width - SystemInformation.VerticalScrollBarWidth)
            Dim perRow = Math.Max(1, avail \ cellW)
            Dim y = 0
            For Each g In pGallery.Groups
                If Not g.Visible Then Continue For
                pCaptions.Add(New KeyValuePair(Of String, Rectangle)(g.Caption, New Rectangle(0, y, avail, CaptionHeight)))
                y += CaptionHeight
                Dim n = 0
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    Dim b As New Rectangle((n Mod perRow) * cellW, y + (n \ perRow) * cellH, cellW, cellH)
                    Dim ib As New Rectangle(b.X + ItemPadding, b.Y + ItemPadding, isz.Width, isz.Height)
                    pLayout.Add(New KeyValuePair(Of GalleryItem, GalleryItemViewInfo)(it, New GalleryItemViewInfo(b, ib)))
                    n += 1
                Next
                y += CInt(Math.Ceiling(n / perRow)) * cellH
            Next
            AutoScrollMinSize = New Size(0, y)
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            UpdateLayout()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each c In pCaptions
                g.FillRectangle(SystemBrushes.Control, c.Value)
                TextRenderer.DrawText(g, c.Key, Font, c.Value, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            Next
            For Each kv In pLayout
                Dim it = kv.Key, vi = kv.Value
                If it.Checked Then g.FillRectangle(SystemBrushes.Highlight, vi.Bounds)
                If Not pGallery.RaiseCustomDraw(g, it, vi) AndAlso it.Image IsNot Nothing Then
                    g.DrawImage(it.Image, FitInto(it.Image.Size, vi.ImageContentBounds))
                End If
                If pGallery.ShowItemText Then
                    Dim tr As New Rectangle(vi.Bounds.X, vi.ImageContentBounds.Bottom + 2, vi.Bounds.Width, TextHeight)
                    TextRenderer.DrawText(g, it.Caption, Font, tr, If(it.Checked, SystemColors.HighlightText, ForeColor), TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next
        End Sub

        ''' <summary>The largest rectangle of the image's proportions inside a box, centred.</summary>
        Private Shared Function FitInto(sz As Size, box As Rectangle) As Rectangle
            If sz.Width <= 0 OrElse sz.Height <= 0 Then Return box
            Dim s = Math.Min(box.Width / sz.Width, box.Height / sz.Height)
            Dim w = CInt(sz.Width * s), h = CInt(sz.Height * s)
            Return New Rectangle(box.X + (box.Width - w) \ 2, box.Y + (box.Height - h) \ 2, w, h)
        End Function

        Private Function ItemAt(p As Point) As GalleryItem
            Dim q As New Point(p.X - AutoScrollPosition.X, p.Y - AutoScrollPosition.Y)
            For Each kv In pLayout
                If kv.Value.Bounds.Contains(q) Then Return kv.Key
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Focus()
            Dim it = ItemAt(e.Location)
            If it Is Nothing Then Return
            Select Case pGallery.ItemCheckMode
                Case Gallery.ItemCheckMode.None
                Case Gallery.ItemCheckMode.Multiple
                    If (ModifierKeys And Keys.Control) = Keys.Control Then
                        pGallery.SetItemCheck(it, Not it.Checked, False)
                    Else
                        pGallery.SetItemCheck(it, True, True)
                    End If
                Case Else
                    pGallery.SetItemCheck(it, True, True)
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateLayout()
        End Sub
    End Class

    ''' <summary>The designer's client part of a gallery control (the control draws itself).</summary>
    <ToolboxItem(False)>
    Public Class GalleryControlClient
        Inherits Control

        Public Sub New()
            Visible = False
            Size = Size.Empty
        End Sub

        Public Property GalleryControl As GalleryControl
    End Class
#End Region

End Namespace

Namespace Global.DevExpress.XtraBars.Ribbon.Gallery
    Public Enum ItemCheckMode
        None
        Multiple
    End Enum
End Namespace

Namespace Global.DevExpress.XtraBars.Ribbon.ViewInfo
    ''' <summary>Where a gallery item and its image are drawn.</summary>
    Public Class GalleryItemViewInfo
        Private pBounds As Rectangle
        Private pImageBounds As Rectangle

        Public Sub New(bounds As Rectangle, imageContentBounds As Rectangle)
            pBounds = bounds
            pImageBounds = imageContentBounds
        End Sub

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return pBounds
            End Get
        End Property

        Public ReadOnly Property ImageContentBounds As Rectangle
            Get
                Return pImageBounds
            End Get
        End Property
    End Class
End Namespace
