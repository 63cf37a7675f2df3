Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_SubNewsEventsImagesDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_SubNewsEventsImagesRow)
        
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
            attribute2.FixedValue = "spwm_SubNewsEventsImagesDataTable"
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
    Partial Public Class spwm_GetRegistrationsProfilesDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetRegistrationsProfilesRow)
        
        Private columnrg_id As Global.System.Data.DataColumn
        
        Private columnrg_firstname As Global.System.Data.DataColumn
        
        Private columnrg_lastname As Global.System.Data.DataColumn
        
        Private columnrg_username As Global.System.Data.DataColumn
        
        Private columnrg_password As Global.System.Data.DataColumn
        
        Private columnrg_wsurl As Global.System.Data.DataColumn
        
        Private columnrg_email As Global.System.Data.DataColumn
        
        Private columnrg_mobilenbr As Global.System.Data.DataColumn
        
        Private columnrg_createddate As Global.System.Data.DataColumn
        
        Private columnrg_active As Global.System.Data.DataColumn
        
        Private columnrg_devicetoken As Global.System.Data.DataColumn
        
        Private columnrg_devicetype As Global.System.Data.DataColumn
        
        Private columnfk_cmp_seq As Global.System.Data.DataColumn
        
        Private columnfk_wa_code As Global.System.Data.DataColumn
        
        Private columnrg_AuxType As Global.System.Data.DataColumn
        
        Private columnfk_aux_id As Global.System.Data.DataColumn
        
        Private columnrg_blocked As Global.System.Data.DataColumn
        
        Private columnCmpCode As Global.System.Data.DataColumn
        
        Private columnwa_name As Global.System.Data.DataColumn
        
        Private columnAuxName As Global.System.Data.DataColumn
        
        Private columnrg_WsName As Global.System.Data.DataColumn
        
        Private columnrg_SOUsername As Global.System.Data.DataColumn
        
        Private columnfk_ps_code As Global.System.Data.DataColumn
        
        Private columnPOSName As Global.System.Data.DataColumn
        
        Private columnfk_bat_code As Global.System.Data.DataColumn
        
        Private columnBatchName As Global.System.Data.DataColumn
        
        Private columnAccCmpSeq As Global.System.Data.DataColumn
        
        Private columnrg_NotificationSent As Global.System.Data.DataColumn
        
        Private columnRpauxUsername As Global.System.Data.DataColumn
        
        Private columnRpauxPassword As Global.System.Data.DataColumn
        
        Private columnNotifStatus As Global.System.Data.DataColumn
        
        Private columnNotifInfo As Global.System.Data.DataColumn
        
        Private columnrg_app As Global.System.Data.DataColumn
        
        Private columnsmod_secByProfileGrp As Global.System.Data.DataColumn
        
        Private columnpr_id As Global.System.Data.DataColumn
        
        Private columnfk_grp_seq As Global.System.Data.DataColumn
        
        Private columnfk_us_code As Global.System.Data.DataColumn
        
        Private columngrp_name As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_GetRegistrationsProfiles"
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
        Public ReadOnly Property rg_activeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_active
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_devicetokenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_devicetoken
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_devicetypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_devicetype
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
        Public ReadOnly Property fk_wa_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_wa_code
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
        Public ReadOnly Property fk_aux_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_aux_id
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
        Public ReadOnly Property CmpCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCmpCode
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
        Public ReadOnly Property AuxNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuxName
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
        Public ReadOnly Property rg_SOUsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_SOUsername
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
        Public ReadOnly Property rg_NotificationSentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_NotificationSent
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
        Public ReadOnly Property NotifStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotifStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NotifInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotifInfo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rg_appColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrg_app
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property smod_secByProfileGrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsmod_secByProfileGrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pr_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpr_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_grp_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_grp_seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_us_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_us_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property grp_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngrp_name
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As spwm_GetRegistrationsProfilesRow
            Get
                Return CType(Me.Rows(index),spwm_GetRegistrationsProfilesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegistrationsProfilesRowChanging As spwm_GetRegistrationsProfilesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegistrationsProfilesRowChanged As spwm_GetRegistrationsProfilesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegistrationsProfilesRowDeleting As spwm_GetRegistrationsProfilesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegistrationsProfilesRowDeleted As spwm_GetRegistrationsProfilesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_GetRegistrationsProfilesRow(ByVal row As spwm_GetRegistrationsProfilesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_GetRegistrationsProfilesRow( _
                    ByVal rg_firstname As String,  _
                    ByVal rg_lastname As String,  _
                    ByVal rg_username As String,  _
                    ByVal rg_password As String,  _
                    ByVal rg_wsurl As String,  _
                    ByVal rg_email As String,  _
                    ByVal rg_mobilenbr As String,  _
                    ByVal rg_createddate As Date,  _
                    ByVal rg_active As Boolean,  _
                    ByVal rg_devicetoken As String,  _
                    ByVal rg_devicetype As String,  _
                    ByVal fk_cmp_seq As Integer,  _
                    ByVal fk_wa_code As String,  _
                    ByVal rg_AuxType As Integer,  _
                    ByVal fk_aux_id As Integer,  _
                    ByVal rg_blocked As Boolean,  _
                    ByVal CmpCode As String,  _
                    ByVal wa_name As String,  _
                    ByVal AuxName As String,  _
                    ByVal rg_WsName As String,  _
                    ByVal rg_SOUsername As String,  _
                    ByVal fk_ps_code As String,  _
                    ByVal POSName As String,  _
                    ByVal fk_bat_code As String,  _
                    ByVal BatchName As String,  _
                    ByVal AccCmpSeq As Integer,  _
                    ByVal rg_NotificationSent As Integer,  _
                    ByVal RpauxUsername As String,  _
                    ByVal RpauxPassword As String,  _
                    ByVal NotifStatus As String,  _
                    ByVal NotifInfo As String,  _
                    ByVal rg_app As String,  _
                    ByVal smod_secByProfileGrp As Integer,  _
                    ByVal pr_id As Integer,  _
                    ByVal fk_grp_seq As Decimal,  _
                    ByVal fk_us_code As String,  _
                    ByVal grp_name As String) As spwm_GetRegistrationsProfilesRow
            Dim rowspwm_GetRegistrationsProfilesRow As spwm_GetRegistrationsProfilesRow = CType(Me.NewRow,spwm_GetRegistrationsProfilesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, rg_firstname, rg_lastname, rg_username, rg_password, rg_wsurl, rg_email, rg_mobilenbr, rg_createddate, rg_active, rg_devicetoken, rg_devicetype, fk_cmp_seq, fk_wa_code, rg_AuxType, fk_aux_id, rg_blocked, CmpCode, wa_name, AuxName, rg_WsName, rg_SOUsername, fk_ps_code, POSName, fk_bat_code, BatchName, AccCmpSeq, rg_NotificationSent, RpauxUsername, RpauxPassword, NotifStatus, NotifInfo, rg_app, smod_secByProfileGrp, pr_id, fk_grp_seq, fk_us_code, grp_name}
            rowspwm_GetRegistrationsProfilesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_GetRegistrationsProfilesRow)
            Return rowspwm_GetRegistrationsProfilesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByrg_id(ByVal rg_id As Integer) As spwm_GetRegistrationsProfilesRow
            Return CType(Me.Rows.Find(New Object() {rg_id}),spwm_GetRegistrationsProfilesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_GetRegistrationsProfilesDataTable = CType(MyBase.Clone,spwm_GetRegistrationsProfilesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_GetRegistrationsProfilesDataTable()
        End Function
        
    End Class
    
End Class
