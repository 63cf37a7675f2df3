' Manages the report layouts attached to a menu, using this class as the typed DataTable that both
' receives stored-procedure results and supplies rows to save. Fill loads the layouts for a menu
' and company sequence, then turns rows flagged as new into Added rows numbered in order. Edited
' and removed rows are written by UpdateRow and DeleteRow. A ColumnChanging handler records column
' errors when required text fields are blanked. The constructor creates no DataManip, so
' SetMainSetting or the DataManip setter must run before any database method.
Imports SD.ClassManip
Imports SD
Imports SD.Util

Public Class BlReportLayoutByMenu
  Inherits DSInitialization.spwm_GetAllReportLayoutByMenuDataTable
  Implements SD.ClassManip.IMyUtil
#Region " Class Member Declarations "
  ''' <summary>
  ''' Holds the database access object, which is Nothing until SetMainSetting or the DataManip
  ''' property supplies one.
  ''' </summary>
  Private pDataManip As SD.DataManip
  Dim pMyUtil As SD.ClassManip.MyUtil
  ''' <summary>
  ''' Holds the row being turned into parameters. Insert, update and delete each set it at their
  ''' start, and only DeleteRow clears it.
  ''' </summary>
  Dim CurrentRow As DSInitialization.spwm_GetAllReportLayoutByMenuRow
  Public Sub New()
    '//
    pMyUtil = New SD.ClassManip.MyUtil(Me)
  End Sub

  Public Property DataManip() As SD.DataManip Implements ClassManip.IMyUtil.DataManip
    Get
      Return Me.pDataManip
    End Get
    Set(ByVal value As SD.DataManip)
      Me.pDataManip = value
    End Set
  End Property

  Public Function MyUtil() As SD.ClassManip.MyUtil Implements ClassManip.IMyUtil.MyUtil
    Return Me.pMyUtil
  End Function

  Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
    Me.pDataManip = New SD.DataManip(SetSettings)
  End Sub

#End Region

