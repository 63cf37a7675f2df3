' Stand-in for the DevExpress WinForms bars (DevExpress.XtraBars: BarManager, Bar, BarItem and its
' kinds, links, PopupMenu, BarDockControl). A bar is shown as a real WinForms strip on the manager's
' form: the main menu as a MenuStrip, the status bar as a StatusStrip, others as ToolStrips, each
' inside the BarDockControl of its side; a popup menu as a ContextMenuStrip. Every link of an item is
' a ToolStripItem kept in step with the item (Caption, Enabled, Visibility, Glyph, Checked, shortcut)
' and clicking it raises the item's ItemClick.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraBars

#Region "Enums"
    Public Enum BarCanDockStyle
        Bottom = 8
        All = 63
    End Enum

    Public Enum BarDockStyle
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInRuntime
    End Enum
#End Region

#Region "Events"
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Private pItem As BarItem

        Public Sub New(item As BarItem)
            pItem = item
        End Sub

        Public ReadOnly Property Item As BarItem
            Get
                Return pItem
            End Get
        End Property
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)
#End Region

#Region "Shortcuts, options, controller"
    Public Class BarShortcut
        Private pKey As Keys

        Public Sub New(key As Keys)
            pKey = key
        End Sub

        Public ReadOnly Property Key As Keys
            Get
                Return pKey
            End Get
        End Property
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableCustomization As Boolean
        Public Property DisableClose As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class BarAppearances
        Private pNormal As New AppearanceObject

        Public ReadOnly Property Normal As AppearanceObject
            Get
                Return pNormal
            End Get
        End Property
    End Class

    Public Class PropertiesBar
        Public Property AllowLinkLighting As Boolean = True
    End Class

    ''' <summary>Look settings shared by bars and dock panels (a paint style name; bars are drawn by WinForms).</summary>
    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize
        Private pProperties As New PropertiesBar

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Only stored: nothing here reads PaintStyleName or PropertiesBar, while in DevExpress the
        ''' controller's paint style and properties change how its bars and dock panels look.
        ''' </summary>
        Public Property PaintStyleName As String = "Default"

        Public ReadOnly Property PropertiesBar As PropertiesBar
            Get
                Return pProperties
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
#End Region

#Region "Items"
    ''' <summary>A command shown by one or more links (menu entries, buttons).</summary>
    <ToolboxItem(False)>
    Public Class BarItem
        Inherits Component
        Private pCaption As String = ""
        Private pEnabled As Boolean = True
        Private pVisibility As BarItemVisibility = BarItemVisibility.Always
        Private pGlyph As Image
        Private pLargeGlyph As Image
        Private pImageIndex As Integer = -1
        Private pHint As String = ""
        Private pShortcut As BarShortcut
        Private pManager As BarManager
        Private pLinks As New List(Of BarItemLink)

        Public Event ItemClick As ItemClickEventHandler
        Friend Event Changed As EventHandler

        Public Sub New()
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Alignment As BarItemLinkAlignment = BarItemLinkAlignment.Default
        Public Property RibbonStyle As Ribbon.RibbonItemStyles = Ribbon.RibbonItemStyles.Default
        Public Property Width As Integer

        Public Property Caption As String
            Get
                Return pCaption
            End Get
            Set(value As String)
                pCaption = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return pEnabled
            End Get
            Set(value As Boolean)
                pEnabled = value
                OnChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return pVisibility
            End Get
            Set(value As BarItemVisibility)
                pVisibility = value
                OnChanged()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return pGlyph
            End Get
            Set(value As Image)
                pGlyph = value
                OnChanged()
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return pLargeGlyph
            End Get
            Set(value As Image)
                pLargeGlyph = value
                OnChanged()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return pImageIndex
            End Get
            Set(value As Integer)
                pImageIndex = value
                OnChanged()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return pHint
            End Get
            Set(value As String)
                pHint = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property ItemShortcut As BarShortcut
            Get
                Return pShortcut
            End Get
            Set(value As BarShortcut)
                pShortcut = value
                OnChanged()
            End Set
        End Property

        Public Property Manager As BarManager
            Get
                Return pManager
            End Get
            Set(value As BarManager)
                If pManager Is value Then Return
                pManager = value
                If value IsNot Nothing AndAlso Not value.Items.Contains(Me) Then value.Items.Add(Me)
            End Set
        End Property

        ''' <summary>The links that show this item.</summary>
        Public ReadOnly Property Links As List(Of BarItemLink)
            Get
                Return pLinks
            End Get
        End Property

        ''' <summary>The image shown: Glyph, else the manager's image at ImageIndex.</summary>
        Friend Function GetImage(large As Boolean) As Image
            If large AndAlso pLargeGlyph IsNot Nothing Then Return pLargeGlyph
            If pGlyph IsNot Nothing Then Return pGlyph
            If pManager IsNot Nothing AndAlso pImageIndex >= 0 Then
                Dim ic = TryCast(pManager.Images, ImageCollection)
                If ic IsNot Nothing Then Return ic.GetImage(pImageIndex)
                Dim il = TryCast(pManager.Images, ImageList)
                If il IsNot Nothing AndAlso pImageIndex < il.Images.Count Then Return il.Images(pImageIndex)
            End If
            Return Nothing
        End Function

        ''' <summary>Runs the item's command as a click on it does.</summary>
        Public Sub PerformClick()
            OnClick()
        End Sub

        Friend Overridable Sub OnClick()
            If Not pEnabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        ''' <summary>Makes the strip entry of a link: a menu entry in menus, else a button.</summary>
        Friend Overridable Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem
            Return New ToolStripButton With {.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText}
        End Function

        ''' <summary>Copies the item's state to a link's strip entry.</summary>
        Friend Overridable Sub UpdateToolStripItem(tsi As ToolStripItem)
            tsi.Text = pCaption
            tsi.Enabled = pEnabled
            tsi.Available = pVisibility = BarItemVisibility.Always OrElse pVisibility = BarItemVisibility.OnlyInRuntime
            tsi.Image = GetImage(False)
            tsi.ToolTipText = If(pHint <> "", pHint, pCaption)
            If tsi.Alignment <> ToolStripItemAlignment.Right AndAlso Alignment = BarItemLinkAlignment.Right Then tsi.Alignment = ToolStripItemAlignment.Right
            Dim mi = TryCast(tsi, ToolStripMenuItem)
            If mi IsNot Nothing AndAlso pShortcut IsNot Nothing AndAlso pShortcut.Key <> Keys.None Then
                Try
                    mi.ShortcutKeys = pShortcut.Key
                Catch ex As InvalidEnumArgumentException
                    mi.ShortcutKeyDisplayString = pShortcut.Key.ToString()
                End Try
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each l In pLinks.ToArray()
                    If l.Owner IsNot Nothing Then l.Owner.Remove(l)
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            Me.Manager = manager
            Me.Caption = caption
        End Sub
    End Class

    ''' <summary>A command that stays checked or unchecked; a click toggles it.</summary>
    Public Class BarCheckItem
        Inherits BarItem
        Private pChecked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Sub New()
        End Sub

        Public Property Checked As Boolean
            Get
                Return pChecked
            End Get
            Set(value As Boolean)
                If pChecked = value Then Return
                pChecked = value
                OnChanged()
                ' The designer's initial value (inside the manager's BeginInit/EndInit) raises no event.
                If Manager IsNot Nothing AndAlso Manager.IsInitializing Then Return
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property

        Friend Overrides Sub OnClick()
            If Not Enabled Then Return
            Checked = Not pChecked
            MyBase.OnClick()
        End Sub

        Friend Overrides Sub UpdateToolStripItem(tsi As ToolStripItem)
            MyBase.UpdateToolStripItem(tsi)
            Dim mi = TryCast(tsi, ToolStripMenuItem)
            If mi IsNot Nothing Then mi.Checked = pChecked
            Dim b = TryCast(tsi, ToolStripButton)
            If b IsNot Nothing Then b.Checked = pChecked
        End Sub
    End Class

    ''' <summary>A text (status bar cell, label).</summary>
    Public Class BarStaticItem
        Inherits BarItem

        Public Sub New()
        End Sub

        Public Property TextAlignment As StringAlignment = StringAlignment.Near
        Public Property AutoSize As BarStaticItemSize = BarStaticItemSize.Content

        Friend Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem With {.Enabled = False}
            Return New ToolStripStatusLabel With {.BorderSides = ToolStripStatusLabelBorderSides.Right}
        End Function

        Friend Overrides Sub UpdateToolStripItem(tsi As ToolStripItem)
            MyBase.UpdateToolStripItem(tsi)
            Dim sl = TryCast(tsi, ToolStripStatusLabel)
            If sl IsNot Nothing Then
                sl.Spring = AutoSize = BarStaticItemSize.Spring
                If Width > 0 AndAlso AutoSize = BarStaticItemSize.None Then
                    sl.AutoSize = False
                    sl.Width = Width
                End If
                sl.TextAlign = If(TextAlignment = StringAlignment.Center, ContentAlignment.MiddleCenter, If(TextAlignment = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End If
        End Sub
    End Class

    Public Enum BarStaticItemSize
        None
        Content
        Spring
    End Enum

    ''' <summary>An editor (from the Edit repository item) shown in a bar.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private pEdit As RepositoryItem
        Private pEditValue As Object
        Private pEditors As New List(Of XtraEditors.BaseEdit)

        Public Sub New()
        End Sub

        Public Property Edit As RepositoryItem
            Get
                Return pEdit
            End Get
            Set(value As RepositoryItem)
                pEdit = value
                OnChanged()
            End Set
        End Property

        Public Property EditWidth As Integer = 100

        Public Property EditValue As Object
            Get
                Return pEditValue
            End Get
            Set(value As Object)
                If Object.Equals(pEditValue, value) Then Return
                pEditValue = value
                For Each ed In pEditors
                    ed.SetEditValueSilently(value)
                Next
            End Set
        End Property

        Friend Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            If pEdit Is Nothing Then Return MyBase.CreateToolStripItem(link, inMenu)
            Dim ed = pEdit.CreateEditor()
            ed.SetEditValueSilently(pEditValue)
            ed.Width = If(Width > 0, Width, EditWidth)
            pEditors.Add(ed)
            AddHandler ed.EditValueChanged, Sub(s, e)
                                                If Manager IsNot Nothing Then Manager.ActiveEditor = ed
                                                EditValue = ed.EditValue
                                            End Sub
            AddHandler ed.GotFocus, Sub(s, e)
                                        If Manager IsNot Nothing Then Manager.ActiveEditor = ed
                                    End Sub
            AddHandler ed.Disposed, Sub(s, e) pEditors.Remove(ed)
            Return New ToolStripControlHost(ed) With {.AutoSize = False, .Size = New Size(ed.Width, 20)}
        End Function

        Friend Overrides Sub UpdateToolStripItem(tsi As ToolStripItem)
            If TypeOf tsi Is ToolStripControlHost Then
                tsi.Enabled = Enabled
                tsi.Available = Visibility = BarItemVisibility.Always OrElse Visibility = BarItemVisibility.OnlyInRuntime
                tsi.ToolTipText = If(Hint <> "", Hint, Caption)
                If Alignment = BarItemLinkAlignment.Right Then tsi.Alignment = ToolStripItemAlignment.Right
            Else
                MyBase.UpdateToolStripItem(tsi)
            End If
        End Sub
    End Class

    ''' <summary>A sub-menu: its links drop down from it.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Implements ILinksOwner
        Private pLinks As BarItemLinkCollection
        Private pPersist As LinksInfo

        Public Sub New()
            pLinks = New BarItemLinkCollection(Me)
            pPersist = New LinksInfo(pLinks)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return pLinks
            End Get
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return pPersist
            End Get
        End Property

        Public Function AddItem(item As BarItem) As BarItemLink
            Return pLinks.Add(item)
        End Function

        Friend Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim dd As ToolStripDropDownItem
            If inMenu Then dd = New ToolStripMenuItem Else dd = New ToolStripDropDownButton
            AddHandler dd.DropDownOpening, Sub(s, e) OnPopup(dd)
            For Each l In pLinks
                l.AttachTo(dd.DropDownItems, True)
            Next
            Return dd
        End Function

        ''' <summary>Fills the MDI window lists among the links just before the drop-down opens.</summary>
        Private Sub OnPopup(dd As ToolStripDropDownItem)
            For Each l In pLinks
                Dim mdi = TryCast(l.Item, BarMdiChildrenListItem)
                If mdi IsNot Nothing Then mdi.FillWindowList(dd.DropDownItems, l)
            Next
        End Sub

        Private Sub LinksChanged(link As BarItemLink, added As Boolean) Implements ILinksOwner.LinksChanged
            For Each owner In Links
                Dim dd = TryCast(owner.ToolStripItem, ToolStripDropDownItem)
                If dd Is Nothing Then Continue For
                If added Then
                    link.AttachTo(dd.DropDownItems, True)
                Else
                    link.Detach()
                End If
            Next
        End Sub
    End Class

    ''' <summary>The list of the manager form's MDI children (shown inside its sub-menu).</summary>
    Public Class BarMdiChildrenListItem
        Inherits BarItem
        Private pEntries As New List(Of ToolStripItem)

        Public Sub New()
            Caption = "Windows"
        End Sub

        Friend Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Return New ToolStripSeparator
        End Function

        Friend Overrides Sub UpdateToolStripItem(tsi As ToolStripItem)
            tsi.Available = False
        End Sub

        ''' <summary>Puts one entry per MDI child after the link's place in the drop-down.</summary>
        Friend Sub FillWindowList(items As ToolStripItemCollection, link As BarItemLink)
            For Each e In pEntries
                items.Remove(e)
                e.Dispose()
            Next
            pEntries.Clear()
            Dim frm = TryCast(If(Manager IsNot Nothing, Manager.Form, Nothing), Form)
            If frm Is Nothing OrElse Not frm.IsMdiContainer Then Return
            Dim at = items.IndexOf(link.ToolStripItem) + 1
            If at <= 0 Then at = items.Count
            Dim n = 1
            For Each child In frm.MdiChildren
                Dim c = child
                Dim mi As New ToolStripMenuItem(n & " " & c.Text) With {.Checked = c Is frm.ActiveMdiChild}
                AddHandler mi.Click, Sub()
                                         c.Activate()
                                         If c.WindowState = FormWindowState.Minimized Then c.WindowState = FormWindowState.Normal
                                     End Sub
                items.Insert(at, mi)
                pEntries.Add(mi)
                at += 1
                n += 1
            Next
        End Sub
    End Class
#End Region

#Region "Links"
    ''' <summary>Something that holds item links (a bar, sub-menu, popup menu, ribbon group).</summary>
    Friend Interface ILinksOwner
        Sub LinksChanged(link As BarItemLink, added As Boolean)
    End Interface

    ''' <summary>One place where an item is shown; owns the ToolStripItem shown there.</summary>
    Public Class BarItemLink
        Private pItem As BarItem
        Private pBeginGroup As Boolean
        Private pTsi As ToolStripItem
        Private pSeparator As ToolStripSeparator
        Private pItems As ToolStripItemCollection
        Friend Owner As BarItemLinkCollection

        Friend Sub New(item As BarItem, beginGroup As Boolean)
            pItem = item
            pBeginGroup = beginGroup
            item.Links.Add(Me)
            AddHandler item.Changed, AddressOf Item_Changed
        End Sub

        Public ReadOnly Property Item As BarItem
            Get
                Return pItem
            End Get
        End Property

        ''' <summary>The strip entry showing this link (Nothing while not shown).</summary>
        Friend ReadOnly Property ToolStripItem As ToolStripItem
            Get
                Return pTsi
            End Get
        End Property

        ''' <summary>Shows the link in a strip's item list, at the place its position in the owner says.</summary>
        Friend Sub AttachTo(items As ToolStripItemCollection, inMenu As Boolean)
            Detach()
            pItems = items
            pTsi = pItem.CreateToolStripItem(Me, inMenu)
            pTsi.Tag = Me
            AddHandler pTsi.Click, AddressOf Tsi_Click
            pItem.UpdateToolStripItem(pTsi)
            pSeparator = New ToolStripSeparator With {.Available = False, .Tag = Me}
            Dim at = items.Count
            If Owner IsNot Nothing Then
                Dim idx = Owner.IndexOf(Me)
                For i = idx + 1 To Owner.Count - 1
                    Dim nxt = Owner(i)
                    If nxt.pSeparator IsNot Nothing AndAlso nxt.pItems Is items Then
                        at = items.IndexOf(nxt.pSeparator)
                        Exit For
                    End If
                Next
            End If
            If at < 0 Then at = items.Count
            items.Insert(at, pSeparator)
            items.Insert(at + 1, pTsi)
            UpdateSeparators(items)
        End Sub

        ''' <summary>A group's separator shows only between shown entries (none first in the list, none for a hidden item).</summary>
        Friend Shared Sub UpdateSeparators(items As ToolStripItemCollection)
            Dim seen = False
            For Each tsi As ToolStripItem In items
                Dim link = TryCast(tsi.Tag, BarItemLink)
                If TypeOf tsi Is ToolStripSeparator AndAlso link IsNot Nothing Then
                    Dim show = seen AndAlso link.pBeginGroup AndAlso link.pTsi IsNot Nothing AndAlso link.pTsi.Available
                    If tsi.Available <> show Then tsi.Available = show
                ElseIf tsi.Available Then
                    seen = True
                End If
            Next
        End Sub

        Friend Sub Detach()
            If pItems IsNot Nothing Then
                If pTsi IsNot Nothing Then pItems.Remove(pTsi)
                If pSeparator IsNot Nothing Then pItems.Remove(pSeparator)
                UpdateSeparators(pItems)
            End If
            If pTsi IsNot Nothing Then
                RemoveHandler pTsi.Click, AddressOf Tsi_Click
                pTsi.Dispose()
            End If
            pTsi = Nothing
            pSeparator = Nothing
            pItems = Nothing
        End Sub

        Friend Sub Release()
            Detach()
            RemoveHandler pItem.Changed, AddressOf Item_Changed
            pItem.Links.Remove(Me)
        End Sub

        Private Sub Item_Changed(sender As Object, e As EventArgs)
            If pTsi IsNot Nothing Then
                pItem.UpdateToolStripItem(pTsi)
                If pItems IsNot Nothing Then UpdateSeparators(pItems)
            End If
        End Sub

        Private Sub Tsi_Click(sender As Object, e As EventArgs)
            If TypeOf pItem Is BarSubItem OrElse TypeOf pTsi Is ToolStripControlHost Then Return
            pItem.OnClick()
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)
        Private pOwner As ILinksOwner

        Friend Sub New(owner As ILinksOwner)
            pOwner = owner
        End Sub

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item, beginGroup)
            MyBase.Add(l)
            Return l
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            item.Owner = Me
            MyBase.InsertItem(index, item)
            pOwner.LinksChanged(item, True)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim l = Me(index)
            MyBase.RemoveItem(index)
            pOwner.LinksChanged(l, False)
            l.Release()
            l.Owner = Nothing
        End Sub

        Protected Overrides Sub ClearItems()
            Dim all = Me.ToArray()
            MyBase.ClearItems()
            For Each l In all
                pOwner.LinksChanged(l, False)
                l.Release()
                l.Owner = Nothing
            Next
        End Sub
    End Class

    ''' <summary>How the designer records a link: the item and whether a group starts before it.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.New(item, False)
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    ''' <summary>Recorded links; each one added becomes a link of the owner's ItemLinks.</summary>
    Public Class LinksInfo
        Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)
        Private pLinks As BarItemLinkCollection

        Friend Sub New(links As BarItemLinkCollection)
            pLinks = links
        End Sub

        Public Sub AddRange(infos As LinkPersistInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As LinkPersistInfo)
            MyBase.InsertItem(index, item)
            If item.Item IsNot Nothing Then pLinks.Add(item.Item, item.BeginGroup)
        End Sub
    End Class
#End Region

#Region "Bars"
    ''' <summary>A tool bar, the main menu or the status bar of a BarManager's form.</summary>
    <ToolboxItem(False)>
    Public Class Bar
        Implements ILinksOwner
        Private pLinks As BarItemLinkCollection
        Private pPersist As LinksInfo
        Private pOptions As New OptionsBar
        Private pAppearance As New BarAppearances
        Private pManager As BarManager
        Private pStrip As ToolStrip
        Private pVisible As Boolean = True
        Private pDockStyle As BarDockStyle = BarDockStyle.Top

        Public Sub New()
            pLinks = New BarItemLinkCollection(Me)
            pPersist = New LinksInfo(pLinks)
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' DockCol, DockRow, FloatLocation, FloatSize and CanDockStyle are only stored and PlaceBar
        ''' ignores them, so bars on one side stack in the order they are placed, while DevExpress
        ''' orders docked bars by row and column and can float them.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property FloatLocation As Point
        Public Property FloatSize As Size
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All

        Public Property DockStyle As BarDockStyle
            Get
                Return pDockStyle
            End Get
            Set(value As BarDockStyle)
                pDockStyle = value
                If pManager IsNot Nothing Then pManager.PlaceBar(Me)
            End Set
        End Property

        Public Property Manager As BarManager
            Get
                Return pManager
            End Get
            Friend Set(value As BarManager)
                pManager = value
            End Set
        End Property

        ''' <summary>
        ''' These options are only stored and never change the strip, unlike DevExpress, where
        ''' settings such as MultiLine, UseWholeRow and DrawDragBorder shape how the bar is laid out
        ''' and drawn.
        ''' </summary>
        Public ReadOnly Property OptionsBar As OptionsBar
            Get
                Return pOptions
            End Get
        End Property

        Public ReadOnly Property BarAppearance As BarAppearances
            Get
                Return pAppearance
            End Get
        End Property

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return pLinks
            End Get
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return pPersist
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(value As Boolean)
                pVisible = value
                If pStrip IsNot Nothing Then pStrip.Visible = value
            End Set
        End Property

        Public Function AddItem(item As BarItem) As BarItemLink
            Return pLinks.Add(item)
        End Function

        Private ReadOnly Property IsMenu As Boolean
            Get
                Return pManager IsNot Nothing AndAlso pManager.MainMenu Is Me
            End Get
        End Property

        ''' <summary>Makes the strip (MenuStrip, StatusStrip or ToolStrip) and its entries.</summary>
        Friend Function BuildStrip() As ToolStrip
            If pStrip IsNot Nothing Then Return pStrip
            If IsMenu Then
                pStrip = New MenuStrip
            ElseIf pManager IsNot Nothing AndAlso pManager.StatusBar Is Me Then
                pStrip = New StatusStrip With {.SizingGrip = False}
            Else
                pStrip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            End If
            pStrip.Name = BarName
            pStrip.Text = BarName
            If pAppearance.Normal.Font IsNot Nothing Then pStrip.Font = pAppearance.Normal.Font
            For Each l In pLinks
                l.AttachTo(pStrip.Items, TypeOf pStrip Is MenuStrip)
            Next
            pStrip.Visible = pVisible
            Return pStrip
        End Function

        Private Sub LinksChanged(link As BarItemLink, added As Boolean) Implements ILinksOwner.LinksChanged
            If pStrip Is Nothing Then Return
            If added Then
                link.AttachTo(pStrip.Items, TypeOf pStrip Is MenuStrip)
            Else
                link.Detach()
            End If
        End Sub
    End Class

    Public Class Bars
        Inherits System.Collections.ObjectModel.Collection(Of Bar)
        Private pManager As BarManager

        Friend Sub New(manager As BarManager)
            pManager = manager
        End Sub

        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub

        Public Overloads ReadOnly Property Item(name As String) As Bar
            Get
                Return Me.FirstOrDefault(Function(b) b.BarName = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Bar)
            item.Manager = pManager
            MyBase.InsertItem(index, item)
            pManager.PlaceBar(item)
        End Sub
    End Class

    Public Class BarItems
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Private pManager As BarManager

        Friend Sub New(manager As BarManager)
            pManager = manager
        End Sub

        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            item.Manager = pManager
        End Sub

        Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = name)
            End Get
        End Property
    End Class

    Public Class BarDockControls
        Inherits System.Collections.ObjectModel.Collection(Of BarDockControl)
    End Class

    ''' <summary>The strip area at one side of a form; holds the bars docked there and takes their size.</summary>
    <ToolboxItem(False)>
    Public Class BarDockControl
        Inherits Control

        Public Sub New()
            TabStop = False
        End Sub

        ''' <summary>Puts a bar's strip into this area.</summary>
        Friend Sub AddStrip(strip As ToolStrip)
            ' Both branches give Top, so a bar in a Left or Right dock control lies across it
            ' horizontally, while DevExpress shows bars docked left or right upright.
            strip.Dock = If(Dock = DockStyle.Left OrElse Dock = DockStyle.Right, DockStyle.Top, DockStyle.Top)
            Controls.Add(strip)
            strip.SendToBack()
            AddHandler strip.SizeChanged, Sub() FitToStrips()
            AddHandler strip.VisibleChanged, Sub() FitToStrips()
            FitToStrips()
        End Sub

        Private Sub FitToStrips()
            Dim total = 0
            For Each c As Control In Controls
                If c.Visible Then total += If(Dock = DockStyle.Left OrElse Dock = DockStyle.Right, c.Width, c.Height)
            Next
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then Width = total Else Height = total
        End Sub

        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            FitToStrips()
        End Sub
    End Class

    ''' <summary>Holds a form's bars and items; shows the bars on Form once it is known.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private pBars As Bars
        Private pItems As BarItems
        Private pDockControls As BarDockControls
        Private pRepositoryItems As New RepositoryItemCollection
        Private pForm As Control
        Private pMainMenu As Bar
        Private pStatusBar As Bar
        Private pController As BarAndDockingController
        Private pInit As Integer
        Private pBuilt As Boolean

        Public Sub New()
            pBars = New Bars(Me)
            pItems = New BarItems(Me)
            pDockControls = New BarDockControls()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As Bars
            Get
                Return pBars
            End Get
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return pItems
            End Get
        End Property

        Public ReadOnly Property DockControls As BarDockControls
            Get
                Return pDockControls
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As RepositoryItemCollection
            Get
                Return pRepositoryItems
            End Get
        End Property

        Public Property Form As Control
            Get
                Return pForm
            End Get
            Set(value As Control)
                pForm = value
                If pInit = 0 Then Build()
            End Set
        End Property

        Public Property MainMenu As Bar
            Get
                Return pMainMenu
            End Get
            Set(value As Bar)
                pMainMenu = value
            End Set
        End Property

        Public Property StatusBar As Bar
            Get
                Return pStatusBar
            End Get
            Set(value As Bar)
                pStatusBar = value
            End Set
        End Property

        Public Property Controller As BarAndDockingController
            Get
                Return pController
            End Get
            Set(value As BarAndDockingController)
                pController = value
            End Set
        End Property

        Public Property DockManager As Docking.DockManager
        Public Property Images As Object
        Public Property MaxItemId As Integer

        ''' <summary>The editor of a bar edit item the user worked with last.</summary>
        Public Property ActiveEditor As XtraEditors.BaseEdit

        Public Function GetController() As BarAndDockingController
            If pController Is Nothing Then pController = New BarAndDockingController
            Return pController
        End Function

        ''' <summary>Shows the bars now (they are otherwise shown at the end of initialization).</summary>
        Public Sub ForceInitialize()
            Build()
        End Sub

        Private Sub Build()
            If pForm Is Nothing Then Return
            pBuilt = True
            For Each b In pBars
                PlaceBar(b)
            Next
        End Sub

        ''' <summary>Puts a bar's strip into the dock control of its side (or onto the form).</summary>
        Friend Sub PlaceBar(b As Bar)
            If Not pBuilt OrElse pForm Is Nothing Then Return
            Dim strip = b.BuildStrip()
            Dim side As DockStyle
            Select Case b.DockStyle
                Case BarDockStyle.Bottom : side = DockStyle.Bottom
                Case BarDockStyle.Left : side = DockStyle.Left
                Case BarDockStyle.Right : side = DockStyle.Right
                Case Else : side = DockStyle.Top
            End Select
            Dim host = pDockControls.FirstOrDefault(Function(d) d.Dock = side)
            If strip.Parent IsNot Nothing Then strip.Parent.Controls.Remove(strip)
            If host IsNot Nothing Then
                host.AddStrip(strip)
            Else
                strip.Dock = side
                pForm.Controls.Add(strip)
            End If
            Dim frm = TryCast(pForm, Form)
            If frm IsNot Nothing AndAlso b Is pMainMenu AndAlso TypeOf strip Is MenuStrip Then frm.MainMenuStrip = DirectCast(strip, MenuStrip)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
        End Sub

        Friend ReadOnly Property IsInitializing As Boolean
            Get
                Return pInit > 0
            End Get
        End Property

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            If pInit = 0 Then Build()
        End Sub
    End Class
