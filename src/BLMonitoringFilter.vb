Imports System.Data.SqlClient
Imports SD
Imports SD.DBCommon
Imports SD.clsCommon
Imports SD.ClassManip
Imports SD.DB_String.SharedString

''' <summary>
''' Plain object holding one saved monitoring filter, loaded with LoadFilter and stored with
''' SaveFilter through stored procedures. It implements IMyUtil so it can own a MyUtil helper and a
''' DataManip, and its row-based members have empty bodies.
''' </summary>
Public Class blMonitoringFilter
    Implements IMyUtil
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)
    ''' <summary>
    ''' Starts from the application settings, but both constructors replace it with the DataManip
    ''' they are given.
    ''' </summary>
    Private pDataManip As New DataManip(AppSettings.GetSettings)
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub
    Public Property DataManip() As DataManip Implements IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As DataManip)
            pDataManip = value
        End Set
    End Property
    ''' <summary>
    ''' Backing fields, one per stored procedure parameter in SaveFilter. The four audit fields
    ''' below are sent as they are and are never set by the save itself.
    ''' </summary>
    Private _fk_cmp_Seq As Integer
    Private _Seq As Integer
    Private _Module As Integer
    Private _trxType As Integer
    Private _name As String
    Private _Description As String
    Private _User As String
    Private _OriginalUser As String
    Private _Filters As String
    Private _FiltersDisplay As String
    Private _DbFields As String
    Private _DbDataArea As String

    Private _addUser As String
    Private _addDate As Date
    Private _updateUser As String
    Private _updateDate As Date
    Public Property fk_cmp_seq() As Integer
        Get
            Return _fk_cmp_Seq
        End Get
        Set(ByVal Value As Integer)
            _fk_cmp_Seq = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return _Seq
        End Get
        Set(ByVal Value As Integer)
            _Seq = Value
        End Set
    End Property

    Public Property ModuleId() As Integer
        Get
            Return _Module
        End Get
        Set(ByVal Value As Integer)
            _Module = Value
        End Set
    End Property

    Public Property TrxType() As Integer
        Get
            Return _trxType
        End Get
        Set(ByVal Value As Integer)
            _trxType = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property

    Public Property User() As String
        Get
            Return _User
        End Get
        Set(ByVal Value As String)
            _User = Value
        End Set
    End Property

    Public Property OriginalUser() As String
        Get
            Return _OriginalUser
        End Get
        Set(ByVal Value As String)
            _OriginalUser = Value
        End Set
    End Property

    Public Property Filters() As String
        Get
            Return _Filters
        End Get
        Set(ByVal Value As String)
            _Filters = Value
        End Set
    End Property

    Public Property FiltersDisplay() As String
        Get
            Return _FiltersDisplay
        End Get
        Set(ByVal Value As String)
            _FiltersDisplay = Value
        End Set
    End Property
    Public Property DbFields() As String
        Get
            Return _DbFields
        End Get
        Set(ByVal Value As String)
            _DbFields = Value
        End Set
    End Property
    Public Property DbDataArea() As String
        Get
            Return _DbDataArea
        End Get
        Set(ByVal Value As String)
            _DbDataArea = Value
        End Set
    End Property

    Public Property AddUser() As String
        Get
            Return _addUser
        End Get
        Set(ByVal Value As String)
            _addUser = Value
        End Set
    End Property

    Public Property AddDate() As Date
        Get
            Return _addDate
        End Get
        Set(ByVal Value As Date)
            _addDate = Value
        End Set
    End Property

    Public Property UpdateUser() As String
        Get
            Return _updateUser
        End Get
        Set(ByVal Value As String)
            _updateUser = Value
        End Set
    End Property

    Public Property UpdateDate() As Date
        Get
            Return _updateDate
        End Get
        Set(ByVal Value As Date)
            _updateDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds a filter from known values and uses the supplied DataManip for later SaveFilter and
    ''' LoadFilter calls.
    ''' </summary>
    Sub new(ByVal _DataManip As DataManip, _
            ByVal _fk_cmp_Seq As Integer, _
            ByVal _Seq As Integer, _
            ByVal _Module As Integer, _
            ByVal _trxType As Integer, _
            ByVal _name As String, _
            ByVal _Description As String, _
            ByVal _User As String, _
            ByVal _OriginalUser As String, _
            ByVal _Filters As String, _
            ByVal _FiltersDisplay As String, _
            ByVal _default As Boolean, _
            ByVal _addUser As String, _
            ByVal _addDate As Date, _
            ByVal _updateUser As String, _
            ByVal _updateDate As Date)

        pDataManip = _DataManip
        Me.fk_cmp_seq = _fk_cmp_Seq
        Me.Seq = _Seq
        Me.ModuleId = _Module
        Me.TrxType = _trxType
        Me.Name = _name
        Me.Description = _Description
        Me.User = _User
        Me.OriginalUser = _OriginalUser
        Me.Filters = _Filters
        Me.FiltersDisplay = _FiltersDisplay
        Me.DbFields = _DbFields
        Me.DbDataArea = _DbDataArea
        Me.AddUser = _addUser
        Me.AddDate = _addDate
        Me.UpdateUser = _updateUser
        Me.UpdateDate = _updateDate

    End Sub
    ''' <summary>
    ''' Starts a new, unsaved filter for one module and transaction type. Seq 0 makes SaveFilter
    ''' fetch a sequence, user and company come from AppSettings, Name and Description stay Nothing,
    ''' and both audit dates hold today's date at midnight.
    ''' </summary>
    Sub New(ByVal _DataManip As DataManip, ByVal mdl As Integer, ByVal type As Integer)
        Me.pDataManip = _DataManip
        Me.fk_cmp_seq = AppSettings.GetSettings.CompanySeq
        Me.Seq = 0
        Me.ModuleId = mdl
        Me.TrxType = type
        Me.User = AppSettings.GetSettings.UserName
        Me.OriginalUser = AppSettings.GetSettings.UserName
        Me.Filters = ""
        Me.FiltersDisplay = ""
        Me.DbFields = ""
        Me.DbDataArea = ""
        Me.AddUser = AppSettings.GetSettings.UserName
        Me.AddDate = Now.Date
        Me.UpdateUser = AppSettings.GetSettings.UserName
        Me.UpdateDate = Now.Date
    End Sub
    ''' <summary>
    ''' Saves this object's values. When Seq is still 0, a new number is fetched first and kept in
    ''' Seq, so saving the same object again sends the same Seq rather than taking another. There is
    ''' no Try block: errors reach the caller, and the affected-row count is left in
    ''' MyUtil.LastQueryRowCount.
    ''' </summary>
    Sub SaveFilter()
        Dim param As DataParam = DataManip.CreateParameterManip
        If Me.Seq = 0 Then
            ' The sequence call is wrapped in an explicit open and close of this object's
            ' connection; an exception from GetSequence skips CloseConnection.
            DataManip.OpenConnection()
            ' CInt throws OverflowException if the sequence exceeds the Integer range.
            Me.Seq = CInt(MyUtil.GetSequence(False, "swt_MonitoringFiltering"))
            DataManip.CloseConnection()
        End If
        ' Every value goes as Int or VarChar except the two audit dates, which are sent as
        ' DateTime; the company sequence is an Int here, while the header table sends it as
        ' Decimal.
        param.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, Me.fk_cmp_seq)
        param.AddDataParameter("@mf_Seq", SqlDbType.Int, Me.Seq)
        param.AddDataParameter("@mf_Module", SqlDbType.Int, Me.ModuleId)
        param.AddDataParameter("@mf_TrxType", SqlDbType.Int, Me.TrxType)
        ' After the short constructor, Name and Description are still Nothing unless the caller
        ' has set them.
        param.AddDataParameter("@mf_name", SqlDbType.VarChar, Me.Name)
        param.AddDataParameter("@mf_description", SqlDbType.VarChar, Me.Description)
        param.AddDataParameter("@mf_User", SqlDbType.VarChar, Me.User)
        param.AddDataParameter("@mf_originalUser", SqlDbType.VarChar, Me.OriginalUser)
        param.AddDataParameter("@mf_Filters", SqlDbType.VarChar, Me.Filters)
        param.AddDataParameter("@mf_FiltersDisplay", SqlDbType.VarChar, Me.FiltersDisplay)
        param.AddDataParameter("@mf_DbFields", SqlDbType.VarChar, Me.DbFields)
        param.AddDataParameter("@mf_DbDataArea", SqlDbType.VarChar, Me.DbDataArea)

        param.AddDataParameter("@mf_addUser", SqlDbType.VarChar, Me.AddUser)
        param.AddDataParameter("@mf_addDate", SqlDbType.DateTime, Me.AddDate)
        param.AddDataParameter("@mf_updateUser", SqlDbType.VarChar, Me.UpdateUser)
        param.AddDataParameter("@mf_updateDate", SqlDbType.DateTime, Me.UpdateDate)

        Me.MyUtil.LastQueryRowCount = DataManip.ExecuteSPDisconnectCommandNonQuery(DataManip.OwnerSP & "spwm_SaveMonitoringFiltering", param.GetParameterColection)
        param.Dispose()
    End Sub
    ''' <summary>
    ''' Looks up filters by company, module, transaction type, user and Seq, copies the first row's
    ''' name and description onto this object, and returns the whole table. With no rows the object
    ''' is left unchanged.
    ''' </summary>
    Function LoadFilter() As DataTable
        Dim param As DataParam = DataManip.CreateParameterManip
        Dim dtFilter As New DataTable

        param.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, Me.fk_cmp_seq)
        param.AddDataParameter("@mf_Module", SqlDbType.Int, Me.ModuleId)
        param.AddDataParameter("@mf_TrxType", SqlDbType.Int, Me.TrxType)
        param.AddDataParameter("@mf_User", SqlDbType.VarChar, Me.User)
        ' Seq is part of the lookup, so a new filter whose Seq is still 0 searches for sequence 0.
        param.AddDataParameter("@mf_seq", SqlDbType.Int, Me.Seq)

        dtFilter = pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_LoadMonitoringFiltering", CommandType.StoredProcedure, param.GetParameterColection)

        If dtFilter.Rows.Count > 0 Then
            ' CStr throws InvalidCastException if either column holds DBNull.
            Me.Name = CStr(dtFilter.Rows(0).Item("mf_name"))
            Me.Description = CStr(dtFilter.Rows(0).Item("mf_description"))
        End If

        Return dtFilter

    End Function

    ''' <summary>
    ''' Empty body, so it returns False; Fill, InsertRow and UpdateRow do the same, while Find and
    ''' FindResult return Nothing.
    ''' </summary>
    Public Function DeleteRow(dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

    End Function

    Public Function Fill(State As SD.MoveCursorStatus, TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

    End Function

    Public Function Find(strSql As String, strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function

    Public Function FindResult(strSql As String, strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

    End Function

    Public Sub InitializeClass(_MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow

    End Function

    ''' <summary>
    ''' The helper SaveFilter uses for the sequence number and the affected-row count.
    ''' </summary>
    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    Public Function UpdateRow(dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

    End Function
End Class
