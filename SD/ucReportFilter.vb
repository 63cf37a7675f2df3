Imports SD.Util
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace SD

#Region "Filter definitions"
    ''' <summary>
    ''' A value a report filter gives: its column in the filter row (and procedure parameter name
    ''' without '@') and its type; ExludeFromSP keeps it out of the procedure's parameters.
    ''' </summary>
    <Serializable()>
    Public Class SDReportParameter

        ''' <summary>
        ''' Serves as the filter row's column name, as the procedure parameter once "@" is prefixed,
        ''' and as the report formula name.
        ''' </summary>
        Private pName As String = ""
        ''' <summary>
        ''' String by default; Fill also falls back to String when FieldType is Nothing.
        ''' </summary>
        Private pFieldType As Type = GetType(String)
        ''' <summary>
        ''' When True, ProcedureValues skips the field, so neither GridBind nor the report gets it
        ''' as a parameter; it still has a column and can still be a formula.
        ''' </summary>
        Private pExludeFromSP As Boolean

        Public Property Name() As String
            Get
                Return pName
            End Get
            Set(ByVal value As String)
                pName = value
            End Set
        End Property

        Public Property FieldType() As Type
            Get
                Return pFieldType
            End Get
            Set(ByVal value As Type)
                pFieldType = value
            End Set
        End Property

        Public Property ExludeFromSP() As Boolean
            Get
                Return pExludeFromSP
            End Get
            Set(ByVal value As Boolean)
                pExludeFromSP = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One filter of a ucReportFilter: a heading (CustomControl), a look-up choice
    ''' (ChoiceSelection: DataField(0) = the code(s), the next fields = the name(s) shown) or a date
    ''' range (DateFromTill: DataField(0) = from, DataField(1) = till). FilterPositionX/Y place its
    ''' text in the printed filter header. It is serialized in a form's .resx.
    ''' </summary>
    <Serializable()>
    Public Class SDReportUserControl

        ''' <summary>
        ''' Filters with the same Group share one group box, and Nothing counts as "".
        ''' </summary>
        Private pGroup As String = ""
        Private pItem As String = ""
        Private pParentKey As String = ""
        ''' <summary>
        ''' Put in front of the filter's text in its header line, e.g. "Branch: " &amp; "North"
        ''' gives "Branch: North".
        ''' </summary>
        Private pFilterLabel As String = ""
        ''' <summary>
        ''' Adds " *" to the filter's label. HasValue then requires field 0 to be non-null, or
        ''' fields 0 and 1 for a date range.
        ''' </summary>
        Private pMandatory As Boolean
        Private pExludeFromFormula As Boolean
        ''' <summary>
        ''' Passed to the look-up's Initialize. When True, field 0 gets every picked code joined by
        ''' commas, e.g. "3,7"; otherwise it gets only the first row's code.
        ''' </summary>
        Private pReturnMultipleValue As Boolean
        ''' <summary>
        ''' Disables the filter's text box, buttons or date boxes; its default values are still
        ''' applied.
        ''' </summary>
        Private pIsDisabled As Boolean
        Private pIsExcludeInSeparateColumn As Boolean
        ''' <summary>
        ''' Chooses the editor: CustomControl is only a bold heading, DateFromTill a date pair, and
        ''' any other value a look-up box.
        ''' </summary>
        Private pTypeControl As SDReportFilterType
        ''' <summary>
        ''' custom makes the look-up box 320 wide instead of 200.
        ''' </summary>
        Private pWidth As SDReportFilterWidth
        ''' <summary>
        ''' SimpleDate stores dates without their time; any other format shows, edits and stores
        ''' hours and minutes too.
        ''' </summary>
        Private pFormat As SDReportFilterFormat
        ''' <summary>
        ''' Order within the filter's header line; lower X comes first.
        ''' </summary>
        Private pFilterPositionX As Integer
        ''' <summary>
        ''' The header line the filter's text goes on; 0 or less keeps the filter out of the printed
        ''' header.
        ''' </summary>
        Private pFilterPositionY As Integer
        ''' <summary>
        ''' The filter's values by position. A Nothing list is treated as having no fields by
        ''' Fields.
        ''' </summary>
        Private pDataField As New List(Of SDReportParameter)
        ''' <summary>
        ''' Applied by position onto DataField when the editors are built; may be Nothing.
        ''' </summary>
        Private pDefaultValue As List(Of Object)

        Public Property Group() As String
            Get
                Return pGroup
            End Get
            Set(ByVal value As String)
                pGroup = value
            End Set
        End Property

        Public Property Item() As String
            Get
                Return pItem
            End Get
            Set(ByVal value As String)
                pItem = value
            End Set
        End Property

        Public Property ParentKey() As String
            Get
                Return pParentKey
            End Get
            Set(ByVal value As String)
                pParentKey = value
            End Set
        End Property

        Public Property FilterLabel() As String
            Get
                Return pFilterLabel
            End Get
            Set(ByVal value As String)
                pFilterLabel = value
            End Set
        End Property

        Public Property Mandatory() As Boolean
            Get
                Return pMandatory
            End Get
            Set(ByVal value As Boolean)
                pMandatory = value
            End Set
        End Property

        ''' <summary>
        ''' False sets one report formula per data field (named as the field) when printing.
        ''' </summary>
        Public Property ExludeFromFormula() As Boolean
            Get
                Return pExludeFromFormula
            End Get
            Set(ByVal value As Boolean)
                pExludeFromFormula = value
            End Set
        End Property

        Public Property ReturnMultipleValue() As Boolean
            Get
                Return pReturnMultipleValue
            End Get
            Set(ByVal value As Boolean)
                pReturnMultipleValue = value
            End Set
        End Property

        Public Property IsDisabled() As Boolean
            Get
                Return pIsDisabled
            End Get
            Set(ByVal value As Boolean)
                pIsDisabled = value
            End Set
        End Property

        Public Property IsExcludeInSeparateColumn() As Boolean
            Get
                Return pIsExcludeInSeparateColumn
            End Get
            Set(ByVal value As Boolean)
                pIsExcludeInSeparateColumn = value
            End Set
        End Property

        Public Property TypeControl() As SDReportFilterType
            Get
                Return pTypeControl
            End Get
            Set(ByVal value As SDReportFilterType)
                pTypeControl = value
            End Set
        End Property

        Public Property Width() As SDReportFilterWidth
            Get
                Return pWidth
            End Get
            Set(ByVal value As SDReportFilterWidth)
                pWidth = value
            End Set
        End Property

        Public Property Format() As SDReportFilterFormat
            Get
                Return pFormat
            End Get
            Set(ByVal value As SDReportFilterFormat)
                pFormat = value
            End Set
        End Property

        Public Property FilterPositionX() As Integer
            Get
                Return pFilterPositionX
            End Get
            Set(ByVal value As Integer)
                pFilterPositionX = value
            End Set
        End Property

        Public Property FilterPositionY() As Integer
            Get
                Return pFilterPositionY
            End Get
            Set(ByVal value As Integer)
                pFilterPositionY = value
            End Set
        End Property

        Public Property DataField() As List(Of SDReportParameter)
            Get
                Return pDataField
            End Get
            Set(ByVal value As List(Of SDReportParameter))
                pDataField = value
            End Set
        End Property

        Public Property DefaultValue() As List(Of Object)
            Get
                Return pDefaultValue
            End Get
            Set(ByVal value As List(Of Object))
                pDefaultValue = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' GridBind's arguments: the grid to fill, a DataManip and the procedure parameters built from
    ''' the filters.
    ''' </summary>
    Public Class SDReportGridBinding
        Inherits EventArgs

        Private pGrid As GridControl
        Private pDM As DataManip
        ''' <summary>
        ''' Disposed in btnBrowse_Click's Finally once GridBind returns, so a handler must use it
        ''' during the event and not keep it.
        ''' </summary>
        Private pDataParam As DataParam

        Public Property Grid() As GridControl
            Get
                Return pGrid
            End Get
            Set(ByVal value As GridControl)
                pGrid = value
            End Set
        End Property

        Public Property DM() As DataManip
            Get
                Return pDM
            End Get
            Set(ByVal value As DataManip)
                pDM = value
            End Set
        End Property

        Public Property DataParam() As DataParam
            Get
                Return pDataParam
            End Get
            Set(ByVal value As DataParam)
                pDataParam = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One line of the printed filter header: Y is the filters' FilterPositionY, Filter their text.
    ''' </summary>
    Public Class ReportFilterHeaderParam

        Private pY As Integer
        Private pFilter As String = ""

        Public Property Y() As Integer
            Get
                Return pY
            End Get
            Set(ByVal value As Integer)
                pY = value
            End Set
        End Property

        Public Property Filter() As String
            Get
                Return pFilter
            End Get
            Set(ByVal value As String)
                pFilter = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The filter header of a ucReportFilter (its ReportFilterHeader).
    ''' </summary>
    Public Class SDReportFilterHeader

        ''' <summary>
        ''' Read on each GetFilterHeader call, so the header shows the filter values at that moment.
        ''' </summary>
        Private pFilter As ucReportFilter

        Friend Sub New(ByVal Filter As ucReportFilter)
            pFilter = Filter
        End Sub

        ''' <summary>
        ''' One line per FilterPositionY in use: the labels and values of its filters, by
        ''' FilterPositionX.
        ''' </summary>
        Public Function GetFilterHeader() As List(Of ReportFilterHeaderParam)
            Return pFilter.GetFilterHeaderLines()
        End Function

    End Class
#End Region

    ''' <summary>
    ''' A report screen's filter panel and result grid: filters built from the AddControl
    ''' definitions, their values kept in one filter row (DataRow); Browse raises GridBind with the
    ''' procedure parameters, Preview/Print run the chosen report layout of the menu.
    ''' </summary>
    Public Class ucReportFilter
        Inherits UserControl

#Region "Declarations"
        Private pSettings As MainSettings
        Private pFormManagement As FormManagement
        Private pAllowBrowsing As Boolean
        Private pBLSendMailContacts As Object
        Private pSdSendMail As Object
        Private pCurrentDate As Date = Today
        ''' <summary>
        ''' Start and end of a date range that has no defaults. ApplyDefault reads them, so they
        ''' must be set before Fill.
        ''' </summary>
        Private pFromDate As Date = Today
        Private pTillDate As Date = Today
        Private pDT As DataTable
        Private pDataRow As DataRow
        Private pGridLayout As Integer
        Private pIsCustomReport As Boolean
        Private pIsLoadingReportTemplate As Boolean
        ''' <summary>
        ''' Filter definitions by key. Fill, the editors, validation, parameters and the header all
        ''' walk pOrder rather than this dictionary.
        ''' </summary>
        Private pListOfControls As New Dictionary(Of String, SDReportUserControl)
        ''' <summary>
        ''' Keys in the order they were first added; this is the order of the filters on screen, of
        ''' the parameters and of the validation messages.
        ''' </summary>
        Private pOrder As New List(Of String)
        Private pMenuId As Long
        ''' <summary>
        ''' The rptseq of the selected layout, kept in step with the combo box by
        ''' cboReport_SelectedIndexChanged. LoadReportList selects the row whose rptseq matches it.
        ''' </summary>
        Private pSelectedKey As Object
        ''' <summary>
        ''' One editor per key, rebuilt by BuildEditors. ValidateFilters and the header look editors
        ''' up here, so both need Fill to have run.
        ''' </summary>
        Private pEditors As New Dictionary(Of String, FilterEditor)

        Private pnlTop As New FlowLayoutPanel
        Private cboReport As New ComboBox
        Private pnlFilters As New FlowLayoutPanel
        Private pnlButtons As New FlowLayoutPanel
        Friend WithEvents btnBrowse As New Button
        Friend WithEvents btnPreview As New Button
        Friend WithEvents btnPrint As New Button
        Private pGrid As New GridControl
        Private pGridView As New GridView

        ''' <summary>
        ''' Raised when a look-up is opened. The screen fills DataSource, and optionally
        ''' ReturnResultCode/ReturnResultColumn, on the argument.
        ''' </summary>
        Public Event HelpDataSource(ByVal sender As Object, ByVal e As SDHelpScreenParam)
        ''' <summary>
        ''' Raised just before the report is shown, after all default formulas are set.
        ''' </summary>
        Public Event PrintReport(ByVal sender As Object, ByVal e As SDPrintReportParam)
        ''' <summary>
        ''' Raised by Browse so the screen can load pGrid with the procedure parameters.
        ''' </summary>
        Public Event GridBind(ByVal sender As Object, ByVal e As SDReportGridBinding)
#End Region

        Public Sub New()
            pnlTop.Dock = DockStyle.Top
            pnlTop.AutoSize = True
            pnlTop.Controls.Add(New Label With {.Text = "Report", .AutoSize = True, .Margin = New Padding(3, 7, 3, 3)})
            cboReport.Name = "cboReport"
            cboReport.DropDownStyle = ComboBoxStyle.DropDownList
            cboReport.Width = 320
            pnlTop.Controls.Add(cboReport)

            pnlFilters.Name = "pnlFilters"
            pnlFilters.Dock = DockStyle.Top
            pnlFilters.FlowDirection = FlowDirection.TopDown
            pnlFilters.WrapContents = False
            pnlFilters.AutoSize = True

            pnlButtons.Dock = DockStyle.Top
            pnlButtons.AutoSize = True
            btnBrowse.Name = "btnBrowse"
            btnBrowse.Text = "Browse"
            ' Hidden until AllowBrowsing is set to True.
            btnBrowse.Visible = False
            btnPreview.Name = "btnPreview"
            btnPreview.Text = "Preview"
            btnPrint.Name = "btnPrint"
            btnPrint.Text = "Print"
            For Each btn As Button In New Button() {btnBrowse, btnPreview, btnPrint}
                btn.AutoSize = True
                pnlButtons.Controls.Add(btn)
            Next

            pGrid.Name = "grdReport"
            pGrid.Dock = DockStyle.Fill
            pGrid.MainView = pGridView
            pGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {pGridView})
            pGridView.GridControl = pGrid
            pGridView.Name = "grvReport"
            ' The grid only shows results; cells cannot be edited.
            pGridView.OptionsBehavior.Editable = False

            ' Docked last-added first: report line, filters, buttons, then the grid fills the rest.
            Me.Controls.Add(pGrid)
            Me.Controls.Add(pnlButtons)
            Me.Controls.Add(pnlFilters)
            Me.Controls.Add(pnlTop)
            ' Wired here, so the selections that binding and LoadReportList make also update
            ' pSelectedKey.
            AddHandler cboReport.SelectedIndexChanged, AddressOf cboReport_SelectedIndexChanged
        End Sub

