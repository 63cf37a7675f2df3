Imports SD.Util
Imports System.Globalization

Namespace SD

    ''' <summary>
    ''' A column of a search filter's look-up: Name is the look-up's column, HelpFieldName the filter
    ''' parameter its picked values go to; the IsFilterField column is shown and matched by typed text.
    ''' </summary>
    Public Class SearchFilterHelpField

        Private pName As String = ""
        Private pType As Type = GetType(String)
        Private pHelpFieldName As String = ""
        Private pIsFilterField As Boolean

        Public Property Name() As String
            Get
                Return pName
            End Get
            Set(ByVal value As String)
                pName = value
            End Set
        End Property

        Public Property [Type]() As Type
            Get
                Return pType
            End Get
            Set(ByVal value As Type)
                pType = value
            End Set
        End Property

        Public Property HelpFieldName() As String
            Get
                Return pHelpFieldName
            End Get
            Set(ByVal value As String)
                pHelpFieldName = value
            End Set
        End Property

        Public Property IsFilterField() As Boolean
            Get
                Return pIsFilterField
            End Get
            Set(ByVal value As Boolean)
                pIsFilterField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One active filter: SqlValue is its SQL condition (what SetFilters takes back), DisplayValue
    ''' its "Caption: value" text.
    ''' </summary>
    Public Class SearchFilterCondition

        Private pSqlValue As String = ""
        Private pDisplayValue As String = ""

        Public Property SqlValue() As String
            Get
                Return pSqlValue
            End Get
            Set(ByVal value As String)
                pSqlValue = value
            End Set
        End Property

        Public Property DisplayValue() As String
            Get
                Return pDisplayValue
            End Get
            Set(ByVal value As String)
                pDisplayValue = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A search panel of filter fields (lists, look-ups, date ranges). Apply raises ApplyFilter with
    ''' the SQL conditions and the parameter values (GetFilterParamValue): a list gives its value, a
    ''' date range Field+"From"/"Till" as yyyy-MM-dd, a look-up its picked values per help field as
    ''' ('v1','v2') or, when only typed, the text under its filter field. Save/Load raise
    ''' SaveFilters/LoadFilters; SetFilters restores the conditions GetFilters gave.
    ''' </summary>
    Public Class ucSearchFillter
        Inherits UserControl

#Region "Enums and help properties"
        Public Enum DataType
            HelpField
            DateField
            ListOfValues
        End Enum

        Public Enum ActionType
            Filters
            UpdateValues
        End Enum

        Public Enum ListFieldType
            DropDown
        End Enum

        ''' <summary>
        ''' What a HelpInitialize handler sets for its look-up.
        ''' </summary>
        Public Class HelpProperties

            Private pReturnMultipleValue As Boolean
            Private pTitle As String = ""
            Private pDataField As New List(Of SearchFilterHelpField)

            Public Property ReturnMultipleValue() As Boolean
                Get
                    Return pReturnMultipleValue
                End Get
                Set(ByVal value As Boolean)
                    pReturnMultipleValue = value
                End Set
            End Property

            Public Property Title() As String
                Get
                    Return pTitle
                End Get
                Set(ByVal value As String)
                    pTitle = value
                End Set
            End Property

            Public Property DataField() As List(Of SearchFilterHelpField)
                Get
                    Return pDataField
                End Get
                Set(ByVal value As List(Of SearchFilterHelpField))
                    pDataField = value
                End Set
            End Property

        End Class

        Private Shared pHelpValueProperties As New HelpProperties

        ''' <summary>
        ''' Renewed before each HelpInitialize; the handler fills it for the key it is given.
        ''' </summary>
        Public Shared Property HelpValueProperties() As HelpProperties
            Get
                Return pHelpValueProperties
            End Get
            Set(ByVal value As HelpProperties)
                pHelpValueProperties = value
            End Set
        End Property
#End Region

#Region "Declarations"
        Private pControlActionType As ActionType = ActionType.Filters
        Private pHideFilterSave As Boolean
        Private pRestrictToOneCondition As Boolean
        Private pMyAppSettings As MainSettings
        Private pInitialized As Boolean
        Private pFields As New List(Of FilterField)
        Private pGroups As New List(Of String)

        Private pnlFields As New FlowLayoutPanel
        Private pnlButtons As New FlowLayoutPanel
        Friend WithEvents btnApply As New Button
        Friend WithEvents btnClear As New Button
        Friend WithEvents btnSave As New Button
        Friend WithEvents btnUpdate As New Button
        Friend WithEvents btnLoad As New Button

        Public Event InitializeControl(ByVal sender As Object)
        Public Event HelpInitialize(ByVal sender As Object, ByVal HelpKey As String)
        Public Event HelpDataSource(ByVal sender As Object, ByVal e As SDHelpScreenParam)
        Public Event ApplyFilter(ByVal FiltersWhere As List(Of String), ByVal FiltersParams As Dictionary(Of String, String))
        Public Event LoadFilters()
        Public Event SaveFilters(ByVal Filters As List(Of SearchFilterCondition), ByVal UpdateFilter As Boolean)
#End Region

        ''' <summary>
        ''' The fields panel is added before the buttons panel, so it sits earlier in the Controls
        ''' collection. WinForms docks controls from the end of the collection backwards, so the
        ''' right-docked buttons are placed first and the Fill panel takes the space that is left.
        ''' </summary>
        Public Sub New()
            pnlFields.Name = "pnlFields"
            pnlFields.Dock = DockStyle.Fill
            pnlFields.FlowDirection = FlowDirection.LeftToRight
            pnlFields.WrapContents = True
            pnlFields.AutoScroll = True

            ' The buttons stand in columns at the right, so the fields get the panel's height.
            pnlButtons.Dock = DockStyle.Right
            pnlButtons.FlowDirection = FlowDirection.TopDown
            pnlButtons.WrapContents = True
            pnlButtons.AutoSize = True
            btnApply.Name = "btnApply"
            btnApply.Text = "Apply"
            btnClear.Name = "btnClear"
            btnClear.Text = "Clear"
            btnSave.Name = "btnSave"
            btnSave.Text = "Save Filters"
            btnUpdate.Name = "btnUpdate"
            btnUpdate.Text = "Update Filters"
            btnLoad.Name = "btnLoad"
            btnLoad.Text = "Load Filters"
            ' All five buttons share the same size and margins. Their order here is their top-down
            ' order in the column.
            For Each btn As Button In New Button() {btnApply, btnClear, btnSave, btnUpdate, btnLoad}
                btn.AutoSize = True
                btn.Margin = New Padding(2, 1, 2, 1)
                pnlButtons.Controls.Add(btn)
            Next

            Me.Controls.Add(pnlFields)
            Me.Controls.Add(pnlButtons)
        End Sub

