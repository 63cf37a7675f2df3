Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetRegistrationsProfilesDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetRegistrationsProfilesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrg_id = MyBase.Columns("rg_id")
            Me.columnrg_firstname = MyBase.Columns("rg_firstname")
            Me.columnrg_lastname = MyBase.Columns("rg_lastname")
            Me.columnrg_username = MyBase.Columns("rg_username")
            Me.columnrg_password = MyBase.Columns("rg_password")
            Me.columnrg_wsurl = MyBase.Columns("rg_wsurl")
            Me.columnrg_email = MyBase.Columns("rg_email")
            Me.columnrg_mobilenbr = MyBase.Columns("rg_mobilenbr")
            Me.columnrg_createddate = MyBase.Columns("rg_createddate")
            Me.columnrg_active = MyBase.Columns("rg_active")
            Me.columnrg_devicetoken = MyBase.Columns("rg_devicetoken")
            Me.columnrg_devicetype = MyBase.Columns("rg_devicetype")
            Me.columnfk_cmp_seq = MyBase.Columns("fk_cmp_seq")
            Me.columnfk_wa_code = MyBase.Columns("fk_wa_code")
            Me.columnrg_AuxType = MyBase.Columns("rg_AuxType")
            Me.columnfk_aux_id = MyBase.Columns("fk_aux_id")
            Me.columnrg_blocked = MyBase.Columns("rg_blocked")
            Me.columnCmpCode = MyBase.Columns("CmpCode")
            Me.columnwa_name = MyBase.Columns("wa_name")
            Me.columnAuxName = MyBase.Columns("AuxName")
            Me.columnrg_WsName = MyBase.Columns("rg_WsName")
            Me.columnrg_SOUsername = MyBase.Columns("rg_SOUsername")
            Me.columnfk_ps_code = MyBase.Columns("fk_ps_code")
            Me.columnPOSName = MyBase.Columns("POSName")
            Me.columnfk_bat_code = MyBase.Columns("fk_bat_code")
            Me.columnBatchName = MyBase.Columns("BatchName")
            Me.columnAccCmpSeq = MyBase.Columns("AccCmpSeq")
            Me.columnrg_NotificationSent = MyBase.Columns("rg_NotificationSent")
            Me.columnRpauxUsername = MyBase.Columns("RpauxUsername")
            Me.columnRpauxPassword = MyBase.Columns("RpauxPassword")
            Me.columnNotifStatus = MyBase.Columns("NotifStatus")
            Me.columnNotifInfo = MyBase.Columns("NotifInfo")
            Me.columnrg_app = MyBase.Columns("rg_app")
            Me.columnsmod_secByProfileGrp = MyBase.Columns("smod_secByProfileGrp")
            Me.columnpr_id = MyBase.Columns("pr_id")
            Me.columnfk_grp_seq = MyBase.Columns("fk_grp_seq")
            Me.columnfk_us_code = MyBase.Columns("fk_us_code")
            Me.columngrp_name = MyBase.Columns("grp_name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnrg_id = New Global.System.Data.DataColumn("rg_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_id)
            Me.columnrg_firstname = New Global.System.Data.DataColumn("rg_firstname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_firstname)
            Me.columnrg_lastname = New Global.System.Data.DataColumn("rg_lastname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_lastname)
            Me.columnrg_username = New Global.System.Data.DataColumn("rg_username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_username)
            Me.columnrg_password = New Global.System.Data.DataColumn("rg_password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_password)
            Me.columnrg_wsurl = New Global.System.Data.DataColumn("rg_wsurl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_wsurl)
            Me.columnrg_email = New Global.System.Data.DataColumn("rg_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_email)
            Me.columnrg_mobilenbr = New Global.System.Data.DataColumn("rg_mobilenbr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_mobilenbr)
            Me.columnrg_createddate = New Global.System.Data.DataColumn("rg_createddate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_createddate)
            Me.columnrg_active = New Global.System.Data.DataColumn("rg_active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_active)
            Me.columnrg_devicetoken = New Global.System.Data.DataColumn("rg_devicetoken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_devicetoken)
            Me.columnrg_devicetype = New Global.System.Data.DataColumn("rg_devicetype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_devicetype)
            Me.columnfk_cmp_seq = New Global.System.Data.DataColumn("fk_cmp_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cmp_seq)
            Me.columnfk_wa_code = New Global.System.Data.DataColumn("fk_wa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_wa_code)
            Me.columnrg_AuxType = New Global.System.Data.DataColumn("rg_AuxType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_AuxType)
            Me.columnfk_aux_id = New Global.System.Data.DataColumn("fk_aux_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_aux_id)
            Me.columnrg_blocked = New Global.System.Data.DataColumn("rg_blocked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_blocked)
            Me.columnCmpCode = New Global.System.Data.DataColumn("CmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmpCode)
            Me.columnwa_name = New Global.System.Data.DataColumn("wa_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwa_name)
            Me.columnAuxName = New Global.System.Data.DataColumn("AuxName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuxName)
            Me.columnrg_WsName = New Global.System.Data.DataColumn("rg_WsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_WsName)
            Me.columnrg_SOUsername = New Global.System.Data.DataColumn("rg_SOUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_SOUsername)
            Me.columnfk_ps_code = New Global.System.Data.DataColumn("fk_ps_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_ps_code)
            Me.columnPOSName = New Global.System.Data.DataColumn("POSName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSName)
            Me.columnfk_bat_code = New Global.System.Data.DataColumn("fk_bat_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_bat_code)
            Me.columnBatchName = New Global.System.Data.DataColumn("BatchName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchName)
            Me.columnAccCmpSeq = New Global.System.Data.DataColumn("AccCmpSeq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccCmpSeq)
            Me.columnrg_NotificationSent = New Global.System.Data.DataColumn("rg_NotificationSent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_NotificationSent)
            Me.columnRpauxUsername = New Global.System.Data.DataColumn("RpauxUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRpauxUsername)
            Me.columnRpauxPassword = New Global.System.Data.DataColumn("RpauxPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRpauxPassword)
            Me.columnNotifStatus = New Global.System.Data.DataColumn("NotifStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifStatus)
            Me.columnNotifInfo = New Global.System.Data.DataColumn("NotifInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotifInfo)
            Me.columnrg_app = New Global.System.Data.DataColumn("rg_app", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_app)
            Me.columnsmod_secByProfileGrp = New Global.System.Data.DataColumn("smod_secByProfileGrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsmod_secByProfileGrp)
            Me.columnpr_id = New Global.System.Data.DataColumn("pr_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpr_id)
            Me.columnfk_grp_seq = New Global.System.Data.DataColumn("fk_grp_seq", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_grp_seq)
            Me.columnfk_us_code = New Global.System.Data.DataColumn("fk_us_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_us_code)
            Me.columngrp_name = New Global.System.Data.DataColumn("grp_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrp_name)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnrg_id}, true))
            Me.columnrg_id.AutoIncrement = true
            Me.columnrg_id.AutoIncrementSeed = -1
            Me.columnrg_id.AutoIncrementStep = -1
            Me.columnrg_id.AllowDBNull = false
            Me.columnrg_id.Unique = true
            Me.columnrg_firstname.MaxLength = 50
            Me.columnrg_lastname.MaxLength = 50
            Me.columnrg_username.MaxLength = 50
            Me.columnrg_password.MaxLength = 50
            Me.columnrg_wsurl.MaxLength = 250
            Me.columnrg_email.MaxLength = 50
            Me.columnrg_mobilenbr.MaxLength = 50
            Me.columnrg_devicetoken.MaxLength = 200
            Me.columnrg_devicetype.MaxLength = 100
            Me.columnfk_wa_code.MaxLength = 3
            Me.columnCmpCode.MaxLength = 5
            Me.columnwa_name.MaxLength = 30
            Me.columnAuxName.MaxLength = 50
            Me.columnrg_WsName.MaxLength = 100
            Me.columnrg_SOUsername.MaxLength = 10
            Me.columnfk_ps_code.MaxLength = 3
            Me.columnPOSName.MaxLength = 30
            Me.columnfk_bat_code.MaxLength = 8
            Me.columnBatchName.MaxLength = 25
            Me.columnRpauxUsername.MaxLength = 10
            Me.columnRpauxPassword.MaxLength = 10
            Me.columnNotifInfo.MaxLength = 2147483647
            Me.columnrg_app.MaxLength = 100
            Me.columnpr_id.AutoIncrementSeed = -1
            Me.columnpr_id.AutoIncrementStep = -1
            Me.columnfk_us_code.MaxLength = 100
            Me.columngrp_name.MaxLength = 250
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_GetRegistrationsProfilesRow() As spwm_GetRegistrationsProfilesRow
            Return CType(Me.NewRow,spwm_GetRegistrationsProfilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_GetRegistrationsProfilesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_GetRegistrationsProfilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_GetRegistrationsProfilesRowChanged(Me, New spwm_GetRegistrationsProfilesRowChangeEvent(CType(e.Row,spwm_GetRegistrationsProfilesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spwm_GetRegistrationsProfilesRowChanging(Me, New spwm_GetRegistrationsProfilesRowChangeEvent(CType(e.Row,spwm_GetRegistrationsProfilesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spwm_GetRegistrationsProfilesRowDeleted(Me, New spwm_GetRegistrationsProfilesRowChangeEvent(CType(e.Row,spwm_GetRegistrationsProfilesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spwm_GetRegistrationsProfilesRowDeleting(Me, New spwm_GetRegistrationsProfilesRowChangeEvent(CType(e.Row,spwm_GetRegistrationsProfilesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_GetRegistrationsProfilesRow(ByVal row As spwm_GetRegistrationsProfilesRow)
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
            attribute2.FixedValue = "spwm_GetRegistrationsProfilesDataTable"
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
    Partial Public Class spwm_FillAboutUsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillAboutUsRow)
        
        Private columnau_ID As Global.System.Data.DataColumn
        
        Private columnau_Description As Global.System.Data.DataColumn
        
        Private columnau_DescriptionHtml As Global.System.Data.DataColumn
        
        Private columnau_AddUser As Global.System.Data.DataColumn
        
        Private columnau_AddDate As Global.System.Data.DataColumn
        
        Private columnau_UpdUser As Global.System.Data.DataColumn
        
        Private columnau_UpdDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_FillAboutUs"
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
        Public ReadOnly Property au_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnau_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property au_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnau_Description
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property au_DescriptionHtmlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnau_DescriptionHtml
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property au_AddUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnau_AddUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property au_AddDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnau_AddDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property au_UpdUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnau_UpdUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property au_UpdDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnau_UpdDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_FillAboutUsRow
            Get
                Return CType(Me.Rows(index),spwm_FillAboutUsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillAboutUsRowChanging As spwm_FillAboutUsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillAboutUsRowChanged As spwm_FillAboutUsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillAboutUsRowDeleting As spwm_FillAboutUsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_FillAboutUsRowDeleted As spwm_FillAboutUsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_FillAboutUsRow(ByVal row As spwm_FillAboutUsRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
