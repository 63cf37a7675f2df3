' Reads an XML file embedded as a manifest resource in an assembly and queries it with XPath; the
' upgrade type chosen at construction picks which file. The resource name is the assembly's simple
' name, a dot and the file name. GetXPathNodeIterator parses that stream and selects nodes, and
' the ReadNode helpers then read typed values from a navigator.
Imports System.Xml
Imports System.IO
Public Class UpgradeFromXML
    Const MenuFile As String = "SDMenu.xml"
    Const ReportFile As String = "SDReport.xml"
    Private pUpgradeType As frmSyncMobileApps.UpgradeType
    Private pAssembly As System.Reflection.Assembly
    Private pNameSpace As String
    ''' <summary>
    ''' Passing Nothing falls back to the entry assembly, and its name is read once here for every
    ''' later lookup.
    ''' </summary>
    Public Sub New(ByVal tp As frmSyncMobileApps.UpgradeType, OpenFromAssembly As System.Reflection.Assembly)
        pUpgradeType = tp
        If OpenFromAssembly Is Nothing Then
            pAssembly = System.Reflection.Assembly.GetEntryAssembly()
        Else
            pAssembly = OpenFromAssembly
        End If
        pNameSpace = pAssembly.GetName().Name
    End Sub

    Public Sub New(tp As frmSyncMobileApps.UpgradeType)
        MyClass.New(tp, Nothing)
    End Sub
    ''' <summary>
    ''' Only Tabs and Reports map to a file; any other type gives an empty string, which ReadFile
    ''' turns into Nothing.
    ''' </summary>
    Public Function GetFileName(_UpgradeType As frmSyncMobileApps.UpgradeType) As String
        Dim ret As String = ""
        Select Case _UpgradeType
            Case frmSyncMobileApps.UpgradeType.Tabs
                ret = MenuFile
            Case frmSyncMobileApps.UpgradeType.Reports
                ret = ReportFile
        End Select
        Return ret
    End Function
    Public Function ReadFile() As System.IO.Stream


        Dim filename As String = GetFileName(pUpgradeType)
        If String.IsNullOrEmpty(filename) Then Return Nothing
        ' For an assembly named App and type Reports this looks up App.SDReport.xml, giving
        ' Nothing if no such resource exists.
        Dim stream As System.IO.Stream = pAssembly.GetManifestResourceStream(pNameSpace & "." & filename)

        Return stream
    End Function

    Public Function GetXPathNodeIterator(xpath As String) As XPath.XPathNodeIterator
        Dim stream As Stream = ReadFile()
        If stream Is Nothing Then Return Nothing
        Dim xpathdoc As New XPath.XPathDocument(stream)
        Dim xNav As XPath.XPathNavigator = xpathdoc.CreateNavigator()
        Dim xpathExp As XPath.XPathExpression = xNav.Compile(xpath)

        Dim xIterate As XPath.XPathNodeIterator = xNav.Select(xpathExp)
        ' Closing the stream before iterating works because XPathDocument loads the whole document
        ' into memory when it is constructed.
        stream.Close()

        Return xIterate
    End Function

    Public Function ReadNodeStringValue(nav As XPath.XPathNavigator, path As String) As String
        Try
            ' For a missing node SelectSingleNode returns Nothing, so reading Value throws and the
            ' catch returns an empty string.
            Return nav.SelectSingleNode(path).Value
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    Public Function ReadNodeIntegerValue(nav As XPath.XPathNavigator, path As String) As Integer
        Try
            ' A missing node and a value that cannot convert to Integer both land in the catch and
            ' give 0.
            Return nav.SelectSingleNode(path).ValueAsInt
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function ReadNodeLongValue(nav As XPath.XPathNavigator, path As String) As Long
        Try
            Return nav.SelectSingleNode(path).ValueAsLong
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Class
