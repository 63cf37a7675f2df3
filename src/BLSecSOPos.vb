' Loads the spwm_getSecPos rows for the company in the application settings and saves the whole
' table back in one call. Fill ignores the TrxID it is given and reads by AppSettings' company.
' save sends every row not marked Deleted to spwm_saveSecSOPos as a table-valued parameter and
' returns the first cell of the result. DeleteRow and InsertRow make no database call and return
' True, so edits reach the database only through save.
Imports SD, SD.ClassManip, System.Data.SqlClient, System.Linq

Public Class BLSecSOPos
    Inherits DSInitialization.spwm_getSecPosDataTable
    Implements SD.ClassManip.IMyUtil

    Private pDataManip As SD.DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_getSecPosDataTable

    Sub New()
        MyBase.New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub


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

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

        Return True

    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        ' The interface overload ignores State and passes on to the overload below.
        Return Fill(TrxID)

    End Function

    Public Function Fill(ByVal TrxID As Double) As Boolean
        MyUtil.Clear()
        Dim sqlprm As SD.DataParam = pDataManip.CreateParameterManip
        Try
            ' TrxID is not sent; the company comes from AppSettings.
            sqlprm.AddDataParameter("@intCmpSeq", SqlDbType.Decimal, AppSettings.GetSettings.CompanySeq)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_getSecPos", CommandType.StoredProcedure, sqlprm.GetParameterColection)
            sqlprm.Dispose()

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

    Public Function save() As Boolean
        Try

            ' Rebuilt from the application settings on each save, so a DataManip set through
            ' SetMainSetting or the property setter is replaced here and stays replaced
            ' afterwards.
            pDataManip = New SD.DataManip(AppSettings.GetSettings)

            ' Select skips rows marked Deleted, so they are not sent. With no rows left an
            ' empty table of the same structure is sent.
            Dim _rows As DataRow() = Me.Select("1=1")
            Dim _dt As DataTable = If(_rows.Length > 0, _rows.CopyToDataTable, Me.Clone())

            Dim ParamsColl As SD.DataParam = pDataManip.CreateParameterManip
            ' Structured sends the table as a table-valued parameter. SQL Server matches its
            ' columns by position, so the column order of this table has to match the procedure's
            ' table type.
            ParamsColl.AddDataParameter("@dtSecPos", SqlDbType.Structured, _dt)


            Dim dt As DataTable = pDataManip.CreateDisconnectedDataTable(pDataManip.OwnerSP & "spwm_saveSecSOPos", CommandType.StoredProcedure _
                                                                         , ParamsColl.GetParameterColection)

            ' The first cell of the first returned row becomes the result, converted to Boolean.
            ' Any failure, including a missing row, goes to the Catch and yields False.
            Return dt(0).Item(0)
        Catch ex As Exception
            Util.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
        Return Nothing

    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
        Return Find(strSql, strDefaultQuery)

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
    End Function

End Class
