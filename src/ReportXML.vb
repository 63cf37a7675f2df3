''' <summary>
''' Plain property bag describing one report entry, with no logic or validation; the database
''' version is kept as three separate Long values for major, minor and revision.
''' </summary>
Public Class ReportXML
    Public Property RptType As String
    Public Property DBTable As String
    Public Property RptTag As Long
    Public Property DBName As String
    Public Property SubModule As String
    Public Property RptPath As String
    Public Property RptDatasource As String
    Public Property RptOrder As String
    Public Property Bluetooth As String
    Public Property IsDeleted As Boolean
    Public Property RptOfflineLayout As String
    Public Property DBVersionMajor As Long
    Public Property DBVersionMinor As Long
    Public Property DBRevision As Long
End Class
