' A Windows form hosts a report user control for salesman location records. On load it applies
' security, initialises the control with a shared FormManagement object, registers the control's
' filters (company, transaction type, salesman, customer and date range), and then fills the
' control. After that the control calls back into the form through events: HelpDataSource supplies
' lookup data for each filter key, GridBind runs the selected report's stored procedure and
' formats the grid, and PrintReport copies the filter header texts into report formulas. Of the
' IFormManagement members, only FormManagement has a body, and it returns the same object the
' control was given.
Imports SD
Imports SD.ClassManip
Imports SD.Util.MyUtil
Public Class frmrptSalesmanLocation
    Implements IFormManagement

    Private pBHelp As New BLHelp
    Private pAppSettings As AppSettings
    Private pDataManip As DataManip

    Private _MainSettings As MainSettings

    ''' <summary>
    ''' Helper that every lookup query in HelpDataSource goes through.
    ''' </summary>
    Private pHelpObj As New BLHelp
    Public reportname As String = ""

    ''' <summary>
    ''' Built with this form as its argument; the same instance is handed to the report control on
    ''' load and returned by FormManagement, so the form and the control share one object.
    ''' </summary>
    Private MyUtil As New FormManagement(Me)


    Public Property MainSettings() As MainSettings
        Get
            Return _MainSettings
        End Get
        Set(ByVal value As MainSettings)
            _MainSettings = value
        End Set
    End Property

    ''' <summary>
    ''' Security and control lengths are set before InitializeForm. The report control gets the
    ''' settings and MyUtil before ParametersControls runs, because ParametersControls adds filters
    ''' to the control and then calls Fill on it.
    ''' </summary>
    Private Sub frmrptSalesmanLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyUtil.FillSecurity(MainSettings.MySettings, Me.Name)
        MyUtil.SetControlsMaxLength()

        MyUtil.InitializeForm()
        MyUtil.UseMultiThread = False
        UcReportSalemanLocation.Initialise(SD.MainSettings.MySettings, MyUtil)
        UcReportSalemanLocation.AllowBrowsing = True
        ParametersControls()
        UcReportSalemanLocation.Parent = Me
    End Sub

    Private Sub ParametersControls()
        ' Each filter is registered under a key, and HelpDataSource switches on those same keys.
        ' Entries of type CustomControl with empty DataField lists ("GeneralFilters",
        ' "ThirdParty", "DateSection") act as parents, and other entries point to them through
        ' ParentKey. In each DataField list only the first parameter lacks the ExludeFromSP flag,
        ' except the date filter, where neither parameter has it. The company default has two
        ' values, CompanySeq and CompanyName, which line up with the first two company parameters.
        ' The date default runs from the start of the fiscal year containing the login date to the
        ' login date, in the order dtFrom, dtTill.
        Try
            '**********Report Filter Area**********'
            UcReportSalemanLocation.AddControl("GeneralFilters", New SDReportUserControl() With {.Group = "General Section", .Item = "General Filters",
                .Mandatory = False, .TypeControl = SDReportFilterType.CustomControl, .ExludeFromFormula = True,
                .DataField = New List(Of SDReportParameter)()})

            'Fill Company  multi Choice
            UcReportSalemanLocation.AddControl("ChoiceCmp", New SDReportUserControl() With {.Group = "General Section", .Item = "Company",
                .Mandatory = True, .TypeControl = SDReportFilterType.ChoiceSelection, .ParentKey = "GeneralFilters",
                .ReturnMultipleValue = True,
                .DefaultValue = New List(Of Object)(New Object() {AppSettings.GetSettings.CompanySeq.ToString(), AppSettings.GetSettings.CompanyName.ToString()}),
                .ExludeFromFormula = True, .FilterPositionX = 1, .FilterPositionY = 2, .FilterLabel = "Company: ",
                .DataField = New List(Of SDReportParameter)(New SDReportParameter() { New SDReportParameter() With {.Name = "strCompanySeq", .FieldType = GetType(String)},
                    New SDReportParameter() With {.Name = "CompanyName", .FieldType = GetType(String), .ExludeFromSP = True},
                    New SDReportParameter() With {.Name = "CompanyDisplay", .FieldType = GetType(String), .ExludeFromSP = True}})})

            'Fill TrxType multi Choice
            UcReportSalemanLocation.AddControl("TrxType", New SDReportUserControl() With {.Group = "General Section", .ParentKey = "GeneralFilters",
                  .Item = "TrxType", .Mandatory = False, .TypeControl = SDReportFilterType.ChoiceSelection, .Width = SDReportFilterWidth.custom,
                    .ReturnMultipleValue = True, .IsExcludeInSeparateColumn = False, .ExludeFromFormula = True, .IsDisabled = False,
                    .DataField = New List(Of SDReportParameter)(New SDReportParameter() {
                       New SDReportParameter() With {.Name = "strTrxType", .FieldType = GetType(String)},
                       New SDReportParameter() With {.Name = "strTrxTypeName", .FieldType = GetType(String), .ExludeFromSP = True},
                       New SDReportParameter() With {.Name = "strTrxTypeDisplay", .FieldType = GetType(String), .ExludeFromSP = True}}),
                       .FilterPositionX = 2, .FilterPositionY = 1, .FilterLabel = "Trx Type: "})
            'add Third Party 
            UcReportSalemanLocation.AddControl("ThirdParty", New SDReportUserControl() With {.Group = "General Section", .Item = "Third Party",
           .Mandatory = False, .TypeControl = SDReportFilterType.CustomControl, .ExludeFromFormula = True,
           .DataField = New List(Of SDReportParameter)()})
            'Fill Saleman Name with single Choice
            UcReportSalemanLocation.AddControl("SalesmanName", New SDReportUserControl() With {.Group = "General Section", .ParentKey = "ThirdParty",
                .Item = "Saleman", .Mandatory = False, .TypeControl = SDReportFilterType.ChoiceSelection, .Width = SDReportFilterWidth.normal,
                .ReturnMultipleValue = False, .ExludeFromFormula = True,
                .DataField = New List(Of SDReportParameter)(New SDReportParameter() {
                   New SDReportParameter() With {.Name = "intSalAuxId", .FieldType = GetType(Integer)},
                   New SDReportParameter() With {.Name = "SalesmanName", .FieldType = GetType(String), .ExludeFromSP = True}}),
                   .FilterPositionX = 1, .FilterPositionY = 2, .FilterLabel = "Saleman Auxiliary:  "})
            'Fill Customer Name with single Choice
            UcReportSalemanLocation.AddControl("CustomerName", New SDReportUserControl() With {.Group = "General Section", .ParentKey = "ThirdParty",
                .Item = "Customer", .Mandatory = False, .TypeControl = SDReportFilterType.ChoiceSelection, .Width = SDReportFilterWidth.normal,
                .ReturnMultipleValue = False, .ExludeFromFormula = True,
                .DataField = New List(Of SDReportParameter)(New SDReportParameter() {
                   New SDReportParameter() With {.Name = "intAuxId", .FieldType = GetType(Integer)},
                   New SDReportParameter() With {.Name = "CustomerName", .FieldType = GetType(String), .ExludeFromSP = True}}),
                   .FilterPositionX = 2, .FilterPositionY = 2, .FilterLabel = "Customer Auxiliary:  "})

            'Add Date Section
            UcReportSalemanLocation.AddControl("DateSection", New SDReportUserControl() With {.Group = "Date Section",
                    .Item = "Date Options", .TypeControl = SDReportFilterType.CustomControl, .ExludeFromFormula = True,
                    .DataField = New List(Of SDReportParameter)()})
            'Fill Date From Till
            UcReportSalemanLocation.AddControl("FromTillDate", New SDReportUserControl() With {.Group = "Date Section",
               .Item = "From Till Date", .Mandatory = True, .TypeControl = SDReportFilterType.DateFromTill, .Format = SDReportFilterFormat.SimpleDate, .ParentKey = "DateSection",
                .ExludeFromFormula = True,
                .DefaultValue = New List(Of Object)(New Object() {AppSettings.GetSettings.GetBeginFiscalYearByDate(AppSettings.GetSettings.LoginDate), AppSettings.GetSettings.LoginDate}),
                .DataField = New List(Of SDReportParameter)(New SDReportParameter() {
                    New SDReportParameter() With {.Name = "dtFrom", .FieldType = GetType(Date)},
                    New SDReportParameter() With {.Name = "dtTill", .FieldType = GetType(Date)}}),
                .FilterPositionX = 1, .FilterPositionY = 3, .FilterLabel = "From/Till Date:  "})

            ' Runs only after every AddControl call has succeeded, so the control is filled with
            ' the complete filter set.
            UcReportSalemanLocation.Fill()

        Catch ex As Exception
            ' If an AddControl call throws, the message is shown and Fill is skipped, but the
            ' filters added before the failure remain registered.
            ShowMessage(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' For the filter key the control asks about, this sets the column returned as the code, the
    ''' column shown as the result, and the lookup data. A key that matches no case leaves e
    ''' unchanged.
    ''' </summary>
    Private Sub UcReportSalemanLocation_HelpDataSource(sender As Object, e As SD.SDHelpScreenParam) Handles UcReportSalemanLocation.HelpDataSource
        Try
            Select Case e.Key
                ' Company lookup: the Seq column becomes the stored code and Name is shown.
                Case "ChoiceCmp"

                        e.ReturnResultCode = "Seq"
                        e.ReturnResultColumn = "Name"
                        e.DataSource = pHelpObj.GetCompanyMultiSelectHelp(e.DataSourceFilterValue, "", 1)

                ' Unlike the other keys, this case also initialises the help grid itself with the
                ' data source and adjusts the sio_type column after the source is set.
                Case "TrxType"
                            e.ReturnResultCode = "Type"
                            e.ReturnResultColumn = "sio_type"
                            e.DataSource = pHelpObj.GetSIOTypeMultiSelectHelp(e.DataSourceFilterValue, "", 1)
                            e.Help.Initialize(e.DataSource, True)
                            e.Help.SetColumnProperty("sio_type", False, 0)
                ' Salesman lookup, filtered only by the text typed in the filter.
                Case "SalesmanName"
                    e.ReturnResultCode = "ID"
                    e.ReturnResultColumn = "Name"
                    e.DataSource = pHelpObj.GetSalesmanLocationHelp(e.DataSourceFilterValue)
                ' The customer list depends on the salesman currently chosen in the control's
                ' DataRow.
                Case "CustomerName"
                    e.ReturnResultCode = "ID"
                    e.ReturnResultColumn = "Name"
                    ' When no salesman is set, intSalAuxId is DBNull and 0 is passed instead. For
                    ' example, with salesman 15 chosen the call becomes
                    ' GetCustomerLocationHelp(15, filter text).
                    e.DataSource = pHelpObj.GetCustomerLocationHelp(CInt(IIf(IsDBNull(UcReportSalemanLocation.DataRow("intSalAuxId")), 0, UcReportSalemanLocation.DataRow("intSalAuxId"))), e.DataSourceFilterValue)

            End Select
        Catch ex As Exception
            ShowMessage(ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each filter header is written to the report formula named "f" followed by its Y value, so a
    ''' header with Y = 3 sets formula "f3" to that header's filter text.
    ''' </summary>
    Private Sub UcReportSalemanLocation_PrintReport(sender As Object, e As SDPrintReportParam) Handles UcReportSalemanLocation.PrintReport
        Dim position As Integer = 1
        For Each FilterHeader As ReportFilterHeaderParam In UcReportSalemanLocation.ReportFilterHeader.GetFilterHeader()
            e.Report.SetFormula("f" + FilterHeader.Y.ToString(), FilterHeader.Filter)
            position += 1
        Next
    End Sub

    ''' <summary>
    ''' The stored procedure name comes from the "rptdatasrc" entry of the selected report, and its
    ''' parameters come from the filter values. The result is loaded into a disconnected table and
    ''' bound to the grid before any column formatting is done.
    ''' </summary>
    Private Sub UcReportSalemanLocation_GridBind(sender As Object, e As SDReportGridBinding) Handles UcReportSalemanLocation.GridBind
        Try
            e.Grid.DataSource = e.DM.CreateDisconnectedDataTable(CType(UcReportSalemanLocation.RptListSelected("rptdatasrc"), String), CommandType.StoredProcedure, e.DataParam.GetParameterColection)
            ' If the default view is not a GridView, TryCast gives Nothing and the next line
            ' throws. Likewise, if a named column is missing from the result, the lookup throws.
            ' In both cases the empty Catch ends formatting at that point, but the data bound on
            ' the line above stays in the grid.
            Dim GridView1 As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(e.Grid.DefaultView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' The row number, coordinates and duration columns stay in the data but are hidden
            ' from the grid.
            GridView1.Columns("RowNum").Visible = False
            GridView1.Columns("sio_longitude").Visible = False
            GridView1.Columns("sio_latitude").Visible = False
            GridView1.Columns("Duration").Visible = False
            GridView1.Columns("sio_seq").Caption = "Sequence"
            GridView1.Columns("sio_user").Caption = "User"
            GridView1.Columns("sio_date").Caption = "Date"
            ' The format type must be DateTime for the format string below to be applied as a date
            ' pattern.
            GridView1.Columns("sio_date").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            ' HH is the 24-hour hour, so 14:05:09 displays as
            ' 14:05:09.
            GridView1.Columns("sio_date").DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
            GridView1.Columns("sio_type").Caption = "Type"
            GridView1.Columns("sio_locationName").Caption = "Location Name"
            GridView1.Columns("fk_salauxid").Caption = "Salesman Auxiliary"
            GridView1.Columns("fk_auxid").Caption = "Customer Auxiliary"
            ' Column widths are fitted after the captions are set, so each width accounts for its
            ' new caption.
            GridView1.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub

#Region "IFormManagement Implementation"
    ''' <summary>
    ''' These interface members have empty bodies, so the functions return their type's default:
    ''' False for Boolean and Nothing for object types.
    ''' </summary>
    Public Function ActionSent(ByVal frm As IFrmMain, ByVal e As SDEventArgs) As Boolean Implements IFormManagement.ActionSent

    End Function

    Public Function Browse() As Boolean Implements IFormManagement.Browse

    End Function

    Public Function Delete() As Boolean Implements IFormManagement.Delete

    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements IFormManagement.EditForm

    End Function

    Public Function FillBlankInForm() As Boolean Implements IFormManagement.FillBlankInForm

    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SDScreenMap) Implements IFormManagement.FillCustomScreenMap

    End Sub

    ''' <summary>
    ''' Returns the FormManagement instance created with the form, the same one passed to the report
    ''' control in Load.
    ''' </summary>
    Public Function FormManagement() As FormManagement Implements IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As FormManagementStatus) Implements IFormManagement.FormStatusChanged

    End Sub

    Public Sub LockUnlock(ByVal FromAction As FormManagementStatus) Implements IFormManagement.LockUnlock

    End Sub

    Public Function MoveCursor(ByVal MoveStatus As MoveCursorStatus) As Boolean Implements IFormManagement.MoveCursor

    End Function

    ''' <summary>
    ''' Printing on this screen goes through the control's PrintReport event; this interface member
    ''' does nothing and returns False.
    ''' </summary>
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements IFormManagement.PrintReport

    End Function

    Public Function RefreshForm(ByVal FromAction As FormManagementStatus) As Boolean Implements IFormManagement.RefreshForm

    End Function

    Public Function Save() As Boolean Implements IFormManagement.Save

    End Function

    ''' <summary>
    ''' With an empty body, this returns the enum's default value, 0.
    ''' </summary>
    Public Function ScreenType() As SDScreenMap.ScreenType Implements IFormManagement.ScreenType

    End Function

    Public Function Search() As Boolean Implements IFormManagement.Search

    End Function

    Public Sub SetupFormLink() Implements IFormManagement.SetupFormLink

    End Sub

    Public Function ValidateForm() As Boolean Implements IFormManagement.ValidateForm

    End Function

#End Region


End Class
