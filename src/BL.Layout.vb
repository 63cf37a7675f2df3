Imports System.IO
Imports System.Drawing.Printing
Imports SD
Imports SD.ClassManip
Imports SD.ClassManip.SDUtilities

''' <summary>
''' Holds one saved monitoring layout, keyed by company, module, transaction type and user, and
''' moves it to and from the database through stored procedures. A caller builds it either from
''' stored values or with the short constructor for a new, unsaved layout. It then sets Name,
''' Description and the two layout streams before calling SaveLayout. SaveLayout, LoadLayout, the
''' duplicate check and DeleteLayout all read the key properties of this instance, so those must be
''' set first. Stored procedure calls go through the DataManip held in pDataManip, and the row
''' counts from the write calls are left in MyUtil.LastQueryRowCount.
''' </summary>
Public Class blMonitoringLayout : Implements IMyUtil
    ''' <summary>
    ''' Built with this instance before the constructor body has run; the MyUtil function hands it
    ''' out, and SaveLayout uses it for sequence numbers and row counts.
    ''' </summary>
    Private pMyUtil As New MyUtil(Me)
    ''' <summary>
    ''' Initialised from the application settings, but both constructors replace it with the
    ''' DataManip they receive, because field initialisers run before the constructor body.
    ''' </summary>
    Private pDataManip As New DataManip(AppSettings.GetSettings)

    ''' <summary>
    ''' Replaces the DataManip with one built from the given settings; every later call runs against
    ''' it.
    ''' </summary>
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
    ''' Company sequence; it is the first parameter of every stored procedure call in this class.
    ''' </summary>
    Private _fk_cmp_Seq As Integer
    ''' <summary>
    ''' Layout sequence; 0 marks a layout that has no sequence yet, and SaveLayout assigns one on
    ''' the first save.
    ''' </summary>
    Private _Seq As Integer
    Private _Module As Integer
    Private _trxType As Integer
    Private _name As String
    Private _Description As String
    Private _User As String
    Private _OriginalUser As String
    ''' <summary>
    ''' Serialized layout bytes; SaveLayout sends the whole buffer through ToArray, whatever the
    ''' stream position is.
    ''' </summary>
    Private _layout As MemoryStream
    Private _LayoutGrid As MemoryStream
    Private _default As Boolean

    Private _addUser As String
    Private _addDate As Date
    Private _updateUser As String
    Private _updateDate As Date
    Public Property fk_cmp_seq() As Integer
        Get
            Return Me._fk_cmp_Seq
        End Get
        Set(ByVal Value As Integer)
            Me._fk_cmp_Seq = Value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            Return Me._Seq
        End Get
        Set(ByVal Value As Integer)
            Me._Seq = Value
        End Set
    End Property
    Public Property ModuleId() As Integer
        Get
            Return Me._Module
        End Get
        Set(ByVal Value As Integer)
            Me._Module = Value
        End Set
    End Property
    Public Property TrxType() As Integer
        Get
            Return Me._trxType
        End Get
        Set(ByVal Value As Integer)
            Me._trxType = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal Value As String)
            Me._name = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal Value As String)
            Me._Description = Value
        End Set
    End Property
    Public Property User() As String
        Get
            Return Me._User
        End Get
        Set(ByVal Value As String)
            Me._User = Value
        End Set
    End Property
    Public Property OriginalUser() As String
        Get
            Return Me._OriginalUser
        End Get
        Set(ByVal Value As String)
            Me._OriginalUser = Value
        End Set
    End Property
    Public Property Layout() As MemoryStream
        Get
            Return Me._layout
        End Get
        Set(ByVal Value As MemoryStream)
            Me._layout = Value
        End Set
    End Property
    Public Property LayoutGrid() As MemoryStream
        Get
            Return Me._LayoutGrid
        End Get
        Set(ByVal Value As MemoryStream)
            Me._LayoutGrid = Value
        End Set
    End Property
    Public Property DefaultLayout() As Boolean
        Get
            Return Me._default
        End Get
        Set(ByVal Value As Boolean)
            Me._default = Value
        End Set
    End Property
    Public Property AddUser() As String
        Get
            Return Me._addUser
        End Get
        Set(ByVal Value As String)
            Me._addUser = Value
        End Set
    End Property
    Public Property AddDate() As Date
        Get
            Return Me._addDate
        End Get
        Set(ByVal Value As Date)
            Me._addDate = Value
        End Set
    End Property
    Public Property UpdateUser() As String
        Get
            Return Me._updateUser
        End Get
        Set(ByVal Value As String)
            Me._updateUser = Value
        End Set
    End Property
    Public Property UpdateDate() As Date
        Get
            Return Me._updateDate
        End Get
        Set(ByVal Value As Date)
            Me._updateDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Rebuilds a layout from stored values, assigning each one through its property. The streams
    ''' are kept by reference, so the caller and this object share them.
    ''' </summary>
    Public Sub New(ByVal _DataManip As DataManip, _
                   ByVal _fk_cmp_Seq As Integer, _
                   ByVal _Seq As Integer, _
                   ByVal _Module As Integer, _
                   ByVal _trxType As Integer, _
                   ByVal _name As String, _
                   ByVal _Description As String, _
                   ByVal _User As String, _
                   ByVal _OriginalUser As String, _
                   ByVal _layout As MemoryStream, _
                   ByVal _LayoutGrid As MemoryStream, _
                   ByVal _default As Boolean, _
                   ByVal _addUser As String, _
                   ByVal _addDate As Date, _
                   ByVal _updateUser As String, _
                   ByVal _updateDate As Date)
        pDataManip = _DataManip
        fk_cmp_seq = _fk_cmp_Seq
        Seq = _Seq
        ModuleId = _Module
        TrxType = _trxType
        Name = _name
        Description = _Description
        User = _User
        OriginalUser = _OriginalUser
        Layout = _layout
        LayoutGrid = _LayoutGrid
        DefaultLayout = _default
        AddUser = _addUser
        AddDate = _addDate
        UpdateUser = _updateUser
        UpdateDate = _updateDate
    End Sub

    ''' <summary>
    ''' Starts a new layout for a module and transaction type, taking company and user from the
    ''' application settings. Seq 0 makes the first SaveLayout request a sequence, and the empty
    ''' streams make SaveLayout send zero-length arrays if nothing is written to them.
    ''' </summary>
    Public Sub New(ByVal _DataManip As DataManip, _
                  ByVal mdl As Integer, ByVal type As Integer)
        pDataManip = _DataManip
        fk_cmp_seq = AppSettings.GetSettings.CompanySeq
        Seq = 0
        ModuleId = mdl
        TrxType = type
        User = AppSettings.GetSettings.UserName
        ' User and OriginalUser both start as the current user.
        OriginalUser = AppSettings.GetSettings.UserName
        Layout = New MemoryStream
        LayoutGrid = New MemoryStream
        DefaultLayout = False
        AddUser = AppSettings.GetSettings.UserName
        ' Date drops the time, so a layout created at 14:35 records midnight of that day;
        ' UpdateDate is set the same way.
        AddDate = Now().Date
        UpdateUser = AppSettings.GetSettings.UserName
        UpdateDate = Now().Date
    End Sub
    ''' <summary>
    ''' Writes every property to spwm_SaveMonitoringLayout and records the affected row count in
    ''' MyUtil.LastQueryRowCount. Layout and LayoutGrid must not be Nothing, because ToArray is
    ''' called on both.
    ''' </summary>
    Public Sub SaveLayout()
        Dim pDP As DataParam
        pDP = DataManip.CreateParameterManip
        ' Only an unsaved layout gets a new sequence; once Seq is set, later saves send the same
        ' value. The connection is opened just around GetSequence and closed straight after, while
        ' the save itself uses the disconnected command call.
        If Seq = 0 Then
            DataManip.OpenConnection()
            Seq = MyUtil.GetSequence(False, "swt_MonitoringLayoutHeader")
            DataManip.CloseConnection()
        End If
        pDP.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, fk_cmp_seq)
        pDP.AddDataParameter("@mlh_Seq", SqlDbType.Int, Seq)
        pDP.AddDataParameter("@mlh_Module", SqlDbType.Int, ModuleId)
        pDP.AddDataParameter("@mlh_TrxType", SqlDbType.Int, TrxType)
        pDP.AddDataParameter("@mlh_name", SqlDbType.VarChar, Name)
        pDP.AddDataParameter("@mlh_description", SqlDbType.VarChar, Description)
        pDP.AddDataParameter("@mlh_User", SqlDbType.VarChar, User)
        pDP.AddDataParameter("@mlh_originalUser", SqlDbType.VarChar, OriginalUser)
        ' ToArray copies the full contents of the stream into a byte array for the VarBinary
        ' parameter.
        pDP.AddDataParameter("@mlh_layout", SqlDbType.VarBinary, Layout.ToArray)
        pDP.AddDataParameter("@mlh_gridLayout", SqlDbType.VarBinary, LayoutGrid.ToArray)
        pDP.AddDataParameter("@mlh_default", SqlDbType.Bit, DefaultLayout)
        pDP.AddDataParameter("@mlh_addUser", SqlDbType.VarChar, AddUser)
        pDP.AddDataParameter("@mlh_addDate", SqlDbType.DateTime, AddDate)
        pDP.AddDataParameter("@mlh_updateUser", SqlDbType.VarChar, UpdateUser)
        pDP.AddDataParameter("@mlh_updateDate", SqlDbType.DateTime, UpdateDate)
        MyUtil.LastQueryRowCount = DataManip.ExecuteSPDisconnectCommandNonQuery(DataManip.OwnerSP & "spwm_SaveMonitoringLayout", (pDP.GetParameterColection))
        pDP.Dispose()
    End Sub
    ''' <summary>
    ''' Queries spwm_LoadMonitoringLayout with this instance's key, user, default flag and Seq. When
    ''' rows come back, the name, description and default flag of the first row are copied onto the
    ''' object. An empty result leaves the properties unchanged. The full table is returned so the
    ''' caller can read the other columns.
    ''' </summary>
    Public Function LoadLayout() As DataTable
        Dim pDP As DataParam
        pDP = DataManip.CreateParameterManip
        Dim _cbTemp As New DataTable
        pDP.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, fk_cmp_seq)
        pDP.AddDataParameter("@mlh_Module", SqlDbType.Int, ModuleId)
        pDP.AddDataParameter("@mlh_TrxType", SqlDbType.Int, TrxType)
        pDP.AddDataParameter("@mlh_User", SqlDbType.VarChar, User)
        pDP.AddDataParameter("@mlh_default", SqlDbType.Bit, DefaultLayout)
        pDP.AddDataParameter("@mlh_seq", SqlDbType.Int, Seq)
        _cbTemp = pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_LoadMonitoringLayout", CommandType.StoredProcedure, (pDP.GetParameterColection))
        If _cbTemp.Rows.Count > 0 Then
            Name = _cbTemp.Rows(0).Item("mlh_name")
            Description = _cbTemp.Rows(0).Item("mlh_description")
            DefaultLayout = _cbTemp.Rows(0).Item("mlh_default")
        End If
        Return _cbTemp
    End Function

    ''' <summary>
    ''' Asks spwm_CheckDuplicateMonitoringLayout about strName for this company, module, transaction
    ''' type and user, sending dblSeq as the sequence. Returns True only when a row comes back whose
    ''' Exist column equals 1. No rows, or an Exist of 0, gives False.
    ''' </summary>
    Public Function blnCheckDuplicateMonitoringLayout(ByVal dblSeq As Double, ByVal strName As String) As Boolean
        Dim pDP As DataParam
        pDP = DataManip.CreateParameterManip
        Dim _cbTemp As New DataTable
        pDP.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, fk_cmp_seq)
        pDP.AddDataParameter("@mlh_Module", SqlDbType.Int, ModuleId)
        pDP.AddDataParameter("@mlh_TrxType", SqlDbType.Int, TrxType)
        pDP.AddDataParameter("@mlh_name", SqlDbType.VarChar, strName)
        pDP.AddDataParameter("@mlh_User", SqlDbType.VarChar, User)
        pDP.AddDataParameter("@mlh_Seq", SqlDbType.Int, dblSeq)

        _cbTemp = pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_CheckDuplicateMonitoringLayout", CommandType.StoredProcedure, (pDP.GetParameterColection))
        If _cbTemp.Rows.Count > 0 Then
            If _cbTemp.Rows(0)("Exist") = 1 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes the layout with sequence dblseq within this instance's company, module and
    ''' transaction type; User is not sent. The affected row count goes to MyUtil.LastQueryRowCount.
    ''' The function returns True whatever that count is, so a caller that needs to know whether a
    ''' row was removed reads LastQueryRowCount.
    ''' </summary>
    Public Function DeleteLayout(ByVal dblseq As Double) As Boolean
        Dim pDP As DataParam
        pDP = DataManip.CreateParameterManip
        pDP.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, fk_cmp_seq)
        pDP.AddDataParameter("@mlh_seq", SqlDbType.Int, dblseq)
        pDP.AddDataParameter("@mlh_Module", SqlDbType.Int, ModuleId)
        pDP.AddDataParameter("@mlh_TrxType", SqlDbType.Int, TrxType)
        MyUtil.LastQueryRowCount = DataManip.ExecuteSPDisconnectCommandNonQuery(DataManip.OwnerSP & "spwm_DeleteMonitoringLayout", (pDP.GetParameterColection))
        pDP.Dispose()
        Return True
    End Function

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

    End Function

    Public Sub InitializeClass(ByVal _MyUtil As MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow

    End Function

    ''' <summary>
    ''' Returns the single MyUtil created with this instance.
    ''' </summary>
    Public Function MyUtil() As MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

    End Function

End Class
