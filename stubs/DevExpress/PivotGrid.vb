' Stand-in for the DevExpress WinForms pivot grid (DevExpress.XtraPivotGrid: PivotGridControl,
' PivotGridField and options). Plain: the control sums the data-area fields of its DataSource's rows
' by the distinct values of the row-area fields (down) and column-area fields (across, dates grouped
' by year / quarter / month / week as GroupInterval says) and shows the result in a read-only
' DataGridView; the same table feeds charts and exports.

Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils

Namespace Global.DevExpress.XtraPivotGrid

#Region "Enums, options"
    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotGroupInterval
        [Default]
        [Date]
        DateDay
        DateDayOfWeek
        DateWeekOfMonth
        DateWeekOfYear
        DateMonth
        DateQuarter
        DateYear
    End Enum

    Public Enum PivotTotalsVisibility
        AutomaticTotals
        None
    End Enum

    Public Enum PivotSummaryType
        Count
        Sum
    End Enum

    Public Enum PivotChartDataProvideMode
        ProvideLastLevelData
        UseCustomValues
    End Enum

    Public Enum CustomizationFormStyle
        Simple
        Excel2007
    End Enum

    Public Class PivotGridOptionsChartDataSource
        Public Property ProvideDataByColumns As Boolean = True
        ''' <summary>
        ''' SelectionOnly and DataProvideMode are never read by GetChartSeries, which gives the
        ''' chart every row and column of the result, unlike DevExpress, where SelectionOnly makes
        ''' the chart get only the selected cells.
        ''' </summary>
        Public Property SelectionOnly As Boolean = True
        Public Property ProvideColumnGrandTotals As Boolean
        Public Property ProvideRowGrandTotals As Boolean
        Public Property DataProvideMode As PivotChartDataProvideMode = PivotChartDataProvideMode.ProvideLastLevelData
        Public Property UpdateDelay As Integer = 300
    End Class

    Public Class PivotGridOptionsView
        Private pOwner As PivotGridControl
        Private pShowColumnGrandTotals As Boolean = True
        Private pShowRowGrandTotals As Boolean = True

        Friend Sub New(owner As PivotGridControl)
            pOwner = owner
        End Sub

        Public Property ShowColumnGrandTotals As Boolean
            Get
                Return pShowColumnGrandTotals
            End Get
            Set(value As Boolean)
                pShowColumnGrandTotals = value
                pOwner.RefreshData()
            End Set
        End Property

        Public Property ShowRowGrandTotals As Boolean
            Get
                Return pShowRowGrandTotals
            End Get
            Set(value As Boolean)
                pShowRowGrandTotals = value
                pOwner.RefreshData()
            End Set
        End Property

        ''' <summary>
        ''' Both header flags are stored but ignored, unlike DevExpress: grand total rows and
        ''' columns built here are always captioned Grand Total.
        ''' </summary>
        Public Property ShowColumnGrandTotalHeader As Boolean = True
        Public Property ShowRowGrandTotalHeader As Boolean = True
    End Class

    Public Class PivotGridOptionsCustomization
        ''' <summary>
        ''' The style is stored but never read, so this stub always shows a plain checked list,
        ''' unlike DevExpress, which draws its field list in the Excel 2007 style when this is
        ''' Excel2007.
        ''' </summary>
        Public Property CustomizationFormStyle As CustomizationFormStyle = CustomizationFormStyle.Simple
    End Class

    ''' <summary>The selected cells of the pivot's data area.</summary>
    Public Class PivotGridCells
        Private pOwner As PivotGridControl

        Friend Sub New(owner As PivotGridControl)
            pOwner = owner
        End Sub

        ''' <summary>
        ''' Setting Selection here only stores the rectangle and selects nothing in the inner grid,
        ''' unlike DevExpress, where setting it selects those data cells.
        ''' </summary>
        Public Property Selection As Rectangle

        Public ReadOnly Property ColumnCount As Integer
            Get
                Return pOwner.DataColumnCount
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return pOwner.DataRowCount
            End Get
        End Property
    End Class

    Public Class PivotGridPrefilter
        ''' <summary>
        ''' RefreshData never reads CriteriaString, so every source row is summed, unlike
        ''' DevExpress, which filters the data source by this criteria first.
        ''' </summary>
        Public Property CriteriaString As String = ""
    End Class

    Public Class CustomizationFormShowingEventArgs
        Inherits CancelEventArgs
        Private pForm As Form

        Public Sub New(form As Form)
            pForm = form
        End Sub

        Public ReadOnly Property CustomizationForm As Form
            Get
                Return pForm
            End Get
        End Property

        ''' <summary>A control to show the field list in instead of a separate window.</summary>
        Public Property ParentControl As Control
    End Class

    Public Delegate Sub CustomizationFormShowingEventHandler(sender As Object, e As CustomizationFormShowingEventArgs)
