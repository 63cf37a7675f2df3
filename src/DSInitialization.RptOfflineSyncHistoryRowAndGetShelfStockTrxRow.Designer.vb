Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_rptOfflineSyncHistoryRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_rptOfflineSyncHistory As spwm_rptOfflineSyncHistoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issh_dateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_rptOfflineSyncHistory.sh_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsh_dateNull()
            Me(Me.tablespwm_rptOfflineSyncHistory.sh_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issh_sendNull() As Boolean
            Return Me.IsNull(Me.tablespwm_rptOfflineSyncHistory.sh_sendColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsh_sendNull()
            Me(Me.tablespwm_rptOfflineSyncHistory.sh_sendColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Issh_sendDisplayNull() As Boolean
            Return Me.IsNull(Me.tablespwm_rptOfflineSyncHistory.sh_sendDisplayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setsh_sendDisplayNull()
            Me(Me.tablespwm_rptOfflineSyncHistory.sh_sendDisplayColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_getShelfStockTrxRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_getShelfStockTrx As spwm_getShelfStockTrxDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_getShelfStockTrx = CType(Me.Table,spwm_getShelfStockTrxDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cmp_seq' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_cmp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ssh_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.ssh_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ssh_seq' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.ssh_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_rg_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_rg_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_rg_id' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_rg_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_username() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.rg_usernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_username' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.rg_usernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cl_aux_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_cl_aux_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cl_aux_id' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_cl_aux_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cl_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.cl_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cl_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.cl_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cura_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_cura_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cura_seq' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_cura_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cura_code1() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.cura_code1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_code1' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.cura_code1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cura_dec() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.cura_decColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_dec' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.cura_decColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ssh_date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.ssh_dateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ssh_date' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.ssh_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ssh_desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.ssh_descColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ssh_desc' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.ssh_descColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_br_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_br_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_br_id' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_br_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property br_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.br_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'br_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.br_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_fa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_fa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_fa_code' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_fa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fa_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fa_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fa_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fa_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_sfa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_sfa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_sfa_code' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_sfa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sfa_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.sfa_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sfa_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.sfa_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_ssfa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_ssfa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ssfa_code' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_ssfa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ssfa_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.ssfa_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ssfa_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.ssfa_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_ty_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_ty_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ty_code' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_ty_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ty_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.ty_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ty_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.ty_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_sty_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_sty_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_sty_code' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_sty_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sty_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.sty_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sty_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.sty_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_ssty_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.fk_ssty_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ssty_code' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.fk_ssty_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ssty_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.ssty_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ssty_name' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.ssty_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property totalQty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.totalQtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'totalQty' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.totalQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property compare() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.compareColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'compare' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.compareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.salAuxIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxId' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.salAuxIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getShelfStockTrx.salAuxNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxName' in table 'spwm_getShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getShelfStockTrx.salAuxNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_cmp_seqNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getShelfStockTrx.fk_cmp_seqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_cmp_seqNull()
            Me(Me.tablespwm_getShelfStockTrx.fk_cmp_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isssh_seqNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getShelfStockTrx.ssh_seqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setssh_seqNull()
            Me(Me.tablespwm_getShelfStockTrx.ssh_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_rg_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getShelfStockTrx.fk_rg_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_rg_idNull()
            Me(Me.tablespwm_getShelfStockTrx.fk_rg_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_usernameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getShelfStockTrx.rg_usernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_usernameNull()
            Me(Me.tablespwm_getShelfStockTrx.rg_usernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_cl_aux_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getShelfStockTrx.fk_cl_aux_idColumn)
        End Function
        
    End Class
    
End Class
