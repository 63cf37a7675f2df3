' Shared helpers for file copying, path splitting, database login checks, lookup-table seeding,
' HTML viewport injection, DataTable validation, e-mail format checks and licensed user-limit
' reports. The helpers keep no state of their own. The last one reads AppSettings.GetSettings and
' its WServices table, and returns an empty string when that table is not loaded. Most failures
' become False or an empty string, and some paths also pass the exception to
' MyUtil.CatchException.
Imports System.IO
Imports SD.Util
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.Windows.Forms.Application

Public Class Tools
    Public Enum ShelfStockCountTemplateBy
        ClientCategory = 0
        Client = 1
        Activity = 2
    End Enum

    Public Shared Function CopyFile(ByVal strSource As String, _
                            ByVal strDestination As String) As Boolean
        Try
            ' When the source does not exist, no Return runs, so the function yields the default
            ' False.
            If File.Exists(strSource) Then
                If File.Exists(strDestination) Then
                    ' An IOException while overwriting an existing destination is ignored and True
                    ' is still returned; any other error is reported and gives False.
                    Try
                        File.Copy(strSource, strDestination, True)
                    Catch e As IOException
                    Catch ex As Exception
                        MyUtil.CatchException(ex)
                        Return False
                    End Try
                Else
                    File.Copy(strSource, strDestination, True)
                End If
                Return True
            End If
        Catch ex As Exception
            MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Shared Function GetFileName(ByVal FileNamePath As String) As String
        ' With no separator InStrRev returns 0, so the whole string is returned. "C:\a\b.txt"
        ' and "/a/b.txt" give "b.txt".
        Return Mid$(FileNamePath, Math.Max(InStrRev(FileNamePath, "\"), InStrRev(FileNamePath, "/")) + 1)
    End Function

    Public Shared Function GetFilePath(ByVal FileNamePath As String) As String
        ' Only backslashes count here, so "C:\a\b.txt" gives "C:\a".
        Return Mid$(FileNamePath, 1, InStrRev(FileNamePath, "\") - 1)
    End Function

    Public Shared Function TestConnection(ByVal Username As String, ByVal Password As String, ByVal Database As String, ByVal Server As String, ByVal ApplicationName As String, ByVal CompanySeq As Integer, ByVal ModuleName As String) As Boolean
        ' Returns True only if the connection reports Open right after OpenConnection; any
        ' exception while building or opening it gives False.
        Try
            Dim _appsettings As New AppSettings
            _appsettings.UserName = Username
            _appsettings.UserPassword = Password
            _appsettings.Database = Database
            _appsettings.Server = Server
            _appsettings.ApplicationName = ApplicationName
            _appsettings.CompanySeq = CompanySeq
            _appsettings.ModuleName = ModuleName
            Dim dmTest As New DataManip(_appsettings)
            dmTest.OpenConnection()
            If dmTest.Connection.State = ConnectionState.Open Then
                TestConnection = True
            Else
                TestConnection = False
            End If
            dmTest.CloseConnection()
            dmTest = Nothing
            _appsettings = Nothing
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Sub FillReferencesDataTables(ByRef dtThirdParyType As DSInitialization.dtThirdParyTypeDataTable, ByRef dtDeviceType As DSInitialization.dtDeviceTypeDataTable)
        ' The "<Not Specified>" and "<All>" choices use -1 as their key, while the other device
        ' keys hold % wildcards.
        dtThirdParyType.AdddtThirdParyTypeRow(0, "Salesman")
        dtThirdParyType.AdddtThirdParyTypeRow(1, "Client")
        dtThirdParyType.AdddtThirdParyTypeRow(-1, "<Not Specified>")
        dtDeviceType.AdddtDeviceTypeRow("ip%", "IOS")
        dtDeviceType.AdddtDeviceTypeRow("%android%", "Android")
        dtDeviceType.AdddtDeviceTypeRow("-1", "<All>")
    End Sub

    Public Shared Function AddMobileMetaTagToHtmlDoc(ByVal HtmlDoc As String) As String
        If HtmlDoc.Trim = "" Then
            Return HtmlDoc
        End If

        If InStr(HtmlDoc, "<meta name=""viewport"" content=""width=device-width; initial-scale=1.0; maximum-scale=3.0;"" />") <> 0 Then
            Return HtmlDoc
        End If
        Dim pos As Integer
        ' InStr is 1-based and StringBuilder.Insert is 0-based, so for "<head><meta ..." pos is 7
        ' and the tag goes in at index 6, just before the first meta tag. A document with no meta
        ' tag comes back unchanged.
        pos = InStr(HtmlDoc, "<meta")
        If pos <= 0 Then
            Return HtmlDoc
        End If
        Dim bHtmlDoc As New StringBuilder(HtmlDoc)
        bHtmlDoc.Insert(pos - 1, "<meta name=""viewport"" content=""width=device-width; initial-scale=1.0; maximum-scale=3.0;"" />")
        Return bHtmlDoc.ToString
    End Function

    Public Shared Function ValidateGridExplicit(ByVal dt As System.Data.DataTable, ByVal OnlyChanged As Boolean) As Boolean
        Try
            If dt Is Nothing Then
                Return True
            End If
            For Each dr As DataRow In dt.Rows
                ' Deleted rows are skipped because reading their current values would throw.
                If OnlyChanged AndAlso dr.RowState = DataRowState.Unchanged Then Continue For
                If dr.RowState = DataRowState.Deleted Then Continue For
                For i As Integer = 0 To dr.ItemArray.Length - 1
                    ' Assigning each field to itself raises the table's column-change events, so
                    ' any handlers that set row errors run again; HasErrors then gives the result.
                    dr.Item(i) = dr(i)
                Next
            Next
            Return Not dt.HasErrors
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function IsValidEmailFormat(ByVal s As String) As Boolean
        ' Both the local part and each domain label must start and end with a letter or digit, and
        ' the final label must be 2 to 9 letters. A Nothing input throws rather than returning
        ' False.
        Return Regex.IsMatch(s, "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z]([-\w]*[0-9a-zA-Z])?\.)+[a-zA-Z]{2,9})$")
    End Function

    Public Shared Function GetOverRegProfilesNbUsers() As String
        Dim msg As String = ""
        If IsNothing(AppSettings.GetSettings.WServices) Then Return ""
        Dim dm As DataManip = New DataManip(AppSettings.GetSettings)
        Dim dtb As DataTable
        Try
            Dim dp As DataParam = dm.CreateParameterManip
            dtb = dm.CreateDisconnectedDataTable(dm.OwnerSP & "spwm_GetRegProfilesNbUsers", CommandType.StoredProcedure, dp.GetParameterColection)
            For i1 As Integer = 0 To dtb.Rows.Count - 1
                ' Finds the WServices row whose decrypted application column equals rg_app; only
                ' the first match is used.
                Dim selected() As DataRow = AppSettings.GetSettings.WServices.Select(AppSettings.GetSettings.WServices.ws_app_DecryptedColumn.ColumnName & " = '" & dtb.Rows(i1)("rg_app") & "'")
                If selected.Length > 0 Then
                    Dim maxnbUDecrypted As String = selected(0)(AppSettings.GetSettings.WServices.ws_maxNOU_DecryptedColumn.ColumnName)
                    ' The comparison is numeric, not textual. For example, rg_nbUsers 12 with a
                    ' decrypted maximum of "10" adds one line to the message; rows with a
                    ' non-numeric rg_nbUsers are skipped.
                    If IsNumeric(dtb.Rows(i1)("rg_nbUsers")) AndAlso CDec(maxnbUDecrypted) < CDec(dtb.Rows(i1)("rg_nbUsers")) Then
                        msg &= dtb.Rows(i1)("rg_app") & " having " & dtb.Rows(i1)("rg_nbUsers") & " users, exceeded the maximum number of users " & maxnbUDecrypted & "." & vbNewLine
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any failure, including a non-numeric decrypted maximum, discards the partial message
            ' and returns an empty string.
            MyUtil.CatchException(ex)
            dtb = Nothing
            Return ""
        End Try
        Return msg
    End Function
End Class