#Region "Properties"
        Public Property ControlActionType() As ActionType
            Get
                Return pControlActionType
            End Get
            Set(ByVal value As ActionType)
                pControlActionType = value
                ' Only the caption changes. The click still goes through ApplyFilterExplicit, so
                ' both modes raise ApplyFilter.
                btnApply.Text = If(value = ActionType.UpdateValues, "Update", "Apply")
                ShowSaveButtons()
            End Set
        End Property

        Public Property HideFilterSave() As Boolean
            Get
                Return pHideFilterSave
            End Get
            Set(ByVal value As Boolean)
                pHideFilterSave = value
                ShowSaveButtons()
            End Set
        End Property

        ''' <summary>
        ''' True lets a look-up take one value only.
        ''' </summary>
        Public Property RestrictToOneCondition() As Boolean
            Get
                Return pRestrictToOneCondition
            End Get
            Set(ByVal value As Boolean)
                pRestrictToOneCondition = value
            End Set
        End Property

        Public Property MyAppSettings() As MainSettings
            Get
                Return pMyAppSettings
            End Get
            Set(ByVal value As MainSettings)
                pMyAppSettings = value
            End Set
        End Property

        Private Sub ShowSaveButtons()
            ' Save, Update and Load show only in Filters mode with HideFilterSave off.
            ' UpdateValues mode hides them whatever HideFilterSave says.
            Dim vVisible As Boolean = Not pHideFilterSave AndAlso pControlActionType = ActionType.Filters
            btnSave.Visible = vVisible
            btnUpdate.Visible = vVisible
            btnLoad.Visible = vVisible
        End Sub
#End Region

#Region "Fields"
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            EnsureInitialized()
        End Sub

        ''' <summary>
        ''' Raises InitializeControl once, where the screen adds its filter fields.
        ''' </summary>
        Private Sub EnsureInitialized()
            ' The flag is set before the event is raised. A handler that calls AddFilterField,
            ' GetFilters or another public method that runs EnsureInitialized then returns at once
            ' instead of raising InitializeControl again.
            If pInitialized Then Return
            pInitialized = True
            RaiseEvent InitializeControl(Me)
        End Sub

        ''' <summary>
        ''' Adds a filter field (its editor is built at once). ListValues is "Text=Value|Text=Value";
        ''' a mandatory list starts on its first value (or DefaultValue); DateDefault presets a date
        ''' range.
        ''' </summary>
        Public Sub AddFilterField(ByVal Group As String, ByVal Key As String, ByVal Caption As String, ByVal FieldName As String, ByVal FieldType As DataType,
                                  Optional ByVal MaxLength As Integer = 0, Optional ByVal DefaultValue As String = "", Optional ByVal ListValues As String = "",
                                  Optional ByVal ListType As ListFieldType = ListFieldType.DropDown, Optional ByVal Mandatory As Boolean = False,
                                  Optional ByVal IsReadOnly As Boolean = False, Optional ByVal DateFormat As String = "",
                                  Optional ByVal DateDefault As DateFromTillType? = Nothing)
            Try
                ' Nothing for Group, FieldName or DefaultValue becomes "". This lets ParamName
                ' compare FieldName to "" and lets group and default matching work on Nothing
                ' input.
                Dim f As New FilterField With {.Group = If(Group, ""), .Key = Key, .Caption = Caption, .FieldName = If(FieldName, ""), .Type = FieldType,
                    .DefaultValue = If(DefaultValue, ""), .Mandatory = Mandatory, .DateDefault = DateDefault}
                If FieldType = DataType.ListOfValues Then
                    ' Each part is split at its first "=" only, so a value may itself contain "=".
                    ' For example "Open=O|Closed=C|Any" gives the items (Open, O), (Closed, C) and
                    ' (Any, Any). Blank parts such as a trailing "|" are skipped.
                    For Each vPart As String In If(ListValues, "").Split("|"c)
                        If vPart.Trim = "" Then Continue For
                        Dim vPos As Integer = vPart.IndexOf("="c)
                        f.Items.Add(If(vPos < 0, New ListItem(vPart, vPart), New ListItem(vPart.Substring(0, vPos), vPart.Substring(vPos + 1))))
                    Next
                End If
                ' The field joins pFields before its editor exists. pFields order is the order of
                ' controls, conditions and parameters.
                pFields.Add(f)
                ' A look-up reads its definition now, so HelpFields is known before the first
                ' GetFilters or SetFilters. OpenHelp reads it again on each open.
                If FieldType = DataType.HelpField Then ReadHelpDefinition(f)
                BuildEditor(f, MaxLength, IsReadOnly, DateFormat)
                ' ResetField sets the starting state (default list item, date preset, default
                ' text) after the editor controls exist, because it writes straight into them.
                ResetField(f)
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        Private Sub ReadHelpDefinition(ByVal f As FilterField)
            ' The shared properties object is replaced before each event. A handler that ignores
            ' this key leaves the defaults: the caption as title, a single value and no help
            ' fields.
            HelpValueProperties = New HelpProperties
            RaiseEvent HelpInitialize(Me, f.Key)
            f.HelpTitle = If(MyUtil.IsStringEmpty(HelpValueProperties.Title), f.Caption, HelpValueProperties.Title)
            f.HelpMultiple = HelpValueProperties.ReturnMultipleValue
            ' A handler may assign Nothing to DataField. It becomes an empty list so that
            ' FilterFieldName and OpenHelp can iterate it.
            f.HelpFields = If(HelpValueProperties.DataField, New List(Of SearchFilterHelpField))
        End Sub

        ''' <summary>
        ''' Each field is a cell (caption, editor, button); the cells wrap across the panel's width and
        ''' each group starts on a new line.
        ''' </summary>
        Private Sub BuildEditor(ByVal f As FilterField, ByVal MaxLength As Integer, ByVal IsReadOnly As Boolean, ByVal DateFormat As String)
            Dim pnlCell As New FlowLayoutPanel With {.Name = "pnl" & f.Key, .AutoSize = True, .WrapContents = False, .Margin = New Padding(0, 0, 4, 0)}
            ' The caption label is used by list and look-up cells only. A date cell shows its
            ' caption as the checkbox text instead.
            Dim lblCaption As New Label With {.Text = f.Caption, .AutoSize = False, .Width = 95, .Height = 21, .TextAlign = ContentAlignment.MiddleLeft}

            Select Case f.Type
                Case DataType.DateField
                    f.chkDate = New CheckBox With {.Name = "chk" & f.Key, .Text = f.Caption, .AutoSize = False, .Width = 95, .Enabled = Not IsReadOnly}
                    f.dtFrom = New DateTimePicker With {.Name = "dtFrom" & f.Key, .Width = 95, .Enabled = Not IsReadOnly}
                    f.dtTill = New DateTimePicker With {.Name = "dtTill" & f.Key, .Width = 95, .Enabled = Not IsReadOnly}
                    For Each dtp As DateTimePicker In New DateTimePicker() {f.dtFrom, f.dtTill}
                        If MyUtil.IsStringEmpty(DateFormat) Then
                            dtp.Format = DateTimePickerFormat.Short
                        Else
                            dtp.Format = DateTimePickerFormat.Custom
                            dtp.CustomFormat = DateFormat
                        End If
                        ' Changing either date ticks the checkbox, so picking a date switches the
                        ' range on without a separate click. ResetField depends on resetting the
                        ' checkbox after it sets the dates.
                        AddHandler dtp.ValueChanged, Sub() f.chkDate.Checked = True
                    Next
                    pnlCell.Controls.AddRange(New Control() {f.chkDate, f.dtFrom, f.dtTill})
                Case DataType.ListOfValues
                    f.cboList = New ComboBox With {.Name = "cbo" & f.Key, .DropDownStyle = ComboBoxStyle.DropDownList, .Width = 140, .Enabled = Not IsReadOnly}
                    ' An optional list gets a blank first item with value "". GetFilters,
                    ' GetFiltersSqlParams and ValidateMandatory treat that value as "not set". A
                    ' mandatory list has no blank item, so it always holds a value.
                    If Not f.Mandatory Then f.cboList.Items.Add(New ListItem("", ""))
                    For Each vItem As ListItem In f.Items
                        f.cboList.Items.Add(vItem)
                    Next
                    pnlCell.Controls.AddRange(New Control() {lblCaption, f.cboList})
                Case Else
                    f.txtHelp = New TextBox With {.Name = "txt" & f.Key, .Width = 140, .ReadOnly = IsReadOnly}
                    ' MaxLength 0, the default argument, leaves the TextBox's own limit in place.
                    If MaxLength > 0 Then f.txtHelp.MaxLength = MaxLength
                    f.btnHelp = New Button With {.Name = "btnHelp" & f.Key, .Text = "...", .Width = 28, .Enabled = Not IsReadOnly}
                    ' The lambdas capture f, so each button and box acts on its own field, not on
                    ' whichever field was added last.
                    AddHandler f.btnHelp.Click, Sub() OpenHelp(f)
                    AddHandler f.txtHelp.KeyDown, Sub(sender As Object, e As KeyEventArgs)
                                                      ' F2 opens the look-up and Enter applies all
                                                      ' filters. Marking the key handled keeps the TextBox
                                                      ' from processing it further.
                                                      If e.KeyCode = Keys.F2 Then
                                                          e.Handled = True
                                                          OpenHelp(f)
                                                      ElseIf e.KeyCode = Keys.Enter Then
                                                          e.Handled = True
                                                          ApplyFilterExplicit()
                                                      End If
                                                  End Sub
                    ' Typing over picked values turns the box into typed search text.
                    AddHandler f.txtHelp.TextChanged, Sub()
                                                          ' SetHelpText raises SettingText while it writes, so
                                                          ' text set by code keeps Picked. Only user typing
                                                          ' drops the picked values and makes the field a
                                                          ' "like" search.
                                                          If Not f.SettingText Then f.Picked = Nothing
                                                      End Sub
                    pnlCell.Controls.AddRange(New Control() {lblCaption, f.txtHelp, f.btnHelp})
            End Select

            ' Tight margins: three lines of fields fit a panel of the designer's height.
            For Each vCtrl As Control In pnlCell.Controls
                vCtrl.Margin = New Padding(2, 1, 2, 1)
            Next
            ' A break is placed after the last existing cell only when this field's group has not
            ' been seen yet. So only the first field of each group starts a new line. A later
            ' field of an earlier group simply continues the flow.
            If pnlFields.Controls.Count > 0 AndAlso Not pGroups.Contains(f.Group) Then
                pnlFields.SetFlowBreak(pnlFields.Controls(pnlFields.Controls.Count - 1), True)
            End If
            If Not pGroups.Contains(f.Group) Then pGroups.Add(f.Group)
            pnlFields.Controls.Add(pnlCell)
        End Sub

        ''' <summary>
        ''' Empties a field; a mandatory list keeps a value, a date range with DateDefault gets it.
        ''' </summary>
        Private Sub ResetField(ByVal f As FilterField)
            Select Case f.Type
                Case DataType.DateField
                    If f.DateDefault.HasValue Then
                        ' ThisMonth runs from the 1st of the current month to one day before the
                        ' 1st of the next month, which is the month's last day. Any other
                        ' DateDefault value sets both ends to today.
                        If f.DateDefault.Value = DateFromTillType.ThisMonth Then
                            f.dtFrom.Value = New Date(Today.Year, Today.Month, 1)
                            f.dtTill.Value = f.dtFrom.Value.AddMonths(1).AddDays(-1)
                        Else
                            f.dtFrom.Value = Today
                            f.dtTill.Value = Today
                        End If
                    End If
                    ' The checkbox is set last, because assigning the dates above fires
                    ' ValueChanged and ticks it. Without this line a range with no DateDefault
                    ' could start switched on.
                    f.chkDate.Checked = f.DateDefault.HasValue
                Case DataType.ListOfValues
                    ' Each item whose Value equals DefaultValue is selected in turn, so a
                    ' duplicate value ends on its last match. With no match, index 0 is used. That
                    ' is the blank item for an optional list and the first value for a mandatory
                    ' one.
                    f.cboList.SelectedIndex = -1
                    For Each vItem As ListItem In f.cboList.Items
                        If vItem.Value = f.DefaultValue Then f.cboList.SelectedItem = vItem
                    Next
                    If f.cboList.SelectedIndex < 0 AndAlso f.cboList.Items.Count > 0 Then f.cboList.SelectedIndex = 0
                Case Else
                    ' Picked is cleared before the text is set, so the default text acts as typed
                    ' search text, not as a pick.
                    f.Picked = Nothing
                    SetHelpText(f, f.DefaultValue)
            End Select
        End Sub

        Private Sub SetHelpText(ByVal f As FilterField, ByVal Text As String)
            ' SettingText is raised only around the assignment, so the TextChanged handler leaves
            ' Picked alone for text set by code.
            f.SettingText = True
            f.txtHelp.Text = Text
            f.SettingText = False
        End Sub

        ''' <summary>
        ''' Shows the field's look-up (data from HelpDataSource); the picked rows' help-field columns
        ''' become the field's values.
        ''' </summary>
        Private Sub OpenHelp(ByVal f As FilterField)
            Try
                ' The definition is read again on each open, so the HelpInitialize handler's
                ' current setup (title, multiple, help fields) applies.
                ReadHelpDefinition(f)
                Dim e As New SDHelpScreenParam
                e.Key = f.Key
                ' Typed text is passed on as a filter for the look-up's data. When values are
                ' picked, the box holds their joined display text, so "" is passed instead.
                e.DataSourceFilterValue = If(f.Picked Is Nothing, f.txtHelp.Text.Trim, "")
                e.Help = New SDHelpScreen
                RaiseEvent HelpDataSource(Me, e)
                ' A HelpDataSource handler that sets no DataSource cancels the look-up and keeps
                ' the field unchanged.
                If e.DataSource Is Nothing Then Return

                ' RestrictToOneCondition overrides a multi-value definition. When it applies, only
                ' the first selected row is kept below, even if the screen returned more.
                Dim vMultiple As Boolean = f.HelpMultiple AndAlso Not pRestrictToOneCondition
                If Not e.Help.IsInitialized Then e.Help.Initialize(e.DataSource, vMultiple)
                e.Help.SetHeaderValue(f.HelpTitle)
                e.Help.BlnFromF2 = True
                e.Help.CallerControl = Me
                If Not e.Help.Show() Then Return
                Dim vRows As List(Of DataRow) = e.Help.SelectedRows
                If vRows Is Nothing OrElse vRows.Count = 0 Then Return
                If Not vMultiple Then vRows = vRows.GetRange(0, 1)

                Dim vPicked As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
                If f.HelpFields.Count = 0 Then
                    ' With no help fields, the values come from ReturnResultCode's column or else
                    ' the data's first column. They are stored under ParamName, so the field
                    ' yields a single "ParamName in (...)" condition.
                    Dim vColumn As String = If(MyUtil.IsStringEmpty(e.ReturnResultCode), e.DataSource.Columns(0).ColumnName, e.ReturnResultCode)
                    vPicked(f.ParamName) = vRows.Select(Function(r) MyUtil.GetStringValue(r(vColumn))).ToList
                End If
                For Each hf As SearchFilterHelpField In f.HelpFields
                    ' A help field whose column is missing from this data source is skipped. The
                    ' picks then hold only the help fields that matched a column.
                    If Not e.DataSource.Columns.Contains(hf.Name) Then Continue For
                    ' The dictionary ignores case, so two help fields whose HelpFieldName differs
                    ' only in case share one entry, and the later one wins.
                    vPicked(hf.HelpFieldName) = vRows.Select(Function(r) MyUtil.GetStringValue(r(hf.Name))).ToList
                Next
                ShowPicked(f, vPicked)
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        Private Sub ShowPicked(ByVal f As FilterField, ByVal Picked As Dictionary(Of String, List(Of String)))
            Dim vShown As List(Of String) = Nothing
            ' The box shows the values of the FilterFieldName entry, or else the first entry's
            ' values. Two picked rows with codes A1 and B2 show "A1, B2".
            If Picked.ContainsKey(f.FilterFieldName) Then vShown = Picked(f.FilterFieldName) Else vShown = Picked.Values.FirstOrDefault
            SetHelpText(f, String.Join(", ", If(vShown, New List(Of String)).ToArray))
            ' Picked is assigned after the text is shown. SetHelpText's flag keeps the TextChanged
            ' handler from clearing it.
            f.Picked = Picked
        End Sub