#Region "Interface Methods"
  Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements ClassManip.IMyUtil.DeleteRow

    '//
    CurrentRow = DirectCast(dr, DSInitialization.spwm_GetAllReportLayoutByMenuRow)
    Dim ObjParam As DataParam = Me.DataManip.CreateParameterManip

    ' A deleted row's current values cannot be read, so the key and company sequence come from the
    ' Original version, which holds the values as last loaded or accepted.
    ObjParam.AddDataParameter("@numrptid", SqlDbType.Decimal, CurrentRow(rptseqColumn.ColumnName, DataRowVersion.Original))
    ObjParam.AddDataParameter("@intcmpseq", SqlDbType.Int, CurrentRow(rptcmpseqColumn.ColumnName, DataRowVersion.Original))

    ' The affected-row count is kept in MyUtil, and the result is True only if the procedure
    ' removed at least one row. No exception is caught here.
    Me.MyUtil.LastQueryRowCount = Me.DataManip.ExecuteSPCommandNonQuery( _
            Me.DataManip.OwnerSP & "spwm_deletereportlayoutbymenu", _
            ObjParam.GetParameterColection)
    ObjParam.Dispose()


    '//
    CurrentRow = Nothing

    '//
    Return MyUtil.LastQueryRowCount > 0


  End Function

  ''' <summary>
  ''' This overload always returns False; loading is done by the overload that takes a menu id and
  ''' company sequence.
  ''' </summary>
  Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements ClassManip.IMyUtil.Fill
    Return False
  End Function

  Public Function Fill(ByVal dblMenuId As Double, ByVal CmpSeq As Integer) As Boolean
    Try
      Dim objParam As DataParam = Me.pDataManip.CreateParameterManip
      objParam.AddDataParameter("@numMenuId", SqlDbType.NVarChar, dblMenuId)
      objParam.AddDataParameter("@intcmpseq", SqlDbType.Int, CmpSeq)
      pDataManip.FillDisconnectedDataTable(Me, Me.pDataManip.OwnerSP & "spwm_getallreportlayoutbymenu", CommandType.StoredProcedure, objParam.GetParameterColection)
      objParam.Dispose()

      '//
      If Me.Rows.Count > 0 Then

        ' Rows flagged as new are converted to Added rows and given their order and company
        ' sequence only after a non-empty load.
        sSetRowChanged(CmpSeq)
        '//
        Return True
      Else
        Return False
      End If
    Catch Ex As System.Data.ConstraintException
      ' A constraint violation during the load goes to the shared handler. The function then ends
      ' without a return value and so yields False.
      Dim ErrorMsg() As System.Data.DataRow
      ErrorMsg = Me.GetErrors
      SD.Util.MyUtil.CatchException(Ex)
    End Try
  End Function

  Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements ClassManip.IMyUtil.Find
    Return Nothing
  End Function

  Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements ClassManip.IMyUtil.FindResult
    Return Nothing
  End Function

  Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements ClassManip.IMyUtil.InitializeClass
    ' Names this table's audit columns for creator, creation date, updater and update date on the
    ' MyUtil passed in.
    Dim tstatus As New TableStatusFields
    tstatus.CreateBy = "rptl_addUser"
    tstatus.CreateByDate = "rptl_addDate"
    tstatus.UpdateBy = "rptl_updUser"
    tstatus.UpdateByDate = "rptl_updDate"
    _MyUtil.StatusFields = tstatus
  End Sub

  Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements ClassManip.IMyUtil.InsertRow

    '//
    Try
      CurrentRow = DirectCast(dr, DSInitialization.spwm_GetAllReportLayoutByMenuRow)
      Dim ObjParam As DataParam = Me.pDataManip.CreateParameterManip
      ' The new key is drawn from the sequence before the parameters are built, so the row and the
      ' stored record share the same rptseq value.
      CurrentRow(rptseqColumn.ColumnName) = MyUtil.GetSequence(True, "swm_ReportLayout")
      ObjParam.AddDataParameter("@numrptid", SqlDbType.Decimal, CurrentRow(rptseqColumn.ColumnName))
      ObjParam.AddDataParameter("@intcmpseq", SqlDbType.Int, CurrentRow(rptcmpseqColumn.ColumnName))
      ObjParam.AddDataParameter("@strmnuname", SqlDbType.NVarChar, CurrentRow(rptmenunameColumn.ColumnName))
      ObjParam.AddDataParameter("@nummnuid", SqlDbType.Decimal, CurrentRow(menuidColumn.ColumnName))
      ObjParam.AddDataParameter("@strmnutitle", SqlDbType.NVarChar, CurrentRow(rpttitleColumn.ColumnName))
      ObjParam.AddDataParameter("@straltmnutitle", SqlDbType.NVarChar, CurrentRow(rptalttitleColumn.ColumnName))
      ObjParam.AddDataParameter("@strrptpath", SqlDbType.NVarChar, CurrentRow(rptpathColumn.ColumnName))
      ObjParam.AddDataParameter("@straltrptpath", SqlDbType.NVarChar, CurrentRow(rptaltpathColumn.ColumnName))
      ObjParam.AddDataParameter("@strrptdatasource", SqlDbType.NVarChar, CurrentRow(rptdatasrcColumn.ColumnName))
      ObjParam.AddDataParameter("@straltrptdatasource", SqlDbType.NVarChar, CurrentRow(rptaltdatasrcColumn.ColumnName))
      ObjParam.AddDataParameter("@bitrptisspecial", SqlDbType.Bit, CurrentRow(rptisspecialColumn.ColumnName))
      ObjParam.AddDataParameter("@intrptorder", SqlDbType.Int, CurrentRow(rptorderColumn.ColumnName))
      ObjParam.AddDataParameter("@numfkrptid", SqlDbType.Decimal, CurrentRow(rptparentrptColumn.ColumnName))
      ObjParam.AddDataParameter("@intBluetooth", SqlDbType.Int, CurrentRow(rptBluetoothColumn.ColumnName))
      ObjParam.AddDataParameter("@intPaperWidth", SqlDbType.Int, CurrentRow(rptPaperWidthColumn.ColumnName))
      ObjParam.AddDataParameter("@intActive", SqlDbType.Int, CurrentRow(rptActiveColumn.ColumnName))
      ObjParam.AddDataParameter("@strOfflineLayout", SqlDbType.NVarChar, CurrentRow(rptOfflineLayoutColumn.ColumnName))
      ' Once stored the row is no longer new: a later fill must not mark it for insertion again.
      CurrentRow(NewRowColumn.ColumnName) = 0

      ' Success means the procedure reported at least one affected row. Any exception goes to the
      ' shared handler, and the function falls through to its default of False.
      Return Me.pDataManip.ExecuteSPDisconnectCommandNonQuery( _
              Me.pDataManip.OwnerSP & "spwm_insertreportlayoutbymenu", ObjParam.GetParameterColection) > 0
    Catch ex As Exception
      SD.Util.MyUtil.CatchException(ex)
    Finally

    End Try

  End Function

  Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements ClassManip.IMyUtil.UpdateRow

    '//
    Try
      ' Every column is sent from the row's current values, including the existing key, which is
      ' not regenerated as it is on insert.
      CurrentRow = DirectCast(dr, DSInitialization.spwm_GetAllReportLayoutByMenuRow)
      '//
      Dim ObjParam As DataParam = Me.pDataManip.CreateParameterManip

      '//
      ObjParam.AddDataParameter("@numrptid", SqlDbType.Decimal, CurrentRow(rptseqColumn.ColumnName))
      ObjParam.AddDataParameter("@intcmpseq", SqlDbType.Int, CurrentRow(rptcmpseqColumn.ColumnName))
      ObjParam.AddDataParameter("@strmnuname", SqlDbType.NVarChar, CurrentRow(rptmenunameColumn.ColumnName))
      ObjParam.AddDataParameter("@nummnuid", SqlDbType.Decimal, CurrentRow(menuidColumn.ColumnName))
      ObjParam.AddDataParameter("@strmnutitle", SqlDbType.NVarChar, CurrentRow(rpttitleColumn.ColumnName))
      ObjParam.AddDataParameter("@straltmnutitle", SqlDbType.NVarChar, CurrentRow(rptalttitleColumn.ColumnName))
      ObjParam.AddDataParameter("@strrptpath", SqlDbType.NVarChar, CurrentRow(rptpathColumn.ColumnName))
      ObjParam.AddDataParameter("@straltrptpath", SqlDbType.NVarChar, CurrentRow(rptaltpathColumn.ColumnName))
      ObjParam.AddDataParameter("@strrptdatasource", SqlDbType.NVarChar, CurrentRow(rptdatasrcColumn.ColumnName))
      ObjParam.AddDataParameter("@straltrptdatasource", SqlDbType.NVarChar, CurrentRow(rptaltdatasrcColumn.ColumnName))
      ObjParam.AddDataParameter("@bitrptisspecial", SqlDbType.Bit, CurrentRow(rptisspecialColumn.ColumnName))
      ObjParam.AddDataParameter("@intrptorder", SqlDbType.Int, CurrentRow(rptorderColumn.ColumnName))
      ObjParam.AddDataParameter("@numfkrptid", SqlDbType.Decimal, CurrentRow(rptparentrptColumn.ColumnName))
      ObjParam.AddDataParameter("@intBluetooth", SqlDbType.Int, CurrentRow(rptBluetoothColumn.ColumnName))
      ObjParam.AddDataParameter("@intPaperWidth", SqlDbType.Int, CurrentRow(rptPaperWidthColumn.ColumnName))
      ObjParam.AddDataParameter("@intActive", SqlDbType.Int, CurrentRow(rptActiveColumn.ColumnName))
      ObjParam.AddDataParameter("@strOfflineLayout", SqlDbType.NVarChar, CurrentRow(rptOfflineLayoutColumn.ColumnName))

      ' Unlike DeleteRow, this leaves MyUtil's affected-row count unchanged. The result is True
      ' only when at least one row changed.
      Return Me.pDataManip.ExecuteSPDisconnectCommandNonQuery( _
              Me.pDataManip.OwnerSP & "spwm_updatereportlayoutbymenu", ObjParam.GetParameterColection) > 0
    Catch ex As Exception
      SD.Util.MyUtil.CatchException(ex)
    Finally

    End Try

  End Function
