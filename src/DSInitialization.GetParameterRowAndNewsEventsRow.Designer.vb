Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spPrm_GetParameterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BatPosting6() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_BatPosting6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BatPosting6' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_BatPosting6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BatPosting7() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_BatPosting7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BatPosting7' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_BatPosting7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BatPosting8() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_BatPosting8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BatPosting8' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_BatPosting8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BatPosting9() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_BatPosting9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BatPosting9' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_BatPosting9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BatPosting10() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_BatPosting10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BatPosting10' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_BatPosting10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BatPosting11() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_BatPosting11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BatPosting11' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_BatPosting11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BatPosting12() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_BatPosting12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BatPosting12' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_BatPosting12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_AccSal() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_AccSalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_AccSal' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_AccSalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PostingCompany() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.PostingCompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostingCompany' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.PostingCompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_block_rsn_id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.par_block_rsn_idColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_block_rsn_id' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.par_block_rsn_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rsn_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespPrm_GetParameter.rsn_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rsn_name' in table 'spPrm_GetParameter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespPrm_GetParameter.rsn_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_documentpathNull() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_documentpathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_documentpathNull()
            Me(Me.tablespPrm_GetParameter.par_documentpathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_CmpPostingNull() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_CmpPostingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_CmpPostingNull()
            Me(Me.tablespPrm_GetParameter.par_CmpPostingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting1Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting1Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting2Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting2Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting3Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting3Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting4Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting4Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting5Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting5Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting6Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting6Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting7Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting7Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting8Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting8Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting9Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting9Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting10Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting10Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting11Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting11Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_BatPosting12Null() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_BatPosting12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_BatPosting12Null()
            Me(Me.tablespPrm_GetParameter.par_BatPosting12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_AccSalNull() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_AccSalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_AccSalNull()
            Me(Me.tablespPrm_GetParameter.par_AccSalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPostingCompanyNull() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.PostingCompanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPostingCompanyNull()
            Me(Me.tablespPrm_GetParameter.PostingCompanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ispar_block_rsn_idNull() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.par_block_rsn_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setpar_block_rsn_idNull()
            Me(Me.tablespPrm_GetParameter.par_block_rsn_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrsn_nameNull() As Boolean
            Return Me.IsNull(Me.tablespPrm_GetParameter.rsn_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrsn_nameNull()
            Me(Me.tablespPrm_GetParameter.rsn_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_NewsEventsRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_NewsEvents As spwm_NewsEventsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_NewsEvents = CType(Me.Table,spwm_NewsEventsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablespwm_NewsEvents.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Logo() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.LogoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.LogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.StatusColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ord() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.OrdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ord' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.OrdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property adduser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.adduserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adduser' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.adduserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property adddate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.adddateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'adddate' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.adddateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property upduser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NewsEvents.upduserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'upduser' in table 'spwm_NewsEvents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NewsEvents.upduserColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
