' Stand-in for the DevExpress WinForms tab control (DevExpress.XtraTab: XtraTabControl, XtraTabPage)
' and the tabbed MDI manager (DevExpress.XtraTabbedMdi.XtraTabbedMdiManager). The tab control is a
' WinForms TabControl whose pages can be hidden (PageVisible) and come back in their place; the MDI
' manager shows a tab per MDI child of its parent form above the MDI area, keeps the children
' maximized while attached and lets them float again when MdiParent is set to Nothing.

Imports System.ComponentModel
Imports DevExpress.Utils

Namespace Global.DevExpress.XtraTab

    ''' <summary>
    ''' Only three show modes exist in this stub; the DevExpress enum has further modes, such as one
    ''' that shows the button in the active page's header only.
    ''' </summary>
    Public Enum ClosePageButtonShowMode
        [Default]
        InAllTabPageHeaders
        InTabControlHeader
    End Enum

    <Flags>
    Public Enum TabButtons
        Prev = 1
        [Next] = 2
        Close = 4
        DropDown = 8
        [Default] = 16
    End Enum

    Public Class PageAppearance
        Private pItems As New Dictionary(Of String, AppearanceObject)
        Friend Event Changed As EventHandler

        Private Function Get_(name As String) As AppearanceObject
            Dim a As AppearanceObject = Nothing
            If Not pItems.TryGetValue(name, a) Then
                a = New AppearanceObject
                AddHandler a.Changed, Sub() RaiseEvent Changed(Me, EventArgs.Empty)
                pItems(name) = a
            End If
            Return a
        End Function

        Public ReadOnly Property Header As AppearanceObject
            Get
                Return Get_("Header")
            End Get
        End Property

        Public ReadOnly Property HeaderActive As AppearanceObject
            Get
                Return Get_("HeaderActive")
            End Get
        End Property

        Public ReadOnly Property HeaderHotTracked As AppearanceObject
            Get
                Return Get_("HeaderHotTracked")
            End Get
        End Property

        Public ReadOnly Property PageClient As AppearanceObject
            Get
                Return Get_("PageClient")
            End Get
        End Property
    End Class

    ''' <summary>A page of an XtraTabControl; PageVisible hides its tab.</summary>
    <ToolboxItem(False)>
    Public Class XtraTabPage
        Inherits TabPage
        Private WithEvents pAppearance As New PageAppearance
        Private pPageVisible As Boolean = True
        Friend Owner As XtraTabControl

        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub

        Public ReadOnly Property Appearance As PageAppearance
            Get
                Return pAppearance
            End Get
        End Property

        Public Property PageVisible As Boolean
            Get
                Return pPageVisible
            End Get
            Set(value As Boolean)
                If pPageVisible = value Then Return
                pPageVisible = value
                If Owner IsNot Nothing Then Owner.ShowPage(Me, value)
            End Set
        End Property

        Private Sub pAppearance_Changed(sender As Object, e As EventArgs) Handles pAppearance.Changed
            Dim pc = pAppearance.PageClient
            If Not pc.BackColor.IsEmpty Then
                UseVisualStyleBackColor = False
                BackColor = pc.BackColor
            End If
        End Sub
    End Class

    ''' <summary>A tab control whose pages can be hidden and shown again in their place.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private pAll As New List(Of XtraTabPage)
        Private pPendingSelected As XtraTabPage
        Private pShowing As Boolean

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then
                    pPendingSelected = value
                    Return
                End If
                SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, XtraTabPage)
            If p Is Nothing OrElse pShowing Then Return
            p.Owner = Me
            If Not pAll.Contains(p) Then pAll.Add(p)
            If Not p.PageVisible Then
                BeginInvokeOrNow(Sub() If Not p.PageVisible AndAlso TabPages.Contains(p) Then TabPages.Remove(p))
            ElseIf p Is pPendingSelected Then
                pPendingSelected = Nothing
                SelectedTab = p
            End If
        End Sub

        Private Sub BeginInvokeOrNow(a As Action)
            If IsHandleCreated Then
                BeginInvoke(a)
            Else
                a()
            End If
        End Sub

        ''' <summary>Removes a page's tab, or puts it back after the visible pages before it.</summary>
        Friend Sub ShowPage(p As XtraTabPage, visible As Boolean)
            pShowing = True
            Try
                If Not pAll.Contains(p) Then pAll.Add(p)
                If Not visible Then
                    If TabPages.Contains(p) Then TabPages.Remove(p)
                ElseIf Not TabPages.Contains(p) Then
                    Dim at = pAll.Take(pAll.IndexOf(p)).Where(Function(x) TabPages.Contains(x)).Count()
                    TabPages.Insert(at, p)
                End If
            Finally
                pShowing = False
            End Try
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If pPendingSelected IsNot Nothing AndAlso TabPages.Contains(pPendingSelected) Then SelectedTab = pPendingSelected
            pPendingSelected = Nothing
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraTabbedMdi

    ''' <summary>Shows the MDI children of MdiParent as tabs above the MDI area.</summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize
        Private pParent As Form
        Private pStrip As ToolStrip
        Private pInit As Integer
        Private pPending As Form

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ClosePageButtonShowMode As XtraTab.ClosePageButtonShowMode = XtraTab.ClosePageButtonShowMode.Default
        ''' <summary>
        ''' HeaderButtons is stored but never read here, so the tab strip has no previous, next or
        ''' drop-down header buttons, whereas DevExpress shows the buttons this flag set chooses.
        ''' </summary>
        Public Property HeaderButtons As XtraTab.TabButtons = XtraTab.TabButtons.Default

        Public Property MdiParent As Form
            Get
                Return pParent
            End Get
            Set(value As Form)
                If pInit > 0 Then
                    pPending = value
                    Return
                End If
                If pParent Is value Then Return
                Detach()
                pParent = value
                If value IsNot Nothing Then Attach()
            End Set
        End Property

        Private Sub Attach()
            pStrip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.Top, .RenderMode = ToolStripRenderMode.System, .CanOverflow = True}
            pParent.Controls.Add(pStrip)
            Dim fill As Control = Nothing
            For Each c As Control In pParent.Controls
                If TypeOf c Is MdiClient OrElse (c IsNot pStrip AndAlso c.Dock = DockStyle.Fill) Then fill = c
            Next
            If fill IsNot Nothing Then
                pParent.Controls.SetChildIndex(fill, 0)
                pParent.Controls.SetChildIndex(pStrip, 1)
            End If
            AddHandler pParent.MdiChildActivate, AddressOf Parent_MdiChildActivate
            For Each c In pParent.MdiChildren
                Track(c)
            Next
            If pParent.ActiveMdiChild IsNot Nothing Then pParent.ActiveMdiChild.WindowState = FormWindowState.Maximized
            RebuildTabs()
        End Sub

        Private Sub Detach()
            If pParent Is Nothing Then Return
            RemoveHandler pParent.MdiChildActivate, AddressOf Parent_MdiChildActivate
            For Each c In pParent.MdiChildren
                RemoveHandler c.FormClosed, AddressOf Child_FormClosed
                RemoveHandler c.TextChanged, AddressOf Child_TextChanged
                RemoveHandler c.GotFocus, AddressOf Child_GotFocus
                If c.WindowState = FormWindowState.Maximized Then c.WindowState = FormWindowState.Normal
            Next
            If pStrip IsNot Nothing Then
                pParent.Controls.Remove(pStrip)
                pStrip.Dispose()
                pStrip = Nothing
            End If
            pParent = Nothing
        End Sub

        Private Sub Track(c As Form)
            RemoveHandler c.FormClosed, AddressOf Child_FormClosed
            RemoveHandler c.TextChanged, AddressOf Child_TextChanged
            RemoveHandler c.GotFocus, AddressOf Child_GotFocus
            AddHandler c.FormClosed, AddressOf Child_FormClosed
            AddHandler c.TextChanged, AddressOf Child_TextChanged
            AddHandler c.GotFocus, AddressOf Child_GotFocus
        End Sub

        ''' <summary>A child given the focus (Focus) becomes the shown page, as in Windows' MDI.</summary>
        Private Sub Child_GotFocus(sender As Object, e As EventArgs)
            Dim c = DirectCast(sender, Form)
            If pParent IsNot Nothing AndAlso pParent.ActiveMdiChild IsNot c Then c.Activate()
        End Sub

        Private Sub Parent_MdiChildActivate(sender As Object, e As EventArgs)
            Dim c = pParent.ActiveMdiChild
            If c IsNot Nothing Then
                Track(c)
                If c.WindowState <> FormWindowState.Maximized Then c.WindowState = FormWindowState.Maximized
            End If
            RebuildTabs()
        End Sub

        Private Sub Child_FormClosed(sender As Object, e As FormClosedEventArgs)
            Dim c = DirectCast(sender, Form)
            RemoveHandler c.FormClosed, AddressOf Child_FormClosed
            RemoveHandler c.TextChanged, AddressOf Child_TextChanged
            RemoveHandler c.GotFocus, AddressOf Child_GotFocus
            If pStrip IsNot Nothing AndAlso pStrip.IsHandleCreated Then pStrip.BeginInvoke(New MethodInvoker(AddressOf RebuildTabs))
        End Sub

        Private Sub Child_TextChanged(sender As Object, e As EventArgs)
            RebuildTabs()
        End Sub

        ''' <summary>One tab per open child (the active one checked), each with a close button.</summary>
        Private Sub RebuildTabs()
            If pStrip Is Nothing OrElse pParent Is Nothing Then Return
            pStrip.SuspendLayout()
            pStrip.Items.Clear()
            Dim showClose = ClosePageButtonShowMode <> XtraTab.ClosePageButtonShowMode.InTabControlHeader
            For Each child In pParent.MdiChildren
                If child.IsDisposed OrElse Not child.Visible Then Continue For
                Dim c = child
                Dim tab As New ToolStripButton(c.Text) With {.Checked = c Is pParent.ActiveMdiChild, .Image = If(c.Icon IsNot Nothing, c.Icon.ToBitmap(), Nothing)}
                AddHandler tab.Click, Sub() c.Activate()
                pStrip.Items.Add(tab)
                If showClose AndAlso (ClosePageButtonShowMode = XtraTab.ClosePageButtonShowMode.InAllTabPageHeaders OrElse c Is pParent.ActiveMdiChild) Then
                    Dim x As New ToolStripButton("×") With {.ToolTipText = "Close", .DisplayStyle = ToolStripItemDisplayStyle.Text}
                    AddHandler x.Click, Sub() c.Close()
                    pStrip.Items.Add(x)
                End If
                pStrip.Items.Add(New ToolStripSeparator)
            Next
            pStrip.Visible = pStrip.Items.Count > 0
            pStrip.ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
            pPending = pParent
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            If pInit = 0 Then MdiParent = pPending
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Detach()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
