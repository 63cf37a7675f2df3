Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_getLoginNamesDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_getLoginNamesRow)
        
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
            attribute2.FixedValue = "spwm_getLoginNamesDataTable"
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
    Partial Public Class spwm_getMenuSecurityDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_getMenuSecurityRow)
        
        Private columnmod_id As Global.System.Data.DataColumn
        
        Private columnmod_name As Global.System.Data.DataColumn
        
        Private columnmod_order As Global.System.Data.DataColumn
        
        Private columnsmod_id As Global.System.Data.DataColumn
        
        Private columnsmod_name As Global.System.Data.DataColumn
        
        Private columnsmod_path As Global.System.Data.DataColumn
        
        Private columnsmod_order As Global.System.Data.DataColumn
        
        Private columnsec_type As Global.System.Data.DataColumn
        
        Private columnmod_iscustom As Global.System.Data.DataColumn
        
        Private columnmnu_id As Global.System.Data.DataColumn
        
        Private columnmnu_name As Global.System.Data.DataColumn
        
        Private columnfk_mnu_id As Global.System.Data.DataColumn
        
        Private columnsec_viewing As Global.System.Data.DataColumn
        
        Private columnsec_editing As Global.System.Data.DataColumn
        
        Private columnsec_adding As Global.System.Data.DataColumn
        
        Private columnsec_deleting As Global.System.Data.DataColumn
        
        Private columnsec_printing As Global.System.Data.DataColumn
        
        Private columnsec_code As Global.System.Data.DataColumn
        
        Private columnsec_id As Global.System.Data.DataColumn
        
        Private columnsec_cmp_seq As Global.System.Data.DataColumn
        
        Private columnmnu_controlname As Global.System.Data.DataColumn
        
        Private columnmnu_title As Global.System.Data.DataColumn
        
        Private columnmnu_offline As Global.System.Data.DataColumn
        
        Private columnmnu_usertype As Global.System.Data.DataColumn
        
        Private columnChildMenu As Global.System.Data.DataColumn
        
        Private columnParentMenu As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_getMenuSecurity"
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
        Public ReadOnly Property mod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mod_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmod_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mod_orderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmod_order
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smod_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmod_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smod_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmod_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smod_pathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmod_path
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smod_orderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmod_order
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mod_iscustomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmod_iscustom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mnu_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmnu_id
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
        Public ReadOnly Property fk_mnu_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_mnu_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_viewingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_viewing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_editingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_editing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_addingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_adding
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_deletingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_deleting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_printingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_printing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sec_cmp_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsec_cmp_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mnu_controlnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmnu_controlname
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
        Public ReadOnly Property mnu_offlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmnu_offline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mnu_usertypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmnu_usertype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChildMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParentMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentMenu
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_getMenuSecurityRow
            Get
                Return CType(Me.Rows(index),spwm_getMenuSecurityRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getMenuSecurityRowChanging As spwm_getMenuSecurityRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getMenuSecurityRowChanged As spwm_getMenuSecurityRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getMenuSecurityRowDeleting As spwm_getMenuSecurityRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getMenuSecurityRowDeleted As spwm_getMenuSecurityRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_getMenuSecurityRow(ByVal row As spwm_getMenuSecurityRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_getMenuSecurityRow( _
                    ByVal mod_id As Integer,  _
                    ByVal mod_name As String,  _
                    ByVal mod_order As Integer,  _
                    ByVal smod_id As Integer,  _
                    ByVal smod_name As String,  _
                    ByVal smod_path As String,  _
                    ByVal smod_order As Integer,  _
                    ByVal sec_type As Integer,  _
                    ByVal mod_iscustom As Integer,  _
                    ByVal mnu_id As Decimal,  _
                    ByVal mnu_name As String,  _
                    ByVal fk_mnu_id As Decimal,  _
                    ByVal sec_viewing As Integer,  _
                    ByVal sec_editing As Integer,  _
                    ByVal sec_adding As Integer,  _
                    ByVal sec_deleting As Integer,  _
                    ByVal sec_printing As Integer,  _
                    ByVal sec_code As String,  _
                    ByVal sec_id As Integer,  _
                    ByVal sec_cmp_seq As Integer,  _
                    ByVal mnu_controlname As String,  _
                    ByVal mnu_title As String,  _
                    ByVal mnu_offline As Integer,  _
                    ByVal mnu_usertype As String,  _
                    ByVal ChildMenu As String,  _
                    ByVal ParentMenu As String) As spwm_getMenuSecurityRow
            Dim rowspwm_getMenuSecurityRow As spwm_getMenuSecurityRow = CType(Me.NewRow,spwm_getMenuSecurityRow)
            Dim columnValuesArray() As Object = New Object() {mod_id, mod_name, mod_order, smod_id, smod_name, smod_path, smod_order, sec_type, mod_iscustom, mnu_id, mnu_name, fk_mnu_id, sec_viewing, sec_editing, sec_adding, sec_deleting, sec_printing, sec_code, sec_id, sec_cmp_seq, mnu_controlname, mnu_title, mnu_offline, mnu_usertype, ChildMenu, ParentMenu}
            rowspwm_getMenuSecurityRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_getMenuSecurityRow)
            Return rowspwm_getMenuSecurityRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_getMenuSecurityDataTable = CType(MyBase.Clone,spwm_getMenuSecurityDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_getMenuSecurityDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnmod_id = MyBase.Columns("mod_id")
            Me.columnmod_name = MyBase.Columns("mod_name")
            Me.columnmod_order = MyBase.Columns("mod_order")
            Me.columnsmod_id = MyBase.Columns("smod_id")
            Me.columnsmod_name = MyBase.Columns("smod_name")
            Me.columnsmod_path = MyBase.Columns("smod_path")
            Me.columnsmod_order = MyBase.Columns("smod_order")
            Me.columnsec_type = MyBase.Columns("sec_type")
            Me.columnmod_iscustom = MyBase.Columns("mod_iscustom")
            Me.columnmnu_id = MyBase.Columns("mnu_id")
            Me.columnmnu_name = MyBase.Columns("mnu_name")
            Me.columnfk_mnu_id = MyBase.Columns("fk_mnu_id")
            Me.columnsec_viewing = MyBase.Columns("sec_viewing")
            Me.columnsec_editing = MyBase.Columns("sec_editing")
            Me.columnsec_adding = MyBase.Columns("sec_adding")
            Me.columnsec_deleting = MyBase.Columns("sec_deleting")
            Me.columnsec_printing = MyBase.Columns("sec_printing")
            Me.columnsec_code = MyBase.Columns("sec_code")
            Me.columnsec_id = MyBase.Columns("sec_id")
            Me.columnsec_cmp_seq = MyBase.Columns("sec_cmp_seq")
            Me.columnmnu_controlname = MyBase.Columns("mnu_controlname")
            Me.columnmnu_title = MyBase.Columns("mnu_title")
            Me.columnmnu_offline = MyBase.Columns("mnu_offline")
            Me.columnmnu_usertype = MyBase.Columns("mnu_usertype")
            Me.columnChildMenu = MyBase.Columns("ChildMenu")
            Me.columnParentMenu = MyBase.Columns("ParentMenu")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnmod_id = New Global.System.Data.DataColumn("mod_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmod_id)
            Me.columnmod_name = New Global.System.Data.DataColumn("mod_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmod_name)
            Me.columnmod_order = New Global.System.Data.DataColumn("mod_order", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmod_order)
            Me.columnsmod_id = New Global.System.Data.DataColumn("smod_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmod_id)
            Me.columnsmod_name = New Global.System.Data.DataColumn("smod_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmod_name)
            Me.columnsmod_path = New Global.System.Data.DataColumn("smod_path", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmod_path)
            Me.columnsmod_order = New Global.System.Data.DataColumn("smod_order", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmod_order)
            Me.columnsec_type = New Global.System.Data.DataColumn("sec_type", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_type)
            Me.columnmod_iscustom = New Global.System.Data.DataColumn("mod_iscustom", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmod_iscustom)
            Me.columnmnu_id = New Global.System.Data.DataColumn("mnu_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_id)
            Me.columnmnu_name = New Global.System.Data.DataColumn("mnu_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_name)
            Me.columnfk_mnu_id = New Global.System.Data.DataColumn("fk_mnu_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_mnu_id)
            Me.columnsec_viewing = New Global.System.Data.DataColumn("sec_viewing", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_viewing)
            Me.columnsec_editing = New Global.System.Data.DataColumn("sec_editing", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_editing)
            Me.columnsec_adding = New Global.System.Data.DataColumn("sec_adding", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_adding)
            Me.columnsec_deleting = New Global.System.Data.DataColumn("sec_deleting", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_deleting)
            Me.columnsec_printing = New Global.System.Data.DataColumn("sec_printing", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_printing)
            Me.columnsec_code = New Global.System.Data.DataColumn("sec_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_code)
            Me.columnsec_id = New Global.System.Data.DataColumn("sec_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_id)
            Me.columnsec_cmp_seq = New Global.System.Data.DataColumn("sec_cmp_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsec_cmp_seq)
            Me.columnmnu_controlname = New Global.System.Data.DataColumn("mnu_controlname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_controlname)
            Me.columnmnu_title = New Global.System.Data.DataColumn("mnu_title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_title)
            Me.columnmnu_offline = New Global.System.Data.DataColumn("mnu_offline", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_offline)
            Me.columnmnu_usertype = New Global.System.Data.DataColumn("mnu_usertype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmnu_usertype)
            Me.columnChildMenu = New Global.System.Data.DataColumn("ChildMenu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildMenu)
            Me.columnParentMenu = New Global.System.Data.DataColumn("ParentMenu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentMenu)
            Me.columnmod_name.MaxLength = 100
            Me.columnsmod_name.MaxLength = 100
            Me.columnsmod_path.MaxLength = 500
            Me.columnmnu_name.MaxLength = 200
            Me.columnsec_code.MaxLength = 50
            Me.columnmnu_controlname.MaxLength = 500
            Me.columnmnu_title.MaxLength = 200
            Me.columnmnu_usertype.MaxLength = 100
            Me.columnChildMenu.MaxLength = 100
            Me.columnParentMenu.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_getMenuSecurityRow() As spwm_getMenuSecurityRow
            Return CType(Me.NewRow,spwm_getMenuSecurityRow)
        End Function
        
    End Class
    
End Class
