Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spPrm_GetParameterDataTable
        Inherits Global.System.Data.TypedTableBase(Of spPrm_GetParameterRow)
        
        Private columnpar_id As Global.System.Data.DataColumn
        
        Private columnpar_documentpath As Global.System.Data.DataColumn
        
        Private columnpar_CmpPosting As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting1 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting2 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting3 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting4 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting5 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting6 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting7 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting8 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting9 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting10 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting11 As Global.System.Data.DataColumn
        
        Private columnpar_BatPosting12 As Global.System.Data.DataColumn
        
        Private columnpar_AccSal As Global.System.Data.DataColumn
        
        Private columnPostingCompany As Global.System.Data.DataColumn
        
        Private columnpar_block_rsn_id As Global.System.Data.DataColumn
        
        Private columnrsn_name As Global.System.Data.DataColumn
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spPrm_GetParameterRow
            Get
                Return CType(Me.Rows(index),spPrm_GetParameterRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spPrm_GetParameterRowChanging As spPrm_GetParameterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spPrm_GetParameterRowChanged As spPrm_GetParameterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spPrm_GetParameterRowDeleting As spPrm_GetParameterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spPrm_GetParameterRowDeleted As spPrm_GetParameterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddspPrm_GetParameterRow(ByVal row As spPrm_GetParameterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddspPrm_GetParameterRow( _
                    ByVal par_documentpath As String,  _
                    ByVal par_CmpPosting As Integer,  _
                    ByVal par_BatPosting1 As String,  _
                    ByVal par_BatPosting2 As String,  _
                    ByVal par_BatPosting3 As String,  _
                    ByVal par_BatPosting4 As String,  _
                    ByVal par_BatPosting5 As String,  _
                    ByVal par_BatPosting6 As String,  _
                    ByVal par_BatPosting7 As String,  _
                    ByVal par_BatPosting8 As String,  _
                    ByVal par_BatPosting9 As String,  _
                    ByVal par_BatPosting10 As String,  _
                    ByVal par_BatPosting11 As String,  _
                    ByVal par_BatPosting12 As String,  _
                    ByVal par_AccSal As String,  _
                    ByVal PostingCompany As String,  _
                    ByVal par_block_rsn_id As Decimal,  _
                    ByVal rsn_name As String) As spPrm_GetParameterRow
            Dim rowspPrm_GetParameterRow As spPrm_GetParameterRow = CType(Me.NewRow,spPrm_GetParameterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, par_documentpath, par_CmpPosting, par_BatPosting1, par_BatPosting2, par_BatPosting3, par_BatPosting4, par_BatPosting5, par_BatPosting6, par_BatPosting7, par_BatPosting8, par_BatPosting9, par_BatPosting10, par_BatPosting11, par_BatPosting12, par_AccSal, PostingCompany, par_block_rsn_id, rsn_name}
            rowspPrm_GetParameterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspPrm_GetParameterRow)
            Return rowspPrm_GetParameterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBypar_id(ByVal par_id As Decimal) As spPrm_GetParameterRow
            Return CType(Me.Rows.Find(New Object() {par_id}),spPrm_GetParameterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spPrm_GetParameterDataTable = CType(MyBase.Clone,spPrm_GetParameterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spPrm_GetParameterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnpar_id = MyBase.Columns("par_id")
            Me.columnpar_documentpath = MyBase.Columns("par_documentpath")
            Me.columnpar_CmpPosting = MyBase.Columns("par_CmpPosting")
            Me.columnpar_BatPosting1 = MyBase.Columns("par_BatPosting1")
            Me.columnpar_BatPosting2 = MyBase.Columns("par_BatPosting2")
            Me.columnpar_BatPosting3 = MyBase.Columns("par_BatPosting3")
            Me.columnpar_BatPosting4 = MyBase.Columns("par_BatPosting4")
            Me.columnpar_BatPosting5 = MyBase.Columns("par_BatPosting5")
            Me.columnpar_BatPosting6 = MyBase.Columns("par_BatPosting6")
            Me.columnpar_BatPosting7 = MyBase.Columns("par_BatPosting7")
            Me.columnpar_BatPosting8 = MyBase.Columns("par_BatPosting8")
            Me.columnpar_BatPosting9 = MyBase.Columns("par_BatPosting9")
            Me.columnpar_BatPosting10 = MyBase.Columns("par_BatPosting10")
            Me.columnpar_BatPosting11 = MyBase.Columns("par_BatPosting11")
            Me.columnpar_BatPosting12 = MyBase.Columns("par_BatPosting12")
            Me.columnpar_AccSal = MyBase.Columns("par_AccSal")
            Me.columnPostingCompany = MyBase.Columns("PostingCompany")
            Me.columnpar_block_rsn_id = MyBase.Columns("par_block_rsn_id")
            Me.columnrsn_name = MyBase.Columns("rsn_name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnpar_id = New Global.System.Data.DataColumn("par_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_id)
            Me.columnpar_documentpath = New Global.System.Data.DataColumn("par_documentpath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_documentpath)
            Me.columnpar_CmpPosting = New Global.System.Data.DataColumn("par_CmpPosting", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_CmpPosting)
            Me.columnpar_BatPosting1 = New Global.System.Data.DataColumn("par_BatPosting1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting1)
            Me.columnpar_BatPosting2 = New Global.System.Data.DataColumn("par_BatPosting2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting2)
            Me.columnpar_BatPosting3 = New Global.System.Data.DataColumn("par_BatPosting3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting3)
            Me.columnpar_BatPosting4 = New Global.System.Data.DataColumn("par_BatPosting4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting4)
            Me.columnpar_BatPosting5 = New Global.System.Data.DataColumn("par_BatPosting5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting5)
            Me.columnpar_BatPosting6 = New Global.System.Data.DataColumn("par_BatPosting6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting6)
            Me.columnpar_BatPosting7 = New Global.System.Data.DataColumn("par_BatPosting7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting7)
            Me.columnpar_BatPosting8 = New Global.System.Data.DataColumn("par_BatPosting8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting8)
            Me.columnpar_BatPosting9 = New Global.System.Data.DataColumn("par_BatPosting9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting9)
            Me.columnpar_BatPosting10 = New Global.System.Data.DataColumn("par_BatPosting10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting10)
            Me.columnpar_BatPosting11 = New Global.System.Data.DataColumn("par_BatPosting11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting11)
            Me.columnpar_BatPosting12 = New Global.System.Data.DataColumn("par_BatPosting12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_BatPosting12)
            Me.columnpar_AccSal = New Global.System.Data.DataColumn("par_AccSal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_AccSal)
            Me.columnPostingCompany = New Global.System.Data.DataColumn("PostingCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostingCompany)
            Me.columnpar_block_rsn_id = New Global.System.Data.DataColumn("par_block_rsn_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpar_block_rsn_id)
            Me.columnrsn_name = New Global.System.Data.DataColumn("rsn_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrsn_name)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnpar_id}, true))
            Me.columnpar_id.AutoIncrement = true
            Me.columnpar_id.AutoIncrementSeed = -1
            Me.columnpar_id.AutoIncrementStep = -1
            Me.columnpar_id.AllowDBNull = false
            Me.columnpar_id.Unique = true
            Me.columnpar_documentpath.MaxLength = 250
            Me.columnpar_BatPosting1.MaxLength = 10
            Me.columnpar_BatPosting2.MaxLength = 10
            Me.columnpar_BatPosting3.MaxLength = 10
            Me.columnpar_BatPosting4.MaxLength = 10
            Me.columnpar_BatPosting5.MaxLength = 10
            Me.columnpar_BatPosting6.MaxLength = 10
            Me.columnpar_BatPosting7.MaxLength = 10
            Me.columnpar_BatPosting8.MaxLength = 10
            Me.columnpar_BatPosting9.MaxLength = 10
            Me.columnpar_BatPosting10.MaxLength = 10
            Me.columnpar_BatPosting11.MaxLength = 10
            Me.columnpar_BatPosting12.MaxLength = 10
            Me.columnpar_AccSal.MaxLength = 10
            Me.columnPostingCompany.MaxLength = 50
            Me.columnrsn_name.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewspPrm_GetParameterRow() As spPrm_GetParameterRow
            Return CType(Me.NewRow,spPrm_GetParameterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spPrm_GetParameterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spPrm_GetParameterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spPrm_GetParameterRowChanged(Me, New spPrm_GetParameterRowChangeEvent(CType(e.Row,spPrm_GetParameterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spPrm_GetParameterRowChanging(Me, New spPrm_GetParameterRowChangeEvent(CType(e.Row,spPrm_GetParameterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spPrm_GetParameterRowDeleted(Me, New spPrm_GetParameterRowChangeEvent(CType(e.Row,spPrm_GetParameterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spPrm_GetParameterRowDeleting(Me, New spPrm_GetParameterRowChangeEvent(CType(e.Row,spPrm_GetParameterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovespPrm_GetParameterRow(ByVal row As spPrm_GetParameterRow)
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
            attribute2.FixedValue = "spPrm_GetParameterDataTable"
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
    Partial Public Class spwm_NewsEventsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_NewsEventsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnOrd As Global.System.Data.DataColumn
        
        Private columnadduser As Global.System.Data.DataColumn
        
        Private columnadddate As Global.System.Data.DataColumn
        
        Private columnupduser As Global.System.Data.DataColumn
        
        Private columnupddate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_NewsEvents"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OrdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property adduserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadduser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property adddateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnadddate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property upduserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnupduser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property upddateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnupddate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_NewsEventsRow
            Get
                Return CType(Me.Rows(index),spwm_NewsEventsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_NewsEventsRowChanging As spwm_NewsEventsRowChangeEventHandler
        
    End Class
    
End Class
