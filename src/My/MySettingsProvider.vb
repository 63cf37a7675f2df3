Imports System.Configuration
Imports System.IO
Imports System.Xml.Linq

Namespace My

    ''' <summary>
    ''' The program's user settings (Skin, IsMdid, Server, Database, UserName, CallUpgrade) are kept
    ''' by MySettingsProvider. Mono's own provider writes an empty user.config when the program's
    ''' config file holds the settings' defaults, so nothing saved would come back at the next start.
    ''' </summary>
    <SettingsProvider(GetType(MySettingsProvider))>
    Partial Friend NotInheritable Class MySettings
    End Class

    ''' <summary>
    ''' Reads and writes the user-scoped settings in user.config under the user's application data
    ''' folder (&lt;application data&gt;\MobileAdmin\user.config), one &lt;setting name=""&gt; element each;
    ''' a setting not in the file has its default value.
    ''' </summary>
    Friend Class MySettingsProvider
        Inherits SettingsProvider

#Region "Declarations"
        Private pApplicationName As String = "MobileAdmin"
#End Region

#Region "Properties"
        Public Overrides Property ApplicationName() As String
            Get
                Return pApplicationName
            End Get
            Set(ByVal value As String)
                pApplicationName = value
            End Set
        End Property

        Private ReadOnly Property FileName() As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), pApplicationName, "user.config")
            End Get
        End Property
#End Region

#Region "Provider"
        Public Overrides Sub Initialize(ByVal name As String, ByVal config As Specialized.NameValueCollection)
            MyBase.Initialize(If(String.IsNullOrEmpty(name), "MySettingsProvider", name), config)
        End Sub

        Public Overrides Function GetPropertyValues(ByVal context As SettingsContext, ByVal collection As SettingsPropertyCollection) As SettingsPropertyValueCollection
            Dim vStored As Dictionary(Of String, String) = ReadFile()
            Dim vValues As New SettingsPropertyValueCollection
            For Each vProperty As SettingsProperty In collection
                Dim vValue As New SettingsPropertyValue(vProperty)
                If IsUserScoped(vProperty) AndAlso vStored.ContainsKey(vProperty.Name) Then
                    vValue.SerializedValue = vStored(vProperty.Name)
                    vValue.IsDirty = False
                End If
                vValues.Add(vValue)
            Next
            Return vValues
        End Function

        Public Overrides Sub SetPropertyValues(ByVal context As SettingsContext, ByVal collection As SettingsPropertyValueCollection)
            Dim vStored As Dictionary(Of String, String) = ReadFile()
            For Each vValue As SettingsPropertyValue In collection
                ' Only the settings given a value are written: the others keep what the file holds.
                If IsUserScoped(vValue.Property) AndAlso vValue.IsDirty Then vStored(vValue.Name) = CStr(vValue.SerializedValue)
            Next
            Dim vRoot As New XElement("userSettings")
            For Each vItem As KeyValuePair(Of String, String) In vStored
                vRoot.Add(New XElement("setting", New XAttribute("name", vItem.Key), New XElement("value", If(vItem.Value, ""))))
            Next
            Directory.CreateDirectory(Path.GetDirectoryName(FileName))
            vRoot.Save(FileName)
        End Sub
#End Region

#Region "File"
        Private Function ReadFile() As Dictionary(Of String, String)
            Dim vStored As New Dictionary(Of String, String)
            If File.Exists(FileName) Then
                For Each vSetting As XElement In XElement.Load(FileName).Elements("setting")
                    vStored(CStr(vSetting.Attribute("name"))) = CStr(vSetting.Element("value"))
                Next
            End If
            Return vStored
        End Function

        Private Shared Function IsUserScoped(ByVal Setting As SettingsProperty) As Boolean
            Return Setting.Attributes.Contains(GetType(UserScopedSettingAttribute))
        End Function
#End Region

    End Class

End Namespace
