' Stand-in for the DevExpress WinForms data editors' base (DevExpress.XtraEditors.BaseEdit,
' TextEdit, ButtonEdit, PopupBaseEdit, MemoEdit, SpinEdit). Each editor is a Control hosting a real
' WinForms control; it keeps EditValue, shows it as text, raises the editor events (also through its
' repository item, as in-place editors in grids do) and writes EditValue straight to its "EditValue"
' data bindings on every change, typed text to an OnValidation binding once the editor is validated
' (Mono's WinForms neither validates on Form.Validate nor pulls control values on BindingSource.EndEdit).

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    ''' <summary>
    ''' The editors keep their value, events and bindings in this stub's own way: changes are
    ''' written to bound rows by the editor itself, DoValidate only parses typed text and raises no
    ''' Validating event, style controllers and menu managers are stored but never applied, and
    ''' popup and button editors raise fewer events than the library's.
    ''' </summary>
    Public Enum ImageLocation
        [Default]
        TopCenter
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
    End Enum

    ''' <summary>Base of the data editors.</summary>
    <ToolboxItem(False)>
    Public Class BaseEdit
        Inherits Control
        Implements ISupportInitialize
        Private WithEvents pProperties As RepositoryItem
        Private pEditValue As Object
        Private pInGrid As Boolean
        Private pPushing As Boolean
        Private pTyped As Boolean
        Private pPending As Boolean
        Private pToolTip As New ToolTip
        Private pToolTipText As String = ""
        Private pErrorText As String = ""

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            pProperties = item
            pInGrid = inGrid
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = SystemColors.Window
            Size = New Size(100, 20)
        End Sub

#Region "Properties"
        ''' <summary>The editor's settings; an in-place editor shares its column's item.</summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return pProperties
            End Get
        End Property

        Friend ReadOnly Property InGrid As Boolean
            Get
                Return pInGrid
            End Get
        End Property

        <Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return pEditValue
            End Get
            Set(value As Object)
                SetEditValue(value, False)
            End Set
        End Property

        ''' <summary>The value's text as shown (a password editor's: the password itself).</summary>
        Public Overrides Property Text As String
            Get
                Dim te = TryCast(pProperties, RepositoryItemTextEdit)
                If te IsNot Nothing AndAlso te.PasswordChar <> ControlChars.NullChar Then Return Convert.ToString(pEditValue)
                Return pProperties.GetDisplayText(pEditValue)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return pToolTipText
            End Get
            Set(value As String)
                pToolTipText = If(value, "")
                ApplyToolTip(Me)
            End Set
        End Property

        ''' <summary>An error shown beside the editor while not empty.</summary>
        Public Property ErrorText As String
            Get
                Return pErrorText
            End Get
            Set(value As String)
                pErrorText = If(value, "")
                ApplyToolTip(Me)
                For Each c As Control In Controls
                    ApplyToolTip(c)
                Next
                PerformLayout()
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' StyleController and MenuManager are stored and never read here; in the library a style
        ''' controller supplies the editor's appearance and border settings, and a menu manager
        ''' supplies its menus.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Property IsModified As Boolean
#End Region

#Region "Events"
        Public Custom Event EditValueChanged As EventHandler
            AddHandler(value As EventHandler)
                AddHandler pProperties.EditValueChanged, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler pProperties.EditValueChanged, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
                pProperties.RaiseEditValueChanged(sender, e)
            End RaiseEvent
        End Event

        Public Custom Event EditValueChanging As ChangingEventHandler
            AddHandler(value As ChangingEventHandler)
                AddHandler pProperties.EditValueChanging, value
            End AddHandler
            RemoveHandler(value As ChangingEventHandler)
                RemoveHandler pProperties.EditValueChanging, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ChangingEventArgs)
                pProperties.RaiseEditValueChanging(sender, e)
            End RaiseEvent
        End Event
#End Region

