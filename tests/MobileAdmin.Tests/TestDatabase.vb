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
        For Each vForm As Form In Application.OpenForms.Cast(Of Form).ToArray
            If vForm.Modal AndAlso vForm.GetType.Name.Contains("MessageBox") Then vForm.Close()
        Next
    End Sub

End Module
