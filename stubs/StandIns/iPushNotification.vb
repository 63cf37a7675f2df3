' Stand-in for the iPushNotification library, which sends push notifications to the mobile apps
' through Apple's (APNs) and Google's (FCM) push services. Those services can't be reached here:
' a notification with a device token is appended to an outbox file in the system's temp folder
' (iPushNotification-outbox.txt) and counts as sent; one without a token is refused.
Namespace iPushNotification

    Public Enum DeviceType
        IOS = 0
        Android = 1
    End Enum

    Public Enum MobileAppCode
        All = 0
        Calia
        DaltaNixAdmin
        Dor
        JobDor
        NorreVik
        PersoDor
        SellDor
        ShelfDor
    End Enum

    Public Class NotificationStatus
        Private pSent As Boolean
        Private pMessage As String

        Public Sub New(ByVal Sent As Boolean, ByVal Message As String)
            pSent = Sent
            pMessage = Message
        End Sub

        Public Property Sent() As Boolean
            Get
                Return pSent
            End Get
            Set(ByVal value As Boolean)
                pSent = value
            End Set
        End Property

        Public Property Message() As String
            Get
                Return pMessage
            End Get
            Set(ByVal value As String)
                pMessage = value
            End Set
        End Property
    End Class

    Public Class PushNotif

        Public Shared ReadOnly Property OutboxPath() As String
            Get
                Return IO.Path.Combine(IO.Path.GetTempPath(), "iPushNotification-outbox.txt")
            End Get
        End Property

        Public Function SendPushNotification(ByVal Message As String, ByVal DeviceToken As String, ByVal Type As DeviceType, _
                                             ByVal Protocol As String, ByVal App As MobileAppCode, ByVal AndroidTitle As String, _
                                             ByVal Extra As String) As NotificationStatus
            If String.IsNullOrEmpty(DeviceToken) OrElse DeviceToken.Trim = "" Then
                Return New NotificationStatus(False, "No device token")
            End If
            Try
                IO.File.AppendAllText(OutboxPath, String.Join(vbTab, New String() {Now.ToString("yyyy-MM-dd HH:mm:ss"), getMobileAppName(App), _
                                      Type.ToString, DeviceToken, AndroidTitle & "", (Message & "").Replace(vbCr, " ").Replace(vbLf, " ")}) & Environment.NewLine)
                Return New NotificationStatus(True, "Sent")
            Catch ex As Exception
                Return New NotificationStatus(False, ex.Message)
            End Try
        End Function

        Public Function getMobileAppName(ByVal App As MobileAppCode) As String
            Return App.ToString
        End Function

        ''' <summary>The name for an app given by name or number; other text is returned as it is.</summary>
        Public Function getMobileAppName(ByVal App As String) As String
            Dim vApp As MobileAppCode
            If [Enum].TryParse(App, True, vApp) AndAlso [Enum].IsDefined(GetType(MobileAppCode), vApp) Then Return vApp.ToString
            Return App
        End Function

    End Class

End Namespace
