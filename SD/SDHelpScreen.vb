Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace SD

    ''' <summary>
    ''' The look-up (F2 help) of the data forms: lists a DataTable and writes the picked row's
    ''' columns into the caller's row, editor or grid cell (AddValueBinding).
    ''' Opened from a field's Validating (BlnFromF2 False) it does nothing while the field still
    ''' shows the row's value, clears the bound values when the field was emptied, and picks
    ''' without asking when exactly one row matches the typed text; otherwise, and from F2, it
    ''' shows the list. BlnBrowsing shows the list of records to open one (the form then reloads).
    ''' Show returns True when a value was taken (or nothing had to be looked up).
    ''' </summary>
    Public Class SDHelpScreen

        ''' <summary>
        ''' One column to fill. Source is read from the picked row and written to Target. Editor or
        ''' Column, when set, marks the field the look-up reads its typed text from, and that field
        ''' is also given the written value (a grid column only while its cell is being edited).
        ''' </summary>
        Private Class ValueBinding
            Public Target As String
            Public Source As String
            Public EmptyValue As Object
            Public Editor As BaseEdit
            Public Column As GridColumn
        End Class

#Region " Attributes "
        Private pBlnFromF2 As Boolean
        Private pTouchScreen As Boolean
        Private pOnlyForDisplay As Boolean
        Private pAutoFitColumn As Boolean
        Private pShowHelpScreenWithOneRecord As Boolean
        Private pBlnBrowsing As Boolean
        Private pSourceDataRow As DataRow
        Private pCallerControl As Control
        Private pGridViewReference As GridView
        Private pHeader As String = ""
        Private pTable As DataTable
        Private pMultiSelect As Boolean
        ''' <summary>
        ''' Kept in the order the bindings were added. CallerBinding takes the first editor binding
        ''' or grid-column binding, StartValue takes the first binding with a usable value, and Pick
        ''' and WriteEmpty write every binding, including repeated ones.
        ''' </summary>
        Private pBindings As New List(Of ValueBinding)
        ''' <summary>
        ''' Keys ignore case. A column never named here stays visible (IsColumnVisible) and keeps
        ''' its automatic width (ColumnWidth returns 0).
        ''' </summary>
        Private pColumnVisible As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        Private pColumnWidth As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>
        ''' Cleared at the start of every Show, so after a cancelled or empty look-up it is empty.
        ''' SelectedRows hands out this same list, so a reference kept by a caller changes with
        ''' later calls.
        ''' </summary>
        Private pSelectedRows As New List(Of DataRow)
#End Region

#Region " Properties "
        ''' <summary>
        ''' True when opened by F2 (always shows the list), False when opened on leaving the field.
        ''' </summary>
        Public Property BlnFromF2() As Boolean
            Get
                Return pBlnFromF2
            End Get
            Set(ByVal value As Boolean)
                pBlnFromF2 = value
            End Set
        End Property

        ''' <summary>
        ''' Larger rows and font for touch screens.
        ''' </summary>
        Public Property TouchScreen() As Boolean
            Get
                Return pTouchScreen
            End Get
            Set(ByVal value As Boolean)
                pTouchScreen = value
            End Set
        End Property

        ''' <summary>
        ''' Shows the list without letting a row be picked.
        ''' </summary>
        Public Property OnlyForDisplay() As Boolean
            Get
                Return pOnlyForDisplay
            End Get
            Set(ByVal value As Boolean)
                pOnlyForDisplay = value
            End Set
        End Property

        Public Property AutoFitColumn() As Boolean
            Get
                Return pAutoFitColumn
            End Get
            Set(ByVal value As Boolean)
                pAutoFitColumn = value
            End Set
        End Property

        ''' <summary>
        ''' Shows the list even when one row matches.
        ''' </summary>
        Public Property ShowHelpScreenWithOneRecord() As Boolean
            Get
                Return pShowHelpScreenWithOneRecord
            End Get
            Set(ByVal value As Boolean)
                pShowHelpScreenWithOneRecord = value
            End Set
        End Property

        Public Property BlnBrowsing() As Boolean
            Get
                Return pBlnBrowsing
            End Get
            Set(ByVal value As Boolean)
                pBlnBrowsing = value
            End Set
        End Property

        ''' <summary>
        ''' The row the picked values are written into (when no grid is referenced).
        ''' </summary>
        Public Property SourceDataRow() As DataRow
            Get
                Return pSourceDataRow
            End Get
            Set(ByVal value As DataRow)
                pSourceDataRow = value
            End Set
        End Property

        Public Property CallerControl() As Control
            Get
                Return pCallerControl
            End Get
            Set(ByVal value As Control)
                pCallerControl = value
            End Set
        End Property

        ''' <summary>
        ''' A grid whose focused row receives the picked values instead of SourceDataRow.
        ''' </summary>
        Public Property GridViewReference() As GridView
            Get
                Return pGridViewReference
            End Get
            Set(ByVal value As GridView)
                pGridViewReference = value
            End Set
        End Property

        ''' <summary>
        ''' The rows picked by the last Show (several when initialized with MultiSelect).
        ''' </summary>
        Public ReadOnly Property SelectedRows() As List(Of DataRow)
            Get
                Return pSelectedRows
            End Get
        End Property

        ''' <summary>
        ''' True once Initialize has given the rows.
        ''' </summary>
        Public ReadOnly Property IsInitialized() As Boolean
            Get
                ' Rows count as given once Initialize stores a table, even an empty one. Without a
                ' table, Show returns False at once.
                Return pTable IsNot Nothing
            End Get
        End Property

        Friend ReadOnly Property Header() As String
            Get
                Return pHeader
            End Get
        End Property

        Friend ReadOnly Property Table() As DataTable
            Get
                Return pTable
            End Get
        End Property

        Friend ReadOnly Property MultiSelect() As Boolean
            Get
                Return pMultiSelect
            End Get
        End Property
#End Region

#Region " Methods "
        ''' <summary>
        ''' Nothing or DBNull leaves the header empty, and SDHelpList then titles its window "Help".
        ''' </summary>
        Public Sub SetHeaderValue(ByVal Title As Object)
            If Title Is Nothing OrElse IsDBNull(Title) Then
                pHeader = ""
            Else
                pHeader = Title.ToString
            End If
        End Sub

        ''' <summary>
        ''' Writes the picked row's SourceColumn into TargetColumn of the row; EmptyValue when the
        ''' field is emptied (while browsing: the shown record's value, to start on it).
        ''' </summary>
        Public Sub AddValueBinding(ByVal TargetColumn As String, ByVal SourceColumn As String, Optional ByVal EmptyValue As Object = Nothing)
            AddBinding(TargetColumn, SourceColumn, EmptyValue, Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' Same, and the editor is the field whose typed text is looked up and which shows the
        ''' picked value.
        ''' </summary>
        Public Sub AddValueBinding(ByVal Editor As BaseEdit, ByVal TargetColumn As String, ByVal SourceColumn As String, Optional ByVal EmptyValue As Object = Nothing)
            AddBinding(TargetColumn, SourceColumn, EmptyValue, Editor, Nothing)
        End Sub

        ''' <summary>
        ''' Same for a grid column of GridViewReference.
        ''' </summary>
        Public Sub AddValueBinding(ByVal Column As GridColumn, ByVal TargetColumn As String, ByVal SourceColumn As String, Optional ByVal EmptyValue As Object = Nothing)
            AddBinding(TargetColumn, SourceColumn, EmptyValue, Nothing, Column)
        End Sub

        ''' <summary>
        ''' The rows to choose from; MultiSelect lets several be picked (SelectedRows).
        ''' </summary>
        Public Sub Initialize(ByVal Table As DataTable, Optional ByVal MultiSelect As Boolean = False)
            ' Only the table and the flag are replaced. Bindings and column settings stay, so
            ' calling this again before another Show keeps the same fields wired to the new rows.
            pTable = Table
            pMultiSelect = MultiSelect
        End Sub

        ''' <summary>
        ''' Hides a column of the list or sets its width (0 keeps the automatic width).
        ''' </summary>
        Public Sub SetColumnProperty(ByVal ColumnName As String, ByVal Visible As Boolean, Optional ByVal Width As Integer = 0)
            ' Both values are stored on every call, so a later call for the same column (any case)
            ' replaces the earlier one. Omitting Width resets a width that was set before to
            ' automatic.
            pColumnVisible(ColumnName) = Visible
            pColumnWidth(ColumnName) = Width
        End Sub

        ''' <summary>
        ''' Decides between taking a value silently and showing SDHelpList. On leaving a field, the
        ''' order of checks matters. An unchanged field returns before anything is written. An
        ''' emptied field writes the EmptyValues. A single match is picked without the list. For
        ''' example, the field shows "a01 " and the row holds "A01": trimmed and case-insensitive
        ''' they are equal, so the result is True and nothing is written. Without an editor or grid
        ''' binding, Typed stays "", so a table with exactly one row is picked without asking.
        ''' </summary>
        Public Function Show() As Boolean
            Try
                pSelectedRows.Clear()
                If pTable Is Nothing Then Return False
                ' Both the typed text and the match list are worked out before the mode check,
                ' because the dialog's starting filter below needs them as well.
                Dim Caller As ValueBinding = CallerBinding()
                Dim Typed As String = ""
                If Caller IsNot Nothing Then Typed = ValueText(CallerValue(Caller)).Trim

                Dim Matches As List(Of DataRow) = MatchRows(Typed)
                If Not pBlnBrowsing AndAlso Not pBlnFromF2 AndAlso Not pOnlyForDisplay Then
                    If Caller IsNot Nothing Then
                        ' A StoredValue of Nothing reads as "", so an empty field with no target
                        ' row also ends here with True and without writing.
                        If String.Equals(Typed, ValueText(StoredValue(Caller)).Trim, StringComparison.OrdinalIgnoreCase) Then Return True
                        If Typed = "" Then
                            WriteEmpty()
                            Return True
                        End If
                    End If
                    If Matches.Count = 1 AndAlso Not pShowHelpScreenWithOneRecord Then
                        Pick(Matches)
                        Return True
                    End If
                End If

                Dim Filter As String = ""
                ' The search box is pre-filled only when the typed text narrows the list. With 50
                ' rows and 3 matches it starts with the text. With 0 or 50 matches it starts empty
                ' and shows all rows. The dialog filters by containment, so it can show more rows
                ' than exact Matches: "10" may exactly match two codes while "100" also contains
                ' it.
                If Not pBlnFromF2 AndAlso Not pBlnBrowsing AndAlso Matches.Count > 0 AndAlso Matches.Count < pTable.Rows.Count Then Filter = Typed
                ' Using disposes the dialog on every path out, including the Return inside. Pick
                ' copies the picked rows into pSelectedRows before that happens.
                Using Dialog As New SDHelpList(Me, Filter, StartValue())
                    Dim Owner As Form = Nothing
                    If pCallerControl IsNot Nothing Then Owner = pCallerControl.FindForm()
                    ' OnlyForDisplay never writes a value, even if the dialog closes with OK.
                    If Dialog.ShowDialog(Owner) = DialogResult.OK AndAlso Not pOnlyForDisplay AndAlso Dialog.PickedRows.Count > 0 Then
                        Pick(Dialog.PickedRows)
                        Return True
                    End If
                End Using
                ' On a cancelled look-up from leaving an editor, the editor is put back to the
                ' row's stored value, so unresolved typed text does not stay on screen. A
                ' grid-column caller is left as it is.
                If Not pBlnFromF2 AndAlso Not pBlnBrowsing AndAlso Caller IsNot Nothing AndAlso Caller.Editor IsNot Nothing Then
                    Caller.Editor.EditValue = StoredValue(Caller)
                End If
                Return False
            Catch ex As Exception
                Util.MyUtil.CatchException(ex)
                Return False
            End Try
        End Function
#End Region

#Region " Friend "
        Friend Function IsColumnVisible(ByVal ColumnName As String) As Boolean
            If pColumnVisible.ContainsKey(ColumnName) Then Return pColumnVisible(ColumnName)
            Return True
        End Function

        ''' <summary>
        ''' 0 means no fixed width, and SDHelpList applies only widths above 0.
        ''' </summary>
        Friend Function ColumnWidth(ByVal ColumnName As String) As Integer
            If pColumnWidth.ContainsKey(ColumnName) Then Return pColumnWidth(ColumnName)
            Return 0
        End Function

        ''' <summary>
        ''' The list's filter: rows where some column contains the text.
        ''' </summary>
        Friend Shared Function ContainsFilter(ByVal Table As DataTable, ByVal Text As String) As String
            ' Builds a DataColumn expression. Quotes are doubled for the string literal, and the
            ' LIKE wildcards and brackets are wrapped in brackets so they match literally. For
            ' example, 50% gives LIKE '%50[%]%'. Blank text gives "", which shows every row.
            If Text Is Nothing OrElse Text.Trim = "" Then Return ""
            Dim Escaped As New System.Text.StringBuilder
            For Each Ch As Char In Text.Trim
                Select Case Ch
                    Case "'"c
                        Escaped.Append("''")
                    Case "*"c, "%"c, "["c, "]"c
                        Escaped.Append("[").Append(Ch).Append("]")
                    Case Else
                        Escaped.Append(Ch)
                End Select
            Next
            Dim Parts As New List(Of String)
            For Each Col As DataColumn In Table.Columns
                ' Byte array and Object columns are skipped, because their text form is not
                ' searchable. A table with only such columns yields "" and so no filter.
                If Col.DataType Is GetType(Byte()) OrElse Col.DataType Is GetType(Object) Then Continue For
                ' Every column is compared as text, so the number 1250 matches "25". Backslash and
                ' closing bracket are escaped inside the bracketed column name.
                Parts.Add("Convert([" & Col.ColumnName.Replace("\", "\\").Replace("]", "\]") & "], 'System.String') LIKE '%" & Escaped.ToString & "%'")
            Next
            Return String.Join(" OR ", Parts.ToArray)
        End Function
#End Region

#Region " Private "
        ''' <summary>
        ''' Always appends. Nothing is checked or merged, so adding the same target twice writes it
        ''' twice.
        ''' </summary>
        Private Sub AddBinding(ByVal TargetColumn As String, ByVal SourceColumn As String, ByVal EmptyValue As Object, ByVal Editor As BaseEdit, ByVal Column As GridColumn)
            Dim Binding As New ValueBinding
            Binding.Target = TargetColumn
            Binding.Source = SourceColumn
            Binding.EmptyValue = EmptyValue
            Binding.Editor = Editor
            Binding.Column = Column
            pBindings.Add(Binding)
        End Sub

        ''' <summary>
        ''' The binding of the field the look-up was opened from (first editor or grid column).
        ''' </summary>
        Private Function CallerBinding() As ValueBinding
            ' Walks the bindings in add order. A grid-column binding counts only when
            ' GridViewReference is set, which CallerValue relies on. Returning Nothing makes Show
            ' treat the field as empty-typed.
            For Each Binding As ValueBinding In pBindings
                If Binding.Editor IsNot Nothing Then Return Binding
                If Binding.Column IsNot Nothing AndAlso pGridViewReference IsNot Nothing Then Return Binding
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' What the field shows now (the typed text).
        ''' </summary>
        Private Function CallerValue(ByVal Binding As ValueBinding) As Object
            ' Uses the editor's Text, which is the shown text rather than EditValue. In a grid,
            ' the in-place editor's value is read while the bound column is being edited, because
            ' it has not yet been posted to the cell.
            If Binding.Editor IsNot Nothing Then Return Binding.Editor.Text
            If pGridViewReference.IsEditing AndAlso pGridViewReference.FocusedColumn Is Binding.Column Then Return pGridViewReference.EditingValue
            Return pGridViewReference.GetFocusedRowCellValue(Binding.Column)
        End Function

        ''' <summary>
        ''' The value the row holds for the binding.
        ''' </summary>
        Private Function StoredValue(ByVal Binding As ValueBinding) As Object
            ' Prefers the DataRow that owns the target column. Without one, it falls back to the
            ' grid cell, and otherwise to Nothing, which ValueText reads as "".
            Dim Row As DataRow = TargetRow(Binding.Target)
            If Row IsNot Nothing Then Return Row(Binding.Target)
            If Binding.Column IsNot Nothing AndAlso pGridViewReference IsNot Nothing Then Return pGridViewReference.GetFocusedRowCellValue(Binding.Column)
            Return Nothing
        End Function

        ''' <summary>
        ''' The grid's focused row wins when it has the column. SourceDataRow is used only if it is
        ''' not deleted, since reading a deleted row's current values raises an exception. The
        ''' column check lets one binding list serve rows of different tables.
        ''' </summary>
        Private Function TargetRow(ByVal Column As String) As DataRow
            If pGridViewReference IsNot Nothing Then
                Dim GridRow As DataRow = pGridViewReference.GetFocusedDataRow()
                If GridRow IsNot Nothing AndAlso GridRow.Table.Columns.Contains(Column) Then Return GridRow
            End If
            If pSourceDataRow IsNot Nothing AndAlso pSourceDataRow.RowState <> DataRowState.Deleted AndAlso pSourceDataRow.Table.Columns.Contains(Column) Then Return pSourceDataRow
            Return Nothing
        End Function

        ''' <summary>
        ''' Rows equal to the typed text in some column, else rows containing it (all rows when
        ''' nothing is typed).
        ''' </summary>
        Private Function MatchRows(ByVal Typed As String) As List(Of DataRow)
            ' Exact matches come first. The trimmed, case-insensitive text of any column counts.
            ' Typing "10" finds only rows holding "10" when one exists. Only if none does are rows
            ' containing it used, such as "100" or "2101". An empty text returns every row that is
            ' not deleted.
            Dim Found As New List(Of DataRow)
            For Each Row As DataRow In pTable.Rows
                If Row.RowState = DataRowState.Deleted Then Continue For
                If Typed = "" Then
                    Found.Add(Row)
                Else
                    For Each Value As Object In Row.ItemArray
                        If String.Equals(ValueText(Value).Trim, Typed, StringComparison.OrdinalIgnoreCase) Then
                            Found.Add(Row)
                            Exit For
                        End If
                    Next
                End If
            Next
            If Found.Count > 0 OrElse Typed = "" Then Return Found
            ' A DataView shows current rows by default, so deleted rows also stay out of this
            ' containment pass.
            Dim View As New DataView(pTable)
            View.RowFilter = ContainsFilter(pTable, Typed)
            For Each RowView As DataRowView In View
                Found.Add(RowView.Row)
            Next
            Return Found
        End Function

        ''' <summary>
        ''' The source column and value of the record to start the list on.
        ''' </summary>
        Private Function StartValue() As KeyValuePair(Of String, Object)
            ' Gives the first binding with a non-null value whose Source column exists in the
            ' table. While browsing, EmptyValue is used in place of the stored value. The empty
            ' pair tells SDHelpList.SelectStartRow to select nothing.
            For Each Binding As ValueBinding In pBindings
                Dim Value As Object = StoredValue(Binding)
                If pBlnBrowsing Then Value = Binding.EmptyValue
                If Value IsNot Nothing AndAlso Not IsDBNull(Value) AndAlso pTable.Columns.Contains(Binding.Source) Then
                    Return New KeyValuePair(Of String, Object)(Binding.Source, Value)
                End If
            Next
            Return New KeyValuePair(Of String, Object)(Nothing, Nothing)
        End Function

        ''' <summary>
        ''' All picked rows are recorded, but only the first one's values are written. A binding
        ''' whose Source column is not in the picked row's table gets DBNull.
        ''' </summary>
        Private Sub Pick(ByVal Rows As List(Of DataRow))
            pSelectedRows.Clear()
            pSelectedRows.AddRange(Rows)
            Dim Row As DataRow = Rows(0)
            For Each Binding As ValueBinding In pBindings
                Dim Value As Object = DBNull.Value
                If Row.Table.Columns.Contains(Binding.Source) Then Value = Row(Binding.Source)
                WriteValue(Binding, Value)
            Next
        End Sub

        ''' <summary>
        ''' An EmptyValue left as Nothing is written as DBNull by WriteValue.
        ''' </summary>
        Private Sub WriteEmpty()
            For Each Binding As ValueBinding In pBindings
                WriteValue(Binding, Binding.EmptyValue)
            Next
        End Sub

        ''' <summary>
        ''' Nothing becomes DBNull so it can be stored in a DataRow. The row is written first. The
        ''' active grid editor and the bound editor are then set, so the screen shows the new value
        ''' before the row's value is posted back.
        ''' </summary>
        Private Sub WriteValue(ByVal Binding As ValueBinding, ByVal Value As Object)
            If Value Is Nothing Then Value = DBNull.Value
            Dim Row As DataRow = TargetRow(Binding.Target)
            If Row IsNot Nothing Then Row(Binding.Target) = Value
            If Binding.Column IsNot Nothing AndAlso pGridViewReference IsNot Nothing AndAlso pGridViewReference.IsEditing _
               AndAlso pGridViewReference.FocusedColumn Is Binding.Column Then
                pGridViewReference.EditingValue = Value
            End If
            If Binding.Editor IsNot Nothing Then Binding.Editor.EditValue = Value
        End Sub

        ''' <summary>
        ''' Nothing and DBNull both read as "", so the comparisons in Show and MatchRows treat them
        ''' like empty text.
        ''' </summary>
        Private Shared Function ValueText(ByVal Value As Object) As String
            If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
            Return Value.ToString
        End Function
