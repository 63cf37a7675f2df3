Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetRegProfilesTokensDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetRegProfilesTokensRow)
        
        Private columnfk_rg_id As Global.System.Data.DataColumn
        
        Private columnrgt_id As Global.System.Data.DataColumn
        
        Private columnrgt_devicetoken As Global.System.Data.DataColumn
        
        Private columnrgt_devicetype As Global.System.Data.DataColumn
        
        Private columnrgt_Blocked As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesTokensRowDeleting As spwm_GetRegProfilesTokensRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesTokensRowDeleted As spwm_GetRegProfilesTokensRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_GetRegProfilesTokensRow(ByVal row As spwm_GetRegProfilesTokensRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_GetRegProfilesTokensRow(ByVal fk_rg_id As Integer, ByVal rgt_devicetoken As String, ByVal rgt_devicetype As String, ByVal rgt_Blocked As Boolean) As spwm_GetRegProfilesTokensRow
            Dim rowspwm_GetRegProfilesTokensRow As spwm_GetRegProfilesTokensRow = CType(Me.NewRow,spwm_GetRegProfilesTokensRow)
            Dim columnValuesArray() As Object = New Object() {fk_rg_id, Nothing, rgt_devicetoken, rgt_devicetype, rgt_Blocked}
            rowspwm_GetRegProfilesTokensRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_GetRegProfilesTokensRow)
            Return rowspwm_GetRegProfilesTokensRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByrgt_id(ByVal rgt_id As Integer) As spwm_GetRegProfilesTokensRow
            Return CType(Me.Rows.Find(New Object() {rgt_id}),spwm_GetRegProfilesTokensRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_GetRegProfilesTokensDataTable = CType(MyBase.Clone,spwm_GetRegProfilesTokensDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_GetRegProfilesTokensDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfk_rg_id = MyBase.Columns("fk_rg_id")
            Me.columnrgt_id = MyBase.Columns("rgt_id")
            Me.columnrgt_devicetoken = MyBase.Columns("rgt_devicetoken")
            Me.columnrgt_devicetype = MyBase.Columns("rgt_devicetype")
            Me.columnrgt_Blocked = MyBase.Columns("rgt_Blocked")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfk_rg_id = New Global.System.Data.DataColumn("fk_rg_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_rg_id)
            Me.columnrgt_id = New Global.System.Data.DataColumn("rgt_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgt_id)
            Me.columnrgt_devicetoken = New Global.System.Data.DataColumn("rgt_devicetoken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgt_devicetoken)
            Me.columnrgt_devicetype = New Global.System.Data.DataColumn("rgt_devicetype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgt_devicetype)
            Me.columnrgt_Blocked = New Global.System.Data.DataColumn("rgt_Blocked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgt_Blocked)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnrgt_id}, true))
            Me.columnrgt_id.AutoIncrement = true
            Me.columnrgt_id.AutoIncrementSeed = -1
            Me.columnrgt_id.AutoIncrementStep = -1
            Me.columnrgt_id.AllowDBNull = false
            Me.columnrgt_id.Unique = true
            Me.columnrgt_devicetoken.MaxLength = 200
            Me.columnrgt_devicetype.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_GetRegProfilesTokensRow() As spwm_GetRegProfilesTokensRow
            Return CType(Me.NewRow,spwm_GetRegProfilesTokensRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_GetRegProfilesTokensRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_GetRegProfilesTokensRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_GetRegProfilesTokensRowChanged(Me, New spwm_GetRegProfilesTokensRowChangeEvent(CType(e.Row,spwm_GetRegProfilesTokensRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spwm_GetRegProfilesTokensRowChanging(Me, New spwm_GetRegProfilesTokensRowChangeEvent(CType(e.Row,spwm_GetRegProfilesTokensRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spwm_GetRegProfilesTokensRowDeleted(Me, New spwm_GetRegProfilesTokensRowChangeEvent(CType(e.Row,spwm_GetRegProfilesTokensRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spwm_GetRegProfilesTokensRowDeleting(Me, New spwm_GetRegProfilesTokensRowChangeEvent(CType(e.Row,spwm_GetRegProfilesTokensRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_GetRegProfilesTokensRow(ByVal row As spwm_GetRegProfilesTokensRow)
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
            attribute2.FixedValue = "spwm_GetRegProfilesTokensDataTable"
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
    Partial Public Class spwm_GetRegProfilesParamsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetRegProfilesParamsRow)
        
        Private columnfk_rg_id As Global.System.Data.DataColumn
        
        Private columnrgp_id As Global.System.Data.DataColumn
        
        Private columnCmpCode As Global.System.Data.DataColumn
        
        Private columnfk_cmp_seq As Global.System.Data.DataColumn
        
        Private columnwa_name As Global.System.Data.DataColumn
        
        Private columnfk_wa_code As Global.System.Data.DataColumn
        
        Private columnAuxName As Global.System.Data.DataColumn
        
        Private columnfk_aux_id As Global.System.Data.DataColumn
        
        Private columnfk_ps_code As Global.System.Data.DataColumn
        
        Private columnPOSName As Global.System.Data.DataColumn
        
        Private columnfk_bat_code As Global.System.Data.DataColumn
        
        Private columnBatchName As Global.System.Data.DataColumn
        
        Private columnAccCmpSeq As Global.System.Data.DataColumn
        
        Private columnRpauxUsername As Global.System.Data.DataColumn
        
        Private columnRpauxPassword As Global.System.Data.DataColumn
        
        Private columnrgp_ProfileDescription As Global.System.Data.DataColumn
        
        Private columnrgp_SOUsername As Global.System.Data.DataColumn
        
        Private columnrgp_MachineID As Global.System.Data.DataColumn
        
        Private columnrgp_ShiftNo As Global.System.Data.DataColumn
        
        Private columnrgp_ShowItemAvailableQty As Global.System.Data.DataColumn
        
        Private columnrgp_AccessInvoice As Global.System.Data.DataColumn
        
        Private columnrgp_AccessReceipt As Global.System.Data.DataColumn
        
        Private columnrgp_AccessSalesOrder As Global.System.Data.DataColumn
        
        Private columnrgp_AccessSalesNote As Global.System.Data.DataColumn
        
        Private columnrgp_AccessTimeSheet As Global.System.Data.DataColumn
        
        Private columnrgp_AccessRequestReturn As Global.System.Data.DataColumn
        
        Private columnrgp_SOPrintLayout As Global.System.Data.DataColumn
        
        Private columnrgp_AccessConsignment As Global.System.Data.DataColumn
        
        Private columnrgp_AccessConsignmentReturn As Global.System.Data.DataColumn
        
        Private columnrgp_pendingInv As Global.System.Data.DataColumn
        
        Private columnrgp_AccessReqTransfer As Global.System.Data.DataColumn
        
        Private columnrgp_InvItemsAvQty As Global.System.Data.DataColumn
        
        Private columnJDBrCode As Global.System.Data.DataColumn
        
        Private columnJDBrName As Global.System.Data.DataColumn
        
        Private columnrgp_printerType As Global.System.Data.DataColumn
        
        Private columnrgp_printerPaperWidth As Global.System.Data.DataColumn
        
        Private columnrgp_HideQtyBtnPhyC As Global.System.Data.DataColumn
        
        Private columnrgp_fdPcWhs As Global.System.Data.DataColumn
        
        Private columnrgp_SDActivateOffline As Global.System.Data.DataColumn
        
        Private columnrgp_OfflinePrintSpc As Global.System.Data.DataColumn
        
        Private columnrgp_defaultCmp As Global.System.Data.DataColumn
        
        Private columnrgp_MaxOffRecDate As Global.System.Data.DataColumn
        
        Private columnrgp_MaxOffSendDate As Global.System.Data.DataColumn
        
        Private columnrgp_showCust As Global.System.Data.DataColumn
        
        Private columnfk_sal_wa_code As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_GetRegProfilesParams"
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
        Public ReadOnly Property fk_rg_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_rg_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CmpCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmpCode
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
        Public ReadOnly Property wa_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwa_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_wa_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_wa_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AuxNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuxName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_aux_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_aux_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_ps_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_ps_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POSNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_bat_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_bat_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BatchNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccCmpSeqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccCmpSeq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RpauxUsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRpauxUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RpauxPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRpauxPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_ProfileDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_ProfileDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_SOUsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_SOUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_MachineIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_MachineID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_ShiftNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_ShiftNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_ShowItemAvailableQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_ShowItemAvailableQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessInvoiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessInvoice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessReceiptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessReceipt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessSalesOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessSalesOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessSalesNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessSalesNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessTimeSheetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessTimeSheet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessRequestReturnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessRequestReturn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_SOPrintLayoutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_SOPrintLayout
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessConsignmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessConsignment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessConsignmentReturnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessConsignmentReturn
            End Get
        End Property
        
    End Class
    
End Class
