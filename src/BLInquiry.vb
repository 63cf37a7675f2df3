Option Explicit On

''' <summary>
''' Each query method below builds a parameter collection from the DataManip held in pDataManip. It
''' then runs a stored procedure whose name is prefixed with OwnerSP and disposes the parameter
''' object in Finally.
''' </summary>
Public Class blInquiry
    Implements SD.ClassManip.IMyUtil
    Dim pMyUtil As New SD.ClassManip.MyUtil(Me)
    ''' <summary>
    ''' The initializer builds a DataManip from the global AppSettings. Field initializers run
    ''' before the constructor body, though, and the only constructor replaces this instance with
    ''' the caller's before any method can run.
    ''' </summary>
    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)

    ''' <summary>
    ''' Callers must supply the DataManip, because this is the class's only constructor. The
    ''' assignment goes through the DataManip property, which writes pDataManip.
    ''' </summary>
    Public Sub New(ByVal _DataManip As SD.DataManip)
        DataManip = _DataManip
    End Sub

    ''' <summary>
    ''' Replaces pDataManip with a fresh DataManip built from the given settings. Whatever instance
    ''' the constructor or the DataManip setter stored is discarded, and later queries use the new
    ''' settings.
    ''' </summary>
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub
    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal Value As SD.DataManip)
            pDataManip = Value
        End Set
    End Property

    ''' <summary>
    ''' Sends company, module, transaction type, user and name to the layout-help procedure and
    ''' returns its disconnected table. Any exception goes to CatchException and the method returns
    ''' Nothing, so callers must check for Nothing before reading rows.
    ''' </summary>
    Public Function GetMonitoringLayoutHelp(ByVal Name As String _
                                   , ByVal cmpseq As Integer, ByVal ModuleID As Integer, ByVal TrxType As Integer _
                                   , ByVal User As String) As DataTable


        Dim DbParam As SD.DataParam
        ' Created before Try so that Finally can dispose it; if creation itself throws, the
        ' exception leaves the method before Try is entered.
        DbParam = DataManip.CreateParameterManip()
        Try
            DbParam.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, cmpseq)
            DbParam.AddDataParameter("@mlh_Module", SqlDbType.Int, ModuleID)
            DbParam.AddDataParameter("@mlh_TrxType", SqlDbType.Int, TrxType)
            DbParam.AddDataParameter("@mlh_User", SqlDbType.VarChar, User)
            DbParam.AddDataParameter("@mlh_Name", SqlDbType.VarChar, Name)

            Return DataManip.CreateDisconnectedDataTable(DataManip.OwnerSP & "spwm_GetMonitoringLayoutHelp", CommandType.StoredProcedure, DbParam.GetParameterColection)

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function


    ''' <summary>
    ''' Has no Catch block, so a failure in the procedure call propagates to the caller while
    ''' Finally still disposes the parameters. The user name comes from the global AppSettings, not
    ''' from the settings held by pDataManip, so it does not change after SetMainSetting.
    ''' </summary>
    Public Function GetCompany(ByVal filter As String, Optional ByVal MultipleSelection As Integer = 1) As DataTable

        Dim DbParam As SD.DataParam
        DbParam = DataManip.CreateParameterManip()

        Try
            DbParam.AddDataParameter("@strCodes", SqlDbType.VarChar, filter)
            DbParam.AddDataParameter("@strUserName", SqlDbType.VarChar, AppSettings.GetSettings.UserName)
            DbParam.AddDataParameter("@strAnd", SqlDbType.VarChar, "")
            ' MultipleSelection defaults to 1 here; GetCustomer, GetContact and GetActionType
            ' always send 1.
            DbParam.AddDataParameter("@intMultiSelect", SqlDbType.Int, MultipleSelection)

            Return DataManip.CreateDisconnectedDataTable(DataManip.OwnerSP & "spwm_GetHelpCompany", CommandType.StoredProcedure, DbParam.GetParameterColection)
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Like GetCompany, exceptions propagate to the caller and Finally only disposes the
    ''' parameters.
    ''' </summary>
    Public Function GetCustomer(ByVal cmp As String, ByVal filter As String) As DataTable

        Dim DbParam As SD.DataParam
        DbParam = DataManip.CreateParameterManip()

        Try
            DbParam.AddDataParameter("@strCodes", SqlDbType.VarChar, filter)
            ' The extra condition always keeps rows whose aux_blocked is 0 or null, then appends
            ' cmp directly after cust_cmp_seq, so a non-empty cmp must carry its own comparison.
            ' With cmp empty and CompanySeq 7 the text becomes " isNull(aux_blocked, 0) = 0 and
            ' cust_cmp_seq  = 7". IIf evaluates both branches, so CompanySeq is read even when cmp
            ' is given.
            DbParam.AddDataParameter("@strAnd", SqlDbType.VarChar, " isNull(aux_blocked, 0) = 0 and cust_cmp_seq " & IIf(cmp <> "", cmp, " = " & AppSettings.GetSettings.CompanySeq))
            DbParam.AddDataParameter("@intMultiSelect", SqlDbType.Int, 1)

            Return DataManip.CreateDisconnectedDataTable(DataManip.OwnerSP & "spwm_GetHelpCustomer", CommandType.StoredProcedure, DbParam.GetParameterColection)
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function

    Public Function GetContact(ByVal customer As String, ByVal filter As String) As DataTable

        Dim DbParam As SD.DataParam
        DbParam = DataManip.CreateParameterManip()

        Try
            DbParam.AddDataParameter("@strCodes", SqlDbType.VarChar, filter)
            ' A non-empty customer is placed right after " rpaux.aux_id ", so it must hold both
            ' operator and value; an empty customer sends an empty @strAnd.
            DbParam.AddDataParameter("@strAnd", SqlDbType.VarChar, IIf(customer <> "", " rpaux.aux_id " & customer, ""))
            DbParam.AddDataParameter("@intMultiSelect", SqlDbType.Int, 1)

            Return DataManip.CreateDisconnectedDataTable(DataManip.OwnerSP & "spwm_GetHelpContacts", CommandType.StoredProcedure, DbParam.GetParameterColection)
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function

    Public Function GetActionType(ByVal cmp As String, ByVal filter As String) As DataTable

        Dim DbParam As SD.DataParam
        DbParam = DataManip.CreateParameterManip()

        Try
            DbParam.AddDataParameter("@strCodes", SqlDbType.VarChar, filter)
            ' Same pattern as GetCustomer without the blocked test: cmp empty and CompanySeq 7
            ' gives " sat_cmp_seq  = 7".
            DbParam.AddDataParameter("@strAnd", SqlDbType.VarChar, " sat_cmp_seq " & IIf(cmp <> "", cmp, " = " & AppSettings.GetSettings.CompanySeq))
            DbParam.AddDataParameter("@intMultiSelect", SqlDbType.Int, 1)

            Return DataManip.CreateDisconnectedDataTable(DataManip.OwnerSP & "spwm_GetHelpActionTypes", CommandType.StoredProcedure, DbParam.GetParameterColection)
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Takes a different path from the other lookups: it opens the admin connection on pDataManip
    ''' and runs CreateDataTable rather than the disconnected variant. Errors are reported through
    ''' CatchException and return Nothing.
    ''' </summary>
    Public Function GetHelpUser(ByVal user As String, ByVal intMultipleSelection As Integer) As DataTable

        Dim DbParam As SD.DataParam

        Try
            DbParam = pDataManip.CreateParameterManip
            DbParam.AddDataParameter("@strCodes", SqlDbType.VarChar, user)
            DbParam.AddDataParameter("@strAnd", SqlDbType.VarChar, "")
            DbParam.AddDataParameter("@intMultiSelect", SqlDbType.Int, intMultipleSelection)

            pDataManip.OpenAdmConnection()
            Return pDataManip.CreateDataTable(pDataManip.OwnerSP & "spwm_getHelpUser", CommandType.StoredProcedure, DbParam.GetParameterColection)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Mirrors GetMonitoringLayoutHelp with the same five parameters but calls the filtering-help
    ''' procedure; on error it also returns Nothing.
    ''' </summary>
    Public Function GetMonitoringFilterHelp(ByVal Name As String _
                                 , ByVal cmpseq As Integer, ByVal ModuleID As Integer, ByVal TrxType As Integer _
                                 , ByVal User As String) As DataTable


        Dim DbParam As SD.DataParam
        DbParam = DataManip.CreateParameterManip()
        Try
            DbParam.AddDataParameter("@fk_cmp_seq", SqlDbType.Int, cmpseq)
            DbParam.AddDataParameter("@mlh_Module", SqlDbType.Int, ModuleID)
            DbParam.AddDataParameter("@mlh_TrxType", SqlDbType.Int, TrxType)
            DbParam.AddDataParameter("@mlh_User", SqlDbType.VarChar, User)
            DbParam.AddDataParameter("@mlh_Name", SqlDbType.VarChar, Name)

            Return DataManip.CreateDisconnectedDataTable(DataManip.OwnerSP & "spwm_GetMonitoringFilteringHelp", CommandType.StoredProcedure, DbParam.GetParameterColection)

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Runs the inquiry procedure with thirteen parameters and returns all of its result tables as
    ''' a DataSet, or Nothing after CatchException on error. Every filter except trxType goes as
    ''' VarChar text, date bounds included, so the procedure receives the strings unconverted.
    ''' </summary>
    Function GetSalesNotesRequestReturnInquiry(ByVal trxType As Integer, ByVal Cmp As String, ByVal Customer As String, ByVal CustomerCmpSeq As String, _
                                     ByVal DateFrom As String, ByVal DateTill As String, ByVal ActionDateFrom As String, _
                                     ByVal ActionDateTill As String, ByVal Contact As String, ByVal ContactCustomer As String, _
                                     ByVal ActionType As String, ByVal ActionTypeCmpSeq As String, ByVal AddUser As String) As DataSet
        Dim DbParam As SD.DataParam
        Try

            DbParam = pDataManip.CreateParameterManip()

            DbParam.AddDataParameter("@TrxType", SqlDbType.Int, trxType)
            ' An empty Cmp falls back to the current company wrapped in single quotes, so
            ' CompanySeq 7 becomes '7'. A non-empty Cmp is passed through unchanged, so it should
            ' already be in that quoted form.
            DbParam.AddDataParameter("@CmpSeq", SqlDbType.VarChar, IIf(Cmp = "", "'" & AppSettings.GetSettings.CompanySeq & "'", Cmp))
            DbParam.AddDataParameter("@DateFrom", SqlDbType.VarChar, DateFrom)
            DbParam.AddDataParameter("@DateTill", SqlDbType.VarChar, DateTill)
            DbParam.AddDataParameter("@ActionDateFrom", SqlDbType.VarChar, ActionDateFrom)
            DbParam.AddDataParameter("@ActionDateTill", SqlDbType.VarChar, ActionDateTill)
            ' Parameter names differ from argument names here: ActionTypeCmpSeq feeds @TypesCmp,
            ' ActionType feeds @Types, CustomerCmpSeq feeds @CustomersCmp and AddUser feeds
            ' @Users.
            DbParam.AddDataParameter("@TypesCmp", SqlDbType.VarChar, ActionTypeCmpSeq)
            DbParam.AddDataParameter("@Types", SqlDbType.VarChar, ActionType)
            DbParam.AddDataParameter("@CustomersCmp", SqlDbType.VarChar, CustomerCmpSeq)
            DbParam.AddDataParameter("@Customers", SqlDbType.VarChar, Customer)
            DbParam.AddDataParameter("@Users", SqlDbType.VarChar, AddUser)
            DbParam.AddDataParameter("@ContactsCustomers", SqlDbType.VarChar, ContactCustomer)
            DbParam.AddDataParameter("@Contacts", SqlDbType.VarChar, Contact)

            Dim Ds As New DataSet
            ' The procedure name is qualified with CurrentMainSettings.Database ahead of OwnerSP,
            ' so it resolves in the configured database rather than relying on the connection's
            ' default.
            Ds = pDataManip.CreateDisconnectedDataSet(pDataManip.CurrentMainSettings.Database & "." & pDataManip.OwnerSP & "spwm_GetSalesNotesRequestReturnInquiry", _
                            CommandType.StoredProcedure, DbParam.GetParameterColection)

            DbParam.Dispose()
            Return Ds

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Passes a company sequence and a customer id as text to the signatures procedure, qualified
    ''' with the configured database like the inquiry above. Returns its DataSet, or Nothing after
    ''' CatchException on error.
    ''' </summary>
    Function GetSignatures(ByVal strCmpSeq As String, ByVal strCustAuxid As String) As DataSet
        Dim DbParam As SD.DataParam
        Try

            DbParam = pDataManip.CreateParameterManip()

            DbParam.AddDataParameter("@strCmpSeq", SqlDbType.VarChar, strCmpSeq)
            DbParam.AddDataParameter("@strCustAuxid", SqlDbType.VarChar, strCustAuxid)

            Dim Ds As New DataSet
            Ds = pDataManip.CreateDisconnectedDataSet(pDataManip.CurrentMainSettings.Database & "." & pDataManip.OwnerSP & "spwm_GetSignatures", _
                            CommandType.StoredProcedure, DbParam.GetParameterColection)

            DbParam.Dispose()
            Return Ds

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        Finally
            DbParam.Dispose()
            DbParam = Nothing
        End Try

    End Function
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
    End Function
End Class
