''' <summary>
''' Standard menus for a sub-module. Data arrives only through the Fill(SubModuleId) overload.
''' </summary>
Public Class BlAllStdMenusByComp
    Inherits DSInitialization.spwm_getallstdmenusDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Built from AppSettings.GetSettings when the object is created. It is the DataManip that
    ''' Fill(SubModuleId) queries through until SetMainSetting or the DataManip setter replaces it.
    ''' </summary>
    Private pDataManip As SD.DataManip = New SD.DataManip(AppSettings.GetSettings)
    ''' <summary>
    ''' Wraps this table. Fill(SubModuleId) clears the table through it before each load.
    ''' </summary>
    Private pMyUtil As SD.ClassManip.MyUtil = New SD.ClassManip.MyUtil(Me)
    Private CurrentRow As DSInitialization.spwm_getallstdmenusRow

#Region "Implementation of IMyUtil"
    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        ' Replaces the whole DataManip object, so every later Fill call uses the new settings,
        ' including their OwnerSP prefix.
        DataManip = New SD.DataManip(SetSettings)
    End Sub
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
    End Function
    ''' <summary>
    ''' The IMyUtil Fill never queries and always returns False. Callers must use the overload
    ''' below.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        Return False
    End Function

    Public Function Fill(ByVal SubModuleId As Double) As Boolean
        ' Loads afresh, as the other tables' Fill do (Report Layout By Company refills it on every move).
        MyUtil.Clear()
        ' A fresh parameter set is built on each call, so nothing carries over between loads.
        Dim pDBParam As SD.DataParam = DataManip.CreateParameterManip()
        pDBParam.AddDataParameter("@fk_smod_id", SqlDbType.Decimal, SubModuleId)
        ' Rows go straight into this table. The procedure name is prefixed with OwnerSP from the
        ' current settings.
        DataManip.FillDisconnectedDataTable(Me, DataManip.OwnerSP + "spwm_getallstdmenus", CommandType.StoredProcedure, pDBParam.GetParameterColection)

        ' An empty result, such as a sub-module with no menus, returns False and leaves the table
        ' empty, because it was cleared before the query.
        If Me.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
        ' Callers get Nothing, not an empty table.
        Return Nothing
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        ' Always the same instance created with this object, so the Clear in Fill acts on it.
        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

    End Function

#End Region

End Class
