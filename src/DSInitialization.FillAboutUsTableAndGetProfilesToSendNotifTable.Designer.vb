Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillAboutUsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillAboutUsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_FillAboutUsRow(ByVal au_Description As String, ByVal au_DescriptionHtml As String, ByVal au_AddUser As String, ByVal au_AddDate As Date, ByVal au_UpdUser As String, ByVal au_UpdDate As Date) As spwm_FillAboutUsRow
            Dim rowspwm_FillAboutUsRow As spwm_FillAboutUsRow = CType(Me.NewRow,spwm_FillAboutUsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, au_Description, au_DescriptionHtml, au_AddUser, au_AddDate, au_UpdUser, au_UpdDate}
            rowspwm_FillAboutUsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_FillAboutUsRow)
            Return rowspwm_FillAboutUsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByau_ID(ByVal au_ID As Integer) As spwm_FillAboutUsRow
            Return CType(Me.Rows.Find(New Object() {au_ID}),spwm_FillAboutUsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_FillAboutUsDataTable = CType(MyBase.Clone,spwm_FillAboutUsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_FillAboutUsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnau_ID = MyBase.Columns("au_ID")
            Me.columnau_Description = MyBase.Columns("au_Description")
            Me.columnau_DescriptionHtml = MyBase.Columns("au_DescriptionHtml")
            Me.columnau_AddUser = MyBase.Columns("au_AddUser")
            Me.columnau_AddDate = MyBase.Columns("au_AddDate")
            Me.columnau_UpdUser = MyBase.Columns("au_UpdUser")
            Me.columnau_UpdDate = MyBase.Columns("au_UpdDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnau_ID = New Global.System.Data.DataColumn("au_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnau_ID)
            Me.columnau_Description = New Global.System.Data.DataColumn("au_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnau_Description)
            Me.columnau_DescriptionHtml = New Global.System.Data.DataColumn("au_DescriptionHtml", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnau_DescriptionHtml)
            Me.columnau_AddUser = New Global.System.Data.DataColumn("au_AddUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnau_AddUser)
            Me.columnau_AddDate = New Global.System.Data.DataColumn("au_AddDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnau_AddDate)
            Me.columnau_UpdUser = New Global.System.Data.DataColumn("au_UpdUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnau_UpdUser)
            Me.columnau_UpdDate = New Global.System.Data.DataColumn("au_UpdDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnau_UpdDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnau_ID}, true))
            Me.columnau_ID.AutoIncrement = true
            Me.columnau_ID.AutoIncrementSeed = -1
            Me.columnau_ID.AutoIncrementStep = -1
            Me.columnau_ID.AllowDBNull = false
            Me.columnau_ID.Unique = true
            Me.columnau_Description.MaxLength = 2147483647
            Me.columnau_DescriptionHtml.MaxLength = 2147483647
            Me.columnau_AddUser.MaxLength = 10
            Me.columnau_UpdUser.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_FillAboutUsRow() As spwm_FillAboutUsRow
            Return CType(Me.NewRow,spwm_FillAboutUsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_FillAboutUsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_FillAboutUsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_FillAboutUsRowChanged(Me, New spwm_FillAboutUsRowChangeEvent(CType(e.Row,spwm_FillAboutUsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spwm_FillAboutUsRowChanging(Me, New spwm_FillAboutUsRowChangeEvent(CType(e.Row,spwm_FillAboutUsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spwm_FillAboutUsRowDeleted(Me, New spwm_FillAboutUsRowChangeEvent(CType(e.Row,spwm_FillAboutUsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spwm_FillAboutUsRowDeleting(Me, New spwm_FillAboutUsRowChangeEvent(CType(e.Row,spwm_FillAboutUsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_FillAboutUsRow(ByVal row As spwm_FillAboutUsRow)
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
            attribute2.FixedValue = "spwm_FillAboutUsDataTable"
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
    Partial Public Class spwm_GetProfilesToSendNotifDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetProfilesToSendNotifRow)
        
        Private columnrg_id As Global.System.Data.DataColumn
        
        Private columnrg_firstname As Global.System.Data.DataColumn
        
        Private columnrg_lastname As Global.System.Data.DataColumn
        
        Private columnrg_username As Global.System.Data.DataColumn
        
        Private columnrg_password As Global.System.Data.DataColumn
        
        Private columnrg_WsName As Global.System.Data.DataColumn
        
        Private columnrg_wsurl As Global.System.Data.DataColumn
        
        Private columnrg_email As Global.System.Data.DataColumn
        
        Private columnrg_mobilenbr As Global.System.Data.DataColumn
        
        Private columnrg_createddate As Global.System.Data.DataColumn
        
        Private columnCmpCode As Global.System.Data.DataColumn
        
        Private columnfk_cmp_seq As Global.System.Data.DataColumn
        
        Private columnrg_AuxType As Global.System.Data.DataColumn
        
        Private columnAuxName As Global.System.Data.DataColumn
        
        Private columnfk_aux_id As Global.System.Data.DataColumn
        
        Private columnSendNot As Global.System.Data.DataColumn
        
        Private columnSending As Global.System.Data.DataColumn
        
        Private columnNotInfo As Global.System.Data.DataColumn
        
        Private columnrgt_devicetoken As Global.System.Data.DataColumn
        
        Private columnrgt_devicetype As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_GetProfilesToSendNotif"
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
        Public ReadOnly Property rg_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_firstnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_firstname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_lastnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_lastname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_usernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_username
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_passwordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_password
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_WsNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_WsName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_wsurlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_wsurl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_email
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_mobilenbrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_mobilenbr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_createddateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_createddate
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
        Public ReadOnly Property rg_AuxTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_AuxType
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
        Public ReadOnly Property SendNotColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendNot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SendingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSending
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NotInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotInfo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgt_devicetokenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgt_devicetoken
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgt_devicetypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgt_devicetype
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_GetProfilesToSendNotifRow
            Get
                Return CType(Me.Rows(index),spwm_GetProfilesToSendNotifRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetProfilesToSendNotifRowChanging As spwm_GetProfilesToSendNotifRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetProfilesToSendNotifRowChanged As spwm_GetProfilesToSendNotifRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetProfilesToSendNotifRowDeleting As spwm_GetProfilesToSendNotifRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetProfilesToSendNotifRowDeleted As spwm_GetProfilesToSendNotifRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_GetProfilesToSendNotifRow(ByVal row As spwm_GetProfilesToSendNotifRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_GetProfilesToSendNotifRow(ByVal rg_firstname As String, ByVal rg_lastname As String, ByVal rg_username As String, ByVal rg_password As String, ByVal rg_WsName As String, ByVal rg_wsurl As String, ByVal rg_email As String, ByVal rg_mobilenbr As String, ByVal rg_createddate As Date, ByVal CmpCode As String, ByVal fk_cmp_seq As Integer, ByVal rg_AuxType As Integer, ByVal AuxName As String, ByVal fk_aux_id As Integer, ByVal SendNot As Boolean, ByVal Sending As String, ByVal NotInfo As String, ByVal rgt_devicetoken As String, ByVal rgt_devicetype As String) As spwm_GetProfilesToSendNotifRow
            Dim rowspwm_GetProfilesToSendNotifRow As spwm_GetProfilesToSendNotifRow = CType(Me.NewRow,spwm_GetProfilesToSendNotifRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, rg_firstname, rg_lastname, rg_username, rg_password, rg_WsName, rg_wsurl, rg_email, rg_mobilenbr, rg_createddate, CmpCode, fk_cmp_seq, rg_AuxType, AuxName, fk_aux_id, SendNot, Sending, NotInfo, rgt_devicetoken, rgt_devicetype}
            rowspwm_GetProfilesToSendNotifRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_GetProfilesToSendNotifRow)
            Return rowspwm_GetProfilesToSendNotifRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_GetProfilesToSendNotifDataTable = CType(MyBase.Clone,spwm_GetProfilesToSendNotifDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
