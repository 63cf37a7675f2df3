' Stand-in for the DevExpress WinForms layout control (DevExpress.XtraLayout: LayoutControl,
' LayoutControlGroup, LayoutControlItem, EmptySpaceItem). Items are placed where the designer put
' them inside their group; a collapsed or hidden group gives its height to what lies below it, items
' touching the right or bottom edge of their group take up the group's extra width and height, a label
' sized to its text that outgrows its item takes the room of the empty space before it, and a group
' with a caption can be expanded and collapsed by its button.

Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace Global.DevExpress.XtraLayout

    ''' <summary>
    ''' Only UseParentOptions and AutoSize exist here, while the DevExpress enumeration has further
    ''' modes such as CustomSize; in this stub, AutoSize makes LayoutControlItem.Arrange measure the
    ''' caption with the owner's font instead of using TextSize.
    ''' </summary>
    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
    End Enum

    Public Class OptionsToolTip
        Public Property ToolTip As String = ""
    End Class

    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
    End Class

    Public Class LayoutOptionsView
        Public Property UseDefaultDragAndDropRendering As Boolean = True
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>Something placed in a layout group.</summary>
    <ToolboxItem(False)>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Private pVisibility As LayoutVisibility = LayoutVisibility.Always
        Private pText As String = ""
        Private pOptionsToolTip As New OptionsToolTip
        Friend ParentGroup As LayoutControlGroup

        Public Property Name As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property AllowHotTrack As Boolean = True

        Public Property Text As String
            Get
                Return pText
            End Get
            Set(value As String)
                pText = If(value, "")
                Relayout()
            End Set
        End Property

        Public Property Visibility As LayoutVisibility
            Get
                Return pVisibility
            End Get
            Set(value As LayoutVisibility)
                If pVisibility = value Then Return
                pVisibility = value
                Relayout()
            End Set
        End Property

        Public ReadOnly Property OptionsToolTip As OptionsToolTip
            Get
                Return pOptionsToolTip
            End Get
        End Property

        Public ReadOnly Property Width As Integer
            Get
                Return Size.Width
            End Get
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return pVisibility = LayoutVisibility.Always OrElse pVisibility = LayoutVisibility.OnlyInRuntime
            End Get
        End Property

        ''' <summary>The layout control the item is placed in.</summary>
        Friend Overridable ReadOnly Property Owner As LayoutControl
            Get
                If ParentGroup Is Nothing Then Return Nothing
                Return ParentGroup.Owner
            End Get
        End Property

        Friend Sub Relayout()
            Dim o = Owner
            If o IsNot Nothing Then o.PerformLayout()
        End Sub

        ''' <summary>Places the item (and what it shows) in a rectangle of the layout control; an
        ''' empty rectangle hides it.</summary>
        Friend Overridable Sub Arrange(r As Rectangle, shown As Boolean)
        End Sub

        ''' <summary>Height the item takes while shown (a collapsed group takes its caption only).</summary>
        Friend Overridable ReadOnly Property ShownHeight As Integer
            Get
                Return Size.Height
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Relayout()
        End Sub
    End Class

    ''' <summary>Empty room between items.</summary>
    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    ''' <summary>A control with an optional caption at its left.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private pControl As Control
        Private pLabel As Label
        Private pTextVisible As Boolean = True

        Public Property TextToControlDistance As Integer = 5
        Public Property TextAlignMode As TextAlignModeItem = TextAlignModeItem.UseParentOptions

        Public Property Control As Control
            Get
                Return pControl
            End Get
            Set(value As Control)
                pControl = value
                Relayout()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return pTextVisible
            End Get
            Set(value As Boolean)
                pTextVisible = value
                Relayout()
            End Set
        End Property

        Friend Overrides Sub Arrange(r As Rectangle, shown As Boolean)
            Dim o = Owner
            Dim showText = shown AndAlso pTextVisible AndAlso Text <> "" AndAlso (TextSize.Width > 0 OrElse TextAlignMode = TextAlignModeItem.AutoSize)
            If showText AndAlso o IsNot Nothing Then
                If pLabel Is Nothing Then
                    pLabel = New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = Color.Transparent}
                    o.Controls.Add(pLabel)
                End If
                Dim tw = If(TextSize.Width > 0 AndAlso TextAlignMode <> TextAlignModeItem.AutoSize, TextSize.Width, TextRenderer.MeasureText(Text, o.Font).Width)
                pLabel.Text = Text
                pLabel.Bounds = New Rectangle(r.X, r.Y, tw, Math.Min(r.Height, 24))
                pLabel.Visible = True
                Dim d = tw + TextToControlDistance
                r = New Rectangle(r.X + d, r.Y, Math.Max(0, r.Width - d), r.Height)
            ElseIf pLabel IsNot Nothing Then
                pLabel.Visible = False
            End If
            If pControl IsNot Nothing Then
                pControl.Visible = shown
                ' A label sized to its text, wider than its item, takes the room of the empty space before it.
                Dim grow = If(TypeOf pControl Is Label AndAlso pControl.AutoSize, Math.Min(pControl.PreferredSize.Width + 4 - r.Width, RoomBefore()), 0)
                If grow > 0 Then r = New Rectangle(r.X - grow, r.Y, r.Width + grow, r.Height)
                If shown Then pControl.Bounds = New Rectangle(r.X + 2, r.Y + 2, Math.Max(0, r.Width - 4), Math.Max(0, r.Height - 4))
            End If
        End Sub

        ''' <summary>Width of the empty space item just before this one in its row (0 when there is none).</summary>
        Private Function RoomBefore() As Integer
            If ParentGroup Is Nothing Then Return 0
            Dim e = ParentGroup.Items.OfType(Of EmptySpaceItem).FirstOrDefault(Function(i) i.Location.X + i.Width = Location.X AndAlso i.Location.Y = Location.Y)
            Return If(e Is Nothing, 0, e.Width)
        End Function
    End Class

    Public Class LayoutItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)
        Private pGroup As LayoutControlGroup

        Friend Sub New(group As LayoutControlGroup)
            pGroup = group
        End Sub

        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            item.ParentGroup = pGroup
            MyBase.InsertItem(index, item)
            pGroup.Relayout()
        End Sub
    End Class

    ''' <summary>A group of items, with a caption bar (and expand button) unless TextVisible is off.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Private pItems As LayoutItemCollection
        Private pExpanded As Boolean = True
        Private pTextVisible As Boolean = True
        Private pOptionsItemText As New OptionsItemText
        Friend RootOf As LayoutControl
        Friend CaptionBounds As Rectangle
        Friend ButtonBounds As Rectangle
        Private Const CaptionHeight As Integer = 24

        Public Event Hiding As EventHandler
        Public Event Hidden As EventHandler

        Public Sub New()
            pItems = New LayoutItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As LayoutItemCollection
            Get
                Return pItems
            End Get
        End Property

        Public ReadOnly Property OptionsItemText As OptionsItemText
            Get
                Return pOptionsItemText
            End Get
        End Property

        ''' <summary>
        ''' This stub stores the value but never reads it: Arrange always uses fixed inner margins
        ''' (12 on each side plus the caption height with a caption, 6 without), whereas DevExpress
        ''' lays a group's items out inside this padding.
        ''' </summary>
        Public Property Padding As XtraLayout.Utils.Padding = New XtraLayout.Utils.Padding(5, 5, 5, 5)
        Public Property CaptionImage As Image
        ''' <summary>
        ''' This stub does not read the index and draws only CaptionImage, whereas DevExpress can
        ''' also take the caption image from an image list by this index.
        ''' </summary>
        Public Property CaptionImageIndex As Integer = -1
        ''' <summary>
        ''' This stub does not read the setting: Arrange always puts the button at the right end of
        ''' the caption bar, whereas DevExpress places it as this setting says.
        ''' </summary>
        Public Property ExpandButtonLocation As GroupElementLocation = GroupElementLocation.Default
        Public Property ExpandButtonVisible As Boolean
        Public Property ExpandOnDoubleClick As Boolean

        Public Property TextVisible As Boolean
            Get
                Return pTextVisible
            End Get
            Set(value As Boolean)
                pTextVisible = value
                Relayout()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return pExpanded
            End Get
            Set(value As Boolean)
                If pExpanded = value Then Return
                pExpanded = value
                Relayout()
                Dim o = Owner
                If o IsNot Nothing Then o.RaiseGroupExpandChanged(Me)
            End Set
        End Property

        Friend Overrides ReadOnly Property Owner As LayoutControl
            Get
                If RootOf IsNot Nothing Then Return RootOf
                Return MyBase.Owner
            End Get
        End Property

        Friend ReadOnly Property HasCaption As Boolean
            Get
                Return pTextVisible AndAlso RootOf Is Nothing
            End Get
        End Property

        Friend Overrides ReadOnly Property ShownHeight As Integer
            Get
                If HasCaption AndAlso Not pExpanded Then Return CaptionHeight + 2
                Return Size.Height
            End Get
        End Property

        ''' <summary>Lays the group's items out inside its rectangle.</summary>
        Friend Overrides Sub Arrange(r As Rectangle, shown As Boolean)
            If HasCaption Then
                CaptionBounds = If(shown, New Rectangle(r.X, r.Y, r.Width, CaptionHeight), Rectangle.Empty)
                ButtonBounds = If(shown AndAlso ExpandButtonVisible, New Rectangle(r.Right - CaptionHeight, r.Y + 2, CaptionHeight - 4, CaptionHeight - 4), Rectangle.Empty)
            Else
                CaptionBounds = Rectangle.Empty
                ButtonBounds = Rectangle.Empty
            End If
            Dim showItems = shown AndAlso (pExpanded OrElse Not HasCaption)
            ' The content area: designed size less the caption and borders; actual size likewise.
            Dim inner As System.Windows.Forms.Padding = If(HasCaption, New System.Windows.Forms.Padding(12, CaptionHeight + 12, 12, 12), New System.Windows.Forms.Padding(6))
            Dim designed As New Size(Size.Width - inner.Horizontal, Size.Height - inner.Vertical)
            Dim content As New Rectangle(r.X + inner.Left, r.Y + inner.Top, r.Width - inner.Horizontal, r.Height - inner.Vertical)
            Dim dw = content.Width - designed.Width, dh = content.Height - designed.Height
            For Each it In pItems
                Dim itShown = showItems AndAlso it.IsShown
                ' Room given up by collapsed or hidden items above this one.
                Dim up = 0
                For Each other In pItems
                    If other Is it Then Continue For
                    If other.Location.Y + other.Size.Height <= it.Location.Y AndAlso Overlaps(other, it) Then
                        up += other.Size.Height - If(other.IsShown, other.ShownHeight, 0)
                    End If
                Next
                Dim x = content.X + it.Location.X, y = content.Y + it.Location.Y - up
                Dim w = it.Size.Width, h = If(it.IsShown, it.ShownHeight, 0)
                If it.Location.X + it.Size.Width >= designed.Width Then w += dw
                If it.Location.Y + it.Size.Height >= designed.Height AndAlso (TypeOf it IsNot LayoutControlGroup OrElse DirectCast(it, LayoutControlGroup).Expanded) Then h += dh + up
                it.Arrange(New Rectangle(x, y, Math.Max(0, w), Math.Max(0, h)), itShown)
            Next
        End Sub

        ''' <summary>Whether two items share columns (so one lies above the other).</summary>
        Private Shared Function Overlaps(a As BaseLayoutItem, b As BaseLayoutItem) As Boolean
            Return a.Location.X < b.Location.X + b.Size.Width AndAlso b.Location.X < a.Location.X + a.Size.Width
        End Function

        ''' <summary>Every group inside this one (and itself).</summary>
        Friend Iterator Function AllGroups() As IEnumerable(Of LayoutControlGroup)
            Yield Me
            For Each it In pItems
                Dim g = TryCast(it, LayoutControlGroup)
                If g IsNot Nothing Then
                    For Each sg In g.AllGroups()
                        Yield sg
                    Next
                End If
            Next
        End Function
    End Class

    Public Class LayoutItemList
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)

        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Places its controls as its Root group's items say.</summary>
    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize
        Private pRoot As LayoutControlGroup
        Private pHidden As New LayoutItemList
        Private pOptionsView As New LayoutOptionsView
        Private pOptionsCustomizationForm As New OptionsCustomizationForm
        Private pInit As Integer
        Private pTip As New ToolTip

        Public Event GroupExpandChanged As LayoutGroupEventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return pRoot
            End Get
            Set(value As LayoutControlGroup)
                pRoot = value
                If value IsNot Nothing Then value.RootOf = Me
                PerformLayout()
            End Set
        End Property

        Public ReadOnly Property HiddenItems As LayoutItemList
            Get
                Return pHidden
            End Get
        End Property

        Public ReadOnly Property OptionsView As LayoutOptionsView
            Get
                Return pOptionsView
            End Get
        End Property

        Public ReadOnly Property OptionsCustomizationForm As OptionsCustomizationForm
            Get
                Return pOptionsCustomizationForm
            End Get
        End Property

        Friend Sub RaiseGroupExpandChanged(g As LayoutControlGroup)
            RaiseEvent GroupExpandChanged(Me, New LayoutGroupEventArgs(g))
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If pInit > 0 OrElse pRoot Is Nothing Then Return
            For Each it In pHidden
                it.Arrange(Rectangle.Empty, False)
            Next
            pRoot.Arrange(ClientRectangle, True)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If pRoot Is Nothing Then Return
            For Each g In pRoot.AllGroups()
                If g.CaptionBounds.IsEmpty Then Continue For
                Dim r = g.CaptionBounds
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, r)
                Dim x = r.X + 4
                If g.CaptionImage IsNot Nothing Then
                    e.Graphics.DrawImage(g.CaptionImage, New Rectangle(x, r.Y + (r.Height - 16) \ 2, 16, 16))
                    x += 20
                End If
                Using f As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(e.Graphics, g.Text, f, New Rectangle(x, r.Y, r.Right - x - 24, r.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                End Using
                If Not g.ButtonBounds.IsEmpty Then
                    TextRenderer.DrawText(e.Graphics, If(g.Expanded, "▲", "▼"), Font, g.ButtonBounds, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If
            Next
        End Sub

        Private Function GroupAt(p As Point) As LayoutControlGroup
            If pRoot Is Nothing Then Return Nothing
            Return pRoot.AllGroups().FirstOrDefault(Function(g) g.CaptionBounds.Contains(p))
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim g = GroupAt(e.Location)
            If g IsNot Nothing AndAlso g.ButtonBounds.Contains(e.Location) Then g.Expanded = Not g.Expanded
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim g = GroupAt(e.Location)
            If g IsNot Nothing AndAlso g.ExpandOnDoubleClick AndAlso g.ExpandButtonVisible Then g.Expanded = Not g.Expanded
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim g = GroupAt(e.Location)
            Dim tip = If(g Is Nothing, "", g.OptionsToolTip.ToolTip)
            If pTip.GetToolTip(Me) <> tip Then pTip.SetToolTip(Me, tip)
        End Sub

        ''' <summary>Writes which groups are expanded and which items are shown, as XML.</summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            ' Only each item's name, visibility and expanded state are written, whereas a
            ' DevExpress saved layout also holds positions and sizes; in this stub, restoring
            ' therefore never moves or resizes an item from where the designer placed it.
            Dim root As New XElement("Layout")
            If pRoot IsNot Nothing Then
                For Each g In pRoot.AllGroups()
                    For Each it In g.Items
                        Dim x As New XElement("Item", New XAttribute("Name", it.Name), New XAttribute("Visibility", it.Visibility.ToString()))
                        Dim lg = TryCast(it, LayoutControlGroup)
                        If lg IsNot Nothing Then x.Add(New XAttribute("Expanded", lg.Expanded))
                        root.Add(x)
                    Next
                Next
            End If
            root.Save(stream)
            stream.Flush()
        End Sub

        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            If pRoot Is Nothing Then Return
            Dim doc As XElement
            Try
                doc = XElement.Load(stream)
            Catch ex As Xml.XmlException
                Return
            End Try
            Dim all = pRoot.AllGroups().SelectMany(Function(g) g.Items).ToList()
            For Each x In doc.Elements("Item")
                Dim it = all.FirstOrDefault(Function(i) i.Name = CStr(x.Attribute("Name")))
                If it Is Nothing Then Continue For
                Dim v As LayoutVisibility
                If [Enum].TryParse(CStr(x.Attribute("Visibility")), v) Then it.Visibility = v
                Dim lg = TryCast(it, LayoutControlGroup)
                If lg IsNot Nothing AndAlso x.Attribute("Expanded") IsNot Nothing Then lg.Expanded = CBool(x.Attribute("Expanded"))
            Next
            PerformLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            PerformLayout()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then pTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    Public Class Padding
        ''' <summary>
        ''' This stub ignores all four arguments and keeps no Left, Right, Top or Bottom values,
        ''' unlike the DevExpress Padding, which stores them.
        ''' </summary>
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
        End Sub
    End Class

    Public Class LayoutGroupEventArgs
        Inherits EventArgs
        Private pGroup As LayoutControlGroup

        Public Sub New(group As LayoutControlGroup)
            pGroup = group
        End Sub

        Public ReadOnly Property Group As LayoutControlGroup
            Get
                Return pGroup
            End Get
        End Property
    End Class

    Public Delegate Sub LayoutGroupEventHandler(sender As Object, e As LayoutGroupEventArgs)
End Namespace
