''' <summary>
''' Wraps a typed notifications-history table so that it can be filled from the database and
''' appended to through stored procedures. A shared DataManip runs every call and builds its
''' parameters. It is created from application settings unless SetMainSetting or the DataManip
''' property replaces it. Each procedure name is prefixed with its OwnerSP. Fill loads filtered
''' history rows into this table itself. InsertRow writes one row through a separate insert
''' procedure and records the affected count on the MyUtil helper, and the remaining interface
''' members do no database work.
''' </summary>
Public Class BLNotificationsHistory
    Inherits DSInitialization.spwm_NotificationsHistoryDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Built from the application-wide settings when the instance is created. Fill, InsertRow and
    ''' GetReportStoredProcedure all read this same object, so replacing it changes what every later
    ''' call runs against.
    ''' </summary>
    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)

#Region "Property"
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        ' Builds a new DataManip from the given settings, which discards any instance assigned
        ' earlier through the property.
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
    ''' <summary>
    ''' Created with this table as its owner. Fill clears it before each load, and InsertRow stores
    ''' the affected row count on it.
    ''' </summary>
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)
#End Region

    ''' <summary>
    ''' Performs no database work and reports success for any row.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IClassManip.DeleteRow
        Return True
    End Function

    ''' <summary>
    ''' The body is empty, so VB returns the Boolean default, False, for any cursor state or ID.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IClassManip.Fill
    End Function

    ''' <summary>
    ''' All thirteen filters go out on every call, even at their defaults: empty strings, CompanySeq
    ''' 0, AuxType -1 and AuxId 0. The stored procedure decides what those values mean, and
    ''' NotifProtocol is sent as its integer enum value.
    ''' </summary>
    Public Function Fill(ByVal dtFromDate As Date, _
                         ByVal dtTillDate As Date, _
                         ByVal NotifSent As Integer, _
                         ByVal NotifProtocol As Notification.ProtocolType, _
                         Optional ByVal FirstName As String = "", _
                         Optional ByVal LastName As String = "", _
                         Optional ByVal MobileNbr As String = "", _
                         Optional ByVal Username As String = "", _
                         Optional ByVal DeviceType As String = "", _
                         Optional ByVal DeviceToken As String = "", _
                         Optional ByVal CompanySeq As Integer = 0, _
                         Optional ByVal AuxType As Integer = -1, _
                         Optional ByVal AuxId As Integer = 0) As Boolean

        Me.MyUtil.Clear()
        Dim objDP As SD.DataParam = pDataManip.CreateParameterManip
        Try
            objDP.AddDataParameter("@dtFromDate", SqlDbType.DateTime, dtFromDate)
            objDP.AddDataParameter("@dtTillDate", SqlDbType.DateTime, dtTillDate)
            objDP.AddDataParameter("@intNotificationSent", SqlDbType.Int, NotifSent)
            objDP.AddDataParameter("@intNotificationProtocol", SqlDbType.Int, NotifProtocol)
            objDP.AddDataParameter("@strFirstName", SqlDbType.VarChar, FirstName)
            objDP.AddDataParameter("@strLastName", SqlDbType.VarChar, LastName)
            objDP.AddDataParameter("@strMobileNbr", SqlDbType.VarChar, MobileNbr)
            objDP.AddDataParameter("@strUsername", SqlDbType.VarChar, Username)
            objDP.AddDataParameter("@strDeviceType", SqlDbType.VarChar, DeviceType)
            objDP.AddDataParameter("@strDeviceToken", SqlDbType.VarChar, DeviceToken)
            objDP.AddDataParameter("@intCmpSeq", SqlDbType.Int, CompanySeq)
            objDP.AddDataParameter("@intAuxType", SqlDbType.Int, AuxType)
            objDP.AddDataParameter("@intAuxId", SqlDbType.Int, AuxId)

            ' Results load into this table itself. The procedure name is OwnerSP joined directly
            ' to the name, so an OwnerSP of "dbo." gives "dbo.spwm_NotificationsHistory".
            Me.pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_NotificationsHistory", CommandType.StoredProcedure, objDP.GetParameterColection)
            objDP.Dispose()
            ' An empty result and a caught exception both yield False, so a False return alone
            ' does not tell the caller which one happened.
            If Me.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            ' The shared handler receives the exception and it is not rethrown.
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IClassManip.Find
        ' Returns Nothing for any input, and FindResult forwards here, so both yield Nothing.
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IClassManip.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IClassManip.InitializeClass
    End Sub

    ''' <summary>
    ''' Holds the row during InsertRow. It is cleared after a successful insert but keeps the row if
    ''' the call fails.
    ''' </summary>
    Private CurrentRow As DSInitialization.spwm_NotificationsHistoryRow
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IClassManip.InsertRow
        ' This assignment runs before the Try, so dr must be a row of this table's typed row
        ' class. A conversion failure here never reaches the handler below.
        CurrentRow = dr
        Dim objDP As SD.DataParam = DataManip.CreateParameterManip
        Try
            objDP.AddDataParameter("@intProfileID", SqlDbType.Int, CurrentRow(fk_rg_idColumn.ColumnName))
            objDP.AddDataParameter("@intNotificationSent", SqlDbType.Int, CurrentRow(nh_NotificationSentColumn.ColumnName))
            objDP.AddDataParameter("@strNotification", SqlDbType.NVarChar, CurrentRow(nh_NotificationColumn.ColumnName))
            ' Fill sends the protocol as an Int, but the insert passes the protocol column as
            ' NVarChar.
            objDP.AddDataParameter("@strNotificationProtocol", SqlDbType.NVarChar, CurrentRow(nh_NotificationProtocolColumn.ColumnName))
            objDP.AddDataParameter("@strNotificationInfo", SqlDbType.NVarChar, CurrentRow(nh_NotificationInfoColumn.ColumnName))
            objDP.AddDataParameter("@strDeviceToken", SqlDbType.NVarChar, CurrentRow(nh_devicetokenColumn.ColumnName))
            objDP.AddDataParameter("@strDeviceType", SqlDbType.NVarChar, CurrentRow(nh_devicetypeColumn.ColumnName))
            objDP.AddDataParameter("@strMobileApp", SqlDbType.NVarChar, CurrentRow(nh_MobileAppColumn.ColumnName))

            ' The affected count is kept on MyUtil, but the return value does not depend on it, so
            ' an insert affecting zero rows still returns True.
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_InsertNotificationsHistory", objDP.GetParameterColection)
            objDP.Dispose()
            CurrentRow = Nothing
            Return True

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IClassManip.MyUtil
        Return pMyUtil
    End Function
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IClassManip.UpdateRow
        Return True
    End Function

    ''' <summary>
    ''' Yields the same owner-qualified name that Fill executes. Here + concatenates just as &amp;
    ''' does in Fill, because both operands are strings.
    ''' </summary>
    Public ReadOnly Property GetReportStoredProcedure() As String
        Get
            Return pDataManip.OwnerSP + "spwm_NotificationsHistory"
        End Get
    End Property

End Class
