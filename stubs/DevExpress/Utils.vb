' Stand-in for the DevExpress WinForms utility types (DevExpress.Utils, DevExpress.Utils.Menu,
' DevExpress.Utils.Drawing, DevExpress.Data): appearances, format settings, shortcuts, tool tips,
' image collections and menu items, built on System.Windows.Forms and System.Drawing.

Imports System.Runtime.Serialization

Namespace Global.DevExpress.Utils

#Region "Enums"
    ''' <summary>
    ''' Appearance objects raise Changed whenever a colour, font or text alignment is set (not the
    ''' gradient mode), and copy only the values that are set onto a WinForms control or grid cell
    ''' style. FormatInfo turns values into text through composite or bare .NET format strings, and
    ''' falls back to plain conversion on null, DBNull or a FormatException. ToolTipController maps
    ''' each attached source control to the control it reports, asks its GetActiveObjectInfo
    ''' handlers for text on every mouse move, and shows the WinForms tip again only when the
    ''' reported object changes. Menu item trees become ToolStrip items, with a separator before
    ''' each BeginGroup item that is not the first, and image collections pass their images through
    ''' an ISerializable streamer.
    ''' </summary>
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum GroupElementLocation
        [Default]
        AfterText
    End Enum
#End Region

#Region "Appearance"
    ''' <summary>Which of an appearance's settings are in force.</summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private pOwner As AppearanceObject
        Private pHAlignment As HorzAlignment = HorzAlignment.Default

        Friend Sub New(owner As AppearanceObject)
            pOwner = owner
        End Sub

        Public Property HAlignment As HorzAlignment
            Get
                Return pHAlignment
            End Get
            Set(value As HorzAlignment)
                pHAlignment = value
                pOwner.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>Colours, font and text alignment of a part of a control. Owners listen to Changed
    ''' and apply the set values to the WinForms control they draw with.</summary>
    Public Class AppearanceObject
        Private pBackColor As Color = Color.Empty
        Private pBackColor2 As Color = Color.Empty
        Private pForeColor As Color = Color.Empty
        Private pBorderColor As Color = Color.Empty
        Private pFont As Font
        Private pGradientMode As System.Drawing.Drawing2D.LinearGradientMode
        Private pOptions As New AppearanceOptions
        Private pTextOptions As TextOptions

        Public Event Changed As EventHandler

        Public Sub New()
            pTextOptions = New TextOptions(Me)
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property BackColor As Color
            Get
                Return pBackColor
            End Get
            Set(value As Color)
                pBackColor = value
                OnChanged()
            End Set
        End Property

        Public Property BackColor2 As Color
            Get
                Return pBackColor2
            End Get
            Set(value As Color)
                pBackColor2 = value
                OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return pForeColor
            End Get
            Set(value As Color)
                pForeColor = value
                OnChanged()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return pBorderColor
            End Get
            Set(value As Color)
                pBorderColor = value
                OnChanged()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return pFont
            End Get
            Set(value As Font)
                pFont = value
                OnChanged()
            End Set
        End Property

        Public Property GradientMode As System.Drawing.Drawing2D.LinearGradientMode
            Get
                Return pGradientMode
            End Get
            Set(value As System.Drawing.Drawing2D.LinearGradientMode)
                pGradientMode = value
            End Set
        End Property

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return pOptions
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return pTextOptions
            End Get
        End Property

        ''' <summary>Applies the set colours and font to a WinForms control.</summary>
        Friend Sub ApplyTo(ctl As Control)
            If Not pBackColor.IsEmpty Then ctl.BackColor = pBackColor
            If Not pForeColor.IsEmpty Then ctl.ForeColor = pForeColor
            If pFont IsNot Nothing Then ctl.Font = pFont
        End Sub

        ''' <summary>Applies the set colours, font and alignment to a grid cell style.</summary>
        Friend Sub ApplyTo(style As DataGridViewCellStyle)
            If Not pBackColor.IsEmpty Then style.BackColor = pBackColor
            If Not pForeColor.IsEmpty Then style.ForeColor = pForeColor
            If pFont IsNot Nothing Then style.Font = pFont
            Select Case pTextOptions.HAlignment
                Case HorzAlignment.Near : style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case HorzAlignment.Center : style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : style.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        End Sub

        Friend Function ContentAlignment(fallback As System.Drawing.ContentAlignment) As System.Drawing.ContentAlignment
            Select Case pTextOptions.HAlignment
                Case HorzAlignment.Near : Return System.Drawing.ContentAlignment.MiddleLeft
                Case HorzAlignment.Center : Return System.Drawing.ContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return System.Drawing.ContentAlignment.MiddleRight
            End Select
            Return fallback
        End Function
    End Class

    <Serializable>
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
#End Region

#Region "Format"
    ''' <summary>How a value is turned into text: FormatString applied by FormatType.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return Convert.ToString(value)
            Return FormatValue(value, FormatString)
        End Function

        ''' <summary>A format string is either a composite one ("{0:n2}") or a bare one ("n2").</summary>
        Friend Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(format) Then Return Convert.ToString(value)
            Try
                If format.Contains("{") Then Return String.Format(format, value)
                Dim f = TryCast(value, IFormattable)
                If f IsNot Nothing Then Return f.ToString(format, Nothing)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(value)
        End Function
    End Class
#End Region

#Region "Shortcuts, layout options"
    Public Class KeyShortcut
        ''' <summary>
        ''' The key is ignored in this stub and no shortcut is kept, unlike DevExpress, whose
        ''' KeyShortcut stores the key it is given.
        ''' </summary>
        Public Sub New(key As Keys)
        End Sub
    End Class

    ''' <summary>Which parts of a layout are saved and restored.</summary>
    Public Class OptionsLayoutBase
        Private Shared pFullLayout As New OptionsLayoutBase

        Public Shared ReadOnly Property FullLayout As OptionsLayoutBase
            Get
                Return pFullLayout
            End Get
        End Property
    End Class
#End Region

#Region "Tool tips"
    Public Class ToolTipItem
        Public Property Text As String = ""
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ToolTipItem)
    End Class

    ''' <summary>A tool tip made of several text items, shown as their lines.</summary>
    <Serializable>
    Public Class SuperToolTip
        <NonSerialized> Private pItems As New ToolTipItemCollection

        Public ReadOnly Property Items As ToolTipItemCollection
            Get
                If pItems Is Nothing Then pItems = New ToolTipItemCollection
                Return pItems
            End Get
        End Property

        Friend Function GetText() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text).Where(Function(t) Not String.IsNullOrEmpty(t)))
        End Function
    End Class

    Public Class ToolTipControlInfo
        Private pObject As Object
        Private pText As String

        Public Sub New([object] As Object, text As String)
            pObject = [object]
            pText = text
        End Sub

        Public ReadOnly Property [Object] As Object
            Get
                Return pObject
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                Return pText
            End Get
        End Property
    End Class

    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs
        Private pControl As Control
        Private pPosition As Point

        Public Sub New(control As Control, position As Point)
            pControl = control
            pPosition = position
        End Sub

        Public ReadOnly Property SelectedControl As Control
            Get
                Return pControl
            End Get
        End Property

        Public ReadOnly Property ControlMousePosition As Point
            Get
                Return pPosition
            End Get
        End Property

        Public Property Info As ToolTipControlInfo
    End Class

    Public Delegate Sub ToolTipControllerGetActiveObjectInfoEventHandler(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)

    ''' <summary>Asks its handler, as the mouse moves over an attached control, which text to show
    ''' there, and shows it in a WinForms tool tip.</summary>
    Public Class ToolTipController
        Inherits System.ComponentModel.Component
        Private pTip As New ToolTip
        Private pShownObject As Object

        Public Event GetActiveObjectInfo As ToolTipControllerGetActiveObjectInfoEventHandler

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Private pSources As New Dictionary(Of Control, Control)

        ''' <summary>Shows tips for a control whose mouse moves are seen on one of its parts.</summary>
        Friend Sub Attach(reported As Control, source As Control)
            If pSources.ContainsKey(source) Then Return
            pSources(source) = reported
            AddHandler source.MouseMove, AddressOf OnMouseMove
            AddHandler source.MouseLeave, AddressOf OnMouseLeave
        End Sub

        Friend Sub Detach(source As Control)
            If Not pSources.Remove(source) Then Return
            RemoveHandler source.MouseMove, AddressOf OnMouseMove
            RemoveHandler source.MouseLeave, AddressOf OnMouseLeave
        End Sub

        Private Sub OnMouseMove(sender As Object, e As MouseEventArgs)
            Dim src = DirectCast(sender, Control)
            Dim ctl As Control = Nothing
            If Not pSources.TryGetValue(src, ctl) Then Return
            Dim p = If(ctl Is src, e.Location, ctl.PointToClient(src.PointToScreen(e.Location)))
            Dim args As New ToolTipControllerGetActiveObjectInfoEventArgs(ctl, p)
            RaiseEvent GetActiveObjectInfo(Me, args)
            If args.Info Is Nothing OrElse String.IsNullOrEmpty(args.Info.Text) Then
                If pShownObject IsNot Nothing Then pTip.Hide(ctl)
                pShownObject = Nothing
            ElseIf Not Object.Equals(args.Info.Object, pShownObject) Then
                pShownObject = args.Info.Object
                pTip.Show(args.Info.Text, ctl, p.X + 12, p.Y + 18)
            End If
        End Sub

        Private Sub OnMouseLeave(sender As Object, e As EventArgs)
            Dim ctl As Control = Nothing
            If pSources.TryGetValue(DirectCast(sender, Control), ctl) Then pTip.Hide(ctl)
            pShownObject = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then pTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
