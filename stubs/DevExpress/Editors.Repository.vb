' Stand-in for the DevExpress WinForms repository items (DevExpress.XtraEditors.Repository): the
' settings and events of each editor kind. A standalone editor keeps its own item as Properties; a
' grid or tree column shares one item among the in-place editors it opens (CreateEditor), and the
' item turns cell values into display text (GetDisplayText).

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace Global.DevExpress.XtraEditors.Repository

    Public Enum ScrollThumbStyle
        Rectangle
        ArrowDownRight
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
    End Class

    ''' <summary>Settings shared by every editor kind.</summary>
    <ToolboxItem(False)>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private pReadOnly As Boolean
        Private pDisplayFormat As New FormatInfo
        Private pEditFormat As New FormatInfo
        Private pAppearance As New AppearanceObject
        Private pName As String = ""

        ''' <summary>Raised when a setting changes that editors showing this item must redraw for.</summary>
        Friend Event PropertiesChanged As EventHandler
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Click As EventHandler

        Public Sub New()
            AddHandler pAppearance.Changed, Sub(sender, e) OnPropertiesChanged()
        End Sub

        Friend Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        Public Property Name As String
            Get
                Return pName
            End Get
            Set(value As String)
                pName = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return pReadOnly
            End Get
            Set(value As Boolean)
                If pReadOnly = value Then Return
                pReadOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property UseParentBackground As Boolean
        Public Property NullText As String = ""

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return pAppearance
            End Get
        End Property

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return pDisplayFormat
            End Get
        End Property

        Public ReadOnly Property EditFormat As FormatInfo
            Get
                Return pEditFormat
            End Get
        End Property

        ''' <summary>The text a cell or an unfocused editor shows for a value.</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Return pDisplayFormat.GetDisplayText(value)
        End Function

        ''' <summary>Makes an editor of this kind that uses this item's settings and events.</summary>
        Friend Overridable Function CreateEditor() As BaseEdit
            Return New TextEdit(Me)
        End Function

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub

        Friend Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        ''' <summary>
        ''' BeginInit does nothing here, so every setter still raises PropertiesChanged while the
        ''' item is being initialized; DevExpress defers these notifications until EndInit.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            OnPropertiesChanged()
        End Sub
    End Class

#Region "Text and button editors"
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private pMask As New MaskProperties
        Private pPasswordChar As Char

        Public ReadOnly Property Mask As MaskProperties
            Get
                Return pMask
            End Get
        End Property

        Public Property PasswordChar As Char
            Get
                Return pPasswordChar
            End Get
            Set(value As Char)
                pPasswordChar = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property MaxLength As Integer

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim s = MyBase.GetDisplayText(value)
            If pPasswordChar <> ControlChars.NullChar AndAlso s <> "" Then Return New String(pPasswordChar, s.Length)
            Return s
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New MemoEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private WithEvents pButtons As New EditorButtonCollection
        Private pTextEditStyle As TextEditStyles = TextEditStyles.Standard

        Public Event ButtonClick As ButtonPressedEventHandler

        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDropDownWhenReadOnly As DefaultBoolean = DefaultBoolean.Default
        Public Property PopupFormMinSize As Size

        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return pButtons
            End Get
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return pTextEditStyle
            End Get
            Set(value As TextEditStyles)
                pTextEditStyle = value
                OnPropertiesChanged()
            End Set
        End Property

        Private Sub pButtons_CollectionChanged(sender As Object, e As EventArgs) Handles pButtons.CollectionChanged
            OnPropertiesChanged()
        End Sub

        ''' <summary>A new item starts with one button (an ellipsis; a drop-down arrow on list and date editors).</summary>
        Public Sub New()
            pButtons.AddDefault(New EditorButton(If(TypeOf Me Is RepositoryItemComboBox OrElse TypeOf Me Is RepositoryItemLookUpEdit OrElse
                                                    TypeOf Me Is RepositoryItemDateEdit OrElse TypeOf Me Is RepositoryItemPopupContainerEdit OrElse
                                                    TypeOf Me Is RepositoryItemMemoExEdit, ButtonPredefines.Combo, ButtonPredefines.Ellipsis)))
        End Sub

        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New ButtonEdit(Me)
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If pTextEditStyle = TextEditStyles.HideTextEditor Then Return ""
            Return MyBase.GetDisplayText(value)
        End Function
    End Class

    ''' <summary>
    ''' This stub has no PopupControl property, unlike DevExpress, where it names the
    ''' PopupContainerControl shown in the drop-down.
    ''' </summary>
    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemButtonEdit

        Public Property ShowIcon As Boolean = True
        Public Property PopupFormSize As Size = New Size(250, 150)

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New MemoExEdit(Me)
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim s = MyBase.GetDisplayText(value)
            Dim i = s.IndexOfAny({ControlChars.Cr, ControlChars.Lf})
            If i >= 0 Then s = s.Substring(0, i) & "…"
            Return s
        End Function
    End Class
