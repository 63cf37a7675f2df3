Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_NotificationsHistoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_NotificationsHistoryRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_NotificationsHistoryRowDeleting As spwm_NotificationsHistoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_NotificationsHistoryRowDeleted As spwm_NotificationsHistoryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_NotificationsHistoryRow(ByVal row As spwm_NotificationsHistoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_NotificationsHistoryRow( _
                    ByVal fk_rg_id As Integer,  _
                    ByVal nh_devicetoken As String,  _
                    ByVal nh_devicetype As String,  _
                    ByVal nh_AuxType As Integer,  _
                    ByVal nh_NotificationSent As Integer,  _
                    ByVal nh_Notification As String,  _
                    ByVal nh_NotificationSentDate As Date,  _
                    ByVal nh_NotificationSentUser As String,  _
                    ByVal nh_NotificationProtocol As String,  _
                    ByVal AuxTypeDesc As String,  _
                    ByVal NotificationSentDesc As String,  _
                    ByVal NotificationProtocolDesc As String,  _
                    ByVal nh_NotificationInfo As String,  _
                    ByVal rg_firstname As String,  _
                    ByVal rg_lastname As String,  _
                    ByVal rg_username As String,  _
                    ByVal rg_password As String,  _
                    ByVal rg_wsurl As String,  _
                    ByVal rg_WsName As String,  _
                    ByVal rg_email As String,  _
                    ByVal rg_mobilenbr As String,  _
                    ByVal rg_createddate As Date,  _
                    ByVal rg_active As Boolean,  _
                    ByVal rg_AuxType As Integer,  _
                    ByVal rg_blocked As Boolean,  _
                    ByVal nh_MobileApp As String) As spwm_NotificationsHistoryRow
            Dim spwm_NotificationsHistoryRowBuilt As spwm_NotificationsHistoryRow = CType(Me.NewRow,spwm_NotificationsHistoryRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fk_rg_id, nh_devicetoken, nh_devicetype, nh_AuxType, nh_NotificationSent, nh_Notification, nh_NotificationSentDate, nh_NotificationSentUser, nh_NotificationProtocol, AuxTypeDesc, NotificationSentDesc, NotificationProtocolDesc, nh_NotificationInfo, rg_firstname, rg_lastname, rg_username, rg_password, rg_wsurl, rg_WsName, rg_email, rg_mobilenbr, rg_createddate, rg_active, rg_AuxType, rg_blocked, nh_MobileApp}
            spwm_NotificationsHistoryRowBuilt.ItemArray = columnValuesArray
            Me.Rows.Add(spwm_NotificationsHistoryRowBuilt)
            Return spwm_NotificationsHistoryRowBuilt
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBynh_id(ByVal nh_id As Integer) As spwm_NotificationsHistoryRow
            Return CType(Me.Rows.Find(New Object() {nh_id}),spwm_NotificationsHistoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_NotificationsHistoryDataTable = CType(MyBase.Clone,spwm_NotificationsHistoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_NotificationsHistoryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnnh_id = MyBase.Columns("nh_id")
            Me.columnfk_rg_id = MyBase.Columns("fk_rg_id")
            Me.columnnh_devicetoken = MyBase.Columns("nh_devicetoken")
            Me.columnnh_devicetype = MyBase.Columns("nh_devicetype")
            Me.columnnh_AuxType = MyBase.Columns("nh_AuxType")
            Me.columnnh_NotificationSent = MyBase.Columns("nh_NotificationSent")
            Me.columnnh_Notification = MyBase.Columns("nh_Notification")
            Me.columnnh_NotificationSentDate = MyBase.Columns("nh_NotificationSentDate")
            Me.columnnh_NotificationSentUser = MyBase.Columns("nh_NotificationSentUser")
            Me.columnnh_NotificationProtocol = MyBase.Columns("nh_NotificationProtocol")
            Me.columnAuxTypeDesc = MyBase.Columns("AuxTypeDesc")
            Me.columnNotificationSentDesc = MyBase.Columns("NotificationSentDesc")
            Me.columnNotificationProtocolDesc = MyBase.Columns("NotificationProtocolDesc")
            Me.columnnh_NotificationInfo = MyBase.Columns("nh_NotificationInfo")
            Me.columnrg_firstname = MyBase.Columns("rg_firstname")
            Me.columnrg_lastname = MyBase.Columns("rg_lastname")
            Me.columnrg_username = MyBase.Columns("rg_username")
            Me.columnrg_password = MyBase.Columns("rg_password")
            Me.columnrg_wsurl = MyBase.Columns("rg_wsurl")
            Me.columnrg_WsName = MyBase.Columns("rg_WsName")
            Me.columnrg_email = MyBase.Columns("rg_email")
            Me.columnrg_mobilenbr = MyBase.Columns("rg_mobilenbr")
            Me.columnrg_createddate = MyBase.Columns("rg_createddate")
            Me.columnrg_active = MyBase.Columns("rg_active")
            Me.columnrg_AuxType = MyBase.Columns("rg_AuxType")
            Me.columnrg_blocked = MyBase.Columns("rg_blocked")
            Me.columnnh_MobileApp = MyBase.Columns("nh_MobileApp")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnnh_id = New Global.System.Data.DataColumn("nh_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_id)
            Me.columnfk_rg_id = New Global.System.Data.DataColumn("fk_rg_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_rg_id)
            Me.columnnh_devicetoken = New Global.System.Data.DataColumn("nh_devicetoken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_devicetoken)
            Me.columnnh_devicetype = New Global.System.Data.DataColumn("nh_devicetype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_devicetype)
            Me.columnnh_AuxType = New Global.System.Data.DataColumn("nh_AuxType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_AuxType)
            Me.columnnh_NotificationSent = New Global.System.Data.DataColumn("nh_NotificationSent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_NotificationSent)
            Me.columnnh_Notification = New Global.System.Data.DataColumn("nh_Notification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_Notification)
            Me.columnnh_NotificationSentDate = New Global.System.Data.DataColumn("nh_NotificationSentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_NotificationSentDate)
            Me.columnnh_NotificationSentUser = New Global.System.Data.DataColumn("nh_NotificationSentUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_NotificationSentUser)
            Me.columnnh_NotificationProtocol = New Global.System.Data.DataColumn("nh_NotificationProtocol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_NotificationProtocol)
            Me.columnAuxTypeDesc = New Global.System.Data.DataColumn("AuxTypeDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuxTypeDesc)
            Me.columnNotificationSentDesc = New Global.System.Data.DataColumn("NotificationSentDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotificationSentDesc)
            Me.columnNotificationProtocolDesc = New Global.System.Data.DataColumn("NotificationProtocolDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotificationProtocolDesc)
            Me.columnnh_NotificationInfo = New Global.System.Data.DataColumn("nh_NotificationInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_NotificationInfo)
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
            Me.columnrg_WsName = New Global.System.Data.DataColumn("rg_WsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_WsName)
            Me.columnrg_email = New Global.System.Data.DataColumn("rg_email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_email)
            Me.columnrg_mobilenbr = New Global.System.Data.DataColumn("rg_mobilenbr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_mobilenbr)
            Me.columnrg_createddate = New Global.System.Data.DataColumn("rg_createddate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_createddate)
            Me.columnrg_active = New Global.System.Data.DataColumn("rg_active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_active)
            Me.columnrg_AuxType = New Global.System.Data.DataColumn("rg_AuxType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_AuxType)
            Me.columnrg_blocked = New Global.System.Data.DataColumn("rg_blocked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrg_blocked)
            Me.columnnh_MobileApp = New Global.System.Data.DataColumn("nh_MobileApp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnh_MobileApp)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnnh_id}, true))
            Me.columnnh_id.AutoIncrement = true
            Me.columnnh_id.AutoIncrementSeed = -1
            Me.columnnh_id.AutoIncrementStep = -1
            Me.columnnh_id.AllowDBNull = false
            Me.columnnh_id.Unique = true
            Me.columnnh_devicetoken.MaxLength = 200
            Me.columnnh_devicetype.MaxLength = 100
            Me.columnnh_Notification.MaxLength = 2147483647
            Me.columnnh_NotificationSentUser.MaxLength = 10
            Me.columnnh_NotificationProtocol.MaxLength = 2147483647
            Me.columnAuxTypeDesc.MaxLength = 8
            Me.columnNotificationSentDesc.MaxLength = 6
            Me.columnNotificationProtocolDesc.MaxLength = 18
            Me.columnnh_NotificationInfo.MaxLength = 2147483647
            Me.columnrg_firstname.MaxLength = 50
            Me.columnrg_lastname.MaxLength = 50
            Me.columnrg_username.MaxLength = 50
            Me.columnrg_password.MaxLength = 50
            Me.columnrg_wsurl.MaxLength = 250
            Me.columnrg_WsName.MaxLength = 100
            Me.columnrg_email.MaxLength = 50
            Me.columnrg_mobilenbr.MaxLength = 50
            Me.columnnh_MobileApp.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_NotificationsHistoryRow() As spwm_NotificationsHistoryRow
            Return CType(Me.NewRow,spwm_NotificationsHistoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_NotificationsHistoryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_NotificationsHistoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.spwm_NotificationsHistoryRowChangedEvent) Is Nothing) Then
                RaiseEvent spwm_NotificationsHistoryRowChanged(Me, New spwm_NotificationsHistoryRowChangeEvent(CType(e.Row,spwm_NotificationsHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spwm_NotificationsHistoryRowChangingEvent) Is Nothing) Then
                RaiseEvent spwm_NotificationsHistoryRowChanging(Me, New spwm_NotificationsHistoryRowChangeEvent(CType(e.Row,spwm_NotificationsHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spwm_NotificationsHistoryRowDeletedEvent) Is Nothing) Then
                RaiseEvent spwm_NotificationsHistoryRowDeleted(Me, New spwm_NotificationsHistoryRowChangeEvent(CType(e.Row,spwm_NotificationsHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spwm_NotificationsHistoryRowDeletingEvent) Is Nothing) Then
                RaiseEvent spwm_NotificationsHistoryRowDeleting(Me, New spwm_NotificationsHistoryRowChangeEvent(CType(e.Row,spwm_NotificationsHistoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_NotificationsHistoryRow(ByVal row As spwm_NotificationsHistoryRow)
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
            attribute2.FixedValue = "spwm_NotificationsHistoryDataTable"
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
    Partial Public Class spwm_GetRegProfilesTokensDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetRegProfilesTokensRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_GetRegProfilesTokens"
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
        Public ReadOnly Property rgt_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgt_id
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgt_BlockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgt_Blocked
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_GetRegProfilesTokensRow
            Get
                Return CType(Me.Rows(index),spwm_GetRegProfilesTokensRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesTokensRowChanging As spwm_GetRegProfilesTokensRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesTokensRowChanged As spwm_GetRegProfilesTokensRowChangeEventHandler
        
    End Class
    
End Class
