Imports System.Data
Imports SD
Imports SD.clsCommon
Imports SD.ClassManip
Imports SD.DB_String.spmShared
Imports SD.Util.MyUtil
Imports MobileAdmin.DSInitialization

''' <summary>
''' Typed DataTable of menu shortcut headers whose IMyUtil members load, search, insert, update and
''' delete rows through stored procedures and a view; every member except Find sends the company
''' sequence from AppSettings.
''' </summary>
Public Class BLMenuShortcutsHeader
    Inherits spwm_FillMenuShortcutsHeaderDataTable
    Implements IMyUtil
    ''' <summary>
    ''' Built from the application settings when the table is created. SetMainSetting swaps in a new
    ''' DataManip, and every call below goes through whichever instance is current.
    ''' </summary>
    Private pDataManip As New DataManip(AppSettings.GetSettings)
    Private pMyUtil As New MyUtil(Me)
    ''' <summary>
    ''' Set from the row passed to DeleteRow, InsertRow or UpdateRow so its typed column members can
    ''' be read. The assignment sits before each Try, so a row of another type throws to the caller
    ''' instead of returning False.
    ''' </summary>
    Private CurrentRow As spwm_FillMenuShortcutsHeaderRow
    ''' <summary>
    ''' Detail lines sent as a table-valued parameter by both InsertRow and UpdateRow. Set it before
    ''' either call: nothing here clears it, so the same table is sent again on the next call.
    ''' </summary>
    Private _dtMenuShortcutsDetail As New DataTable
    Public Property dtMenuShortcutsDetail() As DataTable
        Get
            Return _dtMenuShortcutsDetail
        End Get
        Set(ByVal value As DataTable)
            _dtMenuShortcutsDetail = value
        End Set
    End Property

    Public Overloads Property DataManip() As DataManip Implements IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal Value As DataManip)
            pDataManip = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the connection settings change; Fill, InsertRow, UpdateRow and DeleteRow still read the
    ''' company sequence from AppSettings.
    ''' </summary>
    Sub SetMainSetting(ByVal SetSettings As MainSettings) Implements IMyUtil.SetMainSetting
        pDataManip = New DataManip(SetSettings)
    End Sub
