Imports System.Globalization
Imports System.Windows.Forms

Namespace SD

    ''' <summary>
    ''' The record search of the data forms: lists the BL's records (FindResult, limited by the
    ''' form's extra condition), lets the user narrow them with a condition per column, and writes
    ''' the picked record's columns into SourceDataRow (AddValueBinding); the form then reloads.
    ''' </summary>
    Public Class SDSearchScreen

        ''' <summary>
        ''' Each binding pairs a column of SourceDataRow (Target) with a column of the search
        ''' results (Source); CurrentValue is only read by Show, to choose the row the list starts
        ''' on.
        ''' </summary>
        Private Class ValueBinding
            Public Target As String
            Public Source As String
            Public CurrentValue As Object
        End Class

#Region " Attributes "
        Private pSourceDataRow As DataRow
        ''' <summary>
        ''' Order matters: Show starts the list from the first binding that has a usable
        ''' CurrentValue, and writes every binding whose columns exist once a record is picked.
        ''' </summary>
        Private pBindings As New List(Of ValueBinding)
        Private pBL As ClassManip.IMyUtil
        Private pExtraWhere As String = ""
#End Region

#Region " Properties "
        Public Property SourceDataRow() As DataRow
            Get
                Return pSourceDataRow
            End Get
            Set(ByVal value As DataRow)
                pSourceDataRow = value
            End Set
        End Property
#End Region

#Region " Methods "
        ''' <summary>
        ''' Writes the picked record's SourceColumn into TargetColumn of SourceDataRow; the list
        ''' starts on the record whose SourceColumn is CurrentValue.
        ''' </summary>
        Public Sub AddValueBinding(ByVal TargetColumn As String, ByVal SourceColumn As String, Optional ByVal CurrentValue As Object = Nothing)
            Dim Binding As New ValueBinding
            Binding.Target = TargetColumn
            Binding.Source = SourceColumn
            Binding.CurrentValue = CurrentValue
            pBindings.Add(Binding)
        End Sub

        ''' <summary>
        ''' The BL whose Find/FindResult lists the records; ExtraWhere continues its where clause
        ''' (" And ...").
        ''' </summary>
        Public Sub Initialize(ByVal BL As ClassManip.IMyUtil, ByVal ExtraWhere As String)
            pBL = BL
            ' Nothing becomes "", so FindResult always receives a string, whether or not there is
            ' an extra condition.
            pExtraWhere = IIf(ExtraWhere Is Nothing, "", ExtraWhere).ToString
        End Sub

        Public Function Show() As Boolean
            Try
                ' Without Initialize there is no BL, so Show returns False and opens no window.
                If pBL Is Nothing Then Return False
                ' " Where 1 = 1 " lets the extra condition begin with " And ...". The records are
                ' fetched once here; the conditions typed in the window only filter a DataView
                ' over them and never query again.
                Dim Records As DataTable = pBL.FindResult(" Where 1 = 1 ", pExtraWhere)
                If Records Is Nothing Then Return False
                ' The default pair has a Nothing Key, which tells SDSearchList.OnShown not to
                ' position the list.
                Dim Start As KeyValuePair(Of String, Object) = Nothing
                For Each Binding As ValueBinding In pBindings
                    ' Bindings with Nothing or DBNull, or whose Source column the results lack,
                    ' are skipped. For bindings (CustId, Id, Nothing) and (CustName, Name,
                    ' "Acme"), the list starts on the first record whose Name reads "Acme".
                    If Binding.CurrentValue IsNot Nothing AndAlso Not IsDBNull(Binding.CurrentValue) AndAlso Records.Columns.Contains(Binding.Source) Then
                        Start = New KeyValuePair(Of String, Object)(Binding.Source, Binding.CurrentValue)
                        Exit For
                    End If
                Next
                Using Dialog As New SDSearchList(Records, Start)
                    ' Cancel, closing the window, or OK without a row returns False and leaves
                    ' SourceDataRow unchanged.
                    If Dialog.ShowDialog() <> DialogResult.OK OrElse Dialog.PickedRow Is Nothing Then Return False
                    ' Without a target row, the pick is discarded and Show reports False.
                    If pSourceDataRow Is Nothing Then Return False
                    For Each Binding As ValueBinding In pBindings
                        ' A binding whose Source is not in the results or whose Target is not in
                        ' SourceDataRow is skipped without notice; the others are still written.
                        If Dialog.PickedRow.Table.Columns.Contains(Binding.Source) AndAlso pSourceDataRow.Table.Columns.Contains(Binding.Target) Then
                            pSourceDataRow(Binding.Target) = Dialog.PickedRow(Binding.Source)
                        End If
                    Next
                End Using
                ' True means a record was picked, even if no binding matched a column.
                Return True
            Catch ex As Exception
                ' Any exception, from FindResult or from a value that does not fit its target
                ' column, is reported and gives False. Bindings already written before it stay
                ' written.
                Util.MyUtil.CatchException(ex)
                Return False
            End Try
        End Function