#End Region

#Region "Filters"
        ''' <summary>
        ''' The parameter values of the active filters (see the class summary), by name.
        ''' </summary>
        Public Function GetFiltersSqlParams() As Dictionary(Of String, String)
            ' Initialization runs first, so a call made before the control loads still sees the
            ' fields that the InitializeControl handler adds.
            EnsureInitialized()
            ' Keys ignore case. When two fields share a parameter name, the later field in pFields
            ' overwrites the earlier.
            Dim vParams As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each f As FilterField In pFields
                Select Case f.Type
                    Case DataType.ListOfValues
                        Dim vItem As ListItem = TryCast(f.cboList.SelectedItem, ListItem)
                        If vItem IsNot Nothing AndAlso vItem.Value <> "" Then vParams(f.ParamName) = vItem.Value
                    Case DataType.DateField
                        If f.chkDate.Checked Then
                            ' Date parameters use the invariant yyyy-MM-dd form whatever the
                            ' picker's display format. Only the date part is written.
                            vParams(f.ParamName & "From") = f.dtFrom.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
                            vParams(f.ParamName & "Till") = f.dtTill.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
                        End If
                    Case Else
                        If f.Picked IsNot Nothing Then
                            For Each kv As KeyValuePair(Of String, List(Of String)) In f.Picked
                                ' Each picked list becomes a quoted, comma-joined value in
                                ' brackets. The values A1 and O'Neil give "('A1','O''Neil')".
                                vParams(kv.Key) = "(" & String.Join(",", kv.Value.Select(Function(v) Quote(v)).ToArray) & ")"
                            Next
                        ElseIf f.txtHelp.Text.Trim <> "" Then
                            ' Typed text goes out unquoted and without "%" wildcards. That differs
                            ' from the quoted "like" text that GetFilters builds.
                            vParams(f.FilterFieldName) = f.txtHelp.Text.Trim
                        End If
                End Select
            Next
            Return vParams
        End Function

        ''' <summary>
        ''' A parameter's value, "" when its filter is not set.
        ''' </summary>
        Public Function GetFilterParamValue(ByVal Name As String) As String
            Dim vValue As String = ""
            ' The whole parameter dictionary is rebuilt on each call, so the value reflects the
            ' editors at the moment of the call.
            If GetFiltersSqlParams().TryGetValue(Name, vValue) Then Return vValue
            Return ""
        End Function

        ''' <summary>
        ''' One condition per active filter.
        ''' </summary>
        Public Function GetFilters() As List(Of SearchFilterCondition)
            EnsureInitialized()
            Dim vConditions As New List(Of SearchFilterCondition)
            For Each f As FilterField In pFields
                Dim vSql As String = ""
                Dim vText As String = ""
                Select Case f.Type
                    Case DataType.ListOfValues
                        Dim vItem As ListItem = TryCast(f.cboList.SelectedItem, ListItem)
                        ' The blank item of an optional list, or no selection, adds no condition.
                        If vItem Is Nothing OrElse vItem.Value = "" Then Continue For
                        vSql = f.ParamName & " = " & Quote(vItem.Value)
                        vText = vItem.Text
                    Case DataType.DateField
                        If Not f.chkDate.Checked Then Continue For
                        ' The range includes both ends. ParamName DocDate gives "DocDate >= 'from'
                        ' and DocDate <= 'till'" with both dates as yyyy-MM-dd. ParseTerms reads
                        ' this back as two terms.
                        vSql = f.ParamName & " >= " & Quote(f.dtFrom.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)) & " and " & f.ParamName & " <= " & Quote(f.dtTill.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
                        ' The display text uses the pickers' own formatted text, so it follows
                        ' DateFormat, while the SQL uses the fixed format.
                        vText = f.dtFrom.Text & " - " & f.dtTill.Text
                    Case Else
                        If f.Picked IsNot Nothing Then
                            ' Picks on several help fields are joined with " and ". For Code [A1,
                            ' B2] and Site [S1] the condition is "Code in ('A1','B2') and Site in
                            ' ('S1')".
                            vSql = String.Join(" and ", f.Picked.Select(Function(kv) kv.Key & " in (" & String.Join(",", kv.Value.Select(Function(v) Quote(v)).ToArray) & ")").ToArray)
                        ElseIf f.txtHelp.Text.Trim <> "" Then
                            ' Typed text searches anywhere in the value. "abc" gives "Name like
                            ' '%abc%'" with any quote doubled by Quote.
                            vSql = f.FilterFieldName & " like " & Quote("%" & f.txtHelp.Text.Trim & "%")
                        Else
                            Continue For
                        End If
                        vText = f.txtHelp.Text
                End Select
                vConditions.Add(New SearchFilterCondition With {.SqlValue = vSql, .DisplayValue = f.Caption & ": " & vText})
            Next
            Return vConditions
        End Function

        ''' <summary>
        ''' The active filters as "Caption: value" lines.
        ''' </summary>
        Public Function GetFiltersDisplay() As List(Of String)
            Return GetFilters().Select(Function(c) c.DisplayValue).ToList()
        End Function

        ''' <summary>
        ''' Clears the filters, then restores the conditions given (keys as GetFilters' SqlValue).
        ''' </summary>
        Public Sub SetFilters(ByVal Filters As Dictionary(Of String, String))
            Try
                EnsureInitialized()
                For Each f As FilterField In pFields
                    ' Fields are cleared before restoring, so a field that has no term in Filters
                    ' ends up empty. That includes lists reset to index 0 and unchecked date
                    ' ranges.
                    ClearField(f)
                Next
                ' A Nothing argument therefore only clears the filters.
                If Filters Is Nothing Then Return
                ' Look-up terms are collected per field first. This lets several "in" terms for
                ' one field, even from different conditions, end up in one Picked dictionary
                ' before it is shown.
                Dim vPicked As New Dictionary(Of FilterField, Dictionary(Of String, List(Of String)))
                For Each vCondition As String In Filters.Keys
                    For Each vTerm As FilterTerm In ParseTerms(vCondition)
                        ApplyTerm(vTerm, vPicked)
                    Next
                Next
                For Each kv As KeyValuePair(Of FilterField, Dictionary(Of String, List(Of String))) In vPicked
                    ShowPicked(kv.Key, kv.Value)
                Next
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        Private Sub ClearField(ByVal f As FilterField)
            Select Case f.Type
                Case DataType.DateField
                    f.chkDate.Checked = False
                Case DataType.ListOfValues
                    ' Clear selects index 0, not DefaultValue. That is the blank item for an
                    ' optional list and the first value for a mandatory one, so a mandatory list's
                    ' default is not restored here.
                    f.cboList.SelectedIndex = If(f.cboList.Items.Count > 0, 0, -1)
                Case Else
                    f.Picked = Nothing
                    SetHelpText(f, "")
            End Select
        End Sub

        Private Sub ApplyTerm(ByVal Term As FilterTerm, ByVal Picked As Dictionary(Of FilterField, Dictionary(Of String, List(Of String))))
            If Term.Values.Count = 0 Then Return
            For Each f As FilterField In pFields
                Select Case f.Type
                    Case DataType.ListOfValues
                        ' The first list field with this parameter name takes the term, and the
                        ' search stops there. If no item has the value, the list keeps its cleared
                        ' selection.
                        If Not SameName(f.ParamName, Term.Name) Then Continue For
                        For Each vItem As ListItem In f.cboList.Items
                            If vItem.Value = Term.Values(0) Then f.cboList.SelectedItem = vItem
                        Next
                        Return
                    Case DataType.DateField
                        If Not SameName(f.ParamName, Term.Name) Then Continue For
                        Dim vDate As Date
                        ' A value that is not exactly yyyy-MM-dd leaves the range as it was and
                        ' ends the search.
                        If Not Date.TryParseExact(Term.Values(0), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, vDate) Then Return
                        ' Only ">=" sets the start. Any other operator, such as the "<="
                        ' GetFilters writes, sets the end. Setting either date also ticks the
                        ' checkbox through ValueChanged.
                        If Term.Op = ">=" Then f.dtFrom.Value = vDate Else f.dtTill.Value = vDate
                        f.chkDate.Checked = True
                        Return
                    Case Else
                        If Term.Op = "like" AndAlso SameName(f.FilterFieldName, Term.Name) Then
                            ' "%" signs are trimmed from both ends to undo the wrapping GetFilters
                            ' adds. "%abc%" becomes "abc" in the box, and Picked is cleared after
                            ' the text is set.
                            SetHelpText(f, Term.Values(0).Trim("%"c))
                            f.Picked = Nothing
                            Return
                        End If
                        ' An "in" term belongs to a look-up when it names one of its help fields
                        ' or, for a look-up without help fields, its ParamName. The first such
                        ' field in pFields takes it.
                        If Term.Op = "in" AndAlso (f.HelpFields.Any(Function(hf) SameName(hf.HelpFieldName, Term.Name)) OrElse SameName(f.ParamName, Term.Name)) Then
                            If Not Picked.ContainsKey(f) Then Picked.Add(f, New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase))
                            ' A later term with the same name replaces the earlier value list.
                            Picked(f)(Term.Name) = Term.Values
                            Return
                        End If
                End Select
            Next
        End Sub

        Private Function ValidateMandatory() As Boolean
            ' The parameters are built once and used only for mandatory lists.
            Dim vParams As Dictionary(Of String, String) = GetFiltersSqlParams()
            For Each f As FilterField In pFields
                If Not f.Mandatory Then Continue For
                Dim vSet As Boolean
                Select Case f.Type
                    Case DataType.DateField
                        vSet = f.chkDate.Checked
                    Case DataType.ListOfValues
                        ' A mandatory list counts as set when its selected item's value is not "".
                        ' It has no blank item, so an empty list or an item with an empty value is
                        ' the case that fails.
                        vSet = vParams.ContainsKey(f.ParamName)
                    Case Else
                        ' A look-up is set by either picked values or non-blank typed text.
                        vSet = f.Picked IsNot Nothing OrElse f.txtHelp.Text.Trim <> ""
                End Select
                If Not vSet Then
                    ' Only the first missing field in pFields order is reported before the check
                    ' fails.
                    MyUtil.ShowMessage(f.Caption & " is mandatory.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next
            Return True
        End Function

        ''' <summary>
        ''' Applies the filters as the Apply button does.
        ''' </summary>
        Public Sub ApplyFilterExplicit()
            Try
                EnsureInitialized()
                If Not ValidateMandatory() Then Return
                ' The WHERE list holds the SqlValue of each active condition, in pFields order.
                ' The caller joins or uses them.
                Dim vWhere As List(Of String) = GetFilters().Select(Function(c) c.SqlValue).ToList
                Me.Cursor = Cursors.WaitCursor
                RaiseEvent ApplyFilter(vWhere, GetFiltersSqlParams())
            Catch ex As Exception
                MyUtil.CatchException(ex)
            Finally
                ' The cursor is reset in Finally, so it returns to default even when validation
                ' returns early or the handler throws.
                Me.Cursor = Cursors.Default
            End Try
        End Sub
#End Region

#Region "Buttons"
        Private Sub btnApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApply.Click
            ApplyFilterExplicit()
        End Sub

        Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
            ' Clear uses ClearField, not ResetField, so date presets and default texts are not
            ' restored. It raises no event.
            For Each f As FilterField In pFields
                ClearField(f)
            Next
        End Sub

        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
            ' False asks the handler to save new filters. The Update button sends the same
            ' conditions with True.
            RaiseEvent SaveFilters(GetFilters(), False)
        End Sub

        Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdate.Click
            RaiseEvent SaveFilters(GetFilters(), True)
        End Sub

        Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoad.Click
            RaiseEvent LoadFilters()
        End Sub
#End Region

#Region "Helpers"
        Private Shared Function Quote(ByVal Value As String) As String
            ' Quotes are doubled so the value stays one SQL string. O'Neil becomes 'O''Neil', and
            ' Nothing becomes ''.
            Return "'" & If(Value, "").Replace("'", "''") & "'"
        End Function

        Private Shared Function SameName(ByVal A As String, ByVal B As String) As Boolean
            Return String.Equals(A, B, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' Reads back the conditions GetFilters writes: name op 'value' | name in ('v1','v2'),
        ''' joined by " and ".
        ''' </summary>
        Private Shared Function ParseTerms(ByVal Sql As String) As List(Of FilterTerm)
            ' A malformed or unterminated condition ends the parse through
            ' IndexOutOfRangeException, caught below. Terms finished before it are returned, and
            ' the term being read is dropped.
            Dim vTerms As New List(Of FilterTerm)
            Dim i As Integer = 0
            Try
                Do
                    SkipSpaces(Sql, i)
                    If i >= Sql.Length Then Exit Do
                    ' The name is read up to the next space, so a column name containing a space
                    ' would not be read whole.
                    Dim vTerm As New FilterTerm With {.Name = ReadWord(Sql, i)}
                    SkipSpaces(Sql, i)
                    ' The operator is lowercased, so "IN" and "Like" match the "in" and "like"
                    ' checks in ApplyTerm.
                    vTerm.Op = ReadWord(Sql, i).ToLowerInvariant
                    SkipSpaces(Sql, i)
                    If vTerm.Op = "in" Then
                        ' This skips the "(" after "in". Each pass then reads one quoted value and
                        ' steps over the character after it.
                        i += 1
                        Do
                            SkipSpaces(Sql, i)
                            vTerm.Values.Add(ReadQuoted(Sql, i))
                            SkipSpaces(Sql, i)
                            ' The loop continues while the character just stepped over was ",".
                            ' For "('a', 'b')" it reads a, steps over ",", reads b, steps over ")"
                            ' and stops.
                            i += 1
                        Loop While Sql(i - 1) = ","c
                    Else
                        vTerm.Values.Add(ReadQuoted(Sql, i))
                    End If
                    vTerms.Add(vTerm)
                    SkipSpaces(Sql, i)
                    ' Parsing continues only on a following "and " in any case. Anything else
                    ' after a term ends the list, so text after the last term is ignored.
                    If i + 4 <= Sql.Length AndAlso String.Compare(Sql, i, "and ", 0, 4, StringComparison.OrdinalIgnoreCase) = 0 Then i += 4 Else Exit Do
                Loop
            Catch ex As IndexOutOfRangeException
            End Try
            Return vTerms
        End Function

        Private Shared Sub SkipSpaces(ByVal Sql As String, ByRef i As Integer)
            ' Only the space character is skipped. Tabs or line breaks would be read as part of a
            ' word.
            While i < Sql.Length AndAlso Sql(i) = " "c
                i += 1
            End While
        End Sub

        Private Shared Function ReadWord(ByVal Sql As String, ByRef i As Integer) As String
            Dim vStart As Integer = i
            While i < Sql.Length AndAlso Sql(i) <> " "c
                i += 1
            End While
            Return Sql.Substring(vStart, i - vStart)
        End Function

        Private Shared Function ReadQuoted(ByVal Sql As String, ByRef i As Integer) As String
            Dim sb As New System.Text.StringBuilder
            ' A value that does not start with a quote raises the same exception that ParseTerms
            ' catches, which stops parsing.
            If Sql(i) <> "'"c Then Throw New IndexOutOfRangeException
            i += 1
            Do
                If Sql(i) = "'"c Then
                    ' Two quotes in a row stand for one literal quote. 'O''Neil' reads as O'Neil,
                    ' and a single quote ends the value.
                    If i + 1 < Sql.Length AndAlso Sql(i + 1) = "'"c Then
                        sb.Append("'"c)
                        i += 2
                        Continue Do
                    End If
                    i += 1
                    Exit Do
                End If
                ' A missing closing quote makes the index run past the end, which throws and ends
                ' the parse.
                sb.Append(Sql(i))
                i += 1
            Loop
            Return sb.ToString
        End Function
#End Region

#Region "Field state"
        ''' <summary>
        ''' The state of one filter: its definition, its editor controls and, for a look-up, its
        ''' picked values.
        ''' </summary>
        Private Class FilterField
            Public Group As String
            Public Key As String
            Public Caption As String
            Public FieldName As String
            Public Type As DataType
            Public DefaultValue As String
            Public Mandatory As Boolean
            Public DateDefault As DateFromTillType?
            ''' <summary>
            ''' Items hold the parsed ListValues. BuildEditor copies them into the combo box after
            ''' any blank item.
            ''' </summary>
            Public Items As New List(Of ListItem)
            Public HelpTitle As String = ""
            Public HelpMultiple As Boolean
            Public HelpFields As New List(Of SearchFilterHelpField)
            ''' <summary>
            ''' Nothing means no look-up pick. Otherwise the keys are help-field names, or ParamName
            ''' when there are no help fields, and each maps to the picked strings that become an
            ''' "in" condition.
            ''' </summary>
            Public Picked As Dictionary(Of String, List(Of String))
            ''' <summary>
            ''' This is true only while SetHelpText writes, so the TextChanged handler can tell code
            ''' changes from typing.
            ''' </summary>
            Public SettingText As Boolean
            Public chkDate As CheckBox
            Public dtFrom As DateTimePicker
            Public dtTill As DateTimePicker
            Public cboList As ComboBox
            Public txtHelp As TextBox
            Public btnHelp As Button

            ''' <summary>
            ''' The parameter of a list or date field: its field name, else its key.
            ''' </summary>
            Public ReadOnly Property ParamName() As String
                Get
                    ' FieldName is never Nothing here because AddFilterField replaces Nothing with
                    ' "". Key is the fallback only for an empty FieldName.
                    Return If(FieldName <> "", FieldName, Key)
                End Get
            End Property

            ''' <summary>
            ''' The parameter typed text goes to: the IsFilterField help field's, else the first's.
            ''' </summary>
            Public ReadOnly Property FilterFieldName() As String
                Get
                    ' With help fields Code and Name where only Name is marked IsFilterField,
                    ' Name's HelpFieldName is returned. With none marked, Code's is returned. With
                    ' no help fields, ParamName is returned.
                    Dim hf As SearchFilterHelpField = HelpFields.FirstOrDefault(Function(h) h.IsFilterField)
                    If hf Is Nothing Then hf = HelpFields.FirstOrDefault
                    Return If(hf IsNot Nothing, hf.HelpFieldName, ParamName)
                End Get
            End Property
        End Class

        Private Class ListItem
            Public Text As String
            Public Value As String

            Public Sub New(ByVal ItemText As String, ByVal ItemValue As String)
                Text = ItemText
                Value = ItemValue
            End Sub

            Public Overrides Function ToString() As String
                ' The combo box shows Text, while filters use Value.
                Return Text
            End Function
        End Class

        Private Class FilterTerm
            ''' <summary>
            ''' Name and Op come from the words before the value, and Values holds the one or more
            ''' quoted values read after them.
            ''' </summary>
            Public Name As String = ""
            Public Op As String = ""
            Public Values As New List(Of String)
        End Class

#End Region

    End Class

End Namespace
