Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_compareShelfStockTrxDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_compareShelfStockTrxRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property itemPriceTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnitemPriceTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtyTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtyTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property remarkTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarkTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property barcodeTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarcodeTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salAuxIdTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalAuxIdTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salAuxNameTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalAuxNameTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshSeqTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshSeqTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshDateTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshDateTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshDescTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshDescTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaSeqTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraSeqTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaCodeTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraCodeTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaDecTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraDecTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property itemPriceTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnitemPriceTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtyTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtyTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property remarkTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarkTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property barcodeTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarcodeTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salAuxIdTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalAuxIdTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salAuxNameTrx2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalAuxNameTrx2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshSeqTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshSeqTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshDateTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshDateTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshDescTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshDescTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaSeqTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraSeqTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaCodeTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraCodeTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaDecTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraDecTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property itemPriceTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnitemPriceTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property qtyTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqtyTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property remarkTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnremarkTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property barcodeTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnbarcodeTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salAuxIdTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalAuxIdTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property salAuxNameTrx3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalAuxNameTrx3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_compareShelfStockTrxRow
            Get
                Return CType(Me.Rows(index),spwm_compareShelfStockTrxRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_compareShelfStockTrxRowChanging As spwm_compareShelfStockTrxRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_compareShelfStockTrxRowChanged As spwm_compareShelfStockTrxRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_compareShelfStockTrxRowDeleting As spwm_compareShelfStockTrxRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_compareShelfStockTrxRowDeleted As spwm_compareShelfStockTrxRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_compareShelfStockTrxRow(ByVal row As spwm_compareShelfStockTrxRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_compareShelfStockTrxRow( _
                    ByVal fk_cmp_seq As Integer,  _
                    ByVal ia_item_id As Decimal,  _
                    ByVal ia_item_code As String,  _
                    ByVal ia_name As String,  _
                    ByVal unCodeTrx As String,  _
                    ByVal sshSeqTrx1 As Integer,  _
                    ByVal sshDateTrx1 As Date,  _
                    ByVal sshDescTrx1 As String,  _
                    ByVal curaSeqTrx1 As Integer,  _
                    ByVal curaCodeTrx1 As String,  _
                    ByVal curaDecTrx1 As Integer,  _
                    ByVal itemPriceTrx1 As Decimal,  _
                    ByVal qtyTrx1 As Decimal,  _
                    ByVal remarkTrx1 As String,  _
                    ByVal barcodeTrx1 As String,  _
                    ByVal salAuxIdTrx1 As Integer,  _
                    ByVal salAuxNameTrx1 As String,  _
                    ByVal sshSeqTrx2 As Integer,  _
                    ByVal sshDateTrx2 As Date,  _
                    ByVal sshDescTrx2 As String,  _
                    ByVal curaSeqTrx2 As Integer,  _
                    ByVal curaCodeTrx2 As String,  _
                    ByVal curaDecTrx2 As Integer,  _
                    ByVal itemPriceTrx2 As Decimal,  _
                    ByVal qtyTrx2 As Decimal,  _
                    ByVal remarkTrx2 As String,  _
                    ByVal barcodeTrx2 As String,  _
                    ByVal salAuxIdTrx2 As Integer,  _
                    ByVal salAuxNameTrx2 As String,  _
                    ByVal sshSeqTrx3 As Integer,  _
                    ByVal sshDateTrx3 As Date,  _
                    ByVal sshDescTrx3 As String,  _
                    ByVal curaSeqTrx3 As Integer,  _
                    ByVal curaCodeTrx3 As String,  _
                    ByVal curaDecTrx3 As Integer,  _
                    ByVal itemPriceTrx3 As Decimal,  _
                    ByVal qtyTrx3 As Decimal,  _
                    ByVal remarkTrx3 As String,  _
                    ByVal barcodeTrx3 As String,  _
                    ByVal salAuxIdTrx3 As Integer,  _
                    ByVal salAuxNameTrx3 As String) As spwm_compareShelfStockTrxRow
            Dim rowspwm_compareShelfStockTrxRow As spwm_compareShelfStockTrxRow = CType(Me.NewRow,spwm_compareShelfStockTrxRow)
            Dim columnValuesArray() As Object = New Object() {fk_cmp_seq, ia_item_id, ia_item_code, ia_name, unCodeTrx, sshSeqTrx1, sshDateTrx1, sshDescTrx1, curaSeqTrx1, curaCodeTrx1, curaDecTrx1, itemPriceTrx1, qtyTrx1, remarkTrx1, barcodeTrx1, salAuxIdTrx1, salAuxNameTrx1, sshSeqTrx2, sshDateTrx2, sshDescTrx2, curaSeqTrx2, curaCodeTrx2, curaDecTrx2, itemPriceTrx2, qtyTrx2, remarkTrx2, barcodeTrx2, salAuxIdTrx2, salAuxNameTrx2, sshSeqTrx3, sshDateTrx3, sshDescTrx3, curaSeqTrx3, curaCodeTrx3, curaDecTrx3, itemPriceTrx3, qtyTrx3, remarkTrx3, barcodeTrx3, salAuxIdTrx3, salAuxNameTrx3}
            rowspwm_compareShelfStockTrxRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_compareShelfStockTrxRow)
            Return rowspwm_compareShelfStockTrxRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_compareShelfStockTrxDataTable = CType(MyBase.Clone,spwm_compareShelfStockTrxDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_compareShelfStockTrxDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfk_cmp_seq = MyBase.Columns("fk_cmp_seq")
            Me.columnia_item_id = MyBase.Columns("ia_item_id")
            Me.columnia_item_code = MyBase.Columns("ia_item_code")
            Me.columnia_name = MyBase.Columns("ia_name")
            Me.columnunCodeTrx = MyBase.Columns("unCodeTrx")
            Me.columnsshSeqTrx1 = MyBase.Columns("sshSeqTrx1")
            Me.columnsshDateTrx1 = MyBase.Columns("sshDateTrx1")
            Me.columnsshDescTrx1 = MyBase.Columns("sshDescTrx1")
            Me.columncuraSeqTrx1 = MyBase.Columns("curaSeqTrx1")
            Me.columncuraCodeTrx1 = MyBase.Columns("curaCodeTrx1")
            Me.columncuraDecTrx1 = MyBase.Columns("curaDecTrx1")
            Me.columnitemPriceTrx1 = MyBase.Columns("itemPriceTrx1")
            Me.columnqtyTrx1 = MyBase.Columns("qtyTrx1")
            Me.columnremarkTrx1 = MyBase.Columns("remarkTrx1")
            Me.columnbarcodeTrx1 = MyBase.Columns("barcodeTrx1")
            Me.columnsalAuxIdTrx1 = MyBase.Columns("salAuxIdTrx1")
            Me.columnsalAuxNameTrx1 = MyBase.Columns("salAuxNameTrx1")
            Me.columnsshSeqTrx2 = MyBase.Columns("sshSeqTrx2")
            Me.columnsshDateTrx2 = MyBase.Columns("sshDateTrx2")
            Me.columnsshDescTrx2 = MyBase.Columns("sshDescTrx2")
            Me.columncuraSeqTrx2 = MyBase.Columns("curaSeqTrx2")
            Me.columncuraCodeTrx2 = MyBase.Columns("curaCodeTrx2")
            Me.columncuraDecTrx2 = MyBase.Columns("curaDecTrx2")
            Me.columnitemPriceTrx2 = MyBase.Columns("itemPriceTrx2")
            Me.columnqtyTrx2 = MyBase.Columns("qtyTrx2")
            Me.columnremarkTrx2 = MyBase.Columns("remarkTrx2")
            Me.columnbarcodeTrx2 = MyBase.Columns("barcodeTrx2")
            Me.columnsalAuxIdTrx2 = MyBase.Columns("salAuxIdTrx2")
            Me.columnsalAuxNameTrx2 = MyBase.Columns("salAuxNameTrx2")
            Me.columnsshSeqTrx3 = MyBase.Columns("sshSeqTrx3")
            Me.columnsshDateTrx3 = MyBase.Columns("sshDateTrx3")
            Me.columnsshDescTrx3 = MyBase.Columns("sshDescTrx3")
            Me.columncuraSeqTrx3 = MyBase.Columns("curaSeqTrx3")
            Me.columncuraCodeTrx3 = MyBase.Columns("curaCodeTrx3")
            Me.columncuraDecTrx3 = MyBase.Columns("curaDecTrx3")
            Me.columnitemPriceTrx3 = MyBase.Columns("itemPriceTrx3")
            Me.columnqtyTrx3 = MyBase.Columns("qtyTrx3")
            Me.columnremarkTrx3 = MyBase.Columns("remarkTrx3")
            Me.columnbarcodeTrx3 = MyBase.Columns("barcodeTrx3")
            Me.columnsalAuxIdTrx3 = MyBase.Columns("salAuxIdTrx3")
            Me.columnsalAuxNameTrx3 = MyBase.Columns("salAuxNameTrx3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfk_cmp_seq = New Global.System.Data.DataColumn("fk_cmp_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cmp_seq)
            Me.columnia_item_id = New Global.System.Data.DataColumn("ia_item_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnia_item_id)
            Me.columnia_item_code = New Global.System.Data.DataColumn("ia_item_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnia_item_code)
            Me.columnia_name = New Global.System.Data.DataColumn("ia_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnia_name)
            Me.columnunCodeTrx = New Global.System.Data.DataColumn("unCodeTrx", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunCodeTrx)
            Me.columnsshSeqTrx1 = New Global.System.Data.DataColumn("sshSeqTrx1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshSeqTrx1)
            Me.columnsshDateTrx1 = New Global.System.Data.DataColumn("sshDateTrx1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshDateTrx1)
            Me.columnsshDescTrx1 = New Global.System.Data.DataColumn("sshDescTrx1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshDescTrx1)
            Me.columncuraSeqTrx1 = New Global.System.Data.DataColumn("curaSeqTrx1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraSeqTrx1)
            Me.columncuraCodeTrx1 = New Global.System.Data.DataColumn("curaCodeTrx1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraCodeTrx1)
            Me.columncuraDecTrx1 = New Global.System.Data.DataColumn("curaDecTrx1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraDecTrx1)
            Me.columnitemPriceTrx1 = New Global.System.Data.DataColumn("itemPriceTrx1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitemPriceTrx1)
            Me.columnqtyTrx1 = New Global.System.Data.DataColumn("qtyTrx1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtyTrx1)
            Me.columnremarkTrx1 = New Global.System.Data.DataColumn("remarkTrx1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarkTrx1)
            Me.columnbarcodeTrx1 = New Global.System.Data.DataColumn("barcodeTrx1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarcodeTrx1)
            Me.columnsalAuxIdTrx1 = New Global.System.Data.DataColumn("salAuxIdTrx1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxIdTrx1)
            Me.columnsalAuxNameTrx1 = New Global.System.Data.DataColumn("salAuxNameTrx1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxNameTrx1)
            Me.columnsshSeqTrx2 = New Global.System.Data.DataColumn("sshSeqTrx2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshSeqTrx2)
            Me.columnsshDateTrx2 = New Global.System.Data.DataColumn("sshDateTrx2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshDateTrx2)
            Me.columnsshDescTrx2 = New Global.System.Data.DataColumn("sshDescTrx2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshDescTrx2)
            Me.columncuraSeqTrx2 = New Global.System.Data.DataColumn("curaSeqTrx2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraSeqTrx2)
            Me.columncuraCodeTrx2 = New Global.System.Data.DataColumn("curaCodeTrx2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraCodeTrx2)
            Me.columncuraDecTrx2 = New Global.System.Data.DataColumn("curaDecTrx2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraDecTrx2)
            Me.columnitemPriceTrx2 = New Global.System.Data.DataColumn("itemPriceTrx2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitemPriceTrx2)
            Me.columnqtyTrx2 = New Global.System.Data.DataColumn("qtyTrx2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtyTrx2)
            Me.columnremarkTrx2 = New Global.System.Data.DataColumn("remarkTrx2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarkTrx2)
            Me.columnbarcodeTrx2 = New Global.System.Data.DataColumn("barcodeTrx2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarcodeTrx2)
            Me.columnsalAuxIdTrx2 = New Global.System.Data.DataColumn("salAuxIdTrx2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxIdTrx2)
            Me.columnsalAuxNameTrx2 = New Global.System.Data.DataColumn("salAuxNameTrx2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxNameTrx2)
            Me.columnsshSeqTrx3 = New Global.System.Data.DataColumn("sshSeqTrx3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshSeqTrx3)
            Me.columnsshDateTrx3 = New Global.System.Data.DataColumn("sshDateTrx3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshDateTrx3)
            Me.columnsshDescTrx3 = New Global.System.Data.DataColumn("sshDescTrx3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsshDescTrx3)
            Me.columncuraSeqTrx3 = New Global.System.Data.DataColumn("curaSeqTrx3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraSeqTrx3)
            Me.columncuraCodeTrx3 = New Global.System.Data.DataColumn("curaCodeTrx3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraCodeTrx3)
            Me.columncuraDecTrx3 = New Global.System.Data.DataColumn("curaDecTrx3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuraDecTrx3)
            Me.columnitemPriceTrx3 = New Global.System.Data.DataColumn("itemPriceTrx3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnitemPriceTrx3)
            Me.columnqtyTrx3 = New Global.System.Data.DataColumn("qtyTrx3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtyTrx3)
            Me.columnremarkTrx3 = New Global.System.Data.DataColumn("remarkTrx3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremarkTrx3)
            Me.columnbarcodeTrx3 = New Global.System.Data.DataColumn("barcodeTrx3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbarcodeTrx3)
            Me.columnsalAuxIdTrx3 = New Global.System.Data.DataColumn("salAuxIdTrx3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxIdTrx3)
            Me.columnsalAuxNameTrx3 = New Global.System.Data.DataColumn("salAuxNameTrx3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxNameTrx3)
            Me.columnia_item_code.MaxLength = 21
            Me.columnia_name.MaxLength = 100
            Me.columnunCodeTrx.MaxLength = 5
            Me.columnsshDescTrx1.MaxLength = 500
            Me.columncuraCodeTrx1.MaxLength = 4
            Me.columnremarkTrx1.MaxLength = 500
            Me.columnbarcodeTrx1.MaxLength = 20
            Me.columnsalAuxNameTrx1.MaxLength = 100
            Me.columnsshDescTrx2.MaxLength = 500
            Me.columncuraCodeTrx2.MaxLength = 4
            Me.columnremarkTrx2.MaxLength = 500
            Me.columnbarcodeTrx2.MaxLength = 20
            Me.columnsalAuxNameTrx2.MaxLength = 100
            Me.columnsshDescTrx3.MaxLength = 500
            Me.columncuraCodeTrx3.MaxLength = 4
            Me.columnremarkTrx3.MaxLength = 500
            Me.columnbarcodeTrx3.MaxLength = 20
            Me.columnsalAuxNameTrx3.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_compareShelfStockTrxRow() As spwm_compareShelfStockTrxRow
            Return CType(Me.NewRow,spwm_compareShelfStockTrxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_compareShelfStockTrxRow(builder)
        End Function
        
    End Class
    
End Class