#Region "Value"
        Friend Shared Function IsNullValue(v As Object) As Boolean
            Return v Is Nothing OrElse IsDBNull(v)
        End Function

        ''' <summary>Sets the value; a change made by the user may be refused by EditValueChanging.</summary>
        Friend Sub SetEditValue(value As Object, byUser As Boolean)
            Dim same = If(IsNullValue(pEditValue) AndAlso IsNullValue(value), True, Object.Equals(pEditValue, value))
            If same Then
                pEditValue = value
                Return
            End If
            If byUser Then
                Dim ce As New ChangingEventArgs(value)
                OnEditValueChanging(ce)
                If ce.Cancel Then
                    UpdateDisplay()
                    Return
                End If
                value = ce.NewValue
            End If
            IsModified = True
            pEditValue = value
            UpdateDisplay()
            pTyped = byUser AndAlso Not pInGrid AndAlso ContainsFocus
            Try
                OnEditValueChanged(EventArgs.Empty)
            Finally
                pTyped = False
            End Try
        End Sub

        ''' <summary>Shows a value without raising the change events (a bar's edit item showing its value).</summary>
        Friend Sub SetEditValueSilently(value As Object)
            pEditValue = value
            UpdateDisplay()
        End Sub

        Protected Overridable Sub OnEditValueChanging(e As ChangingEventArgs)
            RaiseEvent EditValueChanging(Me, e)
        End Sub

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            PushBindings()
        End Sub

        ''' <summary>Shows the current value in the inner control.</summary>
        Protected Overridable Sub UpdateDisplay()
            Invalidate()
        End Sub

        ''' <summary>Writes EditValue into the current row of every "EditValue" binding whose value
        ''' differs, converted to the field's type (empty text to DBNull for non-text fields).</summary>
        Friend Sub PushBindings()
            If pPushing Then Return
            For Each b As Binding In DataBindings
                If b.PropertyName <> "EditValue" OrElse b.DataSourceUpdateMode = DataSourceUpdateMode.Never Then Continue For
                ' Text typed into an OnValidation binding reaches the row once the editor is
                ' validated, after the form's Validating handlers (look-ups compare it with the row).
                If pTyped AndAlso b.DataSourceUpdateMode = DataSourceUpdateMode.OnValidation Then
                    pPending = True
                    Continue For
                End If
                PushBinding(b, pEditValue, pPushing)
            Next
        End Sub

        ''' <summary>Writes a control value into a binding's current row when it differs from it.</summary>
        Friend Shared Sub PushBinding(b As Binding, value As Object, ByRef pushing As Boolean)
            Dim bm = b.BindingManagerBase
            If bm Is Nothing OrElse bm.Count = 0 OrElse bm.Position < 0 Then Return
            Dim cur As Object
            Try
                cur = bm.Current
            Catch ex As IndexOutOfRangeException
                Return
            End Try
            Dim pd = bm.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)
            If pd Is Nothing OrElse pd.IsReadOnly Then Return
            Dim converted As Object = Nothing
            If Not ConvertTo(value, pd.PropertyType, TypeOf cur Is DataRowView, converted) Then Return
            Dim old = pd.GetValue(cur)
            If IsNullValue(old) AndAlso IsNullValue(converted) Then Return
            If Object.Equals(old, converted) Then Return
            pushing = True
            Try
                pd.SetValue(cur, converted)
            Catch ex As Exception
                ' A value the field refuses stays in the editor only.
            Finally
                pushing = False
            End Try
        End Sub

        ''' <summary>Converts an editor value to a field type; False when it can't be.</summary>
        Friend Shared Function ConvertTo(value As Object, t As Type, dbNull As Boolean, ByRef result As Object) As Boolean
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If IsNullValue(value) OrElse (TypeOf value Is String AndAlso CStr(value).Trim() = "" AndAlso u IsNot GetType(String)) Then
                result = If(dbNull, CObj(System.DBNull.Value), Nothing)
                Return True
            End If
            If u Is GetType(Object) OrElse u.IsInstanceOfType(value) Then
                result = value
                Return True
            End If
            Try
                If u Is GetType(Boolean) AndAlso TypeOf value Is String Then
                    result = Boolean.Parse(CStr(value))
                ElseIf u Is GetType(Byte()) AndAlso TypeOf value Is Image Then
                    Using ms As New IO.MemoryStream
                        DirectCast(value, Image).Save(ms, Imaging.ImageFormat.Png)
                        result = ms.ToArray()
                    End Using
                ElseIf TypeOf value Is String AndAlso (u Is GetType(Decimal) OrElse u Is GetType(Double) OrElse u Is GetType(Single) OrElse u Is GetType(Integer) OrElse u Is GetType(Long) OrElse u Is GetType(Short) OrElse u Is GetType(Byte)) Then
                    result = Convert.ChangeType(Decimal.Parse(CStr(value), Globalization.NumberStyles.Any), u)
                Else
                    result = Convert.ChangeType(value, u)
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
#End Region

#Region "Inner control"
        ''' <summary>Makes a hosted WinForms control part of this editor: its keys, clicks and
        ''' focus are reported as the editor's own.</summary>
        Protected Sub HostInner(inner As Control)
            AddHandler inner.KeyDown, AddressOf Inner_KeyDown
            AddHandler inner.KeyUp, AddressOf Inner_KeyUp
            AddHandler inner.KeyPress, AddressOf Inner_KeyPress
            AddHandler inner.Click, AddressOf Inner_Click
            AddHandler inner.DoubleClick, AddressOf Inner_DoubleClick
            AddHandler inner.MouseDown, AddressOf Inner_MouseDown
            AddHandler inner.MouseUp, AddressOf Inner_MouseUp
            AddHandler inner.MouseMove, AddressOf Inner_MouseMove
            AddHandler inner.GotFocus, AddressOf Inner_GotFocus
            AddHandler inner.LostFocus, AddressOf Inner_LostFocus
            Controls.Add(inner)
            ApplyToolTip(inner)
        End Sub

        Private Sub ApplyToolTip(ctl As Control)
            Dim text = If(pErrorText <> "", pErrorText, pToolTipText)
            pToolTip.SetToolTip(ctl, text)
            For Each c As Control In ctl.Controls
                pToolTip.SetToolTip(c, text)
            Next
        End Sub

        Private Sub Inner_KeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        Private Sub Inner_KeyUp(sender As Object, e As KeyEventArgs)
            OnKeyUp(e)
        End Sub

        Private Sub Inner_KeyPress(sender As Object, e As KeyPressEventArgs)
            OnKeyPress(e)
        End Sub

        Private Sub Inner_Click(sender As Object, e As EventArgs)
            OnClick(e)
        End Sub

        Private Sub Inner_DoubleClick(sender As Object, e As EventArgs)
            OnDoubleClick(e)
        End Sub

        Private Sub Inner_MouseDown(sender As Object, e As MouseEventArgs)
            OnMouseDown(Translate(sender, e))
        End Sub

        Private Sub Inner_MouseUp(sender As Object, e As MouseEventArgs)
            OnMouseUp(Translate(sender, e))
        End Sub

        Private Sub Inner_MouseMove(sender As Object, e As MouseEventArgs)
            OnMouseMove(Translate(sender, e))
        End Sub

        Private Function Translate(sender As Object, e As MouseEventArgs) As MouseEventArgs
            Dim c = DirectCast(sender, Control)
            Return New MouseEventArgs(e.Button, e.Clicks, e.X + c.Left, e.Y + c.Top, e.Delta)
        End Function

        Private Sub Inner_GotFocus(sender As Object, e As EventArgs)
            OnInnerFocusChanged(True)
            OnGotFocus(e)
        End Sub

        Private Sub Inner_LostFocus(sender As Object, e As EventArgs)
            OnInnerFocusChanged(False)
            OnLostFocus(e)
        End Sub

        ''' <summary>Called when the hosted control gets or loses the focus.</summary>
        Protected Overridable Sub OnInnerFocusChanged(focused As Boolean)
        End Sub

        ''' <summary>The control that takes the focus for this editor (Nothing: the editor itself).</summary>
        Protected Overridable ReadOnly Property FocusTarget As Control
            Get
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Dim t = FocusTarget
            If t IsNot Nothing AndAlso Not t.Focused AndAlso t.CanFocus Then t.Focus()
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            pProperties.RaiseClick(Me, e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            If pPending AndAlso Not e.Cancel Then
                pPending = False
                PushBindings()
            End If
        End Sub

        ''' <summary>Commits text being typed (editors that parse text override this).</summary>
        Public Overridable Function DoValidate() As Boolean
            Return True
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnPropertiesChanged()
        End Sub

        Private Sub pProperties_PropertiesChanged(sender As Object, e As EventArgs) Handles pProperties.PropertiesChanged
            OnPropertiesChanged()
        End Sub

        ''' <summary>Called when a setting of Properties changed.</summary>
        Protected Overridable Sub OnPropertiesChanged()
            UpdateDisplay()
            PerformLayout()
            Invalidate()
        End Sub
#End Region

#Region "Painting"
        ''' <summary>The inside of the border.</summary>
        Protected ReadOnly Property ContentRectangle As Rectangle
            Get
                Dim r = ClientRectangle
                If Not pInGrid AndAlso pProperties.BorderStyle <> BorderStyles.NoBorder Then r.Inflate(-1, -1)
                If pErrorText <> "" Then r.Width -= 16
                Return r
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not pInGrid AndAlso pProperties.BorderStyle <> BorderStyles.NoBorder Then
                Dim r = ClientRectangle
                If pErrorText <> "" Then r.Width -= 16
                ControlPaint.DrawBorder(e.Graphics, r, If(Enabled, SystemColors.ControlDark, SystemColors.ControlLight), ButtonBorderStyle.Solid)
            End If
            If pErrorText <> "" Then
                Dim er As New Rectangle(Width - 15, (Height - 14) \ 2, 14, 14)
                e.Graphics.FillEllipse(Brushes.Red, er)
                TextRenderer.DrawText(e.Graphics, "!", Font, er, Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            BackColor = If(Enabled, SystemColors.Window, SystemColors.Control)
            For Each c As Control In Controls
                c.BackColor = BackColor
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then pToolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
#End Region
    End Class

    ''' <summary>The text box inside a text editor. A one-line editor's box is a multi-line box kept to
    ''' one line (no Enter, line breaks become spaces): Mono's one-line box without a border is as
    ''' high as its font and cuts the letters' lower parts. Password boxes stay one-line boxes.</summary>
    Friend Class InnerTextBox
        Inherits TextBox
        Private pOneLine As Boolean = True
        ''' <summary>Set while the editor shows its value (its line breaks are kept then; typed or pasted ones become spaces).</summary>
        Friend ShowingValue As Boolean

        Public Sub New()
            UpdateMode()
        End Sub

        Friend Property OneLine As Boolean
            Get
                Return pOneLine
            End Get
            Set(value As Boolean)
                pOneLine = value
                UpdateMode()
            End Set
        End Property

        ''' <summary>Whether this is a one-line box shown as a multi-line one.</summary>
        Private ReadOnly Property KeptToOneLine As Boolean
            Get
                Return pOneLine AndAlso Multiline
            End Get
        End Property

        Friend Sub UpdateMode()
            If Not pOneLine Then Return
            Dim ml = PasswordChar = ControlChars.NullChar AndAlso Not UseSystemPasswordChar
            If Multiline <> ml Then Multiline = ml
            If ml Then
                WordWrap = False
                AcceptsReturn = False
                ScrollBars = ScrollBars.None
            End If
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            If KeptToOneLine AndAlso (keyData And Keys.KeyCode) = Keys.Enter Then Return False
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If KeptToOneLine AndAlso (e.KeyChar = ControlChars.Cr OrElse e.KeyChar = ControlChars.Lf) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If KeptToOneLine AndAlso Not ShowingValue Then
                Dim t = MyBase.Text
                If t.IndexOf(ControlChars.Cr) >= 0 OrElse t.IndexOf(ControlChars.Lf) >= 0 Then
                    MyBase.Text = t.Replace(ControlChars.CrLf, " ").Replace(ControlChars.Cr, " ").Replace(ControlChars.Lf, " ")
                    SelectionStart = TextLength
                    Return
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    ''' <summary>A one-line text editor over a WinForms TextBox. EditValue follows the text as it
    ''' is typed; the unfocused editor shows the value by DisplayFormat.</summary>
    Public Class TextEdit
        Inherits BaseEdit
        Protected WithEvents pText As TextBox
        Private pUpdating As Boolean
        Private pTyping As Boolean

        Public Sub New()
            Me.New(New RepositoryItemTextEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            SetStyle(ControlStyles.Selectable, False)
            pText = New InnerTextBox With {.BorderStyle = BorderStyle.None, .BackColor = BackColor}
            HostInner(pText)
            ApplySettings()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property FocusTarget As Control
            Get
                If pText.Visible Then Return pText
                Return Nothing
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If pText.Focused Then Return pText.Text
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        ''' <summary>Starts typing with a character (a grid opening the editor on a key press).</summary>
        Friend Sub StartTyping(ch As Char)
            If Not TextEditable OrElse Not pText.Visible Then Return
            pText.Focus()
            pText.Text = ch
            pText.SelectionStart = pText.TextLength
        End Sub

        ''' <summary>Whether the user may type in the text box.</summary>
        Protected Overridable ReadOnly Property TextEditable As Boolean
            Get
                Return Not Properties.ReadOnly
            End Get
        End Property

        ''' <summary>Applies ReadOnly, PasswordChar and the like to the text box.</summary>
        Protected Overridable Sub ApplySettings()
            pText.ReadOnly = Not TextEditable
            If Properties.PasswordChar <> ControlChars.NullChar Then pText.PasswordChar = Properties.PasswordChar
            DirectCast(pText, InnerTextBox).UpdateMode()
            If Properties.MaxLength > 0 Then pText.MaxLength = Properties.MaxLength
            Dim ap = Properties.Appearance
            If Not ap.ForeColor.IsEmpty Then pText.ForeColor = ap.ForeColor
            If ap.Font IsNot Nothing Then pText.Font = ap.Font
            If Not ap.BackColor.IsEmpty Then
                BackColor = ap.BackColor
                pText.BackColor = ap.BackColor
            End If
            Select Case ap.TextOptions.HAlignment
                Case HorzAlignment.Center : pText.TextAlign = HorizontalAlignment.Center
                Case HorzAlignment.Far : pText.TextAlign = HorizontalAlignment.Right
                Case HorzAlignment.Near : pText.TextAlign = HorizontalAlignment.Left
            End Select
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            ApplySettings()
            MyBase.OnPropertiesChanged()
        End Sub

        ''' <summary>Text shown while the editor has the focus.</summary>
        Protected Overridable Function GetEditText(value As Object) As String
            If IsNullValue(value) Then Return ""
            If Properties.EditFormat.FormatType <> FormatType.None AndAlso Properties.EditFormat.FormatString <> "" Then
                Return FormatInfo.FormatValue(value, Properties.EditFormat.FormatString)
            End If
            Return Convert.ToString(value)
        End Function

        ''' <summary>Text shown while the editor has not the focus.</summary>
        Protected Overridable Function GetDisplayText(value As Object) As String
            If Properties.PasswordChar <> ControlChars.NullChar Then Return GetEditText(value)
            Return Properties.GetDisplayText(value)
        End Function

        ''' <summary>The value typed text stands for; False while it stands for none.</summary>
        Protected Overridable Function ParseEditText(text As String, ByRef value As Object) As Boolean
            value = text
            Return True
        End Function

        Protected Overrides Sub UpdateDisplay()
            If pTyping Then Return
            pUpdating = True
            Dim box = DirectCast(pText, InnerTextBox)
            box.ShowingValue = True
            Try
                pText.Text = If(pText.Focused, GetEditText(EditValue), GetDisplayText(EditValue))
            Finally
                pUpdating = False
                box.ShowingValue = False
            End Try
            MyBase.UpdateDisplay()
        End Sub

        Private Sub pText_TextChanged(sender As Object, e As EventArgs) Handles pText.TextChanged
            If pUpdating OrElse Not TextEditable Then Return
            Dim v As Object = Nothing
            If Not ParseEditText(pText.Text, v) Then Return
            pTyping = True
            Try
                SetEditValue(v, True)
            Finally
                pTyping = False
            End Try
            OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnInnerFocusChanged(focused As Boolean)
            If Not focused Then DoValidate()
            UpdateDisplay()
            If focused AndAlso Not pText.ReadOnly Then pText.SelectAll()
        End Sub

        ''' <summary>Makes the value follow the typed text (re-shown in its own form).</summary>
        Public Overrides Function DoValidate() As Boolean
            ' As in the base, no Validating event is raised, unlike the library; False comes only
            ' from text that ParseEditText refuses, such as text that does not parse as a number
            ' in a SpinEdit.
            If TextEditable Then
                Dim v As Object = Nothing
                If ParseEditText(pText.Text, v) Then SetEditValue(v, True) Else Return False
            End If
            Return True
        End Function

        ''' <summary>The rectangle the text box sits in.</summary>
        Protected Overridable Function GetTextArea() As Rectangle
            Return ContentRectangle
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If pText Is Nothing Then Return
            Dim r = GetTextArea()
            r.Inflate(-2, 0)
            Dim h = Math.Min(If(pText.Multiline, pText.Font.Height + 4, pText.PreferredHeight), Math.Max(1, r.Height))
            pText.SetBounds(r.X, r.Y + Math.Max(0, (r.Height - h) \ 2), Math.Max(0, r.Width), h)
        End Sub
    End Class

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Me.New(New RepositoryItemMemoEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            DirectCast(pText, InnerTextBox).OneLine = False
            pText.Multiline = True
            pText.AcceptsReturn = True
            pText.ScrollBars = ScrollBars.Vertical
            pText.WordWrap = True
            Size = New Size(100, 96)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Sub ApplySettings()
            MyBase.ApplySettings()
            If TypeOf MyBase.Properties Is RepositoryItemMemoEdit Then
                pText.ScrollBars = Properties.ScrollBars
                pText.WordWrap = Properties.WordWrap
            End If
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If pText Is Nothing Then Return
            Dim r = ContentRectangle
            r.Inflate(-1, -1)
            pText.Bounds = r
        End Sub
    End Class

    ''' <summary>A text editor with buttons; pressing one raises ButtonClick (drop-down editors
    ''' open their list instead).</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private pPressed As EditorButton

        Public Sub New()
            Me.New(New RepositoryItemButtonEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Custom Event ButtonClick As ButtonPressedEventHandler
            AddHandler(value As ButtonPressedEventHandler)
                AddHandler Properties.ButtonClick, value
            End AddHandler
            RemoveHandler(value As ButtonPressedEventHandler)
                RemoveHandler Properties.ButtonClick, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ButtonPressedEventArgs)
                Properties.RaiseButtonClick(sender, e)
            End RaiseEvent
        End Event

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return MyBase.TextEditable AndAlso Properties.TextEditStyle = TextEditStyles.Standard
            End Get
        End Property

        Protected Overrides Sub ApplySettings()
            MyBase.ApplySettings()
            pText.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
        End Sub

        Friend Function ButtonRectangles() As List(Of KeyValuePair(Of EditorButton, Rectangle))
            Return Properties.Buttons.Layout(ContentRectangle)
        End Function

        Protected Overrides Function GetTextArea() As Rectangle
            Dim r = ContentRectangle
            For Each kv In ButtonRectangles()
                If kv.Key.IsLeft Then
                    Dim d = kv.Value.Right - r.Left
                    r.X += d
                    r.Width -= d
                Else
                    r.Width = Math.Min(r.Width, kv.Value.Left - r.Left)
                End If
            Next
            Return r
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each kv In ButtonRectangles()
                kv.Key.Paint(e.Graphics, kv.Value, kv.Key Is pPressed, Font)
            Next
        End Sub

        Friend Function ButtonAt(p As Point) As EditorButton
            For Each kv In ButtonRectangles()
                If kv.Value.Contains(p) Then Return kv.Key
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' A press only marks the button for painting until the mouse is released; the library also
        ''' raises a ButtonPressed event on the press, which this stub does not have.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim b = ButtonAt(e.Location)
            If b IsNot Nothing AndAlso b.Enabled Then
                pPressed = b
                Invalidate()
            ElseIf Not TextEditable Then
                OnTextAreaClick()
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim b = pPressed
            pPressed = Nothing
            Invalidate()
            If b IsNot Nothing AndAlso ButtonAt(e.Location) Is b Then PerformClick(b)
        End Sub

        ''' <summary>Called when the text area of an editor that can't be typed in is clicked.</summary>
        Protected Overridable Sub OnTextAreaClick()
        End Sub

        ''' <summary>Presses a button: raises ButtonClick with it.</summary>
        Public Overridable Sub PerformClick(button As EditorButton)
            If button Is Nothing Then Return
            If FocusTarget IsNot Nothing AndAlso Not FocusTarget.Focused Then FocusTarget.Focus()
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    ''' <summary>A button editor with a drop-down window (shown in a ToolStripDropDown).</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Private pDropDown As ToolStripDropDown

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
        End Sub

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return pDropDown IsNot Nothing AndAlso pDropDown.Visible
            End Get
        End Property

        Protected Overridable ReadOnly Property CanOpenPopup As Boolean
            Get
                Return Enabled AndAlso Not Properties.ReadOnly
            End Get
        End Property

        ''' <summary>The control shown in the drop-down (Nothing: no drop-down).</summary>
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function

        ''' <summary>
        ''' No QueryPopUp, Popup, CloseUp or Closed events are raised when the drop-down opens or
        ''' closes, unlike the library's popup editors, so handlers can neither refuse the drop-down
        ''' nor react to it; it opens only when CreatePopupControl returns a control.
        ''' </summary>
        Public Sub ShowPopup()
            If IsPopupOpen OrElse Not CanOpenPopup Then Return
            Dim content = CreatePopupControl()
            If content Is Nothing Then Return
            pDropDown = New ToolStripDropDown With {.Padding = Padding.Empty, .AutoClose = True}
            Dim host As New ToolStripControlHost(content) With {.AutoSize = False, .Size = content.Size, .Margin = Padding.Empty, .Padding = Padding.Empty}
            pDropDown.Items.Add(host)
            AddHandler pDropDown.Closed, AddressOf DropDown_Closed
            pDropDown.Show(Me, New Point(0, Height))
            content.Focus()
        End Sub

        Public Sub ClosePopup()
            If pDropDown IsNot Nothing AndAlso pDropDown.Visible Then pDropDown.Close()
        End Sub

        Private Sub DropDown_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs)
            Dim dd = pDropDown
            pDropDown = Nothing
            ' Mono keeps a closed drop-down as the target of the next keys (even once disposed):
            ' it is let go here.
            Dim ka = GetType(ToolStrip).GetProperty("KeyboardActive", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If ka IsNot Nothing AndAlso dd IsNot Nothing Then ka.SetValue(dd, False, Nothing)
            If dd IsNot Nothing Then BeginInvoke(New MethodInvoker(Sub() dd.Dispose()))
            If FocusTarget IsNot Nothing AndAlso FocusTarget.CanFocus Then FocusTarget.Focus()
        End Sub

        ''' <summary>Takes a value picked in the drop-down and closes it.</summary>
        Protected Sub AcceptPopupValue(value As Object)
            SetEditValue(value, True)
            ClosePopup()
        End Sub

        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso button.OpensPopup Then
                If IsPopupOpen Then ClosePopup() Else ShowPopup()
            Else
                MyBase.PerformClick(button)
            End If
        End Sub

        Protected Overrides Sub OnTextAreaClick()
            If IsPopupOpen Then ClosePopup() Else ShowPopup()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowPopup()
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>A number editor: typed text or the spin buttons, arrow keys and mouse wheel
    ''' change a Decimal EditValue within MinValue..MaxValue.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            Me.New(New RepositoryItemSpinEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            SetEditValueSilently(0D)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                If IsNullValue(EditValue) Then Return 0D
                Dim d As Decimal
                If Decimal.TryParse(Convert.ToString(EditValue), Globalization.NumberStyles.Any, Nothing, d) Then Return d
                Return 0D
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then
                value = Nothing
                Return True
            End If
            Dim d As Decimal
            If Not Decimal.TryParse(text, Globalization.NumberStyles.Any, Nothing, d) Then Return False
            If Not Properties.IsFloatValue Then d = Decimal.Truncate(d)
            value = Properties.Clamp(d)
            Return True
        End Function

        Protected Overrides Function GetEditText(value As Object) As String
            If IsNullValue(value) Then Return ""
            Return Convert.ToString(value)
        End Function

        ''' <summary>Adds steps of Increment (negative: down).</summary>
        Private Sub Spin(steps As Integer)
            If Properties.ReadOnly Then Return
            SetEditValue(Properties.Clamp(Value + steps * Properties.Increment), True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' The spin button is drawn as an up and a down half.
            MyBase.OnPaint(e)
            Dim rs = ButtonRectangles()
            If rs.Count = 0 Then Return
            Dim r = rs(0).Value
            Dim up As New Rectangle(r.X, r.Y, r.Width, r.Height \ 2)
            Dim dn As New Rectangle(r.X, r.Y + r.Height \ 2, r.Width, r.Height - r.Height \ 2)
            Dim ub As New EditorButton(ButtonPredefines.SpinUp), db As New EditorButton(ButtonPredefines.SpinDown)
            ub.Paint(e.Graphics, up, False, Font)
            db.Paint(e.Graphics, dn, False, Font)
        End Sub

        Public Overrides Sub PerformClick(button As EditorButton)
            If button IsNot Nothing AndAlso Properties.Buttons.IndexOf(button) = 0 Then
                Dim rs = ButtonRectangles()
                Dim p = PointToClient(Control.MousePosition)
                If rs.Count > 0 Then Spin(If(p.Y < rs(0).Value.Top + rs(0).Value.Height \ 2, 1, -1))
                Return
            End If
            MyBase.PerformClick(button)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse InGrid Then Return
            If e.KeyCode = Keys.Up Then
                Spin(1)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Down Then
                Spin(-1)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Properties.AllowMouseWheel Then Spin(Math.Sign(e.Delta))
        End Sub
    End Class

End Namespace
