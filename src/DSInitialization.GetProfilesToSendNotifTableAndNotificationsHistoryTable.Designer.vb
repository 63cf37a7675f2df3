Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetProfilesToSendNotifDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetProfilesToSendNotifRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_GetProfilesToSendNotifDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrg_id = MyBase.Columns("rg_id")
            Me.columnrg_firstname = MyBase.Columns("rg_firstname")
            Me.columnrg_lastname = MyBase.Columns("rg_lastname")
            Me.columnrg_username = MyBase.Columns("rg_username")
            Me.columnrg_password = MyBase.Columns("rg_password")
            Me.columnrg_WsName = MyBase.Columns("rg_WsName")
            Me.columnrg_wsurl = MyBase.Columns("rg_wsurl")
            Me.columnrg_email = MyBase.Columns("rg_email")
            Me.columnrg_mobilenbr = MyBase.Columns("rg_mobilenbr")
            Me.columnrg_createddate = MyBase.Columns("rg_createddate")
            Me.columnCmpCode = MyBase.Columns("CmpCode")
            Me.columnfk_cmp_seq = MyBase.Columns("fk_cmp_seq")
            Me.columnrg_AuxType = MyBase.Columns("rg_AuxType")
            Me.columnAuxName = MyBase.Columns("AuxName")
            Me.columnfk_aux_id = MyBase.Columns("fk_aux_id")
            Me.columnSendNot = MyBase.Columns("SendNot")
            Me.columnSending = MyBase.Columns("Sending")
            Me.columnNotInfo = MyBase.Columns("NotInfo")
            Me.columnrgt_devicetoken = MyBase.Columns("rgt_devicetoken")
            Me.columnrgt_devicetype = MyBase.Columns("rgt_devicetype")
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
            Me.columnrg_WsName = New Global.System.Data.DataColumn("rg_WsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_WsName)
            Me.columnrg_wsurl = New Global.System.Data.DataColumn("rg_wsurl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_wsurl)
            Me.columnrg_email = New Global.System.Data.DataColumn("rg_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_email)
            Me.columnrg_mobilenbr = New Global.System.Data.DataColumn("rg_mobilenbr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_mobilenbr)
            Me.columnrg_createddate = New Global.System.Data.DataColumn("rg_createddate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_createddate)
            Me.columnCmpCode = New Global.System.Data.DataColumn("CmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmpCode)
            Me.columnfk_cmp_seq = New Global.System.Data.DataColumn("fk_cmp_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cmp_seq)
            Me.columnrg_AuxType = New Global.System.Data.DataColumn("rg_AuxType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_AuxType)
            Me.columnAuxName = New Global.System.Data.DataColumn("AuxName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuxName)
            Me.columnfk_aux_id = New Global.System.Data.DataColumn("fk_aux_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_aux_id)
            Me.columnSendNot = New Global.System.Data.DataColumn("SendNot", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendNot)
            Me.columnSending = New Global.System.Data.DataColumn("Sending", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSending)
            Me.columnNotInfo = New Global.System.Data.DataColumn("NotInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotInfo)
            Me.columnrgt_devicetoken = New Global.System.Data.DataColumn("rgt_devicetoken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgt_devicetoken)
            Me.columnrgt_devicetype = New Global.System.Data.DataColumn("rgt_devicetype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgt_devicetype)
            Me.columnrg_id.AutoIncrement = true
            Me.columnrg_id.AutoIncrementSeed = -1
            Me.columnrg_id.AutoIncrementStep = -1
            Me.columnrg_firstname.MaxLength = 50
            Me.columnrg_lastname.MaxLength = 50
            Me.columnrg_username.MaxLength = 50
            Me.columnrg_password.MaxLength = 50
            Me.columnrg_WsName.MaxLength = 100
            Me.columnrg_wsurl.MaxLength = 50
            Me.columnrg_email.MaxLength = 50
            Me.columnrg_mobilenbr.MaxLength = 50
            Me.columnCmpCode.MaxLength = 5
            Me.columnAuxName.MaxLength = 50
            Me.columnSending.MaxLength = 100
            Me.columnNotInfo.MaxLength = 2147483647
            Me.columnrgt_devicetoken.MaxLength = 200
            Me.columnrgt_devicetype.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_GetProfilesToSendNotifRow() As spwm_GetProfilesToSendNotifRow
            Return CType(Me.NewRow,spwm_GetProfilesToSendNotifRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_GetProfilesToSendNotifRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_GetProfilesToSendNotifRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_GetProfilesToSendNotifRowChanged(Me, New spwm_GetProfilesToSendNotifRowChangeEvent(CType(e.Row,spwm_GetProfilesToSendNotifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spwm_GetProfilesToSendNotifRowChanging(Me, New spwm_GetProfilesToSendNotifRowChangeEvent(CType(e.Row,spwm_GetProfilesToSendNotifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spwm_GetProfilesToSendNotifRowDeleted(Me, New spwm_GetProfilesToSendNotifRowChangeEvent(CType(e.Row,spwm_GetProfilesToSendNotifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spwm_GetProfilesToSendNotifRowDeleting(Me, New spwm_GetProfilesToSendNotifRowChangeEvent(CType(e.Row,spwm_GetProfilesToSendNotifRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_GetProfilesToSendNotifRow(ByVal row As spwm_GetProfilesToSendNotifRow)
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
            attribute2.FixedValue = "spwm_GetProfilesToSendNotifDataTable"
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
    Partial Public Class spwm_NotificationsHistoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_NotificationsHistoryRow)
        
        Private columnnh_id As Global.System.Data.DataColumn
        
        Private columnfk_rg_id As Global.System.Data.DataColumn
        
        Private columnnh_devicetoken As Global.System.Data.DataColumn
        
        Private columnnh_devicetype As Global.System.Data.DataColumn
        
        Private columnnh_AuxType As Global.System.Data.DataColumn
        
        Private columnnh_NotificationSent As Global.System.Data.DataColumn
        
        Private columnnh_Notification As Global.System.Data.DataColumn
        
        Private columnnh_NotificationSentDate As Global.System.Data.DataColumn
        
        Private columnnh_NotificationSentUser As Global.System.Data.DataColumn
        
        Private columnnh_NotificationProtocol As Global.System.Data.DataColumn
        
        Private columnAuxTypeDesc As Global.System.Data.DataColumn
        
        Private columnNotificationSentDesc As Global.System.Data.DataColumn
        
        Private columnNotificationProtocolDesc As Global.System.Data.DataColumn
        
        Private columnnh_NotificationInfo As Global.System.Data.DataColumn
        
        Private columnrg_firstname As Global.System.Data.DataColumn
        
        Private columnrg_lastname As Global.System.Data.DataColumn
        
        Private columnrg_username As Global.System.Data.DataColumn
        
        Private columnrg_password As Global.System.Data.DataColumn
        
        Private columnrg_wsurl As Global.System.Data.DataColumn
        
        Private columnrg_WsName As Global.System.Data.DataColumn
        
        Private columnrg_email As Global.System.Data.DataColumn
        
        Private columnrg_mobilenbr As Global.System.Data.DataColumn
        
        Private columnrg_createddate As Global.System.Data.DataColumn
        
        Private columnrg_active As Global.System.Data.DataColumn
        
        Private columnrg_AuxType As Global.System.Data.DataColumn
        
        Private columnrg_blocked As Global.System.Data.DataColumn
        
        Private columnnh_MobileApp As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_NotificationsHistory"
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
        Public ReadOnly Property nh_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_rg_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_rg_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_devicetokenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_devicetoken
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_devicetypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_devicetype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_AuxTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_AuxType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_NotificationSentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_NotificationSent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_NotificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_Notification
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_NotificationSentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_NotificationSentDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_NotificationSentUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_NotificationSentUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_NotificationProtocolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_NotificationProtocol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AuxTypeDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuxTypeDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NotificationSentDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotificationSentDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NotificationProtocolDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotificationProtocolDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_NotificationInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_NotificationInfo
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
        Public ReadOnly Property rg_wsurlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_wsurl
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
        Public ReadOnly Property rg_activeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_active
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
        Public ReadOnly Property rg_blockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_blocked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nh_MobileAppColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnh_MobileApp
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_NotificationsHistoryRow
            Get
                Return CType(Me.Rows(index),spwm_NotificationsHistoryRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_NotificationsHistoryRowChanging As spwm_NotificationsHistoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_NotificationsHistoryRowChanged As spwm_NotificationsHistoryRowChangeEventHandler
        
    End Class
    
End Class
