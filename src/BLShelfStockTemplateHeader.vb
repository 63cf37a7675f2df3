Imports System.Data.SqlDbType
Imports MobileAdmin.DSInitialization
Imports MobileAdmin.DSInitializationTableAdapters
#Region "BLShelfStockTemplate"
Public Class BLShelfStockTemplateHeader
    Inherits DSInitialization.spwm_FillShelfStockTemplateHeaderDataTable
    Implements SD.ClassManip.IMyUtil
    ''' <summary>
    ''' Connection helper used by every stored procedure and query in this class. It is built from
    ''' the application-wide settings when the object is created, and SetMainSetting or the
    ''' DataManip setter replace it, so a settings change reaches only calls made afterwards.
    ''' </summary>
    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)
    ''' <summary>
    ''' MyUtil helper bound to this table. Fill clears it, InsertRow draws new sequences from it,
    ''' and InsertRow and UpdateRow record their last row count on it.
    ''' </summary>
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)
    ''' <summary>
    ''' Typed view of the row passed to DeleteRow, InsertRow or UpdateRow. It is set at the start of
    ''' each call and reset to Nothing after a successful insert or update.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_FillShelfStockTemplateHeaderRow

    ''' <summary>
    ''' Detail lines that InsertRow and UpdateRow send with the header as a table-valued parameter.
    ''' It starts as an empty DataTable, so the caller has to assign the lines that belong to the
    ''' header before saving it.
    ''' </summary>
    Private _dtShelfStockTemplateDetail As DataTable = New DataTable

    Public Property dtShelfStockTemplateDetail() As DataTable
        Get


            Return _dtShelfStockTemplateDetail
        End Get

        Set(ByVal value As DataTable)
            _dtShelfStockTemplateDetail = value
        End Set
    End Property

    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return (pDataManip)
        End Get

        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set

    End Property

    ''' <summary>
    ''' Rebuilds only the data helper from the given settings; the MyUtil helper created with this
    ''' object stays the same.
    ''' </summary>
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub

    ''' <summary>
    ''' Deletes by key only: the company sequence and the row's sth_seq go to the delete procedure.
    ''' The result is True whenever the call raises no exception, because, unlike UpdateRow, the
    ''' affected row count is not checked.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        CurrentRow = dr
        Try
            Dim dm As SD.DataParam = pDataManip.CreateParameterManip()
            'RP-978
            dm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)

            dm.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow.sth_seq)

            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_deleteShelfStockTemplateHeader", dm.GetParameterColection)
            dm.Dispose()

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Loads one header into this table through the fill procedure, which receives the company, the
    ''' current sequence TrxID and the navigation direction State. The table is reset through MyUtil
    ''' first. The method returns True only when at least one row comes back, so False means either
    ''' no record in that direction or a caught exception.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

        MyUtil.Clear()

        Dim dm As SD.DataParam = Me.pDataManip.CreateParameterManip()
        Try
            'RP-978
            dm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)

            dm.AddDataParameter("@intCurrentID", SqlDbType.Decimal, TrxID)

            ' State is an enum and is passed as its integer value.
            dm.AddDataParameter("@intNavType", SqlDbType.Int, State)

            pDataManip.FillDisconnectedDataTable(Me, String.Concat(pDataManip.OwnerSP, "spwm_FillShelfStockTemplateHeader"), System.Data.CommandType.StoredProcedure, dm.GetParameterColection)
            dm.Dispose()
            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return False

            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds the search query as text. It starts with the fixed column list, then adds one pair of
    ''' partner columns chosen by par_ShelfStockCountTemplateBy: 0 adds customer category, 1 adds
    ''' customer, 2 adds activity, and any other value adds none. All three IIf calls are evaluated,
    ''' but each tests a different value, so at most one pair appears. For a value of 1 the list
    ''' reads [Sequence], [Date], [Description], [Custumer Id], [customer Name], [Currency Seq] and
    ''' onward.
    ''' </summary>
    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
        Dim dt As DataTable
        Try
            ' strSql and strDefaultQuery are appended right after the view name with nothing
            ' between them, so any WHERE text they carry must be complete and correctly spaced by
            ' the caller. The ORDER BY on [Sequence] is always added last. On failure the method
            ' returns Nothing.
            dt = DataManip.CreateDisconnectedDataTable("select [Sequence], [Date], [Description], " & _
                                                  IIf(AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 1, _
                                                      " [Custumer Id], [customer Name], ", "") & _
                                                  IIf(AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 0, _
                                                      " [Customer Category Id], [Customer Category Name], ", "") & " " & _
                                                  IIf(AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 2, _
                                                      " [Activity Id], [Activity Name], ", "") & _
                                                  " [Currency Seq], [Currency Code], [Currency Name], [Currency Decimal], " & _
                                                  "[Created By], [Created On], [Modified By], [Modified On] " & _
                                                   " From " & DataManip.OwnerSP & "vwwm_ShelfStockTemplate " & _
                                                  strSql & strDefaultQuery & " order by [Sequence] asc", _
                                                  CommandType.Text)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            dt = Nothing
        End Try
        Return dt
    End Function

    Public Function FindResult(ByVal strSql As String, _
                          ByVal strDefaultQuery As String) As System.Data.DataTable _
                         Implements SD.ClassManip.IMyUtil.FindResult
        ' Gives the same table Find returns, with no further filtering.
        Return Me.Find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Registers with the given MyUtil the column names that hold the creating user and date and
    ''' the last updating user and date for this table.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
        Dim tsf As SD.ClassManip.TableStatusFields
        tsf.CreateBy = "sth_addUser"
        tsf.CreateByDate = "sth_addDate"
        tsf.UpdateBy = "sth_updUser"
        tsf.UpdateByDate = "sth_updDate"
        _MyUtil.StatusFields = tsf
    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = dr
        Dim dm As SD.DataParam = DataManip.CreateParameterManip()

        Try
            ' The new key comes from MyUtil.GetSequence for swm_ShelfStockTemplateHeader. It is
            ' written into the row before the parameters are built, so @intSthSeq carries it and
            ' the in-memory row keeps the same key the database receives.
            CurrentRow.Item(sth_seqColumn.ColumnName) = MyUtil.GetSequence(True, "swm_ShelfStockTemplateHeader")

            'RP-978
            dm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)

            dm.AddDataParameter("@intSthSeq", SqlDbType.Decimal, CurrentRow.Item(sth_seqColumn.ColumnName))
            ' All three partner keys (customer, customer category and activity) are sent on every
            ' insert, whatever par_ShelfStockCountTemplateBy is set to.
            dm.AddDataParameter("@intCustAuxId", SqlDbType.Int, CurrentRow.Item(fk_cust_aux_idColumn.ColumnName))
            dm.AddDataParameter("@intCcId", SqlDbType.Int, CurrentRow.Item(fk_cc_idColumn.ColumnName))
            dm.AddDataParameter("@intActId", SqlDbType.Int, CurrentRow.Item(fk_act_idColumn.ColumnName))
            dm.AddDataParameter("@intCuraSeq", SqlDbType.Int, CurrentRow.Item(fk_cura_seqColumn.ColumnName))
            dm.AddDataParameter("@dteDate", SqlDbType.DateTime, CurrentRow.Item(sth_dateColumn.ColumnName))
            dm.AddDataParameter("@strDesc", SqlDbType.NVarChar, CurrentRow.Item(sth_descColumn.ColumnName))

            ' The header and its detail lines travel in one procedure call.
            ' dtShelfStockTemplateDetail goes as a Structured parameter, so its columns must fit
            ' the table type the procedure declares.
            dm.AddDataParameter("@dtShelfStockTemplateDetail", SqlDbType.Structured, dtShelfStockTemplateDetail)
            ' The count is kept on MyUtil for callers, but InsertRow reports success whatever its
            ' value.
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_insertShelfStockTemplateHeader", dm.GetParameterColection)
            dm.Dispose()

            CurrentRow = Nothing
            Return (True)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)

            Return (False)
        End Try
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return (pMyUtil)
    End Function


    ''' <summary>
    ''' Sends the same parameter set as InsertRow but keeps the row's existing sth_seq. Success
    ''' needs a positive value back from the update procedure: 1 gives True, and 0 gives False, as
    ''' does any caught exception.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        CurrentRow = dr
        Dim dm As SD.DataParam = DataManip.CreateParameterManip()
        Try
            'RP-978
            dm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)


            dm.AddDataParameter("@intSthSeq", SqlDbType.Decimal, CurrentRow.Item(sth_seqColumn.ColumnName))
            dm.AddDataParameter("@intCustAuxId", SqlDbType.Int, CurrentRow.Item(fk_cust_aux_idColumn.ColumnName))
            dm.AddDataParameter("@intCcId", SqlDbType.Int, CurrentRow.Item(fk_cc_idColumn.ColumnName))
            dm.AddDataParameter("@intActId", SqlDbType.Int, CurrentRow.Item(fk_act_idColumn.ColumnName))
            dm.AddDataParameter("@intCuraSeq", SqlDbType.Int, CurrentRow.Item(fk_cura_seqColumn.ColumnName))
            dm.AddDataParameter("@dteDate", SqlDbType.DateTime, CurrentRow.Item(sth_dateColumn.ColumnName))
            dm.AddDataParameter("@strDesc", SqlDbType.NVarChar, CurrentRow.Item(sth_descColumn.ColumnName))

            dm.AddDataParameter("@dtShelfStockTemplateDetail", SqlDbType.Structured, dtShelfStockTemplateDetail)
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_updateShelfStockTemplateHeader", dm.GetParameterColection)
            dm.Dispose()
            CurrentRow = Nothing
            Return (0 < MyUtil.LastQueryRowCount)


        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)

            Return (False)
        End Try
    End Function
    ''' <summary>
    ''' Validates edits as they happen by setting or clearing a column error, where an empty message
    ''' clears it. Date and currency code are always required. Of the partner names, only the one
    ''' matching par_ShelfStockCountTemplateBy is required: with a value of 0, an empty cc_name is
    ''' flagged, while an empty cust_name or act_name is accepted.
    ''' </summary>
    Private Sub BLShelfStockTemplateHeader_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Select Case e.Column.ColumnName
            Case sth_dateColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then e.Row.SetColumnError(e.Column, "Date cannot be empty") _
                Else e.Row.SetColumnError(e.Column, "")
            Case cura_code1Column.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then e.Row.SetColumnError(e.Column, "Currency cannot be empty") _
                Else e.Row.SetColumnError(e.Column, "")
            Case cc_nameColumn.ColumnName
                If AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 0 AndAlso SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then e.Row.SetColumnError(e.Column, "Client Category cannot be empty") _
                Else e.Row.SetColumnError(e.Column, "")
            Case cust_nameColumn.ColumnName
                If AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 1 AndAlso SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then e.Row.SetColumnError(e.Column, "Client cannot be empty") _
                Else e.Row.SetColumnError(e.Column, "")
            Case act_nameColumn.ColumnName
                If AppSettings.GetSettings.CompanyParams.par_ShelfStockCountTemplateBy = 2 AndAlso SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then e.Row.SetColumnError(e.Column, "Activity cannot be empty") _
                Else e.Row.SetColumnError(e.Column, "")

        End Select
    End Sub
End Class

#End Region
