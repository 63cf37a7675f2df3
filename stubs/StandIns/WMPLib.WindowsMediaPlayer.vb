' Stand-in for WMPLib.WindowsMediaPlayer, the Windows Media Player COM control (wmp.dll) the program
' plays voice memos with. No audio here: URL takes the file, controls.play() checks that it is there,
' reports it playing through playState and status and appends that to WMPLib-played.txt in the temp
' folder; a missing local file throws, which the caller turns into its "Voice file does not exist !"
' message.
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
        wmppsReady = 10
    End Enum

    Public Class WindowsMediaPlayer

        Private pURL As String = ""
        Private pPlayState As WMPPlayState = WMPPlayState.wmppsUndefined
        Private pStatus As String = ""
        Private pControls As IWMPControls

        Public Sub New()
            pControls = New IWMPControls(Me)
        End Sub

        Public Property URL() As String
            Get
                Return pURL
            End Get
            Set(ByVal value As String)
                pURL = If(value, "")
                pPlayState = WMPPlayState.wmppsReady
                pStatus = "Ready"
            End Set
        End Property

        Public ReadOnly Property controls() As IWMPControls
            Get
                Return pControls
            End Get
        End Property

        Public ReadOnly Property playState() As WMPPlayState
            Get
                Return pPlayState
            End Get
        End Property

        Public ReadOnly Property status() As String
            Get
                Return pStatus
            End Get
        End Property

        Friend Sub Play()
            If pURL = "" Then Throw New InvalidOperationException("No media to play.")
            Dim vUri As Uri = Nothing
            Dim vIsRemote As Boolean = Uri.TryCreate(pURL, UriKind.Absolute, vUri) AndAlso Not vUri.IsFile
            If Not vIsRemote AndAlso Not IO.File.Exists(pURL) Then
                pPlayState = WMPPlayState.wmppsStopped
                pStatus = "Media not found"
                Throw New IO.FileNotFoundException("The media file was not found.", pURL)
            End If
            pPlayState = WMPPlayState.wmppsPlaying
            pStatus = "Playing '" & IO.Path.GetFileName(pURL) & "'"
            IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetTempPath(), "WMPLib-played.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & pStatus & " (" & pURL & ")" & Environment.NewLine)
        End Sub

    End Class

    Public Class IWMPControls

        Private pPlayer As WindowsMediaPlayer

        Friend Sub New(ByVal Player As WindowsMediaPlayer)
            pPlayer = Player
        End Sub

        Public Sub play()
            pPlayer.Play()
        End Sub

    End Class

End Namespace