#End Region

#Region "Images"
    ''' <summary>The serialized form of an image collection's images, as kept in a form's resources:
    ''' the images one after the other under "Count" and "Image0", "Image1", ...</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
        Implements ISerializable
        Private pImages As New List(Of Image)

        Public Sub New(images As IEnumerable(Of Image))
            pImages.AddRange(images)
        End Sub

        Public Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("Count", pImages.Count)
            For i = 0 To pImages.Count - 1
                info.AddValue("Image" & i, New Bitmap(pImages(i)), GetType(Bitmap))
            Next
        End Sub

        Friend ReadOnly Property Images As List(Of Image)
            Get
                Return pImages
            End Get
        End Property
    End Class

    Public Class ImageCollectionImages
        Inherits System.Collections.ObjectModel.Collection(Of Image)
        Private pKeys As New Dictionary(Of Integer, String)

        ''' <summary>The image at a position (Nothing past the end).</summary>
        Default Public Overloads Property Item(index As Integer) As Image
            Get
                If index < 0 OrElse index >= Count Then Return Nothing
                Return MyBase.Item(index)
            End Get
            Set(value As Image)
                MyBase.Item(index) = value
            End Set
        End Property

        Public Sub SetKeyName(index As Integer, name As String)
            pKeys(index) = name
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Image
            Get
                For Each kv In pKeys
                    If String.Equals(kv.Value, name, StringComparison.OrdinalIgnoreCase) AndAlso kv.Key < Count Then Return Me(kv.Key)
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>A list of images shared by bars, grids and editors (picked by index).</summary>
    Public Class ImageCollection
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Private pImages As New ImageCollectionImages

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Images As ImageCollectionImages
            Get
                Return pImages
            End Get
        End Property

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return New ImageCollectionStreamer(pImages)
            End Get
            Set(value As ImageCollectionStreamer)
                pImages.Clear()
                If value IsNot Nothing Then
                    For Each img In value.Images
                        pImages.Add(img)
                    Next
                End If
            End Set
        End Property

        Friend Function GetImage(index As Integer) As Image
            If index < 0 OrElse index >= pImages.Count Then Return Nothing
            Return pImages(index)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
#End Region

End Namespace

Namespace Global.DevExpress.Utils.Menu
    ''' <summary>A context-menu entry; shown through a WinForms ToolStripMenuItem.</summary>
    Public Class DXMenuItem
        Private pCaption As String
        Private pClick As EventHandler

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(caption As String)
            pCaption = caption
        End Sub

        Public Sub New(caption As String, click As EventHandler)
            pCaption = caption
            pClick = click
        End Sub

        Public Property Tag As Object
        Public Property Image As Image
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean

        Friend Overridable Function CreateToolStripItem() As ToolStripItem
            Dim mi As New ToolStripMenuItem(pCaption, Image)
            mi.Enabled = Enabled
            mi.Visible = Visible
            mi.Tag = Me
            AddHandler mi.Click, Sub(s, e) OnClick()
            Return mi
        End Function

        Public Sub OnClick()
            If pClick IsNot Nothing Then pClick(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class DXMenuItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of DXMenuItem)
    End Class

    Public Class DXSubMenuItem
        Inherits DXMenuItem
        Private pItems As New DXMenuItemCollection

        Public Sub New()
        End Sub

        Public ReadOnly Property Items As DXMenuItemCollection
            Get
                Return pItems
            End Get
        End Property

        Friend Overrides Function CreateToolStripItem() As ToolStripItem
            Dim mi = DirectCast(MyBase.CreateToolStripItem(), ToolStripMenuItem)
            For Each it In pItems
                Dim child = it.CreateToolStripItem()
                If it.BeginGroup AndAlso mi.DropDownItems.Count > 0 Then mi.DropDownItems.Add(New ToolStripSeparator)
                mi.DropDownItems.Add(child)
            Next
            Return mi
        End Function
    End Class

    ''' <summary>A context menu made of DXMenuItems.</summary>
    Public Class DXPopupMenu
        Inherits DXSubMenuItem

        Friend Function CreateContextMenu() As ContextMenuStrip
            Dim cms As New ContextMenuStrip
            For Each it In Items
                If it.BeginGroup AndAlso cms.Items.Count > 0 Then cms.Items.Add(New ToolStripSeparator)
                cms.Items.Add(it.CreateToolStripItem())
            Next
            Return cms
        End Function
    End Class
End Namespace

Namespace Global.DevExpress.Utils.Drawing
    Public Enum ProgressAnimationMode
        [Default]
        PingPong
    End Enum

    ''' <summary>The graphics an owner-draw handler paints with.</summary>
    Public Class GraphicsCache
        Private pGraphics As Graphics

        Public Sub New(g As Graphics)
            pGraphics = g
        End Sub

        Public ReadOnly Property Graphics As Graphics
            Get
                Return pGraphics
            End Get
        End Property
    End Class
End Namespace

Namespace Global.DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Object]
    End Enum

    ''' <summary>Data controller settings. The stand-in's grids read their data on the UI thread,
    ''' so the threading check this switches off does not exist here; the flag is kept.</summary>
    Public Class CurrencyDataController
        Public Shared Property DisableThreadingProblemsDetection As Boolean
    End Class
End Namespace
