Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_getstdmodulesnavRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismod_iscustomNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.mod_iscustomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmod_iscustomNull()
            Me(Me.tablespwm_getstdmodulesnav.mod_iscustomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.smod_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_nameNull()
            Me(Me.tablespwm_getstdmodulesnav.smod_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issmod_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.smod_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsmod_orderNull()
            Me(Me.tablespwm_getstdmodulesnav.smod_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfullpathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.fullpathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfullpathNull()
            Me(Me.tablespwm_getstdmodulesnav.fullpathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsroworderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getstdmodulesnav.roworderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetroworderNull()
            Me(Me.tablespwm_getstdmodulesnav.roworderColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class spwm_getallstdmenusRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_getallstdmenus As spwm_getallstdmenusDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_getallstdmenus = CType(Me.Table,spwm_getallstdmenusDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getallstdmenus.mnu_idColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_id' in table 'spwm_getallstdmenus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getallstdmenus.mnu_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getallstdmenus.mnu_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_name' in table 'spwm_getallstdmenus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getallstdmenus.mnu_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_isvisible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getallstdmenus.mnu_isvisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_isvisible' in table 'spwm_getallstdmenus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getallstdmenus.mnu_isvisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_smod_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getallstdmenus.fk_smod_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_smod_id' in table 'spwm_getallstdmenus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getallstdmenus.fk_smod_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_mnu_id() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getallstdmenus.fk_mnu_idColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_mnu_id' in table 'spwm_getallstdmenus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getallstdmenus.fk_mnu_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_order() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getallstdmenus.mnu_orderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_order' in table 'spwm_getallstdmenus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getallstdmenus.mnu_orderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mnu_controlname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getallstdmenus.mnu_controlnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mnu_controlname' in table 'spwm_getallstdmenus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getallstdmenus.mnu_controlnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getallstdmenus.mnu_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_idNull()
            Me(Me.tablespwm_getallstdmenus.mnu_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getallstdmenus.mnu_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_nameNull()
            Me(Me.tablespwm_getallstdmenus.mnu_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_isvisibleNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getallstdmenus.mnu_isvisibleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_isvisibleNull()
            Me(Me.tablespwm_getallstdmenus.mnu_isvisibleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_smod_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getallstdmenus.fk_smod_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_smod_idNull()
            Me(Me.tablespwm_getallstdmenus.fk_smod_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_mnu_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getallstdmenus.fk_mnu_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_mnu_idNull()
            Me(Me.tablespwm_getallstdmenus.fk_mnu_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_orderNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getallstdmenus.mnu_orderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_orderNull()
            Me(Me.tablespwm_getallstdmenus.mnu_orderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismnu_controlnameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getallstdmenus.mnu_controlnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmnu_controlnameNull()
            Me(Me.tablespwm_getallstdmenus.mnu_controlnameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_GetAllReportLayoutByMenuRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_GetAllReportLayoutByMenu As spwm_GetAllReportLayoutByMenuDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_GetAllReportLayoutByMenu = CType(Me.Table,spwm_GetAllReportLayoutByMenuDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptseq() As Decimal
            Get
                Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptseqColumn),Decimal)
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptseqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property menuid() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.menuidColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'menuid' in table 'spwm_GetAllReportLayoutByMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.menuidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rpttitle() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rpttitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rpttitle' in table 'spwm_GetAllReportLayoutByMenu' is DBNul"& _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rpttitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptpath() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptpathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptpath' in table 'spwm_GetAllReportLayoutByMenu' is DBNull"& _
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptpathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptdatasrc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptdatasrcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptdatasrc' in table 'spwm_GetAllReportLayoutByMenu' is DBN"& _
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptdatasrcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptaltdatasrc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptaltdatasrcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptaltdatasrc' in table 'spwm_GetAllReportLayoutByMenu' is"& _
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptaltdatasrcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptorder() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptorderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptorder' in table 'spwm_GetAllReportLayoutByMenu' is DBNu"& _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptaltpath() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptaltpathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptaltpath' in table 'spwm_GetAllReportLayoutByMenu' is DBN"& _
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptaltpathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptalttitle() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptalttitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptalttitle' in table 'spwm_GetAllReportLayoutByMenu' is DB"& _
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptalttitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptcmpseq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptcmpseqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptcmpseq' in table 'spwm_GetAllReportLayoutByMenu' is DBNu"& _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptcmpseqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptisspecial() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptisspecialColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptisspecial' in table 'spwm_GetAllReportLayoutByMenu' is D"& _
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptisspecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptparentrpt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptparentrptColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptparentrpt' in table 'spwm_GetAllReportLayoutByMenu' is DB"& _
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptparentrptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptmenuname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptmenunameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptmenuname' in table 'spwm_GetAllReportLayoutByMenu' is DBN"& _
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptmenunameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptl_addUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_addUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptl_addUser' in table 'spwm_GetAllReportLayoutByMenu' is DB"& _
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_addUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptl_addDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_addDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptl_addDate' in table 'spwm_GetAllReportLayoutByMenu' is DB"& _
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_addDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptl_updUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_updUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptl_updUser' in table 'spwm_GetAllReportLayoutByMenu' is D"& _
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_updUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rptl_updDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_updDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rptl_updDate' in table 'spwm_GetAllReportLayoutByMenu' is D"& _
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetAllReportLayoutByMenu.rptl_updDateColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
