Namespace SD

    ''' <summary>
    ''' Arguments of the HelpDataSource event of the report and search filter controls: the
    ''' control names the filter (Key) and the typed text; the form's handler supplies the rows
    ''' (DataSource) and which columns give the value and the text, and may prepare the look-up
    ''' (Help).
    ''' </summary>
    Public Class SDHelpScreenParam
        Inherits EventArgs

#Region " Attributes "
        Private pKey As String
        Private pDataSourceFilterValue As String
        Private pDataSource As DataTable
        Private pReturnResultCode As String
        Private pReturnResultColumn As String
        Private pHelp As SDHelpScreen
#End Region

        Public Sub New()
            pHelp = New SDHelpScreen
        End Sub

        Public Sub New(ByVal Key As String, ByVal DataSourceFilterValue As String, ByVal Help As SDHelpScreen)
            pKey = Key
            pDataSourceFilterValue = DataSourceFilterValue
            pHelp = Help
        End Sub

#Region " Properties "
        Public Property Key() As String
            Get
                Return pKey
            End Get
            Set(ByVal value As String)
                pKey = value
            End Set
        End Property

        ''' <summary>
        ''' The text typed in the filter.
        ''' </summary>
        Public Property DataSourceFilterValue() As String
            Get
                Return pDataSourceFilterValue
            End Get
            Set(ByVal value As String)
                pDataSourceFilterValue = value
            End Set
        End Property

        Public Property DataSource() As DataTable
            Get
                Return pDataSource
            End Get
            Set(ByVal value As DataTable)
                pDataSource = value
            End Set
        End Property

        ''' <summary>
        ''' The column of DataSource whose value is returned.
        ''' </summary>
        Public Property ReturnResultCode() As String
            Get
                Return pReturnResultCode
            End Get
            Set(ByVal value As String)
                pReturnResultCode = value
            End Set
        End Property

        ''' <summary>
        ''' The column of DataSource whose text is shown.
        ''' </summary>
        Public Property ReturnResultColumn() As String
            Get
                Return pReturnResultColumn
            End Get
            Set(ByVal value As String)
                pReturnResultColumn = value
            End Set
        End Property

        Public Property Help() As SDHelpScreen
            Get
                Return pHelp
            End Get
            Set(ByVal value As SDHelpScreen)
                pHelp = value
            End Set
        End Property
#End Region

    End Class

End Namespace
