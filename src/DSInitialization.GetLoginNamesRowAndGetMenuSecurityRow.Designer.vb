Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_getLoginNamesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsuidNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getLoginNames.uidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetuidNull()
            Me(Me.tablespwm_getLoginNames.uidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssqlRoleNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getLoginNames.sqlRoleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsqlRoleNull()
            Me(Me.tablespwm_getLoginNames.sqlRoleColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class spwm_getMenuSecurityRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_getMenuSecurity = CType(Me.Table,spwm_getMenuSecurityDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mod_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_id' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mod_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_name' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mod_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mod_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_order' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mod_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.smod_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_id' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.smod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.smod_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_name' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.smod_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_path() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.smod_pathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_path' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.smod_pathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.smod_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_order' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.smod_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_type() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_typeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_type' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_iscustom() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mod_iscustomColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_iscustom' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mod_iscustomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mnu_idColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_id' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mnu_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mnu_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_name' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mnu_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_mnu_id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.fk_mnu_idColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_mnu_id' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.fk_mnu_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_viewing() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_viewingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_viewing' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_viewingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_editing() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_editingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_editing' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_editingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_adding() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_addingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_adding' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_addingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_deleting() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_deletingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_deleting' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_deletingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_printing() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_printingColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_printing' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_printingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_code' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_id' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sec_cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.sec_cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sec_cmp_seq' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.sec_cmp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_controlname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mnu_controlnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_controlname' in table 'spwm_getMenuSecurity' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mnu_controlnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_title() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mnu_titleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_title' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mnu_titleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_offline() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mnu_offlineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_offline' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mnu_offlineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_usertype() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.mnu_usertypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_usertype' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.mnu_usertypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChildMenu() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.ChildMenuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildMenu' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.ChildMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParentMenu() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getMenuSecurity.ParentMenuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentMenu' in table 'spwm_getMenuSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getMenuSecurity.ParentMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.mod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_idNull()
            Me(Me.tablespwm_getMenuSecurity.mod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.mod_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_nameNull()
            Me(Me.tablespwm_getMenuSecurity.mod_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.mod_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_orderNull()
            Me(Me.tablespwm_getMenuSecurity.mod_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.smod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_idNull()
            Me(Me.tablespwm_getMenuSecurity.smod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.smod_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_nameNull()
            Me(Me.tablespwm_getMenuSecurity.smod_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_pathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.smod_pathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_pathNull()
            Me(Me.tablespwm_getMenuSecurity.smod_pathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.smod_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_orderNull()
            Me(Me.tablespwm_getMenuSecurity.smod_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issec_typeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.sec_typeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsec_typeNull()
            Me(Me.tablespwm_getMenuSecurity.sec_typeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_iscustomNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.mod_iscustomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_iscustomNull()
            Me(Me.tablespwm_getMenuSecurity.mod_iscustomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.mnu_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_idNull()
            Me(Me.tablespwm_getMenuSecurity.mnu_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.mnu_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_nameNull()
            Me(Me.tablespwm_getMenuSecurity.mnu_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_mnu_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.fk_mnu_idColumn)
        End Function
        
    End Class
    
End Class