#End Region

    ''' <summary>A field of the pivot: a source field placed in an area.</summary>
    <ToolboxItem(False)>
    Public Class PivotGridField
        Inherits Component
        Private pVisible As Boolean = True
        Private pArea As PivotArea
        Friend Owner As PivotGridControl

        Public Sub New(fieldName As String, area As PivotArea)
            Me.FieldName = fieldName
            Me.Caption = fieldName
            Me.Name = fieldName
            pArea = area
        End Sub

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property AreaIndex As Integer = -1
        Public Property GroupInterval As PivotGroupInterval = PivotGroupInterval.Default
        ''' <summary>
        ''' TotalsVisibility is never read, so RefreshData builds no subtotals for outer fields,
        ''' only grand totals, unlike DevExpress, which shows automatic totals by default.
        ''' </summary>
        Public Property TotalsVisibility As PivotTotalsVisibility = PivotTotalsVisibility.AutomaticTotals
        Public Property SummaryType As PivotSummaryType = PivotSummaryType.Sum

        Public Property Area As PivotArea
            Get
                Return pArea
            End Get
            Set(value As PivotArea)
                pArea = value
                If Owner IsNot Nothing Then Owner.RefreshData()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return pVisible
            End Get
            Set(value As Boolean)
                If pVisible = value Then Return
                pVisible = value
                If Owner IsNot Nothing Then Owner.RefreshData()
            End Set
        End Property

        ''' <summary>
        ''' Does nothing in this stub, unlike DevExpress, where it collapses every value of the
        ''' field.
        ''' </summary>
        Public Sub CollapseAll()
        End Sub

        ''' <summary>The value a row has for this field, grouped as GroupInterval says.</summary>
        Friend Function GroupValue(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Select Case GroupInterval
                    Case PivotGroupInterval.DateYear : Return d.Year.ToString()
                    Case PivotGroupInterval.DateQuarter : Return "Qtr " & ((d.Month - 1) \ 3 + 1)
                    Case PivotGroupInterval.DateMonth : Return CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(d.Month)
                    Case PivotGroupInterval.DateWeekOfMonth : Return "Week " & ((d.Day - 1) \ 7 + 1)
                    Case PivotGroupInterval.DateWeekOfYear : Return "Week " & CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Monday)
                    Case PivotGroupInterval.DateDayOfWeek : Return d.DayOfWeek.ToString()
                    Case PivotGroupInterval.Date, PivotGroupInterval.DateDay : Return d.ToShortDateString()
                    Case Else : Return d.ToShortDateString()
                End Select
            End If
            Return Convert.ToString(v)
        End Function

        ''' <summary>A sort key keeping dates' groups in calendar order.</summary>
        Friend Function SortKey(v As Object) As Object
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Select Case GroupInterval
                    Case PivotGroupInterval.DateYear : Return d.Year
                    Case PivotGroupInterval.DateQuarter : Return (d.Month - 1) \ 3
                    Case PivotGroupInterval.DateMonth : Return d.Month
                    Case PivotGroupInterval.DateWeekOfMonth : Return (d.Day - 1) \ 7
                    Case Else : Return d.Date
                End Select
            End If
            Return If(v Is Nothing OrElse IsDBNull(v), "", v)
        End Function
    End Class

    Public Class PivotGridFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
        Private pOwner As PivotGridControl

        Friend Sub New(owner As PivotGridControl)
            pOwner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                Return If(Me.FirstOrDefault(Function(f) String.Equals(f.Name, fieldName, StringComparison.OrdinalIgnoreCase)),
                          Me.FirstOrDefault(Function(f) String.Equals(f.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)))
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            item.Owner = pOwner
            MyBase.InsertItem(index, item)
            pOwner.RefreshData()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            pOwner.RefreshData()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each f In Me
                f.Owner = Nothing
            Next
            MyBase.ClearItems()
            pOwner.RefreshData()
        End Sub
    End Class

    ''' <summary>Sums data fields by row and column fields; shows the sums in a DataGridView.</summary>
    Public Class PivotGridControl
        Inherits Control
        Implements ISupportInitialize
        Private pFields As PivotGridFieldCollection
        Private pDataSource As Object
        Private pGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
                                                .BackgroundColor = SystemColors.Window, .BorderStyle = System.Windows.Forms.BorderStyle.None}
        Private pResult As New DataTable
        Private pChart As New PivotGridOptionsChartDataSource
        Private pView As PivotGridOptionsView
        Private pCustomization As New PivotGridOptionsCustomization
        Private pCells As PivotGridCells
        Private pPrefilter As New PivotGridPrefilter
        Private pRowKeys As New List(Of String)
        Private pColKeys As New List(Of String)
        Private pInit As Integer
        Private pFieldList As CheckedListBox
        Private pCustomizationForm As Form

        Public Event ShowingCustomizationForm As CustomizationFormShowingEventHandler
        Public Event DataChanged As EventHandler

        Public Sub New()
            pFields = New PivotGridFieldCollection(Me)
            pView = New PivotGridOptionsView(Me)
            pCells = New PivotGridCells(Me)
            Controls.Add(pGrid)
        End Sub

        Public ReadOnly Property Fields As PivotGridFieldCollection
            Get
                Return pFields
            End Get
        End Property

        Public ReadOnly Property OptionsChartDataSource As PivotGridOptionsChartDataSource
            Get
                Return pChart
            End Get
        End Property

        Public ReadOnly Property OptionsView As PivotGridOptionsView
            Get
                Return pView
            End Get
        End Property

        Public ReadOnly Property OptionsCustomization As PivotGridOptionsCustomization
            Get
                Return pCustomization
            End Get
        End Property

        Public ReadOnly Property Cells As PivotGridCells
            Get
                Return pCells
            End Get
        End Property

        Public ReadOnly Property Prefilter As PivotGridPrefilter
            Get
                Return pPrefilter
            End Get
        End Property

        ''' <summary>
        ''' The border style is only stored, unlike DevExpress, where it changes the border; the
        ''' inner grid here stays borderless whatever this is set to.
        ''' </summary>
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles = XtraEditors.Controls.BorderStyles.Default

        Public Property DataSource As Object
            Get
                Return pDataSource
            End Get
            Set(value As Object)
                pDataSource = value
                RefreshData()
            End Set
        End Property

        Friend ReadOnly Property DataColumnCount As Integer
            Get
                Return Math.Max(0, pResult.Columns.Count - RowFields().Count)
            End Get
        End Property

        Friend ReadOnly Property DataRowCount As Integer
            Get
                Return pResult.Rows.Count
            End Get
        End Property

        Private Function AreaFields(area As PivotArea) As List(Of PivotGridField)
            Return pFields.Where(Function(f) f.Visible AndAlso f.Area = area).OrderBy(Function(f) If(f.AreaIndex < 0, Integer.MaxValue, f.AreaIndex)).ThenBy(Function(f) pFields.IndexOf(f)).ToList()
        End Function

        Friend Function RowFields() As List(Of PivotGridField)
            Return AreaFields(PivotArea.RowArea)
        End Function

        ''' <summary>Computes the sums again from the data source.</summary>
        Public Sub RefreshData()
            If pInit > 0 Then Return
            pResult = New DataTable("Pivot")
            pRowKeys.Clear()
            pColKeys.Clear()
            Dim list = If(pDataSource Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(pDataSource), IList))
            Dim props = If(list Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(list))
            Dim rowF = RowFields(), colF = AreaFields(PivotArea.ColumnArea), dataF = AreaFields(PivotArea.DataArea)
            For Each f In rowF
                pResult.Columns.Add(UniqueName(f.Caption), GetType(String))
            Next
            If list IsNot Nothing AndAlso props IsNot Nothing Then
                Dim getv = Function(item As Object, f As PivotGridField) As Object
                               Dim pd = props.Find(f.FieldName, True)
                               Return If(pd Is Nothing, Nothing, pd.GetValue(item))
                           End Function
                Dim sums As New Dictionary(Of String, Decimal)
                Dim rowSort As New Dictionary(Of String, Object())
                Dim colSort As New Dictionary(Of String, Object())
                For Each item In list
                    Dim rk = String.Join(ChrW(31), rowF.Select(Function(f) f.GroupValue(getv(item, f))))
                    Dim ck = String.Join(" | ", colF.Select(Function(f) f.GroupValue(getv(item, f))))
                    If Not rowSort.ContainsKey(rk) Then rowSort(rk) = rowF.Select(Function(f) f.SortKey(getv(item, f))).ToArray()
                    If Not colSort.ContainsKey(ck) Then colSort(ck) = colF.Select(Function(f) f.SortKey(getv(item, f))).ToArray()
                    For di = 0 To dataF.Count - 1
                        Dim v = getv(item, dataF(di))
                        Dim d As Decimal = 0
                        Dim isNum = v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Decimal.TryParse(Convert.ToString(v), d)
                        Dim add = If(dataF(di).SummaryType = PivotSummaryType.Count OrElse Not isNum, If(v Is Nothing OrElse IsDBNull(v), 0D, 1D), d)
                        For Each key In {rk & ChrW(30) & ck & ChrW(30) & di, rk & ChrW(30) & ChrW(29) & ChrW(30) & di, ChrW(29) & ChrW(30) & ck & ChrW(30) & di, ChrW(29) & ChrW(30) & ChrW(29) & ChrW(30) & di}
                            Dim cur As Decimal = 0
                            sums.TryGetValue(key, cur)
                            sums(key) = cur + add
                        Next
                    Next
                Next
                pRowKeys = rowSort.Keys.OrderBy(Function(k) k, New KeyComparer(rowSort)).ToList()
                pColKeys = colSort.Keys.OrderBy(Function(k) k, New KeyComparer(colSort)).ToList()
                Dim colNames As New List(Of KeyValuePair(Of String, Integer))
                Dim colKeysShown As New List(Of String)(pColKeys)
                If pView.ShowColumnGrandTotals AndAlso colF.Count > 0 Then colKeysShown.Add(ChrW(29))
                For Each ck In colKeysShown
                    For di = 0 To dataF.Count - 1
                        Dim head = If(ck = ChrW(29), "Grand Total", ck)
                        If dataF.Count > 1 OrElse head = "" Then head = If(head = "", dataF(di).Caption, head & " | " & dataF(di).Caption)
                        pResult.Columns.Add(UniqueName(head), GetType(Decimal))
                        colNames.Add(New KeyValuePair(Of String, Integer)(ck, di))
                    Next
                Next
                Dim rowKeysShown As New List(Of String)(pRowKeys)
                If pView.ShowRowGrandTotals AndAlso rowF.Count > 0 Then rowKeysShown.Add(ChrW(29))
                For Each rk In rowKeysShown
                    Dim r = pResult.NewRow()
                    Dim parts = If(rk = ChrW(29), New String() {"Grand Total"}, rk.Split(ChrW(31)))
                    For i = 0 To Math.Min(parts.Length, rowF.Count) - 1
                        r(i) = parts(i)
                    Next
                    For i = 0 To colNames.Count - 1
                        Dim s As Decimal
                        If sums.TryGetValue(rk & ChrW(30) & colNames(i).Key & ChrW(30) & colNames(i).Value, s) Then r(rowF.Count + i) = s
                    Next
                    pResult.Rows.Add(r)
                Next
            End If
            pGrid.DataSource = pResult
            RaiseEvent DataChanged(Me, EventArgs.Empty)
            UpdateFieldList()
        End Sub

        Private Function UniqueName(n As String) As String
            If n = "" Then n = "Value"
            Dim u = n, i = 2
            While pResult.Columns.Contains(u)
                u = n & " (" & i & ")"
                i += 1
            End While
            Return u
        End Function

        ''' <summary>Orders group keys by their fields' sort keys.</summary>
        Private Class KeyComparer
            Implements IComparer(Of String)
            Private pKeys As Dictionary(Of String, Object())

            Public Sub New(keys As Dictionary(Of String, Object()))
                pKeys = keys
            End Sub

            Public Function Compare(x As String, y As String) As Integer Implements IComparer(Of String).Compare
                Dim a = pKeys(x), b = pKeys(y)
                For i = 0 To Math.Min(a.Length, b.Length) - 1
                    Dim r = XtraGrid.Views.Base.ColumnView.CompareValues(a(i), b(i))
                    If r <> 0 Then Return r
                Next
                Return 0
            End Function
        End Class

        ''' <summary>Series for a chart: per column key (or per row key when not by columns) the
        ''' values along the other keys.</summary>
        Friend Function GetChartSeries() As List(Of KeyValuePair(Of String, List(Of KeyValuePair(Of String, Double))))
            Dim res As New List(Of KeyValuePair(Of String, List(Of KeyValuePair(Of String, Double))))
            Dim nRow = RowFields().Count
            Dim rows = pResult.Rows.Cast(Of DataRow)().Where(Function(r) pChart.ProvideRowGrandTotals OrElse nRow = 0 OrElse Convert.ToString(r(0)) <> "Grand Total").ToList()
            Dim cols = Enumerable.Range(nRow, Math.Max(0, pResult.Columns.Count - nRow)).Where(Function(c) pChart.ProvideColumnGrandTotals OrElse Not pResult.Columns(c).ColumnName.StartsWith("Grand Total")).ToList()
            Dim rowName = Function(r As DataRow) String.Join(" | ", Enumerable.Range(0, nRow).Select(Function(i) Convert.ToString(r(i))))
            Dim val = Function(r As DataRow, c As Integer) If(IsDBNull(r(c)), 0.0, CDbl(r(c)))
            If pChart.ProvideDataByColumns Then
                For Each c In cols
                    res.Add(New KeyValuePair(Of String, List(Of KeyValuePair(Of String, Double)))(pResult.Columns(c).ColumnName, rows.Select(Function(r) New KeyValuePair(Of String, Double)(rowName(r), val(r, c))).ToList()))
                Next
            Else
                For Each r In rows
                    res.Add(New KeyValuePair(Of String, List(Of KeyValuePair(Of String, Double)))(rowName(r), cols.Select(Function(c) New KeyValuePair(Of String, Double)(pResult.Columns(c).ColumnName, val(r, c))).ToList()))
                Next
            End If
            Return res
        End Function

        Friend Function GetExportTable() As XtraGrid.ExportTable
            Dim t As New XtraGrid.ExportTable
            For Each c As DataColumn In pResult.Columns
                t.Headers.Add(c.ColumnName)
            Next
            For Each r As DataRow In pResult.Rows
                t.Rows.Add(r.ItemArray.Select(Function(v) If(IsDBNull(v), "", If(TypeOf v Is Decimal, CDec(v).ToString("#,##0.##"), Convert.ToString(v)))).ToArray())
            Next
            Return t
        End Function

        ''' <summary>Shows the list of fields (in ParentControl when ShowingCustomizationForm gives one);
        ''' checking a field shows it in its area.</summary>
        Public Sub FieldsCustomization()
            If pFieldList Is Nothing Then
                pFieldList = New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False}
                AddHandler pFieldList.ItemCheck, Sub(s, ie)
                                                     Dim f = TryCast(pFieldList.Items(ie.Index), FieldEntry)
                                                     If f IsNot Nothing Then BeginInvoke(New MethodInvoker(Sub() f.Field.Visible = (ie.NewValue = CheckState.Checked)))
                                                 End Sub
                pCustomizationForm = New Form With {.Text = "Fields", .Size = New Size(220, 320), .FormBorderStyle = FormBorderStyle.SizableToolWindow, .ShowInTaskbar = False}
                pCustomizationForm.Controls.Add(pFieldList)
            End If
            ' The field list is a form, shown in the control the handler names or on its own.
            Dim e As New CustomizationFormShowingEventArgs(pCustomizationForm)
            RaiseEvent ShowingCustomizationForm(Me, e)
            If e.Cancel Then Return
            If e.ParentControl IsNot Nothing Then
                If pCustomizationForm.Parent IsNot e.ParentControl Then
                    pCustomizationForm.TopLevel = False
                    pCustomizationForm.FormBorderStyle = FormBorderStyle.None
                    e.ParentControl.Controls.Add(pCustomizationForm)
                End If
                pCustomizationForm.Show()
            ElseIf Not pCustomizationForm.Visible Then
                pCustomizationForm.Show(FindForm())
            End If
            UpdateFieldList()
        End Sub

        Private Class FieldEntry
            Public Field As PivotGridField

            Public Overrides Function ToString() As String
                Return Field.Caption & " (" & Field.Area.ToString().Replace("Area", "") & ")"
            End Function
        End Class

        Private Sub UpdateFieldList()
            If pFieldList Is Nothing Then Return
            pFieldList.Items.Clear()
            For Each f In pFields
                pFieldList.Items.Add(New FieldEntry With {.Field = f}, f.Visible)
            Next
        End Sub

        Public Sub BestFit()
            pGrid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>
        ''' Both area fits here resize every column of the inner grid as BestFit does, unlike
        ''' DevExpress, which fits only the field values of that one area.
        ''' </summary>
        Public Sub BestFitColumnArea()
            BestFit()
        End Sub

        Public Sub BestFitRowArea()
            BestFit()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            RefreshData()
        End Sub
    End Class

End Namespace
