''' <summary>
''' Loads, validates and saves the sub-report layout rows of a menu in this typed data table, filled
''' in place from the spWm_GetStdSubReports stored procedure. The Fill overloads load rows for a
''' menu and company sequence, optionally narrowed by report id, and then re-flag rows whose NewRow
''' column is 1 as added and number them. InsertRow and UpdateRow each send one row to their own
''' stored procedure, while the ColumnChanging handler records column errors on empty text as values
''' are edited. The data access field starts unset, so a data access object must be supplied through
''' SetMainSetting or the DataManip property before any database call.
''' </summary>
Public Class BLSubReportLayoutByMenu
    Inherits DSInitialization.spwm_getstdsubreportsDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Starts as Nothing, so SetMainSetting or the DataManip setter must run first. Otherwise the
    ''' Fill overloads and the insert and update routines catch the resulting exception, while
    ''' GetStdRptName lets it reach the caller.
    ''' </summary>
    Private pDataManip As SD.DataManip
    ''' <summary>
    ''' Helper bound to this table; InsertRow draws new sequence numbers from it.
    ''' </summary>
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)

#Region "On Data Source"
    ''' <summary>
    ''' Last row handed to InsertRow or UpdateRow, still held after the call returns.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_getstdsubreportsRow

    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub
#End Region

    ''' <summary>
    ''' Does no database work and reports success for every row.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        Return True
    End Function


    ''' <summary>
    ''' Interface overload that loads nothing and always returns False; loading goes through the
    ''' menu-based overloads below.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
         Return False
    End Function

    ''' <summary>
    ''' Returns True only when the procedure returned at least one row, after sSetRowChanged has
    ''' flagged the new rows as added and numbered them for cmpSeq. An empty result or any caught
    ''' exception gives False.
    ''' </summary>
    Public Function Fill(ByVal dblMenuId As Double, ByVal cmpSeq As Integer) As Boolean
        Try
            Dim prmFill As SD.DataParam
            prmFill = pDataManip.CreateParameterManip
            prmFill.AddDataParameter("@numMenuId", SqlDbType.NVarChar, dblMenuId)
            prmFill.AddDataParameter("@intcmpseq", SqlDbType.Int, cmpSeq)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spWm_GetStdSubReports", CommandType.StoredProcedure, prmFill.GetParameterColection)
            prmFill.Dispose()

            If Rows.Count > 0 Then
                sSetRowChanged(cmpSeq)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.CatchException(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same as the two-argument Fill, with the report id added as a third procedure parameter; the
    ''' company sequence still drives the numbering of new rows.
    ''' </summary>
    Public Function Fill(ByVal dblMenuId As Double, ByVal intCmpSeq As Integer, ByVal lngRptId As Long) As Boolean
        Try
            Dim prmFill As SD.DataParam
            prmFill = pDataManip.CreateParameterManip
            prmFill.AddDataParameter("@numMenuId", SqlDbType.NVarChar, dblMenuId)
            prmFill.AddDataParameter("@intcmpseq", SqlDbType.Int, intCmpSeq)
            prmFill.AddDataParameter("@numRptId", SqlDbType.Int, lngRptId)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spWm_GetStdSubReports", CommandType.StoredProcedure, prmFill.GetParameterColection)
            prmFill.Dispose()

            If Rows.Count > 0 Then
                sSetRowChanged(intCmpSeq)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
        Return Nothing
    End Function

    ''' <summary>
    ''' Hands the helper the names of this table's four audit columns for its created-by,
    ''' created-date, updated-by and updated-date fields.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
        Dim vStatusFields As SD.ClassManip.TableStatusFields = New SD.ClassManip.TableStatusFields

        With vStatusFields
            .CreateBy = "rptl_addUser"
            .CreateByDate = "rptl_addDate"
            .UpdateBy = "rptl_updUser"
            .UpdateByDate = "rptl_updDate"
        End With

        _MyUtil.StatusFields = vStatusFields
    End Sub

    ''' <summary>
    ''' Writes one row through spWm_insertsubreports and returns True only when the server reports
    ''' at least one affected row. An exception goes to CatchException, and the function then
    ''' returns its default value, False.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow

        Try

            CurrentRow = dr
            Dim prmInsert As SD.DataParam
            prmInsert = pDataManip.CreateParameterManip()
            ' A fresh id from the sdn_SubReportLayout sequence is written into the row before the
            ' parameters are built, so the @numsubrptid that is sent and the id left in memory are
            ' the same value.
            CurrentRow(subrptseqColumn.ColumnName) = MyUtil.GetSequence(True, "sdn_SubReportLayout")
            ' This parameter list matches the one in UpdateRow name for name, so keep the two in
            ' step when a column is added.
            prmInsert.AddDataParameter("@intcmpseq", SqlDbType.Int, CurrentRow(subrptcmpseqColumn.ColumnName))
            prmInsert.AddDataParameter("@numsubrptid", SqlDbType.Decimal, CurrentRow(subrptseqColumn.ColumnName))
            prmInsert.AddDataParameter("@numrptid", SqlDbType.Decimal, CurrentRow(subrptreportseqColumn.ColumnName))
            prmInsert.AddDataParameter("@strsubrpttitle", SqlDbType.NVarChar, CurrentRow(subrpttitleColumn.ColumnName))
            prmInsert.AddDataParameter("@strsubrptpath", SqlDbType.NVarChar, CurrentRow(subrptpathColumn.ColumnName))
            prmInsert.AddDataParameter("@strsubrptdatasrc", SqlDbType.NVarChar, CurrentRow(subrptdatasourceColumn.ColumnName))
            prmInsert.AddDataParameter("@strsubrptalttitle", SqlDbType.NVarChar, CurrentRow(subrptalttitleColumn.ColumnName))
            prmInsert.AddDataParameter("@strsubrptaltpath", SqlDbType.NVarChar, CurrentRow(subrptaltpathColumn.ColumnName))
            prmInsert.AddDataParameter("@strsubrptaltdatasrc", SqlDbType.NVarChar, CurrentRow(subrptaltdatasourceColumn.ColumnName))
            prmInsert.AddDataParameter("@bitsubrepisspecial", SqlDbType.Bit, CurrentRow(subrptisspecialColumn.ColumnName))
            prmInsert.AddDataParameter("@intsubrptorder", SqlDbType.Int, CurrentRow(subrptorderColumn.ColumnName))
            prmInsert.AddDataParameter("@numsubrepparentrptid", SqlDbType.Decimal, CurrentRow(subrptparentsubrptColumn.ColumnName))
            ' Once stored the row is no longer new: a later fill must not mark it for insertion again.
            CurrentRow(NewRowColumn.ColumnName) = 0

            Return pDataManip.ExecuteSPDisconnectCommandNonQuery(pDataManip.OwnerSP & "spWm_insertsubreports", prmInsert.GetParameterColection) > 0
        Catch Ex As Exception
            SD.Util.CatchException(Ex)
        End Try
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function


    ''' <summary>
    ''' Sends the editable columns of the row to spWm_updatesubreports, including its existing
    ''' subrptseq, and returns True only when at least one row was affected. Unlike InsertRow, it
    ''' takes no new id and leaves the NewRow flag as it is; an exception yields the default False.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        Try

            CurrentRow = dr
            Dim prmUpdate As SD.DataParam
            prmUpdate = pDataManip.CreateParameterManip()
            prmUpdate.AddDataParameter("@intcmpseq", SqlDbType.Int, CurrentRow(subrptcmpseqColumn.ColumnName))
            prmUpdate.AddDataParameter("@numsubrptid", SqlDbType.Decimal, CurrentRow(subrptseqColumn.ColumnName))
            prmUpdate.AddDataParameter("@numrptid", SqlDbType.Decimal, CurrentRow(subrptreportseqColumn.ColumnName))
            prmUpdate.AddDataParameter("@strsubrpttitle", SqlDbType.NVarChar, CurrentRow(subrpttitleColumn.ColumnName))
            prmUpdate.AddDataParameter("@strsubrptpath", SqlDbType.NVarChar, CurrentRow(subrptpathColumn.ColumnName))
            prmUpdate.AddDataParameter("@strsubrptdatasrc", SqlDbType.NVarChar, CurrentRow(subrptdatasourceColumn.ColumnName))
            prmUpdate.AddDataParameter("@strsubrptalttitle", SqlDbType.NVarChar, CurrentRow(subrptalttitleColumn.ColumnName))
            prmUpdate.AddDataParameter("@strsubrptaltpath", SqlDbType.NVarChar, CurrentRow(subrptaltpathColumn.ColumnName))
            prmUpdate.AddDataParameter("@strsubrptaltdatasrc", SqlDbType.NVarChar, CurrentRow(subrptaltdatasourceColumn.ColumnName))
            prmUpdate.AddDataParameter("@bitsubrepisspecial", SqlDbType.Bit, CurrentRow(subrptisspecialColumn.ColumnName))
            prmUpdate.AddDataParameter("@intsubrptorder", SqlDbType.Int, CurrentRow(subrptorderColumn.ColumnName))
            prmUpdate.AddDataParameter("@numsubrepparentrptid", SqlDbType.Decimal, CurrentRow(subrptparentsubrptColumn.ColumnName))

            Return pDataManip.ExecuteSPDisconnectCommandNonQuery(pDataManip.OwnerSP & "spWm_updatesubreports", prmUpdate.GetParameterColection) > 0
        Catch Ex As Exception
            SD.Util.CatchException(Ex)
        End Try
    End Function

    ''' <summary>
    ''' Moves rows that the procedure flagged with NewRow = 1 into the Added row state instead of
    ''' Unchanged, numbers their order, and stamps them with the given company sequence. Rows that
    ''' are not flagged keep the values they were loaded with.
    ''' </summary>
    Private Sub sSetRowChanged(ByVal cmpSeq As Integer)

        Dim i As Integer

        For Each dr As DSInitialization.spwm_getstdsubreportsRow In Rows
            If dr(NewRowColumn.ColumnName) = 1 Then
                dr.SetAdded()
                i = i + 1
                ' The counter advances only for flagged rows. For example, flags 0, 1, 0, 1 give
                ' the second row order 1 and the fourth row order 2, whatever orders the other
                ' rows hold.
                dr("subrptorder") = i
                dr("subrptcmpseq") = cmpSeq
            End If
        Next

    End Sub

    ''' <summary>
    ''' Checks the proposed value for the six title, path and data source columns before it is
    ''' stored. An empty value sets that column's localized error message and a non-empty one clears
    ''' it with an empty string, so each column's error reflects its latest edit. The change itself
    ''' is not cancelled, so an empty value is still stored.
    ''' </summary>
    Private Sub BLSubReportLayoutByMenu_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging

        Select Case e.Column.ColumnName
            Case Me.subrptalttitleColumn.ColumnName
                ' Only this check passes True as the second argument to IsStringEmpty; the other
                ' five use the one-argument form.
                If SD.Util.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.AltSubReportTitleCannotBeEmpty)
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case Me.subrptpathColumn.ColumnName
                If SD.Util.IsStringEmpty(e.ProposedValue) Then
                    e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.SubReportPathCannotBeEmpty)
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case Me.subrpttitleColumn.ColumnName
                If SD.Util.IsStringEmpty(e.ProposedValue) Then
                    e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.SubReportTitleCannotBeEmpty)
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case Me.subrptdatasourceColumn.ColumnName
                If SD.Util.IsStringEmpty(e.ProposedValue) Then
                    e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.SubReportDataSourceCannotBeEmpty)
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case Me.subrptaltpathColumn.ColumnName
                If SD.Util.IsStringEmpty(e.ProposedValue) Then
                    e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.AltSubReportPathCannotBeEmpty)
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case Me.subrptaltdatasourceColumn.ColumnName
                If SD.Util.IsStringEmpty(e.ProposedValue) Then
                    e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.AltSubReportDataSourceCannotBeEmpty)
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Asks spWm_GetStdRptName for a single value, given the company, report id and path, and
    ''' returns it as text. Only a ConstraintException is caught, and it gives String.Empty; any
    ''' other failure, including an unset data access object, reaches the caller.
    ''' </summary>
    Public Function GetStdRptName(ByVal intCmpSeq As Integer, ByVal numRptId As Long, ByVal strRptPath As String) As String
        Try
            Dim prmGet As SD.DataParam
            prmGet = pDataManip.CreateParameterManip()
            prmGet.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            prmGet.AddDataParameter("@numRptId", SqlDbType.Decimal, numRptId)
            prmGet.AddDataParameter("@strRptPath", SqlDbType.NVarChar, strRptPath)
            Dim strRes As String
            strRes = CStr(pDataManip.ExecuteSPDisconnectCommandScalar(pDataManip.OwnerSP & "spWm_GetStdRptName", prmGet.GetParameterColection))
            prmGet.Dispose()
            Return strRes
        Catch ex As Data.ConstraintException
            SD.Util.CatchException(ex)
        End Try

        Return String.Empty
    End Function

End Class