#End Region

    End Class

    ''' <summary>
    ''' The list window of SDHelpScreen: a search box over the rows, OK / Cancel.
    ''' </summary>
    Friend Class SDHelpList
        Inherits Form

        Private Const TickColumn As String = "Select"
        Private pHelp As SDHelpScreen
        Private pTable As DataTable
        Private pView As DataView
        Private pSearch As TextBox
        Private pGrid As DataGridView
        Private pPickedRows As New List(Of DataRow)
        Private pStart As KeyValuePair(Of String, Object)

        ''' <summary>
        ''' The filter text is placed in the search box before its TextChanged handler is attached,
        ''' so the starting filter is set once, through RowFilter below.
        ''' </summary>
        Public Sub New(ByVal Help As SDHelpScreen, ByVal Filter As String, ByVal Start As KeyValuePair(Of String, Object))
            pHelp = Help
            pStart = Start
            Me.Text = IIf(Help.Header = "", "Help", Help.Header).ToString
            Me.StartPosition = FormStartPosition.CenterParent
            Me.Size = New Drawing.Size(640, 420)
            Me.MinimizeBox = False
            Me.ShowInTaskbar = False
            ' The form previews keys, but Enter and Down are handled by the search box and grid
            ' handlers. Escape closes through CancelButton.
            Me.KeyPreview = True
            If Help.TouchScreen Then Me.Font = New Drawing.Font(Me.Font.FontFamily, 12)

            Dim Top As New Panel
            Top.Dock = DockStyle.Top
            Top.Height = IIf(Help.TouchScreen, 36, 26)
            Dim SearchLabel As New Label
            SearchLabel.Text = "Search:"
            SearchLabel.AutoSize = True
            SearchLabel.Location = New Drawing.Point(4, 6)
            pSearch = New TextBox
            pSearch.Location = New Drawing.Point(64, 3)
            pSearch.Width = 300
            pSearch.Text = Filter
            Top.Controls.Add(SearchLabel)
            Top.Controls.Add(pSearch)

            pGrid = New DataGridView
            pGrid.Dock = DockStyle.Fill
            pGrid.ReadOnly = True
            pGrid.AllowUserToAddRows = False
            pGrid.AllowUserToDeleteRows = False
            pGrid.RowHeadersVisible = False
            pGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Only one row can be selected in the grid. Picking several rows goes through the tick
            ' column instead.
            pGrid.MultiSelect = False
            If Help.TouchScreen Then pGrid.RowTemplate.Height = 36
            If Help.AutoFitColumn Then pGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

            Dim Bottom As New FlowLayoutPanel
            Bottom.Dock = DockStyle.Bottom
            Bottom.FlowDirection = FlowDirection.RightToLeft
            Bottom.Height = IIf(Help.TouchScreen, 44, 32)
            Dim CancelBtn As New Button
            CancelBtn.Text = IIf(Help.OnlyForDisplay, "Close", "Cancel").ToString
            CancelBtn.DialogResult = DialogResult.Cancel
            Dim OkBtn As New Button
            OkBtn.Text = "OK"
            ' The OK button is only hidden for display-only use. Accept still refuses, because
            ' Enter and double-click also call it.
            OkBtn.Visible = Not Help.OnlyForDisplay
            AddHandler OkBtn.Click, AddressOf OkBtn_Click
            Bottom.Controls.Add(CancelBtn)
            Bottom.Controls.Add(OkBtn)
            Me.CancelButton = CancelBtn

            ' The grid is added first so that, with docking, it fills the space left between the
            ' top and bottom panels.
            Me.Controls.Add(pGrid)
            Me.Controls.Add(Top)
            Me.Controls.Add(Bottom)

            ' A multi-select list works on a copy with a tick column; row i of the copy is row i
            ' of the look-up's table.
            pTable = Help.Table
            If Help.MultiSelect Then
                ' Copy keeps the row order, which lets OriginalRow and Accept map the copy's row i
                ' back to row i of the look-up table.
                pTable = Help.Table.Copy()
                ' The default is set only after the column is added, so the rows already there
                ' hold DBNull. The loop sets them to False so that CBool in Accept does not fail
                ' on them.
                pTable.Columns.Add(TickColumn, GetType(Boolean)).DefaultValue = False
                pTable.Columns(TickColumn).SetOrdinal(0)
                For Each Row As DataRow In pTable.Rows
                    Row(TickColumn) = False
                Next
                pGrid.ReadOnly = False
            End If
            pView = New DataView(pTable)
            ' The filter is built from the look-up table's columns, so the added tick column is
            ' never searched.
            pView.RowFilter = SDHelpScreen.ContainsFilter(Help.Table, Filter)
            pGrid.DataSource = pView
            AddHandler pGrid.DataBindingComplete, AddressOf Grid_DataBindingComplete
            AddHandler pGrid.CellDoubleClick, AddressOf Grid_CellDoubleClick
            AddHandler pGrid.KeyDown, AddressOf Grid_KeyDown
            AddHandler pSearch.TextChanged, AddressOf Search_TextChanged
            AddHandler pSearch.KeyDown, AddressOf Search_KeyDown
        End Sub

        Public ReadOnly Property PickedRows() As List(Of DataRow)
            Get
                Return pPickedRows
            End Get
        End Property

        ''' <summary>
        ''' The start row is selected only once the form is shown, because the bound grid rows exist
        ''' by then. Focus goes to the grid when there is no search text, otherwise to the search
        ''' box with the caret at the end.
        ''' </summary>
        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            ' Mono's grid sizes no column to its cells by itself: fitted columns are sized here.
            If pHelp.AutoFitColumn Then pGrid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            SelectStartRow()
            If pSearch.Text = "" AndAlso pGrid.Rows.Count > 0 Then
                pGrid.Focus()
            Else
                pSearch.Focus()
                pSearch.SelectionStart = pSearch.Text.Length
            End If
        End Sub

        ''' <summary>
        ''' Runs after each rebinding of the grid, including when the filter changes, and reapplies
        ''' visibility and widths. Only the tick column is left editable, even though the grid
        ''' itself is writable in multi-select.
        ''' </summary>
        Private Sub Grid_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs)
            For Each Col As DataGridViewColumn In pGrid.Columns
                Col.ReadOnly = Not (pHelp.MultiSelect AndAlso Col.DataPropertyName = TickColumn)
                If Col.DataPropertyName = TickColumn Then Continue For
                Col.Visible = pHelp.IsColumnVisible(Col.DataPropertyName)
                Dim Width As Integer = pHelp.ColumnWidth(Col.DataPropertyName)
                If Width > 0 Then
                    Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    Col.Width = Width
                End If
            Next
        End Sub

        Private Sub SelectStartRow()
            ' Exits when no start value was given or its column is not in the list.
            If pStart.Key Is Nothing OrElse Not pView.Table.Columns.Contains(pStart.Key) Then Exit Sub
            For i As Integer = 0 To pView.Count - 1
                ' Matches by text, ignoring case, and takes the first such row in view order. A
                ' DBNull cell reads as "".
                If String.Equals(pView(i)(pStart.Key).ToString, pStart.Value.ToString, StringComparison.OrdinalIgnoreCase) Then
                    pGrid.ClearSelection()
                    For Each Col As DataGridViewColumn In pGrid.Columns
                        If Col.Visible Then
                            ' The current cell is set on the first visible column, because a
                            ' hidden cell cannot be made current.
                            pGrid.CurrentCell = pGrid.Rows(i).Cells(Col.Index)
                            Exit For
                        End If
                    Next
                    pGrid.Rows(i).Selected = True
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>
        ''' The look-up table's row for a row of the list (the same row unless multi-select).
        ''' </summary>
        Private Function OriginalRow(ByVal Row As DataRow) As DataRow
            ' Outside multi-select the list shows the look-up table itself, so the same row is
            ' returned.
            If pTable Is pHelp.Table Then Return Row
            Return pHelp.Table.Rows(pTable.Rows.IndexOf(Row))
        End Function

        Private Sub Search_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Each keystroke re-filters the whole view. An empty box clears the filter.
            pView.RowFilter = SDHelpScreen.ContainsFilter(pHelp.Table, pSearch.Text)
        End Sub

        Private Sub Search_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            ' Down hands focus to the grid only when there are rows to move through. Enter accepts
            ' from the search box as well.
            If e.KeyCode = Keys.Down AndAlso pGrid.Rows.Count > 0 Then
                pGrid.Focus()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                Accept()
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                Accept()
                e.Handled = True
                ' SuppressKeyPress keeps Enter from also producing a KeyPress once the dialog is
                ' being accepted.
                e.SuppressKeyPress = True
            End If
        End Sub

        Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            ' A double-click on the header row (index -1) is ignored.
            If e.RowIndex >= 0 Then Accept()
        End Sub

        Private Sub OkBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            Accept()
        End Sub

        ''' <summary>
        ''' Takes the selected rows (or the current one) and closes.
        ''' </summary>
        Private Sub Accept()
            If pHelp.OnlyForDisplay Then Exit Sub
            ' EndEdit commits a tick box that is still being edited, so its value is in the table
            ' before the ticks are read.
            pGrid.EndEdit()
            pPickedRows.Clear()
            If pHelp.MultiSelect Then
                ' Walks all rows of the copy, not the filtered view, so rows ticked before a
                ' search hid them are still picked, in table order.
                For i As Integer = 0 To pTable.Rows.Count - 1
                    If CBool(pTable.Rows(i)(TickColumn)) Then pPickedRows.Add(pHelp.Table.Rows(i))
                Next
            End If
            ' With no ticks, the selected row is taken, then the current row, then the only row
            ' left visible. When none of these exists, the dialog stays open.
            If pPickedRows.Count = 0 AndAlso pGrid.SelectedRows.Count > 0 Then
                pPickedRows.Add(OriginalRow(CType(pGrid.SelectedRows(0).DataBoundItem, DataRowView).Row))
            ElseIf pPickedRows.Count = 0 AndAlso pGrid.CurrentRow IsNot Nothing Then
                pPickedRows.Add(OriginalRow(CType(pGrid.CurrentRow.DataBoundItem, DataRowView).Row))
            End If
            If pPickedRows.Count = 0 AndAlso pView.Count = 1 Then pPickedRows.Add(OriginalRow(pView(0).Row))
            If pPickedRows.Count = 0 Then Exit Sub
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

    End Class

End Namespace
