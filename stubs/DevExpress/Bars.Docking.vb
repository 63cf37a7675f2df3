' Stand-in for the DevExpress WinForms dock panels (DevExpress.XtraBars.Docking: DockManager,
' DockPanel, ControlContainer, AutoHideContainer). A dock panel is a captioned panel docked to a
' side of the form; hidden panels are not shown until Show(); auto-hidden ones sit as a tab in their
' AutoHideContainer and slide out (over the form) when the tab is clicked or ShowSliding() is called.

Imports System.ComponentModel

Namespace Global.DevExpress.XtraBars.Docking

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Class DockPanelOptions
        Private pOwner As DockPanel
        Private pShowCloseButton As Boolean = True

        Friend Sub New(owner As DockPanel)
            pOwner = owner
        End Sub

        Public Property ShowCloseButton As Boolean
            Get
                Return pShowCloseButton
            End Get
            Set(value As Boolean)
                pShowCloseButton = value
                pOwner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The client area of a dock panel.</summary>
    <ToolboxItem(False)>
    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>A captioned panel docked at a side of its form.</summary>
    <ToolboxItem(False)>
    Public Class DockPanel
        Inherits Panel
        Private pVisibility As DockVisibility = DockVisibility.Visible
        Private pDock As DockingStyle = DockingStyle.Left
        Private pOriginalSize As Size = New Size(200, 200)
        Private pOptions As DockPanelOptions
        Private pAutoHideHome As AutoHideContainer
        Private pSliding As Boolean
        Private Const CaptionHeight As Integer = 20

        Public Sub New()
            pOptions = New DockPanelOptions(Me)
            Padding = New Padding(1, CaptionHeight + 1, 1, 1)
            SetStyle(ControlStyles.ResizeRedraw, True)
            MyBase.Dock = DockStyle.Left
        End Sub

        Public Property ID As Guid
        Public Property FloatSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property Manager As DockManager

        Public ReadOnly Property Options As DockPanelOptions
            Get
                Return pOptions
            End Get
        End Property

        Public Property OriginalSize As Size
            Get
                Return pOriginalSize
            End Get
            Set(value As Size)
                pOriginalSize = value
                ApplySize()
            End Set
        End Property

        Public Shadows Property Dock As DockingStyle
            Get
                Return pDock
            End Get
            Set(value As DockingStyle)
                pDock = value
                ApplySize()
            End Set
        End Property

        ''' <summary>Gives the panel its docked size and side.</summary>
        Private Sub ApplySize()
            If pSliding OrElse pVisibility = DockVisibility.AutoHide Then Return
            Select Case pDock
                Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                ' A floating panel here only loses its docking and stays inside its current
                ' parent. In DevExpress, a floating panel is shown in its own floating window.
                Case DockingStyle.Float : MyBase.Dock = DockStyle.None
                Case Else : MyBase.Dock = DockStyle.Left
            End Select
            If pOriginalSize.Width > 0 AndAlso (pDock = DockingStyle.Left OrElse pDock = DockingStyle.Right) Then Width = pOriginalSize.Width
            If pOriginalSize.Height > 0 AndAlso (pDock = DockingStyle.Top OrElse pDock = DockingStyle.Bottom) Then Height = pOriginalSize.Height
        End Sub

        Public Property Visibility As DockVisibility
            Get
                Return pVisibility
            End Get
            Set(value As DockVisibility)
                If pVisibility = value Then Return
                Dim old = pVisibility
                pVisibility = value
                If old = DockVisibility.AutoHide AndAlso pAutoHideHome IsNot Nothing Then pAutoHideHome.Release(Me)
                Select Case value
                    Case DockVisibility.Visible
                        EnsureOnForm()
                        Visible = True
                        ApplySize()
                    Case DockVisibility.Hidden
                        HideSliding()
                        Visible = False
                    Case DockVisibility.AutoHide
                        If pAutoHideHome IsNot Nothing Then pAutoHideHome.Adopt(Me)
                End Select
            End Set
        End Property

        ''' <summary>Puts a panel kept only by its manager onto the manager's form, docked inside
        ''' the bars and outside the form's filling control (MDI client area).</summary>
        Private Sub EnsureOnForm()
            Dim host = Parent
            If host Is Nothing AndAlso Manager IsNot Nothing Then host = Manager.Form
            If host Is Nothing Then Return
            If Parent Is Nothing Then host.Controls.Add(Me)
            Dim fill As Control = Nothing
            For Each c As Control In host.Controls
                If c IsNot Me AndAlso c.Dock = DockStyle.Fill Then fill = c
            Next
            If fill IsNot Nothing Then
                host.Controls.SetChildIndex(fill, 0)
                host.Controls.SetChildIndex(Me, 1)
            End If
        End Sub

        ''' <summary>The auto-hide container the panel belongs to while auto-hidden.</summary>
        Friend Property AutoHideHome As AutoHideContainer
            Get
                Return pAutoHideHome
            End Get
            Set(value As AutoHideContainer)
                pAutoHideHome = value
            End Set
        End Property

        Public Overloads Sub Show()
            If pVisibility = DockVisibility.AutoHide Then
                ShowSliding()
            Else
                Visibility = DockVisibility.Visible
            End If
        End Sub

        Public Sub Close()
            Visibility = DockVisibility.Hidden
        End Sub

        ''' <summary>Slides an auto-hidden panel out over the form beside its container.</summary>
        Public Sub ShowSliding()
            If pVisibility <> DockVisibility.AutoHide OrElse pAutoHideHome Is Nothing Then
                Show()
                Return
            End If
            Dim frm = pAutoHideHome.Parent
            If frm Is Nothing Then Return
            pSliding = True
            If Parent IsNot frm Then
                If Parent IsNot Nothing Then Parent.Controls.Remove(Me)
                frm.Controls.Add(Me)
            End If
            MyBase.Dock = DockStyle.None
            Dim w = If(pOriginalSize.Width > 0, pOriginalSize.Width, 200)
            Dim hb = pAutoHideHome.Bounds
            Select Case pAutoHideHome.Dock
                Case DockStyle.Left : Bounds = New Rectangle(hb.Right, hb.Top, w, hb.Height)
                Case DockStyle.Top : Bounds = New Rectangle(hb.Left, hb.Bottom, hb.Width, If(pOriginalSize.Height > 0, pOriginalSize.Height, 200))
                Case DockStyle.Bottom
                    Dim h = If(pOriginalSize.Height > 0, pOriginalSize.Height, 200)
                    Bounds = New Rectangle(hb.Left, hb.Top - h, hb.Width, h)
                Case Else : Bounds = New Rectangle(hb.Left - w, hb.Top, w, hb.Height)
            End Select
            Visible = True
            BringToFront()
            ' The slid-out panel takes the focus, so a click elsewhere in the form hides it again.
            If Not ContainsFocus Then SelectNextControl(Nothing, True, False, True, False)
        End Sub

        Public Sub HideSliding()
            If Not pSliding Then Return
            pSliding = False
            Visible = False
        End Sub

        Friend ReadOnly Property IsSliding As Boolean
            Get
                Return pSliding AndAlso Visible
            End Get
        End Property

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If pSliding Then HideSliding()
        End Sub

        Private ReadOnly Property CloseRectangle As Rectangle
            Get
                Return New Rectangle(Width - CaptionHeight, 1, CaptionHeight - 2, CaptionHeight - 2)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim cap As New Rectangle(0, 0, Width, CaptionHeight)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, cap)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(4, 0, Width - CaptionHeight - 4, CaptionHeight), SystemColors.ActiveCaptionText, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            If pOptions.ShowCloseButton Then TextRenderer.DrawText(e.Graphics, "×", Font, CloseRectangle, SystemColors.ActiveCaptionText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If pOptions.ShowCloseButton AndAlso CloseRectangle.Contains(e.Location) Then
                If pSliding Then HideSliding() Else Close()
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
            If pAutoHideHome IsNot Nothing Then pAutoHideHome.Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim ap = TryCast(Parent, AutoHideContainer)
            If ap IsNot Nothing Then pAutoHideHome = ap
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim ap = TryCast(Parent, AutoHideContainer)
            If ap IsNot Nothing Then
                pAutoHideHome = ap
                If pVisibility = DockVisibility.AutoHide Then ap.Adopt(Me)
            End If
        End Sub
    End Class

    ''' <summary>The strip at a form's edge holding the tabs of auto-hidden panels.</summary>
    <ToolboxItem(False)>
    Public Class AutoHideContainer
        Inherits Control
        Private pPanels As New List(Of DockPanel)

        Public Sub New()
            Dock = DockStyle.Right
            Width = 22
            SetStyle(ControlStyles.ResizeRedraw, True)
            ' A tab click takes no focus: the slid-out panel keeps it and the click slides it back.
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        ''' <summary>Takes a panel in as a tab; the panel itself is hidden until slid out.</summary>
        Friend Sub Adopt(p As DockPanel)
            If Not pPanels.Contains(p) Then pPanels.Add(p)
            p.AutoHideHome = Me
            If p.Parent Is Me Then p.Visible = False
            Invalidate()
        End Sub

        Friend Sub Release(p As DockPanel)
            pPanels.Remove(p)
            p.HideSliding()
            If Parent IsNot Nothing AndAlso p.Parent IsNot Parent Then
                If p.Parent IsNot Nothing Then p.Parent.Controls.Remove(p)
                Parent.Controls.Add(p)
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, DockPanel)
            If p IsNot Nothing AndAlso p.Visibility = DockVisibility.AutoHide Then Adopt(p)
        End Sub

        Private Function TabRectangle(i As Integer) As Rectangle
            Return New Rectangle(1, 4 + i * 104, Width - 2, 100)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For i = 0 To pPanels.Count - 1
                Dim r = TabRectangle(i)
                e.Graphics.FillRectangle(SystemBrushes.Control, r)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                Dim st = e.Graphics.Save()
                e.Graphics.TranslateTransform(r.Right - 3, r.Top + 4)
                e.Graphics.RotateTransform(90)
                e.Graphics.DrawString(pPanels(i).Text, Font, SystemBrushes.ControlText, 0, 0)
                e.Graphics.Restore(st)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For i = 0 To pPanels.Count - 1
                If TabRectangle(i).Contains(e.Location) Then
                    If pPanels(i).IsSliding Then pPanels(i).HideSliding() Else pPanels(i).ShowSliding()
                End If
            Next
        End Sub
    End Class

    Public Class DockPanelCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockPanel)

        Public Sub AddRange(panels As DockPanel())
            For Each p In panels
                Add(p)
            Next
        End Sub
    End Class

    Public Class AutoHideContainerCollection
        Inherits System.Collections.ObjectModel.Collection(Of AutoHideContainer)

        Public Sub AddRange(items As AutoHideContainer())
            For Each c In items
                Add(c)
            Next
        End Sub
    End Class

    Public Class TopZIndexControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of String)

        Public Sub AddRange(names As String())
            For Each n In names
                Add(n)
            Next
        End Sub
    End Class

    ''' <summary>Keeps a form's dock panels; panels listed as hidden start hidden.</summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Private pHidden As New DockPanelCollection
        Private pRoot As New DockPanelCollection
        Private pAutoHide As New AutoHideContainerCollection
        Private pTopZ As New TopZIndexControlCollection

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form As Control
        ''' <summary>
        ''' Stored but never read in this stub. In DevExpress, it sets the menu manager that
        ''' controls the look of the dock manager's popup menus.
        ''' </summary>
        Public Property MenuManager As Object

        Public ReadOnly Property HiddenPanels As DockPanelCollection
            Get
                Return pHidden
            End Get
        End Property

        Public ReadOnly Property RootPanels As DockPanelCollection
            Get
                Return pRoot
            End Get
        End Property

        Public ReadOnly Property AutoHideContainers As AutoHideContainerCollection
            Get
                Return pAutoHide
            End Get
        End Property

        ''' <summary>
        ''' The names are only collected here. In DevExpress, controls of the listed types are kept
        ''' from being overlapped by dock panels.
        ''' </summary>
        Public ReadOnly Property TopZIndexControls As TopZIndexControlCollection
            Get
                Return pTopZ
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each p In pHidden
                p.Manager = Me
                If p.Visibility <> DockVisibility.Visible Then p.Visible = False
            Next
            For Each p In pRoot
                p.Manager = Me
            Next
        End Sub
    End Class

End Namespace
