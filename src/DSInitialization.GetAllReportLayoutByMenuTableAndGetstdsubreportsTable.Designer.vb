Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetAllReportLayoutByMenuDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetAllReportLayoutByMenuRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rptl_addDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrptl_addDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rptl_updUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrptl_updUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rptl_updDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrptl_updDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NewRowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rptBluetoothColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrptBluetooth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rptPaperWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrptPaperWidth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rptActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrptActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rptOfflineLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrptOfflineLayout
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_GetAllReportLayoutByMenuRow
            Get
                Return CType(Me.Rows(index),spwm_GetAllReportLayoutByMenuRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetAllReportLayoutByMenuRowChanging As spwm_GetAllReportLayoutByMenuRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetAllReportLayoutByMenuRowChanged As spwm_GetAllReportLayoutByMenuRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetAllReportLayoutByMenuRowDeleting As spwm_GetAllReportLayoutByMenuRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetAllReportLayoutByMenuRowDeleted As spwm_GetAllReportLayoutByMenuRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_GetAllReportLayoutByMenuRow(ByVal row As spwm_GetAllReportLayoutByMenuRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_GetAllReportLayoutByMenuRow( _
                    ByVal menuid As Decimal,  _
                    ByVal rpttitle As String,  _
                    ByVal rptpath As String,  _
                    ByVal rptdatasrc As String,  _
                    ByVal rptaltdatasrc As String,  _
                    ByVal rptorder As Integer,  _
                    ByVal rptaltpath As String,  _
                    ByVal rptalttitle As String,  _
                    ByVal rptcmpseq As Integer,  _
                    ByVal rptisspecial As Boolean,  _
                    ByVal rptparentrpt As Decimal,  _
                    ByVal rptmenuname As String,  _
                    ByVal rptl_addUser As String,  _
                    ByVal rptl_addDate As Date,  _
                    ByVal rptl_updUser As String,  _
                    ByVal rptl_updDate As Date,  _
                    ByVal NewRow As Integer,  _
                    ByVal rptBluetooth As Boolean,  _
                    ByVal rptPaperWidth As Integer,  _
                    ByVal rptActive As Boolean,  _
                    ByVal rptOfflineLayout As String) As spwm_GetAllReportLayoutByMenuRow
            Dim rowspwm_GetAllReportLayoutByMenuRow As spwm_GetAllReportLayoutByMenuRow = CType(Me.NewRow,spwm_GetAllReportLayoutByMenuRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, menuid, rpttitle, rptpath, rptdatasrc, rptaltdatasrc, rptorder, rptaltpath, rptalttitle, rptcmpseq, rptisspecial, rptparentrpt, rptmenuname, rptl_addUser, rptl_addDate, rptl_updUser, rptl_updDate, NewRow, rptBluetooth, rptPaperWidth, rptActive, rptOfflineLayout}
            rowspwm_GetAllReportLayoutByMenuRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_GetAllReportLayoutByMenuRow)
            Return rowspwm_GetAllReportLayoutByMenuRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByrptseq(ByVal rptseq As Decimal) As spwm_GetAllReportLayoutByMenuRow
            Return CType(Me.Rows.Find(New Object() {rptseq}),spwm_GetAllReportLayoutByMenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_GetAllReportLayoutByMenuDataTable = CType(MyBase.Clone,spwm_GetAllReportLayoutByMenuDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_GetAllReportLayoutByMenuDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrptseq = MyBase.Columns("rptseq")
            Me.columnmenuid = MyBase.Columns("menuid")
            Me.columnrpttitle = MyBase.Columns("rpttitle")
            Me.columnrptpath = MyBase.Columns("rptpath")
            Me.columnrptdatasrc = MyBase.Columns("rptdatasrc")
            Me.columnrptaltdatasrc = MyBase.Columns("rptaltdatasrc")
            Me.columnrptorder = MyBase.Columns("rptorder")
            Me.columnrptaltpath = MyBase.Columns("rptaltpath")
            Me.columnrptalttitle = MyBase.Columns("rptalttitle")
            Me.columnrptcmpseq = MyBase.Columns("rptcmpseq")
            Me.columnrptisspecial = MyBase.Columns("rptisspecial")
            Me.columnrptparentrpt = MyBase.Columns("rptparentrpt")
            Me.columnrptmenuname = MyBase.Columns("rptmenuname")
            Me.columnrptl_addUser = MyBase.Columns("rptl_addUser")
            Me.columnrptl_addDate = MyBase.Columns("rptl_addDate")
            Me.columnrptl_updUser = MyBase.Columns("rptl_updUser")
            Me.columnrptl_updDate = MyBase.Columns("rptl_updDate")
            Me.columnNewRow = MyBase.Columns("NewRow")
            Me.columnrptBluetooth = MyBase.Columns("rptBluetooth")
            Me.columnrptPaperWidth = MyBase.Columns("rptPaperWidth")
            Me.columnrptActive = MyBase.Columns("rptActive")
            Me.columnrptOfflineLayout = MyBase.Columns("rptOfflineLayout")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnrptseq = New Global.System.Data.DataColumn("rptseq", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptseq)
            Me.columnmenuid = New Global.System.Data.DataColumn("menuid", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmenuid)
            Me.columnrpttitle = New Global.System.Data.DataColumn("rpttitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrpttitle)
            Me.columnrptpath = New Global.System.Data.DataColumn("rptpath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptpath)
            Me.columnrptdatasrc = New Global.System.Data.DataColumn("rptdatasrc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptdatasrc)
            Me.columnrptaltdatasrc = New Global.System.Data.DataColumn("rptaltdatasrc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptaltdatasrc)
            Me.columnrptorder = New Global.System.Data.DataColumn("rptorder", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptorder)
            Me.columnrptaltpath = New Global.System.Data.DataColumn("rptaltpath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptaltpath)
            Me.columnrptalttitle = New Global.System.Data.DataColumn("rptalttitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptalttitle)
            Me.columnrptcmpseq = New Global.System.Data.DataColumn("rptcmpseq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptcmpseq)
            Me.columnrptisspecial = New Global.System.Data.DataColumn("rptisspecial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptisspecial)
            Me.columnrptparentrpt = New Global.System.Data.DataColumn("rptparentrpt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptparentrpt)
            Me.columnrptmenuname = New Global.System.Data.DataColumn("rptmenuname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptmenuname)
            Me.columnrptl_addUser = New Global.System.Data.DataColumn("rptl_addUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptl_addUser)
            Me.columnrptl_addDate = New Global.System.Data.DataColumn("rptl_addDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptl_addDate)
            Me.columnrptl_updUser = New Global.System.Data.DataColumn("rptl_updUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptl_updUser)
            Me.columnrptl_updDate = New Global.System.Data.DataColumn("rptl_updDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptl_updDate)
            Me.columnNewRow = New Global.System.Data.DataColumn("NewRow", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewRow)
            Me.columnrptBluetooth = New Global.System.Data.DataColumn("rptBluetooth", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptBluetooth)
            Me.columnrptPaperWidth = New Global.System.Data.DataColumn("rptPaperWidth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptPaperWidth)
            Me.columnrptActive = New Global.System.Data.DataColumn("rptActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptActive)
            Me.columnrptOfflineLayout = New Global.System.Data.DataColumn("rptOfflineLayout", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrptOfflineLayout)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnrptseq}, true))
            Me.columnrptseq.AutoIncrement = true
            Me.columnrptseq.AutoIncrementSeed = -1
            Me.columnrptseq.AutoIncrementStep = -1
            Me.columnrptseq.AllowDBNull = false
            Me.columnrptseq.Unique = true
            Me.columnrpttitle.MaxLength = 200
            Me.columnrptpath.MaxLength = 200
            Me.columnrptdatasrc.MaxLength = 200
            Me.columnrptaltdatasrc.MaxLength = 200
            Me.columnrptaltpath.MaxLength = 200
            Me.columnrptalttitle.MaxLength = 200
            Me.columnrptmenuname.MaxLength = 250
            Me.columnrptl_addUser.MaxLength = 20
            Me.columnrptl_updUser.MaxLength = 20
            Me.columnrptOfflineLayout.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_GetAllReportLayoutByMenuRow() As spwm_GetAllReportLayoutByMenuRow
            Return CType(Me.NewRow,spwm_GetAllReportLayoutByMenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_GetAllReportLayoutByMenuRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_GetAllReportLayoutByMenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.spwm_GetAllReportLayoutByMenuRowChangedEvent) Is Nothing) Then
                RaiseEvent spwm_GetAllReportLayoutByMenuRowChanged(Me, New spwm_GetAllReportLayoutByMenuRowChangeEvent(CType(e.Row,spwm_GetAllReportLayoutByMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spwm_GetAllReportLayoutByMenuRowChangingEvent) Is Nothing) Then
                RaiseEvent spwm_GetAllReportLayoutByMenuRowChanging(Me, New spwm_GetAllReportLayoutByMenuRowChangeEvent(CType(e.Row,spwm_GetAllReportLayoutByMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spwm_GetAllReportLayoutByMenuRowDeletedEvent) Is Nothing) Then
                RaiseEvent spwm_GetAllReportLayoutByMenuRowDeleted(Me, New spwm_GetAllReportLayoutByMenuRowChangeEvent(CType(e.Row,spwm_GetAllReportLayoutByMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spwm_GetAllReportLayoutByMenuRowDeletingEvent) Is Nothing) Then
                RaiseEvent spwm_GetAllReportLayoutByMenuRowDeleting(Me, New spwm_GetAllReportLayoutByMenuRowChangeEvent(CType(e.Row,spwm_GetAllReportLayoutByMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_GetAllReportLayoutByMenuRow(ByVal row As spwm_GetAllReportLayoutByMenuRow)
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
            attribute2.FixedValue = "spwm_GetAllReportLayoutByMenuDataTable"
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
    Partial Public Class spwm_getstdsubreportsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_getstdsubreportsRow)
        
        Private columnsubrptseq As Global.System.Data.DataColumn
        
        Private columnsubrptcmpseq As Global.System.Data.DataColumn
        
        Private columnsubrptreportseq As Global.System.Data.DataColumn
        
        Private columnsubrpttitle As Global.System.Data.DataColumn
        
        Private columnsubrptalttitle As Global.System.Data.DataColumn
        
        Private columnsubrptpath As Global.System.Data.DataColumn
        
        Private columnsubrptaltpath As Global.System.Data.DataColumn
        
        Private columnsubrptdatasource As Global.System.Data.DataColumn
        
        Private columnsubrptaltdatasource As Global.System.Data.DataColumn
        
        Private columnsubrptisspecial As Global.System.Data.DataColumn
        
        Private columnsubrptorder As Global.System.Data.DataColumn
        
        Private columnsubrptparentsubrpt As Global.System.Data.DataColumn
        
        Private columnNewRow As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_getstdsubreports"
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
        Public ReadOnly Property subrptseqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubrptseq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property subrptcmpseqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubrptcmpseq
            End Get
        End Property
        
    End Class
    
End Class
