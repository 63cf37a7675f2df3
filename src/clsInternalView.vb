' Defines two business classes, each inheriting a typed DataTable and implementing IMyUtil, so
' each object holds rows and also reads and writes them through stored procedures.
' BLMenuShortcutsDetail loads shortcut detail rows for one header id, or the candidate menus for a
' header and submodule. It inserts, updates and deletes single rows, always sending the company
' sequence from AppSettings. BLMenuSecurity loads security rows by company, security name, type
' and submodule, and writes inserts and updates through one save procedure. Row methods cast the
' given DataRow to the typed row kept in CurrentRow and build parameters through a DataParam from
' DataManip before running the procedure.
Imports SD.DateFunctions, SD.Util.MyUtil
Imports shortKey = MobileAdmin.DSInitialization.spwm_FillMenuShortcutsDetailRow
Public Class BLMenuShortcutsDetail
    Inherits DSInitialization.spwm_FillMenuShortcutsDetailDataTable
    Implements SD.ClassManip.IMyUtil

#Region "Properities"
    Private pDataManip As SD.DataManip
    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property
    Private pMyUtil As SD.ClassManip.MyUtil
    ''' <summary>
    ''' Set at the start of each row method; UpdateRow resets it to Nothing after a successful call,
    ''' while DeleteRow and InsertRow leave the last row in place.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_FillMenuShortcutsDetailRow
#End Region

    Sub New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        ' MyUtil is given this table itself, and Fill, FillAllMenus, InsertRow and UpdateRow all
        ' reach it through MyUtil().
        pMyUtil = New SD.ClassManip.MyUtil(Me)

    End Sub
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        ' Only the DataManip is replaced; pMyUtil keeps working with this same table.
        pDataManip = New SD.DataManip(SetSettings)
    End Sub
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        ' The cast sits outside the Try, so a wrong row type reaches the caller as an exception
        ' instead of becoming False.
        CurrentRow = DirectCast(dr, shortKey)
        Try
            Dim pDatap As SD.DataParam

            pDatap = pDataManip.CreateParameterManip
            pDatap.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            ' Both keys are read from the Original version because a row already marked Deleted
            ' has no Current version; a newly added row with no Original version throws here,
            ' which the Catch turns into False.
            pDatap.AddDataParameter("@intChSeq", SqlDbType.Decimal, CurrentRow(fk_msh_idColumn.ColumnName, DataRowVersion.Original))
            pDatap.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow(msd_idColumn.ColumnName, DataRowVersion.Original))
            ' The affected-row count is neither stored nor checked, so this returns True whenever
            ' the procedure runs without an exception, even if nothing matched.
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_DeleteMenuShortcutsDetail", pDatap.GetParameterColection)
            pDatap.Dispose()
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
        Return True

    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        MyUtil.Clear()

        Dim pDatap As SD.DataParam

        pDatap = pDataManip.CreateParameterManip()
        Try
            pDatap.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            ' TrxID is the header id that the detail rows are filtered by; the State argument is
            ' not used.
            pDatap.AddDataParameter("@intMshId", SqlDbType.Decimal, TrxID)

            ' The target table is Me, so the fetched rows become this object's own Rows.
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillMenuShortcutsDetail", CommandType.StoredProcedure, pDatap.GetParameterColection)
            pDatap.Dispose()
            ' An empty result and a successful fill of zero rows both give False, so a caller
            ' cannot tell "no details" from a caught error by the return value alone.
            If Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As System.Exception
            CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function
    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable Implements SD.ClassManip.IMyUtil.FindResult

    End Function
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub
    Public Function InsertRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = DirectCast(dr, shortKey)
        Dim pDatap As SD.DataParam

        pDatap = pDataManip.CreateParameterManip()
        Try
            ' The new id is written into the row before the parameters are built, so the same
            ' value is both kept locally and sent as @intId; if the procedure then fails, the row
            ' still holds that id.
            CurrentRow.Item(msd_idColumn.ColumnName) = MyUtil.GetSequence(True, "swm_MenuShortcutsDetail")
            pDatap.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)

            pDatap.AddDataParameter("@intMshId", SqlDbType.Decimal, CurrentRow.Item(fk_msh_idColumn.ColumnName))
            pDatap.AddDataParameter("@intId", SqlDbType.Decimal, CurrentRow.Item(msd_idColumn.ColumnName))
            pDatap.AddDataParameter("@numMnuId", SqlDbType.Decimal, CurrentRow.Item(fk_mnu_idColumn.ColumnName))
            pDatap.AddDataParameter("@intOrder", SqlDbType.Int, CurrentRow.Item(msd_orderColumn.ColumnName))
            ' The count is recorded for later inspection, but the method returns True whenever no
            ' exception occurs, even if it is 0.
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_InsertMenuShortcutsDetail", pDatap.GetParameterColection)
            pDatap.Dispose()

            Return True
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        CurrentRow = DirectCast(dr, shortKey)
        Dim pDatap As SD.DataParam

        pDatap = DataManip.CreateParameterManip()
        Try
            pDatap.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            pDatap.AddDataParameter("@intMshId", SqlDbType.Decimal, CurrentRow.Item(fk_msh_idColumn.ColumnName))
            pDatap.AddDataParameter("@intId", SqlDbType.Decimal, CurrentRow.Item(msd_idColumn.ColumnName))
            pDatap.AddDataParameter("@numMnuId", SqlDbType.Decimal, CurrentRow.Item(fk_mnu_idColumn.ColumnName))
            pDatap.AddDataParameter("@intOrder", SqlDbType.Int, CurrentRow.Item(msd_orderColumn.ColumnName))
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateMenuShortcutsDetail", pDatap.GetParameterColection)
            pDatap.Dispose()
            CurrentRow = Nothing
            ' Success means at least one row changed, e.g. an update whose header/id pair matches
            ' nothing returns 0 and therefore False without any exception.
            Return (MyUtil.LastQueryRowCount > 0)
        Catch ex As Exception
            CatchException(ex)
        End Try

        ' Reached only when the Catch has handled an exception.
        Return False
    End Function
    Private Sub BlMenuShortcutsDetail_ColumnChanging(sender As Object, e As DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Dim strColumnName As String = e.Column.ColumnName

        Select Case strColumnName


        End Select
    End Sub
    Private Sub BLTrxCharges_TableNewRow(sender As Object, e As DataTableNewRowEventArgs) Handles Me.TableNewRow

    End Sub
    ''' <summary>
    ''' Loads into this same table with a different procedure than Fill, filtered by both header id
    ''' and submodule, and reports True only when rows come back.
    ''' </summary>
    Public Function FillAllMenus(ByVal intMshId As Integer, ByVal intSubModule As Integer) As Boolean
        MyUtil.Clear()
        Dim pDatap As SD.DataParam = pDataManip.CreateParameterManip()
        Try
            pDatap = pDataManip.CreateParameterManip()
            pDatap.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            pDatap.AddDataParameter("@intSubModule", SqlDbType.Decimal, intSubModule)
            pDatap.AddDataParameter("@intMshId", SqlDbType.Decimal, intMshId)

            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_getMenuShortcutsMenus ", CommandType.StoredProcedure, pDatap.GetParameterColection)
            pDatap.Dispose()
            If Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As System.Exception
            CatchException(ex)
            Return False
        End Try
    End Function

End Class

''' <summary>
''' Typed table of menu security rows that also saves and deletes them; its rows come from the
''' four-argument Fill overload.
''' </summary>
Public Class BLMenuSecurity
    Inherits DSInitialization.spwm_getMenuSecurityDataTable
    Implements SD.ClassManip.IMyUtil

#Region "Properities"
    Private pDataManip As SD.DataManip
    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_getMenuSecurityRow
#End Region

    Sub New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)

    End Sub
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        CurrentRow = DirectCast(dr, DSInitialization.spwm_getMenuSecurityRow)

        Dim pDatap As SD.DataParam

        pDatap = DataManip.CreateParameterManip

        ' sec_id is read from the Original version when the row is already marked Deleted, since
        ' such a row has no Current version to read.
        pDatap.AddDataParameter("@SecId", SqlDbType.Decimal, CurrentRow(sec_idColumn.ColumnName, If(CurrentRow.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)))

        ' DeleteRow has no Try, so a database error propagates to the caller instead of going
        ' through CatchException.
        MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_DeleteMenuSecurity", pDatap.GetParameterColection)
        pDatap.Dispose()
        CurrentRow = Nothing

        Return (MyUtil.LastQueryRowCount > 0)

    End Function

    ''' <summary>
    ''' The interface Fill returns True without querying anything; rows are loaded through the
    ''' overload that takes company, name, type and module.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

        Return True
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable Implements SD.ClassManip.IMyUtil.Find
        Return Nothing
    End Function
    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable Implements SD.ClassManip.IMyUtil.FindResult
        ' Delegates to Find, which returns Nothing, so both searches yield Nothing.
        Return Find(strSql, strDefaultQuery)
    End Function
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub
    Public Function InsertRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = DirectCast(dr, DSInitialization.spwm_getMenuSecurityRow)

        Dim pDatap As SD.DataParam

        pDatap = DataManip.CreateParameterManip()

        Try
            ' InsertRow and UpdateRow send the same eleven parameters to spwm_SaveMenuSecurity, so
            ' the two differ only in which method the caller invokes.
            pDatap.AddDataParameter("@SecId", SqlDbType.Decimal, CurrentRow.sec_id)
            ' The company sequence comes from the row itself here, unlike BLMenuShortcutsDetail,
            ' which always sends the one from AppSettings.
            pDatap.AddDataParameter("@SecCmpSeq", SqlDbType.Int, CurrentRow.sec_cmp_seq)
            pDatap.AddDataParameter("@SecMnuId", SqlDbType.Decimal, CurrentRow.mnu_id)
            pDatap.AddDataParameter("@SecCode", SqlDbType.NVarChar, CurrentRow.sec_code)
            pDatap.AddDataParameter("@SecViewing", SqlDbType.Int, CurrentRow.sec_viewing)
            pDatap.AddDataParameter("@SecAdding", SqlDbType.Int, CurrentRow.sec_adding)
            pDatap.AddDataParameter("@SecEditing", SqlDbType.Int, CurrentRow.sec_editing)
            pDatap.AddDataParameter("@SecDeleting", SqlDbType.Int, CurrentRow.sec_deleting)
            pDatap.AddDataParameter("@SecPrinting", SqlDbType.Int, CurrentRow.sec_printing)
            pDatap.AddDataParameter("@SecType", SqlDbType.Int, CurrentRow.sec_type)
            pDatap.AddDataParameter("@strUserType", SqlDbType.NVarChar, CurrentRow.mnu_usertype)

            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_SaveMenuSecurity", pDatap.GetParameterColection)
            pDatap.Dispose()
            CurrentRow = Nothing
            Return (MyUtil.LastQueryRowCount > 0)
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        CurrentRow = DirectCast(dr, DSInitialization.spwm_getMenuSecurityRow)

        Dim pDatap As SD.DataParam = DataManip.CreateParameterManip()

        Try

            pDatap.AddDataParameter("@SecId", SqlDbType.Decimal, CurrentRow.sec_id)
            pDatap.AddDataParameter("@SecCmpSeq", SqlDbType.Int, CurrentRow.sec_cmp_seq)
            pDatap.AddDataParameter("@SecMnuId", SqlDbType.Decimal, CurrentRow.mnu_id)
            pDatap.AddDataParameter("@SecCode", SqlDbType.NVarChar, CurrentRow.sec_code)
            pDatap.AddDataParameter("@SecViewing", SqlDbType.Int, CurrentRow.sec_viewing)
            pDatap.AddDataParameter("@SecAdding", SqlDbType.Int, CurrentRow.sec_adding)
            pDatap.AddDataParameter("@SecEditing", SqlDbType.Int, CurrentRow.sec_editing)
            pDatap.AddDataParameter("@SecDeleting", SqlDbType.Int, CurrentRow.sec_deleting)
            pDatap.AddDataParameter("@SecPrinting", SqlDbType.Int, CurrentRow.sec_printing)
            pDatap.AddDataParameter("@SecType", SqlDbType.Int, CurrentRow.sec_type)
            pDatap.AddDataParameter("@strUserType", SqlDbType.NVarChar, CurrentRow.mnu_usertype)

            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_SaveMenuSecurity", pDatap.GetParameterColection)
            pDatap.Dispose()
            CurrentRow = Nothing
            Return (MyUtil.LastQueryRowCount > 0)
        Catch ex As Exception
            CatchException(ex)
        End Try

        Return False
    End Function
    ''' <summary>
    ''' This overload does not call MyUtil.Clear and has no Try, so exceptions from the procedure
    ''' propagate; ModuleId is a Long but is sent as a Decimal.
    ''' </summary>
    Public Function Fill(ByVal CmpID As Integer, ByVal SecurityName As String, ByVal SecurityType As Integer, ByVal ModuleId As Long) As Boolean
        Dim pDatap As SD.DataParam = pDataManip.CreateParameterManip
        pDatap.AddDataParameter("@cmp", SqlDbType.Decimal, CmpID)
        pDatap.AddDataParameter("@secname", SqlDbType.NVarChar, SecurityName)
        pDatap.AddDataParameter("@submodule", SqlDbType.Decimal, ModuleId)
        pDatap.AddDataParameter("@securitytype", SqlDbType.Int, SecurityType)

        pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_getMenuSecurity", CommandType.StoredProcedure, pDatap.GetParameterColection)
        pDatap.Dispose()
        ' True means at least one security row was returned for the given filters; zero rows gives
        ' False.
        If Me.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
