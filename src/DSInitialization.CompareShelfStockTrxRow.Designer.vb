Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_compareShelfStockTrxRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_compareShelfStockTrx As spwm_compareShelfStockTrxDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property barcodeTrx1() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barcodeTrx1' in table 'spwm_compareShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxIdTrx1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxIdTrx1' in table 'spwm_compareShelfStockTrx' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxNameTrx1() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxNameTrx1' in table 'spwm_compareShelfStockTrx' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sshSeqTrx2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.sshSeqTrx2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sshSeqTrx2' in table 'spwm_compareShelfStockTrx' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.sshSeqTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sshDateTrx2() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.sshDateTrx2Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sshDateTrx2' in table 'spwm_compareShelfStockTrx' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.sshDateTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sshDescTrx2() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.sshDescTrx2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sshDescTrx2' in table 'spwm_compareShelfStockTrx' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.sshDescTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property curaSeqTrx2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.curaSeqTrx2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'curaSeqTrx2' in table 'spwm_compareShelfStockTrx' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.curaSeqTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property curaCodeTrx2() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.curaCodeTrx2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'curaCodeTrx2' in table 'spwm_compareShelfStockTrx' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.curaCodeTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property curaDecTrx2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.curaDecTrx2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'curaDecTrx2' in table 'spwm_compareShelfStockTrx' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.curaDecTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property itemPriceTrx2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.itemPriceTrx2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'itemPriceTrx2' in table 'spwm_compareShelfStockTrx' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.itemPriceTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtyTrx2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.qtyTrx2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtyTrx2' in table 'spwm_compareShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.qtyTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remarkTrx2() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.remarkTrx2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarkTrx2' in table 'spwm_compareShelfStockTrx' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.remarkTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property barcodeTrx2() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barcodeTrx2' in table 'spwm_compareShelfStockTrx' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxIdTrx2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxIdTrx2' in table 'spwm_compareShelfStockTrx' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxNameTrx2() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxNameTrx2' in table 'spwm_compareShelfStockTrx' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sshSeqTrx3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.sshSeqTrx3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sshSeqTrx3' in table 'spwm_compareShelfStockTrx' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.sshSeqTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sshDateTrx3() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.sshDateTrx3Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sshDateTrx3' in table 'spwm_compareShelfStockTrx' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.sshDateTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sshDescTrx3() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.sshDescTrx3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sshDescTrx3' in table 'spwm_compareShelfStockTrx' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.sshDescTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property curaSeqTrx3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.curaSeqTrx3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'curaSeqTrx3' in table 'spwm_compareShelfStockTrx' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.curaSeqTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property curaCodeTrx3() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.curaCodeTrx3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'curaCodeTrx3' in table 'spwm_compareShelfStockTrx' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.curaCodeTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property curaDecTrx3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.curaDecTrx3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'curaDecTrx3' in table 'spwm_compareShelfStockTrx' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.curaDecTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property itemPriceTrx3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.itemPriceTrx3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'itemPriceTrx3' in table 'spwm_compareShelfStockTrx' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.itemPriceTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property qtyTrx3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.qtyTrx3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qtyTrx3' in table 'spwm_compareShelfStockTrx' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.qtyTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remarkTrx3() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.remarkTrx3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remarkTrx3' in table 'spwm_compareShelfStockTrx' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.remarkTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property barcodeTrx3() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'barcodeTrx3' in table 'spwm_compareShelfStockTrx' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.barcodeTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxIdTrx3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxIdTrx3' in table 'spwm_compareShelfStockTrx' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.salAuxIdTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property salAuxNameTrx3() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salAuxNameTrx3' in table 'spwm_compareShelfStockTrx' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_compareShelfStockTrx.salAuxNameTrx3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_cmp_seqNull() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.fk_cmp_seqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_cmp_seqNull()
            Me(Me.tablespwm_compareShelfStockTrx.fk_cmp_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isia_item_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.ia_item_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setia_item_idNull()
            Me(Me.tablespwm_compareShelfStockTrx.ia_item_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isia_item_codeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.ia_item_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setia_item_codeNull()
            Me(Me.tablespwm_compareShelfStockTrx.ia_item_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isia_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.ia_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setia_nameNull()
            Me(Me.tablespwm_compareShelfStockTrx.ia_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsunCodeTrxNull() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.unCodeTrxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetunCodeTrxNull()
            Me(Me.tablespwm_compareShelfStockTrx.unCodeTrxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssshSeqTrx1Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.sshSeqTrx1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsshSeqTrx1Null()
            Me(Me.tablespwm_compareShelfStockTrx.sshSeqTrx1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssshDateTrx1Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.sshDateTrx1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsshDateTrx1Null()
            Me(Me.tablespwm_compareShelfStockTrx.sshDateTrx1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssshDescTrx1Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.sshDescTrx1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsshDescTrx1Null()
            Me(Me.tablespwm_compareShelfStockTrx.sshDescTrx1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraSeqTrx1Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaSeqTrx1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcuraSeqTrx1Null()
            Me(Me.tablespwm_compareShelfStockTrx.curaSeqTrx1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscuraCodeTrx1Null() As Boolean
            Return Me.IsNull(Me.tablespwm_compareShelfStockTrx.curaCodeTrx1Column)
        End Function
        
    End Class
    
End Class
