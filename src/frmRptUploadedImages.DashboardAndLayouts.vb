' Drives the inquiry form's dashboard, saved layouts and search history. The dashboard button
' hides the grid panel and rebuilds a pivot grid from the inquiry grid's table.
' AdjustPivotGridArea creates the pivot fields from grid columns and the selection lists, and
' copies the grid's active filter. InitializeChart then makes the pivot grid the chart's data
' source, so the chart follows the pivot cells and the option checkboxes. Layout buttons save or
' restore the layout control and the grid view as byte streams through blMonitoringLayout, which
' SaveLayout needs to be set already. The three layout groups behave as an accordion.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPivotGrid.Customization
Imports DevExpress.XtraGrid.Views.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit


Partial Public Class frmRptUploadedImages
    Inherits System.Windows.Forms.Form

#Region "Chart"
    ''' <summary>
    ''' Supplies tooltips for the inquiry grid's Status column. A data cell shows that row's "Status
    ''' Description" value, and the column header shows a fixed legend of the status icons. The
    ''' tooltip id joins the row handle and the column, so moving to another cell gives a new id and
    ''' the tooltip text is refreshed.
    ''' </summary>
    Private Sub ToolTipController_GetActiveObjectInfo(ByVal sender As Object, _
        ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) _
        Handles ToolTipController.GetActiveObjectInfo
        If e.SelectedControl.Name = "grdInquiry" Then
            Dim hitInfo As GridHitInfo = grvInquiry.CalcHitInfo(e.ControlMousePosition)
            Dim StatusDescription As String = ""
            If hitInfo.InRowCell AndAlso hitInfo.Column.FieldName = "Status" Then
                Dim row As DataRow = grvInquiry.GetDataRow(hitInfo.RowHandle)

                ' The row must have a "Status Description" column; its value is converted
                ' implicitly to String.
                StatusDescription = row("Status Description")

                Dim id As String = String.Format("{0} - {1}", hitInfo.RowHandle, hitInfo.Column)
                e.Info = New ToolTipControlInfo(id, StatusDescription)


            ElseIf hitInfo.InColumn AndAlso hitInfo.Column.FieldName = "Status" Then
                StatusDescription = "Red Thumb Down : Closed Lost " + vbNewLine
                StatusDescription += "Red X : Cancelled Before Approval" + vbNewLine
                StatusDescription += "Orange ? : Not Approved" + vbNewLine
                StatusDescription += "Blue Key : Closed" + vbNewLine
                StatusDescription += "Green Tag : Current " + vbNewLine
                StatusDescription += " Red tag : Cancelled " + vbNewLine + "Blue Tag : Closed Cancelled"

                Dim id As String = String.Format("{0} - {1}", hitInfo.RowHandle, hitInfo.Column)
                e.Info = New ToolTipControlInfo(id, StatusDescription)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows only the dashboard panel and rebuilds the chart.
    ''' </summary>
    Private Sub ddbDashboard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ddbDashboard.Click
        splitContainer.Panel1Collapsed = True
        splitContainer.Panel2Collapsed = False
        ' Maps the currency combo to the InitializeChart code: index 0 gives 3, index 1 gives 1,
        ' and any other index (including -1) gives 2.
        InitializeChart(CInt(IIf(cboInCur.SelectedIndex = 0, 3, IIf(cboInCur.SelectedIndex = 1, 1, 2))))
    End Sub

    Private Sub btnGotoMonitoring_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGotoMonitoring.Click
        splitContainer.Panel1Collapsed = False
        splitContainer.Panel2Collapsed = True
    End Sub

    ''' <summary>
    ''' Rebuilds the pivot grid and chart from the grid's current data; it does nothing if the grid
    ''' has no data source. When cur is 3, every pivot field's totals are hidden. The grid's
    ''' DataSource must be a DataTable, because it is cast directly.
    ''' </summary>
    Sub InitializeChart(ByVal cur As Integer)

        If Me.grdInquiry.DataSource Is Nothing Then
            Return
        End If
        pivotGridControl.OptionsCustomization.CustomizationFormStyle = CustomizationFormStyle.Excel2007
        ' Opens the pivot field customization form in the Excel 2007 style chosen on the line
        ' before.
        pivotGridControl.FieldsCustomization()

        'Display all chart types in the combo box 
        comboChartType.Properties.Items.Clear()
        ' Setting Checked fires the grand-total handlers only when the value changes, so the same
        ' options are written again explicitly further down.
        ceShowColumnGrandTotals.Checked = True
        ceShowRowGrandTotals.Checked = False
        Dim exceptionList As ViewType() = {ViewType.PolarArea, ViewType.PolarLine,
            ViewType.SideBySideGantt, ViewType.Bubble, ViewType.SideBySideRangeBar,
            ViewType.RangeBar, ViewType.Gantt, ViewType.PolarPoint,
            ViewType.Stock, ViewType.CandleStick, ViewType.SideBySideFullStackedBar,
            ViewType.SideBySideFullStackedBar3D, ViewType.SideBySideStackedBar, ViewType.SideBySideStackedBar3D}
        ' Offers every ViewType except those in exceptionList.
        For Each chartType As ViewType In [Enum].GetValues(GetType(ViewType))
            If Array.IndexOf(exceptionList, chartType) >= 0 Then
                Continue For
            End If
            comboChartType.Properties.Items.Add(chartType)
        Next chartType
        ' Selecting Bar raises SelectedIndexChanged, which switches the series template to a bar
        ' view.
        comboChartType.SelectedItem = ViewType.Bar


        ' A new view of the grid's table (Mono's DataSetExtensions has no AsDataView).
        Dim dv As DataView = New DataView(CType(Me.grdInquiry.DataSource, DataTable))
        ' Fields are built before the pivot is bound to the view. The Cur value that
        ' AdjustPivotGridArea may change is ByVal and local to it, so the totals test below uses
        ' only the value passed in here.
        AdjustPivotGridArea(cur)

        pivotGridControl.DataSource = dv
        ' Selects every pivot cell, so that with "selection only" on, the chart still starts with
        ' all the data.
        Me.pivotGridControl.Cells.Selection = New System.Drawing.Rectangle(0, 0, Me.pivotGridControl.Cells.ColumnCount, Me.pivotGridControl.Cells.RowCount)

        If cur = 3 Then
            For Each pf As PivotGridField In pivotGridControl.Fields()

                ' Hides subtotals and totals on each field when cur is 3.
                pf.TotalsVisibility = PivotTotalsVisibility.None

            Next
        End If

        'Synchronize the chart with the PivotGridControl
        pivotGridControl.OptionsChartDataSource.ProvideDataByColumns = ceChartDataVertical.Checked
        pivotGridControl.OptionsChartDataSource.SelectionOnly = ceSelectionOnly.Checked
        pivotGridControl.OptionsChartDataSource.ProvideColumnGrandTotals = ceShowColumnGrandTotals.Checked
        pivotGridControl.OptionsView.ShowColumnGrandTotalHeader = ceShowColumnGrandTotals.Checked
        pivotGridControl.OptionsView.ShowColumnGrandTotals = ceShowColumnGrandTotals.Checked
        pivotGridControl.OptionsChartDataSource.ProvideRowGrandTotals = ceShowRowGrandTotals.Checked

        pivotGridControl.OptionsView.ShowRowGrandTotals = ceShowRowGrandTotals.Checked
        pivotGridControl.OptionsView.ShowRowGrandTotalHeader = ceShowRowGrandTotals.Checked
        ' The chart reads its series from the pivot grid, so the ProvideDataByColumns,
        ' SelectionOnly and grand-total options set above decide which cells become series points.
        ChartControl.DataSource = pivotGridControl
        pivotGridControl.BestFitRowArea()
        pivotGridControl.BestFitColumnArea()
        pivotGridControl.BestFit()


    End Sub
    ''' <summary>
    ''' Clears and recreates all pivot fields. First every candidate data field is added hidden, and
    ''' only the selected ones are shown. Column-area candidates are then added hidden through
    ''' AddFieldToPivotGrid, and the chosen ones are shown. Picking "Net" as a data field sets the
    ''' local Cur to 3, which adds a visible Currency field.
    ''' </summary>
    Public Sub AdjustPivotGridArea(Cur As Integer)

        pivotGridControl.Fields.Clear()

        Dim dicUnfixedDataArea As New Dictionary(Of String, String)
        FilldicDataArea(dicUnfixedDataArea)
        'Fill available fields in data area ,These fields are fixed but customizable data area using filter 
        Dim dicDataArea As New Dictionary(Of String, String)
        dicDataArea = dlDataArea.GetItems()

        For Each key As String In dicUnfixedDataArea.Keys
            Dim newPivotField As New PivotGridField(key, PivotArea.DataArea)
            ' Every key in dicUnfixedDataArea must match a field name in grvInquiry.
            newPivotField.Caption = grvInquiry.Columns(key).Caption
            newPivotField.Visible = False
            pivotGridControl.Fields.Add(newPivotField)
        Next

        For Each key As String In dicDataArea.Keys
            ' Keys returned by dlDataArea must be among the fields added in the previous loop;
            ' otherwise Fields(key) has no field to show.
            pivotGridControl.Fields(key).Visible = True
            If key = "Net" Then
                Cur = 3
            End If
        Next key

        If dicDataArea.Count = 0 Then
            ' With no data field selected, "Cnt" is shown by default; this needs "Cnt" to be one
            ' of the keys added from dicUnfixedDataArea.
            pivotGridControl.Fields("Cnt").Visible = True
        End If


        'Fill available fields in column area ,These fields are fixed to column area but also customizable data area using filter
        Dim dicColumnArea As New Dictionary(Of String, String)
        FillDicDB(dicColumnArea)
        Dim dicColumnAreaFilter As New Dictionary(Of String, String)
        dicColumnAreaFilter = dlDashBoardColumns.GetItems()

        For index As Integer = 0 To dicColumnArea.Count - 1
            ' Each key must name a grid column, since AddFieldToPivotGrid reads properties of the
            ' column it is given.
            AddFieldToPivotGrid(grvInquiry.Columns.ColumnByFieldName(dicColumnArea.Keys(index)), False, Cur)
        Next

        For Each key As String In dicColumnAreaFilter.Keys
            pivotGridControl.Fields(key).Visible = True
        Next key


        If Cur = 3 Then
            AddFieldToPivotGrid(grvInquiry.Columns.ColumnByFieldName("Currency"), True, Cur)
        End If

        If Not grvInquiry.ActiveFilterCriteria Is Nothing Then
            ' Copies the grid's active filter as a prefilter, so the pivot and chart summarise the
            ' same rows the grid shows.
            pivotGridControl.Prefilter.CriteriaString = grvInquiry.ActiveFilterCriteria.ToString()
        End If
    End Sub
    ''' <summary>
    ''' Adds pivot fields for one grid column. A column whose type is exactly DateTime yields four
    ''' fields that share its field name: year and month in the column area, and quarter and
    ''' week-of-month in the filter area. Any other column yields a single row-area field. A
    ''' nullable DateTime column does not match the type string, so it is added as a plain row
    ''' field.
    ''' </summary>
    Sub AddFieldToPivotGrid(col As GridColumn, visible As Boolean, Cur As Integer)
        ' Only a column named NetFl is left out. For that name all three tests are false; for any
        ' other name the first test alone is true.
        If col.FieldName <> "NetFl" Or col.FieldName = "NetSl" Or col.FieldName = "Net" Then

            If col.ColumnType.ToString() = "System.DateTime" Then
                Dim YearField As New PivotGridField(col.FieldName, PivotArea.ColumnArea)
                YearField.GroupInterval = PivotGroupInterval.DateYear
                YearField.Caption = "Year " + col.FieldName
                YearField.Visible = visible
                pivotGridControl.Fields.Add(YearField)
                ' Collapses the year values, so the month breakdown beneath them starts hidden.
                YearField.CollapseAll()

                Dim MonthField As New PivotGridField(col.FieldName, PivotArea.FilterArea)
                MonthField.GroupInterval = PivotGroupInterval.DateQuarter
                MonthField.Caption = "Quater " + col.FieldName
                MonthField.CollapseAll()
                MonthField.Visible = visible
                pivotGridControl.Fields.Add(MonthField)

                Dim MonthNAmeField As New PivotGridField(col.FieldName, PivotArea.ColumnArea)
                MonthNAmeField.GroupInterval = PivotGroupInterval.DateMonth
                MonthNAmeField.Caption = "Month " + col.FieldName
                MonthNAmeField.Visible = visible
                pivotGridControl.Fields.Add(MonthNAmeField)

                Dim WeekField As New PivotGridField(col.FieldName, PivotArea.FilterArea)
                WeekField.GroupInterval = PivotGroupInterval.DateWeekOfMonth
                WeekField.Caption = "Week " + col.FieldName
                WeekField.Visible = visible

                pivotGridControl.Fields.Add(WeekField)

            Else
                Dim newField As New PivotGridField(col.FieldName, PivotArea.RowArea)
                newField.Caption = col.Caption
                newField.Visible = visible
                pivotGridControl.Fields.Add(newField)


            End If


        End If
    End Sub

    Private Sub checkShowPointLabels_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkShowPointLabels.CheckedChanged
        ' Point labels and the crosshair are exclusive: turning labels on turns the crosshair off,
        ' and turning labels off turns it back on.
        ChartControl.SeriesTemplate.LabelsVisibility = If(checkShowPointLabels.Checked, DefaultBoolean.True, DefaultBoolean.False)
        ChartControl.CrosshairEnabled = If(checkShowPointLabels.Checked, DefaultBoolean.False, DefaultBoolean.True)
    End Sub

    Private Sub comboChartType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboChartType.SelectedIndexChanged
        ' The combo lists the ViewType values InitializeChart offers; the designer's text value
        ' ("Line") is no chart type and is left alone.
        If TypeOf comboChartType.SelectedItem Is ViewType Then
            ChartControl.SeriesTemplate.ChangeView(CType(comboChartType.SelectedItem, ViewType))
        End If
    End Sub

    ''' <summary>
    ''' This handler and the three below copy one checkbox each into the pivot options, matching the
    ''' values InitializeChart sets when it builds the chart.
    ''' </summary>
    Private Sub ceChartDataVertical_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ceChartDataVertical.CheckedChanged
        pivotGridControl.OptionsChartDataSource.ProvideDataByColumns = ceChartDataVertical.Checked
    End Sub

    Private Sub ceShowColumnGrandTotals_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ceShowColumnGrandTotals.CheckedChanged
        pivotGridControl.OptionsChartDataSource.ProvideColumnGrandTotals = ceShowColumnGrandTotals.Checked
        pivotGridControl.OptionsView.ShowColumnGrandTotals = ceShowColumnGrandTotals.Checked
        pivotGridControl.OptionsView.ShowColumnGrandTotalHeader = ceShowColumnGrandTotals.Checked
    End Sub

    Private Sub ceShowRowGrandTotals_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ceShowRowGrandTotals.CheckedChanged
        pivotGridControl.OptionsChartDataSource.ProvideRowGrandTotals = ceShowRowGrandTotals.Checked
        pivotGridControl.OptionsView.ShowRowGrandTotals = ceShowRowGrandTotals.Checked
        pivotGridControl.OptionsView.ShowRowGrandTotalHeader = ceShowRowGrandTotals.Checked
    End Sub

    Private Sub ceSelectionOnly_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ceSelectionOnly.CheckedChanged
        pivotGridControl.OptionsChartDataSource.SelectionOnly = ceSelectionOnly.Checked
    End Sub

#End Region

    ''' <summary>
    ''' On each tick the current search filter is applied again, with InsertIntoHistory set to False
    ''' beforehand.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        InsertIntoHistory = False
        UcSearchFillter.ApplyFilterExplicit()
        End Sub

    Private Sub lcgFilter_Hidden(sender As Object, e As EventArgs) Handles lcgFilter.Hidden
        ' While the filter group collapses, its tooltip is set to the active filters' display
        ' texts, one per line.
        lcgFilter.OptionsToolTip.ToolTip = String.Join("" & vbLf, UcSearchFillter.GetFiltersDisplay().ToArray())
    End Sub

    Private Sub lcgFilter_Hiding(sender As Object, e As EventArgs) Handles lcgFilter.Hiding
        lcgFilter.OptionsToolTip.ToolTip = String.Join("" & vbLf, UcSearchFillter.GetFiltersDisplay().ToArray())
    End Sub
    ''' <summary>
    ''' Keeps at most one of the filter, update-values and dashboard-parameter groups expanded.
    ''' Changes that arrive before the form is created are ignored. Collapsing the other groups
    ''' raises this event again for them; those calls reach only the collapsed branches, so the
    ''' chain stops there.
    ''' </summary>
    Private Sub layoutControl1_GroupExpandChanged(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.Utils.LayoutGroupEventArgs) Handles layoutControl1.GroupExpandChanged
        If Not Me.Created Then Return
        Select Case e.Group.Name
            Case lcgFilter.Name
                If lcgFilter.Expanded = True Then
                    lcgUpdateValues.Expanded = Not lcgFilter.Expanded
                    lcgDashboardParams.Expanded = Not lcgFilter.Expanded
                    Exit Select
                End If
                ' Collapsing the filter group refreshes its tooltip with the active filter texts,
                ' but only once the search control exists.
                If UcSearchFillter.Created = True Then
                    lcgFilter.OptionsToolTip.ToolTip = String.Join("" & vbLf, UcSearchFillter.GetFiltersDisplay().ToArray())

                End If

            Case lcgUpdateValues.Name
                If lcgUpdateValues.Expanded = True Then
                    lcgFilter.Expanded = Not lcgUpdateValues.Expanded
                    lcgDashboardParams.Expanded = Not lcgUpdateValues.Expanded

                    ' Passes the company filter value to the update control with its single quotes
                    ' removed; for example "'5','7'" becomes "5,7".
                    Me.UcChangeFlow1.ResetCompanies(Replace(UcSearchFillter.GetFilterParamValue("CmpSeq"), "'", ""))
                End If
                Exit Select

            Case lcgDashboardParams.Name

                If lcgDashboardParams.Expanded = True Then
                    lcgFilter.Expanded = Not lcgDashboardParams.Expanded
                    lcgUpdateValues.Expanded = Not lcgDashboardParams.Expanded
                End If
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Saves the current layout as a new entry; the existing-layout button below overwrites the
    ''' loaded one instead.
    ''' </summary>
    Private Sub bbiNewLayout_ItemClick(sender As Object, e As EventArgs) Handles bbiNewLayout.ItemClick
        SaveLayout(False)
    End Sub

    Private Sub bbiExistingLayout_ItemClick(sender As Object, e As EventArgs) Handles bbiExistingLayout.ItemClick
        SaveLayout(True)
    End Sub

    ''' <summary>
    ''' Saves the layout control and the full grid layout through blMonitoringLayout. It returns
    ''' silently if the grid has no data or no layout object is loaded. A layout that already has a
    ''' name pre-fills the dialog. Cancelling the dialog changes nothing, and OK copies back the
    ''' sequence, name, description and default flag.
    ''' </summary>
    Private Sub SaveLayout(UpdateLayout As Boolean)

        If IsNothing(Me.grdInquiry.DataSource) Then
            Return
        End If

        Using frmMonitoringSaveLayout As New frmMonitoringSaveLayout


            If Not (blMonitoringLayout Is Nothing) Then


                If Not (blMonitoringLayout.Name = "") Then
                    frmMonitoringSaveLayout.txtName.Text = blMonitoringLayout.Name
                    frmMonitoringSaveLayout.txtDescription.Text = blMonitoringLayout.Description
                    frmMonitoringSaveLayout.chkDefault.Checked = blMonitoringLayout.DefaultLayout
                    frmMonitoringSaveLayout.Seq = blMonitoringLayout.Seq

                End If
                frmMonitoringSaveLayout.cmpseq = blMonitoringLayout.fk_cmp_seq
                frmMonitoringSaveLayout.moduleId = blMonitoringLayout.ModuleId
                frmMonitoringSaveLayout.TrxType = blMonitoringLayout.TrxType
                frmMonitoringSaveLayout.User = blMonitoringLayout.User

                frmMonitoringSaveLayout.pblmonitoringLayout = blMonitoringLayout
                frmMonitoringSaveLayout.UpdateLayout = UpdateLayout
                ' Keeps the form's ModuleId and TrxType in step with the layout object; they are
                ' written back into it after the dialog closes.
                ModuleId = blMonitoringLayout.ModuleId
                TrxType = blMonitoringLayout.TrxType
            Else
                Exit Sub
            End If


            Dim res As Windows.Forms.DialogResult = frmMonitoringSaveLayout.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then

                blMonitoringLayout.Seq = frmMonitoringSaveLayout.Seq
            Else
                Exit Sub
            End If

            blMonitoringLayout.Name = frmMonitoringSaveLayout.txtName.Text
            blMonitoringLayout.Description = frmMonitoringSaveLayout.txtDescription.Text
            blMonitoringLayout.DefaultLayout = frmMonitoringSaveLayout.chkDefault.Checked
            blMonitoringLayout.ModuleId = ModuleId
            blMonitoringLayout.TrxType = TrxType
            ' Stores every column option, so a restored grid gets back more than column visibility
            ' and order.
            grvInquiry.OptionsLayout.Columns.StoreAllOptions = True

            blMonitoringLayout.Layout = New System.IO.MemoryStream
            Me.layoutControl1.SaveLayoutToStream(blMonitoringLayout.Layout)

            blMonitoringLayout.LayoutGrid = New System.IO.MemoryStream
            Me.grvInquiry.SaveLayoutToStream(blMonitoringLayout.LayoutGrid, DevExpress.Utils.OptionsLayoutBase.FullLayout)


            ' Both streams must be filled before SaveLayout persists the layout object.
            Me.blMonitoringLayout.SaveLayout()
        End Using

    End Sub

    Private Sub btnloadLayout_Click(sender As Object, e As EventArgs) Handles btnloadLayout.Click

        ' Starts a fresh layout object for the form's module and transaction type. The chosen
        ' layout's sequence is copied into it before loadLayout reads it.
        blMonitoringLayout = New blMonitoringLayout(SD.MainSettings.MySettings.DataManip(), ModuleId, TrxType)
        Using frmLoadLayout As New frmLoadMonitoringLayout
            frmLoadLayout.MonitoringLayout = blMonitoringLayout
            Dim res As Windows.Forms.DialogResult = frmLoadLayout.ShowDialog()
            If res = Windows.Forms.DialogResult.OK Then
                blMonitoringLayout.Seq = frmLoadLayout.MonitoringLayout.Seq
                loadLayout()


            End If
        End Using
    End Sub


    ''' <summary>
    ''' Loads the selected layout for the current company, user, module and transaction type, and
    ''' restores the layout control and then the grid. If no row comes back, the screen is left as
    ''' it was. Grouping and sorting are switched on after the restore, whatever the saved layout
    ''' held, and all groups are expanded.
    ''' </summary>
    Public Sub loadLayout()

        grvInquiry.OptionsBehavior.AutoExpandAllGroups = True
        blMonitoringLayout.fk_cmp_seq = AppSettings.GetSettings.CompanySeq
        blMonitoringLayout.ModuleId = ModuleId
        blMonitoringLayout.TrxType = TrxType
        blMonitoringLayout.User = AppSettings.GetSettings.UserName

        Dim blInquiry As New blInquiry(SD.MainSettings.MySettings.DataManip())


        Dim dt As DataTable = blMonitoringLayout.LoadLayout()

        If (dt.Rows.Count = 0) Then
            Exit Sub
        End If
        ' Only the first returned row is used.
        blMonitoringLayout.Seq = CInt(dt.Rows(0)("mlh_Seq"))


        Dim Layout As Byte() = CType(dt.Rows(0)("mlh_layout"), Byte())
        If Not Layout Is Nothing Then
            Dim stream As New System.IO.MemoryStream(Layout)
            Me.layoutControl1.RestoreLayoutFromStream(stream)

        End If
        Dim LayoutGrid As Byte() = CType(dt.Rows(0)("mlh_gridLayout"), Byte())
        If Not LayoutGrid Is Nothing Then
            Dim gridStream As New System.IO.MemoryStream(LayoutGrid)
            Me.grvInquiry.RestoreLayoutFromStream(gridStream, DevExpress.Utils.OptionsLayoutBase.FullLayout)

        End If
        Me.grvInquiry.OptionsCustomization.AllowGroup = True
        Me.grvInquiry.OptionsCustomization.AllowSort = True
        grvInquiry.ExpandAllGroups()
    End Sub


    Private Sub sCreateSearchHistory()
        ' Creates an empty history table. HistorySeq restarts at 0, so the first entry inserted
        ' gets 1.
        dtSearchHistory = New DataTable()
        dtSearchHistory.Columns.Add("HistorySeq", GetType(Integer))
        dtSearchHistory.Columns.Add("Filters", GetType(String))

        dtSearchHistory.Columns.Add("FiltersDisplay", GetType(String))

        HistorySeq = 0
    End Sub
    ''' <summary>
    ''' Adds one history row for the current filters. The SQL values and the display texts are each
    ''' joined with a double-quote character between entries, so filters A, B and C give A"B"C. With
    ''' no filters, both strings are empty and a row is still added.
    ''' </summary>
    Private Sub sInsertFiltersHistory()
        Dim filters As List(Of SD.SearchFilterCondition) = UcSearchFillter.GetFilters()

        Dim FilterRow As DataRow
        Dim strFilters As String = ""
        Dim strFiltersDisplay As String = ""

        For i As Integer = 0 To filters.Count - 1

            strFilters = strFilters & filters(i).SqlValue & IIf(Not i = filters.Count - 1, """", "")

            strFiltersDisplay = strFiltersDisplay & filters(i).DisplayValue & IIf(Not i = filters.Count - 1, """", "")
        Next


        FilterRow = dtSearchHistory.NewRow()
        HistorySeq += 1
        ' Makes the new entry the current one before the history controls are enabled or disabled.
        CurrentHistorySeq = HistorySeq
        FilterRow("HistorySeq") = HistorySeq
        FilterRow("Filters") = strFilters

        FilterRow("FiltersDisplay") = strFiltersDisplay
        dtSearchHistory.Rows.Add(FilterRow)

        sEnableDisableHistory()
    End Sub
    
End Class
