Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetRegProfilesParamsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_AccessConsignmentReturnNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessConsignmentReturnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_pendingInvNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_pendingInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_pendingInvNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_pendingInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_AccessReqTransferNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_AccessReqTransferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_AccessReqTransferNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessReqTransferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_InvItemsAvQtyNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_InvItemsAvQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_InvItemsAvQtyNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_InvItemsAvQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJDBrCodeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.JDBrCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJDBrCodeNull()
            Me(Me.tablespwm_GetRegProfilesParams.JDBrCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJDBrNameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.JDBrNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJDBrNameNull()
            Me(Me.tablespwm_GetRegProfilesParams.JDBrNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_printerTypeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_printerTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_printerTypeNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_printerTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_printerPaperWidthNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_printerPaperWidthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_printerPaperWidthNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_printerPaperWidthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_HideQtyBtnPhyCNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_HideQtyBtnPhyCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_HideQtyBtnPhyCNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_HideQtyBtnPhyCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_fdPcWhsNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_fdPcWhsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_fdPcWhsNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_fdPcWhsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_SDActivateOfflineNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_SDActivateOfflineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_SDActivateOfflineNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_SDActivateOfflineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_OfflinePrintSpcNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_OfflinePrintSpcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_OfflinePrintSpcNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_OfflinePrintSpcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_defaultCmpNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_defaultCmpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_defaultCmpNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_defaultCmpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_MaxOffRecDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_MaxOffRecDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_MaxOffRecDateNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_MaxOffRecDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_MaxOffSendDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_MaxOffSendDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_MaxOffSendDateNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_MaxOffSendDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgp_showCustNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.rgp_showCustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgp_showCustNull()
            Me(Me.tablespwm_GetRegProfilesParams.rgp_showCustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_sal_wa_codeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetRegProfilesParams.fk_sal_wa_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_sal_wa_codeNull()
            Me(Me.tablespwm_GetRegProfilesParams.fk_sal_wa_codeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_FillRecMopRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_FillRecMop As spwm_FillRecMopDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_FillRecMop = CType(Me.Table,spwm_FillRecMopDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_Cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.fk_Cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_Cmp_seq' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.fk_Cmp_seqColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mp_seq() As Integer
            Get
                Return CType(Me(Me.tablespwm_FillRecMop.mp_seqColumn), Integer)
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.mp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mp_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.mp_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mp_name' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.mp_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cura_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.fk_cura_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cura_seq' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.fk_cura_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cura_code1() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.cura_code1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_code1' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.cura_code1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cura_name1() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.cura_name1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_name1' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.cura_name1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cura_dec() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.cura_decColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_dec' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.cura_decColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_ch_account_no() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.fk_ch_account_noColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ch_account_no' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.fk_ch_account_noColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ch_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.ch_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ch_name' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.ch_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_ch_account_auxb() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.fk_ch_account_auxbColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ch_account_auxb' in table 'spwm_FillRecMop' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.fk_ch_account_auxbColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property auxb_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.auxb_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'auxb_name' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.auxb_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_mod_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.fk_mod_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_mod_code' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.fk_mod_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ch_aux_type() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.ch_aux_typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ch_aux_type' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.ch_aux_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mp_type() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.mp_typeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mp_type' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.mp_typeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mp_RateFL() As Double
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.mp_RateFLColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mp_RateFL' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.mp_RateFLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mp_RateSL() As Double
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillRecMop.mp_RateSLColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mp_RateSL' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.mp_RateSLColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fk_ch_account_no_PDCBank() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillRecMop.fk_ch_account_no_PDCBankColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ch_account_no_PDCBank' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.fk_ch_account_no_PDCBankColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PDCBankCh_Name() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillRecMop.PDCBankCh_NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDCBankCh_Name' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.PDCBankCh_NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PDCBankch_aux_type() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillRecMop.PDCBankch_aux_typeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDCBankch_aux_type' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.PDCBankch_aux_typeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fk_auxb_code_PDCBank() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillRecMop.fk_auxb_code_PDCBankColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_auxb_code_PDCBank' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.fk_auxb_code_PDCBankColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PDCBankauxb_name() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillRecMop.PDCBankauxb_nameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PDCBankauxb_name' in table 'spwm_FillRecMop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillRecMop.PDCBankauxb_nameColumn) = value
            End Set
        End Property

    End Class
    
End Class
