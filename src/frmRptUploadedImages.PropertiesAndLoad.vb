Partial Public Class frmRptUploadedImages
    Inherits System.Windows.Forms.Form
    Implements SD.IFormManagement


#Region "Variable(s)/Propertie(s)"

    ''' <summary>
    ''' Built anew in the Load handler from ModuleId and TrxType, so any value assigned before Load
    ''' is replaced. DefaultLayout is set on it before loadLayout runs.
    ''' </summary>
    Public Property blMonitoringLayout As blMonitoringLayout
        Get
            Return _blmonitoringLayout
        End Get
        Set(value As blMonitoringLayout)
            _blmonitoringLayout = value
        End Set
    End Property

    ''' <summary>
    ''' Also replaced in the Load handler. It is built from the same data access object, ModuleId
    ''' and TrxType as the layout object.
    ''' </summary>
    Public Property blMonitoringFilter As blMonitoringFilter
        Get
            Return _blmonitoringFilter
        End Get
        Set(value As blMonitoringFilter)
            _blmonitoringFilter = value
        End Set
    End Property

    ''' <summary>
    ''' TrxType and ModuleId must be assigned before the form loads. Load passes their values into
    ''' the layout and filter constructors, and changing them afterwards does not change what those
    ''' objects were given.
    ''' </summary>
    Public Property TrxType As Integer
        Get
            Return _TrxType
        End Get
        Set(value As Integer)
            _TrxType = value
        End Set
    End Property

    Public Property ModuleId As Integer
        Get
            Return _ModuleId
        End Get
        Set(value As Integer)
            _ModuleId = value
        End Set
    End Property

    Public Property dts As DataSet
        Get
            Return _dts
        End Get
        Set(value As DataSet)
            _dts = value
        End Set
    End Property

    Public Property dtSearchHistory As DataTable
        Get
            Return _dtSearchHistory
        End Get
        Set(value As DataTable)
            _dtSearchHistory = value
        End Set
    End Property

    Public Property HistorySeq As Integer
        Get
            Return _HistorySeq
        End Get
        Set(value As Integer)
            _HistorySeq = value
        End Set
    End Property

    Public Property CurrentHistorySeq As Integer
        Get
            Return _CurrentHistorySeq
        End Get
        Set(value As Integer)
            _CurrentHistorySeq = value
        End Set
    End Property

    ''' <summary>
    ''' Load turns this on only after sCreateSearchHistory has run.
    ''' </summary>
    Public Property InsertIntoHistory As Boolean
        Get
            Return _InsertIntoHistory
        End Get
        Set(value As Boolean)
            _InsertIntoHistory = value
        End Set
    End Property

    ''' <summary>
    ''' Replaced in Load by a new instance whose menus are filled for the company, user name and
    ''' role held in AppSettings.
    ''' </summary>
    Public Property blMenus As blMenus
        Get
            Return _blMenus
        End Get
        Set(value As blMenus)
            _blMenus = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Created in Load as a read-only memo editor and added to grdInquiry's repository, so it is
    ''' Nothing until the form has loaded.
    ''' </summary>
    Dim WithEvents RepositoryItemMemoExEdit As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit

