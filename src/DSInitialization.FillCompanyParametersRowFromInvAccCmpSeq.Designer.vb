Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillCompanyParametersRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InvAccCmpSeq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.InvAccCmpSeqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvAccCmpSeq' in table 'spwm_FillCompanyParameters' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.InvAccCmpSeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_df_ps_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_df_ps_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_df_ps_code' in table 'spwm_FillCompanyParameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_df_ps_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ps_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.ps_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ps_name' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.ps_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_DfSOUsername() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_DfSOUsernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_DfSOUsername' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_DfSOUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_AllCust() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_AllCustColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_AllCust' in table 'spwm_FillCompanyParameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_AllCustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_AllowSoEditing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_AllowSoEditingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_AllowSoEditing' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_AllowSoEditingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_ItemUOM() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_ItemUOMColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_ItemUOM' in table 'spwm_FillCompanyParameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_ItemUOMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_dfOnAccountMOP() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_dfOnAccountMOPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_dfOnAccountMOP' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_dfOnAccountMOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_dfCashMOP() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_dfCashMOPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_dfCashMOP' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_dfCashMOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_InvRemark() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_InvRemarkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_InvRemark' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_InvRemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_MaxLoggedInDevices() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_MaxLoggedInDevicesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_MaxLoggedInDevices' in table 'spwm_FillCompanyParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_MaxLoggedInDevicesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_consignment_wa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_consignment_wa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_consignment_wa_code' in table 'spwm_FillCompanyParameter"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_consignment_wa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property wa_name_consignment() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.wa_name_consignmentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wa_name_consignment' in table 'spwm_FillCompanyParameters' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.wa_name_consignmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property invt_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.invt_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invt_id' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.invt_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property invt_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.invt_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invt_name' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.invt_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_Reqtransfer_wa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_Reqtransfer_wa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_Reqtransfer_wa_code' in table 'spwm_FillCompanyParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_Reqtransfer_wa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property wa_name_Reqtransfer() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.wa_name_ReqtransferColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wa_name_Reqtransfer' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.wa_name_ReqtransferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property re_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.re_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 're_id' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.re_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property re_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.re_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 're_name' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.re_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_printPdfCR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_printPdfCRColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_printPdfCR' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_printPdfCRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_EnableCounterInv() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_EnableCounterInvColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_EnableCounterInv' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_EnableCounterInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExistsCounter() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.ExistsCounterColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExistsCounter' in table 'spwm_FillCompanyParameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.ExistsCounterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_dfCashMOP2() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_dfCashMOP2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_dfCashMOP2' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_dfCashMOP2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_DefBtPaperWidth() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_DefBtPaperWidthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_DefBtPaperWidth' in table 'spwm_FillCompanyParameters' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_DefBtPaperWidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cp_PDCInReiceipt() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.cp_PDCInReiceiptColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cp_PDCInReiceipt' in table 'spwm_FillCompanyParameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.cp_PDCInReiceiptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_promDiscFreeQty() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_promDiscFreeQtyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_promDiscFreeQty' in table 'spwm_FillCompanyParameters' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_promDiscFreeQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_FilterMOPByMachineID() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_FilterMOPByMachineIDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_FilterMOPByMachineID' in table 'spwm_FillCompanyParameter"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_FilterMOPByMachineIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_hideCustomerCreditLimit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_hideCustomerCreditLimitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_hideCustomerCreditLimit' in table 'spwm_FillCompanyParame"& _ 
                            "ters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_hideCustomerCreditLimitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_printerType() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_printerTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_printerType' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_printerTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_printerPaperWidth() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_printerPaperWidthColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_printerPaperWidth' in table 'spwm_FillCompanyParameters' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_printerPaperWidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_showItemListPic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_showItemListPicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_showItemListPic' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_showItemListPicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_BarcodeMaxLen() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_BarcodeMaxLenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_BarcodeMaxLen' in table 'spwm_FillCompanyParameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_BarcodeMaxLenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_DefScanOpt() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_DefScanOptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_DefScanOpt' in table 'spwm_FillCompanyParameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_DefScanOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_printSerialInv() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_printSerialInvColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_printSerialInv' in table 'spwm_FillCompanyParameters' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_printSerialInvColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
