Imports MySqlConnector
Imports System.Text.RegularExpressions

Namespace SD

    ''' <summary>
    ''' All database access of the program: MariaDB through MySqlConnector, to the server, database,
    ''' user and password of its MainSettings. Every connection it opens runs in sql_mode MSSQL.
    ''' Procedures are called by name (OwnerSP is empty, so they are looked up in the current
    ''' database); a parameter the call leaves out goes to the procedure as NULL, which the
    ''' procedures read as their default. The "own connection" is opened by OpenConnection or
    ''' BeginTransaction and shared by the BL classes linked to this DataManip; the Disconnect calls
    ''' always take a fresh connection.
    ''' </summary>
    Public Class DataManip
        Private pCurrentMainSettings As MainSettings
        Private pOwnerSP As String = ""
        Private pConnection As MySqlConnection
        Private pTransaction As MySqlTransaction
        Private pOpenedForTransaction As Boolean
        ' Parameter names of each procedure, in order, by "database.procedure".
        Private Shared pProcedureParameters As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal Settings As MainSettings)
            pCurrentMainSettings = Settings
        End Sub

#Region "Properties"
        Public Property CurrentMainSettings() As MainSettings
            Get
                Return pCurrentMainSettings
            End Get
            Set(ByVal value As MainSettings)
                pCurrentMainSettings = value
            End Set
        End Property

        ''' <summary>Owner prefix put before procedure and view names: empty, the current database.</summary>
        Public Property OwnerSP() As String
            Get
                Return pOwnerSP
            End Get
            Set(ByVal value As String)
                pOwnerSP = value
            End Set
        End Property

        Public ReadOnly Property Connection() As MySqlConnection
            Get
                Return pConnection
            End Get
        End Property

        Public ReadOnly Property InTransaction() As Boolean
            Get
                Return pTransaction IsNot Nothing
            End Get
        End Property

        Public Function CreateParameterManip() As DataParam
            Return New DataParam
        End Function
#End Region

#Region "Connection and transaction"
        Private Function ConnectionString() As String
            Dim vBuilder As New MySqlConnectionStringBuilder()
            vBuilder.Server = pCurrentMainSettings.Server
            vBuilder.Database = pCurrentMainSettings.Database
            vBuilder.UserID = pCurrentMainSettings.UserName
            vBuilder.Password = pCurrentMainSettings.UserPassword
            vBuilder.CharacterSet = "utf8mb4"
            vBuilder.AllowUserVariables = True
            Return vBuilder.ConnectionString
        End Function

        Private Function NewConnection() As MySqlConnection
            Dim vConnection As New MySqlConnection(ConnectionString())
            vConnection.Open()
            Using vCommand As New MySqlCommand("SET sql_mode='MSSQL'", vConnection)
                vCommand.ExecuteNonQuery()
            End Using
            Return vConnection
        End Function

        Public Sub OpenConnection()
            If pConnection IsNot Nothing AndAlso pConnection.State = ConnectionState.Open Then Exit Sub
            If pConnection IsNot Nothing Then pConnection.Dispose()
            pTransaction = Nothing
            pConnection = NewConnection()
        End Sub

        ''' <summary>
        ''' The maker's administration data (users, roles, menus) lives in the program's own
        ''' database here, so the admin connection is the own connection.
        ''' </summary>
        Public Sub OpenAdmConnection()
            OpenConnection()
        End Sub

        ''' <summary>Closes the own connection, unless a transaction is still open on it.</summary>
        Public Sub CloseConnection()
            If InTransaction OrElse pConnection Is Nothing Then Exit Sub
            pConnection.Dispose()
            pConnection = Nothing
        End Sub

        ''' <summary>
        ''' Starts a transaction on the own connection (opening it when needed); every call on this
        ''' DataManip and on the BL classes linked to it runs in it until Commit or Rollback.
        ''' A transaction left open by a failed save is rolled back first.
        ''' </summary>
        Public Sub BeginTransaction()
            If InTransaction Then RollbackTransaction()
            pOpenedForTransaction = pConnection Is Nothing OrElse pConnection.State <> ConnectionState.Open
            OpenConnection()
            pTransaction = pConnection.BeginTransaction()
        End Sub

        Public Sub CommitTransaction()
            If Not InTransaction Then Exit Sub
            Try
                pTransaction.Commit()
            Finally
                EndTransaction()
            End Try
        End Sub

        Public Sub RollbackTransaction()
            If Not InTransaction Then Exit Sub
            Try
                pTransaction.Rollback()
            Finally
                EndTransaction()
            End Try
        End Sub

        Private Sub EndTransaction()
            pTransaction.Dispose()
            pTransaction = Nothing
            If pOpenedForTransaction Then CloseConnection()
            pOpenedForTransaction = False
        End Sub
#End Region

#Region "Commands"
        ''' <summary>
        ''' A command on the own connection when it is open (in its transaction, if any), else on a
        ''' new connection that the caller closes (TemporaryConnection returns it).
        ''' </summary>
        Private Function NewCommand(ByVal Sql As String, ByVal Type As CommandType, ByVal Parameters As List(Of MySqlParameter), _
                                    ByVal UseOwnConnection As Boolean, ByRef TemporaryConnection As MySqlConnection) As MySqlCommand
            Dim vConnection As MySqlConnection
            Dim vTransaction As MySqlTransaction = Nothing
            If UseOwnConnection AndAlso pConnection IsNot Nothing AndAlso pConnection.State = ConnectionState.Open Then
                vConnection = pConnection
                vTransaction = pTransaction
            Else
                TemporaryConnection = NewConnection()
                vConnection = TemporaryConnection
            End If
            Dim vCommand As New MySqlCommand()
            vCommand.Connection = vConnection
            vCommand.Transaction = vTransaction
            If Type = CommandType.StoredProcedure Then
                vCommand.CommandText = CallText(vCommand, Sql, Parameters)
            Else
                vCommand.CommandText = SqlServerText(Sql)
                If Parameters IsNot Nothing Then
                    For Each vParameter As MySqlParameter In Parameters
                        vCommand.Parameters.Add(vParameter.Clone())
                    Next
                End If
            End If
            Return vCommand
        End Function

        ''' <summary>
        ''' "CALL procedure(...)" with the procedure's own parameters in order, each taking the value
        ''' of the same-named parameter given ('@' and case aside) or NULL when none is given. The name
        ''' may carry a database ("db.dbo.name", "db.name") and stray spaces.
        ''' </summary>
        Private Shared Function CallText(ByVal Command As MySqlCommand, ByVal ProcedureName As String, ByVal Parameters As List(Of MySqlParameter)) As String
            Dim vParts As New List(Of String)
            For Each vPart As String In ProcedureName.Trim.Split("."c)
                vPart = vPart.Trim.Trim("["c, "]"c, "`"c)
                If vPart <> "" AndAlso Not String.Equals(vPart, "dbo", StringComparison.OrdinalIgnoreCase) Then vParts.Add(vPart)
            Next
            Dim vName As String = vParts(vParts.Count - 1)
            Dim vDatabase As String = IIf(vParts.Count > 1, vParts(0), Command.Connection.Database).ToString
            Dim vNames As List(Of String) = ProcedureParameters(Command, vDatabase, vName)

            Dim vArguments As New List(Of String)
            For Each vParameterName As String In vNames
                Dim vValue As MySqlParameter = Nothing
                If Parameters IsNot Nothing Then
                    vValue = Parameters.Find(Function(p) String.Equals(p.ParameterName, vParameterName, StringComparison.OrdinalIgnoreCase))
                End If
                Dim vParameter As MySqlParameter
                If vValue Is Nothing Then
                    vParameter = New MySqlParameter(vParameterName, DBNull.Value)
                Else
                    vParameter = vValue.Clone()
                    vParameter.ParameterName = vParameterName
                End If
                Command.Parameters.Add(vParameter)
                vArguments.Add("@" & vParameterName)
            Next
            Return "CALL `" & vDatabase & "`.`" & vName & "`(" & String.Join(", ", vArguments.ToArray) & ")"
        End Function

        Private Shared Function ProcedureParameters(ByVal Command As MySqlCommand, ByVal Database As String, ByVal Name As String) As List(Of String)
            Dim vKey As String = Database & "." & Name
            SyncLock pProcedureParameters
                If pProcedureParameters.ContainsKey(vKey) Then Return pProcedureParameters(vKey)
            End SyncLock
            Dim vNames As New List(Of String)
            Using vQuery As New MySqlCommand("SELECT PARAMETER_NAME FROM information_schema.PARAMETERS " & _
                                              "WHERE SPECIFIC_SCHEMA = @db AND SPECIFIC_NAME = @name AND ROUTINE_TYPE = 'PROCEDURE' " & _
                                              "ORDER BY ORDINAL_POSITION", Command.Connection, Command.Transaction)
                vQuery.Parameters.AddWithValue("@db", Database)
                vQuery.Parameters.AddWithValue("@name", Name)
                Using vReader As MySqlDataReader = vQuery.ExecuteReader()
                    While vReader.Read()
                        vNames.Add(vReader.GetString(0))
                    End While
                End Using
            End Using
            SyncLock pProcedureParameters
                pProcedureParameters(vKey) = vNames
            End SyncLock
            Return vNames
        End Function

        ''' <summary>
        ''' THE REWRITE OF T-SQL the database can't take, for SQL text sent as CommandType.Text.
        ''' Everything else of SQL Server the given SQL uses (len, object_id, OBJECTPROPERTY,
        ''' sysobjects, N'', [names]) is supplied by db/00-sqlserver.sql and sql_mode MSSQL.
        '''  - the dbo. owner before a name is dropped (objects live in the current database);
        '''  - "set arithabort on|off" becomes a statement that does nothing;
        '''  - isNull(a, b) with two arguments becomes ifnull(a, b);
        '''  - "select top n ..." becomes "select ... limit n" (the limit closes that select).
        ''' </summary>
        Public Shared Function SqlServerText(ByVal Sql As String) As String
            Sql = Regex.Replace(Sql, "(?<![\w'\.])(\[dbo\]|dbo)\.", "", RegexOptions.IgnoreCase)
            Sql = Regex.Replace(Sql, "\bset\s+arithabort\s+(on|off)\b", "DO 0", RegexOptions.IgnoreCase)

            For Each vMatch As Match In Regex.Matches(Sql, "\bisnull\s*\(", RegexOptions.IgnoreCase)
                Dim vEnd As Integer = ClauseEnd(Sql, vMatch.Index + vMatch.Length, True)
                If vEnd < Sql.Length AndAlso Sql(vEnd) = ","c Then
                    Sql = Sql.Substring(0, vMatch.Index) & "ifnull" & Sql.Substring(vMatch.Index + 6)
                End If
            Next

            Dim vTop As New Regex("\bselect(\s+)top\s*\(?\s*(\d+)\s*\)?\s", RegexOptions.IgnoreCase Or RegexOptions.RightToLeft)
            Dim vSelect As Match = vTop.Match(Sql)
            While vSelect.Success
                Dim vStart As Integer = vSelect.Index + vSelect.Length
                Dim vEnd As Integer = ClauseEnd(Sql, vStart, False)
                Sql = Sql.Substring(0, vSelect.Index) & "select " & Sql.Substring(vStart, vEnd - vStart).TrimEnd() & _
                      " limit " & vSelect.Groups(2).Value & Sql.Substring(vEnd)
                vSelect = vTop.Match(Sql)
            End While
            Return Sql
        End Function

        ''' <summary>
        ''' Position of the first ')' (or, with AtComma, ',') at the nesting level of Start that
        ''' is not inside a string literal; the end of the text when there is none.
        ''' </summary>
        Private Shared Function ClauseEnd(ByVal Sql As String, ByVal Start As Integer, ByVal AtComma As Boolean) As Integer
            Dim vDepth As Integer = 0
            Dim i As Integer = Start
            While i < Sql.Length
                Dim c As Char = Sql(i)
                If c = "'"c Then
                    i = Sql.IndexOf("'"c, i + 1)
                    If i < 0 Then Return Sql.Length
                ElseIf c = "("c Then
                    vDepth += 1
                ElseIf c = ")"c Then
                    If vDepth = 0 Then Return i
                    vDepth -= 1
                ElseIf (c = ";"c OrElse (AtComma AndAlso c = ","c)) AndAlso vDepth = 0 Then
                    Return i
                End If
                i += 1
            End While
            Return Sql.Length
        End Function
#End Region

#Region "Reading"
        ''' <summary>
        ''' Loads the first result into Table (a typed table: rows load by column name, a column the
        ''' table lacks is added, its keys and non-null columns are enforced).
        ''' </summary>
        Public Sub FillDisconnectedDataTable(ByVal Table As DataTable, ByVal Sql As String, ByVal Type As CommandType, _
                                             Optional ByVal Parameters As List(Of MySqlParameter) = Nothing)
            Dim vTemporary As MySqlConnection = Nothing
            Try
                Using vCommand As MySqlCommand = NewCommand(Sql, Type, Parameters, True, vTemporary)
                    Using vAdapter As New MySqlDataAdapter(vCommand)
                        vAdapter.Fill(Table)
                    End Using
                End Using
            Finally
                If vTemporary IsNot Nothing Then vTemporary.Dispose()
            End Try
        End Sub

        Public Function CreateDisconnectedDataTable(ByVal Sql As String, ByVal Type As CommandType, _
                                                    Optional ByVal Parameters As List(Of MySqlParameter) = Nothing) As DataTable
            Dim vTable As New DataTable
            FillDisconnectedDataTable(vTable, Sql, Type, Parameters)
            Return vTable
        End Function

        Public Function CreateDisconnectedDataSet(ByVal Sql As String, ByVal Type As CommandType, _
                                                  Optional ByVal Parameters As List(Of MySqlParameter) = Nothing) As DataSet
            Dim vDataSet As New DataSet
            Dim vTemporary As MySqlConnection = Nothing
            Try
                Using vCommand As MySqlCommand = NewCommand(Sql, Type, Parameters, True, vTemporary)
                    Using vAdapter As New MySqlDataAdapter(vCommand)
                        vAdapter.Fill(vDataSet)
                    End Using
                End Using
            Finally
                If vTemporary IsNot Nothing Then vTemporary.Dispose()
            End Try
            Return vDataSet
        End Function

        ''' <summary>A table read on the own connection, which is opened when it is not open and left open.</summary>
        Public Function CreateDataTable(ByVal Sql As String, ByVal Type As CommandType, _
                                        Optional ByVal Parameters As List(Of MySqlParameter) = Nothing) As DataTable
            OpenConnection()
            Return CreateDisconnectedDataTable(Sql, Type, Parameters)
        End Function
#End Region

#Region "Executing"
        ''' <summary>Runs a procedure on the own connection (in its transaction, if any); returns the rows affected.</summary>
        Public Function ExecuteSPCommandNonQuery(ByVal ProcedureName As String, Optional ByVal Parameters As List(Of MySqlParameter) = Nothing) As Integer
            Return CInt(Execute(ProcedureName, CommandType.StoredProcedure, Parameters, True, False))
        End Function

        ''' <summary>Runs a procedure on the own connection; returns the first column of its first row.</summary>
        Public Function ExecuteSPCommandScalar(ByVal ProcedureName As String, Optional ByVal Parameters As List(Of MySqlParameter) = Nothing) As Object
            Return Execute(ProcedureName, CommandType.StoredProcedure, Parameters, True, True)
        End Function

        ''' <summary>Runs a procedure on a connection of its own, outside any transaction; returns the rows affected.</summary>
        Public Function ExecuteSPDisconnectCommandNonQuery(ByVal ProcedureName As String, Optional ByVal Parameters As List(Of MySqlParameter) = Nothing) As Integer
            Return CInt(Execute(ProcedureName, CommandType.StoredProcedure, Parameters, False, False))
        End Function

        Public Function ExecuteSPDisconnectCommandScalar(ByVal ProcedureName As String, Optional ByVal Parameters As List(Of MySqlParameter) = Nothing) As Object
            Return Execute(ProcedureName, CommandType.StoredProcedure, Parameters, False, True)
        End Function

        Public Sub ExecuteCommandNonQuery(ByVal Sql As String)
            Execute(Sql, CommandType.Text, Nothing, True, False)
        End Sub

        ''' <summary>
        ''' On the own connection (UseOwnConnection) it is opened for the call when it is not open,
        ''' and closed again afterwards.
        ''' </summary>
        Private Function Execute(ByVal Sql As String, ByVal Type As CommandType, ByVal Parameters As List(Of MySqlParameter), _
                                 ByVal UseOwnConnection As Boolean, ByVal Scalar As Boolean) As Object
            Dim vOpened As Boolean = False
            If UseOwnConnection AndAlso (pConnection Is Nothing OrElse pConnection.State <> ConnectionState.Open) Then
                OpenConnection()
                vOpened = True
            End If
            Dim vTemporary As MySqlConnection = Nothing
            Try
                Using vCommand As MySqlCommand = NewCommand(Sql, Type, Parameters, UseOwnConnection, vTemporary)
                    If Scalar Then Return vCommand.ExecuteScalar()
                    Return vCommand.ExecuteNonQuery()
                End Using
            Finally
                If vTemporary IsNot Nothing Then vTemporary.Dispose()
                If vOpened Then CloseConnection()
            End Try
        End Function
#End Region

    End Class

End Namespace
