Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_getMenuSecurityRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_getMenuSecurity As spwm_getMenuSecurityDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChildMenuNull()
            Me(Me.tablespwm_getMenuSecurity.ChildMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParentMenuNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getMenuSecurity.ParentMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParentMenuNull()
            Me(Me.tablespwm_getMenuSecurity.ParentMenuColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class spwm_getModulesRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_getModules As spwm_getModulesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_getModules = CType(Me.Table,spwm_getModulesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.mod_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_id' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.mod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.mod_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_name' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.mod_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.mod_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_order' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.mod_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.smod_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_id' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.smod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property menu_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.menu_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'menu_id' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.menu_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.smod_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_name' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.smod_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_path() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.smod_pathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_path' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.smod_pathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.smod_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_order' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.smod_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_mod_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.fk_mod_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_mod_id' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.fk_mod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_major() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.smod_majorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_major' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.smod_majorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_minor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.smod_minorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_minor' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.smod_minorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_revision() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.smod_revisionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_revision' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.smod_revisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property finalVersion() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getModules.finalVersionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finalVersion' in table 'spwm_getModules' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getModules.finalVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.mod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_idNull()
            Me(Me.tablespwm_getModules.mod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.mod_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_nameNull()
            Me(Me.tablespwm_getModules.mod_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.mod_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_orderNull()
            Me(Me.tablespwm_getModules.mod_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.smod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_idNull()
            Me(Me.tablespwm_getModules.smod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismenu_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.menu_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmenu_idNull()
            Me(Me.tablespwm_getModules.menu_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.smod_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_nameNull()
            Me(Me.tablespwm_getModules.smod_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_pathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.smod_pathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_pathNull()
            Me(Me.tablespwm_getModules.smod_pathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.smod_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_orderNull()
            Me(Me.tablespwm_getModules.smod_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_mod_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.fk_mod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_mod_idNull()
            Me(Me.tablespwm_getModules.fk_mod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_majorNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.smod_majorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_majorNull()
            Me(Me.tablespwm_getModules.smod_majorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_minorNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.smod_minorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_minorNull()
            Me(Me.tablespwm_getModules.smod_minorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_revisionNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.smod_revisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_revisionNull()
            Me(Me.tablespwm_getModules.smod_revisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfinalVersionNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getModules.finalVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfinalVersionNull()
            Me(Me.tablespwm_getModules.finalVersionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_getstdmodulesnavRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_getstdmodulesnav As spwm_getstdmodulesnavDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_getstdmodulesnav = CType(Me.Table,spwm_getstdmodulesnavDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.mod_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_id' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.mod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.mod_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_name' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.mod_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.mod_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_order' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.mod_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mod_iscustom() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.mod_iscustomColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mod_iscustom' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.mod_iscustomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_id() As Integer
            Get
                Return CType(Me(Me.tablespwm_getstdmodulesnav.smod_idColumn),Integer)
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.smod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.smod_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_name' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.smod_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.smod_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_order' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.smod_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fullpath() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.fullpathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fullpath' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.fullpathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property roworder() As Long
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getstdmodulesnav.roworderColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roworder' in table 'spwm_getstdmodulesnav' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getstdmodulesnav.roworderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.mod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_idNull()
            Me(Me.tablespwm_getstdmodulesnav.mod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.mod_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_nameNull()
            Me(Me.tablespwm_getstdmodulesnav.mod_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.mod_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_orderNull()
            Me(Me.tablespwm_getstdmodulesnav.mod_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
