' Holds the item lines of one shelf stock template for the current company. Fill loads the lines
' of the template whose sequence is passed as TrxID. FillShelfStockTemplateDetailByCatalog reloads
' the table from a catalog-based procedure and sends the lines held before the reload as a table
' parameter. DeleteRow removes one line in the database by its original keys, while InsertRow and
' UpdateRow return True without a database call. New lines start with zero price and quantity, and
' an empty item code marks a column error.
Imports SD, SD.ClassManip, System.Data.SqlClient, System.Linq

Public Class BLShelfStockTemplateDetail
    Inherits DSInitialization.spwm_FillShelfStockTemplateDetailDataTable
    Implements SD.ClassManip.IMyUtil

    Private pDataManip As SD.DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    ''' <summary>
    ''' Set by DeleteRow to the row being removed so the typed column accessors read its values.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_FillShelfStockTemplateDetailRow

    Sub New()
        MyBase.New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub

    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal Value As SD.DataManip)
            pDataManip = Value
        End Set
    End Property

    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting

        pDataManip = New SD.DataManip(SetSettings)

    End Sub

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

        CurrentRow = dr

        Dim SqlPrm As SD.DataParam

        Try
            SqlPrm = pDataManip.CreateParameterManip
            ' The company comes from the settings, while the template and line keys come from the
            ' row.
            SqlPrm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            ' The original versions are used because a deleted row throws when its current values
            ' are read.
            SqlPrm.AddDataParameter("@intChSeq", SqlDbType.Decimal, CurrentRow(fk_sth_seqColumn.ColumnName, System.Data.DataRowVersion.Original))
            SqlPrm.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow(std_seqColumn.ColumnName, System.Data.DataRowVersion.Original))
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_deleteShelfStockTemplateDetail", SqlPrm.GetParameterColection)
            SqlPrm.Dispose()

        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        End Try

        Return True
    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

        MyUtil.Clear()
        Dim sqlprm As SD.DataParam = pDataManip.CreateParameterManip
        Try
            sqlprm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            ' TrxID is the template sequence, and the company again comes from AppSettings.
            sqlprm.AddDataParameter("@intSthseq", SqlDbType.Decimal, TrxID)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillShelfStockTemplateDetail", CommandType.StoredProcedure, sqlprm.GetParameterColection)
            sqlprm.Dispose()

            ' An empty template and a failure both return False.
            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        End Try

    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find


    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult


    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass


    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        Return True

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil

    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        Return True
    End Function

    ''' <summary>
    ''' Runs before each cell change. Only the item code is checked: an empty proposed value sets an
    ''' error, and any other value clears it. The change is not blocked.
    ''' </summary>
    Private Sub BlShelfStockTemplateDetail_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Dim mySColumn As String = e.Column.ColumnName

        If mySColumn = Me.ia_item_codeColumn.ColumnName Then
            If Util.IsStringEmpty(e.ProposedValue, True) = True Then
                e.Row.SetColumnError(e.Column, "Item cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fires when NewRow builds a row, before it is added, so price and quantity hold 0 rather than
    ''' DBNull unless the caller sets them.
    ''' </summary>
    Private Sub BLTrxCharges_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles Me.TableNewRow
        e.Row(std_item_priceColumn.ColumnName) = 0
        e.Row(Me.std_qtyColumn.ColumnName) = 0
    End Sub

    Public Function FillShelfStockTemplateDetailByCatalog(ByVal intSthSeq As Integer, intCustAuxId As Integer, intCCId As Integer) As Boolean
        ' A snapshot of the current lines is taken before MyUtil.Clear empties the table.
        Dim tmp As DataTable = New DataTable

        ' Select skips rows marked Deleted. With no rows left, a table is built from this table's
        ' column names and types only, so the table parameter still has a shape.
        If Me.Select("1=1").Count > 0 Then
            tmp = Me.Select("1=1").CopyToDataTable
        Else
            For Each dc As DataColumn In Me.Columns
                tmp.Columns.Add(dc.ColumnName, dc.DataType)
            Next
        End If
        ' Clear has to run after the snapshot. Run earlier, it would leave an empty table to send.
        MyUtil.Clear()
        Dim SqlPrm As SD.DataParam = Nothing
        Try

            SqlPrm = pDataManip.CreateParameterManip
            SqlPrm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            SqlPrm.AddDataParameter("@intCustAuxId", SqlDbType.Decimal, intCustAuxId)
            SqlPrm.AddDataParameter("@intCCId", SqlDbType.Decimal, intCCId)
            SqlPrm.AddDataParameter("@intSthSeq", SqlDbType.Decimal, intSthSeq)
            SqlPrm.AddDataParameter("@dtShelfStockTemplateDetail", SqlDbType.Structured, tmp)

            ' The table is refilled only from what the procedure returns. The snapshot is not
            ' merged back, so Rows.Count reflects the returned rows alone.
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillShelfStockTemplateDetailByCatalog ", CommandType.StoredProcedure _
                                                 , SqlPrm.GetParameterColection)

            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        Finally
            ' Disposes the parameter list on every path, including failures and the early Returns.
            If SqlPrm IsNot Nothing Then SqlPrm.Dispose()
        End Try

    End Function
End Class
