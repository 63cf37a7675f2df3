' A two-list picker: a dictionary of key and display-text pairs fills lstDefault, and the user
' moves texts into lstSelected by the side buttons, by double-click or by drag, then reorders
' lstSelected with the top, up, down and bottom buttons. Intialize must run first, because it
' stores the dictionary that GetSelectedItemKeys, GetSelectedItemsDic and SetSelectedItemKeys use
' to map shown text back to keys and keys to text. Drag state lives in pListBox and pPointer:
' MouseDown sets them, MouseMove starts the drag from them, and DragDrop consumes and resets them.
' The move helpers catch and discard exceptions.
Imports DevExpress.XtraEditors

Partial Public Class DualList
    ''' <summary>
    ''' Maps key to display text; the lists hold only the texts, so every key lookup goes through
    ''' this dictionary.
    ''' </summary>
    Private plstDefaultItems As Dictionary(Of String, String)
    ''' <summary>
    ''' Read only by InitializeLists, so changing HideTopButtons after initialization does not
    ''' change button visibility until the lists are initialized again.
    ''' </summary>
    Private Property pHideTopButtons As Boolean
    ''' <summary>
    ''' Press point in the source list's client coordinates; Point.Empty means no drag is pending.
    ''' </summary>
    Private pPointer As Point
    ''' <summary>
    ''' The list box where the left button went down, and the drag source; Nothing when no drag is
    ''' pending.
    ''' </summary>
    Private pListBox As ListBoxControl

    Public Sub New()
        InitializeComponent()
        AddHandler lstDefault.MouseDown, AddressOf ListBoxControl_MouseDown
        AddHandler lstSelected.MouseDown, AddressOf ListBoxControl_MouseDown
    End Sub

    ''' <summary>
    ''' Setting this does not refill the lists; Intialize does both.
    ''' </summary>
    Public Property lstDefaultItems As Dictionary(Of String, String)
        Get
            Return plstDefaultItems
        End Get
        Set(ByVal value As Dictionary(Of String, String))
            plstDefaultItems = value
        End Set
    End Property

    Public Property HideTopButtons As Boolean
        Get
            Return pHideTopButtons
        End Get
        Set(ByVal value As Boolean)
            pHideTopButtons = value
        End Set
    End Property

