Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports SD.DBCommon
Imports SD.clsCommon
Imports SD.ClassManip
Imports SD.DB_String.spmShared
Imports SD.DB_String.SharedString
Imports SD
Imports SD.Util.MyUtil
Imports MobileAdmin.DSInitialization

''' <summary>
''' Typed DataTable of modules in which only the Boolean Fill overload touches the database; the
''' IMyUtil CRUD members just return fixed values.
''' </summary>
Public Class BLModules
    Inherits spwm_getModulesDataTable
    Implements IMyUtil
    Private pDataManip As New DataManip(AppSettings.GetSettings)
    ''' <summary>
    ''' Built from this object, as in the other tables; nothing in this class reads it except
    ''' through MyUtil.Clear in Fill.
    ''' </summary>
    Private pMyUtil As New MyUtil(Me)
    Private CurrentRow As spwm_getModulesRow

    Sub SetMainSetting(ByVal SetSettings As MainSettings) Implements IMyUtil.SetMainSetting
        pDataManip = New DataManip(SetSettings)
    End Sub

    Public Overloads Property DataManip() As DataManip Implements IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal Value As DataManip)
            pDataManip = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True without calling the database, as do InsertRow, UpdateRow and the interface
    ''' Fill, so callers see success for operations that do nothing.
    ''' </summary>
    Function DeleteRow(dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        Return True
    End Function

    Function Fill(State As SD.MoveCursorStatus, TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        Return True
    End Function

    ''' <summary>
    ''' Always returns Nothing, and FindResult passes that on.
    ''' </summary>
    Function Find(strSql As String, strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
        Return Nothing
    End Function

    Function FindResult(strSql As String, strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    Sub InitializeClass(_MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Function InsertRow(dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        Return True
    End Function

    Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    Function UpdateRow(dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        Return True
    End Function

    ''' <summary>
    ''' There is no Try block, so a failing query throws to the caller and the parameter object is
    ''' not disposed. True means the procedure returned at least one module.
    ''' </summary>
    Function Fill(ByVal IsCustom As Boolean) As Boolean

        ' Loads afresh, as the other tables' Fill do (Menu Security refills it on every move).
        MyUtil.Clear()
        Dim param As DataParam = pDataManip.CreateParameterManip

        ' The flag goes to the procedure as an Int: 1 when IsCustom is True and 0 otherwise.
        If IsCustom = True Then
            param.AddDataParameter("@IsCustom", SqlDbType.Int, 1)
        Else
            param.AddDataParameter("@IsCustom", SqlDbType.Int, 0)
        End If

        pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_getModules", CommandType.StoredProcedure, param.GetParameterColection)
        param.Dispose()
        If Me.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