#Region "Properties"
        Public Property AllowBrowsing() As Boolean
            Get
                Return pAllowBrowsing
            End Get
            Set(ByVal value As Boolean)
                pAllowBrowsing = value
                btnBrowse.Visible = value
            End Set
        End Property

        Public Property AppSettings() As MainSettings
            Get
                Return pSettings
            End Get
            Set(ByVal value As MainSettings)
                pSettings = value
            End Set
        End Property

        Public Property BLSendMailContacts() As Object
            Get
                Return pBLSendMailContacts
            End Get
            Set(ByVal value As Object)
                pBLSendMailContacts = value
            End Set
        End Property

        Public Property SdSendMail() As Object
            Get
                Return pSdSendMail
            End Get
            Set(ByVal value As Object)
                pSdSendMail = value
            End Set
        End Property

        Public Property CurrentDate() As Date
            Get
                Return pCurrentDate
            End Get
            Set(ByVal value As Date)
                pCurrentDate = value
            End Set
        End Property

        ''' <summary>
        ''' From/till of a date filter that has no default value.
        ''' </summary>
        Public Property FromDate() As Date
            Get
                Return pFromDate
            End Get
            Set(ByVal value As Date)
                pFromDate = value
            End Set
        End Property

        Public Property TillDate() As Date
            Get
                Return pTillDate
            End Get
            Set(ByVal value As Date)
                pTillDate = value
            End Set
        End Property

        ''' <summary>
        ''' The table of the filter row: one column per data field of the filters.
        ''' </summary>
        Public Property DT() As DataTable
            Get
                Return pDT
            End Get
            Set(ByVal value As DataTable)
                pDT = value
            End Set
        End Property

        ''' <summary>
        ''' The filter row: the current value of every data field (DBNull when not chosen).
        ''' </summary>
        Public Property DataRow() As DataRow
            Get
                Return pDataRow
            End Get
            Set(ByVal value As DataRow)
                pDataRow = value
            End Set
        End Property

        Public Property gridlayout() As Integer
            Get
                Return pGridLayout
            End Get
            Set(ByVal value As Integer)
                pGridLayout = value
            End Set
        End Property

        Public Property IsCustomReport() As Boolean
            Get
                Return pIsCustomReport
            End Get
            Set(ByVal value As Boolean)
                pIsCustomReport = value
            End Set
        End Property

        Public Property IsLoadingReportTemplate() As Boolean
            Get
                Return pIsLoadingReportTemplate
            End Get
            Set(ByVal value As Boolean)
                pIsLoadingReportTemplate = value
            End Set
        End Property

        Public Property ListOfControls() As Dictionary(Of String, SDReportUserControl)
            Get
                Return pListOfControls
            End Get
            Set(ByVal value As Dictionary(Of String, SDReportUserControl))
                ' Nothing is replaced by an empty dictionary, so code reading ListOfControls does
                ' not get Nothing.
                pListOfControls = If(value, New Dictionary(Of String, SDReportUserControl))
            End Set
        End Property

        Public Property MenuId() As Long
            Get
                Return pMenuId
            End Get
            Set(ByVal value As Long)
                pMenuId = value
            End Set
        End Property

        ''' <summary>
        ''' The rptseq of the chosen report layout.
        ''' </summary>
        Public Property SelectedKey() As Object
            Get
                Return pSelectedKey
            End Get
            Set(ByVal value As Object)
                pSelectedKey = value
            End Set
        End Property

        Public ReadOnly Property ReportFilterHeader() As SDReportFilterHeader
            Get
                ' A new wrapper is made on each read; it holds only a reference to this control.
                Return New SDReportFilterHeader(Me)
            End Get
        End Property

        ''' <summary>
        ''' A column of the chosen report layout row (rptpath, rptdatasrc, rpttitle ...), Nothing
        ''' when no report is chosen.
        ''' </summary>
        Public Function RptListSelected(ByVal ColumnName As String) As Object
            ' The combo box is bound to the layouts table, so a selected item is a DataRowView; no
            ' selection or no data gives Nothing.
            Dim drv As DataRowView = TryCast(cboReport.SelectedItem, DataRowView)
            ' An unknown column also gives Nothing instead of failing; a present but empty cell
            ' returns DBNull.
            If drv Is Nothing OrElse Not drv.Row.Table.Columns.Contains(ColumnName) Then Return Nothing
            Return drv.Row(ColumnName)
        End Function
