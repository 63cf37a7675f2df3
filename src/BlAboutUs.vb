' Reads and writes About Us rows through stored procedures; the class is itself the typed data
' table. It also supplies the IMyUtil operations its MyUtil helper calls. Fill loads every row,
' while InsertRow and UpdateRow send the plain description and the HTML description after passing
' the HTML through Tools.AddMobileMetaTagToHtmlDoc. DeleteRow and Find do not touch the database.
' InitializeClass tells the helper which columns hold the audit user and date values.
Imports SD
Imports SD.ClassManip

Public Class BlAboutUs
    Inherits DSInitialization.spwm_FillAboutUsDataTable
    Implements IMyUtil

    ''' <summary>
    ''' Built from AppSettings.GetSettings when the object is created, so the shared settings must
    ''' already exist; SetMainSetting replaces it.
    ''' </summary>
    Private pDataManip As DataManip = New DataManip(AppSettings.GetSettings)
    Private pMyUtil As MyUtil = New MyUtil(Me)
    ''' <summary>
    ''' Holds the row being written during InsertRow or UpdateRow and is cleared only after the
    ''' procedure call succeeds.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_FillAboutUsRow

#Region "Implementation of IMyUtil"
    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property

    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements IMyUtil.SetMainSetting
        pDataManip = New DataManip(SetSettings)
    End Sub

    ''' <summary>
    ''' Reports success without deleting anything from the database.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        Return True
    End Function

    ''' <summary>
    ''' State and TrxID are not used, and the procedure gets an empty parameter set. It returns True
    ''' only when at least one row comes back; errors go to CatchException and give False.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        Me.MyUtil.Clear()
        Dim pDBParam As DataParam = DataManip.CreateParameterManip()

        Try
            DataManip.FillDisconnectedDataTable(Me, DataManip.OwnerSP + "spwm_FillAboutUs", CommandType.StoredProcedure, pDBParam.GetParameterColection())
            pDBParam.Dispose()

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
    ''' Always returns Nothing, so FindResult does too.
    ''' </summary>
    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Maps the audit roles to the au_ columns so MyUtil knows where to record who created or
    ''' changed a row, and when.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
        Dim vStatusFields As New TableStatusFields
        vStatusFields.CreateBy = "au_AddUser"
        vStatusFields.CreateByDate = "au_AddDate"
        vStatusFields.UpdateBy = "au_UpdUser"
        vStatusFields.UpdateByDate = "au_UpdDate"
        _MyUtil.StatusFields = vStatusFields
    End Sub

    ''' <summary>
    ''' It returns True whatever row count the procedure reports, unlike UpdateRow.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = dr

        Dim pDBParam As DataParam = DataManip.CreateParameterManip()
        Try
            ' The new id is written into the row before the parameters are built, so the row and
            ' the stored procedure receive the same value.
            CurrentRow(au_IDColumn.ColumnName) = MyUtil.GetSequence(False, "swm_AboutUs")
            pDBParam.AddDataParameter("@intId", SqlDbType.Decimal, CurrentRow.au_ID)
            pDBParam.AddDataParameter("@strDescription", SqlDbType.NVarChar, CurrentRow(au_DescriptionColumn.ColumnName))
            pDBParam.AddDataParameter("@strDescriptionHtml", SqlDbType.NVarChar, Tools.AddMobileMetaTagToHtmlDoc(CurrentRow(au_DescriptionHtmlColumn.ColumnName).ToString()))
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP + "spwm_InsertAboutUs", pDBParam.GetParameterColection)
            pDBParam.Dispose()
            CurrentRow = Nothing
            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' Keyed on the row's existing au_ID; it returns True only when the procedure reports at least
    ''' one affected row, so a count of 0 for a missing id gives False.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        CurrentRow = dr

        Dim pDBParam As DataParam = DataManip.CreateParameterManip()
        Try
            pDBParam.AddDataParameter("@intId", SqlDbType.Decimal, CurrentRow.au_ID)
            pDBParam.AddDataParameter("@strDescription", SqlDbType.NVarChar, CurrentRow(au_DescriptionColumn.ColumnName))
            pDBParam.AddDataParameter("@strDescriptionHtml", SqlDbType.NVarChar, Tools.AddMobileMetaTagToHtmlDoc(CurrentRow(au_DescriptionHtmlColumn.ColumnName).ToString()))
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP + "spwm_UpdateAboutUs", pDBParam.GetParameterColection)
            pDBParam.Dispose()
            CurrentRow = Nothing
            Return (MyUtil.LastQueryRowCount > 0)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
#End Region

End Class