#Region "Methods"

    ''' <summary>
    ''' Turns Enter (character code 13) into a Tab keystroke so that Enter moves focus to the next
    ''' control. Marking the event handled keeps the original Enter from being processed as well.
    ''' </summary>
    Private Sub frmRptUploadedImages_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{Tab}")
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The order matters here. ModuleId and TrxType are read when the layout and filter objects are
    ''' built. The search history is created before the back and next buttons are disabled and
    ''' InsertIntoHistory is switched on.
    ''' </summary>
    Private Sub frmRptUploadedImages_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The row-count and total labels start blank.
        lblNbRows.Text = ""
        lblTotal.Text = ""

        lcgUpdateValues.Expanded = False
        lcgDashboardParams.Expanded = False
        ddbDashboard.Visible = False '  HideControl Because the Click On Created menu Has Not Been implemented
        btnAddToFavorites.Visible = False '  HideControl Because the Click On Created menu Has Not Been implemented
        btnSpecialHook.Visible = False
        ddbNew.Visible = False  '  HideControl Because the Click On Created menu Has Not Been implemented

        '***********************
        grvNotes = New DevExpress.XtraGrid.Views.Grid.GridView(grdInquiry)
        ' grvNotes is created here in code over grdInquiry, so its double-click handler is
        ' attached with AddHandler rather than a Handles clause.
        AddHandler grvNotes.DoubleClick, AddressOf grvNotes_DoubleClick
        '***********************

        Dim dicDBFields = New Dictionary(Of String, String)
        Dim dicDBCaptions = New Dictionary(Of String, String)

        FillDicDB(dicDBFields)

        Me.dlDashBoardColumns.Initialize(dicDBFields, dicDBCaptions, "Dashboard Columns", False, "Dashboard", "DashBoard Parameters")

        '*************
        Dim dicDataAreaFields = New Dictionary(Of String, String), dicDataAreaCaptions = New Dictionary(Of String, String)

        ' Only the field dictionary is filled; the captions dictionary passed alongside it to
        ' dlDataArea stays empty.
        FilldicDataArea(dicDataAreaFields)

        Me.dlDataArea.Initialize(dicDataAreaFields, dicDataAreaCaptions, "Data Area", False, "Dashboard", "Data Area")
        '*************

        Me.blMonitoringLayout = New blMonitoringLayout(SD.MainSettings.MySettings.DataManip, ModuleId, TrxType)
        ' Set before loadLayout so that the load which follows runs with the default-layout flag
        ' already on.
        Me.blMonitoringLayout.DefaultLayout = True
        loadLayout()

        Me.blMonitoringFilter = New blMonitoringFilter(SD.MainSettings.MySettings.DataManip, ModuleId, TrxType)

        ' A freshly created history has nothing to go back or forward to, so both navigation
        ' buttons start disabled below.
        sCreateSearchHistory()

        Me.InsertIntoHistory = True

        bbrBackSearch.Enabled = False
        bbrNextSearch.Enabled = False

        ' The order of the items fixes their indexes: 0 is Foreign, 1 the first local currency and
        ' 2 the second. Selecting index 0 makes Foreign the default.
        cboInCur.Properties.Items.Add("Foreign")
        cboInCur.Properties.Items.Add(AppSettings.GetSettings.Currency.FirstLocal)
        cboInCur.Properties.Items.Add(AppSettings.GetSettings.Currency.SecondLocal)
        cboInCur.SelectedIndex = 0

        Me.blMenus = New blMenus
        Me.blMenus.FillMenus(AppSettings.GetSettings.CompanySeq, AppSettings.GetSettings.UserName, AppSettings.GetSettings.Role)

        Me.RepositoryItemMemoExEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
        ' BeginInit and EndInit group the property changes. ReadOnly lets grid cells that use this
        ' editor show long text without allowing edits.
        Me.RepositoryItemMemoExEdit.BeginInit()
        Me.RepositoryItemMemoExEdit.Name = "RepositoryItemRichTextEdit1"
        Me.RepositoryItemMemoExEdit.ReadOnly = True
        Me.RepositoryItemMemoExEdit.EndInit()

        ' Adding the editor to the grid's repository is what makes it available to the grid's
        ' columns.
        grdInquiry.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemMemoExEdit})

        ' HideTextEditor makes the cell show only its button. The Yes button shows image 20 of
        ' ImageCollection1, while the No button below gets no image here.
        _RIButtonYes.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        _RIButtonYes.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
        _RIButtonYes.Buttons.Item(0).Image = ImageCollection1.Images(20)
        grdInquiry.RepositoryItems.Add(_RIButtonYes)
        ' The Yes and No buttons both send their button clicks to the same RIButtonClick handler.
        AddHandler _RIButtonYes.ButtonClick, AddressOf RIButtonClick



        _RIButtonNo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        _RIButtonNo.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
        grdInquiry.RepositoryItems.Add(_RIButtonNo)
        AddHandler _RIButtonNo.ButtonClick, AddressOf RIButtonClick

    End Sub

    Private Sub FillDicDB(ByVal dicItems As Dictionary(Of String, String))

    End Sub

    ''' <summary>
    ''' Keys are data field names and values are captions. For example, NetFl gets "Net " followed
    ''' by the first local currency name from settings. Dictionary.Add throws on a repeated key, so
    ''' filling the same dictionary twice fails.
    ''' </summary>
    Private Sub FilldicDataArea(ByRef dicDataArea As Dictionary(Of String, String))

        dicDataArea.Add("NetFl", "Net " + AppSettings.GetSettings.Currency.FirstLocal)
        dicDataArea.Add("NetSl", "Net " + AppSettings.GetSettings.Currency.SecondLocal)
        dicDataArea.Add("Net", "Net")
        dicDataArea.Add("Cnt", "Cnt")

    End Sub

