Imports System.IO

Namespace SD.Util

    ''' <summary>
    ''' Messages, the error log and value helpers. A Module, so that its members are reached as
    ''' SD.Util.MyUtil.X, SD.Util.X and, with Imports SD.Util, as X.
    ''' </summary>
    Public Module MyUtil

#Region "Messages and log"
        ''' <summary>Logs the exception and shows its message.</summary>
        Public Sub CatchException(ByVal ex As Exception)
            CatchException(ex, "", True, True)
        End Sub

        ''' <summary>Logs the exception and shows Message (the exception's own when Message is empty).</summary>
        Public Sub CatchException(ByVal ex As Exception, ByVal Message As String)
            CatchException(ex, Message, True, True)
        End Sub

        Public Sub CatchException(ByVal ex As Exception, ByVal Message As String, ByVal ShowMessage As Boolean, ByVal LogException As Boolean)
            If LogException Then WriteToLog(ex, EventLogEntryType.Error, Message)
            If ShowMessage Then
                MyUtil.ShowMessage(IIf(String.IsNullOrEmpty(Message), ex.Message, Message).ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Sub

        Public Function ShowMessage(ByVal Text As String, ByVal Buttons As MessageBoxButtons, ByVal Icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(Text, Caption(), Buttons, Icon)
        End Function

        ''' <summary>Logs Text, shows it, then throws it as an exception for the caller's handler.</summary>
        Public Sub NewException(ByVal Text As String, ByVal Type As EventLogEntryType)
            WriteToLog(Text, Type)
            ShowMessage(Text, MessageBoxButtons.OK, IIf(Type = EventLogEntryType.Error, MessageBoxIcon.Error, MessageBoxIcon.Information))
            Throw New Exception(Text)
        End Sub

        Public Sub WriteToLog(ByVal ex As Exception, ByVal Type As EventLogEntryType)
            WriteToLog(ex, Type, "")
        End Sub

        Private Sub WriteToLog(ByVal ex As Exception, ByVal Type As EventLogEntryType, ByVal Message As String)
            WriteToLog(IIf(String.IsNullOrEmpty(Message), "", Message & Environment.NewLine).ToString & ex.ToString, Type)
        End Sub

        ''' <summary>
        ''' Appends an entry to the program's log file, &lt;application data&gt;\&lt;application&gt;\&lt;application&gt;.log
        ''' (the Windows event log is not there). A log that can't be written is skipped.
        ''' </summary>
        Public Sub WriteToLog(ByVal Text As String, ByVal Type As EventLogEntryType)
            Try
                Dim vFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Caption())
                Directory.CreateDirectory(vFolder)
                File.AppendAllText(Path.Combine(vFolder, Caption() & ".log"), _
                                   Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & Type.ToString & ": " & Text & Environment.NewLine)
            Catch ex As Exception
            End Try
        End Sub

        Private Function Caption() As String
            If SD.MainSettings.MySettings IsNot Nothing AndAlso SD.MainSettings.MySettings.ApplicationName <> "" Then
                Return SD.MainSettings.MySettings.ApplicationName
            End If
            Return "SD"
        End Function
#End Region

#Region "Values"
        Public Function GetStringValue(ByVal Value As Object) As String
            If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
            Return Value.ToString
        End Function

        Public Function GetDecimalValue(ByVal Value As Object) As Decimal
            If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsNumeric(Value) Then Return 0
            Return CDec(Value)
        End Function

        Public Function IsStringEmpty(ByVal Value As Object, Optional ByVal TrimValue As Boolean = False) As Boolean
            If Value Is Nothing OrElse IsDBNull(Value) Then Return True
            If TrimValue Then Return Value.ToString.Trim = ""
            Return Value.ToString = ""
        End Function

        Public Function IsNumberZero(ByVal Value As Object) As Boolean
            Return GetDecimalValue(Value) = 0
        End Function

        Public Function EmptyIfNull(ByVal Value As Object) As Object
            If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
            Return Value
        End Function

        Public Function IsF2KeyDown(ByVal e As KeyEventArgs) As Boolean
            Return e.KeyCode = Keys.F2
        End Function
#End Region

    End Module

End Namespace
