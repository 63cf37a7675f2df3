' Stand-in for the DevExpress WinForms check, radio, picture, track-bar and progress editors
' (DevExpress.XtraEditors.CheckEdit, RadioGroup, PictureEdit, ZoomTrackBarControl,
' MarqueeProgressBarControl), each over the matching WinForms control.

Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    ''' <summary>A check box; EditValue is ValueChecked / ValueUnchecked (True / False by default).</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Private WithEvents pCheck As CheckBox

        Public Sub New()
            Me.New(New RepositoryItemCheckEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.Transparent
            pCheck = New CheckBox With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent, .AutoCheck = False}
            HostInner(pCheck)
            SetEditValueSilently(Properties.ValueUnchecked)
            ApplySettings()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Custom Event CheckedChanged As EventHandler
            AddHandler(value As EventHandler)
                AddHandler Properties.CheckedChanged, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Properties.CheckedChanged, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
                Properties.RaiseCheckedChanged(sender, e)
            End RaiseEvent
        End Event

        Protected Overrides ReadOnly Property FocusTarget As Control
            Get
                Return pCheck
            End Get
        End Property

        Public Property CheckState As CheckState
            Get
                Return Properties.GetCheckState(EditValue)
            End Get
            Set(value As CheckState)
                EditValue = Properties.GetValue(value, EditValue)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        Private Sub ApplySettings()
            pCheck.Text = Properties.Caption
            pCheck.ThreeState = Properties.AllowGrayed
            Dim ap = Properties.Appearance
            If Not ap.ForeColor.IsEmpty Then pCheck.ForeColor = ap.ForeColor
            If ap.Font IsNot Nothing Then pCheck.Font = ap.Font
            Select Case Properties.GlyphAlignment
                Case Utils.HorzAlignment.Center : pCheck.CheckAlign = ContentAlignment.MiddleCenter
                Case Utils.HorzAlignment.Far : pCheck.CheckAlign = ContentAlignment.MiddleRight
                Case Else : pCheck.CheckAlign = ContentAlignment.MiddleLeft
            End Select
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            ApplySettings()
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            pCheck.CheckState = CheckState
            MyBase.UpdateDisplay()
        End Sub

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Moves to the next check state, as a click or the space bar does.</summary>
        Public Sub Toggle()
            If Properties.ReadOnly Then Return
            Dim st = CheckState
            Dim nextState As CheckState
            If st = CheckState.Checked Then
                nextState = If(Properties.AllowGrayed, CheckState.Indeterminate, CheckState.Unchecked)
            ElseIf st = CheckState.Indeterminate Then
                nextState = CheckState.Unchecked
            Else
                nextState = CheckState.Checked
            End If
            SetEditValue(Properties.GetValue(nextState, EditValue), True)
        End Sub

        Private Sub pCheck_Click(sender As Object, e As EventArgs) Handles pCheck.Click
            Toggle()
        End Sub
    End Class

    ''' <summary>A set of radio buttons, one per Properties.Items entry; EditValue is the
    ''' checked entry's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Private pButtons As New List(Of RadioButton)
        Private pLastIndex As Integer = -1

        Public Sub New()
            Me.New(New RepositoryItemRadioGroup, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.Transparent
            BuildButtons()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Custom Event SelectedIndexChanged As EventHandler
            AddHandler(value As EventHandler)
                AddHandler Properties.SelectedIndexChanged, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Properties.SelectedIndexChanged, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
                Properties.RaiseSelectedIndexChanged(sender, e)
            End RaiseEvent
        End Event

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.GetItemIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Protected Overrides ReadOnly Property FocusTarget As Control
            Get
                Dim i = SelectedIndex
                If i >= 0 AndAlso i < pButtons.Count Then Return pButtons(i)
                If pButtons.Count > 0 Then Return pButtons(0)
                Return Nothing
            End Get
        End Property

        Private Sub BuildButtons()
            For Each b In pButtons
                Controls.Remove(b)
                b.Dispose()
            Next
            pButtons.Clear()
            For i = 0 To Properties.Items.Count - 1
                Dim rb As New RadioButton With {.Text = Properties.Items(i).Description, .Tag = i, .AutoCheck = False, .BackColor = Color.Transparent, .Enabled = Properties.Items(i).Enabled}
                AddHandler rb.Click, AddressOf Radio_Click
                pButtons.Add(rb)
                HostInner(rb)
            Next
            UpdateDisplay()
            PerformLayout()
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            ' The buttons are rebuilt only when the item count changes. If an item's Description
            ' or Enabled changes while the count stays the same, the old buttons keep their old
            ' text and state in this stub, unlike DevExpress, which shows changed items.
            If pButtons IsNot Nothing AndAlso pButtons.Count <> Properties.Items.Count Then BuildButtons()
            MyBase.OnPropertiesChanged()
        End Sub

        Private Sub Radio_Click(sender As Object, e As EventArgs)
            If Properties.ReadOnly Then Return
            Dim i = CInt(DirectCast(sender, RadioButton).Tag)
            SetEditValue(Properties.Items(i).Value, True)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If pButtons Is Nothing Then Return
            Dim sel = SelectedIndex
            For i = 0 To pButtons.Count - 1
                pButtons(i).Checked = (i = sel)
            Next
            MyBase.UpdateDisplay()
        End Sub

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            Dim i = SelectedIndex
            If i <> pLastIndex Then
                pLastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>Lays the buttons out in Properties.Columns columns (all in one row when 0).</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If pButtons Is Nothing OrElse pButtons.Count = 0 Then Return
            Dim r = ContentRectangle
            Dim cols = If(Properties.Columns > 0, Properties.Columns, pButtons.Count)
            Dim rows = CInt(Math.Ceiling(pButtons.Count / cols))
            Dim w = Math.Max(1, r.Width \ cols), h = Math.Max(1, r.Height \ rows)
            For i = 0 To pButtons.Count - 1
                pButtons(i).SetBounds(r.X + (i Mod cols) * w + 2, r.Y + (i \ cols) * h, w - 2, h)
            Next
        End Sub
    End Class

    ''' <summary>A picture: EditValue is an Image or the bytes of one.</summary>
    Public Class PictureEdit
        Inherits BaseEdit
        Private WithEvents pPicture As PictureBox
        Private pImage As Image

        Public Sub New()
            Me.New(New RepositoryItemPictureEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            pPicture = New PictureBox With {.BackColor = Color.Transparent}
            HostInner(pPicture)
            ApplySizeMode()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return pImage
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        ''' <summary>Loads the picture from a file path or URL; as an asynchronous load, the
        ''' picture arrives after the caller's code has run (a shown editor gets it through its
        ''' message loop).</summary>
        Public Sub LoadAsync(url As String)
            ' The file read or download runs on the calling thread in this stub and blocks it
            ' until done; only the EditValue assignment is deferred through BeginInvoke.
            ' DevExpress loads the image in the background.
            Dim picture As Image = Nothing
            Try
                If IO.File.Exists(url) Then
                    Using fs As New IO.FileStream(url, IO.FileMode.Open, IO.FileAccess.Read)
                        picture = New Bitmap(Image.FromStream(fs))
                    End Using
                Else
                    Using wc As New Net.WebClient
                        Using ms As New IO.MemoryStream(wc.DownloadData(url))
                            picture = New Bitmap(Image.FromStream(ms))
                        End Using
                    End Using
                End If
            Catch ex As Exception
                picture = Nothing
            End Try
            If IsHandleCreated Then BeginInvoke(Sub() EditValue = picture) Else EditValue = picture
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim v = EditValue
            If TypeOf v Is Image Then
                pImage = DirectCast(v, Image)
            ElseIf TypeOf v Is Byte() AndAlso DirectCast(v, Byte()).Length > 0 Then
                Try
                    Using ms As New IO.MemoryStream(DirectCast(v, Byte()))
                        pImage = New Bitmap(Image.FromStream(ms))
                    End Using
                Catch ex As ArgumentException
                    pImage = Nothing
                End Try
            Else
                pImage = Nothing
            End If
            If pPicture IsNot Nothing Then
                pPicture.Image = pImage
                ApplySizeMode()
            End If
            MyBase.UpdateDisplay()
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            ApplySizeMode()
            MyBase.OnPropertiesChanged()
        End Sub

        ''' <summary>Sizes the picture as SizeMode and ZoomPercent say.</summary>
        Private Sub ApplySizeMode()
            If pPicture Is Nothing Then Return
            Dim r = ContentRectangle
            Select Case Properties.SizeMode
                Case PictureSizeMode.Stretch
                    pPicture.SizeMode = PictureBoxSizeMode.StretchImage
                    pPicture.Bounds = r
                ' In this stub, Squeeze behaves exactly like Zoom and enlarges a small picture to
                ' fill the editor. DevExpress Squeeze shows a picture that fits at its own size
                ' and shrinks only a larger one.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze
                    pPicture.SizeMode = PictureBoxSizeMode.Zoom
                    pPicture.Bounds = r
                Case Else
                    If pImage IsNot Nothing AndAlso Properties.ZoomPercent > 0 AndAlso Properties.ZoomPercent <> 100 Then
                        pPicture.SizeMode = PictureBoxSizeMode.Zoom
                        Dim w = CInt(pImage.Width * Properties.ZoomPercent / 100), h = CInt(pImage.Height * Properties.ZoomPercent / 100)
                        pPicture.Bounds = New Rectangle(r.X + Math.Max(0, (r.Width - w) \ 2), r.Y + Math.Max(0, (r.Height - h) \ 2), Math.Max(1, w), Math.Max(1, h))
                    Else
                        pPicture.SizeMode = PictureBoxSizeMode.CenterImage
                        pPicture.Bounds = r
                    End If
            End Select
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            ApplySizeMode()
        End Sub
    End Class

    ''' <summary>A track bar; Value is an Integer between Properties.Minimum and Maximum.</summary>
    Public Class TrackBarControl
        Inherits BaseEdit
        Private WithEvents pTrack As TrackBar
        Private pUpdating As Boolean

        ''' <summary>
        ''' Neither constructor is public in this stub, so code outside can create only
        ''' ZoomTrackBarControl; DevExpress's TrackBarControl has a public parameterless
        ''' constructor.
        ''' </summary>
        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = SystemColors.Control
            ' Ticks are always hidden in this stub; DevExpress draws them as Properties.TickStyle
            ' sets.
            pTrack = New TrackBar With {.Dock = DockStyle.Fill, .TickStyle = TickStyle.None, .AutoSize = False}
            HostInner(pTrack)
            ApplyRange()
            SetEditValueSilently(pTrack.Value)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTrackBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTrackBar)
            End Get
        End Property

        Public Custom Event ValueChanged As EventHandler
            AddHandler(value As EventHandler)
                AddHandler Properties.ValueChanged, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Properties.ValueChanged, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
                Properties.RaiseValueChanged(sender, e)
            End RaiseEvent
        End Event

        Protected Overrides ReadOnly Property FocusTarget As Control
            Get
                Return pTrack
            End Get
        End Property

        Public Property Value As Integer
            Get
                If IsNullValue(EditValue) Then Return Properties.Minimum
                Return CInt(EditValue)
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Private Sub ApplyRange()
            pUpdating = True
            pTrack.Minimum = Math.Min(Properties.Minimum, Properties.Maximum)
            pTrack.Maximum = Properties.Maximum
            pTrack.SmallChange = Properties.SmallChange
            pTrack.LargeChange = Properties.LargeChange
            pUpdating = False
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            If pTrack IsNot Nothing Then ApplyRange()
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If pTrack Is Nothing Then Return
            pUpdating = True
            pTrack.Value = Math.Max(pTrack.Minimum, Math.Min(pTrack.Maximum, Value))
            pUpdating = False
            MyBase.UpdateDisplay()
        End Sub

        Private Sub pTrack_ValueChanged(sender As Object, e As EventArgs) Handles pTrack.ValueChanged
            If pUpdating OrElse Properties.ReadOnly Then Return
            SetEditValue(pTrack.Value, True)
        End Sub

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A track bar for zoom values.</summary>
    Public Class ZoomTrackBarControl
        Inherits TrackBarControl

        Public Sub New()
            Me.New(New RepositoryItemZoomTrackBar, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemZoomTrackBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemZoomTrackBar)
            End Get
        End Property
    End Class

    ''' <summary>A progress bar whose marquee runs until Properties.Stopped.</summary>
    Public Class MarqueeProgressBarControl
        Inherits BaseEdit
        Private pBar As ProgressBar

        Public Sub New()
            Me.New(New RepositoryItemMarqueeProgressBar, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            SetStyle(ControlStyles.Selectable, False)
            ' The marquee speed is fixed at 30 in this stub, here and when restarted; DevExpress
            ' takes it from Properties.MarqueeAnimationSpeed.
            pBar = New ProgressBar With {.Dock = DockStyle.Fill, .Style = ProgressBarStyle.Marquee, .MarqueeAnimationSpeed = 30}
            HostInner(pBar)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMarqueeProgressBar)
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged()
            If pBar IsNot Nothing Then
                pBar.Style = If(Properties.Stopped, ProgressBarStyle.Continuous, ProgressBarStyle.Marquee)
                pBar.MarqueeAnimationSpeed = If(Properties.Stopped, 0, 30)
            End If
            MyBase.OnPropertiesChanged()
        End Sub
    End Class

End Namespace
