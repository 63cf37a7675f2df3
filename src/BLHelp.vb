' Wraps a set of stored-procedure lookups, each returning a DataTable of rows for one kind of
' record. The constructor builds one DataManip from AppSettings.GetSettings, and every public
' function then follows the same path. It asks that DataManip for a DataParam, adds named, typed
' parameters from its own arguments, and hands the OwnerSP-prefixed procedure name and the
' parameter collection to CreateDisconnectedDataTable. That DataManip is the only state shared
' between calls. Exceptions raised inside a lookup go to CatchException, after which the function
' returns Nothing instead of a table.
Option Explicit On

Imports SD
Imports SD.DataManip
Imports SD.DataParam
Imports SD.Util

''' <summary>
''' Holds no per-call state beyond pDataManip, so each instance runs lookups against the DataManip
''' built from the settings read at its own construction.
''' </summary>
Public Class BLHelp
    ''' <summary>
    ''' Assigned only in New and then reused by every lookup, both to create parameter holders and
    ''' to run the query; nothing else in the class reassigns it.
    ''' </summary>
    Private pDataManip As DataManip

    ''' <summary>
    ''' Has no Try, so an error while reading settings or building the DataManip escapes from New to
    ''' the caller, unlike the lookups, which catch their own errors.
    ''' </summary>
    Sub New()

        pDataManip = New DataManip(AppSettings.GetSettings)
    End Sub

    Public Function GetCompanyHelp(ByVal strCode As String, ByVal strAnd As String, ByVal strApp As String) As DataTable

        ' The Try encloses parameter building as well as execution, so a failure in
        ' CreateParameterManip or AddDataParameter ends the same way as a failed query: in the
        ' Catch.
        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCmpCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)
            oDataParam.AddDataParameter("@strApp", SqlDbType.NVarChar, strApp)

            ' OwnerSP and the procedure name are joined by plain concatenation, so any separator
            ' must already be part of OwnerSP. For example, an OwnerSP of "dbo." yields
            ' "dbo.spwm_GetCompanyHelp", while an empty OwnerSP leaves the bare procedure name.
            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetCompanyHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            ' Each lookup passes its exception here rather than rethrowing from its own body, so
            ' the caller does not see the exception from this function directly.
            Call CatchException(ex)
            ' Reached once CatchException returns. Callers must test for Nothing before reading
            ' rows, because a failed call and a successful call that finds zero rows are different
            ' results: Nothing versus an empty table.
            Return Nothing
        End Try
    End Function


    Public Function GetSalesmanHelp(ByVal strCode As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.NVarChar, intCmpSeq)

            ' Returns the table built by CreateDisconnectedDataTable directly, without inspecting
            ' or reshaping its rows, so column names come from the procedure's result set.
            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetSalesmanHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetClientHelp(ByVal strCode As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.NVarChar, intCmpSeq)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetClientHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Calls CreateParameterManip() with parentheses where most lookups omit them; in Visual Basic
    ''' both forms invoke the same parameterless member, so behaviour is identical.
    ''' </summary>
    Public Function GetWarehouseHelp(ByVal strCode As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip()

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.NVarChar, intCmpSeq)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetWarehouseHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetPOSHelp(ByVal strCode As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip()

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.NVarChar, intCmpSeq)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetPOSHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetBatchHelp(ByVal strCode As String, ByVal intAccCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip()

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intAccCmpSeq", SqlDbType.NVarChar, intAccCmpSeq)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetBatchHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetDevicesHelp(ByVal strName As String, ByVal intThirdPartyType As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip()

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strName)
            oDataParam.AddDataParameter("@intThirdPartyType", SqlDbType.Int, intThirdPartyType)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetDevicesHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetSalesmanLocationHelp(ByVal strSalAuxName As String) As DataTable

        Try

            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strSalAuxName", SqlDbType.VarChar, strSalAuxName)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetSalesmanLocationHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The id travels as an Int and the name as VarChar. A zero id is sent as 0, not as a null,
    ''' because this method applies no mapping before AddDataParameter.
    ''' </summary>
    Public Function GetCustomerLocationHelp(ByVal intSalAuxId As Integer, ByVal strCustAuxName As String) As DataTable

        Try

            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@intSalAuxId", SqlDbType.Int, intSalAuxId)
            oDataParam.AddDataParameter("@strCustAuxName", SqlDbType.VarChar, strCustAuxName)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetCustomerLocationHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetMOPHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetMOPHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetCurHelp(ByVal strCode As String, Optional ByVal strAnd As String = "") As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            ' The method is named GetCurHelp, but the procedure is spwm_GetCurrencyHelp. When
            ' tracing this lookup in the database, search for the procedure name.
            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetCurrencyHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Performs no validation, trimming or defaulting of strCode or strAnd. Blank or null input
    ''' reaches AddDataParameter in whatever form the caller supplied.
    ''' </summary>
    Public Function GetAccountHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetAccountHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Auxb is used here as the name stands. The lookup differs from GetAccountHelp only in the
    ''' procedure it calls.
    ''' </summary>
    Public Function GetAuxbHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetAuxbHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetUserHelp(ByVal strUser As String) As DataTable

        Try

            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strUser", SqlDbType.NVarChar, strUser)

            ' The procedure is spWm_getUsers, which does not follow the Get...Help naming of the
            ' others, so it is easy to miss when listing the help procedures.
            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spWm_getUsers", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' intCmpSeq is bound with SqlDbType.Int, so the procedure receives an integer; strName goes
    ''' out as NVarChar.
    ''' </summary>
    Public Function GetInvoiceTypeHelp(ByVal strName As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip()

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strName)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetInvoiceTypeHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' strCodes carries whatever set of codes the caller packs into one string. This method does
    ''' not split, count or check it, and sends it as a single value.
    ''' </summary>
    Public Function GetCompanyMultiSelectHelp(ByVal strCodes As String, ByVal strAnd As String, ByVal intMultiSelect As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            ' Both text parameters in this lookup are VarChar, unlike the NVarChar pair used by
            ' GetCompanyHelp, so the codes string is sent without Unicode typing.
            oDataParam.AddDataParameter("@strCodes", SqlDbType.VarChar, strCodes)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.VarChar, strAnd)
            ' intMultiSelect is an Int and is forwarded as given; no range is enforced here, so
            ' any integer the caller passes reaches the procedure.
            oDataParam.AddDataParameter("@intMultiSelect", SqlDbType.Int, intMultiSelect)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetCompanyMultiSelectHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same three-parameter contract as GetCompanyMultiSelectHelp, with VarChar codes and filter
    ''' plus an Int flag, aimed at spwm_GetSIOTypeMultiSelectHelp; SIO is used as named.
    ''' </summary>
    Public Function GetSIOTypeMultiSelectHelp(ByVal strCodes As String, ByVal strAnd As String, ByVal intMultiSelect As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCodes", SqlDbType.VarChar, strCodes)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.VarChar, strAnd)
            oDataParam.AddDataParameter("@intMultiSelect", SqlDbType.Int, intMultiSelect)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetSIOTypeMultiSelectHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Mixes types: the reason name and strAnd are NVarChar, while intCmpSeq is Int, added between
    ''' them.
    ''' </summary>
    Public Function GetReasonHelp(ByVal strReasonName As String, ByVal intCmpSeq As Integer, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strReasonName", SqlDbType.NVarChar, strReasonName)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            ' The optional-looking strAnd is required in this signature, so every caller must
            ' supply it, even if only as an empty string.
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)


            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spWm_GetReasonHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetBranchHelp(ByVal strBranchCode As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strBranchCode", SqlDbType.NVarChar, strBranchCode)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)


            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spWm_GetBranchHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)


        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetUserRoleHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strRole", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetUserRoleHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The caller supplies only the description text and the company value; the flow type sent with
    ''' them is not an argument of this method.
    ''' </summary>
    Public Function GetFlowStepHelp(ByVal strFlowDesc As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            ' @intFlowType is always 16 here, whatever the caller passes, so every call queries
            ' with that same value. GetFlowStepRSRGenHelp, by contrast, sends no @intFlowType at
            ' all.
            oDataParam.AddDataParameter("@intFlowType", SqlDbType.Int, 16)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            oDataParam.AddDataParameter("@strFlowDesc", SqlDbType.NVarChar, strFlowDesc)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spWm_GetFlowStepHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetEmployeeHelp(ByVal strCode As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.NVarChar, intCmpSeq)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetEmployeeHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetThirdPartyHelp(ByVal strCode As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.NVarChar, intCmpSeq)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetThirdPartyHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetProfileGroupHelp(ByVal strCode As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetProfileGroupHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' intIsSqlUser is sent as an Int with no check, so values other than 0 or 1 are also passed
    ''' through to the procedure.
    ''' </summary>
    Public Function GetRpauxHelp(ByVal strCode As String, ByVal intIsSqlUser As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@intIsSqlUser", SqlDbType.Int, intIsSqlUser)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetRpauxHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetBrandHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetBrandHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same NVarChar pair, forwarded unchanged to spwm_GetFamilyHelp; failure yields Nothing as
    ''' elsewhere.
    ''' </summary>
    Public Function GetFamilyHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetFamilyHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Targets spwm_GetTypeHelp. The generic name makes the procedure string the reliable way to
    ''' find this lookup's database side.
    ''' </summary>
    Public Function GetTypeHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetTypeHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Takes no company argument, unlike GetClientHelp, so any scoping of the result must come
    ''' through strAnd or the procedure itself.
    ''' </summary>
    Public Function GetCustomerHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetCustomerHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pair contract, aimed at spwm_GetCustomerCategoryHelp.
    ''' </summary>
    Public Function GetCustomerCategoryHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetCustomerCategoryHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pair contract, aimed at spwm_GetActivityHelp.
    ''' </summary>
    Public Function GetActivityHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetActivityHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pair contract, aimed at spwm_GetItemHelp; the returned table's columns are whatever
    ''' that procedure selects.
    ''' </summary>
    Public Function GetItemHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetItemHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetProfilesByCompHelp(ByVal strCode As String, ByVal strAnd As String, Optional ByVal intIncludeCompany As Integer = 1) As DataTable

        Try

            Dim oDataParam As DataParam = pDataManip.CreateParameterManip


            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)
            oDataParam.AddDataParameter("@intIncludeCompany", SqlDbType.Int, intIncludeCompany)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetProfilesByCompHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' The Return follows directly after the two parameters, with no blank line between them;
    ''' behaviour matches the other pair lookups.
    ''' </summary>
    Public Function GetMenuShortcutsHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip()

            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)
            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetMenuShortcutsHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetFlowStepRSRGenHelp(ByVal strFlowDesc As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip

            ' The company value is added before the description here, the reverse of the argument
            ' order in the signature.
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            oDataParam.AddDataParameter("@strFlowDesc", SqlDbType.NVarChar, strFlowDesc)
            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetFlowStepRSRGenHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)

        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function


    Public Function GetTrucksHelp(ByVal strCode As String, ByVal strAnd As String, ByVal intCmpSeq As Integer) As DataTable

        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip
            oDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetTrucksHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function
    Public Function GetPriceListCodeHelp(ByVal strCode As String, ByVal strAnd As String) As DataTable
        Try
            Dim oDataParam As DataParam = pDataManip.CreateParameterManip
            oDataParam.AddDataParameter("@strCode", SqlDbType.NVarChar, strCode)
            oDataParam.AddDataParameter("@strAnd", SqlDbType.NVarChar, strAnd)

            Return pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_GetPriceListCodeHelp", CommandType.StoredProcedure, oDataParam.GetParameterColection)
        Catch ex As Exception
            Call CatchException(ex)
            Return Nothing
        End Try
    End Function

End Class
