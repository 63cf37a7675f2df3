' Part of the stand-in for the DevExpress WinForms grid (DevExpress.XtraGrid): the DataGridView a
' grid view draws its rows in. It runs in virtual mode (texts come from the view), never edits cells
' itself (the view's in-place editors do), reports clicks, keys, mouse and drag events as the view's
' and the grid control's, asks the view before the current row changes, and draws check boxes,
' editor buttons, pictures and band captions.

Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace Global.DevExpress.XtraGrid.Views.Grid

    <ToolboxItem(False)>
    Friend Class GridInner
        Inherits DataGridView
        Private pView As GridView
        Private pKeyRaised As Keys = Keys.None
        Private pDownRow As Integer = -1
        Private pDownCol As Integer = -1
        Friend Syncing As Boolean
        Friend Building As Boolean
        Friend Leaving As Boolean

        ''' <summary>Raised when columns were laid out, resized or scrolled (the filter row follows).</summary>
        Friend Event ColumnsMoved As EventHandler

        Public Sub New(view As GridView)
            pView = view
            VirtualMode = True
            [ReadOnly] = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AutoGenerateColumns = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            EditMode = DataGridViewEditMode.EditProgrammatically
            RowHeadersWidth = 24
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.None
            StandardTab = False
            Dock = DockStyle.Fill
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DoubleBuffered = False
            AddHandler HorizontalScrollBar.Scroll, AddressOf HorizontalScrollBar_Scroll
        End Sub

        Private ReadOnly Property Banded As BandedGridView
            Get
                Dim b = TryCast(pView, BandedGridView)
                If b IsNot Nothing AndAlso b.OptionsView.ShowBands Then Return b
                Return Nothing
            End Get
        End Property

        Private ReadOnly Property HeaderRowHeight As Integer
            Get
                Return Font.Height + 9
            End Get
        End Property

        Private Function ShownColumn(index As Integer) As GridColumn
            Dim cols = pView.ShownColumns
            If index < 0 OrElse index >= cols.Count Then Return Nothing
            Return cols(index)
        End Function

#Region "Columns and rows"
        ''' <summary>Makes one DataGridView column per shown grid column.</summary>
        Friend Sub BuildColumns(cols As List(Of GridColumn))
            Building = True
            Syncing = True
            Try
                RowCount = 0
                Columns.Clear()
                Dim auto = pView.OptionsView.ColumnAutoWidth
                AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                For Each c In cols
                    Dim dc As New DataGridViewTextBoxColumn With {
                        .HeaderText = c.GetCaption(), .SortMode = DataGridViewColumnSortMode.Programmatic, .Tag = c,
                        .MinimumWidth = 5, .Width = Math.Max(5, c.Width), .FillWeight = Math.Max(1, Math.Min(c.Width, 1000)),
                        .Resizable = If(c.OptionsColumn.AllowSize AndAlso Not c.OptionsColumn.FixedWidth, DataGridViewTriState.True, DataGridViewTriState.False)}
                    Dim hs = c.AppearanceHeader
                    If Not hs.BackColor.IsEmpty Then dc.HeaderCell.Style.BackColor = hs.BackColor
                    If Not hs.ForeColor.IsEmpty Then dc.HeaderCell.Style.ForeColor = hs.ForeColor
                    If hs.Font IsNot Nothing Then dc.HeaderCell.Style.Font = hs.Font
                    If hs.TextOptions.HAlignment = HorzAlignment.Center Then dc.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    If c.SortOrder <> ColumnSortOrder.None Then dc.HeaderCell.SortGlyphDirection = If(c.SortOrder = ColumnSortOrder.Ascending, SortOrder.Ascending, SortOrder.Descending)
                    Columns.Add(dc)
                Next
                If auto AndAlso cols.Count > 0 Then AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                RowHeadersVisible = pView.OptionsView.ShowIndicator
                ColumnHeadersVisible = pView.OptionsView.ShowColumnHeaders
                ColumnHeadersHeight = HeaderRowHeight * If(Banded IsNot Nothing, 2, 1)
                ApplyAppearance()
                If ColumnCount > 0 Then RowCount = pView.RowCount
            Finally
                Syncing = False
                Building = False
            End Try
            ShowFocus(pView.FocusedRowHandle, pView.FocusedColumn)
            RaiseEvent ColumnsMoved(Me, EventArgs.Empty)
        End Sub

        Friend Sub SetRowCount(n As Integer)
            If ColumnCount = 0 Then Return
            Syncing = True
            Try
                If RowCount <> n Then RowCount = n
            Finally
                Syncing = False
            End Try
            ShowFocus(pView.FocusedRowHandle, pView.FocusedColumn)
        End Sub

        ''' <summary>Moves the current cell to a row and column without asking the view.</summary>
        Friend Sub ShowFocus(rowHandle As Integer, col As GridColumn)
            If Syncing OrElse ColumnCount = 0 Then Return
            Syncing = True
            Try
                If rowHandle < 0 OrElse rowHandle >= RowCount Then
                    If RowCount = 0 Then CurrentCell = Nothing
                    Return
                End If
                Dim ci = Math.Max(0, pView.ShownColumns.IndexOf(col))
                If ci >= ColumnCount Then ci = 0
                If CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> rowHandle OrElse CurrentCell.ColumnIndex <> ci Then CurrentCell = Rows(rowHandle).Cells(ci)
            Catch ex As InvalidOperationException
            Catch ex As ArgumentOutOfRangeException
            Finally
                Syncing = False
            End Try
        End Sub

        ''' <summary>Moves the focus a column right (or left), to the next row at the end of a row.</summary>
        Friend Sub MoveColumn(delta As Integer)
            Dim cols = pView.ShownColumns
            If cols.Count = 0 Then Return
            Dim ci = cols.IndexOf(pView.FocusedColumn) + delta
            Dim h = pView.FocusedRowHandle
            If ci >= cols.Count Then
                If h < pView.RowCount - 1 Then
                    pView.FocusedRowHandle = h + 1
                    If pView.FocusedRowHandle <> h + 1 Then Return
                    ci = 0
                Else
                    ci = cols.Count - 1
                End If
            ElseIf ci < 0 Then
                If h > 0 Then
                    pView.FocusedRowHandle = h - 1
                    If pView.FocusedRowHandle <> h - 1 Then Return
                    ci = cols.Count - 1
                Else
                    ci = 0
                End If
            End If
            pView.FocusedColumn = cols(ci)
        End Sub

        ''' <summary>The view decides whether the current cell may move.</summary>
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            If Not Syncing AndAlso rowIndex >= 0 AndAlso columnIndex >= 0 Then
                Dim cur = CurrentCellAddress
                If rowIndex <> cur.Y Then
                    If Not pView.LeaveRow() Then Return False
                ElseIf columnIndex <> cur.X Then
                    If Not pView.CloseEditorCore() Then Return False
                End If
            End If
            Dim ok = MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            If ok AndAlso Not Syncing AndAlso rowIndex >= 0 AndAlso columnIndex >= 0 Then
                Syncing = True
                Try
                    If rowIndex <> pView.FocusedRowHandle Then pView.SetFocusedRowInternal(rowIndex, True, pView.FocusedRowHandle)
                    Dim col = ShownColumn(columnIndex)
                    If col IsNot Nothing Then pView.SetFocusedColumnInternal(col)
                Finally
                    Syncing = False
                End Try
                InvalidateRow(rowIndex)
            End If
            Return ok
        End Function
#End Region

#Region "Cells"
        Protected Overrides Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValueNeeded(e)
            Dim col = ShownColumn(e.ColumnIndex)
            If col Is Nothing OrElse Not pView.IsValidRowHandle(e.RowIndex) Then Return
            Dim item = pView.GetRowCellRepositoryItem(e.RowIndex, col)
            If TypeOf item Is RepositoryItemCheckEdit OrElse TypeOf item Is RepositoryItemPictureEdit Then
                e.Value = ""
            Else
                e.Value = pView.GetCellDisplayText(e.RowIndex, col, pView.GetRowCellValue(e.RowIndex, col))
            End If
        End Sub

        ''' <summary>The data row's error on a cell's column ("" when none): the grid shows it.</summary>
        Private Function ColumnErrorOf(rowHandle As Integer, col As GridColumn) As String
            Dim dr = pView.GetDataRow(rowHandle)
            If dr Is Nothing OrElse dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached OrElse Not dr.Table.Columns.Contains(col.FieldName) Then Return ""
            Return dr.GetColumnError(col.FieldName)
        End Function

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim col = ShownColumn(e.ColumnIndex)
            If col Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim a = pView.GetCellAppearance(e.RowIndex, col)
            a.ApplyTo(e.CellStyle)
            Dim item = pView.GetRowCellRepositoryItem(e.RowIndex, col)
            If a.TextOptions.HAlignment = HorzAlignment.Default AndAlso Not TypeOf item Is RepositoryItemLookUpEdit AndAlso Not TypeOf item Is RepositoryItemComboBox Then
                Dim t = If(Nullable.GetUnderlyingType(col.ColumnType), col.ColumnType)
                If t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Single) OrElse t Is GetType(Short) Then
                    e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            End If
            If Not a.BackColor.IsEmpty AndAlso pView.Appearance.Has("FocusedRow") Is Nothing Then e.CellStyle.SelectionBackColor = ControlPaint.Dark(a.BackColor, 0.1)
        End Sub

        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled Then Return
            If e.RowIndex = -1 Then
                If e.ColumnIndex >= -1 AndAlso Banded IsNot Nothing Then PaintBandedHeader(e)
                Return
            End If
            Dim col = ShownColumn(e.ColumnIndex)
            If col Is Nothing OrElse e.RowIndex < 0 OrElse Not pView.IsValidRowHandle(e.RowIndex) Then Return
            Dim h = e.RowIndex
            Dim item = pView.GetRowCellRepositoryItem(h, col)
            Dim value = pView.GetRowCellValue(h, col)
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0 OrElse Rows(h).Selected
            Dim chk = TryCast(item, RepositoryItemCheckEdit)
            If chk IsNot Nothing Then
                e.PaintBackground(e.ClipBounds, selected)
                Dim st = chk.GetCheckState(value)
                Dim r As New Rectangle(e.CellBounds.X + (e.CellBounds.Width - 13) \ 2, e.CellBounds.Y + (e.CellBounds.Height - 13) \ 2, 13, 13)
                Dim bs = If(st = CheckState.Checked, ButtonState.Checked, ButtonState.Normal)
                If st = CheckState.Indeterminate Then bs = ButtonState.Checked Or ButtonState.Inactive
                ControlPaint.DrawCheckBox(e.Graphics, r, bs Or ButtonState.Flat)
                e.Handled = True
                Return
            End If
            Dim pic = TryCast(item, RepositoryItemPictureEdit)
            If pic IsNot Nothing Then
                e.PaintBackground(e.ClipBounds, selected)
                Dim img = PictureOf(value)
                If img IsNot Nothing Then
                    Dim b = e.CellBounds
                    b.Inflate(-1, -1)
                    ' Every size mode except Clip scales the picture to fit the cell and keeps its
                    ' proportions. Clip only stops the picture growing past its own size, so a
                    ' large picture is still shrunk. In the library, Clip shows the picture at its
                    ' own size, cut off at the cell edge, and Stretch fills the cell without
                    ' keeping proportions.
                    Dim s = Math.Min(b.Width / img.Width, b.Height / img.Height)
                    If s > 1 AndAlso pic.SizeMode = PictureSizeMode.Clip Then s = 1
                    Dim w = CInt(img.Width * s), hh = CInt(img.Height * s)
                    e.Graphics.DrawImage(img, New Rectangle(b.X + (b.Width - w) \ 2, b.Y + (b.Height - hh) \ 2, w, hh))
                End If
                e.Handled = True
                Return
            End If
            Dim icb = TryCast(item, RepositoryItemImageComboBox)
            If icb IsNot Nothing Then
                Dim it = icb.Items.GetItem(value)
                Dim img = If(it Is Nothing, Nothing, icb.GetImage(it.ImageIndex))
                If img IsNot Nothing Then
                    e.PaintBackground(e.ClipBounds, selected)
                    Dim b = e.CellBounds
                    Dim ir As New Rectangle(b.X + 2, b.Y + (b.Height - Math.Min(16, b.Height)) \ 2, Math.Min(16, b.Height), Math.Min(16, b.Height))
                    If icb.GlyphAlignment = HorzAlignment.Center Then ir.X = b.X + (b.Width - ir.Width) \ 2
                    e.Graphics.DrawImage(img, ir)
                    If icb.GlyphAlignment <> HorzAlignment.Center Then
                        TextRenderer.DrawText(e.Graphics, it.Description, e.CellStyle.Font, New Rectangle(ir.Right + 2, b.Y, b.Right - ir.Right - 2, b.Height),
                                              If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                    End If
                    e.Handled = True
                    Return
                End If
            End If
            Dim err = ColumnErrorOf(h, col)
            If err <> "" Then
                ' A column error: the cell with a red mark at its right.
                e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ErrorIcon)
                Dim er As New Rectangle(e.CellBounds.Right - 14, e.CellBounds.Y + (e.CellBounds.Height - 11) \ 2, 11, 11)
                e.Graphics.FillEllipse(Brushes.Red, er)
                TextRenderer.DrawText(e.Graphics, "!", e.CellStyle.Font, er, Color.White, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                e.Handled = True
            End If
        End Sub

        ''' <summary>Draws the editor buttons of a row's button cells.</summary>
        Private Sub DrawRowButtons(g As Graphics, h As Integer)
            If Not pView.IsValidRowHandle(h) Then Return
            For ci = 0 To ColumnCount - 1
                Dim col = ShownColumn(ci)
                If col Is Nothing Then Continue For
                Dim be = TryCast(pView.GetRowCellRepositoryItem(h, col), RepositoryItemButtonEdit)
                If be Is Nothing OrElse be.Buttons.Count = 0 OrElse TypeOf be Is RepositoryItemSpinEdit OrElse Not pView.ShowsButtons(h, col) Then Continue For
                If pView.ActiveEditor IsNot Nothing AndAlso h = pView.FocusedRowHandle AndAlso col Is pView.FocusedColumn Then Continue For
                Dim area = GetCellDisplayRectangle(ci, h, True)
                If area.Width <= 2 OrElse area.Height <= 2 Then Continue For
                area.Inflate(-1, -1)
                For Each kv In be.Buttons.Layout(area)
                    If kv.Value.Left >= area.Left Then kv.Key.Paint(g, kv.Value, False, Font)
                Next
            Next
        End Sub

        Private Shared Function PictureOf(value As Object) As Image
            If TypeOf value Is Image Then Return DirectCast(value, Image)
            Dim bytes = TryCast(value, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Using ms As New IO.MemoryStream(bytes)
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        ''' <summary>Draws a column header in the lower half (the band captions take the upper half).</summary>
        Private Sub PaintBandedHeader(e As DataGridViewCellPaintingEventArgs)
            Dim b = e.CellBounds
            Dim top = HeaderRowHeight
            e.Graphics.FillRectangle(SystemBrushes.Control, b)
            Dim lower As New Rectangle(b.X, b.Y + top, b.Width, b.Height - top)
            ControlPaint.DrawBorder(e.Graphics, lower, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            If e.ColumnIndex >= 0 Then
                Dim col = ShownColumn(e.ColumnIndex)
                Dim text = If(col Is Nothing, "", col.GetCaption())
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or If(e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left)
                TextRenderer.DrawText(e.Graphics, text, If(e.CellStyle.Font, Font), New Rectangle(lower.X + 3, lower.Y, lower.Width - 6, lower.Height), If(e.CellStyle.ForeColor.IsEmpty, ForeColor, e.CellStyle.ForeColor), flags)
                If col IsNot Nothing AndAlso col.SortOrder <> ColumnSortOrder.None Then
                    TextRenderer.DrawText(e.Graphics, If(col.SortOrder = ColumnSortOrder.Ascending, "▲", "▼"), New Font(Font.FontFamily, 6), New Rectangle(lower.Right - 12, lower.Y, 12, lower.Height), SystemColors.ControlDark, TextFormatFlags.VerticalCenter)
                End If
            End If
            e.Handled = True
        End Sub

        ''' <summary>Draws the editor buttons of button cells and each band's caption across its
        ''' columns' headers over the painted rows.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If RowCount > 0 AndAlso ColumnCount > 0 Then
                Dim first = Math.Max(0, FirstDisplayedScrollingRowIndex)
                For h = first To Math.Min(RowCount - 1, first + DisplayedRowCount(True))
                    DrawRowButtons(e.Graphics, h)
                Next
            End If
            Dim bv = Banded
            If bv Is Nothing OrElse Not ColumnHeadersVisible Then Return
            Dim top = HeaderRowHeight
            For Each band In bv.Bands
                If Not band.Visible Then Continue For
                Dim left = Integer.MaxValue, right = Integer.MinValue
                For i = 0 To ColumnCount - 1
                    Dim c = TryCast(ShownColumn(i), BandedGridColumn)
                    If c Is Nothing OrElse c.OwnerBand IsNot band Then Continue For
                    Dim r = GetColumnDisplayRectangle(i, False)
                    If r.Width = 0 Then Continue For
                    left = Math.Min(left, r.Left)
                    right = Math.Max(right, r.Right)
                Next
                If left >= right Then Continue For
                Dim br As New Rectangle(left, 0, right - left, top)
                Dim ap = band.AppearanceHeader
                Using bb As New SolidBrush(If(ap.BackColor.IsEmpty, SystemColors.Control, ap.BackColor))
                    e.Graphics.FillRectangle(bb, br)
                End Using
                ControlPaint.DrawBorder(e.Graphics, br, SystemColors.ControlDark, ButtonBorderStyle.Solid)
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or If(ap.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left)
                TextRenderer.DrawText(e.Graphics, band.Caption, If(ap.Font, Font), New Rectangle(br.X + 3, br.Y, br.Width - 6, br.Height), If(ap.ForeColor.IsEmpty, ForeColor, ap.ForeColor), flags)
            Next
        End Sub

        ''' <summary>Applies the view's row, focused row and header appearances.</summary>
        Friend Sub ApplyAppearance()
            Dim ap = pView.Appearance
            Dim row = ap.Has("Row")
            If row IsNot Nothing Then row.ApplyTo(DefaultCellStyle)
            Dim fr = If(ap.Has("FocusedRow"), ap.Has("SelectedRow"))
            If fr IsNot Nothing Then
                If Not fr.BackColor.IsEmpty Then DefaultCellStyle.SelectionBackColor = fr.BackColor
                If Not fr.ForeColor.IsEmpty Then DefaultCellStyle.SelectionForeColor = fr.ForeColor
                ' A transparent focused row looks like the others: its text keeps the row's colour.
                If fr.BackColor.A = 0 AndAlso Not fr.BackColor.IsEmpty AndAlso fr.ForeColor.IsEmpty Then DefaultCellStyle.SelectionForeColor = If(DefaultCellStyle.ForeColor.IsEmpty, ForeColor, DefaultCellStyle.ForeColor)
            End If
            Dim even = ap.Has("EvenRow")
            If even IsNot Nothing AndAlso pView.OptionsView.EnableAppearanceEvenRow Then even.ApplyTo(AlternatingRowsDefaultCellStyle)
            Dim hp = ap.Has("HeaderPanel")
            If hp IsNot Nothing Then
                EnableHeadersVisualStyles = False
                hp.ApplyTo(ColumnHeadersDefaultCellStyle)
            End If
            Invalidate()
        End Sub
#End Region

#Region "Mouse"
        ''' <summary>A point of this control in the grid control's coordinates.</summary>
        Private Function ToGrid(e As MouseEventArgs) As MouseEventArgs
            Return New MouseEventArgs(e.Button, e.Clicks, e.X + Left, e.Y + Top, e.Delta)
        End Function

        Friend Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim q = New Point(pt.X - Left, pt.Y - Top)
            Dim hi As New GridHitInfo With {.HitPoint = pt}
            Dim ht = HitTest(q.X, q.Y)
            Select Case ht.Type
                Case DataGridViewHitTestType.Cell
                    hi.HitTest = GridHitTest.RowCell
                    hi.RowHandle = ht.RowIndex
                    hi.Column = ShownColumn(ht.ColumnIndex)
                Case DataGridViewHitTestType.RowHeader
                    hi.HitTest = GridHitTest.RowIndicator
                    hi.RowHandle = ht.RowIndex
                Case DataGridViewHitTestType.ColumnHeader
                    Dim col = ShownColumn(ht.ColumnIndex)
                    If Banded IsNot Nothing AndAlso q.Y < HeaderRowHeight Then
                        hi.HitTest = GridHitTest.Band
                        Dim bc = TryCast(col, BandedGridColumn)
                        If bc IsNot Nothing Then hi.Band = bc.OwnerBand
                    Else
                        hi.HitTest = GridHitTest.Column
                        hi.Column = col
                    End If
                Case DataGridViewHitTestType.TopLeftHeader
                    hi.HitTest = GridHitTest.ColumnPanel
                Case Else
                    If ColumnHeadersVisible AndAlso q.Y >= 0 AndAlso q.Y < ColumnHeadersHeight Then
                        hi.HitTest = GridHitTest.ColumnPanel
                    ElseIf q.Y >= 0 AndAlso q.X >= 0 AndAlso q.Y < Height AndAlso q.X < Width Then
                        hi.HitTest = GridHitTest.EmptyRow
                    End If
            End Select
            Return hi
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            pView.RaiseMouseDown(ToGrid(e))
            Dim ht = HitTest(e.X, e.Y)
            pDownRow = -1
            pDownCol = -1
            If ht.Type = DataGridViewHitTestType.Cell AndAlso e.Button = MouseButtons.Left Then
                pDownRow = ht.RowIndex
                pDownCol = ht.ColumnIndex
            End If
            If e.Button = MouseButtons.Left OrElse ht.Type <> DataGridViewHitTestType.Cell Then MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Right Then
                ShowMenu(e)
                Return
            End If
            Dim ht = HitTest(e.X, e.Y)
            If e.Button = MouseButtons.Left AndAlso ht.Type = DataGridViewHitTestType.Cell AndAlso ht.RowIndex = pDownRow AndAlso ht.ColumnIndex = pDownCol _
               AndAlso CurrentCellAddress.Y = pDownRow AndAlso CurrentCellAddress.X = pDownCol Then
                CellClicked(e, pDownCol)
            End If
            pDownRow = -1
        End Sub

        ''' <summary>A click on the focused cell: the editor opens and takes the click: its Click,
        ''' then what lies under it (a button is pressed, a check box toggled).</summary>
        Private Sub CellClicked(e As MouseEventArgs, ci As Integer)
            Dim col = ShownColumn(ci)
            If col Is Nothing Then Return
            Dim ed = pView.ShowEditorCore()
            If ed Is Nothing Then Return
            Dim p = ed.PointToClient(PointToScreen(e.Location))
            ed.Properties.RaiseClick(ed, New MouseEventArgs(e.Button, 1, p.X, p.Y, 0))
            Dim chk = TryCast(ed, CheckEdit)
            If chk IsNot Nothing Then
                chk.Toggle()
                Return
            End If
            Dim be = TryCast(ed, ButtonEdit)
            If be IsNot Nothing Then
                Dim b = be.ButtonAt(p)
                If b IsNot Nothing AndAlso b.Enabled Then
                    be.PerformClick(b)
                    ' A dialog the button showed leaves Mono's keyboard focus nowhere; it comes back
                    ' to the grid, as Windows gives it back.
                    Dim f = FindForm()
                    If f IsNot Nothing AndAlso Not f.ContainsFocus AndAlso (f.ActiveControl Is Nothing OrElse Contains(f.ActiveControl)) _
                       AndAlso (f.MdiParent Is Nothing OrElse f.MdiParent.ActiveMdiChild Is f) Then
                        If pView.ActiveEditor IsNot Nothing Then pView.ActiveEditor.Focus() Else Focus()
                    End If
                ElseIf TypeOf be Is PopupBaseEdit AndAlso (be.Properties.TextEditStyle <> TextEditStyles.Standard OrElse TypeOf be Is LookUpEdit OrElse TypeOf be Is ImageComboBoxEdit) Then
                    DirectCast(be, PopupBaseEdit).ShowPopup()
                End If
            End If
        End Sub

        Private Sub ShowMenu(e As MouseEventArgs)
            Dim ge = ToGrid(e)
            Dim hi = CalcHitInfo(ge.Location)
            Dim mt = If(hi.InRow, GridMenuType.Row, If(hi.InColumn, GridMenuType.Column, GridMenuType.User))
            Dim menu As New GridViewMenu()
            ' A column gets only the grouping items here, unlike the library's column menu, which
            ' also offers sorting, column chooser and best-fit items. Row and empty-area menus
            ' show only what PopupMenuShowing handlers add, and with no items nothing is shown.
            If mt = GridMenuType.Column Then pView.AddGroupMenuItems(menu, hi.Column)
            Dim args As New PopupMenuShowingEventArgs(menu, mt, hi)
            pView.RaisePopupMenuShowing(args)
            If Not args.Allow OrElse args.Menu Is Nothing OrElse args.Menu.Items.Count = 0 Then Return
            args.Menu.CreateContextMenu().Show(Me, e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            pView.RaiseMouseMove(ToGrid(e))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            If pView.ActiveEditor IsNot Nothing Then pView.CloseEditor()
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            pView.RaiseClick(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            pView.RaiseDoubleClick(e)
        End Sub

        ''' <summary>A header click sorts by the column (Shift keeps the other sorted columns).</summary>
        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim col = ShownColumn(e.ColumnIndex)
            If col Is Nothing OrElse Not pView.OptionsCustomization.AllowSort OrElse col.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            If Banded IsNot Nothing AndAlso e.Y < HeaderRowHeight Then Return
            If Not pView.CloseEditorCore() Then Return
            ' A click toggles between ascending and descending and never removes a column's sort.
            ' The library also clears the sort on Ctrl+click, which is not handled here.
            Dim order = If(col.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            pView.BeginSort()
            If (ModifierKeys And Keys.Shift) = 0 Then
                For Each c In pView.Columns
                    If c IsNot col AndAlso c.GroupIndex < 0 Then c.SortOrder = ColumnSortOrder.None
                Next
            End If
            col.SortOrder = order
            pView.EndSort()
            pView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If Not Building AndAlso Not pView.OptionsView.ColumnAutoWidth Then
                Dim col = TryCast(e.Column.Tag, GridColumn)
                If col IsNot Nothing Then
                    Building = True
                    Try
                        col.Width = e.Column.Width
                    Finally
                        Building = False
                    End Try
                End If
            End If
            RepositionEditor()
            RaiseEvent ColumnsMoved(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            MyBase.OnScroll(e)
            RepositionEditor()
            RaiseEvent ColumnsMoved(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Mono scrolls sideways by whole columns, showing first the column that holds
        ''' the scroll value taken as a pixel offset; as the value goes no further than the hidden
        ''' width, a wide column kept the columns after it out of reach. The first column shown is
        ''' the one that starts at or past the value, so scrolling to the end shows the last ones.</summary>
        Private Sub HorizontalScrollBar_Scroll(sender As Object, e As ScrollEventArgs)
            Dim scroll = GetType(DataGridView).GetMethod("OnHScrollBarScroll", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If scroll Is Nothing OrElse e.NewValue <= 0 Then Return
            Dim left = 0
            For Each c As DataGridViewColumn In Columns
                If left >= e.NewValue Then
                    scroll.Invoke(Me, {sender, New ScrollEventArgs(e.Type, left)})
                    Return
                End If
                left += c.Width
            Next
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            RepositionEditor()
            RaiseEvent ColumnsMoved(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Keeps an open editor over its cell (closing it when the cell scrolled away).</summary>
        Private Sub RepositionEditor()
            Dim ed = pView.ActiveEditor
            If ed Is Nothing Then Return
            Dim ci = pView.ShownColumns.IndexOf(pView.FocusedColumn)
            Dim r = If(ci >= 0 AndAlso pView.FocusedRowHandle < RowCount, GetCellDisplayRectangle(ci, pView.FocusedRowHandle, False), Rectangle.Empty)
            If r.Width <= 0 OrElse r.Height <= 0 Then
                pView.CloseEditor()
            Else
                ed.Bounds = r
            End If
        End Sub
#End Region

#Region "Keys, focus, drag"
        ''' <summary>Raises the view's KeyDown once per key press; True when a handler handled it.</summary>
        Private Function RaiseViewKeyDown(e As KeyEventArgs) As Boolean
            If pKeyRaised = e.KeyData Then Return e.Handled
            pKeyRaised = e.KeyData
            pView.RaiseKeyDown(e)
            Return e.Handled
        End Function

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If RaiseViewKeyDown(e) Then Return True
            Select Case e.KeyCode
                Case Keys.Enter, Keys.F2
                    If e.Modifiers = Keys.None Then
                        pView.ShowEditor()
                        Return True
                    End If
                Case Keys.Tab
                    If pView.OptionsNavigation.UseTabKey AndAlso (e.Modifiers And (Keys.Control Or Keys.Alt)) = 0 Then
                        MoveColumn(If(e.Shift, -1, 1))
                        Return True
                    End If
                Case Keys.Escape
                    If pView.RowModified Then
                        pView.CancelUpdateCurrentRow()
                        Return True
                    End If
                Case Keys.Space
                    Dim col = pView.FocusedColumn
                    If col IsNot Nothing AndAlso TypeOf pView.GetRowCellRepositoryItem(pView.FocusedRowHandle, col) Is RepositoryItemCheckEdit Then
                        Dim chk = TryCast(pView.ShowEditorCore(), CheckEdit)
                        If chk IsNot Nothing Then chk.Toggle()
                        Return True
                    End If
            End Select
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            RaiseViewKeyDown(e)
            If e.Handled Then Return
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            pKeyRaised = Keys.None
            MyBase.OnKeyUp(e)
        End Sub

        ''' <summary>A character typed on a cell opens its editor with that character.</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = " "c AndAlso TypeOf pView.ActiveEditor Is CheckEdit Then Return
            If pView.ActiveEditor IsNot Nothing Then Return
            Dim te = TryCast(pView.ShowEditorCore(), TextEdit)
            If te IsNot Nothing Then
                te.StartTyping(e.KeyChar)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            pView.RaiseGotFocus(e)
        End Sub

        ''' <summary>Leaving the grid posts and closes its open editor; the focus goes on where it
        ''' was going (a slid-out dock panel keeps it).</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            Leaving = True
            Try
                pView.CloseEditor()
            Finally
                Leaving = False
            End Try
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnDragEnter(drgevent As DragEventArgs)
            MyBase.OnDragEnter(drgevent)
            If pView.GridControl IsNot Nothing Then pView.GridControl.RaiseDragEnter(drgevent)
        End Sub

        Protected Overrides Sub OnDragOver(drgevent As DragEventArgs)
            MyBase.OnDragOver(drgevent)
            If pView.GridControl IsNot Nothing Then pView.GridControl.RaiseDragOver(drgevent)
        End Sub

        Protected Overrides Sub OnDragDrop(drgevent As DragEventArgs)
            MyBase.OnDragDrop(drgevent)
            If pView.GridControl IsNot Nothing Then pView.GridControl.RaiseDragDrop(drgevent)
        End Sub

        Protected Overrides Sub OnDragLeave(e As EventArgs)
            MyBase.OnDragLeave(e)
            If pView.GridControl IsNot Nothing Then pView.GridControl.RaiseDragLeave(e)
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            ' Without the base call, the DataError event is never raised and no dialog appears.
            ' DataGridView's own handling raises DataError and, when no handler is attached, shows
            ' a message box; here the error is simply ignored.
            e.ThrowException = False
        End Sub
#End Region
    End Class

End Namespace
