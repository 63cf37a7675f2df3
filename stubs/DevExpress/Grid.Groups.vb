' Part of the stand-in for the DevExpress WinForms grid: grouping by columns (GridColumn.GroupIndex,
' set in code or from a column header's menu). The rows stay in the DataGridView ordered by their
' groups; above them the grid control lists each group with its group summaries (GroupSummary:
' count, sum, min, max, average, in their display formats).

Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace Global.DevExpress.XtraGrid

    ''' <summary>The main view's groups with their summaries, one line each (hidden when ungrouped).</summary>
    <ToolboxItem(False)>
    Friend Class GroupStrip
        Inherits TextBox

        Public Sub New()
            Dock = DockStyle.Top
            Multiline = True
            [ReadOnly] = True
            ScrollBars = ScrollBars.Vertical
            Visible = False
        End Sub

        Friend Sub ShowGroups(view As Views.Grid.GridView)
            Dim lines = If(view Is Nothing, New List(Of String), view.GroupLines())
            Text = String.Join(Environment.NewLine, lines)
            Height = Math.Min(Math.Max(lines.Count, 1), 6) * Font.Height + 8
            Visible = lines.Count > 0
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridView

        ''' <summary>Per group of rows (in row order): its column values, then its summaries.</summary>
        Friend Function GroupLines() As List(Of String)
            Dim lines As New List(Of String)
            Dim groupColumns = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
            If groupColumns.Count = 0 Then Return lines
            Dim groups As New List(Of KeyValuePair(Of String, List(Of Integer)))
            For h = 0 To RowCount - 1
                Dim key = String.Join(" / ", groupColumns.Select(Function(c) c.GetCaption() & ": " & GetRowCellDisplayText(h, c)).ToArray())
                If groups.Count = 0 OrElse groups(groups.Count - 1).Key <> key Then groups.Add(New KeyValuePair(Of String, List(Of Integer))(key, New List(Of Integer)))
                groups(groups.Count - 1).Value.Add(h)
            Next
            For Each g In groups
                Dim totals = GroupSummary.Select(Function(s) GroupSummaryText(s, g.Value)).Where(Function(t) t <> "").ToArray()
                lines.Add(g.Key & If(totals.Length > 0, "   " & String.Join("   ", totals), ""))
            Next
            Return lines
        End Function

        Private Function GroupSummaryText(item As GridGroupSummaryItem, rows As List(Of Integer)) As String
            Dim value As Object = Nothing
            Dim col = Columns.ColumnByFieldName(item.FieldName)
            ' ShowInGroupColumnFooter only supplies the caption here. In the library it places the
            ' summary in the group footer under that column, while every summary here goes on the
            ' group's single line.
            Dim caption = If(item.ShowInGroupColumnFooter IsNot Nothing, item.ShowInGroupColumnFooter.GetCaption(), If(col IsNot Nothing, col.GetCaption(), item.FieldName))
            If item.SummaryType = SummaryItemType.Count Then
                value = rows.Count
                caption = "Count"
            ElseIf item.SummaryType = SummaryItemType.Sum OrElse item.SummaryType = SummaryItemType.Min OrElse
                   item.SummaryType = SummaryItemType.Max OrElse item.SummaryType = SummaryItemType.Average Then
                Dim nums As New List(Of Decimal)
                For Each h In rows
                    Dim x = GetRowCellValue(h, item.FieldName)
                    Dim d As Decimal
                    If x IsNot Nothing AndAlso Not IsDBNull(x) AndAlso Decimal.TryParse(Convert.ToString(x), d) Then nums.Add(d)
                Next
                If nums.Count = 0 AndAlso item.SummaryType <> SummaryItemType.Sum Then Return ""
                Select Case item.SummaryType
                    Case SummaryItemType.Sum : value = nums.Sum()
                    Case SummaryItemType.Min : value = nums.Min()
                    Case SummaryItemType.Max : value = nums.Max()
                    Case Else : value = nums.Average()
                End Select
            Else
                ' Custom and None summaries give no text here, whereas the library asks the view's
                ' CustomSummaryCalculate handlers for a Custom summary's value.
                Return ""
            End If
            Return caption & ": " & If(item.DisplayFormat <> "", FormatInfo.FormatValue(value, item.DisplayFormat), Convert.ToString(value))
        End Function

        ''' <summary>The column header menu's grouping items (DevExpress's "Group By This Column").</summary>
        Friend Sub AddGroupMenuItems(menu As GridViewMenu, column As GridColumn)
            If column Is Nothing OrElse Not OptionsMenu.EnableColumnMenu OrElse Not OptionsCustomization.AllowGroup OrElse
               column.OptionsColumn.AllowGroup = DefaultBoolean.False Then Return
            If column.GroupIndex < 0 Then
                menu.Items.Add(New Global.DevExpress.Utils.Menu.DXMenuItem("Group By This Column", Sub(s, e) column.GroupIndex = GroupCount))
            Else
                menu.Items.Add(New Global.DevExpress.Utils.Menu.DXMenuItem("UnGroup", Sub(s, e) column.GroupIndex = -1))
            End If
            If GroupCount > 0 Then
                menu.Items.Add(New Global.DevExpress.Utils.Menu.DXMenuItem("Clear Grouping", Sub(s, e)
                                                                    For Each c In Columns.Where(Function(x) x.GroupIndex >= 0).ToList()
                                                                        c.GroupIndex = -1
                                                                    Next
                                                                End Sub))
            End If
        End Sub
    End Class

End Namespace
