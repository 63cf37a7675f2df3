Imports SD.Util

Namespace SD

    ''' <summary>
    ''' Prints or previews a screen's report: the layout row of the menu (spsd_GetReportLayoutByMenu),
    ''' the layout file, the parameters of its data source, the formulas; ShowReport runs the data
    ''' source procedure and hands title, formulas and rows to the report renderer.
    ''' </summary>
    Public Class ReportManip

#Region "Declarations"
        Private pSettings As MainSettings
        Private pParameters As New List(Of KeyValuePair(Of String, Object))
        Private pBindingSources As New List(Of ReportBindingSource)
        Private pDocument As ReportRenderer.ReportDocument
#End Region

        Public Sub New(ByVal Settings As MainSettings)
            pSettings = Settings
        End Sub

#Region "Properties"
        ''' <summary>
        ''' The data sources of the loaded report; the first is the report's main data.
        ''' </summary>
        Public ReadOnly Property BindingSources() As List(Of ReportBindingSource)
            Get
                Return pBindingSources
            End Get
        End Property

        Private ReadOnly Property Document() As ReportRenderer.ReportDocument
            Get
                If pDocument Is Nothing Then pDocument = New ReportRenderer.ReportDocument
                Return pDocument
            End Get
        End Property
#End Region

#Region "Layout"
        ''' <summary>
        ''' The report layout row of the menu (columns rptseq, rpttitle, rptpath, rptdatasrc,
        ''' rptorder): the only one, or the one the user picks among several; Nothing, without a
        ''' message, when the menu has none or the pick is cancelled (the screens then show
        ''' nothing). PrintParam gets this ReportManip as its Report.
        ''' </summary>
        Public Function SelectReportLayout(ByVal MenuName As String, ByVal PrintParam As SDPrintReportParam) As DataRow
            Try
                If PrintParam IsNot Nothing Then PrintParam.Report = Me
                Dim dtLayouts As DataTable = GetReportLayouts(pSettings, MenuName)
                If dtLayouts Is Nothing OrElse dtLayouts.Rows.Count = 0 Then Return Nothing
                If dtLayouts.Rows.Count = 1 Then Return dtLayouts.Rows(0)
                Using frm As New frmSelectReportLayout(dtLayouts)
                    If frm.ShowDialog() <> DialogResult.OK Then Return Nothing
                    Return frm.SelectedRow
                End Using
            Catch ex As Exception
                MyUtil.CatchException(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' The active report layouts of a menu for the settings' company, in report order.
        ''' </summary>
        Friend Shared Function GetReportLayouts(ByVal Settings As MainSettings, ByVal MenuName As String) As DataTable
            Dim vDataManip As New DataManip(Settings)
            Dim vParam As DataParam = vDataManip.CreateParameterManip()
            Try
                vParam.AddDataParameter("@strMenuName", SqlDbType.NVarChar, If(MenuName, ""))
                vParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, Settings.CompanySeq)
                Return vDataManip.CreateDisconnectedDataTable(vDataManip.OwnerSP & "spsd_GetReportLayoutByMenu", CommandType.StoredProcedure, vParam.GetParameterColection)
            Finally
                vParam.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Starts a report from its layout file: one data source, no parameters, no formulas yet.
        ''' </summary>
        Public Sub LoadMainReport(ByVal ReportPath As Object)
            pParameters.Clear()
            pBindingSources.Clear()
            pBindingSources.Add(New ReportBindingSource)
            pDocument = New ReportRenderer.ReportDocument
            pDocument.ReportPath = MyUtil.GetStringValue(ReportPath)
        End Sub
#End Region

#Region "Parameters and formulas"
        ''' <summary>
        ''' A parameter of the data source procedure (name with or without '@'); a name given twice
        ''' keeps the last value.
        ''' </summary>
        Public Sub CreateParameter(ByVal Name As String, ByVal Value As Object)
            For i As Integer = 0 To pParameters.Count - 1
                If String.Equals(pParameters(i).Key, Name, StringComparison.OrdinalIgnoreCase) Then
                    pParameters(i) = New KeyValuePair(Of String, Object)(Name, Value)
                    Return
                End If
            Next
            pParameters.Add(New KeyValuePair(Of String, Object)(Name, Value))
        End Sub

        ''' <summary>
        ''' The header and footer every report shows: company, title, footer (version), user and
        ''' print date.
        ''' </summary>
        Public Sub SetDefaultFormula(ByVal CompanyName As String, ByVal CompanyAddress As String, ByVal CompanyTel As String, ByVal CompanyVatRegNo As String, ByVal ReportTitle As String, ByVal Footer As String, ByVal ReportPath As Object)
            SetFormula("CompanyName", CompanyName)
            SetFormula("CompanyAddress", CompanyAddress)
            SetFormula("CompanyTel", CompanyTel)
            SetFormula("CompanyVatRegNo", CompanyVatRegNo)
            SetFormula("ReportTitle", ReportTitle)
            SetFormula("Footer", Footer)
            SetFormula("UserName", pSettings.UserName)
            SetFormula("PrintDate", Now.ToString("g"))
            If Document.ReportPath = "" Then Document.ReportPath = MyUtil.GetStringValue(ReportPath)
        End Sub

        ''' <summary>
        ''' A formula shown as the given text.
        ''' </summary>
        Public Sub SetFormula(ByVal Name As String, ByVal Value As String)
            Document.SetFormula(Name, If(Value, ""))
        End Sub

        ''' <summary>
        ''' A formula given as the engine's own formula text; the plain renderer shows that text.
        ''' </summary>
        Public Sub SetFormulaNative(ByVal Name As String, ByVal Value As String)
            Document.SetFormula(Name, If(Value, ""))
        End Sub
#End Region

#Region "Show"
        ''' <summary>
        ''' Runs the data source and shows the report: Print True writes it to a file (and says
        ''' where), False opens the preview.
        ''' </summary>
        Public Sub ShowReport(ByVal Title As String, ByVal Print As Boolean)
            Try
                Document.Title = Title
                If pBindingSources.Count > 0 AndAlso Not MyUtil.IsStringEmpty(pBindingSources(0).Location) Then
                    Document.Data = RunDataSource(pBindingSources(0).Location)
                End If
                If Print Then
                    Dim vPath As String = Document.PrintToFile()
                    MyUtil.ShowMessage("The report was printed to " & vPath, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Document.ShowPreview(Form.ActiveForm)
                End If
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        Private Function RunDataSource(ByVal Location As String) As DataTable
            Dim vDataManip As New DataManip(pSettings)
            Dim vParam As DataParam = vDataManip.CreateParameterManip()
            Try
                For Each p As KeyValuePair(Of String, Object) In pParameters
                    vParam.AddDataParameter(p.Key, SqlTypeOf(p.Value), If(p.Value, DBNull.Value))
                Next
                Return vDataManip.CreateDisconnectedDataTable(Location, CommandType.StoredProcedure, vParam.GetParameterColection)
            Finally
                vParam.Dispose()
            End Try
        End Function

        Friend Shared Function SqlTypeOf(ByVal Value As Object) As SqlDbType
            If Value Is Nothing OrElse IsDBNull(Value) Then Return SqlDbType.NVarChar
            Return SqlTypeOf(Value.GetType)
        End Function

        Friend Shared Function SqlTypeOf(ByVal ValueType As Type) As SqlDbType
            Select Case Type.GetTypeCode(ValueType)
                Case TypeCode.Int16, TypeCode.Int32, TypeCode.Byte, TypeCode.SByte, TypeCode.UInt16
                    Return SqlDbType.Int
                Case TypeCode.Int64, TypeCode.UInt32, TypeCode.UInt64
                    Return SqlDbType.BigInt
                Case TypeCode.Decimal
                    Return SqlDbType.Decimal
                Case TypeCode.Double, TypeCode.Single
                    Return SqlDbType.Float
                Case TypeCode.DateTime
                    Return SqlDbType.DateTime
                Case TypeCode.Boolean
                    Return SqlDbType.Bit
                Case Else
                    Return SqlDbType.NVarChar
            End Select
        End Function
#End Region

    End Class

    ''' <summary>
    ''' A data source of a report: Location is the procedure that gives its rows.
    ''' </summary>
    Public Class ReportBindingSource

        Private pLocation As String = ""

        Public Property Location() As String
            Get
                Return pLocation
            End Get
            Set(ByVal value As String)
                pLocation = If(value, "")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The print request of a screen: preview or print, and the ReportManip doing it (the screen may
    ''' add formulas through Report before the report shows).
    ''' </summary>
    Public Class SDPrintReportParam
        Inherits EventArgs

        Private pPreview As Boolean
        Private pReport As ReportManip

        Public Property Preview() As Boolean
            Get
                Return pPreview
            End Get
            Set(ByVal value As Boolean)
                pPreview = value
            End Set
        End Property

        Public Property Report() As ReportManip
            Get
                Return pReport
            End Get
            Set(ByVal value As ReportManip)
                pReport = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Lists the report layouts of a menu by title when there is more than one.
    ''' </summary>
    Public Class frmSelectReportLayout
        Inherits Form

        Friend WithEvents lstLayouts As New ListBox
        Friend WithEvents btnOK As New Button
        Friend WithEvents btnCancel As New Button
        Private pSelectedRow As DataRow

        Public Sub New(ByVal Layouts As DataTable)
            Me.Text = "Select A Report"
            Me.Name = "frmSelectReportLayout"
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.Size = New Size(380, 300)
            Me.MinimizeBox = False
            Me.MaximizeBox = False

            lstLayouts.Name = "lstLayouts"
            lstLayouts.Dock = DockStyle.Fill
            lstLayouts.DisplayMember = "rpttitle"
            lstLayouts.DataSource = Layouts

            Dim pnlButtons As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .Dock = DockStyle.Bottom, .Height = 36}
            btnOK.Name = "btnOK"
            btnOK.Text = "OK"
            btnCancel.Name = "btnCancel"
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = DialogResult.Cancel
            pnlButtons.Controls.Add(btnCancel)
            pnlButtons.Controls.Add(btnOK)

            Me.Controls.Add(lstLayouts)
            Me.Controls.Add(pnlButtons)
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        Public ReadOnly Property SelectedRow() As DataRow
            Get
                Return pSelectedRow
            End Get
        End Property

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Dim drv As DataRowView = TryCast(lstLayouts.SelectedItem, DataRowView)
            If drv Is Nothing Then Return
            pSelectedRow = drv.Row
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lstLayouts_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstLayouts.DoubleClick
            btnOK.PerformClick()
        End Sub

    End Class

End Namespace