#End Region

#Region "List editors"
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Private WithEvents pItems As New ComboBoxItemCollection

        Public Event SelectedIndexChanged As EventHandler

        Public ReadOnly Property Items As ComboBoxItemCollection
            Get
                Return pItems
            End Get
        End Property

        Public Property DropDownRows As Integer = 7

        Private Sub pItems_CollectionChanged(sender As Object, e As EventArgs) Handles pItems.CollectionChanged
            OnPropertiesChanged()
        End Sub

        Friend Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New ComboBoxEdit(Me)
        End Function
    End Class

    ''' <summary>
    ''' Items starts empty here; the DevExpress RepositoryItemFontEdit lists the installed font
    ''' names itself.
    ''' </summary>
    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Private pItems As New ImageComboBoxItemCollection

        Public Shadows ReadOnly Property Items As ImageComboBoxItemCollection
            Get
                Return pItems
            End Get
        End Property

        Public Property SmallImages As Object
        Public Property GlyphAlignment As HorzAlignment = HorzAlignment.Default

        ''' <summary>The image the SmallImages collection (ImageCollection or ImageList) holds at an index.</summary>
        Friend Function GetImage(index As Integer) As Image
            If index < 0 Then Return Nothing
            Dim ic = TryCast(SmallImages, ImageCollection)
            If ic IsNot Nothing Then Return ic.GetImage(index)
            Dim il = TryCast(SmallImages, ImageList)
            If il IsNot Nothing AndAlso index < il.Images.Count Then Return il.Images(index)
            Return Nothing
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim it = pItems.GetItem(value)
            If it IsNot Nothing Then Return it.Description
            Return MyBase.GetDisplayText(value)
        End Function

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New ImageComboBoxEdit(Me)
        End Function
    End Class

    ''' <summary>A look-up: the editor's value is a ValueMember key of a row of DataSource, shown
    ''' as that row's DisplayMember, picked from a drop-down list of the row's Columns.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Private pDataSource As Object
        Private pDisplayMember As String = ""
        Private pValueMember As String = ""
        Private pColumns As New LookUpColumnInfoCollection

        Public Property DataSource As Object
            Get
                Return pDataSource
            End Get
            Set(value As Object)
                pDataSource = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return pDisplayMember
            End Get
            Set(value As String)
                pDisplayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return pValueMember
            End Get
            Set(value As String)
                pValueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public ReadOnly Property Columns As LookUpColumnInfoCollection
            Get
                Return pColumns
            End Get
        End Property

        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property PopupWidth As Integer

        ''' <summary>Fills Columns with one column per field of the data source.</summary>
        Public Sub PopulateColumns()
            pColumns.Clear()
            For Each pd As PropertyDescriptor In GetItemProperties()
                pColumns.Add(New LookUpColumnInfo(pd.Name, pd.DisplayName))
            Next
        End Sub

        Friend Function GetList() As IList
            If pDataSource Is Nothing Then Return Nothing
            Return TryCast(ListBindingHelper.GetList(pDataSource), IList)
        End Function

        Friend Function GetItemProperties() As PropertyDescriptorCollection
            If pDataSource Is Nothing Then Return New PropertyDescriptorCollection(Nothing)
            Return ListBindingHelper.GetListItemProperties(pDataSource)
        End Function

        ''' <summary>A field of a row of the list (Nothing when there is no such field).</summary>
        Friend Function GetFieldValue(row As Object, field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return row
            Dim pd = GetItemProperties().Find(field, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(row)
        End Function

        ''' <summary>Position in the list of the row whose ValueMember equals the key, or -1.</summary>
        Friend Function FindRowIndex(key As Object) As Integer
            Dim list = GetList()
            If list Is Nothing OrElse key Is Nothing OrElse IsDBNull(key) Then Return -1
            Dim pd As PropertyDescriptor = Nothing
            If pValueMember <> "" Then pd = GetItemProperties().Find(pValueMember, True)
            For i = 0 To list.Count - 1
                Dim v = If(pd Is Nothing, list(i), pd.GetValue(list(i)))
                If ImageComboBoxItemCollection.ValuesEqual(v, key) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>The row of the data source whose ValueMember equals the key (a DataRowView for
        ''' tables and views), or Nothing.</summary>
        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim i = FindRowIndex(keyValue)
            If i < 0 Then Return Nothing
            Return GetList()(i)
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Dim row = GetDataSourceRowByKeyValue(value)
            If row Is Nothing Then Return If(GetList() Is Nothing, Convert.ToString(value), "")
            Dim d = GetFieldValue(row, If(pDisplayMember <> "", pDisplayMember, pValueMember))
            If d Is Nothing OrElse IsDBNull(d) Then Return ""
            Return Convert.ToString(d)
        End Function

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New LookUpEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Private WithEvents pItems As New RadioGroupItemCollection

        Public Event SelectedIndexChanged As EventHandler

        Public ReadOnly Property Items As RadioGroupItemCollection
            Get
                Return pItems
            End Get
        End Property

        Public Property Columns As Integer

        Private Sub pItems_CollectionChanged(sender As Object, e As EventArgs) Handles pItems.CollectionChanged
            OnPropertiesChanged()
        End Sub

        Friend Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim i = pItems.GetItemIndexByValue(value)
            If i >= 0 Then Return pItems(i).Description
            Return MyBase.GetDisplayText(value)
        End Function

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New RadioGroup(Me)
        End Function
    End Class
#End Region

#Region "Date, number and check editors"
    ''' <summary>Settings of the time part of a date editor's drop-down.</summary>
    Public Class VistaTimeProperties
        Implements ISupportInitialize
        Private pButtons As New EditorButtonCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return pButtons
            End Get
        End Property
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Private pVista As New VistaTimeProperties

        Public ReadOnly Property VistaTimeProperties As VistaTimeProperties
            Get
                Return pVista
            End Get
        End Property

        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            If TypeOf value Is Date Then
                If DisplayFormat.FormatString <> "" Then Return FormatInfo.FormatValue(value, DisplayFormat.FormatString)
                Return CDate(value).ToShortDateString()
            End If
            Return Convert.ToString(value)
        End Function

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New DateEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Property AllowMouseWheel As Boolean = True
        Public Property EditMask As String = ""

        ''' <summary>Keeps a value inside MinValue..MaxValue (no limit when both are 0).</summary>
        Friend Function Clamp(v As Decimal) As Decimal
            If MinValue = 0D AndAlso MaxValue = 0D Then Return v
            If v < MinValue Then Return MinValue
            If v > MaxValue Then Return MaxValue
            Return v
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            If DisplayFormat.FormatString <> "" Then Return FormatInfo.FormatValue(value, DisplayFormat.FormatString)
            Dim m = If(Mask.EditMask <> "", Mask.EditMask, EditMask)
            If m <> "" Then Return FormatInfo.FormatValue(value, m)
            Return Convert.ToString(value)
        End Function

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New SpinEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private pCaption As String = ""

        Public Event CheckedChanged As EventHandler

        Public Property Caption As String
            Get
                Return pCaption
            End Get
            Set(value As String)
                pCaption = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property NullStyle As StyleIndeterminate = StyleIndeterminate.Grayed
        Public Property AutoWidth As Boolean
        Public Property GlyphAlignment As HorzAlignment = HorzAlignment.Default

        Friend Sub RaiseCheckedChanged(sender As Object, e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub

        ''' <summary>The check state a value stands for.</summary>
        Friend Function GetCheckState(value As Object) As CheckState
            If ImageComboBoxItemCollection.ValuesEqual(value, ValueChecked) Then Return CheckState.Checked
            If ImageComboBoxItemCollection.ValuesEqual(value, ValueUnchecked) Then Return CheckState.Unchecked
            If value Is Nothing OrElse IsDBNull(value) Then
                Return If(NullStyle = StyleIndeterminate.Unchecked OrElse Not AllowGrayed, CheckState.Unchecked, CheckState.Indeterminate)
            End If
            If TypeOf value Is Boolean Then Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
            Dim d As Decimal
            If Decimal.TryParse(Convert.ToString(value), d) Then Return If(d <> 0D, CheckState.Checked, CheckState.Unchecked)
            Return CheckState.Unchecked
        End Function

        ''' <summary>The value a check state stands for, in the type of the value it replaces.</summary>
        Friend Function GetValue(state As CheckState, oldValue As Object) As Object
            Dim v As Object
            Select Case state
                Case CheckState.Checked : v = ValueChecked
                Case CheckState.Unchecked : v = ValueUnchecked
                Case Else : v = If(ValueGrayed, DBNull.Value)
            End Select
            If v Is Nothing OrElse IsDBNull(v) OrElse oldValue Is Nothing OrElse IsDBNull(oldValue) Then Return v
            If TypeOf v Is Boolean AndAlso Not TypeOf oldValue Is Boolean Then
                Try
                    Return Convert.ChangeType(If(CBool(v), 1, 0), oldValue.GetType())
                Catch ex As Exception
                End Try
            End If
            Return v
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Return If(GetCheckState(value) = CheckState.Checked, "Checked", "Unchecked")
        End Function

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New CheckEdit(Me)
        End Function
    End Class
#End Region

#Region "Pictures, track bars, progress, rich text"
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private pSizeMode As PictureSizeMode = PictureSizeMode.Clip
        Private pZoomPercent As Double = 100

        Public Property SizeMode As PictureSizeMode
            Get
                Return pSizeMode
            End Get
            Set(value As PictureSizeMode)
                pSizeMode = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ZoomPercent As Double
            Get
                Return pZoomPercent
            End Get
            Set(value As Double)
                pZoomPercent = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ShowMenu As Boolean = True

        Public Overrides Function GetDisplayText(value As Object) As String
            Return ""
        End Function

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New PictureEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Private pMinimum As Integer
        Private pMaximum As Integer = 10

        Public Event ValueChanged As EventHandler

        Public Property Minimum As Integer
            Get
                Return pMinimum
            End Get
            Set(value As Integer)
                pMinimum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return pMaximum
            End Get
            Set(value As Integer)
                pMaximum = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property SmallChange As Integer = 1
        Public Property LargeChange As Integer = 5
        Public Property ShowValueToolTip As Boolean

        Friend Sub RaiseValueChanged(sender As Object, e As EventArgs)
            RaiseEvent ValueChanged(sender, e)
        End Sub

        Public Property Middle As Integer
        Public Property ScrollThumbStyle As ScrollThumbStyle = ScrollThumbStyle.Rectangle

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New TrackBarControl(Me)
        End Function
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New ZoomTrackBarControl(Me)
        End Function
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItem
        Private pStopped As Boolean

        Public Property Stopped As Boolean
            Get
                Return pStopped
            End Get
            Set(value As Boolean)
                pStopped = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ProgressViewStyle As ProgressViewStyle = ProgressViewStyle.Broken
        Public Property ProgressAnimationMode As Utils.Drawing.ProgressAnimationMode = Utils.Drawing.ProgressAnimationMode.Default

        Friend Overrides Function CreateEditor() As BaseEdit
            Return New MarqueeProgressBarControl(Me)
        End Function
    End Class

    ''' <summary>Rich text shown in a cell: its plain text (RTF is reduced to text).</summary>
    Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItemMemoEdit

        Public Property ShowCaretInReadOnly As Boolean = True

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim s = MyBase.GetDisplayText(value)
            If s.StartsWith("{\rtf", StringComparison.Ordinal) Then
                Using rtb As New RichTextBox
                    Try
                        rtb.Rtf = s
                        Return rtb.Text
                    Catch ex As ArgumentException
                    End Try
                End Using
            End If
            Return s
        End Function
    End Class
#End Region

    ''' <summary>The repository items a container (grid, tree, bar manager) holds.</summary>
    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)

        Public Sub AddRange(items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace
