Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_compareShelfStockTrxDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_compareShelfStockTrxRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_compareShelfStockTrxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_compareShelfStockTrxRowChanged(Me, New spwm_compareShelfStockTrxRowChangeEvent(CType(e.Row,spwm_compareShelfStockTrxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spwm_compareShelfStockTrxRowChanging(Me, New spwm_compareShelfStockTrxRowChangeEvent(CType(e.Row,spwm_compareShelfStockTrxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spwm_compareShelfStockTrxRowDeleted(Me, New spwm_compareShelfStockTrxRowChangeEvent(CType(e.Row,spwm_compareShelfStockTrxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spwm_compareShelfStockTrxRowDeleting(Me, New spwm_compareShelfStockTrxRowChangeEvent(CType(e.Row,spwm_compareShelfStockTrxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_compareShelfStockTrxRow(ByVal row As spwm_compareShelfStockTrxRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSInitialization = New DSInitialization()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "spwm_compareShelfStockTrxDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spwm_FillShelfStockTemplateHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillShelfStockTemplateHeaderRow)
        
        Private columnsth_seq As Global.System.Data.DataColumn
        
        Private columnfk_cust_aux_id As Global.System.Data.DataColumn
        
        Private columncust_name As Global.System.Data.DataColumn
        
        Private columncust_cc_id As Global.System.Data.DataColumn
        
        Private columncust_cc_name As Global.System.Data.DataColumn
        
        Private columnfk_cc_id As Global.System.Data.DataColumn
        
        Private columncc_name As Global.System.Data.DataColumn
        
        Private columnfk_act_id As Global.System.Data.DataColumn
        
        Private columnact_name As Global.System.Data.DataColumn
        
        Private columnfk_cura_seq As Global.System.Data.DataColumn
        
        Private columncura_code1 As Global.System.Data.DataColumn
        
        Private columncura_name1 As Global.System.Data.DataColumn
        
        Private columncura_dec As Global.System.Data.DataColumn
        
        Private columnsth_date As Global.System.Data.DataColumn
        
        Private columnsth_desc As Global.System.Data.DataColumn
        
        Private columnsth_addUser As Global.System.Data.DataColumn
        
        Private columnsth_addDate As Global.System.Data.DataColumn
        
        Private columnsth_updUser As Global.System.Data.DataColumn
        
        Private columnsth_updDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_FillShelfStockTemplateHeader"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sth_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsth_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_cust_aux_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_cust_aux_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cust_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cust_cc_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust_cc_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cust_cc_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncust_cc_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_cc_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_cc_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cc_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncc_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_act_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_act_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property act_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnact_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_cura_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_cura_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cura_code1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncura_code1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cura_name1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncura_name1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cura_decColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncura_dec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sth_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsth_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sth_descColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsth_desc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sth_addUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsth_addUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sth_addDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsth_addDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sth_updUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsth_updUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sth_updDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsth_updDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_FillShelfStockTemplateHeaderRow
            Get
                Return CType(Me.Rows(index),spwm_FillShelfStockTemplateHeaderRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillShelfStockTemplateHeaderRowChanging As spwm_FillShelfStockTemplateHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillShelfStockTemplateHeaderRowChanged As spwm_FillShelfStockTemplateHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillShelfStockTemplateHeaderRowDeleting As spwm_FillShelfStockTemplateHeaderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillShelfStockTemplateHeaderRowDeleted As spwm_FillShelfStockTemplateHeaderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_FillShelfStockTemplateHeaderRow(ByVal row As spwm_FillShelfStockTemplateHeaderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_FillShelfStockTemplateHeaderRow( _
                    ByVal fk_cust_aux_id As Integer,  _
                    ByVal cust_name As String,  _
                    ByVal cust_cc_id As Integer,  _
                    ByVal cust_cc_name As String,  _
                    ByVal fk_cc_id As Integer,  _
                    ByVal cc_name As String,  _
                    ByVal fk_act_id As Integer,  _
                    ByVal act_name As String,  _
                    ByVal fk_cura_seq As Integer,  _
                    ByVal cura_code1 As String,  _
                    ByVal cura_name1 As String,  _
                    ByVal cura_dec As Integer,  _
                    ByVal sth_date As Date,  _
                    ByVal sth_desc As String,  _
                    ByVal sth_addUser As String,  _
                    ByVal sth_addDate As Date,  _
                    ByVal sth_updUser As String,  _
                    ByVal sth_updDate As Date) As spwm_FillShelfStockTemplateHeaderRow
            Dim rowspwm_FillShelfStockTemplateHeaderRow As spwm_FillShelfStockTemplateHeaderRow = CType(Me.NewRow,spwm_FillShelfStockTemplateHeaderRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fk_cust_aux_id, cust_name, cust_cc_id, cust_cc_name, fk_cc_id, cc_name, fk_act_id, act_name, fk_cura_seq, cura_code1, cura_name1, cura_dec, sth_date, sth_desc, sth_addUser, sth_addDate, sth_updUser, sth_updDate}
            rowspwm_FillShelfStockTemplateHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_FillShelfStockTemplateHeaderRow)
            Return rowspwm_FillShelfStockTemplateHeaderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_FillShelfStockTemplateHeaderDataTable = CType(MyBase.Clone,spwm_FillShelfStockTemplateHeaderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_FillShelfStockTemplateHeaderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnsth_seq = MyBase.Columns("sth_seq")
            Me.columnfk_cust_aux_id = MyBase.Columns("fk_cust_aux_id")
            Me.columncust_name = MyBase.Columns("cust_name")
            Me.columncust_cc_id = MyBase.Columns("cust_cc_id")
            Me.columncust_cc_name = MyBase.Columns("cust_cc_name")
            Me.columnfk_cc_id = MyBase.Columns("fk_cc_id")
            Me.columncc_name = MyBase.Columns("cc_name")
            Me.columnfk_act_id = MyBase.Columns("fk_act_id")
            Me.columnact_name = MyBase.Columns("act_name")
            Me.columnfk_cura_seq = MyBase.Columns("fk_cura_seq")
            Me.columncura_code1 = MyBase.Columns("cura_code1")
            Me.columncura_name1 = MyBase.Columns("cura_name1")
            Me.columncura_dec = MyBase.Columns("cura_dec")
            Me.columnsth_date = MyBase.Columns("sth_date")
            Me.columnsth_desc = MyBase.Columns("sth_desc")
            Me.columnsth_addUser = MyBase.Columns("sth_addUser")
            Me.columnsth_addDate = MyBase.Columns("sth_addDate")
            Me.columnsth_updUser = MyBase.Columns("sth_updUser")
            Me.columnsth_updDate = MyBase.Columns("sth_updDate")
        End Sub
        
    End Class
    
End Class
