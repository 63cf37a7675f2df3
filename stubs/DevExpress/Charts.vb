' Stand-in for the DevExpress WinForms chart control (DevExpress.XtraCharts: ChartControl, Series,
' views, labels, diagram). Plain: the chart keeps its series, diagram and template settings and draws
' its data (its own series' points, or the sums of a pivot grid given as DataSource) as lines or bars
' with a legend.

Imports System.ComponentModel
Imports DevExpress.Utils

Namespace Global.DevExpress.XtraCharts

    ''' <summary>
    ''' Unlike the library, where each ViewType has its own view class and drawing, this stub's
    ''' chart draws every kind either as side-by-side bars or as plain lines, using only the first
    ''' of each point's Values and drawing a point without values as 0.
    ''' </summary>
    Public Enum ViewType
        Bar
        StackedBar
        FullStackedBar
        SideBySideStackedBar
        SideBySideFullStackedBar
        Pie
        Doughnut
        Funnel
        Point
        Bubble
        Line
        StepLine
        Spline
        ScatterLine
        SwiftPlot
        StackedLine
        FullStackedLine
        Area
        StepArea
        SplineArea
        StackedArea
        StackedSplineArea
        FullStackedArea
        FullStackedSplineArea
        RangeArea
        RangeBar
        SideBySideRangeBar
        Gantt
        SideBySideGantt
        Stock
        CandleStick
        PolarPoint
        PolarLine
        PolarArea
        RadarPoint
        RadarLine
        RadarArea
        Bar3D
        StackedBar3D
        FullStackedBar3D
        ManhattanBar
        SideBySideStackedBar3D
        SideBySideFullStackedBar3D
        Pie3D
        Doughnut3D
        Line3D
        StackedLine3D
        FullStackedLine3D
        Area3D
        StackedArea3D
        FullStackedArea3D
    End Enum

    Public Class InitSupport
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SeriesViewBase
        Inherits InitSupport

        ''' <summary>Whether the view draws bars (else lines).</summary>
        Friend Overridable ReadOnly Property IsBar As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class LineSeriesView
        Inherits SeriesViewBase
    End Class

    Public Class StackedLineSeriesView
        Inherits LineSeriesView
    End Class

    Public Class BarSeriesView
        Inherits SeriesViewBase

        Friend Overrides ReadOnly Property IsBar As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class SideBySideBarSeriesView
        Inherits BarSeriesView
    End Class

    Public Class SeriesLabelBase
        Inherits InitSupport
        Public Property LineVisible As Boolean
    End Class

    Public Class PointSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class StackedLineSeriesLabel
        Inherits PointSeriesLabel
    End Class

    Public Class SeriesPoint
        Public Property Argument As String
        Public Property Values As Double()
    End Class

    Public Class SeriesPointCollection
        Inherits System.Collections.ObjectModel.Collection(Of SeriesPoint)
    End Class

    ''' <summary>Settings shared by series (the template of generated series).</summary>
    Public Class SeriesBase
        Inherits InitSupport
        Private pView As SeriesViewBase = New LineSeriesView
        Friend Owner As ChartControl

        Public Property Label As SeriesLabelBase = New PointSeriesLabel
        Public Property LabelsVisibility As DefaultBoolean = DefaultBoolean.Default

        Public Property View As SeriesViewBase
            Get
                Return pView
            End Get
            Set(value As SeriesViewBase)
                pView = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        ''' <summary>Draws the series as another kind of chart (bars for the bar kinds, else lines).</summary>
        Public Sub ChangeView(viewType As ViewType)
            ' Every kind whose name contains "Bar", plus the two Gantt kinds, becomes a
            ' SideBySideBarSeriesView, and all others (pies, areas, points, stocks, 3D kinds)
            ' become a LineSeriesView; the library instead creates the view class that matches the
            ' ViewType, such as a PieSeriesView for Pie.
            If viewType.ToString().Contains("Bar") OrElse viewType = ViewType.Gantt OrElse viewType = ViewType.SideBySideGantt Then
                View = New SideBySideBarSeriesView
            Else
                View = New LineSeriesView
            End If
        End Sub
    End Class

    Public Class SeriesTemplate
        Inherits SeriesBase
    End Class

    Public Class Series
        Inherits SeriesBase
        Private pPoints As New SeriesPointCollection

        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Property Visible As Boolean = True

        Public ReadOnly Property Points As SeriesPointCollection
            Get
                Return pPoints
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)
        Private pOwner As ChartControl

        Friend Sub New(owner As ChartControl)
            pOwner = owner
        End Sub

        Public Sub AddRange(series As Series())
            For Each s In series
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Owner = pOwner
            MyBase.InsertItem(index, item)
            pOwner.Invalidate()
        End Sub
    End Class

    Public Class AxisRange
        Private pScrolling As ScrollingRange

        Public Property SideMarginsEnabled As Boolean = True

        Public ReadOnly Property ScrollingRange As ScrollingRange
            Get
                If pScrolling Is Nothing Then pScrolling = New ScrollingRange
                Return pScrolling
            End Get
        End Property
    End Class

    Public Class ScrollingRange
        Public Property SideMarginsEnabled As Boolean = True
    End Class

    Public Class Axis
        Private pRange As New AxisRange

        Public ReadOnly Property Range As AxisRange
            Get
                Return pRange
            End Get
        End Property

        Public Property VisibleInPanesSerializable As String = ""
    End Class

    Public Class Diagram
        Inherits InitSupport
    End Class

    Public Class XYDiagram
        Inherits Diagram
        Private pX As New Axis
        Private pY As New Axis

        Public ReadOnly Property AxisX As Axis
            Get
                Return pX
            End Get
        End Property

        Public ReadOnly Property AxisY As Axis
            Get
                Return pY
            End Get
        End Property
    End Class

    ''' <summary>Draws its series (or a pivot grid's sums) as lines or bars with a legend.</summary>
    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize
        Private pSeries As SeriesCollection
        Private pTemplate As New SeriesTemplate
        Private pDataSource As Object
        ''' <summary>
        ''' Series take their colours from this fixed list of eight, starting again at the first
        ''' colour for the ninth series, instead of from the chart's appearance palette.
        ''' </summary>
        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.DarkOrange, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray}

        Public Sub New()
            pSeries = New SeriesCollection(Me)
            pTemplate.Owner = Me
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Property Diagram As Diagram = New XYDiagram
        ''' <summary>
        ''' Stored only: this stub draws no crosshair, whereas the library shows one by default on
        ''' XY charts.
        ''' </summary>
        Public Property CrosshairEnabled As DefaultBoolean = DefaultBoolean.Default

        Public Property SeriesSerializable As Series()
            Get
                Return pSeries.ToArray()
            End Get
            Set(value As Series())
                pSeries.Clear()
                If value IsNot Nothing Then pSeries.AddRange(value)
            End Set
        End Property

        Public ReadOnly Property SeriesTemplate As SeriesTemplate
            Get
                Return pTemplate
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return pDataSource
            End Get
            Set(value As Object)
                Dim old = TryCast(pDataSource, XtraPivotGrid.PivotGridControl)
                If old IsNot Nothing Then RemoveHandler old.DataChanged, AddressOf Source_Changed
                pDataSource = value
                Dim pg = TryCast(value, XtraPivotGrid.PivotGridControl)
                If pg IsNot Nothing Then AddHandler pg.DataChanged, AddressOf Source_Changed
                Invalidate()
            End Set
        End Property

        Private Sub Source_Changed(sender As Object, e As EventArgs)
            Invalidate()
        End Sub

        ''' <summary>The series drawn: from the pivot grid source, else the chart's own points.</summary>
        Friend Function GetSeriesData() As List(Of KeyValuePair(Of String, List(Of KeyValuePair(Of String, Double))))
            Dim pg = TryCast(pDataSource, XtraPivotGrid.PivotGridControl)
            If pg IsNot Nothing Then Return pg.GetChartSeries()
            Return pSeries.Where(Function(s) s.Visible AndAlso s.Points.Count > 0).Select(Function(s) New KeyValuePair(Of String, List(Of KeyValuePair(Of String, Double)))(s.Name,
                s.Points.Select(Function(p) New KeyValuePair(Of String, Double)(p.Argument, If(p.Values IsNot Nothing AndAlso p.Values.Length > 0, p.Values(0), 0.0))).ToList())).ToList()
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim data = GetSeriesData()
            If data.Count = 0 Then
                TextRenderer.DrawText(g, "No data", Font, ClientRectangle, SystemColors.GrayText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                Return
            End If
            Dim args = data.SelectMany(Function(s) s.Value.Select(Function(p) p.Key)).Distinct().ToList()
            Dim maxV = Math.Max(0.0, data.SelectMany(Function(s) s.Value.Select(Function(p) p.Value)).DefaultIfEmpty(0).Max())
            Dim minV = Math.Min(0.0, data.SelectMany(Function(s) s.Value.Select(Function(p) p.Value)).DefaultIfEmpty(0).Min())
            If maxV = minV Then maxV = minV + 1
            Dim legendW = Math.Min(160, Width \ 4)
            Dim plot As New Rectangle(50, 10, Math.Max(10, Width - 70 - legendW), Math.Max(10, Height - 40))
            g.DrawRectangle(Pens.Gray, plot)
            For i = 0 To 4
                Dim v = minV + (maxV - minV) * i / 4
                Dim y = CInt(plot.Bottom - plot.Height * i / 4)
                g.DrawLine(Pens.Gainsboro, plot.Left, y, plot.Right, y)
                TextRenderer.DrawText(g, v.ToString("#,##0.##"), Font, New Rectangle(0, y - 8, 48, 16), Color.Gray, TextFormatFlags.Right)
            Next
            Dim n = Math.Max(1, args.Count)
            Dim stepX = plot.Width / n
            For ai = 0 To args.Count - 1
                TextRenderer.DrawText(g, args(ai), Font, New Rectangle(CInt(plot.Left + ai * stepX), plot.Bottom + 2, CInt(stepX), 16), Color.Gray, TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
            Next
            ' The template's view decides bars or lines for every series drawn, including series
            ' added by hand, while in the library each series is drawn by its own View.
            Dim bars = pTemplate.View IsNot Nothing AndAlso pTemplate.View.IsBar
            Dim toY = Function(v As Double) CSng(plot.Bottom - plot.Height * (v - minV) / (maxV - minV))
            For si = 0 To data.Count - 1
                Dim col = Palette(si Mod Palette.Length)
                Dim pts As New List(Of PointF)
                For Each p In data(si).Value
                    Dim ai = args.IndexOf(p.Key)
                    If bars Then
                        Dim bw = CSng(stepX / (data.Count + 1))
                        Dim x = CSng(plot.Left + ai * stepX + bw * (si + 0.5))
                        Dim y0 = toY(0), y1 = toY(p.Value)
                        Using b As New SolidBrush(col)
                            g.FillRectangle(b, x, Math.Min(y0, y1), bw, Math.Abs(y0 - y1))
                        End Using
                    Else
                        pts.Add(New PointF(CSng(plot.Left + (ai + 0.5) * stepX), toY(p.Value)))
                    End If
                    ' Value labels likewise follow only the template's LabelsVisibility and ignore
                    ' each series' own setting, which the library honours per series.
                    If pTemplate.LabelsVisibility = DefaultBoolean.True Then
                        TextRenderer.DrawText(g, p.Value.ToString("#,##0.##"), Font, New Point(CInt(plot.Left + ai * stepX), CInt(toY(p.Value)) - 14), col)
                    End If
                Next
                If pts.Count > 1 Then
                    Using pen As New Pen(col, 2)
                        g.DrawLines(pen, pts.ToArray())
                    End Using
                End If
                Dim ly = 10 + si * 18
                Using b As New SolidBrush(col)
                    g.FillRectangle(b, plot.Right + 10, ly + 4, 10, 10)
                End Using
                TextRenderer.DrawText(g, data(si).Key, Font, New Rectangle(plot.Right + 24, ly, legendW - 24, 18), ForeColor, TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Friend Function GetExportTable() As XtraGrid.ExportTable
            Dim t As New XtraGrid.ExportTable
            Dim data = GetSeriesData()
            Dim args = data.SelectMany(Function(s) s.Value.Select(Function(p) p.Key)).Distinct().ToList()
            t.Headers.Add("")
            t.Headers.AddRange(data.Select(Function(s) s.Key))
            For Each a In args
                Dim row As New List(Of String) From {a}
                For Each s In data
                    Dim p = s.Value.FirstOrDefault(Function(x) x.Key = a)
                    row.Add(If(p.Key Is Nothing, "", p.Value.ToString("#,##0.##")))
                Next
                t.Rows.Add(row.ToArray())
            Next
            Return t
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class

End Namespace
