Imports System.Windows.Forms

''' <summary>
''' Connects the program's session to the test database: the session the program makes at start-up
''' (AppSettings.InitializeApplication, which also sets SD.MainSettings.MySettings), pointed at the
''' database named by MOBILEADMIN_TEST_DB (default mobileadmin_test) on 127.0.0.1 as the seed login
''' mobileadmin/mobileadmin, company 1.
''' </summary>
Friend Module TestDatabase

    Public ReadOnly Property Name() As String
        Get
            Dim vName As String = Environment.GetEnvironmentVariable("MOBILEADMIN_TEST_DB")
            If String.IsNullOrEmpty(vName) Then Return "mobileadmin_test"
            Return vName
        End Get
    End Property

    ' Closes the message boxes the program shows on a failure (SD.Util.MyUtil), so that a failing
    ' test ends with its asserts instead of waiting for a click. The timer ticks in the message
    ' box's own loop, on the thread of the test that made it.
    <ThreadStatic> Private pMessageCloser As Timer
    ' A box is closed on the closer's second tick that finds it, so a test answering it (its own
    ' timer, due at once) is never beaten by a closer tick that happens to fall due first.
    <ThreadStatic> Private pSeenBoxes As List(Of Form)

    ''' <summary>The session, connected; made once and reused by every test.</summary>
    Public Function Connect() As SD.MainSettings
        If pMessageCloser Is Nothing Then
            pMessageCloser = New Timer With {.Interval = 200}
            AddHandler pMessageCloser.Tick, Sub() CloseMessageBoxes()
            pMessageCloser.Start()
        End If
        If SD.MainSettings.MySettings Is Nothing Then
            AppSettings.InitializeApplication()
        End If
        Dim vSettings As SD.MainSettings = SD.MainSettings.MySettings
        vSettings.Server = "127.0.0.1"
        vSettings.Database = Name
        vSettings.UserName = "mobileadmin"
        vSettings.UserPassword = "mobileadmin"
        vSettings.CompanySeq = 1
        Return vSettings
    End Function

    Private Sub CloseMessageBoxes()
        Dim vBoxes As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.GetType.Name.Contains("MessageBox")).ToList
        For Each vForm As Form In vBoxes
            If pSeenBoxes IsNot Nothing AndAlso pSeenBoxes.Contains(vForm) Then vForm.Close()
        Next
        pSeenBoxes = vBoxes
    End Sub

End Module
