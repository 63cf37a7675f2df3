' Loads and saves the device-token rows tied to one registration profile, using this class as its
' own typed DataTable so that stored-procedure results land directly in its rows. A DataManip
' built from the application settings at construction runs the fill and update calls, and
' SetMainSetting or the DataManip property can replace it. The MyUtil helper created over this
' table holds the last affected-row count. Callers fill the table by profile id, edit rows, then
' pass each changed row to UpdateRow. Insert and delete report success without contacting the
' database, and Find yields Nothing.
Imports SD.ClassManip
Imports SD
Imports SD.Util
Public Class BLRegProfilesTokens
Inherits DSInitialization.spwm_GetRegProfilesTokensDataTable
Implements IMyUtil
#Region " Class Member Declarations "
Private pDataManip As SD.DataManip
Dim pMyUtil As ClassManip.MyUtil
Dim CurrentRow As mobileadmin.DSInitialization.spwm_GetRegProfilesTokensRow
Public Sub New()
  MyBase.new()
  pDataManip = New SD.DataManip(AppSettings.GetSettings)
  pMyUtil = New ClassManip.MyUtil(Me)
End Sub
Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements ClassManip.IMyUtil.SetMainSetting
  pDataManip = New SD.DataManip(SetSettings)
End Sub
Public Property DataManip() As DataManip Implements ClassManip.IMyUtil.DataManip
  Get
    Return Me.pDataManip
  End Get
  Set(ByVal value As DataManip)
    Me.pDataManip = value
  End Set
End Property
#End Region

#Region "Interface Methods"

Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements ClassManip.IMyUtil.DeleteRow
  Return True
End Function

''' <summary>
''' The cursor state is ignored; this only reloads the profile given by TrxID.
''' </summary>
Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements ClassManip.IMyUtil.Fill
  Return Fill(TrxID)
End Function

Public Function Fill(ByVal TrxID As Double) As Boolean
  ' MyUtil is cleared before every load. The procedure's rows are then written into this table,
  ' and the result is True only when at least one row came back.
  MyUtil.Clear()
  Dim objParam As DataParam = Me.pDataManip.CreateParameterManip
  Try
    objParam.AddDataParameter("@intProfileID", SqlDbType.Decimal, TrxID)
    pDataManip.FillDisconnectedDataTable(Me, Me.pDataManip.OwnerSP & "spwm_GetRegProfilesTokens", CommandType.StoredProcedure, objParam.GetParameterColection)
    objParam.Dispose()
    If Me.Rows.Count > 0 Then
      Return True
    Else
      Return False
    End If

  Catch ex As Exception
    ' Any failure goes to the shared exception handler and is reported as False, the same as an
    ' empty result.
    SD.Util.MyUtil.CatchException(ex)
    Return False
  End Try
End Function

Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements ClassManip.IMyUtil.Find
  Return Nothing
End Function

Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements ClassManip.IMyUtil.FindResult
  Return Find(strSql, strDefaultQuery)
End Function

Public Sub InitializeClass(ByVal _MyUtil As ClassManip.MyUtil) Implements ClassManip.IMyUtil.InitializeClass
End Sub

Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements ClassManip.IMyUtil.InsertRow
  Return True
End Function

Public Function MyUtil() As SD.ClassManip.MyUtil Implements ClassManip.IMyUtil.MyUtil
  Return pMyUtil
End Function

Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements ClassManip.IMyUtil.UpdateRow
  ' The row is held in CurrentRow only while its current values are copied into the five procedure
  ' parameters, and it is released afterwards. The affected-row count stored in MyUtil decides the
  ' result, so an update that touches zero rows gives False.
  Me.CurrentRow = dr
  Dim ObjParam As DataParam = DataManip.CreateParameterManip
  Try
    '//
    ObjParam.AddDataParameter("@intProfileID", SqlDbType.Int, Me.CurrentRow(fk_rg_idColumn.ColumnName))
    ObjParam.AddDataParameter("@intRgtID", SqlDbType.Int, Me.CurrentRow(rgt_idColumn.ColumnName))
    ObjParam.AddDataParameter("@strDeviceToken", SqlDbType.VarChar, Me.CurrentRow(rgt_devicetokenColumn.ColumnName))
    ObjParam.AddDataParameter("@strDeviceType", SqlDbType.VarChar, Me.CurrentRow(rgt_devicetypeColumn.ColumnName))
    ObjParam.AddDataParameter("@intBlocked", SqlDbType.Int, Me.CurrentRow(rgt_BlockedColumn.ColumnName))

    '//
    MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateRegProfilesTokens", ObjParam.GetParameterColection)
    ObjParam.Dispose()
    Me.CurrentRow = Nothing

    '//
    Return MyUtil.LastQueryRowCount > 0
  Catch ex As Exception
    SD.Util.MyUtil.CatchException(ex)
    Return False
  End Try
End Function

#End Region

End Class