#Region "CRUD"
    ''' <summary>
    ''' Returns True whenever the procedure runs without an exception, however many rows it removes.
    ''' On failure the error goes to CatchException and False is returned.
    ''' </summary>
    Function DeleteRow(ByVal dr As DataRow) As Boolean Implements IMyUtil.DeleteRow
        CurrentRow = dr
        Try
            Dim param As DataParam = pDataManip.CreateParameterManip

            param.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            param.AddDataParameter("@intID", SqlDbType.Decimal, CurrentRow.msh_id)
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_deleteMenuShortcutsHeader", param.GetParameterColection)

            param.Dispose()

        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Clears the table first, then lets the procedure pick the header relative to TrxID, with
    ''' State as the navigation type, so the result is the row reached by that move. True means at
    ''' least one row came back.
    ''' </summary>
    Function Fill(State As MoveCursorStatus, TrxID As Double) As Boolean Implements IMyUtil.Fill
        MyUtil.Clear()
        Dim param As DataParam = pDataManip.CreateParameterManip
        Try
            param.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            param.AddDataParameter("@intCurrentID", SqlDbType.Decimal, TrxID)
            param.AddDataParameter("@intNavType", SqlDbType.Int, State)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillMenuShortcutsHeader", CommandType.StoredProcedure, param.GetParameterColection)
            param.Dispose()
            If Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' strSql and strDefaultQuery are pasted between the view name and the order clause, so each
    ''' must carry its own leading space and keyword. For example, strSql " where [App ID] = 3" with
    ''' an empty default gives the matching rows sorted by ID, and two empty strings list the whole
    ''' view.
    ''' </summary>
    Function Find(strSql As String, strDefaultQuery As String) As DataTable Implements IMyUtil.Find
        Try
            Return DataManip.CreateDisconnectedDataTable("select [ID], [App ID], [App Name], [Name], [Created By], [Created On], [Modified By], [Modified On] " & _
                                                         " From " & DataManip.OwnerSP & "vwwm_MenuShortcuts " & strSql & strDefaultQuery & _
                                                         " order by [ID] asc", CommandType.Text)
        Catch ex As Exception
            CatchException(ex)
            Return Nothing
        End Try
    End Function
    Function FindResult(strSql As String, strDefaultQuery As String) As DataTable Implements IMyUtil.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    Sub InitializeClass(_MyUtil As SD.ClassManip.MyUtil) Implements IMyUtil.InitializeClass
        Dim _iFieldStatus As New SD.ClassManip.TableStatusFields
        With _iFieldStatus
            .CreateBy = "msh_addUser"
            .CreateByDate = "msh_addDate"
            .UpdateBy = "msh_updUser"
            .UpdateByDate = "msh_updDate"
        End With
        _MyUtil.StatusFields = _iFieldStatus
    End Sub

    ''' <summary>
    ''' Takes a new ID from the sequence and writes it into the row before the parameters are built,
    ''' so the database row and the in-memory row share the same msh_id. Success means any run
    ''' without an exception, because the row count is stored but not checked.
    ''' </summary>
    Function InsertRow(ByVal dr As DataRow) As Boolean Implements IMyUtil.InsertRow
        CurrentRow = dr
        Dim param As DataParam = DataManip.CreateParameterManip
        Try
            CurrentRow(msh_idColumn.ColumnName) = MyUtil.GetSequence(True, "swm_MenuShortcutsHeader")

            param.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            param.AddDataParameter("@intMshId", SqlDbType.Decimal, CurrentRow(msh_idColumn.ColumnName))
            param.AddDataParameter("@intSmodId", SqlDbType.Int, CurrentRow(fk_smod_idColumn.ColumnName))
            param.AddDataParameter("@strMshName", SqlDbType.NVarChar, CurrentRow(msh_nameColumn.ColumnName))
            param.AddDataParameter("@dtMenuShortcutsDetail", SqlDbType.Structured, dtMenuShortcutsDetail)


            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_InsertMenuShortcutsHeader", param.GetParameterColection)
            param.Dispose()
            CurrentRow = Nothing
            Return True
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
    End Function

    Function MyUtil() As MyUtil Implements IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' Unlike InsertRow, this reports success only when the procedure says rows were affected. An
    ''' update that matches nothing (count 0) returns False without an exception.
    ''' </summary>
    Function UpdateRow(ByVal dr As DataRow) As Boolean Implements IMyUtil.UpdateRow
        CurrentRow = dr
        Dim param As DataParam = DataManip.CreateParameterManip
        Try
            param.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)

            param.AddDataParameter("@intMshId", SqlDbType.Decimal, CurrentRow(msh_idColumn.ColumnName))
            param.AddDataParameter("@intSmodId", SqlDbType.Int, CurrentRow(fk_smod_idColumn.ColumnName))
            param.AddDataParameter("@strMshName", SqlDbType.NVarChar, CurrentRow(msh_nameColumn.ColumnName))
            param.AddDataParameter("@dtMenuShortcutsDetail", SqlDbType.Structured, dtMenuShortcutsDetail)

            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateMenuShortcutsHeader", param.GetParameterColection)
            param.Dispose()
            CurrentRow = Nothing
            Return MyUtil.LastQueryRowCount > 0
        Catch ex As Exception
            CatchException(ex)
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Validates the name as it is edited: a blank proposed value marks the column with an error,
    ''' and a non-blank one clears it by setting empty error text. The change itself is never
    ''' cancelled.
    ''' </summary>
    Private Sub BLMenuShortcutsHeader_ColumnChanging(sender As System.Object, e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Select Case e.Column.ColumnName
            Case msh_nameColumn.ColumnName
                If IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Name cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
        End Select
    End Sub
End Class
