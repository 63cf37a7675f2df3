' Stand-in for the DevExpress WinForms editor helper types (DevExpress.XtraEditors.Controls):
' editor buttons, look-up columns, combo/radio/list items, the editors' event arguments and enums.

Imports DevExpress.Utils

Namespace Global.DevExpress.XtraEditors.Controls

#Region "Enums"
    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        Combo
        Plus
        Minus
        Delete
        OK
        SpinUp
        SpinDown
        SpinLeft
        SpinRight
        DropDown
        Clear
    End Enum

    Public Enum ExceptionMode
        DisplayError
        ThrowException
        NoAction
        Ignore
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
    End Enum

    Public Enum ProgressViewStyle
        Broken
        Solid
    End Enum

    Public Enum StyleIndeterminate
        Unchecked
        Grayed
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
#End Region

#Region "Editor buttons"
    ''' <summary>A button shown at the right (or left) of a button editor.</summary>
    Public Class EditorButton
        Private pKind As ButtonPredefines = ButtonPredefines.Ellipsis
        Private pCaption As String = ""
        Private pWidth As Integer = -1
        Private pEnabled As Boolean = True
        Private pVisible As Boolean = True
        Private pIsLeft As Boolean
        Private pImage As Image
        Friend Owner As EditorButtonCollection

        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            pKind = kind
        End Sub

        ''' <summary>
        ''' This stub keeps only kind, caption, width, enabled, visible, isLeft and image, and
        ''' ignores imageLocation, shortcut, appearance, toolTip, tag, superTip and
        ''' enableImageTransparency; DevExpress's EditorButton stores these and exposes them as
        ''' properties.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As AppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            pKind = kind
            pCaption = If(caption, "")
            pWidth = width
            pEnabled = enabled
            pVisible = visible
            pIsLeft = isLeft
            pImage = image
        End Sub

        Private Sub Changed()
            If Owner IsNot Nothing Then
                If Owner.DefaultButton Is Me Then Owner.DefaultButton = Nothing
                Owner.OnChanged()
            End If
        End Sub

        Public Property Kind As ButtonPredefines
            Get
                Return pKind
            End Get
            Set(value As ButtonPredefines)
                pKind = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return pEnabled
            End Get
            Set(value As Boolean)
                pEnabled = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(value As Boolean)
                pVisible = value
                Changed()
            End Set
        End Property

        Public Property IsLeft As Boolean
            Get
                Return pIsLeft
            End Get
            Set(value As Boolean)
                pIsLeft = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return pImage
            End Get
            Set(value As Image)
                pImage = value
                Changed()
            End Set
        End Property

        ''' <summary>Position of the button in its collection.</summary>
        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.IndexOf(Me)
            End Get
        End Property

        ''' <summary>Whether pressing this button opens the editor's drop-down.</summary>
        Friend ReadOnly Property OpensPopup As Boolean
            Get
                Return pKind = ButtonPredefines.Combo OrElse pKind = ButtonPredefines.DropDown OrElse pKind = ButtonPredefines.Down
            End Get
        End Property

        ''' <summary>Width the button takes on screen.</summary>
        Friend ReadOnly Property ScreenWidth As Integer
            Get
                If pWidth > 0 Then Return pWidth
                If pImage IsNot Nothing Then Return Math.Max(18, pImage.Width + 6)
                If pCaption <> "" Then Return Math.Max(18, TextRenderer.MeasureText(pCaption, Control.DefaultFont).Width + 8)
                Return 17
            End Get
        End Property

        ''' <summary>Draws the button in the given rectangle.</summary>
        Friend Sub Paint(g As Graphics, r As Rectangle, pressed As Boolean, font As Font)
            ControlPaint.DrawButton(g, r, If(pressed, ButtonState.Pushed, If(pEnabled, ButtonState.Normal, ButtonState.Inactive)))
            If pImage IsNot Nothing Then
                Dim ir As New Rectangle(r.X + (r.Width - pImage.Width) \ 2, r.Y + (r.Height - pImage.Height) \ 2, pImage.Width, pImage.Height)
                If ir.Width > r.Width - 2 OrElse ir.Height > r.Height - 2 Then
                    Dim s = Math.Min((r.Width - 4) / pImage.Width, (r.Height - 4) / pImage.Height)
                    Dim w = CInt(pImage.Width * s), h = CInt(pImage.Height * s)
                    ir = New Rectangle(r.X + (r.Width - w) \ 2, r.Y + (r.Height - h) \ 2, w, h)
                End If
                g.DrawImage(pImage, ir)
            ElseIf pCaption <> "" Then
                TextRenderer.DrawText(g, pCaption, font, r, If(pEnabled, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Else
                Dim glyph As String
                Select Case pKind
                    Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down, ButtonPredefines.SpinDown : glyph = "▼"
                    Case ButtonPredefines.Up, ButtonPredefines.SpinUp : glyph = "▲"
                    Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : glyph = "◄"
                    Case ButtonPredefines.Right, ButtonPredefines.SpinRight : glyph = "►"
                    Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : glyph = "×"
                    Case ButtonPredefines.Plus : glyph = "+"
                    Case ButtonPredefines.Minus : glyph = "-"
                    Case ButtonPredefines.OK : glyph = "✓"
                    Case ButtonPredefines.Glyph : glyph = ""
                    Case Else : glyph = "…"
                End Select
                Using f As New Font(font.FontFamily, 7)
                    TextRenderer.DrawText(g, glyph, f, r, If(pEnabled, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End Using
            End If
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        Friend Sub OnChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The button a new editor starts with, while nobody has changed it; a designer's
        ''' list of buttons takes its place.</summary>
        Friend DefaultButton As EditorButton

        Friend Sub AddDefault(button As EditorButton)
            Add(button)
            DefaultButton = button
        End Sub

        Public Sub AddRange(buttons As EditorButton())
            If DefaultButton IsNot Nothing AndAlso Count = 1 AndAlso Me(0) Is DefaultButton Then
                DefaultButton = Nothing
                RemoveAt(0)
            End If
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Owner = Me
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As EditorButton)
            item.Owner = Me
            MyBase.SetItem(index, item)
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each b In Me
                b.Owner = Nothing
            Next
            MyBase.ClearItems()
            OnChanged()
        End Sub

        ''' <summary>The visible buttons' rectangles, laid out from the right edge of the given area
        ''' (left ones from its left edge), in collection order.</summary>
        Friend Function Layout(area As Rectangle) As List(Of KeyValuePair(Of EditorButton, Rectangle))
            Dim res As New List(Of KeyValuePair(Of EditorButton, Rectangle))
            Dim right = area.Right, left = area.Left
            For Each b In Me.Reverse()
                If Not b.Visible OrElse b.IsLeft Then Continue For
                Dim w = b.ScreenWidth
                right -= w
                res.Insert(0, New KeyValuePair(Of EditorButton, Rectangle)(b, New Rectangle(right, area.Top, w, area.Height)))
            Next
            For Each b In Me
                If Not b.Visible OrElse Not b.IsLeft Then Continue For
                Dim w = b.ScreenWidth
                res.Add(New KeyValuePair(Of EditorButton, Rectangle)(b, New Rectangle(left, area.Top, w, area.Height)))
                left += w
            Next
            Return res
        End Function
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Private pButton As EditorButton

        Public Sub New(button As EditorButton)
            pButton = button
        End Sub

        Public ReadOnly Property Button As EditorButton
            Get
                Return pButton
            End Get
        End Property
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
#End Region

#Region "Value change and validation arguments"
    Public Class ChangingEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        ''' <summary>
        ''' Only the new value is taken here, and there is no OldValue; DevExpress's
        ''' ChangingEventArgs is built from both the old and the new value and exposes both.
        ''' </summary>
        Public Sub New(newValue As Object)
            Me.NewValue = newValue
        End Sub

        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    ''' <summary>Arguments of a container's (grid's) ValidatingEditor: the value about to be posted.</summary>
    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)
#End Region

#Region "Look-up columns"
    ''' <summary>A column of a look-up editor's drop-down list.</summary>
    Public Class LookUpColumnInfo
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
            Me.Caption = fieldName
        End Sub

        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub

        ''' <summary>
        ''' The alignment argument is ignored and this stub has no Alignment property, while
        ''' DevExpress's LookUpColumnInfo keeps the alignment it is given.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, caption, width)
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
        End Sub

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Friend Function GetText(value As Object) As String
            If FormatType = FormatType.None Then Return If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value))
            Return FormatInfo.FormatValue(value, FormatString)
        End Function
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of LookUpColumnInfo)

        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                For Each c In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class
