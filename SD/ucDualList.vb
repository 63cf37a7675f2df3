Imports System.Windows.Forms

Namespace SD

    ''' <summary>
    ''' Two lists side by side: the items still available and the chosen ones (in their order),
    ''' with buttons to move items across and up/down. Items are key/caption pairs.
    ''' </summary>
    Public Class ucDualList
        Inherits UserControl

        ''' <summary>
        ''' The object both list boxes hold. ToString makes the boxes show the caption, while the
        ''' key travels with the item between lists and back out through GetItems.
        ''' </summary>
        Private Class ListItem
            Public Key As String
            Public Caption As String
            Public Overrides Function ToString() As String
                Return Caption
            End Function
        End Class

#Region " Attributes "
        Private pAvailable As ListBox
        Private pChosen As ListBox
        ''' <summary>
        ''' One ToolTip serves every button and the chosen list; NewButton uses it, so it must exist
        ''' before the buttons are made.
        ''' </summary>
        Private pToolTip As ToolTip
        ''' <summary>
        ''' Title, group and caption only feed the chosen list's tooltip text.
        ''' </summary>
        Private pTitle As String = ""
        Private pGroup As String = ""
        Private pCaption As String = ""
        Private pSorted As Boolean
#End Region

        Public Sub New()
            pToolTip = New ToolTip
            Dim Layout As New TableLayoutPanel
            Layout.Dock = DockStyle.Fill
            Layout.ColumnCount = 4
            Layout.RowCount = 1
            ' The columns hold the available list, the move buttons, the chosen list and the order
            ' buttons. The two lists share the width left by the auto-sized button columns
            ' equally.
            Layout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            Layout.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            Layout.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            Layout.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            Layout.RowStyles.Add(New RowStyle(SizeType.Percent, 100))

            pAvailable = NewList()
            pChosen = NewList()
            ' Double-clicking a list moves its selected items across, the same as the > and <
            ' buttons.
            AddHandler pAvailable.DoubleClick, AddressOf AddBtn_Click
            AddHandler pChosen.DoubleClick, AddressOf RemoveBtn_Click

            Dim Moves As New FlowLayoutPanel
            Moves.FlowDirection = FlowDirection.TopDown
            Moves.AutoSize = True
            Moves.WrapContents = True
            Moves.Dock = DockStyle.Fill
            Moves.Controls.Add(NewButton(">", "Add the selected items", AddressOf AddBtn_Click))
            Moves.Controls.Add(NewButton(">>", "Add all items", AddressOf AddAllBtn_Click))
            Moves.Controls.Add(NewButton("<", "Remove the selected items", AddressOf RemoveBtn_Click))
            Moves.Controls.Add(NewButton("<<", "Remove all items", AddressOf RemoveAllBtn_Click))

            Dim Order As New FlowLayoutPanel
            Order.FlowDirection = FlowDirection.TopDown
            Order.AutoSize = True
            Order.Dock = DockStyle.Fill
            Order.Controls.Add(NewButton("Up", "Move the item up", AddressOf UpBtn_Click))
            Order.Controls.Add(NewButton("Down", "Move the item down", AddressOf DownBtn_Click))

            Layout.Controls.Add(pAvailable, 0, 0)
            Layout.Controls.Add(Moves, 1, 0)
            Layout.Controls.Add(pChosen, 2, 0)
            Layout.Controls.Add(Order, 3, 0)
            Me.Controls.Add(Layout)
        End Sub

#Region " Methods "
        ''' <summary>
        ''' Items: every item (key, caption); Chosen: the items already chosen, in order. Sorted
        ''' sorts the available list by caption. Title, Group and Caption name the list (tooltip).
        ''' </summary>
        Public Sub Initialize(ByVal Items As Dictionary(Of String, String), ByVal Chosen As Dictionary(Of String, String), ByVal Title As String, _
                              ByVal Sorted As Boolean, ByVal Group As String, ByVal Caption As String)
            pTitle = Title
            pGroup = Group
            pCaption = Caption
            pSorted = Sorted
            ' Both lists are emptied first, so calling Initialize again resets the control rather
            ' than adding to it.
            pAvailable.Items.Clear()
            pChosen.Items.Clear()
            If Chosen IsNot Nothing Then
                ' Chosen items go in first, in the Chosen dictionary's enumeration order; a chosen
                ' key need not appear in Items.
                For Each Item As KeyValuePair(Of String, String) In Chosen
                    pChosen.Items.Add(NewItem(Item.Key, Item.Value, Items))
                Next
            End If
            If Items IsNot Nothing Then
                For Each Item As KeyValuePair(Of String, String) In Items
                    ' Keys present in Chosen are left out of the available list, so after
                    ' Initialize each key from Items sits in only one list.
                    If Chosen Is Nothing OrElse Not Chosen.ContainsKey(Item.Key) Then pAvailable.Items.Add(NewItem(Item.Key, Item.Value, Items))
                Next
            End If
            ' Set after filling. When true, the available list is ordered by caption (the
            ' ListItem's ToString), and items moved back later also land in caption order.
            pAvailable.Sorted = pSorted
            ' Only the non-empty names are joined, group first, e.g. "Sales - Totals - Report", or
            ' just "Report" when group and caption are empty.
            pToolTip.SetToolTip(pChosen, String.Join(" - ", New String() {pGroup, pCaption, pTitle}.Where(Function(s) Not String.IsNullOrEmpty(s)).ToArray))
        End Sub

        ''' <summary>
        ''' The chosen items (key, caption) in their order.
        ''' </summary>
        Public Function GetItems() As Dictionary(Of String, String)
            Dim Items As New Dictionary(Of String, String)
            ' Walks the chosen list from top to bottom; if a key repeats, the indexer keeps the
            ' caption of its last occurrence.
            For Each Item As ListItem In pChosen.Items
                Items(Item.Key) = Item.Caption
            Next
            Return Items
        End Function
