Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_getShelfStockTrxDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_getShelfStockTrxRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getShelfStockTrxRowDeleting As spwm_getShelfStockTrxRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_getShelfStockTrxRowDeleted As spwm_getShelfStockTrxRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_getShelfStockTrxRow(ByVal row As spwm_getShelfStockTrxRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_getShelfStockTrxRow(ByVal fk_cmp_seq As Integer, ByVal ssh_seq As Integer, ByVal fk_rg_id As Integer, ByVal rg_username As String, ByVal fk_cl_aux_id As Integer, ByVal cl_name As String, ByVal fk_cura_seq As Integer, ByVal cura_code1 As String, ByVal cura_dec As Integer, ByVal ssh_date As Date, ByVal ssh_desc As String, ByVal fk_br_id As Integer, ByVal br_name As String, ByVal fk_fa_code As String, ByVal fa_name As String, ByVal fk_sfa_code As String, ByVal sfa_name As String, ByVal fk_ssfa_code As String, ByVal ssfa_name As String, ByVal fk_ty_code As String, ByVal ty_name As String, ByVal fk_sty_code As String, ByVal sty_name As String, ByVal fk_ssty_code As String, ByVal ssty_name As String, ByVal totalQty As Decimal, ByVal compare As Boolean, ByVal salAuxId As Integer, ByVal salAuxName As String) As spwm_getShelfStockTrxRow
            Dim rowspwm_getShelfStockTrxRow As spwm_getShelfStockTrxRow = CType(Me.NewRow,spwm_getShelfStockTrxRow)
            Dim columnValuesArray() As Object = New Object() {fk_cmp_seq, ssh_seq, fk_rg_id, rg_username, fk_cl_aux_id, cl_name, fk_cura_seq, cura_code1, cura_dec, ssh_date, ssh_desc, fk_br_id, br_name, fk_fa_code, fa_name, fk_sfa_code, sfa_name, fk_ssfa_code, ssfa_name, fk_ty_code, ty_name, fk_sty_code, sty_name, fk_ssty_code, ssty_name, totalQty, compare, salAuxId, salAuxName}
            rowspwm_getShelfStockTrxRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_getShelfStockTrxRow)
            Return rowspwm_getShelfStockTrxRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_getShelfStockTrxDataTable = CType(MyBase.Clone,spwm_getShelfStockTrxDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_getShelfStockTrxDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfk_cmp_seq = MyBase.Columns("fk_cmp_seq")
            Me.columnssh_seq = MyBase.Columns("ssh_seq")
            Me.columnfk_rg_id = MyBase.Columns("fk_rg_id")
            Me.columnrg_username = MyBase.Columns("rg_username")
            Me.columnfk_cl_aux_id = MyBase.Columns("fk_cl_aux_id")
            Me.columncl_name = MyBase.Columns("cl_name")
            Me.columnfk_cura_seq = MyBase.Columns("fk_cura_seq")
            Me.columncura_code1 = MyBase.Columns("cura_code1")
            Me.columncura_dec = MyBase.Columns("cura_dec")
            Me.columnssh_date = MyBase.Columns("ssh_date")
            Me.columnssh_desc = MyBase.Columns("ssh_desc")
            Me.columnfk_br_id = MyBase.Columns("fk_br_id")
            Me.columnbr_name = MyBase.Columns("br_name")
            Me.columnfk_fa_code = MyBase.Columns("fk_fa_code")
            Me.columnfa_name = MyBase.Columns("fa_name")
            Me.columnfk_sfa_code = MyBase.Columns("fk_sfa_code")
            Me.columnsfa_name = MyBase.Columns("sfa_name")
            Me.columnfk_ssfa_code = MyBase.Columns("fk_ssfa_code")
            Me.columnssfa_name = MyBase.Columns("ssfa_name")
            Me.columnfk_ty_code = MyBase.Columns("fk_ty_code")
            Me.columnty_name = MyBase.Columns("ty_name")
            Me.columnfk_sty_code = MyBase.Columns("fk_sty_code")
            Me.columnsty_name = MyBase.Columns("sty_name")
            Me.columnfk_ssty_code = MyBase.Columns("fk_ssty_code")
            Me.columnssty_name = MyBase.Columns("ssty_name")
            Me.columntotalQty = MyBase.Columns("totalQty")
            Me.columncompare = MyBase.Columns("compare")
            Me.columnsalAuxId = MyBase.Columns("salAuxId")
            Me.columnsalAuxName = MyBase.Columns("salAuxName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfk_cmp_seq = New Global.System.Data.DataColumn("fk_cmp_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cmp_seq)
            Me.columnssh_seq = New Global.System.Data.DataColumn("ssh_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnssh_seq)
            Me.columnfk_rg_id = New Global.System.Data.DataColumn("fk_rg_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_rg_id)
            Me.columnrg_username = New Global.System.Data.DataColumn("rg_username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_username)
            Me.columnfk_cl_aux_id = New Global.System.Data.DataColumn("fk_cl_aux_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cl_aux_id)
            Me.columncl_name = New Global.System.Data.DataColumn("cl_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncl_name)
            Me.columnfk_cura_seq = New Global.System.Data.DataColumn("fk_cura_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cura_seq)
            Me.columncura_code1 = New Global.System.Data.DataColumn("cura_code1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncura_code1)
            Me.columncura_dec = New Global.System.Data.DataColumn("cura_dec", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncura_dec)
            Me.columnssh_date = New Global.System.Data.DataColumn("ssh_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnssh_date)
            Me.columnssh_desc = New Global.System.Data.DataColumn("ssh_desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnssh_desc)
            Me.columnfk_br_id = New Global.System.Data.DataColumn("fk_br_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_br_id)
            Me.columnbr_name = New Global.System.Data.DataColumn("br_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbr_name)
            Me.columnfk_fa_code = New Global.System.Data.DataColumn("fk_fa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_fa_code)
            Me.columnfa_name = New Global.System.Data.DataColumn("fa_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfa_name)
            Me.columnfk_sfa_code = New Global.System.Data.DataColumn("fk_sfa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_sfa_code)
            Me.columnsfa_name = New Global.System.Data.DataColumn("sfa_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsfa_name)
            Me.columnfk_ssfa_code = New Global.System.Data.DataColumn("fk_ssfa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_ssfa_code)
            Me.columnssfa_name = New Global.System.Data.DataColumn("ssfa_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnssfa_name)
            Me.columnfk_ty_code = New Global.System.Data.DataColumn("fk_ty_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_ty_code)
            Me.columnty_name = New Global.System.Data.DataColumn("ty_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnty_name)
            Me.columnfk_sty_code = New Global.System.Data.DataColumn("fk_sty_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_sty_code)
            Me.columnsty_name = New Global.System.Data.DataColumn("sty_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsty_name)
            Me.columnfk_ssty_code = New Global.System.Data.DataColumn("fk_ssty_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_ssty_code)
            Me.columnssty_name = New Global.System.Data.DataColumn("ssty_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnssty_name)
            Me.columntotalQty = New Global.System.Data.DataColumn("totalQty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotalQty)
            Me.columncompare = New Global.System.Data.DataColumn("compare", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompare)
            Me.columnsalAuxId = New Global.System.Data.DataColumn("salAuxId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxId)
            Me.columnsalAuxName = New Global.System.Data.DataColumn("salAuxName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalAuxName)
            Me.columnrg_username.MaxLength = 50
            Me.columncl_name.MaxLength = 100
            Me.columncura_code1.MaxLength = 4
            Me.columnssh_desc.MaxLength = 500
            Me.columnbr_name.MaxLength = 30
            Me.columnfk_fa_code.MaxLength = 9
            Me.columnfa_name.MaxLength = 30
            Me.columnfk_sfa_code.MaxLength = 9
            Me.columnsfa_name.MaxLength = 30
            Me.columnfk_ssfa_code.MaxLength = 9
            Me.columnssfa_name.MaxLength = 30
            Me.columnfk_ty_code.MaxLength = 9
            Me.columnty_name.MaxLength = 30
            Me.columnfk_sty_code.MaxLength = 9
            Me.columnsty_name.MaxLength = 30
            Me.columnfk_ssty_code.MaxLength = 9
            Me.columnssty_name.MaxLength = 30
            Me.columnsalAuxName.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_getShelfStockTrxRow() As spwm_getShelfStockTrxRow
            Return CType(Me.NewRow,spwm_getShelfStockTrxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_getShelfStockTrxRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_getShelfStockTrxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.spwm_getShelfStockTrxRowChangedEvent) Is Nothing) Then
                RaiseEvent spwm_getShelfStockTrxRowChanged(Me, New spwm_getShelfStockTrxRowChangeEvent(CType(e.Row,spwm_getShelfStockTrxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spwm_getShelfStockTrxRowChangingEvent) Is Nothing) Then
                RaiseEvent spwm_getShelfStockTrxRowChanging(Me, New spwm_getShelfStockTrxRowChangeEvent(CType(e.Row,spwm_getShelfStockTrxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spwm_getShelfStockTrxRowDeletedEvent) Is Nothing) Then
                RaiseEvent spwm_getShelfStockTrxRowDeleted(Me, New spwm_getShelfStockTrxRowChangeEvent(CType(e.Row,spwm_getShelfStockTrxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spwm_getShelfStockTrxRowDeletingEvent) Is Nothing) Then
                RaiseEvent spwm_getShelfStockTrxRowDeleting(Me, New spwm_getShelfStockTrxRowChangeEvent(CType(e.Row,spwm_getShelfStockTrxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_getShelfStockTrxRow(ByVal row As spwm_getShelfStockTrxRow)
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
            attribute2.FixedValue = "spwm_getShelfStockTrxDataTable"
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
    Partial Public Class spwm_compareShelfStockTrxDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_compareShelfStockTrxRow)
        
        Private columnfk_cmp_seq As Global.System.Data.DataColumn
        
        Private columnia_item_id As Global.System.Data.DataColumn
        
        Private columnia_item_code As Global.System.Data.DataColumn
        
        Private columnia_name As Global.System.Data.DataColumn
        
        Private columnunCodeTrx As Global.System.Data.DataColumn
        
        Private columnsshSeqTrx1 As Global.System.Data.DataColumn
        
        Private columnsshDateTrx1 As Global.System.Data.DataColumn
        
        Private columnsshDescTrx1 As Global.System.Data.DataColumn
        
        Private columncuraSeqTrx1 As Global.System.Data.DataColumn
        
        Private columncuraCodeTrx1 As Global.System.Data.DataColumn
        
        Private columncuraDecTrx1 As Global.System.Data.DataColumn
        
        Private columnitemPriceTrx1 As Global.System.Data.DataColumn
        
        Private columnqtyTrx1 As Global.System.Data.DataColumn
        
        Private columnremarkTrx1 As Global.System.Data.DataColumn
        
        Private columnbarcodeTrx1 As Global.System.Data.DataColumn
        
        Private columnsalAuxIdTrx1 As Global.System.Data.DataColumn
        
        Private columnsalAuxNameTrx1 As Global.System.Data.DataColumn
        
        Private columnsshSeqTrx2 As Global.System.Data.DataColumn
        
        Private columnsshDateTrx2 As Global.System.Data.DataColumn
        
        Private columnsshDescTrx2 As Global.System.Data.DataColumn
        
        Private columncuraSeqTrx2 As Global.System.Data.DataColumn
        
        Private columncuraCodeTrx2 As Global.System.Data.DataColumn
        
        Private columncuraDecTrx2 As Global.System.Data.DataColumn
        
        Private columnitemPriceTrx2 As Global.System.Data.DataColumn
        
        Private columnqtyTrx2 As Global.System.Data.DataColumn
        
        Private columnremarkTrx2 As Global.System.Data.DataColumn
        
        Private columnbarcodeTrx2 As Global.System.Data.DataColumn
        
        Private columnsalAuxIdTrx2 As Global.System.Data.DataColumn
        
        Private columnsalAuxNameTrx2 As Global.System.Data.DataColumn
        
        Private columnsshSeqTrx3 As Global.System.Data.DataColumn
        
        Private columnsshDateTrx3 As Global.System.Data.DataColumn
        
        Private columnsshDescTrx3 As Global.System.Data.DataColumn
        
        Private columncuraSeqTrx3 As Global.System.Data.DataColumn
        
        Private columncuraCodeTrx3 As Global.System.Data.DataColumn
        
        Private columncuraDecTrx3 As Global.System.Data.DataColumn
        
        Private columnitemPriceTrx3 As Global.System.Data.DataColumn
        
        Private columnqtyTrx3 As Global.System.Data.DataColumn
        
        Private columnremarkTrx3 As Global.System.Data.DataColumn
        
        Private columnbarcodeTrx3 As Global.System.Data.DataColumn
        
        Private columnsalAuxIdTrx3 As Global.System.Data.DataColumn
        
        Private columnsalAuxNameTrx3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_compareShelfStockTrx"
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
        Public ReadOnly Property fk_cmp_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_cmp_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ia_item_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnia_item_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ia_item_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnia_item_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ia_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnia_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unCodeTrxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunCodeTrx
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshSeqTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshSeqTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshDateTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshDateTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sshDescTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnsshDescTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaSeqTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraSeqTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaCodeTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraCodeTrx1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curaDecTrx1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncuraDecTrx1
            End Get
        End Property
        
    End Class
    
End Class
