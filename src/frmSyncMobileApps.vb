' Loads mobile menu and report definitions from XML into one in-memory DataSet, shows them in two
' grids filtered by submodule, and saves them to the database. On load, the XML that
' UpgradeFromXML reads through OpenFromAssembly is merged into pDS. Report rows are retyped
' through ReportXML into RptDt, and a module lookup with an added ALL entry drives FillGrids.
' BtnRun_Click opens one connection, then RunMenu and RunReport each send the grid's current
' DataTable as a structured parameter to a save procedure, gated by the adjMenus and adjReport
' toggles. When SubmoduleFilter is set before the form is shown, the Shown handler runs this save
' unattended for that filter and then clears it.
Imports System.IO
Imports SD.ClassManip
Imports SD.Util.MyUtil
Imports SD.Util
Imports SD.Util.FileManager
Imports SD.Util.MyString
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports System.Linq
Imports DevExpress.Utils.Drawing
Imports SD
Imports System.Reflection
Imports DevExpress.Utils.ToolTipController
Imports System.Windows.Forms
Imports SD.Util.MyAppearance
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Text.RegularExpressions
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports SD.LanguageHelper

Public Class frmSyncMobileApps
    Implements SD.IFormManagement
    ''' <summary>
    ''' Selects which XML source UpgradeFromXML reads. Tabs and Reports are aliases that share the
    ''' values of menu and Report, so they compare equal to them.
    ''' </summary>
    Public Enum UpgradeType
        None
        menu
        Report
        Tabs = menu
        Reports = Report
    End Enum

    ''' <summary>
    ''' Form helper built for this form; it supplies the grid setup and locking used by
    ''' InitGridProperties and is what FormManagement returns.
    ''' </summary>
    Private MyUtil As New SD.FormManagement(Me)
    Private pAskForSync As Boolean
    Private pDtStructure As DataTable
    ''' <summary>
    ''' Holds the SDMenu and SDReport tables for the form's lifetime. FillGrids, GetTableXml and the
    ''' grids all read from it, and InitalizeScreen creates it, so nothing may touch it before the
    ''' form loads.
    ''' </summary>
    Private pDS As DataSet
    ''' <summary>
    ''' Module list; Fill runs on load, and rows with a negative menu_id supply both the lookup
    ''' entries and the default SubModule filter in FillGrids.
    ''' </summary>
    Private pBLModules As New BLModules
    Private _MainSettings As MainSettings
    ''' <summary>
    ''' Built from the MainSettings property when the form is constructed; the property setter
    ''' replaces it, so assign MainSettings before any database call.
    ''' </summary>
    Private pSDDataManip As New SD.DataManip(MainSettings)
    Private pOpenFromAssembly As Assembly
    Private pCreateDefaultStructure As Boolean
    Private _ModuleName As String
    Private _SubmoduleFilter As String

    Public Property MainSettings() As SD.MainSettings
        Get
            ' Falls back to the shared MySettings on first read when no settings were assigned.
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
            ' A fresh DataManip is built so later database calls use the newly assigned settings.
            pSDDataManip = Nothing
            pSDDataManip = New DataManip(value)
        End Set
    End Property

    ''' <summary>
    ''' Assembly handed to UpgradeFromXML when the menu and report XML are read.
    ''' </summary>
    Public Property OpenFromAssembly() As Assembly
        Get
            Return pOpenFromAssembly
        End Get
        Set(ByVal value As Assembly)
            pOpenFromAssembly = value
        End Set
    End Property

    ''' <summary>
    ''' When true, the Load handler checks every adjust toggle and adjAll after the grids are
    ''' filled, then calls CreateStructure.
    ''' </summary>
    Public Property CreateDefaultStructure() As Boolean
        Get
            Return pCreateDefaultStructure
        End Get
        Set(ByVal value As Boolean)
            pCreateDefaultStructure = value
        End Set
    End Property

    Public Property ModuleName As String
        Get
            Return _ModuleName
        End Get
        Set(ByVal value As String)
            _ModuleName = value
        End Set
    End Property

    ''' <summary>
    ''' Must already be in IN-list form, such as 'Sales','Stock', because FillGrids pastes it
    ''' verbatim inside SubModule in (...). A non-empty value triggers the automatic run in the
    ''' Shown handler.
    ''' </summary>
    Public Property SubmoduleFilter As String
        Get
            Return _SubmoduleFilter
        End Get
        Set(ByVal value As String)
            _SubmoduleFilter = value
        End Set
    End Property



    ''' <summary>
    ''' Configures a bouncing marquee that starts stopped; runProgress and StopProgress only toggle
    ''' Stopped around the save calls.
    ''' </summary>
    Private Sub InitalizeProgress(ByVal ctrl As DevExpress.XtraEditors.MarqueeProgressBarControl)
        ctrl.Properties.ProgressAnimationMode = ProgressAnimationMode.PingPong
        ctrl.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        ctrl.Properties.Stopped = True
        ctrl.Properties.NullText = "-"
        ctrl.Properties.DisplayFormat.FormatType = FormatType.None
    End Sub
    ''' <summary>
    ''' DoEvents lets the bar repaint before the blocking database call that follows on the UI
    ''' thread.
    ''' </summary>
    Private Sub runProgress(ByVal ctrl As DevExpress.XtraEditors.MarqueeProgressBarControl)
        ctrl.Properties.Stopped = False
        Application.DoEvents()
    End Sub
    Private Sub StopProgress(ByVal ctrl As DevExpress.XtraEditors.MarqueeProgressBarControl)
        ctrl.Properties.Stopped = True
        Application.DoEvents()
    End Sub


    Public Sub FixDataSet(ByVal TableName As String)
        ' Guarantees the named table exists so later Select calls on "SDMenu" and "SDReport" never
        ' hit a missing table. A table added here has only the SubModule column.
        If Not pDS.Tables.Contains(TableName) Then
            pDS.Tables.Add(New DataTable(TableName))
            pDS.Tables(TableName).Columns.Add("SubModule", GetType(String))
        End If
    End Sub

    ''' <summary>
    ''' Moves each table instead of copying it. A DataTable can belong to only one DataSet, so it is
    ''' removed from FromDs first, and walking from the last index keeps the indexes valid as the
    ''' collection shrinks. FromDs ends up empty.
    ''' </summary>
    Public Sub MergeDS(ByVal FromDs As DataSet, ByVal ToDs As DataSet)
        For i As Integer = FromDs.Tables.Count - 1 To 0 Step -1
            Dim tbl As DataTable = FromDs.Tables(i)
            FromDs.Tables.Remove(tbl)
            ToDs.Tables.Add(tbl)
        Next
    End Sub

    Private Sub InitalizeScreen()
        InitalizeProgress(progMenu)
        InitalizeProgress(progReport)
        ' Recreated on every call, so any earlier grid data is discarded.
        pDS = New DataSet("SDUpgrade")
        Dim DSMenu As New DataSet
        ' ReadXml infers tables from the menu XML; if it yields no SDMenu table, FixDataSet adds
        ' an empty one so FillGrids can still filter it.
        DSMenu.ReadXml(New UpgradeFromXML(UpgradeType.menu, OpenFromAssembly).ReadFile)
        MergeDS(DSMenu, pDS)
        'fix dataset 
        FixDataSet("SDMenu")
        Dim DSReport As New DataSet
        DSReport.ReadXml(New UpgradeFromXML(UpgradeType.Report, OpenFromAssembly).ReadFile)
        ' When the report XML has no SDReport table, only the placeholder from FixDataSet is
        ' added, and the report grid shows no rows.
        If Not DSReport.Tables("SDReport") Is Nothing Then
            Dim rptArr() As DataRow
            Dim IEReportList As IEnumerable(Of ReportXML)

            If Not DSReport.Tables("SDSubReport") Is Nothing Then
                ' Group Join with DefaultIfEmpty is a left outer join. A report with no
                ' sub-reports still yields one row, and Take(1) keeps a report matching several
                ' sub-reports to one row. SDReport_Id is the key column ReadXml generates for
                ' nested elements.
                IEReportList = From t1 In DSReport.Tables("SDReport")
                               Group Join t2 In DSReport.Tables("SDSubReport")
                               On t1("SDReport_Id") Equals t2("SDReport_Id") Into RightTableResults = Group
                               From subRpt In RightTableResults.DefaultIfEmpty().Take(1)
                               Select New ReportXML With {.RptType = DirectCast(t1("RptType"), String),
                                                          .DBTable = DirectCast(t1("RptMenu"), String),
                                                          .RptTag = Long.Parse(CStr(t1("RptTag"))),
                                                          .DBName = DirectCast(t1("RptTitle"), String),
                                                          .RptPath = DirectCast(t1("RptPath"), String),
                                                          .RptDatasource = DirectCast(t1("RptDatasource"), String),
                                                          .RptOrder = DirectCast(t1("RptOrder"), String),
                                                          .Bluetooth = DirectCast(t1("Bluetooth"), String),
                                                          .IsDeleted = t1("IsDeleted") IsNot DBNull.Value AndAlso Not (t1("IsDeleted") = 0),
                                                          .RptOfflineLayout = DirectCast(t1("RptOfflineLayout"), String),
                                                          .DBVersionMajor = Long.Parse(CStr(t1("DBVersionMajor"))),
                                                          .DBVersionMinor = Long.Parse(CStr(t1("DBVersionMinor"))),
                                                          .DBRevision = Long.Parse(CStr(t1("DBRevision"))),
                                                          .SubModule = CStr(t1("SubModule"))}
            Else
                ' The same projection as the join above, used when the XML has no sub-report
                ' elements to join against.
                IEReportList = From t1 In DSReport.Tables("SDReport")
                               Select New ReportXML With {.RptType = DirectCast(t1("RptType"), String),
                                                          .DBTable = DirectCast(t1("RptMenu"), String),
                                                          .RptTag = Long.Parse(CStr(t1("RptTag"))),
                                                          .DBName = DirectCast(t1("RptTitle"), String),
                                                          .RptPath = DirectCast(t1("RptPath"), String),
                                                          .RptDatasource = DirectCast(t1("RptDatasource"), String),
                                                          .RptOrder = DirectCast(t1("RptOrder"), String),
                                                          .Bluetooth = DirectCast(t1("Bluetooth"), String),
                                                          .IsDeleted = t1("IsDeleted") IsNot DBNull.Value AndAlso Not (t1("IsDeleted") = 0),
                                                          .RptOfflineLayout = DirectCast(t1("RptOfflineLayout"), String),
                                                          .DBVersionMajor = Long.Parse(CStr(t1("DBVersionMajor"))),
                                                          .DBVersionMinor = Long.Parse(CStr(t1("DBVersionMinor"))),
                                                          .DBRevision = Long.Parse(CStr(t1("DBRevision"))),
                                                          .SubModule = CStr(t1("SubModule"))}
            End If
            ' Column order here must match the value order in convertValue, because LoadDataRow
            ' assigns the values by position.
            RptDt = New DataTable("SDReport")

            RptDt.Columns.Add("RptType", GetType(String))
            RptDt.Columns.Add("DBTable", GetType(String))
            RptDt.Columns.Add("RptTag", GetType(Long))
            RptDt.Columns.Add("SubModule", GetType(String))
            RptDt.Columns.Add("DBName", GetType(String))
            RptDt.Columns.Add("RptPath", GetType(String))
            RptDt.Columns.Add("RptDatasource", GetType(String))
            RptDt.Columns.Add("RptOrder", GetType(String))
            RptDt.Columns.Add("Bluetooth", GetType(String))
            RptDt.Columns.Add("IsDeleted", GetType(Boolean))
            RptDt.Columns.Add("RptOfflineLayout", GetType(String))
            RptDt.Columns.Add("DBVersionMajor", GetType(Long))
            RptDt.Columns.Add("DBVersionMinor", GetType(Long))
            RptDt.Columns.Add("DBRevision", GetType(Long))

            ' Each ConvertAll step calls convertValue, which appends a row to RptDt through
            ' LoadDataRow. With no primary key on RptDt, every ReportXML becomes a new row.
            rptArr = Array.ConvertAll(IEReportList.ToArray, New Converter(Of ReportXML, DataRow)(AddressOf convertValue))

            ' RptDt already holds the report rows, so the FixDataSet call below finds the table
            ' and changes nothing.
            pDS.Tables.Add(RptDt)
            FixDataSet("SDReport")
        Else
            FixDataSet("SDReport")
        End If

    End Sub

    ''' <summary>
    ''' Passing True to LoadDataRow accepts changes, so each loaded row starts in the Unchanged
    ''' state.
    ''' </summary>
    Private Function convertValue(ByVal rptValues As ReportXML) As DataRow
        Return RptDt.LoadDataRow(New Object() {rptValues.RptType, rptValues.DBTable, rptValues.RptTag,
                                               rptValues.SubModule, rptValues.DBName, rptValues.RptPath,
                                               rptValues.RptDatasource, rptValues.RptOrder, rptValues.Bluetooth,
                                               rptValues.IsDeleted, rptValues.RptOfflineLayout,
                                               rptValues.DBVersionMajor, rptValues.DBVersionMinor,
                                               rptValues.DBRevision}, True)

    End Function
    ''' <summary>
    ''' On failure the shared connection is closed before the exception is rethrown to the Load
    ''' handler.
    ''' </summary>
    Private Sub CreateStructure()
        Try


        Catch ex As Exception
            pSDDataManip.CloseConnection()
            Throw ex
        End Try


    End Sub

   
    Private Sub InitGridProperties(ByVal grd As DevExpress.XtraGrid.GridControl)
        InitGridProperties(grd, False)
    End Sub

    ''' <summary>
    ''' Best fit measures at most 20 rows, and ColumnAutoWidth is off so columns keep their fitted
    ''' widths instead of being stretched to the grid width.
    ''' </summary>
    Private Sub InitGridProperties(ByVal grd As DevExpress.XtraGrid.GridControl, ByVal LockAllGrid As Boolean)
        Dim dgv As DevExpress.XtraGrid.Views.Grid.GridView = grd.DefaultView
        MyUtil.SDGrid.SetProperties(dgv, False, False, False)
        dgv.OptionsView.ColumnAutoWidth = False
        dgv.BestFitMaxRowCount = 20
        If LockAllGrid Then
            MyUtil.LockUnlockGrid(grd, True, True, New String() {})
        Else
            MyUtil.LockUnlockGrid(grd, True, True, New String() {})
        End If
    End Sub

    ''' <summary>
    ''' Order matters: InitalizeScreen must build pDS before FillGrids runs, and CheckAllLayout must
    ''' build padjs before the CreateDefaultStructure loop iterates it.
    ''' </summary>
    Private Sub frmSyncMobileApps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MyUtil.InitializeForm(Nothing, Nothing, Nothing, Nothing, Nothing)
            InitGridProperties(SDMenuGridControl)
            InitGridProperties(SDReportGridControl)
            InitalizeScreen()

            pBLModules.Fill(False)
            ' Only modules with a negative menu_id are offered; the same condition builds the
            ' default filter in FillGrids.
            Dim rows() As DataRow = pBLModules.Select("menu_id < 0")
            Dim tb As DataTable
            If rows.Length > 0 Then
                tb = rows.CopyToDataTable
            Else
                ' Clone copies only the schema, so the ALL row can still be added when no module
                ' matches.
                tb = pBLModules.Clone
            End If
            ' Appends the ALL entry with smod_id -1, which LookUpEditModule_EditValueChanged
            ' treats as no explicit filter.
            tb.Rows.Add()
            tb.Rows(tb.Rows.Count - 1).Item("smod_id") = -1
            tb.Rows(tb.Rows.Count - 1).Item("smod_name") = "ALL"

            ' Sorting by smod_id ascending puts ALL at -1 ahead of any module with a higher id;
            ' ToTable turns the sorted view back into a table.
            Dim v As New DataView(tb)
            v.Sort = " smod_id ASC"
            tb = v.ToTable

            LookUpEditModule.Properties.DataSource = tb
            LookUpEditModule.Properties.DisplayMember = "smod_name"
            LookUpEditModule.Properties.ValueMember = "smod_id"

            LookUpEditModule.EditValue = -1
            FillGrids()
            CheckAllLayout()

            If CreateDefaultStructure Then
                For Each chk As DevExpress.XtraEditors.CheckButton In padjs
                    chk.Checked = True
                Next

                adjAll.Checked = True

                CreateStructure()
            End If

        Catch ex As Exception
            CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a DataTable Select filter of the form SubModule in ('Sales','Stock'). With an empty
    ''' strFilter, the list is every module name whose menu_id is negative; otherwise strFilter is
    ''' used as given.
    ''' </summary>
    Private Sub FillGrids(Optional ByVal strFilter As String = "")
        Dim Allwhere As String
        If strFilter = "" Then
            Dim arrF() As String = (From s As DSInitialization.spwm_getModulesRow In pBLModules
                                    Where s.menu_id < 0 Select s.Field(Of String)("smod_name")).ToArray
            ' Example: module names Sales and Stock join to 'Sales','Stock'.
            Dim ArrayFilter As String = "'" & String.Join("','", arrF) & "'"
            Allwhere = "SubModule in (" & ArrayFilter & ")"
        Else
            Allwhere = "SubModule in (" & strFilter & ")"

        End If
        Dim menuRows() As DataRow = pDS.Tables("SDMenu").Select(Allwhere)
        ' When nothing matches, an empty table with no columns is bound, because CopyToDataTable
        ' throws on an empty sequence.
        Dim tbMenu As New DataTable
        If menuRows.Length > 0 Then
            tbMenu = menuRows.CopyToDataTable
        End If
        ' The grid gets a copy of the matching rows, so grid edits change this copy rather than
        ' pDS; RunMenu sends this copy.
        SDMenuGridControl.DataSource = tbMenu

        Dim ReportRows() As DataRow = pDS.Tables("SDReport").Select(Allwhere)
        Dim tbReport As New DataTable
        If ReportRows.Length > 0 Then
            tbReport = ReportRows.CopyToDataTable
        End If
        SDReportGridControl.DataSource = tbReport


    End Sub

    Private Function GetTableXml(ByVal DTName As String) As String
        Try
            Dim sWriter As TextWriter = New StringWriter
            pDS.Tables(DTName).WriteXml(sWriter)
            Return sWriter.ToString
        Catch ex As Exception
            CatchException(ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Same as GetTableXml but for a whole DataSet.
    ''' </summary>
    Private Function GetDSXml(ByVal DS As DataSet) As String
        Try
            Dim sWriter As TextWriter = New StringWriter
            DS.WriteXml(sWriter)
            Return sWriter.ToString
        Catch ex As Exception
            CatchException(ex)
            Return ""
        End Try
    End Function

    Private Sub AfterExecute(ByVal upg As SD.SDUpgrade, ByVal dr As DataRow)
        Application.DoEvents()
    End Sub

    Private Function RunMenu(ByVal WithAdjust As Boolean, ByVal WithClearOld As Boolean) As Boolean
        Try
            runProgress(progMenu)
            If WithAdjust Then
                ' An empty grid skips the save; FillGrids binds an empty table whenever no rows
                ' match the filter.
                If Not TryCast(SDMenuGridControl.DataSource, DataTable).Rows.Count > 0 Then
                    Return False
                End If
                Dim upg As New SDUpgrade(MainSettings, pSDDataManip, True)
                Dim tb As DataTable = SDMenuGridControl.DataSource
                Dim DMN As DataParam = pSDDataManip.CreateParameterManip
                DMN.AddDataParameter("@dtMobileMenus", SqlDbType.Structured, SDMenuGridControl.DataSource)

                pSDDataManip.ExecuteSPCommandNonQuery(pSDDataManip.OwnerSP & "spwm_SaveMobileMenus", DMN.GetParameterColection)
                DMN.Dispose()
            End If
            Return False
        Catch ex As Exception
            CatchException(ex)
        Finally
            StopProgress(progMenu)
        End Try
    End Function


    Private Function RunReport(ByVal WithAdjust As Boolean, ByVal WithClearOld As Boolean) As Boolean
        Try
            runProgress(progReport)
            If WithAdjust Then
                If Not TryCast(SDReportGridControl.DataSource, DataTable).Rows.Count > 0 Then
                    Return False
                End If
                Dim upg As New SDUpgrade(MainSettings, pSDDataManip, True)
                Dim tb As DataTable = SDReportGridControl.DataSource
                Dim DMN As DataParam = pSDDataManip.CreateParameterManip
                DMN.AddDataParameter("@dtMobileReports", SqlDbType.Structured, SDReportGridControl.DataSource)

                pSDDataManip.ExecuteSPCommandNonQuery(pSDDataManip.OwnerSP & "spwm_SaveMobileReports", DMN.GetParameterColection)
                DMN.Dispose()
            End If
            Return False
        Catch ex As Exception
            CatchException(ex)
        Finally
            StopProgress(progReport)
        End Try
    End Function


    ''' <summary>
    ''' Switches TabMain to the given page.
    ''' </summary>
    Private Sub ShowDetail(ByVal UpgType As UpgradeType, ByVal DefaultAdjust As Boolean, ByVal tb As DevExpress.XtraTab.XtraTabPage)
        TabMain.SelectedTabPage = tb
    End Sub


    Private Sub detailMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles detailMenus.Click
        ShowDetail(UpgradeType.menu, adjMenus.Checked, TabMenus)
    End Sub

    Private Sub detailReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles detailReport.Click
        ShowDetail(UpgradeType.Report, adjReport.Checked, TabReports)
    End Sub
#Region "Implemented"

    ''' <summary>
    ''' Form-management contract members. Apart from FormManagement, which returns MyUtil, each
    ''' returns False, ScreenType.None or nothing.
    ''' </summary>
    Public Function Browse() As Boolean Implements IFormManagement.Browse
        Return False
    End Function

    Public Function Delete() As Boolean Implements IFormManagement.Delete
        Return False
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements IFormManagement.EditForm
        Return False
    End Function

    Public Function FillBlankInForm() As Boolean Implements IFormManagement.FillBlankInForm
        Return False
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SDScreenMap) Implements IFormManagement.FillCustomScreenMap

    End Sub

    Public Function FormManagement() As FormManagement Implements IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements IFormManagement.FormStatusChanged

    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements IFormManagement.LockUnlock

    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements IFormManagement.MoveCursor

    End Function

    Public Function PrintReport(ByVal PreMenuReport As Boolean) As Boolean Implements IFormManagement.PrintReport
        Return False
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements IFormManagement.RefreshForm
        Return False
    End Function

    Public Function Save() As Boolean Implements IFormManagement.Save
        Return False

    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements IFormManagement.ScreenType
        Return SDScreenMap.ScreenType.None
    End Function

    Public Function Search() As Boolean Implements IFormManagement.Search
        Return False

    End Function

    Public Sub SetupFormLink() Implements IFormManagement.SetupFormLink

    End Sub

    Public Function ValidateForm() As Boolean Implements IFormManagement.ValidateForm

    End Function

#End Region

    ''' <summary>
    ''' Sends one pDS table as XML, along with the module name and the table name, to
    ''' spSD_DBSyncObjects. ObjType is also the pDS table name, so it must name an existing table
    ''' such as SDMenu or SDReport.
    ''' </summary>
    Private Sub ExecuteSyncro(ByVal DMN As DataManip, ByVal ModuleName As String, ByVal ObjType As String)
        Dim DMNP As DataParam = DMN.CreateParameterManip
        DMNP.AddDataParameter("@XmlFile", SqlDbType.Xml, GetTableXml(ObjType))
        DMNP.AddDataParameter("@ModuleName", SqlDbType.NVarChar, ModuleName)
        DMNP.AddDataParameter("@ObjType", SqlDbType.NVarChar, ObjType)
        DMN.ExecuteSPCommandNonQuery(DMN.OwnerSP & "spSD_DBSyncObjects", DMNP.GetParameterColection)
        DMNP.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the connection itself and closes it in Finally whether or not a call failed.
    ''' ARITHABORT is set once on that connection first, so it holds for both sync calls.
    ''' </summary>
    Private Sub RunSynchro()
        Try
            pSDDataManip.OpenConnection()
            pSDDataManip.ExecuteCommandNonQuery("set arithabort on")

            ' SDMenu goes first; an exception there skips the SDReport call and is reported by the
            ' Catch below.
            ExecuteSyncro(pSDDataManip, ModuleName, "SDMenu")
            ExecuteSyncro(pSDDataManip, ModuleName, "SDReport")
        Catch ex As Exception
            CatchException(ex)
        Finally
            pSDDataManip.CloseConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation first, and No leaves the status label unchanged. RunSynchro handles
    ''' its own exceptions, so the label is set to Synchronized once the call returns.
    ''' </summary>
    Private Sub Synchronize()
        Try
            If ShowMessage("Are you sure you want to synchronize project scripts with database script?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            lblStatus.Text = "Synchronizing"
            RunSynchro()
            lblStatus.Text = "Synchronized"

        Catch ex As Exception
            CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches a details button between its normal caption and a red error caption.
    ''' </summary>
    Private Sub setLabelStatus(ctrl As DevExpress.XtraEditors.SimpleButton, ByVal IsError As Boolean)
        If Not IsError Then
            ctrl.Text = "Details ..."
            ctrl.ForeColor = System.Drawing.Color.Black
        Else
            ctrl.Text = "Errors ..."
            ctrl.ForeColor = System.Drawing.Color.Red
        End If
    End Sub
    ''' <summary>
    ''' One open connection is shared by both saves. RunMenu and RunReport each catch their own
    ''' errors, so a failed menu save does not stop the report save. The status is set to Done after
    ''' the Try block, so it appears even when an error was reported.
    ''' </summary>
    Private Sub BtnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRun.Click
        Try
            lblStatus.Text = "Running...."
            TabMain.SelectedTabPage = TabAll
            Application.DoEvents()
            pSDDataManip.OpenConnection()
            ' ARITHABORT is set on the shared connection before either save runs.
            pSDDataManip.ExecuteCommandNonQuery("set arithabort on")
            RunMenu(adjMenus.Checked, False)
            RunReport(adjReport.Checked, False)


        Catch ex As Exception
            CatchException(ex)
        Finally
            pSDDataManip.CloseConnection()

        End Try
        lblStatus.Text = "Done"
    End Sub

    Private pchks As List(Of DevExpress.XtraEditors.CheckButton)
    ''' <summary>
    ''' Adjust toggles collected by CheckAllLayout; the Load and Shown handlers loop over it, so it
    ''' stays Nothing until CheckAllLayout runs.
    ''' </summary>
    Private padjs As List(Of DevExpress.XtraEditors.CheckButton)
    ''' <summary>
    ''' Called once from Load; each call attaches another Click handler to every toggle.
    ''' </summary>
    Private Sub CheckAllLayout()
        padjs = New List(Of DevExpress.XtraEditors.CheckButton)
        padjs.Add(Me.adjMenus)
        padjs.Add(Me.adjReport)
        For Each c As DevExpress.XtraEditors.CheckButton In padjs
            AddHandler c.Click, AddressOf adj_Click
        Next

    End Sub

    ''' <summary>
    ''' Keeps adjAll in step with the individual toggles, reading the clicked toggle's Checked value
    ''' as it is when Click is raised. If set, adjAll is cleared; if clear, adjAll is set only when
    ''' every other toggle is checked, and the loop returns early otherwise. Example: with adjMenus
    ''' checked and adjReport clear when it is clicked, adjAll becomes checked.
    ''' </summary>
    Private Sub adj_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As DevExpress.XtraEditors.CheckButton = sender

        If c.Checked Then
            adjAll.Checked = False
        Else
            For Each a As DevExpress.XtraEditors.CheckButton In padjs
                If Not a Is c Then
                    If Not a.Checked Then
                        Return
                    End If
                End If
            Next
            adjAll.Checked = True

        End If

    End Sub

    ''' <summary>
    ''' Sets each toggle to the opposite of adjAll: checking adjAll clears adjMenus and adjReport,
    ''' and clearing adjAll checks them.
    ''' </summary>
    Private Sub adjAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adjAll.Click
        For Each chk As DevExpress.XtraEditors.CheckButton In padjs
            chk.Checked = Not Me.adjAll.Checked
        Next

    End Sub

#Region "Grids"
    Private Sub SDCheckUncheckField(ByVal sender As DevExpress.XtraGrid.GridControl, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Both grids share this handler, which passes the clicked GridControl on to
    ''' SDCheckUncheckField.
    ''' </summary>
    Private Sub SDGridControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SDMenuGridControl.DoubleClick, SDReportGridControl.DoubleClick

        Try
            SDCheckUncheckField(sender, e)
        Catch ex As Exception
            CatchException(ex)
        End Try

    End Sub
#End Region

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    Private Sub adjMenus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adjMenus.CheckedChanged
        Try
            chk_CheckedChanged(sender, e)
        Catch ex As Exception
            CatchException(ex)
        End Try
    End Sub

    Private Sub adjReport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adjReport.CheckedChanged
        Try
            chk_CheckedChanged(sender, e)
        Catch ex As Exception
            CatchException(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Puts a tick image on the right of a checked toggle and removes it when the toggle is
    ''' cleared. Any exception, including a sender that is not a CheckButton, is caught and ignored.
    ''' </summary>
    Private Sub chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Dim ctrl As DevExpress.XtraEditors.CheckButton = TryCast(sender, DevExpress.XtraEditors.CheckButton)
            If ctrl.Checked Then
                ctrl.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
                ctrl.Image = My.Resources.Yes_14
            Else
                ctrl.Image = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' These handlers have no Handles clause here; each only forwards to chk_CheckedChanged.
    ''' </summary>
    Private Sub adjDS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chk_CheckedChanged(sender, e)
    End Sub

    Private Sub adjPK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chk_CheckedChanged(sender, e)
    End Sub

    Private Sub adjFK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chk_CheckedChanged(sender, e)
    End Sub

    Private Sub adjIndexes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chk_CheckedChanged(sender, e)
    End Sub

    Private Sub adjUK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chk_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Gives adjAll the same tick-image behaviour as the individual toggles.
    ''' </summary>
    Private Sub CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adjAll.CheckedChanged
        chk_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' A value of -1 is the ALL entry and restores the default module filter. Any other value
    ''' filters on the selected module's display text wrapped in quotes, so Sales becomes 'Sales'. A
    ''' Nothing value leaves the grids as they are.
    ''' </summary>
    Private Sub LookUpEditModule_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditModule.EditValueChanged
        If IsNothing(LookUpEditModule.EditValue) Then
        Else
            FillGrids(IIf(LookUpEditModule.EditValue = -1, "", "'" & LookUpEditModule.Text & "'"))
        End If
    End Sub

    ''' <summary>
    ''' Report table built in InitalizeScreen and filled through convertValue; this same object is
    ''' added to pDS as SDReport.
    ''' </summary>
    Private RptDt As DataTable

    ''' <summary>
    ''' Unattended run: the grids are filtered by SubmoduleFilter, every toggle is checked, and the
    ''' save runs through BtnRun_Click. The lookup then returns to ALL, the grids are refilled with
    ''' the default filter and a message is shown. Clearing SubmoduleFilter at the end keeps the run
    ''' from repeating on a later Shown.
    ''' </summary>
    Private Sub frmSyncMobileApps_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If SubmoduleFilter <> "" Then
            FillGrids(SubmoduleFilter)
            Me.adjAll.Checked = True
            For Each chk As DevExpress.XtraEditors.CheckButton In padjs
                chk.Checked = True
            Next
            ' Calling the click handler directly reuses the button's full path, including opening
            ' and closing the connection.
            BtnRun_Click(sender, e)
            LookUpEditModule.EditValue = -1
            ' Called explicitly so the grids are refilled with the default filter at this point.
            LookUpEditModule_EditValueChanged(sender, e)
            ShowMessage("Upgrade Finished Successfully", MessageBoxButtons.OK, MessageBoxIcon.None)

            SubmoduleFilter = ""
        End If
    End Sub
End Class
