Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetRegProfilesParamsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetRegProfilesParamsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spwm_GetRegProfilesParamsRowChangingEvent) Is Nothing) Then
                RaiseEvent spwm_GetRegProfilesParamsRowChanging(Me, New spwm_GetRegProfilesParamsRowChangeEvent(CType(e.Row,spwm_GetRegProfilesParamsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spwm_GetRegProfilesParamsRowDeletedEvent) Is Nothing) Then
                RaiseEvent spwm_GetRegProfilesParamsRowDeleted(Me, New spwm_GetRegProfilesParamsRowChangeEvent(CType(e.Row,spwm_GetRegProfilesParamsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spwm_GetRegProfilesParamsRowDeletingEvent) Is Nothing) Then
                RaiseEvent spwm_GetRegProfilesParamsRowDeleting(Me, New spwm_GetRegProfilesParamsRowChangeEvent(CType(e.Row,spwm_GetRegProfilesParamsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_GetRegProfilesParamsRow(ByVal row As spwm_GetRegProfilesParamsRow)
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
            attribute2.FixedValue = "spwm_GetRegProfilesParamsDataTable"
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
    Partial Public Class spwm_FillRecMopDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillRecMopRow)
        
        Private columnfk_Cmp_seq As Global.System.Data.DataColumn
        
        Private columnmp_seq As Global.System.Data.DataColumn
        
        Private columnmp_name As Global.System.Data.DataColumn
        
        Private columnfk_cura_seq As Global.System.Data.DataColumn
        
        Private columncura_code1 As Global.System.Data.DataColumn
        
        Private columncura_name1 As Global.System.Data.DataColumn
        
        Private columncura_dec As Global.System.Data.DataColumn
        
        Private columnfk_ch_account_no As Global.System.Data.DataColumn
        
        Private columnch_name As Global.System.Data.DataColumn
        
        Private columnfk_ch_account_auxb As Global.System.Data.DataColumn
        
        Private columnauxb_name As Global.System.Data.DataColumn
        
        Private columnfk_mod_code As Global.System.Data.DataColumn
        
        Private columnch_aux_type As Global.System.Data.DataColumn
        
        Private columnmp_type As Global.System.Data.DataColumn
        
        Private columnmp_RateFL As Global.System.Data.DataColumn
        
        Private columnmp_RateSL As Global.System.Data.DataColumn
        
        Private columnfk_ch_account_no_PDCBank As Global.System.Data.DataColumn
        
        Private columnPDCBankCh_Name As Global.System.Data.DataColumn
        
        Private columnPDCBankch_aux_type As Global.System.Data.DataColumn
        
        Private columnfk_auxb_code_PDCBank As Global.System.Data.DataColumn
        
        Private columnPDCBankauxb_name As Global.System.Data.DataColumn
        
        Private columnmp_MachineID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_FillRecMop"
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
        Public ReadOnly Property fk_Cmp_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_Cmp_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mp_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmp_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mp_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmp_name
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
        Public ReadOnly Property fk_ch_account_noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_ch_account_no
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ch_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnch_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_ch_account_auxbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_ch_account_auxb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property auxb_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnauxb_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_mod_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_mod_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ch_aux_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnch_aux_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mp_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmp_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mp_RateFLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmp_RateFL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mp_RateSLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmp_RateSL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_ch_account_no_PDCBankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_ch_account_no_PDCBank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PDCBankCh_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPDCBankCh_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PDCBankch_aux_typeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPDCBankch_aux_type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_auxb_code_PDCBankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_auxb_code_PDCBank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PDCBankauxb_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPDCBankauxb_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mp_MachineIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmp_MachineID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_FillRecMopRow
            Get
                Return CType(Me.Rows(index),spwm_FillRecMopRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillRecMopRowChanging As spwm_FillRecMopRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillRecMopRowChanged As spwm_FillRecMopRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillRecMopRowDeleting As spwm_FillRecMopRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillRecMopRowDeleted As spwm_FillRecMopRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_FillRecMopRow(ByVal row As spwm_FillRecMopRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_FillRecMopRow(ByVal fk_Cmp_seq As Integer, ByVal mp_name As String, ByVal fk_cura_seq As Integer, ByVal cura_code1 As String, ByVal cura_name1 As String, ByVal cura_dec As Integer, ByVal fk_ch_account_no As String, ByVal ch_name As String, ByVal fk_ch_account_auxb As String, ByVal auxb_name As String, ByVal fk_mod_code As String, ByVal ch_aux_type As String, ByVal mp_type As String, ByVal mp_RateFL As Double, ByVal mp_RateSL As Double, ByVal fk_ch_account_no_PDCBank As String, ByVal PDCBankCh_Name As String, ByVal PDCBankch_aux_type As String, ByVal fk_auxb_code_PDCBank As String, ByVal PDCBankauxb_name As String, ByVal mp_MachineID As Integer) As spwm_FillRecMopRow
            Dim rowspwm_FillRecMopRow As spwm_FillRecMopRow = CType(Me.NewRow,spwm_FillRecMopRow)
            Dim columnValuesArray() As Object = New Object() {fk_Cmp_seq, Nothing, mp_name, fk_cura_seq, cura_code1, cura_name1, cura_dec, fk_ch_account_no, ch_name, fk_ch_account_auxb, auxb_name, fk_mod_code, ch_aux_type, mp_type, mp_RateFL, mp_RateSL, fk_ch_account_no_PDCBank, PDCBankCh_Name, PDCBankch_aux_type, fk_auxb_code_PDCBank, PDCBankauxb_name, mp_MachineID}
            rowspwm_FillRecMopRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_FillRecMopRow)
            Return rowspwm_FillRecMopRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_FillRecMopDataTable = CType(MyBase.Clone,spwm_FillRecMopDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_FillRecMopDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfk_Cmp_seq = MyBase.Columns("fk_Cmp_seq")
            Me.columnmp_seq = MyBase.Columns("mp_seq")
            Me.columnmp_name = MyBase.Columns("mp_name")
            Me.columnfk_cura_seq = MyBase.Columns("fk_cura_seq")
            Me.columncura_code1 = MyBase.Columns("cura_code1")
            Me.columncura_name1 = MyBase.Columns("cura_name1")
            Me.columncura_dec = MyBase.Columns("cura_dec")
            Me.columnfk_ch_account_no = MyBase.Columns("fk_ch_account_no")
            Me.columnch_name = MyBase.Columns("ch_name")
            Me.columnfk_ch_account_auxb = MyBase.Columns("fk_ch_account_auxb")
            Me.columnauxb_name = MyBase.Columns("auxb_name")
            Me.columnfk_mod_code = MyBase.Columns("fk_mod_code")
            Me.columnch_aux_type = MyBase.Columns("ch_aux_type")
            Me.columnmp_type = MyBase.Columns("mp_type")
            Me.columnmp_RateFL = MyBase.Columns("mp_RateFL")
            Me.columnmp_RateSL = MyBase.Columns("mp_RateSL")
            Me.columnfk_ch_account_no_PDCBank = MyBase.Columns("fk_ch_account_no_PDCBank")
            Me.columnPDCBankCh_Name = MyBase.Columns("PDCBankCh_Name")
            Me.columnPDCBankch_aux_type = MyBase.Columns("PDCBankch_aux_type")
            Me.columnfk_auxb_code_PDCBank = MyBase.Columns("fk_auxb_code_PDCBank")
            Me.columnPDCBankauxb_name = MyBase.Columns("PDCBankauxb_name")
            Me.columnmp_MachineID = MyBase.Columns("mp_MachineID")
        End Sub
        
    End Class
    
End Class