#Region "Intialize"

    Public Sub Intialize(ByVal dictDefault As Dictionary(Of String, String))
        InitializeLists(dictDefault)
    End Sub
    ''' <summary>
    ''' The flag is stored before the lists are filled so InitializeLists applies it to the buttons.
    ''' </summary>
    Public Sub Intialize(ByVal dictDefault As Dictionary(Of String, String), ByVal HideTopButtons As Boolean)
        pHideTopButtons = HideTopButtons
        InitializeLists(dictDefault)
    End Sub
#End Region

#Region "Helper Methods"

    ''' <summary>
    ''' dictDefault must not be Nothing; its values fill lstDefault in enumeration order and
    ''' lstSelected starts empty.
    ''' </summary>
    Private Sub InitializeLists(ByVal dictDefault As Dictionary(Of String, String))

        lstDefault.Items.Clear()
        lstSelected.Items.Clear()

        lstDefaultItems = dictDefault

        For Each item As String In dictDefault.Values
            lstDefault.Items.Add(item)
        Next

        BtnTop.Visible = Not HideTopButtons
        btnBottom.Visible = Not HideTopButtons

    End Sub

    ''' <summary>
    ''' Builds a comma-joined key string in lstSelected order by searching the dictionary values for
    ''' each shown text; for {"a":"Apple","b":"Banana"} with Banana then Apple selected the result
    ''' is "b,a", and an empty list gives an empty string.
    ''' </summary>
    Public Function GetSelectedItemKeys() As String
        Dim selectedlst As IEnumerator
        Dim selectedItems As List(Of String) = New List(Of String)
        Dim SelectedKeys As List(Of String) = New List(Of String)
        Dim selectedString As String
        'get every selected item
        selectedlst = lstSelected.Items.GetEnumerator
        Do While selectedlst.MoveNext = True
            Dim selectedItem As Object = selectedlst.Current

            ' If several keys share the same text, the first match in enumeration order wins.
            SelectedKeys = (From item In lstDefaultItems Where item.Value = selectedItem Select item.Key).ToList 'get the corresponding key
            selectedItems.Add(SelectedKeys(0))
        Loop

        selectedString = String.Join(",", selectedItems.ToArray())
        Return selectedString
    End Function

    ''' <summary>
    ''' Same reverse lookup as GetSelectedItemKeys, but returns key and text pairs in lstSelected
    ''' order; Add throws if two selected texts resolve to the same key.
    ''' </summary>
    Public Function GetSelectedItemsDic() As Dictionary(Of String, String)
        Dim lstDic As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Dim SelectedList As IEnumerator

        SelectedList = lstSelected.Items.GetEnumerator
        Do While SelectedList.MoveNext = True
            Dim selectedItem As Object = SelectedList.Current

            lstDic.Add((From item In lstDefaultItems Where item.Value = selectedItem.ToString Select item.Key).First(), selectedItem.ToString)
        Loop
        Return lstDic
    End Function

    ''' <summary>
    ''' Restores a selection from comma-separated keys: any selected texts go back to lstDefault,
    ''' then each key's text moves across in key order. Nothing, an empty string or no dictionary
    ''' leaves the lists unchanged.
    ''' </summary>
    Public Sub SetSelectedItemKeys(ByVal ItemKeys As String)

        If String.IsNullOrEmpty(ItemKeys) Then
            Exit Sub
        End If

        If lstDefaultItems Is Nothing Then Exit Sub
        ' Keys are lowercased and not trimmed, so "a, B" looks up "a" and " b"; a key missing from
        ' the dictionary throws.
        Dim keysArr() As String = Split(ItemKeys.ToLower, ",")

        'clear the list box
        For Each oldItem As Object In lstSelected.Items
            ' Returned texts are appended at the end of lstDefault rather than put back in their
            ' first order.
            lstDefault.Items.Add(oldItem)
        Next
        lstSelected.Items.Clear()
        'load the selected items
        For i As Integer = 0 To UBound(keysArr)
            lstSelected.Items.Add(lstDefaultItems(keysArr(i)))
            ' Remove by value takes out the first equal text.
            lstDefault.Items.Remove(lstDefaultItems(keysArr(i)))
        Next
    End Sub

    Private Sub ListBoxControl1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDefault.MouseDoubleClick
        Move(lstDefault, lstSelected)
    End Sub

    Private Sub ListBoxControl2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSelected.MouseDoubleClick
        Move(lstSelected, lstDefault)

    End Sub


    ''' <summary>
    ''' Wired in the constructor rather than by Handles; both lists share this handler.
    ''' </summary>
    Private Sub ListBoxControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The press point and its list box start a drag; MouseMove begins it once the mouse has moved far enough.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.pListBox = TryCast(sender, ListBoxControl)
            Me.pPointer = New Point(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' The drag starts only once the mouse passes the system drag size on either axis; with a 4 by
    ''' 4 size and a press at (10,10), a move to (15,10) starts it. The sender passed as drag data
    ''' is ignored by DragDrop.
    ''' </summary>
    Private Sub ListBoxControl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDefault.MouseMove, lstSelected.MouseMove
        Try
            'Make sure the left button is pressed
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Me.pListBox Is Nothing Then
                    Exit Sub
                End If
                'Only drag if user moved the mouse by a reasonable amount
                If Me.pPointer <> Point.Empty AndAlso (Math.Abs(e.X - Me.pPointer.X) > SystemInformation.DragSize.Width OrElse Math.Abs(e.Y - Me.pPointer.Y) > SystemInformation.DragSize.Height) Then
                    'Start the drag operation
                    Me.pListBox.DoDragDrop(sender, DragDropEffects.Move)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The item is found again from the source list at the stored press point, and the drop point
    ''' picks the insert index in the target; dropping in the same list reorders it. Finally clears
    ''' the drag state even after an early Exit Sub.
    ''' </summary>
    Private Sub ListBoxControl_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstDefault.DragDrop, lstSelected.DragDrop
        Try
            Try
                Dim oObject As Object
                Dim ctrListBox As ListBoxControl
                Dim pPoint As Point

                If Me.pListBox Is Nothing Then
                    Exit Sub
                End If

                ctrListBox = TryCast(sender, ListBoxControl)
                pPoint = New Point(e.X, e.Y)
                ' DragEventArgs gives screen coordinates, so they are converted before the hit
                ' test.
                pPoint = ctrListBox.PointToClient(pPoint)
                'Find the index to insert the item
                Dim nIndex As Int32 = ctrListBox.IndexFromPoint(pPoint)
                'Item to be moved
                oObject = Me.pListBox.Items(Me.pListBox.IndexFromPoint(Me.pPointer))
                'Check if the item is valid
                If oObject Is Nothing Then Exit Sub
                ' A cross-list drop is refused when the target already holds an equal text, so no
                ' text appears in both lists.
                If ctrListBox IsNot Me.pListBox AndAlso ctrListBox.Items.Contains(oObject) = True Then Exit Sub
                'Remove the item from the source listbox
                Me.pListBox.Items.Remove(oObject)

                'Check if the item being moved is dragged over a blank area i.e. index returned is negative
                If nIndex = -1 Then
                    ' IndexFromPoint returns -1 over empty space below the items, so the item is
                    ' appended.
                    ctrListBox.Items.Add(oObject)
                Else
                    'No need to check if the index is larger than the item count, .NET handles this situation and inserts the item at the end of the list
                    ctrListBox.Items.Insert(nIndex, oObject)
                End If


            Catch ex As Exception
            End Try
        Finally
            Me.pListBox = Nothing
            Me.pPointer = Point.Empty
        End Try
    End Sub
    ''' <summary>
    ''' Setting Effect to Move lets DragDrop fire on this list; the next handler does the same for
    ''' lstSelected.
    ''' </summary>
    Private Sub ListBoxControl1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstDefault.DragOver
        e.Effect = DragDropEffects.Move
    End Sub

    Private Sub ListBoxControl2_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstSelected.DragOver
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Moves the selected item to the end of the target and selects it there; with nothing selected
    ''' nothing happens.
    ''' </summary>
    Private Sub Move(ByVal listBox As ListBoxControl, tolistBox As ListBoxControl)
        Try
            Dim item As Object
            If listBox Is Nothing Or tolistBox Is Nothing Then Exit Sub
            If listBox.SelectedIndex < 0 Then Exit Sub
            item = listBox.Items(listBox.SelectedIndex)
            listBox.Items.Remove(item)
            tolistBox.Items.Add(item)
            tolistBox.SelectedIndex = tolistBox.Items.Count - 1
        Catch ex As Exception

        End Try

    End Sub


    Private Sub MoveTop(ByVal listBox As ListBoxControl)
        Try
            If listBox.SelectedIndex < 0 Then Exit Sub
            Dim item As Object = listBox.Items(listBox.SelectedIndex)
            listBox.Items.Remove(item)
            listBox.Items.Insert(0, item)
            listBox.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MoveBottom(ByVal listBox As ListBoxControl)
        Try
            If listBox.SelectedIndex < 0 Then Exit Sub
            Dim item As Object = listBox.Items(listBox.SelectedIndex)
            listBox.Items.Remove(item)
            listBox.Items.Add(item)
            listBox.SelectedIndex = listBox.Items.Count - 1
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The index is taken before removal; with 3 items and the last one selected, nIndex is 3,
    ''' ItemCount drops to 2, the clamp sets nIndex to 2, and the item stays last.
    ''' </summary>
    Private Sub MoveDown(ByVal listBox As ListBoxControl)
        Try
            If listBox.SelectedIndex < 0 Then Exit Sub
            Dim item As Object = listBox.Items(listBox.SelectedIndex)
            Dim nIndex As Integer = listBox.SelectedIndex + 1
            listBox.Items.Remove(item)
            If nIndex > listBox.ItemCount - 1 Then nIndex = listBox.ItemCount
            listBox.Items.Insert(nIndex, item)
            listBox.SelectedIndex = nIndex
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The first item clamps to index 0 and stays where it is.
    ''' </summary>
    Private Sub MoveUp(ByVal listBox As ListBoxControl)
        Try
            If listBox.SelectedIndex < 0 Then Exit Sub
            Dim item As Object = listBox.Items(listBox.SelectedIndex)
            Dim nIndex As Integer = listBox.SelectedIndex - 1
            listBox.Items.Remove(item)
            If nIndex < 0 Then nIndex = 0
            listBox.Items.Insert(nIndex, item)
            listBox.SelectedIndex = nIndex
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "UI Events"

    Private Sub BtnTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTop.Click
        MoveTop(lstSelected)
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        MoveUp(lstSelected)
    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
        MoveDown(lstSelected)
    End Sub

    Private Sub btnBottom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBottom.Click
        MoveBottom(lstSelected)
    End Sub

    ''' <summary>
    ''' btnLeft moves texts into lstSelected and BtnRight moves them back.
    ''' </summary>
    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Move(lstDefault, lstSelected)
    End Sub

    Private Sub BtnRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRight.Click
        Move(lstSelected, lstDefault)
    End Sub
#End Region

    ''' <summary>
    ''' Sets Enabled on the control itself, which also affects both lists and every button inside
    ''' it.
    ''' </summary>
    Public Sub EnabledDisabled(ByVal Enabled As Boolean)
        Me.Enabled = Enabled
    End Sub


End Class