#End Region

#Region "Building"
        ''' <summary>
        ''' Call this before Fill: the report list, print security, Browse and Print all read these
        ''' two objects.
        ''' </summary>
        Public Sub Initialise(ByVal Settings As MainSettings, ByVal Management As FormManagement)
            pSettings = Settings
            pFormManagement = Management
        End Sub

        ''' <summary>
        ''' Adds (or replaces) a filter definition; Fill builds the filters.
        ''' </summary>
        Public Sub AddControl(ByVal Key As String, ByVal Definition As SDReportUserControl)
            ' Re-adding a key replaces its definition but keeps its first position in pOrder.
            pListOfControls(Key) = Definition
            If Not pOrder.Contains(Key) Then pOrder.Add(Key)
        End Sub

        ''' <summary>
        ''' Builds the filter row, the filters with their default values and the list of report
        ''' layouts of the screen's menu.
        ''' </summary>
        Public Sub Fill()
            Try
                ' Keys put in through ListOfControls rather than AddControl are appended after the
                ' AddControl keys, in the dictionary's enumeration order.
                For Each vKey As String In pListOfControls.Keys
                    If Not pOrder.Contains(vKey) Then pOrder.Add(vKey)
                Next

                ' The table is rebuilt on every Fill, so earlier filter values are dropped and the
                ' defaults applied again.
                pDT = New DataTable("ReportFilter")
                For Each vKey As String In pOrder
                    For Each p As SDReportParameter In Fields(pListOfControls(vKey))
                        ' A field name used by two filters gets one column, typed by the first
                        ' definition that names it; both filters then read and write the same
                        ' value.
                        If Not pDT.Columns.Contains(p.Name) Then pDT.Columns.Add(p.Name, If(p.FieldType, GetType(String)))
                    Next
                Next
                ' The table holds exactly this one row, and every editor writes into it.
                pDataRow = pDT.NewRow()
                pDT.Rows.Add(pDataRow)

                ' The editors need the row first, because ApplyDefault writes into it. The report
                ' list and print security follow.
                BuildEditors()
                LoadReportList()
                ApplySecurity()
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Rebuilds every group box and editor from pOrder. Suspending layout keeps the panel from
        ''' laying out again after each added control.
        ''' </summary>
        Private Sub BuildEditors()
            pnlFilters.SuspendLayout()
            pnlFilters.Controls.Clear()
            pEditors.Clear()
            ' Maps each group name to its table, so filters with the same Group share a box even
            ' when not adjacent in pOrder. Boxes appear in the order of each group's first filter.
            Dim vGroups As New Dictionary(Of String, TableLayoutPanel)

            For Each vKey As String In pOrder
                Dim vDef As SDReportUserControl = pListOfControls(vKey)
                Dim vGroupName As String = If(vDef.Group, "")
                If Not vGroups.ContainsKey(vGroupName) Then
                    Dim grp As New GroupBox With {.Text = vGroupName, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                    ' Four columns: the label, then either text box, pick and clear buttons, or
                    ' from and till dates.
                    Dim tbl As New TableLayoutPanel With {.ColumnCount = 4, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Location = New Point(6, 18)}
                    grp.Controls.Add(tbl)
                    pnlFilters.Controls.Add(grp)
                    vGroups.Add(vGroupName, tbl)
                End If
                Dim vEditor As New FilterEditor(Me, vKey, vDef)
                vEditor.AddTo(vGroups(vGroupName))
                pEditors.Add(vKey, vEditor)
                ' Runs once the editor's controls exist, because defaults are shown in the date
                ' boxes or the text box.
                vEditor.ApplyDefault()
            Next
            pnlFilters.ResumeLayout()
        End Sub

        Private Sub LoadReportList()
            Dim vMenuName As String = ""
            ' Layouts are looked up by the form security's menu name, or by the form's Name when
            ' that name is empty.
            If pFormManagement IsNot Nothing AndAlso pFormManagement.FormSecurity IsNot Nothing Then vMenuName = pFormManagement.FormSecurity.MenuName
            If MyUtil.IsStringEmpty(vMenuName) AndAlso FindForm() IsNot Nothing Then vMenuName = FindForm().Name

            Dim dtLayouts As DataTable = ReportManip.GetReportLayouts(pSettings, vMenuName)
            ' Set before DataSource, so the titles show as soon as the table is bound.
            cboReport.DisplayMember = "rpttitle"
            cboReport.DataSource = dtLayouts
            If dtLayouts Is Nothing Then Return
            For i As Integer = 0 To dtLayouts.Rows.Count - 1
                ' rptseq and the key are compared as text, so an Integer 5 matches a rptseq stored
                ' as any numeric 5.
                If pSelectedKey IsNot Nothing AndAlso Not IsDBNull(pSelectedKey) AndAlso MyUtil.GetStringValue(dtLayouts.Rows(i)("rptseq")) = MyUtil.GetStringValue(pSelectedKey) Then
                    cboReport.SelectedIndex = i
                End If
            Next
        End Sub

        Private Sub ApplySecurity()
            Dim vAllowPrint As Boolean = True
            ' Without form security both buttons stay enabled. Browse is not governed by this
            ' flag.
            If pFormManagement IsNot Nothing AndAlso pFormManagement.FormSecurity IsNot Nothing Then vAllowPrint = pFormManagement.FormSecurity.AllowPrint
            btnPreview.Enabled = vAllowPrint
            btnPrint.Enabled = vAllowPrint
        End Sub

        Private Sub cboReport_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Nothing when no layout is selected.
            pSelectedKey = RptListSelected("rptseq")
        End Sub

        Private Shared Function Fields(ByVal Definition As SDReportUserControl) As List(Of SDReportParameter)
            ' Returns an empty list for a missing definition or field list, so callers can loop
            ' without checks.
            If Definition Is Nothing OrElse Definition.DataField Is Nothing Then Return New List(Of SDReportParameter)
            Return Definition.DataField
        End Function
#End Region

#Region "Values"
        ''' <summary>
        ''' Writes the value of a definition's data field (by position) into the filter row.
        ''' </summary>
        Friend Sub SetFieldValue(ByVal Definition As SDReportUserControl, ByVal Index As Integer, ByVal Value As Object)
            Dim vFields As List(Of SDReportParameter) = Fields(Definition)
            ' Positions past the filter's fields are ignored, e.g. a third default for a filter
            ' with two data fields; nothing is written before Fill has made the row.
            If pDataRow Is Nothing OrElse Index >= vFields.Count Then Return
            Dim vColumn As DataColumn = pDT.Columns(vFields(Index).Name)
            ' Nothing and DBNull become DBNull, and so does "" in a non-String column; "" in a
            ' String column is kept as an empty string.
            If Value Is Nothing OrElse IsDBNull(Value) OrElse (TypeOf Value Is String AndAlso CStr(Value) = "" AndAlso vColumn.DataType IsNot GetType(String)) Then
                pDataRow(vColumn) = DBNull.Value
                Return
            End If
            Try
                ' Converts to the column's type, so "12" in an Int32 column becomes 12. A value
                ' that can't convert, such as "abc", is stored as DBNull instead of raising.
                pDataRow(vColumn) = Convert.ChangeType(Value, vColumn.DataType)
            Catch ex As Exception
                pDataRow(vColumn) = DBNull.Value
            End Try
        End Sub

        Friend Function GetFieldValue(ByVal Definition As SDReportUserControl, ByVal Index As Integer) As Object
            Dim vFields As List(Of SDReportParameter) = Fields(Definition)
            ' Out-of-range positions and calls before Fill give DBNull, which HasValue treats as
            ' "no value".
            If pDataRow Is Nothing OrElse Index >= vFields.Count Then Return DBNull.Value
            Return pDataRow(vFields(Index).Name)
        End Function

        ''' <summary>
        ''' Asks the screen for the look-up of a choice filter (HelpDataSource) and shows it; the
        ''' picked rows give the code(s) and name(s). True when something was picked.
        ''' </summary>
        Friend Function OpenHelp(ByVal Key As String, ByVal Definition As SDReportUserControl, ByVal FilterText As String, ByRef Display As String) As Boolean
            Try
                Dim e As New SDHelpScreenParam
                e.Key = Key
                e.DataSourceFilterValue = FilterText
                ' A fresh look-up for each call; the handler may replace it or initialise it
                ' itself, which is why IsInitialized is checked below.
                e.Help = New SDHelpScreen
                RaiseEvent HelpDataSource(Me, e)
                ' No DataSource from the handler means no look-up for this key, and nothing is
                ' changed.
                If e.DataSource Is Nothing Then Return False

                If Not e.Help.IsInitialized Then e.Help.Initialize(e.DataSource, Definition.ReturnMultipleValue)
                e.Help.SetHeaderValue(Definition.Item)
                e.Help.BlnFromF2 = True
                e.Help.CallerControl = Me
                ' A False result from Show leaves the filter's values as they were.
                If Not e.Help.Show() Then Return False
                Dim vRows As List(Of DataRow) = e.Help.SelectedRows
                If vRows Is Nothing OrElse vRows.Count = 0 Then Return False

                ' The code column is ReturnResultCode, or the data source's first column. The name
                ' column is ReturnResultColumn, or the code column itself.
                Dim vCodeColumn As String = If(MyUtil.IsStringEmpty(e.ReturnResultCode), e.DataSource.Columns(0).ColumnName, e.ReturnResultCode)
                Dim vNameColumn As String = If(MyUtil.IsStringEmpty(e.ReturnResultColumn), vCodeColumn, e.ReturnResultColumn)
                Dim vCodes As New List(Of String)
                Dim vNames As New List(Of String)
                For Each dr As DataRow In vRows
                    vCodes.Add(MyUtil.GetStringValue(dr(vCodeColumn)))
                    vNames.Add(MyUtil.GetStringValue(dr(vNameColumn)))
                Next

                If Definition.ReturnMultipleValue Then
                    ' With multiple values, the codes are joined without spaces: picking rows with
                    ' codes 3 and 7 stores "3,7". With a single value, the first row's code keeps
                    ' its own type and SetFieldValue converts it.
                    SetFieldValue(Definition, 0, String.Join(",", vCodes.ToArray))
                Else
                    SetFieldValue(Definition, 0, vRows(0)(vCodeColumn))
                End If
                ' The names joined with ", " are what the text box and the header show, e.g.
                ' "North, South".
                Display = String.Join(", ", vNames.ToArray)
                ' Every field after the first gets the display text, so a two-field filter stores
                ' the code in field 0 and the name in field 1.
                For i As Integer = 1 To Fields(Definition).Count - 1
                    SetFieldValue(Definition, i, Display)
                Next
                Return True
            Catch ex As Exception
                MyUtil.CatchException(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Every mandatory filter must have its value; the first missing one is named.
        ''' </summary>
        Private Function ValidateFilters() As Boolean
            For Each vKey As String In pOrder
                ' Goes in pOrder, so the message names the first empty mandatory filter on screen.
                ' Non-mandatory filters and headings always pass.
                If Not pEditors(vKey).HasValue Then
                    MyUtil.ShowMessage(pListOfControls(vKey).Item & " is mandatory.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next
            ' A layout must be selected, even for Browse.
            If RptListSelected("rptseq") Is Nothing Then
                MyUtil.ShowMessage("No report is defined for this screen.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' The procedure's values: every data field not excluded from it, named with '@'.
        ''' </summary>
        Private Function ProcedureValues() As List(Of KeyValuePair(Of String, Object))
            ' Values are read from the filter row as stored, DBNull included: a field Branch
            ' holding 12 gives ("@Branch", 12).
            Dim vValues As New List(Of KeyValuePair(Of String, Object))
            For Each vKey As String In pOrder
                For Each p As SDReportParameter In Fields(pListOfControls(vKey))
                    If p.ExludeFromSP Then Continue For
                    vValues.Add(New KeyValuePair(Of String, Object)("@" & p.Name, pDataRow(p.Name)))
                Next
            Next
            Return vValues
        End Function

        Friend Function GetFilterHeaderLines() As List(Of ReportFilterHeaderParam)
            ' Sorted by Y, so lines come out top to bottom; each line gathers (X, text) pairs.
            Dim vLines As New SortedDictionary(Of Integer, List(Of KeyValuePair(Of Integer, String)))
            For Each vKey As String In pOrder
                Dim vDef As SDReportUserControl = pListOfControls(vKey)
                ' Headings, and filters whose Y is 0 or less, are left out.
                If vDef.FilterPositionY <= 0 OrElse vDef.TypeControl = SDReportFilterType.CustomControl Then Continue For
                ' The line is created before the empty-text check, so a Y whose filters all lack
                ' text still yields a line with an empty Filter.
                If Not vLines.ContainsKey(vDef.FilterPositionY) Then vLines.Add(vDef.FilterPositionY, New List(Of KeyValuePair(Of Integer, String)))
                Dim vText As String = pEditors(vKey).DisplayText
                If vText <> "" Then vLines(vDef.FilterPositionY).Add(New KeyValuePair(Of Integer, String)(vDef.FilterPositionX, vDef.FilterLabel & vText))
            Next
            Dim vResult As New List(Of ReportFilterHeaderParam)
            For Each vLine As KeyValuePair(Of Integer, List(Of KeyValuePair(Of Integer, String))) In vLines
                ' Parts are ordered by X and joined with three spaces: X=2 "To: B" and X=1 "From:
                ' A" give "From: A   To: B". Equal X keeps pOrder order.
                Dim vParts As List(Of String) = vLine.Value.OrderBy(Function(p) p.Key).Select(Function(p) p.Value).ToList
                vResult.Add(New ReportFilterHeaderParam With {.Y = vLine.Key, .Filter = String.Join("   ", vParts.ToArray)})
            Next
            Return vResult
        End Function
#End Region

#Region "Actions"
        Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
            ' Declared outside Try, so Finally can dispose it whichever way the method ends.
            Dim vParam As DataParam = Nothing
            Try
                If Not ValidateFilters() Then Return
                Dim vDataManip As New DataManip(pSettings)
                vParam = vDataManip.CreateParameterManip()
                For Each p As KeyValuePair(Of String, Object) In ProcedureValues()
                    ' The "@" is cut off to find the filter row column, and ReportManip.SqlTypeOf
                    ' turns that column's .NET type into the parameter's SQL type.
                    vParam.AddDataParameter(p.Key, ReportManip.SqlTypeOf(pDT.Columns(p.Key.Substring(1)).DataType), p.Value)
                Next
                ' Set before raising GridBind, so the wait cursor shows while the handler loads
                ' the grid.
                Me.Cursor = Cursors.WaitCursor
                RaiseEvent GridBind(Me, New SDReportGridBinding With {.Grid = pGrid, .DM = vDataManip, .DataParam = vParam})
            Catch ex As Exception
                MyUtil.CatchException(ex)
            Finally
                ' The cursor is reset and the parameters disposed even when the handler throws.
                Me.Cursor = Cursors.Default
                If vParam IsNot Nothing Then vParam.Dispose()
            End Try
        End Sub

        Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
            ' Preview and Print share RunReport; only the flag differs.
            RunReport(True)
        End Sub

        Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
            RunReport(False)
        End Sub

        ''' <summary>
        ''' Shows the chosen report with the filters' values as its parameters; the screen adds its
        ''' own formulas in PrintReport.
        ''' </summary>
        Private Sub RunReport(ByVal Preview As Boolean)
            Try
                If Not ValidateFilters() Then Return
                Dim vReport As New ReportManip(pSettings)
                Dim vTitle As String = MyUtil.GetStringValue(RptListSelected("rpttitle"))
                ' The title is the layout's rpttitle, or the form's caption when that is empty.
                If vTitle = "" AndAlso FindForm() IsNot Nothing Then vTitle = FindForm().Text
                ' Loads the layout named by rptpath; the steps below set parameters, data source
                ' and formulas on it.
                vReport.LoadMainReport(RptListSelected("rptpath"))
                For Each p As KeyValuePair(Of String, Object) In ProcedureValues()
                    ' The same list as Browse, so grid and report receive the same values.
                    vReport.CreateParameter(p.Key, p.Value)
                Next
                ' The first binding source takes the layout's rptdatasrc as its location.
                vReport.BindingSources(0).Location = MyUtil.GetStringValue(RptListSelected("rptdatasrc"))
                Dim vVersion As String = ""
                ' A suffix built from MaxVersion, MinVersion and RevVersion, e.g. " 2.1.5", is
                ' added only when release info exists; otherwise the application name stands
                ' alone.
                If pSettings.UpgradeRelease IsNot Nothing Then vVersion = " " & pSettings.UpgradeRelease.MaxVersion & "." & pSettings.UpgradeRelease.MinVersion & "." & pSettings.UpgradeRelease.RevVersion
                vReport.SetDefaultFormula(pSettings.CompanyName, pSettings.CompanyAdress, pSettings.CompanyTel, pSettings.CompanyVatRegNo, vTitle, pSettings.ApplicationName & vVersion, RptListSelected("rptpath"))
                For Each vKey As String In pOrder
                    ' Filters with ExludeFromFormula give no formulas. The rest give one formula
                    ' per data field, with its value as text, so DBNull becomes "".
                    If pListOfControls(vKey).ExludeFromFormula Then Continue For
                    For Each p As SDReportParameter In Fields(pListOfControls(vKey))
                        vReport.SetFormula(p.Name, MyUtil.GetStringValue(pDataRow(p.Name)))
                    Next
                Next
                ' Raised after the default and filter formulas, so the screen's own formulas are
                ' set on the same report before it is shown.
                RaiseEvent PrintReport(Me, New SDPrintReportParam With {.Preview = Preview, .Report = vReport})
                ' Not Preview goes as the second argument, so one path serves both buttons.
                vReport.ShowReport(vTitle, Not Preview)
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub
#End Region

#Region "Filter editor"
        ''' <summary>
        ''' The editor of one filter: a heading, a look-up text box with its pick and clear buttons,
        ''' or a from/till date pair.
        ''' </summary>
        Private Class FilterEditor

            Private pOwner As ucReportFilter
            Private pKey As String
            Private pDef As SDReportUserControl
            ''' <summary>
            ''' The text last confirmed for a look-up, whether picked, a default or cleared. The
            ''' text box may differ from it while the user types search text.
            ''' </summary>
            Private pDisplay As String = ""
            ''' <summary>
            ''' Only the controls of this editor's type are created in AddTo; the others stay
            ''' Nothing, and their handlers are wired when assigned.
            ''' </summary>
            Private WithEvents txtValue As TextBox
            Private WithEvents btnPick As Button
            Private WithEvents btnClear As Button
            Private WithEvents dtFrom As DevExpress.XtraEditors.DateEdit
            Private WithEvents dtTill As DevExpress.XtraEditors.DateEdit

            Public Sub New(ByVal Owner As ucReportFilter, ByVal Key As String, ByVal Definition As SDReportUserControl)
                pOwner = Owner
                pKey = Key
                pDef = Definition
            End Sub

            Public Sub AddTo(ByVal Table As TableLayoutPanel)
                ' Each filter appends one row, so RowCount grows by one per editor.
                Dim vRow As Integer = Table.RowCount
                Table.RowCount = vRow + 1
                Dim lbl As New Label With {.AutoSize = True, .Anchor = AnchorStyles.Left, .Text = pDef.Item & If(pDef.Mandatory, " *", "")}
                Table.Controls.Add(lbl, 0, vRow)
                Select Case pDef.TypeControl
                    Case SDReportFilterType.CustomControl
                        lbl.Font = New Font(lbl.Font, FontStyle.Bold)
                        ' A heading spans all four columns and has no input controls.
                        Table.SetColumnSpan(lbl, 4)
                    Case SDReportFilterType.DateFromTill
                        dtFrom = NewDatePicker("dtFrom" & pKey)
                        dtTill = NewDatePicker("dtTill" & pKey)
                        Table.Controls.Add(dtFrom, 1, vRow)
                        Table.Controls.Add(dtTill, 2, vRow)
                    Case Else
                        ' The width follows Width (custom: 320, otherwise 200). IsDisabled turns
                        ' off the box and both buttons.
                        txtValue = New TextBox With {.Name = "txt" & pKey, .Width = If(pDef.Width = SDReportFilterWidth.custom, 320, 200), .Enabled = Not pDef.IsDisabled}
                        btnPick = New Button With {.Name = "btnPick" & pKey, .Text = "...", .Width = 28, .Enabled = Not pDef.IsDisabled}
                        btnClear = New Button With {.Name = "btnClear" & pKey, .Text = "x", .Width = 28, .Enabled = Not pDef.IsDisabled}
                        Table.Controls.Add(txtValue, 1, vRow)
                        Table.Controls.Add(btnPick, 2, vRow)
                        Table.Controls.Add(btnClear, 3, vRow)
                End Select
            End Sub

            ''' <summary>A date box that takes a typed date as well as one picked from its calendar.</summary>
            Private Function NewDatePicker(ByVal Name As String) As DevExpress.XtraEditors.DateEdit
                Dim dt As New DevExpress.XtraEditors.DateEdit With {.Name = Name, .Width = 130, .Enabled = Not pDef.IsDisabled}
                ' Any format other than SimpleDate adds " HH:mm" to the culture's short date for
                ' showing and editing, and widens the box to fit.
                If pDef.Format <> SDReportFilterFormat.SimpleDate Then
                    dt.Properties.DisplayFormat.FormatString = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern & " HH:mm"
                    dt.Properties.EditFormat.FormatString = dt.Properties.DisplayFormat.FormatString
                    dt.Width = 160
                End If
                Return dt
            End Function

            ''' <summary>
            ''' The default values (DefaultValue(i) → DataField(i)); a date range without them takes
            ''' the control's FromDate/TillDate.
            ''' </summary>
            Public Sub ApplyDefault()
                ' Nothing counts as no defaults.
                Dim vDefaults As List(Of Object) = If(pDef.DefaultValue, New List(Of Object))
                Select Case pDef.TypeControl
                    Case SDReportFilterType.DateFromTill
                        ' A default that isn't a date falls back to the control's dates:
                        ' DefaultValue {"x"} gives FromDate and TillDate.
                        dtFrom.DateTime = If(vDefaults.Count > 0 AndAlso IsDate(vDefaults(0)), CDate(vDefaults(0)), pOwner.FromDate)
                        dtTill.DateTime = If(vDefaults.Count > 1 AndAlso IsDate(vDefaults(1)), CDate(vDefaults(1)), pOwner.TillDate)
                        ' Writes both boxes into fields 0 and 1, so the row holds the defaults
                        ' before any user edit.
                        StoreDates()
                    Case SDReportFilterType.ChoiceSelection
                        ' A choice with no defaults keeps its fields null and its display empty.
                        If vDefaults.Count = 0 Then Return
                        For i As Integer = 0 To vDefaults.Count - 1
                            pOwner.SetFieldValue(pDef, i, vDefaults(i))
                        Next
                        ' The display uses the second default when there are two or more, else the
                        ' first: {5, "North"} shows "North", and {5} shows "5".
                        SetDisplay(MyUtil.GetStringValue(vDefaults(Math.Min(1, vDefaults.Count - 1))))
                        ' Fields beyond the given defaults get the display text, as OpenHelp
                        ' stores after a pick.
                        For i As Integer = vDefaults.Count To ucReportFilter.Fields(pDef).Count - 1
                            pOwner.SetFieldValue(pDef, i, pDisplay)
                        Next
                End Select
            End Sub

            ''' <summary>
            ''' The text of the filter in the printed header ("" when it has no value).
            ''' </summary>
            Public ReadOnly Property DisplayText() As String
                Get
                    If pDef.TypeControl = SDReportFilterType.DateFromTill Then
                        If Not HasValue() Then Return ""
                        ' Both boxes' text as shown, joined by " - ".
                        Return dtFrom.Text & " - " & dtTill.Text
                    End If
                    Return pDisplay
                End Get
            End Property

            Public Function HasValue() As Boolean
                Select Case pDef.TypeControl
                    Case SDReportFilterType.CustomControl
                        Return True
                    Case SDReportFilterType.DateFromTill
                        ' Mandatory date ranges need both fields set; other mandatory filters need
                        ' field 0.
                        Return Not pDef.Mandatory OrElse (Not IsDBNull(pOwner.GetFieldValue(pDef, 0)) AndAlso Not IsDBNull(pOwner.GetFieldValue(pDef, 1)))
                    Case Else
                        Return Not pDef.Mandatory OrElse Not IsDBNull(pOwner.GetFieldValue(pDef, 0))
                End Select
            End Function

            ''' <summary>
            ''' Keeps pDisplay and the text box in step. It is only reached for look-up editors, the
            ''' one kind where txtValue exists.
            ''' </summary>
            Private Sub SetDisplay(ByVal Text As String)
                pDisplay = Text
                txtValue.Text = Text
            End Sub

            Private Sub StoreDates()
                ' SimpleDate drops the time with .Date, so 14:30 on a day is stored as midnight of
                ' that day.
                pOwner.SetFieldValue(pDef, 0, If(pDef.Format = SDReportFilterFormat.SimpleDate, dtFrom.DateTime.Date, dtFrom.DateTime))
                pOwner.SetFieldValue(pDef, 1, If(pDef.Format = SDReportFilterFormat.SimpleDate, dtTill.DateTime.Date, dtTill.DateTime))
            End Sub

            Private Sub Pick(ByVal FilterText As String)
                Dim vDisplay As String = ""
                If pOwner.OpenHelp(pKey, pDef, FilterText, vDisplay) Then
                    SetDisplay(vDisplay)
                Else
                    ' A failed or cancelled look-up puts the confirmed text back, dropping the
                    ' typed search text.
                    txtValue.Text = pDisplay
                End If
            End Sub

            Private Sub ClearValue()
                ' Every field of the filter is set to DBNull, in String columns as well.
                For i As Integer = 0 To ucReportFilter.Fields(pDef).Count - 1
                    pOwner.SetFieldValue(pDef, i, DBNull.Value)
                Next
                SetDisplay("")
            End Sub

            Private Sub btnPick_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPick.Click
                ' Text differing from the display becomes the look-up's search text; unchanged
                ' text searches with "".
                Pick(If(txtValue.Text = pDisplay, "", txtValue.Text))
            End Sub

            Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
                ClearValue()
            End Sub

            Private Sub txtValue_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtValue.KeyDown
                ' F2 always opens the look-up; Enter does so only when the text has changed, so
                ' Enter on an unchanged box goes on as normal.
                If e.KeyCode = Keys.F2 OrElse (e.KeyCode = Keys.Enter AndAlso txtValue.Text <> pDisplay) Then
                    e.Handled = True
                    Pick(If(txtValue.Text = pDisplay, "", txtValue.Text))
                End If
            End Sub

            ''' <summary>
            ''' An emptied box clears the value; typed text stays as the look-up's search text.
            ''' </summary>
            Private Sub txtValue_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtValue.Validating
                ' Clears only when a value existed; text that is typed but not blank is kept until
                ' a pick.
                If txtValue.Text.Trim = "" AndAlso pDisplay <> "" Then ClearValue()
            End Sub

            Private Sub dtFrom_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtFrom.EditValueChanged, dtTill.EditValueChanged
                ' A change in either box rewrites both fields, so from and till always match the
                ' boxes.
                StoreDates()
            End Sub

        End Class
#End Region

    End Class

End Namespace
