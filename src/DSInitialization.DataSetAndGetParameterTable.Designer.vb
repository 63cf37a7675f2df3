Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DSInitialization"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSInitialization.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablespPrm_GetParameter = New spPrm_GetParameterDataTable()
        MyBase.Tables.Add(Me.tablespPrm_GetParameter)
        Me.tablespwm_NewsEvents = New spwm_NewsEventsDataTable()
        MyBase.Tables.Add(Me.tablespwm_NewsEvents)
        Me.tablespwm_SubNewsEvents = New spwm_SubNewsEventsDataTable()
        MyBase.Tables.Add(Me.tablespwm_SubNewsEvents)
        Me.tablespwm_SubNewsEventsImages = New spwm_SubNewsEventsImagesDataTable()
        MyBase.Tables.Add(Me.tablespwm_SubNewsEventsImages)
        Me.tablespwm_GetRegistrationsProfiles = New spwm_GetRegistrationsProfilesDataTable()
        MyBase.Tables.Add(Me.tablespwm_GetRegistrationsProfiles)
        Me.tablespwm_FillAboutUs = New spwm_FillAboutUsDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillAboutUs)
        Me.tablespwm_GetProfilesToSendNotif = New spwm_GetProfilesToSendNotifDataTable()
        MyBase.Tables.Add(Me.tablespwm_GetProfilesToSendNotif)
        Me.tablespwm_NotificationsHistory = New spwm_NotificationsHistoryDataTable()
        MyBase.Tables.Add(Me.tablespwm_NotificationsHistory)
        Me.tablespwm_GetRegProfilesTokens = New spwm_GetRegProfilesTokensDataTable()
        MyBase.Tables.Add(Me.tablespwm_GetRegProfilesTokens)
        Me.tablespwm_GetRegProfilesParams = New spwm_GetRegProfilesParamsDataTable()
        MyBase.Tables.Add(Me.tablespwm_GetRegProfilesParams)
        Me.tablespwm_FillRecMop = New spwm_FillRecMopDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillRecMop)
        Me.tablespwm_getLoginNames = New spwm_getLoginNamesDataTable()
        MyBase.Tables.Add(Me.tablespwm_getLoginNames)
        Me.tablespwm_getMenuSecurity = New spwm_getMenuSecurityDataTable()
        MyBase.Tables.Add(Me.tablespwm_getMenuSecurity)
        Me.tablespwm_getModules = New spwm_getModulesDataTable()
        MyBase.Tables.Add(Me.tablespwm_getModules)
        Me.tablespwm_getstdmodulesnav = New spwm_getstdmodulesnavDataTable()
        MyBase.Tables.Add(Me.tablespwm_getstdmodulesnav)
        Me.tablespwm_getallstdmenus = New spwm_getallstdmenusDataTable()
        MyBase.Tables.Add(Me.tablespwm_getallstdmenus)
        Me.tablespwm_GetAllReportLayoutByMenu = New spwm_GetAllReportLayoutByMenuDataTable()
        MyBase.Tables.Add(Me.tablespwm_GetAllReportLayoutByMenu)
        Me.tablespwm_getstdsubreports = New spwm_getstdsubreportsDataTable()
        MyBase.Tables.Add(Me.tablespwm_getstdsubreports)
        Me.tablespwm_FillRetMop = New spwm_FillRetMopDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillRetMop)
        Me.tablespwm_GeneralParameters = New spwm_GeneralParametersDataTable()
        MyBase.Tables.Add(Me.tablespwm_GeneralParameters)
        Me.tablespwm_FillCompanyParameters = New spwm_FillCompanyParametersDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillCompanyParameters)
        Me.tablespwm_getSecPos = New spwm_getSecPosDataTable()
        MyBase.Tables.Add(Me.tablespwm_getSecPos)
        Me.tablespwm_rptOfflineSyncHistory = New spwm_rptOfflineSyncHistoryDataTable()
        MyBase.Tables.Add(Me.tablespwm_rptOfflineSyncHistory)
        Me.tablespwm_getShelfStockTrx = New spwm_getShelfStockTrxDataTable()
        MyBase.Tables.Add(Me.tablespwm_getShelfStockTrx)
        Me.tablespwm_compareShelfStockTrx = New spwm_compareShelfStockTrxDataTable()
        MyBase.Tables.Add(Me.tablespwm_compareShelfStockTrx)
        Me.tablespwm_FillShelfStockTemplateHeader = New spwm_FillShelfStockTemplateHeaderDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillShelfStockTemplateHeader)
        Me.tablespwm_FillShelfStockTemplateDetail = New spwm_FillShelfStockTemplateDetailDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillShelfStockTemplateDetail)
        Me.tablespwm_getVdraByMonth = New spwm_getVdraByMonthDataTable()
        MyBase.Tables.Add(Me.tablespwm_getVdraByMonth)
        Me.tablespwm_getDiagnostic = New spwm_getDiagnosticDataTable()
        MyBase.Tables.Add(Me.tablespwm_getDiagnostic)
        Me.tablespwm_FillMenuShortcutsHeader = New spwm_FillMenuShortcutsHeaderDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillMenuShortcutsHeader)
        Me.tablespwm_FillMenuShortcutsDetail = New spwm_FillMenuShortcutsDetailDataTable()
        MyBase.Tables.Add(Me.tablespwm_FillMenuShortcutsDetail)
        Me.tablespwm_getGrpOfUsersParams = New spwm_getGrpOfUsersParamsDataTable()
        MyBase.Tables.Add(Me.tablespwm_getGrpOfUsersParams)
        Me.tablespwm_LoginHistory = New spwm_LoginHistoryDataTable()
        MyBase.Tables.Add(Me.tablespwm_LoginHistory)
        Me.tablespwm_Getwservices = New spwm_GetwservicesDataTable()
        MyBase.Tables.Add(Me.tablespwm_Getwservices)
        Me.tabledtThirdParyType = New dtThirdParyTypeDataTable()
        MyBase.Tables.Add(Me.tabledtThirdParyType)
        Me.tabledtDeviceType = New dtDeviceTypeDataTable()
        MyBase.Tables.Add(Me.tabledtDeviceType)
        Me.relationNewsEvents_SubNewsEvents = New Global.System.Data.DataRelation("NewsEvents_SubNewsEvents", New Global.System.Data.DataColumn() {Me.tablespwm_NewsEvents.IDColumn}, New Global.System.Data.DataColumn() {Me.tablespwm_SubNewsEvents.ParentIDColumn}, false)
        Me.Relations.Add(Me.relationNewsEvents_SubNewsEvents)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespPrm_GetParameter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_NewsEvents() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_SubNewsEvents() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_SubNewsEventsImages() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_GetRegistrationsProfiles() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillAboutUs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_GetProfilesToSendNotif() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_NotificationsHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_GetRegProfilesTokens() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_GetRegProfilesParams() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillRecMop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getLoginNames() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getMenuSecurity() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getModules() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getstdmodulesnav() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getallstdmenus() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_GetAllReportLayoutByMenu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getstdsubreports() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillRetMop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_GeneralParameters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillCompanyParameters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getSecPos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_rptOfflineSyncHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getShelfStockTrx() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_compareShelfStockTrx() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillShelfStockTemplateHeader() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillShelfStockTemplateDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getVdraByMonth() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getDiagnostic() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillMenuShortcutsHeader() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_FillMenuShortcutsDetail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_getGrpOfUsersParams() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_LoginHistory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializespwm_Getwservices() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedtThirdParyType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedtDeviceType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSInitialization = New DSInitialization()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spPrm_GetParameterRowChangeEventHandler(ByVal sender As Object, ByVal e As spPrm_GetParameterRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_NewsEventsRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_NewsEventsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_SubNewsEventsRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_SubNewsEventsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_SubNewsEventsImagesRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_SubNewsEventsImagesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_GetRegistrationsProfilesRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_GetRegistrationsProfilesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillAboutUsRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillAboutUsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_GetProfilesToSendNotifRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_GetProfilesToSendNotifRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_NotificationsHistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_NotificationsHistoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_GetRegProfilesTokensRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_GetRegProfilesTokensRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_GetRegProfilesParamsRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_GetRegProfilesParamsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillRecMopRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillRecMopRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getLoginNamesRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getLoginNamesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getMenuSecurityRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getMenuSecurityRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getModulesRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getModulesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getstdmodulesnavRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getstdmodulesnavRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getallstdmenusRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getallstdmenusRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_GetAllReportLayoutByMenuRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_GetAllReportLayoutByMenuRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getstdsubreportsRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getstdsubreportsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillRetMopRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillRetMopRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_GeneralParametersRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_GeneralParametersRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillCompanyParametersRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillCompanyParametersRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getSecPosRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getSecPosRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_rptOfflineSyncHistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_rptOfflineSyncHistoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getShelfStockTrxRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getShelfStockTrxRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_compareShelfStockTrxRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_compareShelfStockTrxRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillShelfStockTemplateHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillShelfStockTemplateHeaderRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillShelfStockTemplateDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillShelfStockTemplateDetailRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getVdraByMonthRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getVdraByMonthRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getDiagnosticRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getDiagnosticRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillMenuShortcutsHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillMenuShortcutsHeaderRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_FillMenuShortcutsDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_FillMenuShortcutsDetailRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_getGrpOfUsersParamsRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_getGrpOfUsersParamsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_LoginHistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_LoginHistoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub spwm_GetwservicesRowChangeEventHandler(ByVal sender As Object, ByVal e As spwm_GetwservicesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dtThirdParyTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As dtThirdParyTypeRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub dtDeviceTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As dtDeviceTypeRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spPrm_GetParameterDataTable
        Inherits Global.System.Data.TypedTableBase(Of spPrm_GetParameterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spPrm_GetParameter"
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
        Public ReadOnly Property par_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_documentpathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_documentpath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_CmpPostingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_CmpPosting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_BatPosting1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_BatPosting1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_BatPosting2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_BatPosting2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_BatPosting3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_BatPosting3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_BatPosting4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_BatPosting4
            End Get
        End Property
        
    End Class
    
End Class
