''' <summary>
''' Wraps a typed table of profiles that can receive notifications. Fill loads it through a stored
''' procedure filtered by name, contact, device, company, auxiliary and role values. A DataManip
''' creates the parameters and runs each procedure under its OwnerSP prefix. It is built from
''' application settings and can be replaced through SetMainSetting or the DataManip property.
''' BlockOldDeviceTokens runs a parameterless procedure and reports whether its row count, also
''' stored on the MyUtil helper, is positive. The other interface members do no database work.
''' </summary>
Public Class BLProfilesToSendNotif
    Inherits DSInitialization.spwm_GetProfilesToSendNotifDataTable
    Implements SD.ClassManip.IMyUtil

    ''' <summary>
    ''' Created from application settings with each instance. Fill reads the field directly, while
    ''' BlockOldDeviceTokens goes through the DataManip property, which returns this same object.
    ''' </summary>
    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)

#Region "Property"
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        ' Swaps in a DataManip built from the given settings, which then serves every later Fill
        ' or BlockOldDeviceTokens call.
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
    ''' Tied to this table: Fill clears it first, and BlockOldDeviceTokens stores its row count
    ''' there.
    ''' </summary>
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)
#End Region

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IClassManip.DeleteRow
        Return True
    End Function

    ''' <summary>
    ''' There are no statements, so the function returns the Boolean default, False.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IClassManip.Fill

    End Function

    ''' <summary>
    ''' All ten filters are sent on every call, even at their defaults: empty strings, intCmpSeq 0,
    ''' intAuxType -1 and intAuxId 0. The procedure decides what those values mean.
    ''' </summary>
    Public Function Fill(Optional ByVal strFirstName As String = "", _
                         Optional ByVal strLastName As String = "", _
                         Optional ByVal strUsername As String = "", _
                         Optional ByVal strMobileNbr As String = "", _
                         Optional ByVal strDeviceToken As String = "", _
                         Optional ByVal strDeviceType As String = "", _
                         Optional ByVal intCmpSeq As Integer = 0, _
                         Optional ByVal intAuxType As Integer = -1, _
                         Optional ByVal intAuxId As Integer = 0, _
                         Optional ByVal strUserRole As String = "") As Boolean

        Me.MyUtil.Clear()
        Dim objDP As SD.DataParam = pDataManip.CreateParameterManip
        Try
            objDP.AddDataParameter("@strFirstName", SqlDbType.VarChar, strFirstName)
            objDP.AddDataParameter("@strLastName", SqlDbType.VarChar, strLastName)
            objDP.AddDataParameter("@strUsername", SqlDbType.VarChar, strUsername)
            objDP.AddDataParameter("@strMobileNbr", SqlDbType.VarChar, strMobileNbr)
            objDP.AddDataParameter("@strDeviceToken", SqlDbType.VarChar, strDeviceToken)
            objDP.AddDataParameter("@strDeviceType", SqlDbType.VarChar, strDeviceType)
            objDP.AddDataParameter("@intCmpSeq", SqlDbType.Int, intCmpSeq)
            objDP.AddDataParameter("@intAuxType", SqlDbType.Int, intAuxType)
            objDP.AddDataParameter("@intAuxId", SqlDbType.Int, intAuxId)
            objDP.AddDataParameter("@strUserRole", SqlDbType.VarChar, strUserRole)

            ' Loads into this table itself. For example, Fill(strLastName:="Smith") sends "Smith"
            ' for @strLastName and the defaults for the other nine parameters.
            Me.pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_GetProfilesToSendNotif", CommandType.StoredProcedure, objDP.GetParameterColection)
            objDP.Dispose()
            ' False covers both an empty result and a handled exception, so the caller cannot tell
            ' them apart from the return value.
            If Me.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IClassManip.Find
        ' Returns Nothing for any input, and FindResult forwards here, so it does too.
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IClassManip.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IClassManip.InitializeClass
    End Sub

    Private CurrentRow As DSInitialization.spwm_GetProfilesToSendNotifRow
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IClassManip.InsertRow
        ' Does no database work and reports success.
        Return True
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IClassManip.MyUtil
        Return pMyUtil
    End Function
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IClassManip.UpdateRow
        Return True
    End Function

    Public Function BlockOldDeviceTokens() As Boolean
        Dim objDP As SD.DataParam = DataManip.CreateParameterManip
        Try
            ' No parameters are added, so the procedure runs with an empty collection. The count
            ' it returns is stored on MyUtil before the result is derived from it.
            Me.MyUtil.LastQueryRowCount = DataManip.ExecuteSPDisconnectCommandNonQuery(DataManip.OwnerSP & "spwm_BlockOldDeviceTokens", objDP.GetParameterColection)
            objDP.Dispose()
            ' Returns True only when at least one row was affected: a count of 3 gives True, while
            ' 0 gives False.
            Return Me.MyUtil.LastQueryRowCount > 0

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

End Class