#End Region

#Region "Items of combo, image combo, radio and list editors"
    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(items As Object())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>An entry of an image combo box: a description shown for a value, with an image
    ''' picked by index from the editor's SmallImages.</summary>
    Public Class ImageComboBoxItem
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ImageComboBoxItem)

        Public Sub AddRange(items As ImageComboBoxItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Public Function GetItem(value As Object) As ImageComboBoxItem
            For Each i In Me
                If ValuesEqual(i.Value, value) Then Return i
            Next
            Return Nothing
        End Function

        Friend Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            Return String.Equals(Convert.ToString(a), Convert.ToString(b))
        End Function
    End Class

    ''' <summary>An option of a radio group: the value it stands for and its caption.</summary>
    Public Class RadioGroupItem
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
    End Class

    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(items As RadioGroupItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Public Function GetItemIndexByValue(value As Object) As Integer
            For i = 0 To Count - 1
                If ImageComboBoxItemCollection.ValuesEqual(Me(i).Value, value) Then Return i
            Next
            Return -1
        End Function
    End Class

    ''' <summary>The items of a list box control (its WinForms ListBox shows them).</summary>
    Public Class ListBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Private pUpdate As Integer

        Public Event CollectionChanged As EventHandler

        Public Sub New()
        End Sub

        Private Sub Changed()
            If pUpdate = 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub AddRange(items As Object())
            BeginUpdate()
            For Each i In items
                Add(i)
            Next
            EndUpdate()
        End Sub

        Public Sub BeginUpdate()
            pUpdate += 1
        End Sub

        Public Sub EndUpdate()
            pUpdate = Math.Max(0, pUpdate - 1)
            Changed()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub
    End Class
#End Region

End Namespace