#End Region

#Region "Popup menu"
    ''' <summary>A context menu made of item links, shown as a ContextMenuStrip.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize, ILinksOwner
        Private pLinks As BarItemLinkCollection
        Private pPersist As LinksInfo
        Private pMenu As ContextMenuStrip

        Public Sub New()
            pLinks = New BarItemLinkCollection(Me)
            pPersist = New LinksInfo(pLinks)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Manager As BarManager
        Public Property Ribbon As Ribbon.RibbonControl

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return pPersist
            End Get
        End Property

        Private Function GetMenu() As ContextMenuStrip
            If pMenu Is Nothing Then
                pMenu = New ContextMenuStrip
                For Each l In pLinks
                    l.AttachTo(pMenu.Items, True)
                Next
                AddHandler pMenu.Opening, Sub(s, e)
                                              For Each l In pLinks
                                                  Dim mdi = TryCast(l.Item, BarMdiChildrenListItem)
                                                  If mdi IsNot Nothing Then mdi.FillWindowList(pMenu.Items, l)
                                              Next
                                          End Sub
            End If
            Return pMenu
        End Function

        ''' <summary>Shows the menu at a screen point.</summary>
        Public Sub ShowPopup(screenPoint As Point)
            GetMenu().Show(screenPoint)
        End Sub

        Private Sub LinksChanged(link As BarItemLink, added As Boolean) Implements ILinksOwner.LinksChanged
            If pMenu Is Nothing Then Return
            If added Then link.AttachTo(pMenu.Items, True) Else link.Detach()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso pMenu IsNot Nothing Then pMenu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
#End Region

End Namespace