#End Region

#Region " Private "
        Private Shared Function NewItem(ByVal Key As String, ByVal Caption As String, ByVal Items As Dictionary(Of String, String)) As ListItem
            Dim Item As New ListItem
            Item.Key = Key
            Item.Caption = Caption
            ' The caption falls back in turn to the caption in Items for that key and then to the
            ' key itself. Key "A1" with no caption anywhere shows "A1".
            If String.IsNullOrEmpty(Item.Caption) AndAlso Items IsNot Nothing AndAlso Items.ContainsKey(Key) Then Item.Caption = Items(Key)
            If String.IsNullOrEmpty(Item.Caption) Then Item.Caption = Key
            Return Item
        End Function

        Private Shared Function NewList() As ListBox
            Dim List As New ListBox
            List.Dock = DockStyle.Fill
            ' MultiExtended allows Shift/Ctrl selection, so MoveItems can move several items in
            ' one click.
            List.SelectionMode = SelectionMode.MultiExtended
            ' Lets the docked box fill its cell exactly instead of shrinking to whole item rows.
            List.IntegralHeight = False
            Return List
        End Function

        Private Function NewButton(ByVal Text As String, ByVal Hint As String, ByVal Handler As EventHandler) As Button
            Dim Btn As New Button
            Btn.Text = Text
            Btn.AutoSize = True
            Btn.AutoSizeMode = AutoSizeMode.GrowAndShrink
            Btn.Margin = New Padding(1)
            pToolTip.SetToolTip(Btn, Hint)
            AddHandler Btn.Click, Handler
            Return Btn
        End Function

        Private Shared Sub MoveItems(ByVal FromList As ListBox, ByVal ToList As ListBox, ByVal All As Boolean)
            ' Items are copied out first, because removing them from FromList while looping over
            ' its Items or SelectedItems would change the collection being looped.
            Dim Moving As New List(Of Object)
            If All Then
                For Each Item As Object In FromList.Items
                    Moving.Add(Item)
                Next
            Else
                For Each Item As Object In FromList.SelectedItems
                    Moving.Add(Item)
                Next
            End If
            For Each Item As Object In Moving
                FromList.Items.Remove(Item)
                ' Moved items are appended to the target in their source order, or placed by
                ' caption when the target is the sorted available list.
                ToList.Items.Add(Item)
            Next
        End Sub

        Private Sub AddBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            MoveItems(pAvailable, pChosen, False)
        End Sub

        Private Sub AddAllBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            MoveItems(pAvailable, pChosen, True)
        End Sub

        Private Sub RemoveBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            MoveItems(pChosen, pAvailable, False)
        End Sub

        Private Sub RemoveAllBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            MoveItems(pChosen, pAvailable, True)
        End Sub

        Private Sub UpBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            MoveChosen(-1)
        End Sub

        Private Sub DownBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            MoveChosen(1)
        End Sub

        Private Sub MoveChosen(ByVal Offset As Integer)
            ' Reordering needs exactly one selected item; with none or several selected the list
            ' stays as it is.
            If pChosen.SelectedIndices.Count <> 1 Then Exit Sub
            Dim Index As Integer = pChosen.SelectedIndex
            Dim NewIndex As Integer = Index + Offset
            ' Up on the first item (NewIndex -1) or Down on the last (NewIndex = Count) does
            ' nothing.
            If NewIndex < 0 OrElse NewIndex >= pChosen.Items.Count Then Exit Sub
            Dim Item As Object = pChosen.Items(Index)
            pChosen.Items.RemoveAt(Index)
            pChosen.Items.Insert(NewIndex, Item)
            ' Selecting the item again at its new place lets repeated clicks keep moving the same
            ' item.
            pChosen.SelectedIndex = NewIndex
        End Sub
#End Region

    End Class

End Namespace