#Region "UcSearchFillter"

    ''' <summary>
    ''' Runs when the search filter control initializes. An exception is handed to CatchException
    ''' rather than rethrown, and no field after the failing call is added.
    ''' </summary>
    Private Sub InitializeControl(sender As Object) Handles UcSearchFillter.InitializeControl
        Try

            ' The settings are given to the control before any field is added.
            UcSearchFillter.MyAppSettings = CType(AppSettings.GetSettings, SD.MainSettings)

            'Transaction Type  : 0: SalesNotes,1:RequestReturn ,2:Signatures
            UcSearchFillter.AddFilterField("Filter", "TransactionType", "Transaction Type", "TransactionType", SD.ucSearchFillter.DataType.ListOfValues, , , "SalesNotes=0|RequestReturn=1|Signatures=2", SD.ucSearchFillter.ListFieldType.DropDown, True)

            ' Company, ActionType, Customer, Contact and AddedBy are help fields. Their lookup
            ' columns come from HelpInitialize and their data from HelpDataSource, matched by
            ' these keys.
            UcSearchFillter.AddFilterField("Filter", "Company", "Company", "Company", SD.ucSearchFillter.DataType.HelpField, , , "")

            UcSearchFillter.AddFilterField("Filter", "ActionType", "ActionType", "", SD.ucSearchFillter.DataType.HelpField, 8000, , "")

            UcSearchFillter.AddFilterField("Filter", "Customer", "Customer", "", SD.ucSearchFillter.DataType.HelpField, 8000, , "")

            UcSearchFillter.AddFilterField("Filter", "Contact", "Contact", "", SD.ucSearchFillter.DataType.HelpField, 8000, , "")

            UcSearchFillter.AddFilterField("Filter", "AddedBy", "Added By", "", SD.ucSearchFillter.DataType.HelpField, 8000, , "")


            ' Both date ranges start as the current month.
            UcSearchFillter.AddFilterField("Filter", "Date", "Date", "Date", SD.ucSearchFillter.DataType.DateField, , , "", , , , , SD.DateFromTillType.ThisMonth)

            UcSearchFillter.AddFilterField("Filter", "ActionDate", "Action Date", "ActionDate", SD.ucSearchFillter.DataType.DateField, , , "", , , , , SD.DateFromTillType.ThisMonth)

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each case sets up the lookup for one help key: multiple selection, the key as the title, and
    ''' the columns shown. HelpFieldName values are the names later read back with
    ''' GetFilterParamValue, so CmpSeq and Customer here are what HelpDataSource uses to narrow
    ''' other lookups. A key without a case leaves the properties as they are.
    ''' </summary>
    Private Sub HelpInitialize(ByVal sender As Object, ByVal HelpKey As String) Handles UcSearchFillter.HelpInitialize
        Select Case HelpKey

            Case "Company"
                Dim helpValue = SD.ucSearchFillter.HelpValueProperties
                With helpValue
                    .ReturnMultipleValue = True
                    .Title = HelpKey
                    .DataField = New List(Of SD.SearchFilterHelpField)(New SD.SearchFilterHelpField() {New SD.SearchFilterHelpField With {.Name = "Code", .Type = GetType(System.String), .HelpFieldName = "CompanyCode", .IsFilterField = True},
                                                                                    New SD.SearchFilterHelpField With {.Name = "Seq", .Type = GetType(System.String), .HelpFieldName = "CmpSeq"}})
                End With

            Case "Customer"
                Dim helpValue = SD.ucSearchFillter.HelpValueProperties
                With helpValue
                    .ReturnMultipleValue = True
                    .Title = HelpKey
                    .DataField = New List(Of SD.SearchFilterHelpField)(New SD.SearchFilterHelpField() {New SD.SearchFilterHelpField With {.Name = "Name", .Type = GetType(System.String), .HelpFieldName = "CustomerName", .IsFilterField = True},
                                                                                    New SD.SearchFilterHelpField With {.Name = "ID", .Type = GetType(System.String), .HelpFieldName = "Customer"},
                                                                                    New SD.SearchFilterHelpField With {.Name = "Company Seq", .Type = GetType(System.String), .HelpFieldName = "CustomerCompanySeq"}})
                End With

            Case "Contact"
                Dim helpValue = SD.ucSearchFillter.HelpValueProperties
                With helpValue
                    .ReturnMultipleValue = True
                    .Title = HelpKey
                    .DataField = New List(Of SD.SearchFilterHelpField)(New SD.SearchFilterHelpField() {New SD.SearchFilterHelpField With {.Name = "Name", .Type = GetType(System.String), .HelpFieldName = "ContactName", .IsFilterField = True},
                                                                                    New SD.SearchFilterHelpField With {.Name = "Serial", .Type = GetType(System.String), .HelpFieldName = "Contact"},
                                                                                    New SD.SearchFilterHelpField With {.Name = "CustomerID", .Type = GetType(System.String), .HelpFieldName = "CustomerContactSeq"}})
                End With

            Case "ActionType"
                Dim helpValue = SD.ucSearchFillter.HelpValueProperties
                With helpValue
                    .ReturnMultipleValue = True
                    .Title = HelpKey
                    .DataField = New List(Of SD.SearchFilterHelpField)(New SD.SearchFilterHelpField() {New SD.SearchFilterHelpField With {.Name = "Name", .Type = GetType(System.String), .HelpFieldName = "ActionTypeName", .IsFilterField = True},
                                                                                   New SD.SearchFilterHelpField With {.Name = "Code", .Type = GetType(System.String), .HelpFieldName = "ActionTypeCode"},
                                                                                    New SD.SearchFilterHelpField With {.Name = "Company Seq", .Type = GetType(System.String), .HelpFieldName = "ActionTypeCompanySeq"}})
                End With

            Case "AddedBy"
                Dim helpValue = SD.ucSearchFillter.HelpValueProperties
                With helpValue
                    .ReturnMultipleValue = True
                    .Title = HelpKey
                    .DataField = New List(Of SD.SearchFilterHelpField)(New SD.SearchFilterHelpField() {New SD.SearchFilterHelpField With {.Name = "UserName", .Type = GetType(System.String), .HelpFieldName = "UserName", .IsFilterField = True},
                                                                                    New SD.SearchFilterHelpField With {.Name = "User", .Type = GetType(System.String), .HelpFieldName = "User"}})
                End With

        End Select
    End Sub

    'Fill Help datasource
    Private Sub HelpDataSource(ByVal sender As Object, ByVal e As SD.SDHelpScreenParam) Handles UcSearchFillter.HelpDataSource
        Dim blInquiry = New blInquiry(SD.MainSettings.MySettings.DataManip)
        Dim sCustomer = ""
        Dim sCompany = ""

        ' An empty selection leaves sCompany empty. A single value loses two characters from each
        ' end, so xx12yy gives " = 12". A value with commas loses one character from each end, so
        ' (1,2) gives "in (1,2)". A non-empty single value shorter than four characters gives Mid
        ' a negative length, which throws.
        sCompany = UcSearchFillter.GetFilterParamValue("CmpSeq")
        Select Case sCompany
            Case ""
            Case Else
                If InStr(sCompany, ",") = 0 Then
                    sCompany = " = " + Mid(sCompany, 3, Len(sCompany) - 4)
                Else
                    sCompany = "in (" + Mid(sCompany, 2, Len(sCompany) - 2) + ")"
                End If
        End Select

        sCustomer = ""

        ' The selected customers get the same shaping and are used only to narrow the Contact
        ' lookup.
        sCustomer = UcSearchFillter.GetFilterParamValue("Customer")
        Select Case sCustomer
            Case ""
            Case Else
                If InStr(sCustomer, ",") = 0 Then
                    sCustomer = " = " + Mid(sCustomer, 3, Len(sCustomer) - 4)
                Else
                    sCustomer = "in (" + Mid(sCustomer, 2, Len(sCustomer) - 2) + ")"
                End If
        End Select


        ' Customer and ActionType lookups are narrowed by the selected companies, and Contact by
        ' the selected customers. Each case also passes the typed filter text and initializes the
        ' help list from the result. A key with no case leaves e.DataSource unset.
        Select Case e.Key

            Case "Company"
                e.DataSource = blInquiry.GetCompany(e.DataSourceFilterValue, 1)
                e.Help.Initialize(e.DataSource, True)
            Case "Customer"
                e.DataSource = blInquiry.GetCustomer(sCompany, e.DataSourceFilterValue)
                e.Help.Initialize(e.DataSource, True)
            Case "Contact"
                e.DataSource = blInquiry.GetContact(sCustomer, e.DataSourceFilterValue)
                e.Help.Initialize(e.DataSource, True)
            Case "ActionType"
                e.DataSource = blInquiry.GetActionType(sCompany, e.DataSourceFilterValue)
                e.Help.Initialize(e.DataSource, True)

            Case "AddedBy"
                e.DataSource = blInquiry.GetHelpUser(e.DataSourceFilterValue, 1)
                e.Help.Initialize(e.DataSource, True)
        End Select


    End Sub
#End Region

#End Region

End Class
