' Stand-in for the DevExpress WinForms forms, labels, buttons, panels and lists
' (DevExpress.XtraEditors.XtraForm, LabelControl, SimpleButton, CheckButton, DropDownButton,
' PanelControl, GroupControl, SplitContainerControl, ListBoxControl), built on the matching WinForms
' controls.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace Global.DevExpress.XtraEditors

    ''' <summary>
    ''' Gives WinForms controls the DevExpress editor names and members. Each class inherits the
    ''' nearest WinForms control and maps the DevExpress properties onto it: Appearance changes are
    ''' copied onto the control, ImageLocation becomes ImageAlign and TextImageRelation, and
    ''' SplitterPosition becomes panel bounds in OnLayout. Several OnPaint overrides draw what the
    ''' base control lacks, such as a border, a caption bar, a drop-down arrow and button text. The
    ''' form restacks overlapping child controls once it is shown. CheckButtons with the same parent
    ''' and the same GroupIndex of 0 or more uncheck each other when one becomes checked.
    ''' </summary>
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum SplitFixedPanel
        Panel1
        Panel2
    End Enum

    ''' <summary>A form (skins are not drawn; the form looks as WinForms draws it).</summary>
    Public Class XtraForm
        Inherits Form
        Private pMinimized As Boolean

        ''' <summary>Mono restores a minimized MDI child to bounds it already counts as its own, so its
        ''' window kept the icon's size (Window → Restore All): the window is moved off them first.</summary>
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If pMinimized AndAlso WindowState = FormWindowState.Normal Then MyBase.SetBoundsCore(x, y, width + 1, height, specified)
            MyBase.SetBoundsCore(x, y, width, height, specified)
            pMinimized = IsMdiChild AndAlso WindowState = FormWindowState.Minimized
        End Sub

        ''' <summary>Once shown, overlapping controls are stacked again in their Controls order:
        ''' Mono leaves a control whose window was made early under the ones added after it (Sync
        ''' Mobile Apps' title hid its module list).</summary>
        Protected Overrides Sub OnShown(e As EventArgs)
            Restack(Me)
            MyBase.OnShown(e)
        End Sub

        Private Shared Sub Restack(parent As Control)
            Dim kids = parent.Controls.Cast(Of Control)().ToArray()
            Dim overlap = kids.Any(Function(a) a.Visible AndAlso kids.Any(Function(b) b IsNot a AndAlso b.Visible AndAlso a.Bounds.IntersectsWith(b.Bounds)))
            If overlap AndAlso Not TypeOf parent Is TabControl AndAlso Not TypeOf parent Is MdiClient Then
                For i = kids.Length - 1 To 0 Step -1
                    kids(i).BringToFront()
                Next
            End If
            For Each k In kids
                Restack(k)
            Next
        End Sub
    End Class

    ''' <summary>A label whose colours and font come from Appearance.</summary>
    Public Class LabelControl
        Inherits Label
        Private WithEvents pAppearance As New AppearanceObject
        Private pAutoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public Sub New()
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return pAppearance
            End Get
        End Property

        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return pAutoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                pAutoSizeMode = value
                ' Vertical turns AutoSize off here, so the label keeps its set size. In
                ' DevExpress, Vertical keeps the width fixed and grows the height to fit the
                ' wrapped text.
                AutoSize = value <> LabelAutoSizeMode.None AndAlso value <> LabelAutoSizeMode.Vertical
            End Set
        End Property

        ''' <summary>
        ''' Stored only and never read here, whereas in DevExpress a StyleController supplies the
        ''' label's appearance.
        ''' </summary>
        Public Property StyleController As Object

        Private Sub pAppearance_Changed(sender As Object, e As EventArgs) Handles pAppearance.Changed
            pAppearance.ApplyTo(Me)
            TextAlign = pAppearance.ContentAlignment(TextAlign)
        End Sub
    End Class

    ''' <summary>A push button with an image placed by ImageLocation and colours from Appearance.</summary>
    Public Class SimpleButton
        Inherits Button
        Private WithEvents pAppearance As New AppearanceObject
        Private pImageLocation As ImageLocation = ImageLocation.Default
        Private pToolTip As New ToolTip
        Private pToolTipText As String = ""
        Private pSuperTip As SuperToolTip

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return pAppearance
            End Get
        End Property

        Public Property ImageLocation As ImageLocation
            Get
                Return pImageLocation
            End Get
            Set(value As ImageLocation)
                pImageLocation = value
                Select Case value
                    Case ImageLocation.MiddleLeft
                        ImageAlign = ContentAlignment.MiddleLeft
                        TextImageRelation = TextImageRelation.ImageBeforeText
                    Case ImageLocation.MiddleRight
                        ImageAlign = ContentAlignment.MiddleRight
                        TextImageRelation = TextImageRelation.TextBeforeImage
                    Case ImageLocation.TopCenter
                        ImageAlign = ContentAlignment.TopCenter
                        TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageLocation.BottomCenter
                        ImageAlign = ContentAlignment.BottomCenter
                        TextImageRelation = TextImageRelation.TextAboveImage
                    Case Else
                        ImageAlign = ContentAlignment.MiddleCenter
                        TextImageRelation = TextImageRelation.Overlay
                End Select
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return pToolTipText
            End Get
            Set(value As String)
                pToolTipText = If(value, "")
                pToolTip.SetToolTip(Me, pToolTipText)
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return pSuperTip
            End Get
            Set(value As SuperToolTip)
                pSuperTip = value
                If value IsNot Nothing AndAlso pToolTipText = "" Then pToolTip.SetToolTip(Me, value.GetText())
            End Set
        End Property

        ''' <summary>
        ''' Neither property is read here. In DevExpress, the StyleController's appearance is
        ''' applied to the button.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object

        Private Sub pAppearance_Changed(sender As Object, e As EventArgs) Handles pAppearance.Changed
            pAppearance.ApplyTo(Me)
            If Not pAppearance.BackColor.IsEmpty Then UseVisualStyleBackColor = False
        End Sub

        ''' <summary>Mono draws no text on a button lower than its font and 8 pixels, where a
        ''' DevExpress button still shows it: the text is drawn here then.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text = "" OrElse ClientSize.Height - 8 >= Font.Height Then Return
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then pToolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A button that stays down while Checked; buttons of one GroupIndex exclude each other.</summary>
    Public Class CheckButton
        Inherits SimpleButton
        Private pChecked As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property GroupIndex As Integer = -1

        Public Property Checked As Boolean
            Get
                Return pChecked
            End Get
            Set(value As Boolean)
                If pChecked = value Then Return
                pChecked = value
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
                If value Then
                    FlatAppearance.BorderSize = 2
                    If GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                        For Each c In Parent.Controls.OfType(Of CheckButton)()
                            If c IsNot Me AndAlso c.GroupIndex = GroupIndex Then c.Checked = False
                        Next
                    End If
                End If
                Invalidate()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Click is raised before the button toggles: its handlers read the state the
        ''' click changes (Sync Mobile Apps' Fix All sets the others to the opposite of it).</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim vToggle As Boolean = GroupIndex < 0 OrElse Not pChecked
            MyBase.OnClick(e)
            If vToggle Then Checked = Not pChecked
        End Sub
    End Class

    ''' <summary>A button whose arrow part opens its DropDownControl (a PopupMenu).</summary>
    Public Class DropDownButton
        Inherits SimpleButton
        Private pDropDownControl As Object

        Public Property DropDownControl As Object
            Get
                Return pDropDownControl
            End Get
            Set(value As Object)
                pDropDownControl = value
                Invalidate()
            End Set
        End Property

        Public Property ActAsDropDown As Boolean

        Private ReadOnly Property ArrowRectangle As Rectangle
            Get
                Return New Rectangle(Width - 16, 0, 16, Height)
            End Get
        End Property

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If pDropDownControl Is Nothing Then Return
            Dim r = ArrowRectangle
            pevent.Graphics.DrawLine(SystemPens.ControlDark, r.Left, 4, r.Left, Height - 4)
            TextRenderer.DrawText(pevent.Graphics, "▼", New Font(Font.FontFamily, 6), r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Protected Overrides Sub OnMouseUp(mevent As MouseEventArgs)
            If pDropDownControl IsNot Nothing AndAlso (ActAsDropDown OrElse ArrowRectangle.Contains(mevent.Location)) AndAlso mevent.Button = MouseButtons.Left Then
                ShowDropDown()
                Return
            End If
            MyBase.OnMouseUp(mevent)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If pDropDownControl IsNot Nothing AndAlso (ActAsDropDown OrElse ArrowRectangle.Contains(PointToClient(Control.MousePosition))) Then Return
            MyBase.OnClick(e)
        End Sub

        Public Sub ShowDropDown()
            Dim pm = TryCast(pDropDownControl, XtraBars.PopupMenu)
            If pm IsNot Nothing Then
                pm.ShowPopup(PointToScreen(New Point(0, Height)))
                Return
            End If
            Dim cms = TryCast(pDropDownControl, ContextMenuStrip)
            If cms IsNot Nothing Then cms.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A panel with a DevExpress-style border.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private pBorderStyle As BorderStyles = BorderStyles.Default

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return pBorderStyle
            End Get
            Set(value As BorderStyles)
                pBorderStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Every style other than NoBorder draws the same one-pixel solid ControlDark line
            ' here, whereas DevExpress draws its border styles, such as Simple, Flat and Style3D,
            ' each in its own way.
            If pBorderStyle <> BorderStyles.NoBorder Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel with a caption bar showing Text.</summary>
    Public Class GroupControl
        Inherits PanelControl

        Public Sub New()
            Padding = New Padding(2, 22, 2, 2)
        End Sub

        Public Property ShowCaption As Boolean = True

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ShowCaption Then Return
            Dim r As New Rectangle(1, 1, Width - 2, 19)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, r)
            Using f As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(6, 1, Width - 10, 19), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End Using
        End Sub
    End Class

    ''' <summary>One side of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits PanelControl

        Public Sub New()
            BorderStyle = BorderStyles.NoBorder
        End Sub
    End Class

    ''' <summary>Two panels with a movable splitter between them; Horizontal puts them side by side.</summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize
        Private pPanel1 As New SplitGroupPanel With {.Name = "Panel1"}
        Private pPanel2 As New SplitGroupPanel With {.Name = "Panel2"}
        Private pHorizontal As Boolean = True
        Private pSplitterPosition As Integer = 100
        Private pFixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1
        Private pDragging As Boolean
        Private Const SplitterWidth As Integer = 5

        Public Sub New()
            Controls.Add(pPanel1)
            Controls.Add(pPanel2)
            Size = New Size(200, 100)
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return pPanel1
            End Get
        End Property

        Public ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return pPanel2
            End Get
        End Property

        Public Property Horizontal As Boolean
            Get
                Return pHorizontal
            End Get
            Set(value As Boolean)
                pHorizontal = value
                PerformLayout()
            End Set
        End Property

        ''' <summary>Size of the fixed panel.</summary>
        Public Property SplitterPosition As Integer
            Get
                Return pSplitterPosition
            End Get
            Set(value As Integer)
                pSplitterPosition = Math.Max(0, value)
                PerformLayout()
            End Set
        End Property

        Public Property FixedPanel As SplitFixedPanel
            Get
                Return pFixedPanel
            End Get
            Set(value As SplitFixedPanel)
                pFixedPanel = value
                PerformLayout()
            End Set
        End Property

        Private ReadOnly Property Extent As Integer
            Get
                Return If(pHorizontal, ClientSize.Width, ClientSize.Height)
            End Get
        End Property

        ''' <summary>Offset of the splitter from the top/left edge.</summary>
        Private ReadOnly Property SplitterOffset As Integer
            Get
                If pFixedPanel = SplitFixedPanel.Panel2 Then Return Math.Max(0, Extent - pSplitterPosition - SplitterWidth)
                Return Math.Min(pSplitterPosition, Math.Max(0, Extent - SplitterWidth))
            End Get
        End Property

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim r = ClientRectangle
            Dim s = SplitterOffset
            If pHorizontal Then
                pPanel1.Bounds = New Rectangle(0, 0, s, r.Height)
                pPanel2.Bounds = New Rectangle(s + SplitterWidth, 0, Math.Max(0, r.Width - s - SplitterWidth), r.Height)
            Else
                pPanel1.Bounds = New Rectangle(0, 0, r.Width, s)
                pPanel2.Bounds = New Rectangle(0, s + SplitterWidth, r.Width, Math.Max(0, r.Height - s - SplitterWidth))
            End If
        End Sub

        Private Function OnSplitter(p As Point) As Boolean
            Dim s = SplitterOffset
            Dim v = If(pHorizontal, p.X, p.Y)
            Return v >= s AndAlso v < s + SplitterWidth
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            pDragging = e.Button = MouseButtons.Left AndAlso OnSplitter(e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If pDragging Then
                Dim v = Math.Max(0, Math.Min(Extent - SplitterWidth, If(pHorizontal, e.X, e.Y)))
                SplitterPosition = If(pFixedPanel = SplitFixedPanel.Panel2, Extent - v - SplitterWidth, v)
            Else
                Cursor = If(OnSplitter(e.Location), If(pHorizontal, Cursors.VSplit, Cursors.HSplit), Cursors.Default)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            pDragging = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A list of items over a WinForms ListBox; its mouse and drag events are the control's.</summary>
    Public Class ListBoxControl
        Inherits Control
        Implements ISupportInitialize
        Protected WithEvents pList As ListBox
        Private WithEvents pItems As New ListBoxItemCollection

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            pList = CreateList()
            pList.Dock = DockStyle.Fill
            pList.IntegralHeight = False
            Controls.Add(pList)
            AddHandler pList.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler pList.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler pList.MouseMove, Sub(s, e) OnMouseMove(e)
            AddHandler pList.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
            AddHandler pList.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler pList.Click, Sub(s, e) OnClick(e)
            AddHandler pList.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler pList.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler pList.DragDrop, Sub(s, e) OnDragDrop(e)
            AddHandler pList.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler pList.GotFocus, Sub(s, e) OnGotFocus(e)
            Size = New Size(120, 95)
        End Sub

        Protected Overridable Function CreateList() As ListBox
            Return New ListBox
        End Function

        Public ReadOnly Property Items As ListBoxItemCollection
            Get
                Return pItems
            End Get
        End Property

        ''' <summary>Shows the items again, keeping the selected item when it is still there.</summary>
        Private Sub pItems_CollectionChanged(sender As Object, e As EventArgs) Handles pItems.CollectionChanged
            Dim sel = pList.SelectedItem
            pList.BeginUpdate()
            pList.Items.Clear()
            pList.Items.AddRange(pItems.ToArray())
            pList.EndUpdate()
            If sel IsNot Nothing AndAlso pItems.Contains(sel) Then pList.SelectedItem = sel
        End Sub

        Public ReadOnly Property ItemCount As Integer
            Get
                Return pList.Items.Count
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return pList.SelectedIndex
            End Get
            Set(value As Integer)
                pList.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return pList.SelectedItem
            End Get
            Set(value As Object)
                pList.SelectedItem = value
            End Set
        End Property

        ''' <summary>
        ''' Stored only and never read here, so setting it changes nothing. In DevExpress, turning
        ''' it on makes typing in the list select the first item whose text starts with the typed
        ''' characters.
        ''' </summary>
        Public Property IncrementalSearch As Boolean

        Public Overrides Property AllowDrop As Boolean
            Get
                Return pList.AllowDrop
            End Get
            Set(value As Boolean)
                pList.AllowDrop = value
                MyBase.AllowDrop = value
            End Set
        End Property

        ''' <summary>Index of the item at a point of this control, or -1.</summary>
        Public Function IndexFromPoint(p As Point) As Integer
            Dim i = pList.IndexFromPoint(p)
            If i = ListBox.NoMatches Then Return -1
            Return i
        End Function

        Private Sub pList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles pList.SelectedIndexChanged
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not pList.Focused Then pList.Focus()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
