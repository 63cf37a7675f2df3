' Stand-in for WMPLib.WindowsMediaPlayer, the Windows Media Player COM control (wmp.dll) the program
' plays voice memos with. No audio here: URL takes the file, controls.play() checks that it is there
' and reports it playing in a line appended to WMPLib-played.txt in the temp folder; a missing local
' file throws, which the caller turns into its "Voice file does not exist !" message.
Namespace WMPLib

    Public Class WindowsMediaPlayer

        Private pURL As String = ""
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
            End Set
        End Property

        Public ReadOnly Property controls() As IWMPControls
            Get
                Return pControls
            End Get
        End Property

        Friend Sub Play()
            If pURL = "" Then Throw New InvalidOperationException("No media to play.")
            Dim vUri As Uri = Nothing
            Dim vIsRemote As Boolean = Uri.TryCreate(pURL, UriKind.Absolute, vUri) AndAlso Not vUri.IsFile
            If Not vIsRemote AndAlso Not IO.File.Exists(pURL) Then
                Throw New IO.FileNotFoundException("The media file was not found.", pURL)
            End If
            IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetTempPath(), "WMPLib-played.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " Playing '" & IO.Path.GetFileName(pURL) & "' (" & pURL & ")" & Environment.NewLine)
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
