Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillMenuShortcutsDetailRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_FillMenuShortcutsDetail As spwm_FillMenuShortcutsDetailDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_msh_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.fk_msh_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_msh_id' in table 'spwm_FillMenuShortcutsDetail' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.fk_msh_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.fk_cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cmp_seq' in table 'spwm_FillMenuShortcutsDetail' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.fk_cmp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_mnu_id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_idColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_mnu_id' in table 'spwm_FillMenuShortcutsDetail' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_name' in table 'spwm_FillMenuShortcutsDetail' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_title() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_titleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_title' in table 'spwm_FillMenuShortcutsDetail' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_titleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property msd_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.msd_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'msd_order' in table 'spwm_FillMenuShortcutsDetail' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.msd_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_mnu_parent_id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_parent_idColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_mnu_parent_id' in table 'spwm_FillMenuShortcutsDetail"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_parent_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_parent_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_parent_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_parent_name' in table 'spwm_FillMenuShortcutsDetail'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_parent_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property msd_parent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillMenuShortcutsDetail.msd_parentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'msd_parent' in table 'spwm_FillMenuShortcutsDetail' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillMenuShortcutsDetail.msd_parentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_msh_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.fk_msh_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_msh_idNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.fk_msh_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_cmp_seqNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.fk_cmp_seqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_cmp_seqNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.fk_cmp_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_mnu_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_mnu_idNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.mnu_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_nameNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_titleNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.mnu_titleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_titleNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_titleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismsd_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.msd_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmsd_orderNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.msd_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_mnu_parent_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_parent_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_mnu_parent_idNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.fk_mnu_parent_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_parent_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.mnu_parent_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_parent_nameNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.mnu_parent_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismsd_parentNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillMenuShortcutsDetail.msd_parentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmsd_parentNull()
            Me(Me.tablespwm_FillMenuShortcutsDetail.msd_parentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class spwm_getGrpOfUsersParamsRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_getGrpOfUsersParams As spwm_getGrpOfUsersParamsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_getGrpOfUsersParams = CType(Me.Table,spwm_getGrpOfUsersParamsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property issqlrole() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getGrpOfUsersParams.issqlroleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'issqlrole' in table 'spwm_getGrpOfUsersParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getGrpOfUsersParams.issqlroleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sqlRole() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getGrpOfUsersParams.sqlRoleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sqlRole' in table 'spwm_getGrpOfUsersParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getGrpOfUsersParams.sqlRoleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property uid() As Short
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getGrpOfUsersParams.uidColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'uid' in table 'spwm_getGrpOfUsersParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getGrpOfUsersParams.uidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property usrname() As String
            Get
                Return CType(Me(Me.tablespwm_getGrpOfUsersParams.usrnameColumn),String)
            End Get
            Set
                Me(Me.tablespwm_getGrpOfUsersParams.usrnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_SellDor_msh_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getGrpOfUsersParams.fk_SellDor_msh_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_SellDor_msh_id' in table 'spwm_getGrpOfUsersParams' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getGrpOfUsersParams.fk_SellDor_msh_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SellDor_msh_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getGrpOfUsersParams.SellDor_msh_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellDor_msh_name' in table 'spwm_getGrpOfUsersParams' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getGrpOfUsersParams.SellDor_msh_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsissqlroleNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getGrpOfUsersParams.issqlroleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetissqlroleNull()
            Me(Me.tablespwm_getGrpOfUsersParams.issqlroleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssqlRoleNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getGrpOfUsersParams.sqlRoleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsqlRoleNull()
            Me(Me.tablespwm_getGrpOfUsersParams.sqlRoleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsuidNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getGrpOfUsersParams.uidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetuidNull()
            Me(Me.tablespwm_getGrpOfUsersParams.uidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_SellDor_msh_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getGrpOfUsersParams.fk_SellDor_msh_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_SellDor_msh_idNull()
            Me(Me.tablespwm_getGrpOfUsersParams.fk_SellDor_msh_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSellDor_msh_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getGrpOfUsersParams.SellDor_msh_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSellDor_msh_nameNull()
            Me(Me.tablespwm_getGrpOfUsersParams.SellDor_msh_nameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_LoginHistoryRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_LoginHistory As spwm_LoginHistoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_LoginHistory = CType(Me.Table,spwm_LoginHistoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lh_seq() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_LoginHistory.lh_seqColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lh_seq' in table 'spwm_LoginHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_LoginHistory.lh_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lh_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_LoginHistory.lh_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lh_date' in table 'spwm_LoginHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_LoginHistory.lh_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lh_username() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_LoginHistory.lh_usernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lh_username' in table 'spwm_LoginHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_LoginHistory.lh_usernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_rg_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_LoginHistory.fk_rg_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_rg_id' in table 'spwm_LoginHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_LoginHistory.fk_rg_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_LoginHistory.fk_cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cmp_seq' in table 'spwm_LoginHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_LoginHistory.fk_cmp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lh_deviceToken() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_LoginHistory.lh_deviceTokenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lh_deviceToken' in table 'spwm_LoginHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_LoginHistory.lh_deviceTokenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property lh_deviceType() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_LoginHistory.lh_deviceTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lh_deviceType' in table 'spwm_LoginHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_LoginHistory.lh_deviceTypeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
