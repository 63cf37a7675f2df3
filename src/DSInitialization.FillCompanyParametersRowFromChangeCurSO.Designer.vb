Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillCompanyParametersRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_ChangeCurSO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_ChangeCurSOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_ChangeCurSO' in table 'spwm_FillCompanyParameters' is" & _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_ChangeCurSOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_SoCust_fl_step_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_SoCust_fl_step_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_SoCust_fl_step_seq' in table 'spwm_FillCompanyParameter"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_SoCust_fl_step_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_SoSls_fl_step_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_SoSls_fl_step_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_SoSls_fl_step_seq' in table 'spwm_FillCompanyParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_SoSls_fl_step_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property soCustFLStepDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.soCustFLStepDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'soCustFLStepDesc' in table 'spwm_FillCompanyParameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.soCustFLStepDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property soSlsFLStepDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.soSlsFLStepDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'soSlsFLStepDesc' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.soSlsFLStepDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_salesReturn_invt_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_salesReturn_invt_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_salesReturn_invt_id' in table 'spwm_FillCompanyParameter"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_salesReturn_invt_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salesReturn_invt_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.salesReturn_invt_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salesReturn_invt_name' in table 'spwm_FillCompanyParameters'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.salesReturn_invt_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_salesReplace_invt_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_salesReplace_invt_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_salesReplace_invt_id' in table 'spwm_FillCompanyParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_salesReplace_invt_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salesReplace_invt_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.salesReplace_invt_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salesReplace_invt_name' in table 'spwm_FillCompanyParameter"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.salesReplace_invt_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_enableSpecialPromotion() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_enableSpecialPromotionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_enableSpecialPromotion' in table 'spwm_FillCompanyParamet"& _ 
                            "ers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_enableSpecialPromotionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_showAltName() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_showAltNameColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_showAltName' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_showAltNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_ForceEnableLocation() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_ForceEnableLocationColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_ForceEnableLocation' in table 'spwm_FillCompanyParameter"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_ForceEnableLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JCAccCmpSeq() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.JCAccCmpSeqColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JCAccCmpSeq' in table 'spwm_FillCompanyParameters' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.JCAccCmpSeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_FilterByPosBranch() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_FilterByPosBranchColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_FilterByPosBranch' in table 'spwm_FillCompanyParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_FilterByPosBranchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_ApplyPricePromotionByBracketQty() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_ApplyPricePromotionByBracketQtyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_ApplyPricePromotionByBracketQty' in table 'spwm_FillComp"& _ 
                            "anyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_ApplyPricePromotionByBracketQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_uniqueSessionPC() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_uniqueSessionPCColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_uniqueSessionPC' in table 'spwm_FillCompanyParameters' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_uniqueSessionPCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_blockCustSO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_blockCustSOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_blockCustSO' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_blockCustSOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_invRet_re_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_invRet_re_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_invRet_re_id' in table 'spwm_FillCompanyParameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_invRet_re_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property invRet_re_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.invRet_re_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'invRet_re_name' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.invRet_re_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_prepareOfflineData() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_prepareOfflineDataColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_prepareOfflineData' in table 'spwm_FillCompanyParameters'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_prepareOfflineDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_SalesByInvoiceType() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_SalesByInvoiceTypeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_SalesByInvoiceType' in table 'spwm_FillCompanyParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_SalesByInvoiceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_ShelfStockCountTemplateBy() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_ShelfStockCountTemplateByColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_ShelfStockCountTemplateBy' in table 'spwm_FillCompanyParam"& _ 
                            "eters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_ShelfStockCountTemplateByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ExistsShelfStockCountTemplate() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.ExistsShelfStockCountTemplateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExistsShelfStockCountTemplate' in table 'spwm_FillCompanyPara"& _ 
                            "meters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.ExistsShelfStockCountTemplateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_offlineSync() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_offlineSyncColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_offlineSync' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_offlineSyncColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_statisticsCur() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_statisticsCurColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_statisticsCur' in table 'spwm_FillCompanyParameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_statisticsCurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_prepareOfflineDataUnsettledTrx() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_prepareOfflineDataUnsettledTrxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_prepareOfflineDataUnsettledTrx' in table 'spwm_FillCompany"& _ 
                            "Parameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_prepareOfflineDataUnsettledTrxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_itemsSortingOrderBy() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_itemsSortingOrderByColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_itemsSortingOrderBy' in table 'spwm_FillCompanyParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_itemsSortingOrderByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_changeWSLocalURL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_changeWSLocalURLColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_changeWSLocalURL' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_changeWSLocalURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_nearbyRadius() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_nearbyRadiusColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_nearbyRadius' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_nearbyRadiusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_StatisticsUOM() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_StatisticsUOMColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_StatisticsUOM' in table 'spwm_FillCompanyParameters' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_StatisticsUOMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_WDPrepareAndDeliver() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_WDPrepareAndDeliverColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_WDPrepareAndDeliver' in table 'spwm_FillCompanyParameters'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_WDPrepareAndDeliverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_WDShowItemListPic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_WDShowItemListPicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_WDShowItemListPic' in table 'spwm_FillCompanyParameters' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_WDShowItemListPicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_mandRecSignature() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_mandRecSignatureColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_mandRecSignature' in table 'spwm_FillCompanyParameters' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_mandRecSignatureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_RSRGen_step_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_RSRGen_step_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_RSRGen_step_seq' in table 'spwm_FillCompanyParameters' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_RSRGen_step_seqColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
