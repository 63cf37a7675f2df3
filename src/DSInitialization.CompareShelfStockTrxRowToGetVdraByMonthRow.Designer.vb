Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_compareShelfStockTrxRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsshDescTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.sshDescTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraSeqTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaSeqTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuraSeqTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.curaSeqTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraCodeTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaCodeTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuraCodeTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.curaCodeTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraDecTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaDecTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuraDecTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.curaDecTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsitemPriceTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.itemPriceTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetitemPriceTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.itemPriceTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsqtyTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.qtyTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetqtyTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.qtyTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsremarkTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.remarkTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetremarkTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.remarkTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsbarcodeTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.barcodeTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetbarcodeTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssalAuxIdTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsalAuxIdTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssalAuxNameTrx2Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsalAuxNameTrx2Null()
            Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssshSeqTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.sshSeqTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsshSeqTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.sshSeqTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssshDateTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.sshDateTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsshDateTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.sshDateTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssshDescTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.sshDescTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsshDescTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.sshDescTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraSeqTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaSeqTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuraSeqTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.curaSeqTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraCodeTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaCodeTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuraCodeTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.curaCodeTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraDecTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaDecTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuraDecTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.curaDecTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsitemPriceTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.itemPriceTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetitemPriceTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.itemPriceTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsqtyTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.qtyTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetqtyTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.qtyTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsremarkTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.remarkTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetremarkTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.remarkTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsbarcodeTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.barcodeTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetbarcodeTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssalAuxIdTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsalAuxIdTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssalAuxNameTrx3Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsalAuxNameTrx3Null()
            Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class spwm_FillShelfStockTemplateHeaderRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_FillShelfStockTemplateHeader = CType(Me.Table,spwm_FillShelfStockTemplateHeaderDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sth_seq() As Integer
            Get
                Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_seqColumn),Integer)
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cust_aux_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cust_aux_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cust_aux_id' in table 'spwm_FillShelfStockTemplateHeade"& _ 
                            "r' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cust_aux_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cust_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cust_name' in table 'spwm_FillShelfStockTemplateHeader' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cust_cc_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cust_cc_id' in table 'spwm_FillShelfStockTemplateHeader' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cust_cc_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cust_cc_name' in table 'spwm_FillShelfStockTemplateHeader'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cc_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cc_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cc_id' in table 'spwm_FillShelfStockTemplateHeader' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cc_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cc_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.cc_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cc_name' in table 'spwm_FillShelfStockTemplateHeader' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.cc_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_act_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_act_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_act_id' in table 'spwm_FillShelfStockTemplateHeader' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_act_idColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class spwm_FillShelfStockTemplateDetailRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_sth_seqNull()
            Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_sth_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_ia_item_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateDetail.fk_ia_item_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_ia_item_idNull()
            Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_ia_item_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isia_item_codeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateDetail.ia_item_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setia_item_codeNull()
            Me(Me.tablespwm_FillShelfStockTemplateDetail.ia_item_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isia_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateDetail.ia_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setia_nameNull()
            Me(Me.tablespwm_FillShelfStockTemplateDetail.ia_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isstd_item_priceNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateDetail.std_item_priceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setstd_item_priceNull()
            Me(Me.tablespwm_FillShelfStockTemplateDetail.std_item_priceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_un_codeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateDetail.fk_un_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_un_codeNull()
            Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_un_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isstd_qtyNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateDetail.std_qtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setstd_qtyNull()
            Me(Me.tablespwm_FillShelfStockTemplateDetail.std_qtyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_getVdraByMonthRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_getVdraByMonth As spwm_getVdraByMonthDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_getVdraByMonth = CType(Me.Table,spwm_getVdraByMonthDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property deleted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getVdraByMonth.deletedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'deleted' in table 'spwm_getVdraByMonth' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getVdraByMonth.deletedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vdra_year() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getVdraByMonth.vdra_yearColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vdra_year' in table 'spwm_getVdraByMonth' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getVdraByMonth.vdra_yearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vdra_month() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getVdraByMonth.vdra_monthColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vdra_month' in table 'spwm_getVdraByMonth' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getVdraByMonth.vdra_monthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property trxNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_getVdraByMonth.trxNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'trxNumber' in table 'spwm_getVdraByMonth' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_getVdraByMonth.trxNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdeletedNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getVdraByMonth.deletedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdeletedNull()
            Me(Me.tablespwm_getVdraByMonth.deletedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isvdra_yearNull() As Boolean
            Return Me.IsNull(Me.tablespwm_getVdraByMonth.vdra_yearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setvdra_yearNull()
            Me(Me.tablespwm_getVdraByMonth.vdra_yearColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
