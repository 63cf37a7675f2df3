Namespace SD.LanguageHelper

    ''' <summary>Texts shown to the user. The program ships in one language, so a text is its own translation.</summary>
    Public Class Translate
        Public Shared Function Tran(ByVal Text As String) As String
            Return Text
        End Function
    End Class

    ''' <summary>Settings of this machine, read by name from the program's user settings.</summary>
    Public Class SystemSettings
        ''' <summary>The named user setting of the program; Nothing when it has none.</summary>
        Public Shared Function GetSystemSettingsField(ByVal FieldName As String) As Object
            Dim vSettings As System.Configuration.ApplicationSettingsBase = SD.MainSettings.StoredSettings
            If vSettings Is Nothing OrElse vSettings.Properties(FieldName) Is Nothing Then Return Nothing
            Return vSettings(FieldName)
        End Function
    End Class

End Namespace
