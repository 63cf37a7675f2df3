' Keeps the picture rows of one sub-entry in memory and moves them to and from the database
' through stored procedures. The current screen type goes along on every call, so one table serves
' several screens. The class is itself the typed data table and hands itself to a MyUtil helper
' that clears it and drives Fill, InsertRow and DeleteRow. Each call builds a fresh parameter set
' from the shared DataManip. DeleteAllRows followed by a save replaces the whole stored set with
' the rows held here.
Imports SD
Public Class BLSubNewsEventsImages
    Inherits DSInitialization.spwm_SubNewsEventsImagesDataTable
    Implements ClassManip.IMyUtil

#Region " Class Member Declarations "
    ''' <summary>
    ''' Connection and command helper built from the application settings. SetMainSetting or the
    ''' DataManip property can swap it, and every later call uses the replacement.
    ''' </summary>
    Private pDataManip As SD.DataManip
    Private pMyUtil As ClassManip.MyUtil
    ''' <summary>
    ''' Holds the row last passed to DeleteRow or InsertRow, cast to the typed row so its columns
    ''' can be read by name; each call overwrites it.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_SubNewsEventsImagesRow
#End Region
    'Used For General Services Screen and News and Events 
    Private pNewsServices As ScreenType
    ''' <summary>
    ''' Values reach the stored procedures as integers: None 0, NewsEvents 1, Services 2, AboutUs 3,
    ''' Main 4, SalesNotes 5, RequestReturn 6. SubServices and Banner are aliases, so SubServices
    ''' sends 2 and Banner sends 4, and the database cannot tell them from Services and Main.
    ''' </summary>
    Public Enum ScreenType
        None
        NewsEvents
        Services
        AboutUs
        Main
        SalesNotes
        RequestReturn
        SubServices = Services
        Banner = Main
    End Enum
    Public Property NewsServices() As BLSubNewsEventsImages.ScreenType
        Get
            Return Me.pNewsServices
        End Get
        Set(ByVal value As BLSubNewsEventsImages.ScreenType)
            Me.pNewsServices = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to NewsEvents. Set the screen type before Fill, since the same value is sent again
    ''' by the later deletes and inserts.
    ''' </summary>
    Public Sub New()
        Me.pDataManip = New DataManip(AppSettings.GetSettings)
        Me.pMyUtil = New ClassManip.MyUtil(Me)
        pNewsServices = ScreenType.NewsEvents
    End Sub
    Public Sub New(ByVal ScreenType As ScreenType)
        Me.pDataManip = New DataManip(AppSettings.GetSettings)
        Me.pMyUtil = New ClassManip.MyUtil(Me)
        pNewsServices = ScreenType
    End Sub
    ''' <summary>
    ''' Rebuilds only the data helper from other settings; the MyUtil helper created in the
    ''' constructor is kept.
    ''' </summary>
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
    ''' Called for a deleted row, whose current values can no longer be read, so both keys come from
    ''' the Original version. Returns False after reporting any exception and True otherwise,
    ''' whether or not a row was actually removed.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

        CurrentRow = CType(dr, DSInitialization.spwm_SubNewsEventsImagesRow)

        Try
            Dim pDataParam As SD.DataParam
            pDataParam = pDataManip.CreateParameterManip
            pDataParam.AddDataParameter("@intId", SqlDbType.Int, CurrentRow(IDColumn.ColumnName, DataRowVersion.Original))
            pDataParam.AddDataParameter("@intSubId", SqlDbType.Int, CurrentRow(SubIDColumn.ColumnName, DataRowVersion.Original))
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            Me.pDataManip.ExecuteSPCommandNonQuery(Me.DataManip.OwnerSP & "spwm_DeleteSubNewsEventsImages", pDataParam.GetParameterColection)
            pDataParam.Dispose()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Removes every picture under the given parent entry for the current screen type, in one call.
    ''' The loaded rows unchanged since the fill are then marked Added, so the save that follows
    ''' writes them back.
    ''' </summary>
    Public Function DeleteAllRows(ByVal NevID As Double) As Boolean
        Try
            Dim pDataParam As SD.DataParam
            pDataParam = pDataManip.CreateParameterManip
            ' NevID is a Double but goes out as an Int parameter.
            pDataParam.AddDataParameter("@intParentId", SqlDbType.Int, NevID)
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            Me.pDataManip.ExecuteSPCommandNonQuery(Me.DataManip.OwnerSP & "spwm_DeleteNewsEventsImages", pDataParam.GetParameterColection)
            pDataParam.Dispose()
            ' SetAdded is only allowed on Unchanged rows, hence the check. Rows already Added or
            ' Modified keep their state, and Deleted rows stay deleted.
            For Each dr As DataRow In Me.Rows
                If dr.RowState = DataRowState.Unchanged Then dr.SetAdded()
            Next
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' TrxID is the parent entry's id; State is not read. Clear comes first so rows from an earlier
    ''' load do not mix with the new ones. True means at least one picture came back; False means
    ''' either an empty result or a reported exception.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        Me.MyUtil.Clear()
        Dim pDataParam As SD.DataParam
        pDataParam = Me.pDataManip.CreateParameterManip
        Try
            pDataParam.AddDataParameter("@intParentId", SqlDbType.Decimal, TrxID)
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            Me.pDataManip.FillDisconnectedDataTable(Me, Me.DataManip.OwnerSP & "spwm_SubNewsEventsImages", CommandType.StoredProcedure, pDataParam.GetParameterColection)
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
    ''' Reads the current values of a new row, sending SubID as the parent id. Success means the
    ''' procedure reported at least one affected row. The row's own ID column is not refreshed from
    ''' the database.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow
        CurrentRow = CType(dr, DSInitialization.spwm_SubNewsEventsImagesRow)
        Dim pDataParam As SD.DataParam
        pDataParam = Me.pDataManip.CreateParameterManip
        Try
            pDataParam.AddDataParameter("@intParentId", SqlDbType.Decimal, CurrentRow(SubIDColumn.ColumnName))
            pDataParam.AddDataParameter("@strUrl", SqlDbType.NVarChar, CurrentRow(URLColumn.ColumnName))
            pDataParam.AddDataParameter("@intOrder", SqlDbType.Int, CurrentRow(OrderNbColumn.ColumnName))
            pDataParam.AddDataParameter("@intScreenType", SqlDbType.Int, Me.pNewsServices)
            Return (Me.pDataManip.ExecuteSPCommandNonQuery(Me.DataManip.OwnerSP & "spwm_InsertSubNewsEventsImages", pDataParam.GetParameterColection) > 0)
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Returns the helper created in the constructor, which holds this table and is used here for
    ''' Clear.
    ''' </summary>
    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return Me.pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        Return True
    End Function

    ''' <summary>
    ''' Reloads this same table from a different procedure keyed by seven values, so that
    ''' procedure's columns must match this table's. The screen type is not sent here. Like Fill, it
    ''' clears first and returns True only when rows came back.
    ''' </summary>
    Public Function FillUploadedImages(ByVal intCustNoteId As Integer, ByVal intCmpSeq As Integer, ByVal intCustAuxid As Integer, ByVal intTraRefType As Integer, ByVal intTraRefId As Integer, ByVal intCpaRefId As Integer, ByVal strAttachType As String) As Boolean
        Me.MyUtil.Clear()
        Dim pDataParam As SD.DataParam
        pDataParam = Me.pDataManip.CreateParameterManip
        Try
            pDataParam.AddDataParameter("@intCustNoteId", SqlDbType.Int, intCustNoteId)
            pDataParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            pDataParam.AddDataParameter("@intCustAuxid", SqlDbType.Int, intCustAuxid)
            pDataParam.AddDataParameter("@intTraRefType", SqlDbType.Int, intTraRefType)
            pDataParam.AddDataParameter("@intTraRefId", SqlDbType.Int, intTraRefId)
            pDataParam.AddDataParameter("@intCpaRefId", SqlDbType.Int, intCpaRefId)
            pDataParam.AddDataParameter("@strAttachType", SqlDbType.VarChar, strAttachType)
            Me.pDataManip.FillDisconnectedDataTable(Me, Me.DataManip.OwnerSP & "spwm_getUploadedImages", CommandType.StoredProcedure, pDataParam.GetParameterColection)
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
End Class
