' Stand-in for the DevExpress WinForms printing links (DevExpress.XtraPrinting: PrintingSystem, Link,
' PrintableComponentLink, bricks; DevExpress.XtraPrintingLinks.CompositeLink). Plain: a link's
' document is a list of text blocks (from the texts its handlers draw) and of tables (a grid's rows,
' a pivot's sums, a chart's values); exports write that document in the file's format.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid

Namespace Global.DevExpress.XtraPrinting

    <Flags>
    Public Enum BorderSide
        None = 0
    End Enum

    Public Enum PageInfo
        Number
        NumberOfTotal
        DateTime
        UserName
    End Enum

    ''' <summary>A text drawn in a report area.</summary>
    Public Class TextBrick
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property Rect As RectangleF
        Public Property BorderWidth As Single
        Public Property BackColor As Color
        Public Property HorzAlignment As HorzAlignment = HorzAlignment.Default
    End Class

    ''' <summary>What a link's area handlers draw on: the texts are kept in order.</summary>
    Public Class BrickGraphics
        Private pTexts As New List(Of String)

        ''' <summary>
        ''' The size is fixed in this stub, unlike DevExpress, which derives the client page size
        ''' from the paper size and margins.
        ''' </summary>
        Public Property ClientPageSize As SizeF = New SizeF(780, 1100)

        Friend ReadOnly Property Texts As List(Of String)
            Get
                Return pTexts
            End Get
        End Property

        Public Function DrawBrick(brick As TextBrick) As TextBrick
            ' Only the text is kept, unlike DevExpress, which uses the brick's font, rectangle,
            ' colors and alignment to place and draw it; here all of those are dropped.
            If brick IsNot Nothing Then pTexts.Add(If(brick.Text, ""))
            Return brick
        End Function

        ''' <summary>Draws page information (the date and time by a format such as "{MMMM dd, yyyy}").</summary>
        Public Function DrawPageInfo(info As PageInfo, format As String, foreColor As Color, rect As RectangleF, sides As BorderSide) As TextBrick
            Dim text As String
            Select Case info
                Case PageInfo.DateTime : text = If(String.IsNullOrEmpty(format), Date.Now.ToString(), String.Format("{0:" & format.Trim("{"c, "}"c) & "}", Date.Now))
                Case PageInfo.UserName : text = Environment.UserName
                ' Every page number here is 1, unlike DevExpress, which prints the current page
                ' number and, for NumberOfTotal, the page count as well.
                Case PageInfo.Number, PageInfo.NumberOfTotal : text = "1"
                Case Else : text = ""
            End Select
            Return DrawBrick(New TextBrick With {.Text = text, .Rect = rect})
        End Function
    End Class

    Public Class CreateAreaEventArgs
        Inherits EventArgs
        Private pGraph As BrickGraphics

        Public Sub New(graph As BrickGraphics)
            pGraph = graph
        End Sub

        Public ReadOnly Property Graph As BrickGraphics
            Get
                Return pGraph
            End Get
        End Property
    End Class

    Public Delegate Sub CreateAreaEventHandler(sender As Object, e As CreateAreaEventArgs)

    ''' <summary>A piece of a printed document, made by its area handlers.</summary>
    <ToolboxItem(False)>
    Public Class Link
        Inherits Component
        Private pPS As PrintingSystem

        Public Event CreateDetailArea As CreateAreaEventHandler
        Public Event CreateMarginalHeaderArea As CreateAreaEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ps As PrintingSystem)
            pPS = ps
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return pPS
            End Get
            Set(value As PrintingSystem)
                pPS = value
            End Set
        End Property

        Public Property PrintingSystemBase As PrintingSystem
            Get
                Return pPS
            End Get
            Set(value As PrintingSystem)
                pPS = value
            End Set
        End Property

        Public Property EnablePageDialog As Boolean

        ''' <summary>The texts one area's handlers draw.</summary>
        Private Function Area(raise As Action(Of CreateAreaEventArgs)) As List(Of String)
            Dim g As New BrickGraphics
            raise(New CreateAreaEventArgs(g))
            Return g.Texts
        End Function

        ''' <summary>The link's content as a table: header texts, then the detail.</summary>
        Friend Overridable Function BuildTable() As ExportTable
            Dim t As New ExportTable
            Dim detail = BuildDetail(Area(Sub(e) RaiseEvent CreateMarginalHeaderArea(Me, e)))
            If detail IsNot Nothing Then t.Append(detail)
            Return t
        End Function

        ''' <summary>The detail: the header lines given, then this link's own content.</summary>
        Friend Overridable Function BuildDetail(headerLines As List(Of String)) As ExportTable
            Dim t As New ExportTable
            For Each l In headerLines
                For Each part In l.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                    t.Rows.Add(New String() {part})
                Next
            Next
            For Each l In Area(Sub(e) RaiseEvent CreateDetailArea(Me, e))
                For Each part In l.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                    t.Rows.Add(New String() {part})
                Next
            Next
            Return t
        End Function

        ''' <summary>
        ''' Each export here writes the flat table from BuildTable, unlike DevExpress, whose exports
        ''' keep the document's page layout and formatting.
        ''' </summary>
        Public Sub ExportToPdf(filePath As String)
            BuildTable().WritePdf(filePath, "")
        End Sub

        Public Sub ExportToHtml(filePath As String)
            BuildTable().WriteHtml(filePath, "")
        End Sub

        Public Sub ExportToMht(filePath As String)
            BuildTable().WriteMht(filePath, "")
        End Sub

        Public Sub ExportToXls(filePath As String)
            BuildTable().WriteXls(filePath)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            BuildTable().WriteXlsx(filePath)
        End Sub

        Public Sub ExportToRtf(filePath As String)
            BuildTable().WriteRtf(filePath)
        End Sub

        Public Sub ExportToText(filePath As String)
            BuildTable().WriteText(filePath)
        End Sub
    End Class

    ''' <summary>A link printing a control's data (grid rows, pivot sums, chart values).</summary>
    Public Class PrintableComponentLink
        Inherits Link
        Private pImages As New ImageCollection

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Component As Object
        Public Property Owner As Object

        Public ReadOnly Property ImageCollection As ImageCollection
            Get
                Return pImages
            End Get
        End Property

        Friend Overrides Function BuildDetail(headerLines As List(Of String)) As ExportTable
            Dim t = MyBase.BuildDetail(headerLines)
            Dim grid = TryCast(Component, GridControl)
            Dim pivot = TryCast(Component, XtraPivotGrid.PivotGridControl)
            Dim chart = TryCast(Component, XtraCharts.ChartControl)
            If grid IsNot Nothing Then
                t.Append(grid.GetExportTable())
            ElseIf pivot IsNot Nothing Then
                t.Append(pivot.GetExportTable())
            ElseIf chart IsNot Nothing Then
                t.Append(chart.GetExportTable())
            End If
            Return t
        End Function
    End Class

    Public Class LinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)

        Public Sub AddRange(links As Object())
            For Each l In links
                Add(l)
            Next
        End Sub
    End Class

    ''' <summary>Holds a form's printing links.</summary>
    Public Class PrintingSystem
        Inherits Component
        Implements ISupportInitialize
        Private pLinks As New LinkCollection

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Links As LinkCollection
            Get
                Return pLinks
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.XtraPrintingLinks
    Public Class CompositeLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of XtraPrinting.Link)
    End Class

    ''' <summary>A document made of several links one after the other.</summary>
    Public Class CompositeLink
        Inherits XtraPrinting.Link
        Private pLinks As New CompositeLinkCollection

        Public Sub New(ps As XtraPrinting.PrintingSystem)
            MyBase.New(ps)
        End Sub

        Public ReadOnly Property Links As CompositeLinkCollection
            Get
                Return pLinks
            End Get
        End Property

        Friend Overrides Function BuildDetail(headerLines As List(Of String)) As XtraGrid.ExportTable
            Dim t = MyBase.BuildDetail(headerLines)
            For Each l In pLinks
                t.Append(l.BuildTable())
            Next
            Return t
        End Function
    End Class
End Namespace
