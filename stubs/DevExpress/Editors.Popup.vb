' Stand-in for the DevExpress WinForms drop-down editors (DevExpress.XtraEditors.LookUpEdit,
' ComboBoxEdit, ImageComboBoxEdit, DateEdit, MemoExEdit): a text box with a drop-down list,
' calendar or memo in a ToolStripDropDown.

Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors

    ''' <summary>Picks a row of Properties.DataSource: EditValue is the row's ValueMember, the text
    ''' its DisplayMember; the drop-down lists the rows in Properties.Columns.</summary>
    Public Class LookUpEdit
        Inherits PopupBaseEdit
        Private pHookedList As IBindingList

        Public Sub New()
            Me.New(New RepositoryItemLookUpEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
            HookList()
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        ''' <summary>
        ''' Text is never typed into this editor, whatever TextEditStyle says, unlike the DevExpress
        ''' LookUpEdit, which lets the user type to search its rows when TextEditStyle is Standard.
        ''' </summary>
        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides ReadOnly Property CanOpenPopup As Boolean
            Get
                Return Enabled AndAlso (Not Properties.ReadOnly OrElse Properties.AllowDropDownWhenReadOnly = Utils.DefaultBoolean.True)
            End Get
        End Property

        ''' <summary>The picked row's display text, focused or not (the value is never typed).</summary>
        Protected Overrides Function GetEditText(value As Object) As String
            Return GetDisplayText(value)
        End Function

        Protected Overrides Sub OnPropertiesChanged()
            HookList()
            MyBase.OnPropertiesChanged()
        End Sub

        ''' <summary>Redisplays the value when the rows of the data source change.</summary>
        Private Sub HookList()
            Dim bl = TryCast(Properties.GetList(), IBindingList)
            If bl Is pHookedList Then Return
            If pHookedList IsNot Nothing Then RemoveHandler pHookedList.ListChanged, AddressOf List_Changed
            pHookedList = bl
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf List_Changed
        End Sub

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            If IsHandleCreated AndAlso Not IsDisposed Then UpdateDisplay()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso pHookedList IsNot Nothing Then RemoveHandler pHookedList.ListChanged, AddressOf List_Changed
            pHookedList = Nothing
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The columns the drop-down shows.</summary>
        Private Function ShownColumns() As List(Of LookUpColumnInfo)
            Dim cols = Properties.Columns.Where(Function(c) c.Visible).ToList()
            ' With no visible column this stub shows a single column of DisplayMember, or of
            ' ValueMember when DisplayMember is empty; the DevExpress LookUpEdit instead builds a
            ' column for each field of the data source when Columns is empty.
            If cols.Count = 0 Then cols.Add(New LookUpColumnInfo(If(Properties.DisplayMember <> "", Properties.DisplayMember, Properties.ValueMember)))
            Return cols
        End Function

        Protected Overrides Function CreatePopupControl() As Control
            Dim list = Properties.GetList()
            If list Is Nothing Then Return Nothing
            ' The drop-down is a plain WinForms ListView, and Properties.ShowFooter is ignored; in
            ' DevExpress the look-up drop-down shows a footer when ShowFooter is True.
            Dim lv As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False,
                .HeaderStyle = If(Properties.ShowHeader, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None), .Font = Font}
            Dim cols = ShownColumns()
            Dim total = 0
            For Each c In cols
                Dim w = Math.Max(c.Width, TextRenderer.MeasureText(c.Caption, Font).Width + 12)
                lv.Columns.Add(c.Caption, w)
                total += w
            Next
            Dim sel = Properties.FindRowIndex(EditValue)
            For i = 0 To list.Count - 1
                Dim texts = cols.Select(Function(c) c.GetText(Properties.GetFieldValue(list(i), c.FieldName))).ToArray()
                Dim it As New ListViewItem(texts) With {.Tag = i}
                lv.Items.Add(it)
                For k = 0 To cols.Count - 1
                    lv.Columns(k).Width = Math.Max(lv.Columns(k).Width, Math.Min(300, TextRenderer.MeasureText(texts(k), Font).Width + 12))
                Next
            Next
            total = 0
            For Each ch As ColumnHeader In lv.Columns
                total += ch.Width
            Next
            Dim rowH = Font.Height + 6
            Dim rows = Math.Max(1, Math.Min(list.Count, If(Properties.DropDownRows > 0, Properties.DropDownRows, 7)))
            Dim w2 = Math.Max(Math.Max(Width, Properties.PopupWidth), Math.Max(total + 22, Properties.PopupFormMinSize.Width))
            lv.Size = New Size(w2, rows * rowH + If(Properties.ShowHeader, rowH + 4, 4) + If(list.Count > rows, 0, 2))
            If lv.Columns.Count = 1 Then lv.Columns(0).Width = w2 - 22
            If sel >= 0 Then
                lv.Items(sel).Selected = True
                lv.Items(sel).Focused = True
                lv.EnsureVisible(sel)
            End If
            AddHandler lv.MouseClick, Sub(s, e)
                                          Dim hit = lv.GetItemAt(e.X, e.Y)
                                          If hit IsNot Nothing Then PickRow(CInt(hit.Tag))
                                      End Sub
            AddHandler lv.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter AndAlso lv.SelectedItems.Count > 0 Then
                                           PickRow(CInt(lv.SelectedItems(0).Tag))
                                           e.Handled = True
                                       ElseIf e.KeyCode = Keys.Escape Then
                                           ClosePopup()
                                           e.Handled = True
                                       End If
                                   End Sub
            Return lv
        End Function

        Private Sub PickRow(index As Integer)
            Dim list = Properties.GetList()
            If list Is Nothing OrElse index < 0 OrElse index >= list.Count Then Return
            AcceptPopupValue(Properties.GetFieldValue(list(index), Properties.ValueMember))
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly OrElse IsPopupOpen Then Return
            Dim list = Properties.GetList()
            If list Is Nothing Then Return
            If (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) AndAlso Not e.Alt AndAlso Not InGrid Then
                Dim i = Properties.FindRowIndex(EditValue) + If(e.KeyCode = Keys.Down, 1, -1)
                If i >= 0 AndAlso i < list.Count Then PickRow(i)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Delete AndAlso e.Control AndAlso Properties.AllowNullInput <> Utils.DefaultBoolean.False Then
                SetEditValue(Nothing, True)
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>A text editor with a drop-down list of Properties.Items.</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Private pLastIndex As Integer = -1

        Public Sub New()
            Me.New(New RepositoryItemComboBox, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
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

        ''' <summary>The entries the drop-down lists.</summary>
        Protected Overridable Function ListItems() As IList
            Return Properties.Items
        End Function

        ''' <summary>The value an entry stands for.</summary>
        Protected Overridable Function ItemValue(item As Object) As Object
            Return item
        End Function

        Protected Overridable Function ItemText(item As Object) As String
            Return Convert.ToString(item)
        End Function

        Public Property SelectedIndex As Integer
            Get
                Dim items = ListItems()
                For i = 0 To items.Count - 1
                    If ImageComboBoxItemCollection.ValuesEqual(ItemValue(items(i)), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                Dim items = ListItems()
                EditValue = If(value >= 0 AndAlso value < items.Count, ItemValue(items(value)), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                If i >= 0 Then Return ListItems()(i)
                Return EditValue
            End Get
            Set(value As Object)
                EditValue = ItemValue(value)
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            Dim i = SelectedIndex
            If i <> pLastIndex Then
                pLastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim items = ListItems()
            Dim lb As New ListBox With {.IntegralHeight = False, .Font = Font, .BorderStyle = BorderStyle.FixedSingle}
            For Each it In items
                lb.Items.Add(ItemText(it))
            Next
            Dim rows = Math.Max(1, Math.Min(items.Count, Math.Max(1, Properties.DropDownRows)))
            lb.Size = New Size(Math.Max(Width, 60), rows * lb.ItemHeight + 4)
            lb.SelectedIndex = SelectedIndex
            AddHandler lb.MouseClick, Sub(s, e)
                                          Dim i = lb.IndexFromPoint(e.Location)
                                          If i >= 0 Then AcceptPopupValue(ItemValue(ListItems()(i)))
                                      End Sub
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter AndAlso lb.SelectedIndex >= 0 Then
                                           AcceptPopupValue(ItemValue(ListItems()(lb.SelectedIndex)))
                                           e.Handled = True
                                       ElseIf e.KeyCode = Keys.Escape Then
                                           ClosePopup()
                                       End If
                                   End Sub
            Return lb
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly OrElse IsPopupOpen OrElse InGrid OrElse e.Alt Then Return
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                Dim i = SelectedIndex + If(e.KeyCode = Keys.Down, 1, -1)
                If i >= 0 AndAlso i < ListItems().Count Then SetEditValue(ItemValue(ListItems()(i)), True)
                e.Handled = True
            End If
        End Sub
    End Class

    ''' <summary>A combo box whose entries are ImageComboBoxItems: EditValue is the item's Value,
    ''' the text its Description, with its image from SmallImages.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        ''' <summary>
        ''' This stub has only Friend constructors, so the editor cannot be created with New
        ''' ImageComboBoxEdit() outside this assembly, unlike the DevExpress ImageComboBoxEdit,
        ''' which has a public parameterless constructor.
        ''' </summary>
        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Function ListItems() As IList
            Return Properties.Items
        End Function

        Protected Overrides Function ItemValue(item As Object) As Object
            Dim ic = TryCast(item, ImageComboBoxItem)
            If ic IsNot Nothing Then Return ic.Value
            Return item
        End Function

        Protected Overrides Function ItemText(item As Object) As String
            Dim ic = TryCast(item, ImageComboBoxItem)
            If ic IsNot Nothing Then Return ic.Description
            Return Convert.ToString(item)
        End Function
    End Class

    ''' <summary>A date editor: typed dates or a calendar drop-down; EditValue is a Date or Nothing.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Public Sub New()
            Me.New(New RepositoryItemDateEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        ''' <summary>The date (DateTime.MinValue while there is none).</summary>
        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Dim d As Date
                If Not IsNullValue(EditValue) AndAlso Date.TryParse(Convert.ToString(EditValue), d) Then Return d
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function GetEditText(value As Object) As String
            If IsNullValue(value) Then Return ""
            If TypeOf value Is Date Then
                Dim f = If(Properties.EditFormat.FormatString <> "", Properties.EditFormat.FormatString, Properties.DisplayFormat.FormatString)
                If f <> "" Then Return Utils.FormatInfo.FormatValue(value, f)
                Return CDate(value).ToShortDateString()
            End If
            Return Convert.ToString(value)
        End Function

        Protected Overrides Function ParseEditText(text As String, ByRef value As Object) As Boolean
            If text.Trim() = "" Then
                value = Nothing
                Return True
            End If
            Dim d As Date
            If Not Date.TryParse(text, d) Then Return False
            ' Keeps the value as it is while the text still stands for the same date.
            If TypeOf EditValue Is Date AndAlso CDate(EditValue).Date = d.Date AndAlso d.TimeOfDay = TimeSpan.Zero Then d = CDate(EditValue)
            value = d
            Return True
        End Function

        Protected Overrides Function CreatePopupControl() As Control
            ' The calendar is sized in the font of the drop-down it is shown in (the menu font), so
            ' the drop-down gets the size of the calendar it shows.
            Dim mc As New MonthCalendar With {.MaxSelectionCount = 1, .Font = SystemFonts.MenuFont}
            If TypeOf EditValue Is Date Then mc.SetDate(CDate(EditValue))
            AddHandler mc.DateSelected, Sub(s, e) AcceptPopupValue(e.Start.Date)
            AddHandler mc.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then
                                           AcceptPopupValue(mc.SelectionStart.Date)
                                       ElseIf e.KeyCode = Keys.Escape Then
                                           ClosePopup()
                                       End If
                                   End Sub
            mc.Size = mc.PreferredSize
            Return mc
        End Function
    End Class

    ''' <summary>A one-line view of a long text, edited in a drop-down memo.</summary>
    Public Class MemoExEdit
        Inherits PopupBaseEdit

        Public Sub New()
            Me.New(New RepositoryItemMemoExEdit, False)
        End Sub

        Friend Sub New(item As RepositoryItem)
            Me.New(item, True)
        End Sub

        Friend Sub New(item As RepositoryItem, inGrid As Boolean)
            MyBase.New(item, inGrid)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoExEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoExEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides ReadOnly Property CanOpenPopup As Boolean
            Get
                Return Enabled
            End Get
        End Property

        Protected Overrides Function CreatePopupControl() As Control
            Dim pnl As New Panel With {.Size = New Size(Math.Max(Width, Properties.PopupFormSize.Width), Properties.PopupFormSize.Height), .BorderStyle = BorderStyle.FixedSingle}
            Dim tb As New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill,
                .Text = If(IsNullValue(EditValue), "", Convert.ToString(EditValue)), .ReadOnly = Properties.ReadOnly}
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 30, .FlowDirection = FlowDirection.RightToLeft}
            Dim cancel As New Button With {.Text = "Cancel", .AutoSize = True}
            Dim ok As New Button With {.Text = "OK", .AutoSize = True, .Enabled = Not Properties.ReadOnly}
            AddHandler ok.Click, Sub() AcceptPopupValue(tb.Text)
            AddHandler cancel.Click, Sub() ClosePopup()
            bar.Controls.Add(cancel)
            bar.Controls.Add(ok)
            pnl.Controls.Add(tb)
            pnl.Controls.Add(bar)
            Return pnl
        End Function
    End Class

End Namespace
