Imports SD
Imports SD.ClassManip
Imports SD.ClassManip.SDUtilities
Imports MobileAdmin.BLNewsEvents.ScreenType

Public Class BLNewsEvents : Inherits DSInitialization.spwm_NewsEventsDataTable : Implements SD.ClassManip.IMyUtil

    Private pDataManip As DataManip

    Private pMyUtil As MyUtil
    ''' <summary>
    ''' The typed row being written; each write method sets it from its argument, so that argument
    ''' must be a row of this table. InsertRow and UpdateRow clear it after a successful call.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_NewsEventsRow

    ''' <summary>
    ''' The screen this instance serves; the parameterless constructor sets NewsEvents.
    ''' </summary>
    Private pNewsServices As ScreenType
    Public Property NewsServices() As ScreenType
        Get
            Return pNewsServices
        End Get
        Set(ByVal value As ScreenType)
            pNewsServices = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        pDataManip = New DataManip(AppSettings.GetSettings)
        pMyUtil = New MyUtil(Me)
        pNewsServices = ScreenType.NewsEvents
    End Sub
    ''' <summary>
    ''' Lets the caller choose Services or None; Find and InsertRow treat any value other than
    ''' NewsEvents as services.
    ''' </summary>
    Public Sub New(ByVal ScreenType As ScreenType)
        MyBase.New()
        pDataManip = New DataManip(AppSettings.GetSettings)
        pMyUtil = New MyUtil(Me)
        pNewsServices = ScreenType
    End Sub

    Public Property DataManip() As DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As DataManip)
            pDataManip = value
        End Set
    End Property
    Public Sub SetMainSetting(ByVal SetSettings As MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New DataManip(SetSettings)

    End Sub
    ''' <summary>
    ''' Deletes by the row's ID and the screen type. Returns False if the call throws and True
    ''' otherwise; the affected row count is not checked.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        CurrentRow = dr
        Dim pDP As DataParam
        Try
            pDP = pDataManip.CreateParameterManip
            pDP.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow.ID)
            pDP.AddDataParameter("@intScreenType", SqlDbType.Decimal, pNewsServices)
            pDataManip.ExecuteSPCommandNonQuery(pDataManip.OwnerSP & "spwm_DeleteNewsEvents", pDP.GetParameterColection)
            pDP.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Sends TrxID and the cursor move State, with the screen type, to spwm_FillNewsEvents, filling
    ''' this table itself with the result. Returns True only when at least one row arrived.
    ''' </summary>
    Public Function Fill(ByVal State As MoveCursorStatus, _
                         ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        MyUtil.Clear()
        Dim pDP As DataParam = pDataManip.CreateParameterManip
        Try


            pDP.AddDataParameter("@intCurrentID", SqlDbType.Decimal, TrxID)
            pDP.AddDataParameter("@intNavType", SqlDbType.Int, State)
            pDP.AddDataParameter("@intScreenType", SqlDbType.Int, pNewsServices)

            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_FillNewsEvents", CommandType.StoredProcedure, pDP.GetParameterColection)
            pDP.Dispose()
            If Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Enum Status
        Active
        Suspended
        All = -1
    End Enum

    ''' <summary>
    ''' Loads into this table the records the procedure returns for this screen and status; for
    ''' example, Status.All sends -1. Returns True only when rows came back.
    ''' </summary>
    Public Function Fill(ByVal intStatus As Status) As Boolean
        MyUtil.Clear()
        Dim pDP As DataParam = pDataManip.CreateParameterManip
        Try

            pDP.AddDataParameter("@intScreenType", SqlDbType.Decimal, pNewsServices)
            pDP.AddDataParameter("@intStatus", SqlDbType.Decimal, intStatus)
            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_GetNewsEvents", CommandType.StoredProcedure, pDP.GetParameterColection)
            pDP.Dispose()
            If Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Enum ScreenType
        None
        NewsEvents
        Services
    End Enum

    ''' <summary>
    ''' Builds the query text by joining strings. strSql and then strDefaultQuery are appended after
    ''' the view name with no separator between them, so each must carry its own leading space and
    ''' keywords. For NewsEvents, strSql " where Status = 0" and strDefaultQuery " and [Order] &gt;
    ''' 0" give text ending "vwwm_NewsEvents  where Status = 0 and [Order] &gt; 0 order by
    ''' [Sequence] asc". Any screen other than NewsEvents, None included, reads vwwm_Services.
    ''' Returns Nothing if the query throws.
    ''' </summary>
    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find
        Try


            Return DataManip.CreateDisconnectedDataTable("select Sequence, Title, Description, Date, Status, [Order] " & _
                                                                    " From " & DataManip.OwnerSP & IIf(pNewsServices = ScreenType.NewsEvents, "vwwm_NewsEvents ", "vwwm_Services ") & _
                                                                    strSql & strDefaultQuery & " order by [Sequence] asc", CommandType.Text)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return Nothing
        End Try
    End Function
    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Tells the given MyUtil which columns hold the create and update user and date for this
    ''' table.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
        Dim pStatusFields As New TableStatusFields
        With pStatusFields
            .CreateBy = "adduser"
            .CreateByDate = "adddate"
            .UpdateBy = "upduser"
            .UpdateByDate = "upddate"
        End With
        _MyUtil.StatusFields = pStatusFields

    End Sub

    ''' <summary>
    ''' Takes a new sequence for the screen's table, writes it into the row's ID column and then
    ''' inserts the row, so the caller's row carries the new key afterwards. Returns True once the
    ''' procedure runs, whatever row count it leaves in LastQueryRowCount.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = dr
        Dim pDP As DataParam = DataManip.CreateParameterManip
        Try
            ' IIf picks swm_newsevents for NewsEvents and swm_services for any other screen type.
            CurrentRow.Item(IDColumn.ColumnName) = MyUtil.GetSequence(False, IIf(pNewsServices = ScreenType.NewsEvents, "swm_newsevents", "swm_services"))
            pDP.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow.ID)
            pDP.AddDataParameter("@strName", SqlDbType.NVarChar, CurrentRow.Item(NameColumn.ColumnName))
            pDP.AddDataParameter("@strLogo", SqlDbType.NVarChar, CurrentRow.Item(LogoColumn.ColumnName))
            pDP.AddDataParameter("@strDesc", SqlDbType.NVarChar, CurrentRow.Item(DescriptionColumn.ColumnName))
            pDP.AddDataParameter("@dteDate", SqlDbType.SmallDateTime, CurrentRow.Item(DateColumn.ColumnName))
            pDP.AddDataParameter("@intStatus", SqlDbType.Int, CurrentRow.Item(StatusColumn.ColumnName))
            pDP.AddDataParameter("@intOrder", SqlDbType.Int, CurrentRow.Item(OrdColumn.ColumnName))
            pDP.AddDataParameter("@intScreenType", SqlDbType.Int, pNewsServices)

            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_InsertNewsEvents", pDP.GetParameterColection)
            pDP.Dispose()
            CurrentRow = Nothing
            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function

    Public Function MyUtil() As MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' Sends the row's columns to spwm_UpdateNewsEvents, keyed by its ID. Unlike InsertRow, success
    ''' needs at least one affected row, so a count of 0 returns False.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow
        CurrentRow = dr
        Dim pDP As DataParam = DataManip.CreateParameterManip
        Try

            pDP.AddDataParameter("@intSeq", SqlDbType.Decimal, CurrentRow.ID)
            pDP.AddDataParameter("@strName", SqlDbType.NVarChar, CurrentRow.Item(NameColumn.ColumnName))
            pDP.AddDataParameter("@strLogo", SqlDbType.NVarChar, CurrentRow.Item(LogoColumn.ColumnName))
            pDP.AddDataParameter("@strDesc", SqlDbType.NVarChar, CurrentRow.Item(DescriptionColumn.ColumnName))
            pDP.AddDataParameter("@dteDate", SqlDbType.SmallDateTime, CurrentRow.Item(DateColumn.ColumnName))
            pDP.AddDataParameter("@intStatus", SqlDbType.Int, CurrentRow.Item(StatusColumn.ColumnName))
            pDP.AddDataParameter("@intOrder", SqlDbType.Int, CurrentRow.Item(OrdColumn.ColumnName))
            pDP.AddDataParameter("@intScreenType", SqlDbType.Int, pNewsServices)

            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateNewsEvents", pDP.GetParameterColection)

            pDP.Dispose()
            CurrentRow = Nothing

            Return MyUtil.LastQueryRowCount > 0

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Runs before a proposed value is stored. A blank Name or Date puts an error on that column of
    ''' the row, and a non-blank value clears it with the empty message. The value is still
    ''' accepted, so callers find the problem through the row's error state.
    ''' </summary>
    Private Sub BLNewsEvents_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
        Select Case e.Column.ColumnName
            Case NameColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Title cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
            Case DateColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "Date cannot be empty")
                Else
                    e.Row.SetColumnError(e.Column, "")
                End If
        End Select
    End Sub
End Class
