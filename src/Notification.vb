Imports iPushNotification
Imports SD.Util
''' <summary>
''' Each public Send method builds a protocol string and hands it to SendNotification. That method
''' pushes the message through PushNotif and, by default, records the outcome as one
''' notification-history row. Any exception is caught and returned as a failed NotificationStatus,
''' so callers do not need their own Try blocks.
''' </summary>
Public Class Notification
#Region "Protocols"
    ''' <summary>
    ''' The numeric value of a member becomes the leading field of the protocol string sent to the
    ''' device, for example Misc gives "0" and ProfileActivation gives "1///...".
    ''' </summary>
    Enum ProtocolType
        Misc = 0
        ProfileActivation = 1
        SalesOrderStatusChanged = 2
        NewsEvents = 3
        SubNewsEvents = 4
        Services = 5
        SubServices = 6
        AboutUs = 7
    End Enum
    Enum ThirdPartyType
        Salesman = 0
        Both = 1
        Customer = 2
        MivalinEmployee = 3
    End Enum
#End Region

    ''' <summary>
    ''' Lowercases the text and checks it for substrings, so "Apple iPad Air" maps to IOS and
    ''' "Android 12" maps to Android. Text with neither match reaches End Function with no Return,
    ''' so the result is the enum's zero default.
    ''' </summary>
    Function intDeviceType(ByVal strDeviceType As String) As DeviceType
        ' Or evaluates both InStr calls every time. Binary comparison is enough here because both
        ' sides are already lowercase.
        Select Case InStr(LCase(strDeviceType), "iphone", CompareMethod.Binary) > 0 Or InStr(LCase(strDeviceType), "ipad", CompareMethod.Binary) > 0
            Case True
                Return iPushNotification.DeviceType.IOS
            Case Else
                Select Case InStr(LCase(strDeviceType), "android", CompareMethod.Binary) > 0
                    Case True
                        Return iPushNotification.DeviceType.Android
                    Case Else
                End Select
        End Select
    End Function
    ''' <summary>
    ''' This is the only sender that passes the caller's Application through and lets the caller
    ''' turn off the history row. The Android title is fixed at "New Notification".
    ''' </summary>
    Function SendMiscNotification(ByVal ProfileId As Integer, ByVal DeviceToken As String, ByVal DeviceType As String, ByVal Message As String, ByVal Application As MobileAppCode, Optional ByVal SaveNotifHistory As Boolean = True) As NotificationStatus
        Try
            ' Assigning the enum to a String stores its numeric text, so Protocol is "0" here.
            Dim Protocol As String = ProtocolType.Misc
            Return SendNotification(ProfileId, Message, DeviceToken, intDeviceType(DeviceType), Protocol, Application, "New Notification", SaveNotifHistory)
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return New NotificationStatus(False, "ERROR: " & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' The protocol is "3", and the call goes to MobileAppCode.NorreVik whatever Application holds.
    ''' The sub-news, services and sub-services senders below follow the same pattern with "4", "5"
    ''' and "6".
    ''' </summary>
    Function SendNewsEventsNotification(ByVal ProfileId As Integer, ByVal DeviceToken As String, ByVal DeviceType As String, ByVal Message As String, ByVal Application As MobileAppCode) As NotificationStatus
        Try
            Dim Protocol As String = ProtocolType.NewsEvents
            Return SendNotification(ProfileId, Message, DeviceToken, intDeviceType(DeviceType), Protocol, MobileAppCode.NorreVik, "News Event Notification")
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return New NotificationStatus(False, "ERROR: " & ex.ToString)
        End Try
    End Function
    Function SendSubNewsEventsNotification(ByVal ProfileId As Integer, ByVal DeviceToken As String, ByVal DeviceType As String, ByVal Message As String, ByVal Application As MobileAppCode) As NotificationStatus
        Try
            Dim Protocol As String = ProtocolType.SubNewsEvents
            Return SendNotification(ProfileId, Message, DeviceToken, intDeviceType(DeviceType), Protocol, MobileAppCode.NorreVik, "Sub News Event Notification")
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return New NotificationStatus(False, "ERROR: " & ex.ToString)
        End Try
    End Function
    Function SendServicesNotification(ByVal ProfileId As Integer, ByVal DeviceToken As String, ByVal DeviceType As String, ByVal Message As String, ByVal Application As MobileAppCode) As NotificationStatus
        Try
            Dim Protocol As String = ProtocolType.Services
            Return SendNotification(ProfileId, Message, DeviceToken, intDeviceType(DeviceType), Protocol, MobileAppCode.NorreVik, "Services Notification")
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return New NotificationStatus(False, "ERROR: " & ex.ToString)
        End Try
    End Function
    Function SendSubServicesNotification(ByVal ProfileId As Integer, ByVal DeviceToken As String, ByVal DeviceType As String, ByVal Message As String, ByVal Application As MobileAppCode) As NotificationStatus
        Try
            Dim Protocol As String = ProtocolType.SubServices
            Return SendNotification(ProfileId, Message, DeviceToken, intDeviceType(DeviceType), Protocol, MobileAppCode.NorreVik, "Sub Services Notification")
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return New NotificationStatus(False, "ERROR: " & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' The protocol fields are separated by "///". With Username "u" and Password "p" the device
    ''' gets "1///u///p///url///svc". History gets "1///u//////url///svc", where the empty password
    ''' field keeps every later field in the same position.
    ''' </summary>
    Function SendProfileActivationNotification(ByVal ProfileId As Integer, ByVal DeviceToken As String, ByVal DeviceType As String, ByVal Username As String, ByVal Password As String, ByVal WebserviceURL As String, ByVal WebServiceName As String) As NotificationStatus
        Try
            Dim Protocol As String = ProtocolType.ProfileActivation & "///" & Username & "///" & Password & "///" & WebserviceURL & "///" & WebServiceName
            ' The device needs the password; the history's copy of the protocol leaves it out.
            Return SendNotification(ProfileId, "Account '" & Username & "' Successfully Activated", DeviceToken, intDeviceType(DeviceType), Protocol, MobileAppCode.DaltaNixAdmin, "Account Activation", HistoryProtocol:=ProtocolType.ProfileActivation & "///" & Username & "//////" & WebserviceURL & "///" & WebServiceName)
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return New NotificationStatus(False, "ERROR: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' The message goes to the device first, and the history row is written only afterwards. If
    ''' writing history throws after a successful push, the caller still receives a failed status
    ''' built from the exception text, even though the device got the message.
    ''' </summary>
    Function SendNotification(ByVal ProfileId As Integer, ByVal Message As String, ByVal DeviceToken As String, ByVal DeviceType As DeviceType, ByVal Protocol As String, ByVal Application As MobileAppCode, Optional ByVal AndroidTitle As String = "", Optional ByVal SaveNotifHistory As Boolean = True, Optional ByVal HistoryProtocol As String = Nothing) As NotificationStatus
        Try
            Dim Temp As New PushNotif()
            ' The trailing empty string is passed to SendPushNotification as given. Its Sent and
            ' Message values are what gets stored in history.
            Dim Res As NotificationStatus = Temp.SendPushNotification(Message, DeviceToken, DeviceType, Protocol, Application, AndroidTitle, "")
            ' If() uses HistoryProtocol whenever it is not Nothing, so an empty string counts as a
            ' value and overrides Protocol. Application is turned into its app name before being
            ' stored.
            If SaveNotifHistory Then InsertNotificationHistory(ProfileId, Res.Sent, Res.Message, Message, If(HistoryProtocol, Protocol), DeviceToken, DeviceType, Temp.getMobileAppName(Application))
            Temp = Nothing
            Return Res
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return New NotificationStatus(False, "ERROR: " & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' No Catch here, so a database failure propagates to SendNotification, which turns it into a
    ''' failed status. True is returned only when the insert finished without throwing.
    ''' </summary>
    Function InsertNotificationHistory(ByVal ProfileId As Double, ByVal NotifSent As Boolean, ByVal NotifInfo As String, ByVal Message As String, ByVal Protocol As String, ByVal DeviceToken As String, ByVal DeviceType As String, ByVal Application As String) As Boolean
        Dim cNotificationsHistory As New BLNotificationsHistory
        Dim Temp As New PushNotif()
        ' NewRow runs before the Try, so a failure there skips the Finally block, and the
        ' connection is never opened.
        Dim nRow As DataRow = cNotificationsHistory.NewRow
        Try
            cNotificationsHistory.DataManip.OpenConnection()
            nRow(cNotificationsHistory.fk_rg_idColumn) = ProfileId
            nRow(cNotificationsHistory.nh_NotificationSentColumn) = NotifSent
            nRow(cNotificationsHistory.nh_NotificationInfoColumn) = NotifInfo
            nRow(cNotificationsHistory.nh_NotificationColumn) = Message
            ' In VB both Nothing and "" compare equal to "", so a missing protocol is stored as
            ' Misc ("0").
            nRow(cNotificationsHistory.nh_NotificationProtocolColumn) = IIf(Protocol = "", ProtocolType.Misc, Protocol)
            nRow(cNotificationsHistory.nh_devicetokenColumn) = DeviceToken
            nRow(cNotificationsHistory.nh_devicetypeColumn) = DeviceType
            nRow(cNotificationsHistory.nh_MobileAppColumn) = Temp.getMobileAppName(Application)
            cNotificationsHistory.InsertRow(nRow)
        Finally
            ' The Finally block runs whether or not the insert succeeded, so the connection is
            ' closed and the business object disposed on both paths.
            cNotificationsHistory.DataManip.CloseConnection()
            cNotificationsHistory.Dispose()
        End Try
        Temp = Nothing
        Return True
    End Function

End Class
