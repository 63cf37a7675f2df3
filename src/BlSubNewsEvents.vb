' Keeps the sub-entries of a news or services entry in memory and saves them through stored
' procedures, each call tagged with the current screen type. A sub-entry carries a title, text,
' HTML body, logo, dates, status and order. The class is itself the typed data table and hands
' itself to a MyUtil helper, which clears it and calls Fill, InsertRow, UpdateRow and DeleteRow.
' Inserts write the key returned by the database back into the row, replacing the negative SubID
' seeded in the constructors. Column edits are checked as they happen and recorded as column
' errors, and new rows start dated with the login date.
Imports SD
Public Class BlSubNewsEvents
    Inherits DSInitialization.spwm_SubNewsEventsDataTable
    Implements ClassManip.IMyUtil
#Region " Class Member Declarations "
    Private pDataManip As SD.DataManip
    Private pMyUtil As ClassManip.MyUtil
    ''' <summary>
    ''' Shared by the insert, update, delete and new-row handlers; each overwrites it, and a
    ''' successful UpdateRow clears it.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_SubNewsEventsRow
#End Region
    'Used For General Services Screen and News and Events 
    Private pNewsServices As ScreenType
    ''' <summary>
    ''' Same integers as the first three values of the pictures class's ScreenType (None 0,
    ''' NewsEvents 1, Services 2), so both classes send the same screen number for the same screen.
    ''' </summary>
    Public Enum ScreenType
        None
        NewsEvents
        Services
    End Enum
    Public Property NewsServices() As BlSubNewsEvents.ScreenType
        Get
            Return Me.pNewsServices
        End Get
        Set(ByVal value As BlSubNewsEvents.ScreenType)
            Me.pNewsServices = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to NewsEvents and gives new rows the same -2 seed as the screen-type constructor.
    ''' </summary>
    Public Sub New()
        Me.pDataManip = New DataManip(AppSettings.GetSettings)
        Me.pMyUtil = New ClassManip.MyUtil(Me)
        pNewsServices = ScreenType.NewsEvents
        SubIDColumn.AutoIncrementSeed = -2
    End Sub
    ''' <summary>
    ''' New rows take SubIDs from -2 down: the image gallery reads SubID -1 as every sub-item.
    ''' </summary>
    Public Sub New(ByVal ScreenType As ScreenType)
        Me.pDataManip = New DataManip(AppSettings.GetSettings)
        Me.pMyUtil = New ClassManip.MyUtil(Me)
        pNewsServices = ScreenType
        SubIDColumn.AutoIncrementSeed = -2
    End Sub
    Public Sub SetMainSetting(ByVal SetSettings As MainSettings) Implements ClassManip.IMyUtil.SetMainSetting
        pDataManip = New DataManip(SetSettings)
    End Sub

    Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return Me.pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            Me.pDataManip = value
        End Set
    End Property

    ''' <summary>
    ''' Both keys come from the Original version because a deleted row's current values cannot be
    ''' read. Returns True unless an exception was reported, whatever the procedure removed.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow
        CurrentRow = CType(dr, DSInitialization.spwm_SubNewsEventsRow)
        Try
            Dim pDataParam As SD.DataParam
            pDataParam = pDataManip.CreateParameterManip
            pDataParam.AddDataParameter("@intSubSeq", SqlDbType.Int, CurrentRow(SubIDColumn.ColumnName, DataRowVersion.Original))
            pDataParam.AddDataParameter("@intParentSeq", SqlDbType.Int, CurrentRow(ParentIDColumn.ColumnName, DataRowVersion.Original))
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            Me.pDataManip.ExecuteSPCommandNonQuery(Me.DataManip.OwnerSP & "spwm_DeleteSubNewsEvents", pDataParam.GetParameterColection)
            pDataParam.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' TrxID is the parent entry's sequence; State is not read. The table is cleared first. True
    ''' means at least one sub-entry came back; False means an empty result or a reported exception.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        Me.MyUtil.Clear()
        Dim pDataParam As SD.DataParam
        pDataParam = Me.pDataManip.CreateParameterManip
        Try
            pDataParam.AddDataParameter("@intSeq", SqlDbType.Decimal, TrxID)
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            Me.pDataManip.FillDisconnectedDataTable(Me, Me.DataManip.OwnerSP & "spwm_SubNewsEvents", CommandType.StoredProcedure, pDataParam.GetParameterColection)
            pDataParam.Dispose()
            If Me.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads sub-entries of the current screen type without a parent id, filtered by the status
    ''' passed as an integer. It clears and counts the result the same way as the other Fill.
    ''' </summary>
    Public Function Fill(ByVal intStatus As BLNewsEvents.Status) As Boolean
        Me.MyUtil.Clear()
        Dim pDataParam As SD.DataParam
        pDataParam = Me.pDataManip.CreateParameterManip
        Try
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            pDataParam.AddDataParameter("@intStatus", SqlDbType.Int, intStatus)
            Me.pDataManip.FillDisconnectedDataTable(Me, Me.DataManip.OwnerSP & "spwm_GetSubNewsEvents", CommandType.StoredProcedure, pDataParam.GetParameterColection)
            pDataParam.Dispose()
            If Me.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function
    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    ''' <summary>
    ''' Sends the row's values to the insert procedure and stores the scalar it returns in SubID, so
    ''' later updates and deletes of this row use the database key. Returns True whatever that
    ''' scalar is, and False only after a reported exception.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = CType(dr, DSInitialization.spwm_SubNewsEventsRow)
        Dim pDataParam As SD.DataParam
        pDataParam = Me.pDataManip.CreateParameterManip
        Try
            pDataParam.AddDataParameter("@intParentSeq", SqlDbType.Decimal, CurrentRow(ParentIDColumn.ColumnName))
            pDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, CurrentRow(NameColumn.ColumnName))
            pDataParam.AddDataParameter("@strDesc", SqlDbType.NVarChar, CurrentRow(DescriptionColumn.ColumnName))
            pDataParam.AddDataParameter("@strLogo", SqlDbType.NVarChar, CurrentRow(LogoColumn.ColumnName))
            pDataParam.AddDataParameter("@dteDate", SqlDbType.SmallDateTime, CurrentRow(DateColumn.ColumnName))
            pDataParam.AddDataParameter("@intStatus", SqlDbType.Bit, CurrentRow(StatusColumn.ColumnName))
            pDataParam.AddDataParameter("@intOrder", SqlDbType.Int, CurrentRow(OrdColumn.ColumnName))
            ' ToString turns a DBNull body into an empty string before the mobile meta tag is
            ' added to the HTML.
            pDataParam.AddDataParameter("@strDescriptionHtml", SqlDbType.NVarChar, Tools.AddMobileMetaTagToHtmlDoc(CurrentRow(DescriptionHtmlColumn.ColumnName).ToString))
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            pDataParam.AddDataParameter("@dteTillDate", SqlDbType.SmallDateTime, CurrentRow(TillDateColumn.ColumnName))

            CurrentRow(SubIDColumn.ColumnName) = Me.pDataManip.ExecuteSPCommandScalar(Me.DataManip.OwnerSP & "spwm_InsertSubNewsEvents", pDataParam.GetParameterColection)
            pDataParam.Dispose()
            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function
    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return Me.pMyUtil
    End Function

    ''' <summary>
    ''' Sends every editable column keyed by SubID and parent id, applying the same HTML step as
    ''' InsertRow. The affected count is kept in MyUtil.LastQueryRowCount for callers, and True
    ''' means at least one row changed.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        CurrentRow = CType(dr, DSInitialization.spwm_SubNewsEventsRow)
        Dim pDataParam As SD.DataParam
        pDataParam = Me.DataManip.CreateParameterManip()
        Try
            pDataParam.AddDataParameter("@intSubSeq", SqlDbType.Decimal, CurrentRow(SubIDColumn.ColumnName))
            pDataParam.AddDataParameter("@intParentSeq", SqlDbType.Decimal, CurrentRow(ParentIDColumn.ColumnName))
            pDataParam.AddDataParameter("@strName", SqlDbType.NVarChar, CurrentRow(NameColumn.ColumnName))
            pDataParam.AddDataParameter("@strDesc", SqlDbType.NVarChar, CurrentRow(DescriptionColumn.ColumnName))
            pDataParam.AddDataParameter("@strLogo", SqlDbType.NVarChar, CurrentRow(LogoColumn.ColumnName))
            pDataParam.AddDataParameter("@dteDate", SqlDbType.SmallDateTime, CurrentRow(DateColumn.ColumnName))
            pDataParam.AddDataParameter("@intStatus", SqlDbType.Bit, CurrentRow(StatusColumn.ColumnName))
            pDataParam.AddDataParameter("@intOrder", SqlDbType.Int, CurrentRow(OrdColumn.ColumnName))
            pDataParam.AddDataParameter("@strDescriptionHtml", SqlDbType.NVarChar, Tools.AddMobileMetaTagToHtmlDoc(CurrentRow(DescriptionHtmlColumn.ColumnName).ToString))
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            pDataParam.AddDataParameter("@dteTillDate", SqlDbType.SmallDateTime, CurrentRow(TillDateColumn.ColumnName))
            Me.MyUtil.LastQueryRowCount = Me.DataManip.ExecuteSPCommandNonQuery(Me.DataManip.OwnerSP & "spwm_UpdateSubNewsEvents", pDataParam.GetParameterColection)
            pDataParam.Dispose()
            ' Cleared only on success; after an exception the row stays referenced until the next
            ' call.
            Me.CurrentRow = Nothing
            Return Me.MyUtil.LastQueryRowCount > 0
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
#Region " Columns Changing and New Row "

    ''' <summary>
    ''' Never blocks a change. It sets or clears a column error, where an empty message clears it,
    ''' and the row's HasErrors then reflects the result.
    ''' </summary>
    Private Sub BlSubNewsEvents_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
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
            ' An empty TillDate is allowed and clears any earlier error on that column.
            Case TillDateColumn.ColumnName
                If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                    e.Row.SetColumnError(e.Column, "")
                Else
                    ' Date is read as currently stored, so Date must be set before TillDate; with
                    ' Date empty, any TillDate is flagged. Only a strictly earlier TillDate fails:
                    ' with Date on the 10th, a TillDate on the 10th passes and one on the 9th
                    ' fails. Changing Date later does not recheck TillDate.
                    If SD.Util.MyUtil.IsStringEmpty(e.Row.Item(DateColumn.ColumnName), True) OrElse e.ProposedValue < e.Row.Item(DateColumn.ColumnName) Then
                        e.Row.SetColumnError(e.Column, "Till Date Cannot Be greater then From Date")
                    Else
                        e.Row.SetColumnError(e.Column, "")
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Runs when NewRow creates a row. Each new sub-entry starts with the login date from the
    ''' application settings, and CurrentRow now points at the new row.
    ''' </summary>
    Private Sub BlSubNewsEvents_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles Me.TableNewRow
        CurrentRow = CType(e.Row, DSInitialization.spwm_SubNewsEventsRow)
        CurrentRow._Date = AppSettings.GetSettings.LoginDate

    End Sub
#End Region
End Class
