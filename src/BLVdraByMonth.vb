''' <summary>
''' Holds month rows read from spwm_getVdraByMonth for a date range and deletes chosen months in one
''' batch through a table-valued parameter. Fill clears the table and reloads it. DeleteSelectedRows
''' and InsertRow each run one stored procedure and leave the affected count in the helper's
''' LastQueryRowCount rather than in their return value. The data access object is built from
''' AppSettings at construction and can be replaced through SetMainSetting or DataManip; the other
''' interface members do no database work.
''' </summary>
Public Class BLVdraByMonth
    Inherits DSInitialization.spwm_getVdraByMonthDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Built from the application settings at construction, so Fill needs no prior SetMainSetting
    ''' call.
    ''' </summary>
    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)

#Region "BLVdraByMonth"
    Private CurrentRow As DSInitialization.spwm_getVdraByMonthRow

    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub

    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property
#End Region

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

        Return True
    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

        ' Interface overload that loads nothing; use the date-range Fill below.
        Return False
    End Function

    ''' <summary>
    ''' Clears existing rows, then loads the months between the two dates, returning True only when
    ''' at least one row came back. The parameter object is created before the Try, so a failure
    ''' there reaches the caller instead of CatchException.
    ''' </summary>
    Public Function Fill(ByVal dtFromDate As Date, ByVal dtTillDate As Date) As Boolean
        MyUtil.Clear()
        Dim prmFill As SD.DataParam
        prmFill = pDataManip.CreateParameterManip()
        Try
            prmFill.AddDataParameter("@dtFromDate", SqlDbType.DateTime, dtFromDate)
            prmFill.AddDataParameter("@dtTillDate", SqlDbType.DateTime, dtTillDate)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_getVdraByMonth", CommandType.StoredProcedure, prmFill.GetParameterColection)
            prmFill.Dispose()

            If Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.CatchException(ex)
            Return False
        End Try

    End Function

    Public Function Find(ByVal strSql As System.String, ByVal strDefaultQuery As System.String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

        ' Delegates to Find, which returns Nothing here, so no search result is produced.
        Return find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Registers no audit columns with the helper.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

        
    End Sub

    ''' <summary>
    ''' Returns True whenever the call does not throw, whatever number of rows it affected; that
    ''' number is left in MyUtil.LastQueryRowCount. CurrentRow is cleared only after a successful
    ''' call.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow

        CurrentRow = dr
        Dim prmInsert As SD.DataParam = DataManip.CreateParameterManip()
        Try

            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_InsertNotificationsHistory", prmInsert.GetParameterColection)
            prmInsert.Dispose()
            CurrentRow = Nothing

            Return True
        Catch ex As Exception
            SD.Util.CatchException(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends the whole table as one structured parameter, so its columns must match the table type
    ''' the procedure declares. True means only that no exception occurred; the affected count is
    ''' left in MyUtil.LastQueryRowCount.
    ''' </summary>
    Public Function DeleteSelectedRows(ByVal dtVdraMonths As DataTable) As Boolean
        Dim prmInsert As SD.DataParam = DataManip.CreateParameterManip()
        Try
            prmInsert.AddDataParameter("@dtVdraMonths", SqlDbType.Structured, dtVdraMonths)
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_DeleteVdraByMonths", prmInsert.GetParameterColection)
            prmInsert.Dispose()
            CurrentRow = Nothing

            Return True
        Catch ex As Exception
            SD.Util.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil

        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        Return True
    End Function

    ''' <summary>
    ''' Gives report callers the same owner-prefixed procedure name that Fill uses, so both read the
    ''' same data.
    ''' </summary>
    Public ReadOnly Property GetReportStoredProcedure() As String
        Get
            Return pDataManip.OwnerSP & "spwm_getVdraByMonth"
        End Get
    End Property

End Class