#End Region

  ''' <summary>
  ''' Turns each row whose NewRow column is 1 into a pending insert and numbers those rows from 1 in
  ''' table order. For example, flagged rows in the second and fifth positions get rptorder 1 and 2,
  ''' while unflagged rows keep their loaded order.
  ''' </summary>
  Private Sub sSetRowChanged(ByVal cmpSeq As Integer)
    ' This local shadows the class field of the same name, so the loop leaves the field untouched.
    Dim CurrentRow As DSInitialization.spwm_GetAllReportLayoutByMenuRow
    Dim c As Integer

    For Each CurrentRow In Me.Rows
      If CurrentRow(NewRowColumn.ColumnName) = 1 Then 'New Row
        ' SetAdded works only on an Unchanged row, so AcceptChanges must come first. The order and
        ' company sequence are assigned afterwards, and the row stays Added.
        CurrentRow.AcceptChanges()
        CurrentRow.SetAdded()
        c += 1
        CurrentRow(rptorderColumn.ColumnName) = c
        CurrentRow(rptcmpseqColumn.ColumnName) = cmpSeq
      End If
    Next

  End Sub

  ''' <summary>
  ''' Validates the six required text columns as they change. An empty proposed value sets a
  ''' localized column error on the row, and a non-empty one clears it with an empty string. The
  ''' change itself is not cancelled, so the blank value still reaches the row and the error stays
  ''' there for GetErrors to report.
  ''' </summary>
  Private Sub BlReportLayoutByMenu_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
    Dim colName As String
    colName = e.Column.ColumnName
    If (colName = rptalttitleColumn.ColumnName) Then
      ' Only the alternate title check passes the extra True argument to IsStringEmpty.
      If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
        e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.AltReportTitleCannotBeEmpty)
      Else
        e.Row.SetColumnError(e.Column, "")
      End If
    ElseIf (colName = rptpathColumn.ColumnName) Then
      If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue) Then
        e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.ReportPathCannotBeEmpty)
      Else
        e.Row.SetColumnError(e.Column, "")
      End If
    ElseIf (colName = rpttitleColumn.ColumnName) Then
      If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue) Then
        e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.ReportTitleCannotBeEmpty)
      Else
        e.Row.SetColumnError(e.Column, "")
      End If
    ElseIf (colName = rptdatasrcColumn.ColumnName) Then
      If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue) Then
        e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.ReportDataSourceCannotBeEmpty)
      Else
        e.Row.SetColumnError(e.Column, "")
      End If
    ElseIf (colName = rptaltpathColumn.ColumnName) Then
      If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue) Then
        e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.AltReportPathCannotBeEmpty)
      Else
        e.Row.SetColumnError(e.Column, "")
      End If
    ElseIf (colName = rptaltdatasrcColumn.ColumnName) Then
      If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue) Then
        e.Row.SetColumnError(e.Column, My.Resources.ResCommon_text.AltReportDataSourceCannotBeEmpty)
      Else
        e.Row.SetColumnError(e.Column, "")
      End If
    End If
  End Sub

  ''' <summary>
  ''' Looks up the id of the menu with the given name through a scalar procedure. Val turns the
  ''' returned value into a number by parsing the leading digits of its text form.
  ''' </summary>
  Public Function GetMenuId(ByVal strMenuName As String) As Long

    Dim intMenuId As Long
    Try

      Dim objParam As DataParam = Me.pDataManip.CreateParameterManip
      objParam.AddDataParameter("@StrMnuName", SqlDbType.NVarChar, strMenuName)
      intMenuId = Val(Me.pDataManip.ExecuteSPDisconnectCommandScalar( _
      Me.pDataManip.OwnerSP & "Spwm_GetMenuId", objParam.GetParameterColection))

      Return intMenuId

    Catch ex As ConstraintException
      SD.Util.MyUtil.CatchException(ex)
    End Try

    ' Returning Nothing from a Long function yields 0, which is the result after a caught
    ' constraint exception.
    Return Nothing

  End Function
End Class
