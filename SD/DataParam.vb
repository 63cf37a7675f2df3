Imports MySqlConnector

Namespace SD

    ''' <summary>
    ''' The parameters of one call, made by DataManip.CreateParameterManip. Names lose their '@',
    ''' SqlDbType becomes the matching MySqlDbType, and a DataTable sent as SqlDbType.Structured
    ''' becomes JSON text: an array of one object per row keyed by column name, which the
    ''' procedure reads with JSON_TABLE.
    ''' </summary>
    Public Class DataParam
        Implements IDisposable

        ''' <summary>
        ''' The list GetParameterColection hands out. NewCommand and CallText in DataManip add
        ''' clones of its parameters to their command, so a call reads this list but does not change
        ''' it.
        ''' </summary>
        Private pParameters As New List(Of MySqlParameter)

        ''' <summary>
        ''' Friend, so code outside the assembly gets a DataParam only through
        ''' DataManip.CreateParameterManip.
        ''' </summary>
        Friend Sub New()
        End Sub

        ''' <summary>
        ''' The name is stored without its '@', so CallText can match it to the procedure's
        ''' parameter names, ignoring case. Nothing and DBNull go as NULL, a DataTable as JSON text,
        ''' an Enum as its number, and any other value as given.
        ''' </summary>
        Public Sub AddDataParameter(ByVal Name As String, ByVal Type As SqlDbType, ByVal Value As Object)
            Dim vParameter As New MySqlParameter()
            vParameter.ParameterName = StripName(Name)
            vParameter.MySqlDbType = ToMySqlDbType(Type)
            If Value Is Nothing OrElse IsDBNull(Value) Then
                vParameter.Value = DBNull.Value
            ElseIf TypeOf Value Is DataTable Then
                vParameter.Value = TableToJson(CType(Value, DataTable))
            ElseIf TypeOf Value Is [Enum] Then
                ' An Enum goes as its underlying number: a member whose value is 2 is sent as 2,
                ' not as its name.
                vParameter.Value = Convert.ToInt64(Value)
            Else
                vParameter.Value = Value
            End If
            pParameters.Add(vParameter)
        End Sub

        ''' <summary>The parameters, as the DataManip methods take them.</summary>
        Public ReadOnly Property GetParameterColection() As List(Of MySqlParameter)
            Get
                ' The list itself, not a copy, so parameters added after it is handed out show up
                ' in it too.
                Return pParameters
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Only swaps in an empty list. A list handed out earlier keeps its parameters, and
            ' this DataParam can still take new ones afterwards.
            pParameters = New List(Of MySqlParameter)
        End Sub

#Region "Conversions"
        Friend Shared Function StripName(ByVal Name As String) As String
            ' Every leading '@' goes, after trimming spaces: " @intCmpSeq " becomes "intCmpSeq".
            Return Name.Trim.TrimStart("@"c)
        End Function

        Private Shared Function ToMySqlDbType(ByVal Type As SqlDbType) As MySqlDbType
            ' Types not listed here, such as NVarChar and VarChar, fall to VarChar. Structured
            ' maps to LongText because AddDataParameter turns its value into JSON text.
            Select Case Type
                Case SqlDbType.BigInt : Return MySqlDbType.Int64
                Case SqlDbType.Int : Return MySqlDbType.Int32
                Case SqlDbType.SmallInt : Return MySqlDbType.Int16
                Case SqlDbType.TinyInt : Return MySqlDbType.UByte
                Case SqlDbType.Bit : Return MySqlDbType.Bool
                Case SqlDbType.Decimal, SqlDbType.Money, SqlDbType.SmallMoney : Return MySqlDbType.NewDecimal
                Case SqlDbType.Float : Return MySqlDbType.Double
                Case SqlDbType.Real : Return MySqlDbType.Float
                Case SqlDbType.Date : Return MySqlDbType.Date
                Case SqlDbType.Time : Return MySqlDbType.Time
                Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.DateTime2, SqlDbType.DateTimeOffset : Return MySqlDbType.DateTime
                Case SqlDbType.Binary, SqlDbType.VarBinary, SqlDbType.Image, SqlDbType.Timestamp : Return MySqlDbType.LongBlob
                Case SqlDbType.UniqueIdentifier : Return MySqlDbType.Guid
                Case SqlDbType.Char, SqlDbType.NChar : Return MySqlDbType.String
                Case SqlDbType.Text, SqlDbType.NText, SqlDbType.Xml, SqlDbType.Structured : Return MySqlDbType.LongText
                Case Else : Return MySqlDbType.VarChar
            End Select
        End Function

        Private Shared Function TableToJson(ByVal Table As DataTable) As String
            Dim vJson As New System.Text.StringBuilder("[")
            Dim vFirstRow As Boolean = True
            For Each vRow As DataRow In Table.Rows
                ' Deleted rows are skipped. Each kept row becomes one object with all columns in
                ' column order: two rows of Id and Name give
                ' [{"Id":1,"Name":"a"},{"Id":2,"Name":"b"}]. An empty table gives [].
                If vRow.RowState = DataRowState.Deleted Then Continue For
                If Not vFirstRow Then vJson.Append(",")
                vFirstRow = False
                vJson.Append("{")
                For i As Integer = 0 To Table.Columns.Count - 1
                    If i > 0 Then vJson.Append(",")
                    vJson.Append(JsonString(Table.Columns(i).ColumnName)).Append(":").Append(JsonValue(vRow(i)))
                Next
                vJson.Append("}")
            Next
            Return vJson.Append("]").ToString
        End Function

        Private Shared Function JsonValue(ByVal Value As Object) As String
            Dim vInvariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            If Value Is Nothing OrElse IsDBNull(Value) Then Return "null"
            ' Boolean is tested before the IsNumeric branch, so it becomes true or false. Dates
            ' become invariant "yyyy-MM-dd HH:mm:ss.fff" text, and byte arrays become Base64 text.
            If TypeOf Value Is Boolean Then Return IIf(CBool(Value), "true", "false").ToString
            If TypeOf Value Is Date Then Return JsonString(CDate(Value).ToString("yyyy-MM-dd HH:mm:ss.fff", vInvariant))
            If TypeOf Value Is Byte() Then Return JsonString(Convert.ToBase64String(CType(Value, Byte())))
            If TypeOf Value Is Double OrElse TypeOf Value Is Single Then
                Dim vDouble As Double = Convert.ToDouble(Value)
                ' JSON has no number for NaN or infinity, so they become null. "R" keeps enough
                ' digits to read back the same Double.
                If Double.IsNaN(vDouble) OrElse Double.IsInfinity(vDouble) Then Return "null"
                Return vDouble.ToString("R", vInvariant)
            End If
            ' A String that looks numeric, like "12", stays a quoted string. Other numbers pass
            ' through Decimal: Integer 5 gives 5, and Decimal 1.50 keeps its scale as 1.50.
            If IsNumeric(Value) AndAlso Not TypeOf Value Is String AndAlso Not TypeOf Value Is Char Then
                Return Convert.ToDecimal(Value).ToString(vInvariant)
            End If
            Return JsonString(Value.ToString)
        End Function

        Private Shared Function JsonString(ByVal Text As String) As String
            Dim vJson As New System.Text.StringBuilder("""")
            For Each c As Char In Text
                Select Case c
                    Case """"c : vJson.Append("\""")
                    Case "\"c : vJson.Append("\\")
                    Case ControlChars.Cr : vJson.Append("\r")
                    Case ControlChars.Lf : vJson.Append("\n")
                    Case ControlChars.Tab : vJson.Append("\t")
                    Case Else
                        If AscW(c) < 32 Then
                            vJson.Append("\u").Append(AscW(c).ToString("x4"))
                        Else
                            vJson.Append(c)
                        End If
                End Select
            Next
            Return vJson.Append("""").ToString
        End Function
#End Region

    End Class

End Namespace