#End Region

    End Class

    ''' <summary>
    ''' The window of SDSearchScreen: a condition per column above the records, OK / Cancel.
    ''' </summary>
    Friend Class SDSearchList
        Inherits Form

        ''' <summary>
        ''' The empty first entry means "no condition"; BuildFilter skips rows whose operator is
        ''' empty.
        ''' </summary>
        Private Shared ReadOnly pOperators As String() = {"", "=", "<>", "<", "<=", ">", ">=", "Contains", "Starts with"}
        Private pView As DataView
        Private pConditions As DataGridView
        Private pRecords As DataGridView
        Private pCount As Label
        Private pPickedRow As DataRow
        Private pStart As KeyValuePair(Of String, Object)

        Public Sub New(ByVal Records As DataTable, ByVal Start As KeyValuePair(Of String, Object))
            pStart = Start
            Me.Text = "Search"
            Me.StartPosition = FormStartPosition.CenterParent
            Me.Size = New Drawing.Size(720, 560)
            Me.MinimizeBox = False
            Me.ShowInTaskbar = False

            pConditions = New DataGridView
            pConditions.Dock = DockStyle.Top
            pConditions.Height = 180
            pConditions.AllowUserToAddRows = False
            pConditions.AllowUserToDeleteRows = False
            pConditions.RowHeadersVisible = False
            pConditions.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            Dim FieldCol As New DataGridViewTextBoxColumn
            FieldCol.HeaderText = "Field"
            FieldCol.ReadOnly = True
            Dim OperatorCol As New DataGridViewComboBoxColumn
            OperatorCol.HeaderText = "Condition"
            OperatorCol.Items.AddRange(pOperators)
            Dim ValueCol As New DataGridViewTextBoxColumn
            ValueCol.HeaderText = "Value"
            pConditions.Columns.AddRange(New DataGridViewColumn() {FieldCol, OperatorCol, ValueCol})
            For Each Col As DataColumn In Records.Columns
                ' Byte-array columns get no condition row.
                If Col.DataType Is GetType(Byte()) Then Continue For
                Dim i As Integer = pConditions.Rows.Add(Col.ColumnName, "", "")
                ' The row's Tag carries the DataColumn, so BuildFilter takes the name and the type
                ' from it, not from the Field cell.
                pConditions.Rows(i).Tag = Col
            Next

            Dim Buttons As New FlowLayoutPanel
            Buttons.Dock = DockStyle.Top
            Buttons.Height = 32
            Dim SearchBtn As New Button
            SearchBtn.Text = "Search"
            AddHandler SearchBtn.Click, AddressOf SearchBtn_Click
            Dim ClearBtn As New Button
            ClearBtn.Text = "Clear"
            AddHandler ClearBtn.Click, AddressOf ClearBtn_Click
            pCount = New Label
            pCount.AutoSize = True
            pCount.Padding = New Padding(0, 6, 0, 0)
            Buttons.Controls.Add(SearchBtn)
            Buttons.Controls.Add(ClearBtn)
            Buttons.Controls.Add(pCount)

            pRecords = New DataGridView
            pRecords.Dock = DockStyle.Fill
            pRecords.ReadOnly = True
            pRecords.AllowUserToAddRows = False
            pRecords.AllowUserToDeleteRows = False
            pRecords.RowHeadersVisible = False
            pRecords.MultiSelect = False
            pRecords.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            pRecords.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            AddHandler pRecords.CellDoubleClick, AddressOf Records_CellDoubleClick
            AddHandler pRecords.KeyDown, AddressOf Records_KeyDown

            Dim Bottom As New FlowLayoutPanel
            Bottom.Dock = DockStyle.Bottom
            Bottom.FlowDirection = FlowDirection.RightToLeft
            Bottom.Height = 32
            Dim CancelBtn As New Button
            CancelBtn.Text = "Cancel"
            CancelBtn.DialogResult = DialogResult.Cancel
            Dim OkBtn As New Button
            OkBtn.Text = "OK"
            AddHandler OkBtn.Click, AddressOf OkBtn_Click
            Bottom.Controls.Add(CancelBtn)
            Bottom.Controls.Add(OkBtn)
            Me.CancelButton = CancelBtn

            ' Controls added later are docked first. Bottom takes the bottom edge, pConditions the
            ' top, Buttons sits under pConditions, and pRecords fills what is left.
            Me.Controls.Add(pRecords)
            Me.Controls.Add(Buttons)
            Me.Controls.Add(pConditions)
            Me.Controls.Add(Bottom)

            ' Filtering changes only this view. PickedRow is still a row of the Records table
            ' passed in.
            pView = New DataView(Records)
            pRecords.DataSource = pView
            ShowCount()
        End Sub

        Public ReadOnly Property PickedRow() As DataRow
            Get
                Return pPickedRow
            End Get
        End Property

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            ' Key is Nothing when Show found no binding to start from.
            If pStart.Key Is Nothing Then Exit Sub
            For i As Integer = 0 To pView.Count - 1
                ' The match is on text, ignoring case. The first matching row is selected and
                ' scrolled to. The view is still unfiltered here, so every record is searched.
                If String.Equals(pView(i)(pStart.Key).ToString, pStart.Value.ToString, StringComparison.OrdinalIgnoreCase) Then
                    pRecords.CurrentCell = pRecords.Rows(i).Cells(0)
                    pRecords.ClearSelection()
                    pRecords.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>
        ''' The filled conditions as a DataView filter (the values become literals of the filter
        ''' expression, never SQL).
        ''' </summary>
        Private Function BuildFilter() As String
            Dim Parts As New List(Of String)
            For Each Row As DataGridViewRow In pConditions.Rows
                ' An untouched or cleared cell reads as "", like the empty operator.
                Dim Op As String = IIf(Row.Cells(1).Value Is Nothing, "", Row.Cells(1).Value).ToString
                Dim Text As String = IIf(Row.Cells(2).Value Is Nothing, "", Row.Cells(2).Value).ToString.Trim
                ' A condition counts only when it has both an operator and a value.
                If Op = "" OrElse Text = "" Then Continue For
                Dim Col As DataColumn = CType(Row.Tag, DataColumn)
                ' Backslash and "]" are escaped so any column name stays one bracketed name; for
                ' example A]B becomes [A\]B].
                Dim Name As String = "[" & Col.ColumnName.Replace("\", "\\").Replace("]", "\]") & "]"
                If Op = "Contains" OrElse Op = "Starts with" Then
                    ' "ab" gives "ab%" for Starts with, and "%ab%" for Contains.
                    Dim Pattern As String = LikeText(Text) & "%"
                    If Op = "Contains" Then Pattern = "%" & Pattern
                    ' Non-text columns are compared as text, so Contains "12" on a number column
                    ' matches 3120.
                    If Col.DataType IsNot GetType(String) Then Name = "Convert(" & Name & ", 'System.String')"
                    Parts.Add(Name & " LIKE '" & Pattern & "'")
                Else
                    ' The other operators compare against a literal of the column's type. Literal
                    ' throws FormatException for unreadable input, and SearchBtn_Click shows that
                    ' as a message.
                    Parts.Add(Name & " " & Op & " " & Literal(Col, Text))
                End If
            Next
            ' All conditions must hold. No conditions gives "", which removes the filter.
            Return String.Join(" AND ", Parts.ToArray)
        End Function

        ''' <summary>
        ''' Single quotes are doubled to stay inside the literal. The wildcards * and %, and the
        ''' brackets, are wrapped in brackets so they match themselves; for example "50%" becomes
        ''' "50[%]".
        ''' </summary>
        Private Shared Function LikeText(ByVal Text As String) As String
            Dim Escaped As New System.Text.StringBuilder
            For Each Ch As Char In Text
                Select Case Ch
                    Case "'"c
                        Escaped.Append("''")
                    Case "*"c, "%"c, "["c, "]"c
                        Escaped.Append("[").Append(Ch).Append("]")
                    Case Else
                        Escaped.Append(Ch)
                End Select
            Next
            Return Escaped.ToString
        End Function

        Private Shared Function Literal(ByVal Col As DataColumn, ByVal Text As String) As String
            Dim Type As Type = Col.DataType
            If Type Is GetType(DateTime) Then
                Dim Value As Date
                If Not Date.TryParse(Text, Value) Then Throw New FormatException(Col.ColumnName & ": """ & Text & """ is not a date.")
                ' The text is read in the user's culture. It is written between # in invariant
                ' month/day/year form, which the filter expression reads the same way in every
                ' culture.
                Return "#" & Value.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            End If
            If Type Is GetType(Boolean) Then
                Select Case Text.ToLowerInvariant
                    ' Matched after lower-casing, so "YES" and "True" also count.
                    Case "1", "true", "yes"
                        Return "true"
                    Case "0", "false", "no"
                        Return "false"
                End Select
                Throw New FormatException(Col.ColumnName & ": """ & Text & """ is not yes or no.")
            End If
            ' The current culture is tried first, then the invariant one. Where the current
            ' culture uses a decimal comma, "1,5" becomes 1.5, and it is written "1.5" for the
            ' filter.
            If Type.IsPrimitive OrElse Type Is GetType(Decimal) Then
                Dim Value As Decimal
                If Not Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, Value) AndAlso _
                   Not Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.InvariantCulture, Value) Then
                    Throw New FormatException(Col.ColumnName & ": """ & Text & """ is not a number.")
                End If
                Return Value.ToString(CultureInfo.InvariantCulture)
            End If
            ' Every other type is compared as a quoted string, with its quotes doubled.
            Return "'" & Text.Replace("'", "''") & "'"
        End Function

        Private Sub ShowCount()
            ' Counts the rows that pass the current filter.
            pCount.Text = pView.Count & " record(s)"
        End Sub

        Private Sub SearchBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            Try
                ' Commits the cell still being edited, so a value just typed is included.
                pConditions.EndEdit()
                ' When BuildFilter throws, this assignment is skipped, so the previous filter and
                ' count stay.
                pView.RowFilter = BuildFilter()
                ShowCount()
            Catch ex As FormatException
                Util.MyUtil.ShowMessage(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub

        Private Sub ClearBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            For Each Row As DataGridViewRow In pConditions.Rows
                ' "" is the empty operator, so the row no longer adds a condition.
                Row.Cells(1).Value = ""
                Row.Cells(2).Value = ""
            Next
            pView.RowFilter = ""
            ShowCount()
        End Sub

        Private Sub Records_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            ' A double-click on the header row (index -1) does not pick.
            If e.RowIndex >= 0 Then Accept()
        End Sub

        Private Sub Records_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                Accept()
                ' Enter is consumed, so the grid does not also move to the next row.
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Private Sub OkBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            Accept()
        End Sub

        Private Sub Accept()
            Dim Picked As DataGridViewRow = pRecords.CurrentRow
            ' The selected row wins over the current cell's row. With full-row selection they are
            ' usually the same.
            If pRecords.SelectedRows.Count > 0 Then Picked = pRecords.SelectedRows(0)
            If Picked Is Nothing Then Exit Sub
            ' The grid is bound to a DataView, so each item is a DataRowView; its Row is the
            ' record in Records.
            pPickedRow = CType(Picked.DataBoundItem, DataRowView).Row
            ' OK is what Show checks. Closing ends the modal ShowDialog.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

    End Class

End Namespace
