' Stand-in for the iPushNotification library, which sends push notifications to the mobile apps
' through Apple's (APNs) and Google's (FCM) push services. Those services can't be reached here:
' nothing is delivered. Each notification is kept as a file of its own in the folder
' iPushNotification-outbox under the system's temp folder, with the answer the service gives: a
' blank token, or one that is not a single word of letters, digits, '-', '_' and ':' (the
' characters of APNs and FCM tokens), is refused; any other counts as sent.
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

        Private Shared pSequence As Integer

        ''' <summary>The folder that keeps one file per notification.</summary>
        Public Shared ReadOnly Property OutboxFolder() As String
            Get
                Return IO.Path.Combine(IO.Path.GetTempPath(), "iPushNotification-outbox")
            End Get
        End Property

        Public Function SendPushNotification(ByVal Message As String, ByVal DeviceToken As String, ByVal Type As DeviceType, _
                                             ByVal Protocol As String, ByVal App As MobileAppCode, ByVal AndroidTitle As String, _
                                             ByVal Extra As String) As NotificationStatus
            Dim vStatus As NotificationStatus
            If String.IsNullOrEmpty(DeviceToken) OrElse DeviceToken.Trim = "" Then
                vStatus = New NotificationStatus(False, "No device token")
            ElseIf Not Text.RegularExpressions.Regex.IsMatch(DeviceToken, "^[A-Za-z0-9_:\-]+$") Then
                vStatus = New NotificationStatus(False, "BadDeviceToken")
            Else
                vStatus = New NotificationStatus(True, "Sent")
            End If
            Try
                IO.Directory.CreateDirectory(OutboxFolder)
                Dim vName As String = Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Threading.Interlocked.Increment(pSequence).ToString("0000") & ".txt"
                IO.File.WriteAllText(IO.Path.Combine(OutboxFolder, vName), _
                    "App: " & getMobileAppName(App) & Environment.NewLine & _
                    "Device: " & Type.ToString & " " & DeviceToken & Environment.NewLine & _
                    "Protocol: " & Protocol & Environment.NewLine & _
                    "Title: " & AndroidTitle & Environment.NewLine & _
                    "Status: " & If(vStatus.Sent, "Sent", "Failed") & " (" & vStatus.Message & ")" & Environment.NewLine & _
                    "Message: " & Message & Environment.NewLine)
            Catch ex As Exception
                Return New NotificationStatus(False, ex.Message)
            End Try
            Return vStatus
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
