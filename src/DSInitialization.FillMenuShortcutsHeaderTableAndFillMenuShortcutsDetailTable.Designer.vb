Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillMenuShortcutsHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillMenuShortcutsHeaderRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnmsh_id = MyBase.Columns("msh_id")
            Me.columnfk_smod_id = MyBase.Columns("fk_smod_id")
            Me.columnsmod_name = MyBase.Columns("smod_name")
            Me.columnmsh_name = MyBase.Columns("msh_name")
            Me.columnmsh_addUser = MyBase.Columns("msh_addUser")
            Me.columnmsh_addDate = MyBase.Columns("msh_addDate")
            Me.columnmsh_updUser = MyBase.Columns("msh_updUser")
            Me.columnmsh_updDate = MyBase.Columns("msh_updDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnmsh_id = New Global.System.Data.DataColumn("msh_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsh_id)
            Me.columnfk_smod_id = New Global.System.Data.DataColumn("fk_smod_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_smod_id)
            Me.columnsmod_name = New Global.System.Data.DataColumn("smod_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmod_name)
            Me.columnmsh_name = New Global.System.Data.DataColumn("msh_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsh_name)
            Me.columnmsh_addUser = New Global.System.Data.DataColumn("msh_addUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsh_addUser)
            Me.columnmsh_addDate = New Global.System.Data.DataColumn("msh_addDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsh_addDate)
            Me.columnmsh_updUser = New Global.System.Data.DataColumn("msh_updUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsh_updUser)
            Me.columnmsh_updDate = New Global.System.Data.DataColumn("msh_updDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsh_updDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnmsh_id}, false))
            Me.columnmsh_id.AutoIncrement = true
            Me.columnmsh_id.AutoIncrementSeed = -1
            Me.columnmsh_id.AutoIncrementStep = -1
            Me.columnmsh_id.AllowDBNull = false
            Me.columnmsh_id.Unique = true
            Me.columnsmod_name.MaxLength = 100
            Me.columnmsh_name.MaxLength = 50
            Me.columnmsh_addUser.MaxLength = 10
            Me.columnmsh_updUser.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_FillMenuShortcutsHeaderRow() As spwm_FillMenuShortcutsHeaderRow
            Return CType(Me.NewRow,spwm_FillMenuShortcutsHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_FillMenuShortcutsHeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_FillMenuShortcutsHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.spwm_FillMenuShortcutsHeaderRowChangedEvent) Is Nothing) Then
                RaiseEvent spwm_FillMenuShortcutsHeaderRowChanged(Me, New spwm_FillMenuShortcutsHeaderRowChangeEvent(CType(e.Row,spwm_FillMenuShortcutsHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spwm_FillMenuShortcutsHeaderRowChangingEvent) Is Nothing) Then
                RaiseEvent spwm_FillMenuShortcutsHeaderRowChanging(Me, New spwm_FillMenuShortcutsHeaderRowChangeEvent(CType(e.Row,spwm_FillMenuShortcutsHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spwm_FillMenuShortcutsHeaderRowDeletedEvent) Is Nothing) Then
                RaiseEvent spwm_FillMenuShortcutsHeaderRowDeleted(Me, New spwm_FillMenuShortcutsHeaderRowChangeEvent(CType(e.Row,spwm_FillMenuShortcutsHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spwm_FillMenuShortcutsHeaderRowDeletingEvent) Is Nothing) Then
                RaiseEvent spwm_FillMenuShortcutsHeaderRowDeleting(Me, New spwm_FillMenuShortcutsHeaderRowChangeEvent(CType(e.Row,spwm_FillMenuShortcutsHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_FillMenuShortcutsHeaderRow(ByVal row As spwm_FillMenuShortcutsHeaderRow)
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
            attribute2.FixedValue = "spwm_FillMenuShortcutsHeaderDataTable"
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
    Partial Public Class spwm_FillMenuShortcutsDetailDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillMenuShortcutsDetailRow)
        
        Private columnmsd_id As Global.System.Data.DataColumn
        
        Private columnfk_msh_id As Global.System.Data.DataColumn
        
        Private columnfk_cmp_seq As Global.System.Data.DataColumn
        
        Private columnfk_mnu_id As Global.System.Data.DataColumn
        
        Private columnmnu_name As Global.System.Data.DataColumn
        
        Private columnmnu_title As Global.System.Data.DataColumn
        
        Private columnmsd_order As Global.System.Data.DataColumn
        
        Private columnfk_mnu_parent_id As Global.System.Data.DataColumn
        
        Private columnmnu_parent_name As Global.System.Data.DataColumn
        
        Private columnmsd_parent As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_FillMenuShortcutsDetail"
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
        Public ReadOnly Property msd_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsd_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_msh_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_msh_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_cmp_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_cmp_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_mnu_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_mnu_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mnu_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmnu_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mnu_titleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmnu_title
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property msd_orderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsd_order
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_mnu_parent_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_mnu_parent_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mnu_parent_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmnu_parent_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property msd_parentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmsd_parent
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_FillMenuShortcutsDetailRow
            Get
                Return CType(Me.Rows(index),spwm_FillMenuShortcutsDetailRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillMenuShortcutsDetailRowChanging As spwm_FillMenuShortcutsDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillMenuShortcutsDetailRowChanged As spwm_FillMenuShortcutsDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillMenuShortcutsDetailRowDeleting As spwm_FillMenuShortcutsDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillMenuShortcutsDetailRowDeleted As spwm_FillMenuShortcutsDetailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_FillMenuShortcutsDetailRow(ByVal row As spwm_FillMenuShortcutsDetailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_FillMenuShortcutsDetailRow(ByVal fk_msh_id As Integer, ByVal fk_cmp_seq As Integer, ByVal fk_mnu_id As Decimal, ByVal mnu_name As String, ByVal mnu_title As String, ByVal msd_order As Integer, ByVal fk_mnu_parent_id As Decimal, ByVal mnu_parent_name As String, ByVal msd_parent As Integer) As spwm_FillMenuShortcutsDetailRow
            Dim rowspwm_FillMenuShortcutsDetailRow As spwm_FillMenuShortcutsDetailRow = CType(Me.NewRow,spwm_FillMenuShortcutsDetailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fk_msh_id, fk_cmp_seq, fk_mnu_id, mnu_name, mnu_title, msd_order, fk_mnu_parent_id, mnu_parent_name, msd_parent}
            rowspwm_FillMenuShortcutsDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_FillMenuShortcutsDetailRow)
            Return rowspwm_FillMenuShortcutsDetailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_FillMenuShortcutsDetailDataTable = CType(MyBase.Clone,spwm_FillMenuShortcutsDetailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_FillMenuShortcutsDetailDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnmsd_id = MyBase.Columns("msd_id")
            Me.columnfk_msh_id = MyBase.Columns("fk_msh_id")
            Me.columnfk_cmp_seq = MyBase.Columns("fk_cmp_seq")
            Me.columnfk_mnu_id = MyBase.Columns("fk_mnu_id")
            Me.columnmnu_name = MyBase.Columns("mnu_name")
            Me.columnmnu_title = MyBase.Columns("mnu_title")
            Me.columnmsd_order = MyBase.Columns("msd_order")
            Me.columnfk_mnu_parent_id = MyBase.Columns("fk_mnu_parent_id")
            Me.columnmnu_parent_name = MyBase.Columns("mnu_parent_name")
            Me.columnmsd_parent = MyBase.Columns("msd_parent")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnmsd_id = New Global.System.Data.DataColumn("msd_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsd_id)
            Me.columnfk_msh_id = New Global.System.Data.DataColumn("fk_msh_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_msh_id)
            Me.columnfk_cmp_seq = New Global.System.Data.DataColumn("fk_cmp_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cmp_seq)
            Me.columnfk_mnu_id = New Global.System.Data.DataColumn("fk_mnu_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_mnu_id)
            Me.columnmnu_name = New Global.System.Data.DataColumn("mnu_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_name)
            Me.columnmnu_title = New Global.System.Data.DataColumn("mnu_title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_title)
            Me.columnmsd_order = New Global.System.Data.DataColumn("msd_order", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsd_order)
            Me.columnfk_mnu_parent_id = New Global.System.Data.DataColumn("fk_mnu_parent_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_mnu_parent_id)
            Me.columnmnu_parent_name = New Global.System.Data.DataColumn("mnu_parent_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_parent_name)
            Me.columnmsd_parent = New Global.System.Data.DataColumn("msd_parent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmsd_parent)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnmsd_id}, false))
            Me.columnmsd_id.AutoIncrement = true
            Me.columnmsd_id.AutoIncrementSeed = -1
            Me.columnmsd_id.AutoIncrementStep = -1
            Me.columnmsd_id.AllowDBNull = false
            Me.columnmsd_id.Unique = true
            Me.columnmnu_name.MaxLength = 200
            Me.columnmnu_title.MaxLength = 200
            Me.columnmnu_parent_name.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_FillMenuShortcutsDetailRow() As spwm_FillMenuShortcutsDetailRow
            Return CType(Me.NewRow,spwm_FillMenuShortcutsDetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_FillMenuShortcutsDetailRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_FillMenuShortcutsDetailRow)
        End Function
        
    End Class
    
End Class
