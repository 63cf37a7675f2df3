Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetRegProfilesParamsRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_GetRegProfilesParams As spwm_GetRegProfilesParamsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_GetRegProfilesParams = CType(Me.Table,spwm_GetRegProfilesParamsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_rg_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.fk_rg_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_rg_id' in table 'spwm_GetRegProfilesParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.fk_rg_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_id() As Integer
            Get
                Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_idColumn),Integer)
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CmpCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.CmpCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CmpCode' in table 'spwm_GetRegProfilesParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.CmpCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.fk_cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cmp_seq' in table 'spwm_GetRegProfilesParams' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.fk_cmp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property wa_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.wa_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wa_name' in table 'spwm_GetRegProfilesParams' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.wa_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_wa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.fk_wa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_wa_code' in table 'spwm_GetRegProfilesParams' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.fk_wa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuxName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.AuxNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuxName' in table 'spwm_GetRegProfilesParams' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.AuxNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_aux_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.fk_aux_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_aux_id' in table 'spwm_GetRegProfilesParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.fk_aux_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_ps_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.fk_ps_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ps_code' in table 'spwm_GetRegProfilesParams' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.fk_ps_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POSName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.POSNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POSName' in table 'spwm_GetRegProfilesParams' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.POSNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_bat_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.fk_bat_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_bat_code' in table 'spwm_GetRegProfilesParams' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.fk_bat_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BatchName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.BatchNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchName' in table 'spwm_GetRegProfilesParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.BatchNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccCmpSeq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.AccCmpSeqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccCmpSeq' in table 'spwm_GetRegProfilesParams' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.AccCmpSeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RpauxUsername() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.RpauxUsernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RpauxUsername' in table 'spwm_GetRegProfilesParams' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.RpauxUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RpauxPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.RpauxPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RpauxPassword' in table 'spwm_GetRegProfilesParams' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.RpauxPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_ProfileDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_ProfileDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_ProfileDescription' in table 'spwm_GetRegProfilesPar"& _ 
                            "ams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_ProfileDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_SOUsername() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_SOUsernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_SOUsername' in table 'spwm_GetRegProfilesParams' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_SOUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_MachineID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_MachineIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_MachineID' in table 'spwm_GetRegProfilesParams' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_MachineIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_ShiftNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_ShiftNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_ShiftNo' in table 'spwm_GetRegProfilesParams' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_ShiftNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_ShowItemAvailableQty() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_ShowItemAvailableQtyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_ShowItemAvailableQty' in table 'spwm_GetRegProfilesPa"& _ 
                            "rams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_ShowItemAvailableQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessInvoice() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessInvoiceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessInvoice' in table 'spwm_GetRegProfilesParams' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessInvoiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessReceipt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessReceiptColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessReceipt' in table 'spwm_GetRegProfilesParams' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessReceiptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessSalesOrder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessSalesOrderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessSalesOrder' in table 'spwm_GetRegProfilesParams'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessSalesOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessSalesNote() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessSalesNoteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessSalesNote' in table 'spwm_GetRegProfilesParams' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessSalesNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessTimeSheet() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessTimeSheetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessTimeSheet' in table 'spwm_GetRegProfilesParams' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessTimeSheetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessRequestReturn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessRequestReturnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessRequestReturn' in table 'spwm_GetRegProfilesPara"& _ 
                            "ms' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessRequestReturnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_SOPrintLayout() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_SOPrintLayoutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_SOPrintLayout' in table 'spwm_GetRegProfilesParams' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_SOPrintLayoutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessConsignment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessConsignmentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessConsignment' in table 'spwm_GetRegProfilesParam"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessConsignmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessConsignmentReturn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessConsignmentReturnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessConsignmentReturn' in table 'spwm_GetRegProfile"& _ 
                            "sParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessConsignmentReturnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_pendingInv() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_pendingInvColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_pendingInv' in table 'spwm_GetRegProfilesParams' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_pendingInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_AccessReqTransfer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessReqTransferColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_AccessReqTransfer' in table 'spwm_GetRegProfilesParams"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_AccessReqTransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgp_InvItemsAvQty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.rgp_InvItemsAvQtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgp_InvItemsAvQty' in table 'spwm_GetRegProfilesParams' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.rgp_InvItemsAvQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JDBrCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.JDBrCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JDBrCode' in table 'spwm_GetRegProfilesParams' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.JDBrCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JDBrName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegProfilesParams.JDBrNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JDBrName' in table 'spwm_GetRegProfilesParams' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegProfilesParams.JDBrNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
