' Loads registration profile rows into this typed table through stored procedures and writes
' single rows back through insert, update and delete procedures. Every database call follows the
' same path: build a DataParam from the current DataManip, add named parameters, run the procedure
' with the OwnerSP prefix, then dispose the parameters. The three Fill overloads load rows into
' Me, while the two table-valued methods send whole tables and return a separate result table.
' InsertRow, UpdateRow and DeleteRow handle one row per call and share CurrentRow with the
' ColumnChanging handler. That handler checks each edit as it is made and flags problems with row
' column errors instead of rejecting the value.
Imports SD
Imports SD.Util
Imports SD.Util.MyUtil

Public Class BLRegProfiles
    Inherits DSInitialization.spwm_GetRegistrationsProfilesDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Connection and procedure runner for every call here. It starts from AppSettings.GetSettings
    ''' and is replaced by SetMainSetting, by the DataManip setter, and by ValidateRegProfiles and
    ''' GetRegProfilesNbUsersEdit.
    ''' </summary>
    Private pDataManip As DataManip
    ''' <summary>
    ''' Built once in the constructor and handed out by MyUtil(); UpdateRow stores its affected-row
    ''' count in LastQueryRowCount on this object.
    ''' </summary>
    Private pMyUtil As SD.ClassManip.MyUtil

    ''' <summary>
    ''' Holds the row last passed to InsertRow, UpdateRow or DeleteRow, or last edited through
    ''' ColumnChanging. Those three methods assign it before their Try blocks, so a row of another
    ''' table type throws to the caller rather than returning False.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_GetRegistrationsProfilesRow

    Public Sub New()
        Me.pDataManip = New DataManip(AppSettings.GetSettings)
        ' Passes Me so the helper can reach this table through the IMyUtil members.
        Me.pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub

    Public Sub SetMainSetting(ByVal SetSettings As MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        ' Only later calls use the new settings. Either table-valued method called afterwards puts
        ' back a DataManip built from AppSettings.
        Me.pDataManip = New DataManip(SetSettings)
    End Sub

    Public Property DataManip() As DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return Me.pDataManip
        End Get
        Set(ByVal value As DataManip)
            Me.pDataManip = value
        End Set
    End Property

    Public Function DeleteRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        Me.CurrentRow = dr
        Try
            Dim ParamManip As DataParam = Me.pDataManip.CreateParameterManip()
            ' Reads the Original version of rg_id so a row already marked Deleted, whose current
            ' values can no longer be read, still yields its key. A newly added row has no
            ' Original version, so the read throws and the method returns False.
            ParamManip.AddDataParameter("@intRegId", SqlDbType.Int, Me.CurrentRow(rg_idColumn.ColumnName, DataRowVersion.Original))
            Me.pDataManip.ExecuteSPCommandNonQuery(Me.pDataManip.OwnerSP + "spwm_DeleteRegProfiles", ParamManip.GetParameterColection)
            ParamManip.Dispose()
        Catch ex As Exception
            ' Any failure is reported through CatchException and turned into False. True only
            ' means the procedure ran without throwing, because no affected-row count is checked
            ' here.
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    Public Function Fill(ByVal State As MoveCursorStatus, ByVal TrxID As Double) As Boolean _
            Implements SD.ClassManip.IMyUtil.Fill
        MyUtil.Clear()
        Dim ParamManip As DataParam = Me.pDataManip.CreateParameterManip()
        Try

            ' TrxID is sent as the decimal @intSeq and is the only parameter this overload passes
            ' to the procedure.
            ParamManip.AddDataParameter("@intSeq", SqlDbType.Decimal, TrxID)

            Me.pDataManip.FillDisconnectedDataTable(Me, Me.pDataManip.OwnerSP + "spwm_GetRegistrationsProfiles", Data.CommandType.StoredProcedure, ParamManip.GetParameterColection)
            ParamManip.Dispose()
            ' Zero rows and a caught exception both return False, so a caller cannot tell an empty
            ' result from a failure by the return value alone.
            If Me.Rows.Count > 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Fill(ByVal dtFromDate As DateTime, ByVal dtTillDate As DateTime, _
                        Optional ByVal strFirstName As String = "", Optional ByVal strLastName As String = "", _
                        Optional ByVal strUsername As String = "", Optional ByVal strWsUrl As String = "", Optional ByVal strEmail As String = "", _
                        Optional ByVal strMobileNbr As String = "", Optional ByVal intActive As Integer = -1, _
                        Optional ByVal strDeviceToken As String = "", Optional ByVal strDeviceType As String = "", _
                        Optional ByVal intCmpSeq As Integer = 0, Optional ByVal strWaCode As String = "", _
                        Optional ByVal intAuxType As Integer = -1, Optional ByVal intAuxId As Integer = 0, _
                        Optional ByVal intBlocked As Integer = -1, Optional ByVal strApp As String = "SellDor") As Boolean
        ' Each of the 17 parameters below is always sent, defaults included. Fill(fromDate,
        ' tillDate) alone sends the two dates, nine empty strings, -1 for intActive, intAuxType
        ' and intBlocked, 0 for intCmpSeq and intAuxId, and "SellDor" for strApp. The procedure
        ' decides which of these act as filters.
        MyUtil.Clear()
        Dim ParamManip As DataParam = Me.pDataManip.CreateParameterManip()
        Try
            ParamManip.AddDataParameter("@dtFromDate", SqlDbType.DateTime, dtFromDate)
            ParamManip.AddDataParameter("@dtTillDate", SqlDbType.DateTime, dtTillDate)
            ParamManip.AddDataParameter("@strFirstName", SqlDbType.VarChar, strFirstName)
            ParamManip.AddDataParameter("@strLastName", SqlDbType.VarChar, strLastName)
            ParamManip.AddDataParameter("@strUsername", SqlDbType.VarChar, strUsername)
            ParamManip.AddDataParameter("@strWsUrl", SqlDbType.VarChar, strWsUrl)
            ParamManip.AddDataParameter("@strEmail", SqlDbType.VarChar, strEmail)
            ParamManip.AddDataParameter("@strMobileNbr", SqlDbType.VarChar, strMobileNbr)
            ParamManip.AddDataParameter("@intActive", SqlDbType.Int, intActive)
            ParamManip.AddDataParameter("@strDeviceToken", SqlDbType.VarChar, strDeviceToken)
            ParamManip.AddDataParameter("@strDeviceType", SqlDbType.VarChar, strDeviceType)

            ParamManip.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            ParamManip.AddDataParameter("@strWaCode", SqlDbType.VarChar, strWaCode)
            ParamManip.AddDataParameter("@intAuxType", SqlDbType.Int, intAuxType)
            ParamManip.AddDataParameter("@intAuxId", SqlDbType.Int, intAuxId)
            ParamManip.AddDataParameter("@intBlocked", SqlDbType.Int, intBlocked)
            ParamManip.AddDataParameter("@strApp", SqlDbType.VarChar, strApp)
            Me.pDataManip.FillDisconnectedDataTable(Me, Me.pDataManip.OwnerSP + "spwm_GetRegistrationsProfiles", Data.CommandType.StoredProcedure, ParamManip.GetParameterColection)
            ParamManip.Dispose()
            If Me.Rows.Count > 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing, and FindResult just forwards to it, so callers of either through IMyUtil
    ''' get Nothing back.
    ''' </summary>
    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable Implements SD.ClassManip.IMyUtil.Find
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable _
            Implements SD.ClassManip.IMyUtil.FindResult
        Return Me.Find(strSql, strDefaultQuery)
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        Me.CurrentRow = dr
        Dim ParamManip As DataParam = Me.pDataManip.CreateParameterManip()
        Try
            ' All 24 values are read from the row's current version and passed as they are, DBNull
            ' included. Unlike UpdateRow, no @intRegId is sent, because the key comes back from
            ' the procedure.
            ParamManip.AddDataParameter("@strFirstName", SqlDbType.VarChar, Me.CurrentRow(rg_firstnameColumn.ColumnName))
            ParamManip.AddDataParameter("@strLastName", SqlDbType.VarChar, Me.CurrentRow(rg_lastnameColumn.ColumnName))
            ParamManip.AddDataParameter("@strUsername", SqlDbType.VarChar, Me.CurrentRow(rg_usernameColumn.ColumnName))
            ParamManip.AddDataParameter("@strPassword", SqlDbType.VarChar, Me.CurrentRow(rg_passwordColumn.ColumnName))
            ParamManip.AddDataParameter("@strWsName", SqlDbType.VarChar, Me.CurrentRow(rg_WsNameColumn.ColumnName))
            ParamManip.AddDataParameter("@strWsUrl", SqlDbType.VarChar, Me.CurrentRow(rg_wsurlColumn.ColumnName))
            ParamManip.AddDataParameter("@strEmail", SqlDbType.VarChar, Me.CurrentRow(rg_emailColumn.ColumnName))
            ParamManip.AddDataParameter("@strMobileNbr", SqlDbType.VarChar, Me.CurrentRow(rg_mobilenbrColumn.ColumnName))
            ParamManip.AddDataParameter("@dteCreateDate", SqlDbType.SmallDateTime, Me.CurrentRow(rg_createddateColumn.ColumnName))
            ParamManip.AddDataParameter("@intActive", SqlDbType.Int, Me.CurrentRow(rg_activeColumn.ColumnName))
            ParamManip.AddDataParameter("@strDeviceToken", SqlDbType.VarChar, Me.CurrentRow(rg_devicetokenColumn.ColumnName))
            ParamManip.AddDataParameter("@strDeviceType", SqlDbType.VarChar, Me.CurrentRow(rg_devicetypeColumn.ColumnName))
            ParamManip.AddDataParameter("@intCmpSeq", SqlDbType.Int, Me.CurrentRow(fk_cmp_seqColumn.ColumnName))
            ParamManip.AddDataParameter("@strWaCode", SqlDbType.VarChar, Me.CurrentRow(fk_wa_codeColumn.ColumnName))
            ParamManip.AddDataParameter("@intAuxType", SqlDbType.Int, Me.CurrentRow(rg_AuxTypeColumn.ColumnName))
            ParamManip.AddDataParameter("@intAuxId", SqlDbType.Int, Me.CurrentRow(fk_aux_idColumn.ColumnName))
            ParamManip.AddDataParameter("@intBlocked", SqlDbType.Int, Me.CurrentRow(rg_blockedColumn.ColumnName))
            ParamManip.AddDataParameter("@strSOUsername", SqlDbType.VarChar, Me.CurrentRow(rg_SOUsernameColumn.ColumnName))
            ParamManip.AddDataParameter("@strPosCode", SqlDbType.VarChar, Me.CurrentRow(fk_ps_codeColumn.ColumnName))
            ParamManip.AddDataParameter("@strBatchCode", SqlDbType.VarChar, Me.CurrentRow(fk_bat_codeColumn.ColumnName))
            ParamManip.AddDataParameter("@intNotificationSent", SqlDbType.Int, Me.CurrentRow(rg_NotificationSentColumn.ColumnName))
            ParamManip.AddDataParameter("@strApp", SqlDbType.VarChar, Me.CurrentRow(rg_appColumn.ColumnName))
            ParamManip.AddDataParameter("@intPrId", SqlDbType.Int, Me.CurrentRow(pr_idColumn.ColumnName))
            ParamManip.AddDataParameter("@numGrpSeq", SqlDbType.Decimal, Me.CurrentRow(fk_grp_seqColumn.ColumnName))

            ' The scalar returned by the insert procedure is written into rg_id of the caller's
            ' own row, because CurrentRow and dr are the same object. After success the caller's
            ' row carries the database key. This write raises ColumnChanging, but no case there
            ' handles rg_id.
            Me.CurrentRow(Me.rg_idColumn.ColumnName) = Me.pDataManip.ExecuteSPCommandScalar(Me.pDataManip.OwnerSP + "spwm_InsertRegistrationsProfiles", ParamManip.GetParameterColection)
            ParamManip.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return Me.pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        Me.CurrentRow = dr
        ' Uses the DataManip property, which returns the same pDataManip field the other methods
        ' use.
        Dim ParamManip As DataParam = Me.DataManip.CreateParameterManip()
        Try
            ParamManip.AddDataParameter("@strFirstName", SqlDbType.VarChar, Me.CurrentRow(rg_firstnameColumn.ColumnName))
            ParamManip.AddDataParameter("@strLastName", SqlDbType.VarChar, Me.CurrentRow(rg_lastnameColumn.ColumnName))
            ParamManip.AddDataParameter("@strUsername", SqlDbType.VarChar, Me.CurrentRow(rg_usernameColumn.ColumnName))
            ParamManip.AddDataParameter("@strPassword", SqlDbType.VarChar, Me.CurrentRow(rg_passwordColumn.ColumnName))
            ParamManip.AddDataParameter("@strWsName", SqlDbType.VarChar, Me.CurrentRow(rg_WsNameColumn.ColumnName))
            ParamManip.AddDataParameter("@strWsUrl", SqlDbType.VarChar, Me.CurrentRow(rg_wsurlColumn.ColumnName))
            ParamManip.AddDataParameter("@strEmail", SqlDbType.VarChar, Me.CurrentRow(rg_emailColumn.ColumnName))
            ParamManip.AddDataParameter("@strMobileNbr", SqlDbType.VarChar, Me.CurrentRow(rg_mobilenbrColumn.ColumnName))
            ParamManip.AddDataParameter("@dteCreateDate", SqlDbType.SmallDateTime, Me.CurrentRow(rg_createddateColumn.ColumnName))
            ParamManip.AddDataParameter("@intActive", SqlDbType.Int, Me.CurrentRow(rg_activeColumn.ColumnName))
            ParamManip.AddDataParameter("@strDeviceToken", SqlDbType.VarChar, Me.CurrentRow(rg_devicetokenColumn.ColumnName))
            ParamManip.AddDataParameter("@strDeviceType", SqlDbType.VarChar, Me.CurrentRow(rg_devicetypeColumn.ColumnName))
            ParamManip.AddDataParameter("@intCmpSeq", SqlDbType.Int, Me.CurrentRow(fk_cmp_seqColumn.ColumnName))
            ParamManip.AddDataParameter("@strWaCode", SqlDbType.VarChar, Me.CurrentRow(fk_wa_codeColumn.ColumnName))
            ParamManip.AddDataParameter("@intAuxType", SqlDbType.Int, Me.CurrentRow(rg_AuxTypeColumn.ColumnName))
            ParamManip.AddDataParameter("@intAuxId", SqlDbType.Int, Me.CurrentRow(fk_aux_idColumn.ColumnName))
            ParamManip.AddDataParameter("@intBlocked", SqlDbType.Int, Me.CurrentRow(rg_blockedColumn.ColumnName))
            ParamManip.AddDataParameter("@strSOUsername", SqlDbType.VarChar, Me.CurrentRow(rg_SOUsernameColumn.ColumnName))
            ParamManip.AddDataParameter("@strPosCode", SqlDbType.VarChar, Me.CurrentRow(fk_ps_codeColumn.ColumnName))
            ParamManip.AddDataParameter("@strBatchCode", SqlDbType.VarChar, Me.CurrentRow(fk_bat_codeColumn.ColumnName))
            ParamManip.AddDataParameter("@intNotificationSent", SqlDbType.Int, Me.CurrentRow(rg_NotificationSentColumn.ColumnName))
            ' The key is read from the current version here, while DeleteRow uses the Original
            ' version. A row whose rg_id was edited therefore updates the row matching the new
            ' value.
            ParamManip.AddDataParameter("@intRegId", SqlDbType.Int, Me.CurrentRow(rg_idColumn.ColumnName))
            ParamManip.AddDataParameter("@strApp", SqlDbType.VarChar, Me.CurrentRow(rg_appColumn.ColumnName))
            ParamManip.AddDataParameter("@intPrId", SqlDbType.Int, Me.CurrentRow(pr_idColumn.ColumnName))
            ParamManip.AddDataParameter("@numGrpSeq", SqlDbType.Decimal, Me.CurrentRow(fk_grp_seqColumn.ColumnName))

            ' The affected-row count is kept on the shared MyUtil object so callers can read it
            ' after the call.
            Me.MyUtil.LastQueryRowCount = Me.DataManip.ExecuteSPCommandNonQuery(Me.DataManip.OwnerSP + "spwm_UpdateRegistrationsProfiles", ParamManip.GetParameterColection)
            ParamManip.Dispose()
            Me.CurrentRow = Nothing
            ' Zero affected rows, for example when no stored row matches @intRegId, returns False
            ' even though nothing threw. CurrentRow is cleared only on this success path.
            Return Me.MyUtil.LastQueryRowCount > 0
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs before a proposed value is stored, so e.Row.Item still holds the old value while
    ''' e.ProposedValue holds the new one. Errors are only marked with SetColumnError, where ""
    ''' clears them, and the edit still goes through. The email case is the one exception and blanks
    ''' an invalid address.
    ''' </summary>
    Private Sub BLRegProfiles_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Me.CurrentRow = CType(e.Row, DSInitialization.spwm_GetRegistrationsProfilesRow)

        Select Case e.Column.ColumnName
            Case rg_activeColumn.ColumnName
                ' Activation fills the default SO username first, then flags a third party type
                ' still blank or at -1. Deactivation only clears the SO username error.
                If e.ProposedValue = True Then
                    ' FillDefaultParams writes into the same row and so raises this handler again
                    ' for rg_SOUsername, which falls through the Select without effect.
                    FillDefaultParams(e.Row)
                    ' The ToString = "" test comes first so that OrElse skips the -1 comparison
                    ' when the stored aux type is DBNull. The value checked is the stored one,
                    ' because the aux type column itself is not the one changing.
                    If e.Row.Item(rg_AuxTypeColumn.ColumnName).ToString = "" OrElse e.Row.Item(rg_AuxTypeColumn.ColumnName) = -1 Then
                        e.Row.SetColumnError(rg_AuxTypeColumn, "Third Party Type is not specified")
                    Else
                        e.Row.SetColumnError(rg_AuxTypeColumn, "")
                    End If
                Else
                    e.Row.SetColumnError(rg_SOUsernameColumn, "")
                End If

            Case rg_AuxTypeColumn.ColumnName
                ' The proposed value is checked only when the stored aux type is blank or -1. If a
                ' type is already stored, the error is cleared whatever the new value is. For
                ' example, going from 2 to an empty value clears the error.
                If (e.Row.Item(rg_AuxTypeColumn.ColumnName).ToString = "" OrElse e.Row.Item(rg_AuxTypeColumn.ColumnName) = -1) Then
                    If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                        e.Row.SetColumnError(e.Column, "Third Party Type is not specified")
                    Else
                        e.Row.SetColumnError(e.Column, "")
                    End If
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case rg_firstnameColumn.ColumnName
                ' The same pattern repeats for the required text columns below: a value that
                ' IsStringEmpty(…, True) counts as empty sets the named error, and anything else
                ' clears it.
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "First Name cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case rg_lastnameColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Last Name cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If

            Case rg_usernameColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Username cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If

            Case rg_passwordColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Password cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If

            Case rg_WsNameColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Webservice Name cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If

            Case rg_wsurlColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Web Service URL cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case rg_emailColumn.ColumnName
                ' An empty email is allowed and clears the error. A non-empty address that fails
                ' Tools.IsValidEmailFormat is swapped for "", so the row stores a blank email with
                ' the error set.
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "")
                Else
                    If Not Tools.IsValidEmailFormat(e.ProposedValue) Then
                        e.ProposedValue = ""
                        e.Row.SetColumnError(e.Column, "Email is not valid")
                    Else
                        e.Row.SetColumnError(e.Column, "")
                    End If
                End If

            Case rg_appColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "App cannot be empty")
                Else
                    ' This compares the proposed app to the stored one. Changing the app resets
                    ' the aux type to -1, which raises this handler again for the aux type column
                    ' while the outer change is still pending.
                    If e.ProposedValue <> e.Row.Item(rg_appColumn.ColumnName).ToString() Then
                        e.Row(rg_AuxTypeColumn.ColumnName) = -1
                    End If
                    e.Row.SetColumnError(e.Column, "")
                End If

            Case grp_nameColumn.ColumnName
                ' The group name is checked only when smod_secByProfileGrp reads "1". Otherwise
                ' any existing error on this column is left as it is, neither set nor cleared.
                If e.Row.Item(smod_secByProfileGrpColumn.ColumnName).ToString = "1" Then
                    If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                        e.Row.SetColumnError(e.Column, "Profile group cannot be empty")
                    Else
                        e.Row.SetColumnError(e.Column, "")
                    End If
                End If

        End Select


    End Sub


    Private Sub FillDefaultParams(ByVal row As DataRow)
        ' The default SO username is copied only when the company parameter is set and the row's
        ' SO username is empty, so an existing value is never overwritten. The handler calls this
        ' only when a row is being activated.
        If Not AppSettings.GetSettings.CompanyParams.Ispar_DfSOUsernameNull Then
            If SD.Util.MyUtil.IsStringEmpty(row(rg_SOUsernameColumn.ColumnName)) Then
                row(rg_SOUsernameColumn.ColumnName) = AppSettings.GetSettings.CompanyParams.par_DfSOUsername
            End If
        End If
    End Sub


    Public Function Fill(ByVal strRgId As String) As Boolean
        MyUtil.Clear()
        Dim ParamManip As DataParam = Me.pDataManip.CreateParameterManip()
        Try
            ' The id is sent as a VarChar to a separate by-id procedure. The same clear, fill and
            ' row-count rule as the other overloads applies.
            ParamManip.AddDataParameter("@strRgID", SqlDbType.VarChar, strRgId)

            Me.pDataManip.FillDisconnectedDataTable(Me, Me.pDataManip.OwnerSP + "spwm_GetRegistrationsProfilesByID", Data.CommandType.StoredProcedure, ParamManip.GetParameterColection)
            ParamManip.Dispose()
            If Me.Rows.Count > 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function ValidateRegProfiles(ByVal dtRegProfiles As DataTable, ByVal dtregProfilesParams As DataTable, _
                                        ByVal strDelRgIds As String, ByVal strDelRgParamIds As String) As DataTable
        Try
            ' A fresh DataManip built from AppSettings replaces the field, so settings given
            ' through SetMainSetting or the DataManip property are discarded for this call and
            ' every later one.
            Me.pDataManip = New DataManip(AppSettings.GetSettings)
            Dim ParamManip As DataParam = Me.pDataManip.CreateParameterManip()
            ' SqlDbType.Structured sends each DataTable as a SQL Server table-valued parameter.
            ' Its columns must match the table type the procedure declares, or the call throws and
            ' the method returns Nothing.
            ParamManip.AddDataParameter("@dtRegProfiles", SqlDbType.Structured, dtRegProfiles)
            ParamManip.AddDataParameter("@dtRegProfilesParams", SqlDbType.Structured, dtregProfilesParams)
            ParamManip.AddDataParameter("@strDelRgId", SqlDbType.VarChar, strDelRgIds)
            ParamManip.AddDataParameter("@strDelRgParamId", SqlDbType.VarChar, strDelRgParamIds)

            ' The result is a new table built from the procedure's output and is not loaded into
            ' Me. Callers get Nothing when any step fails.
            Return Me.pDataManip.CreateDisconnectedDataTable(Me.pDataManip.OwnerSP + "spwm_ValidateRegProfiles ", Data.CommandType.StoredProcedure, ParamManip.GetParameterColection)

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetRegProfilesNbUsersEdit(ByVal dtRegProfiles As DataTable, ByVal dtregProfilesParams As DataTable, _
                                        ByVal strDelRgIds As String, ByVal strDelRgParamIds As String) As DataTable
        Try
            ' This also replaces pDataManip with one from AppSettings, with the same lasting
            ' effect as in ValidateRegProfiles.
            Me.pDataManip = New DataManip(AppSettings.GetSettings)
            Dim ParamManip As DataParam = Me.pDataManip.CreateParameterManip()
            ' This sends the same four parameters, in the same shapes, as ValidateRegProfiles, so
            ' both procedures can take one prepared set of tables and delete-id strings.
            ParamManip.AddDataParameter("@dtRegProfiles", SqlDbType.Structured, dtRegProfiles)
            ParamManip.AddDataParameter("@dtRegProfilesParams", SqlDbType.Structured, dtregProfilesParams)
            ParamManip.AddDataParameter("@strDelRgId", SqlDbType.VarChar, strDelRgIds)
            ParamManip.AddDataParameter("@strDelRgParamId", SqlDbType.VarChar, strDelRgParamIds)

            ' The returned table is separate from Me, and Nothing signals a caught failure.
            Return Me.pDataManip.CreateDisconnectedDataTable(Me.pDataManip.OwnerSP + "spwm_GetRegProfilesNbUsersEdit ", Data.CommandType.StoredProcedure, ParamManip.GetParameterColection)

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        End Try
    End Function

End Class
