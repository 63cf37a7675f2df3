Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getVdraByMonth() As spwm_getVdraByMonthDataTable
        Get
            Return Me.tablespwm_getVdraByMonth
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getDiagnostic() As spwm_getDiagnosticDataTable
        Get
            Return Me.tablespwm_getDiagnostic
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillMenuShortcutsHeader() As spwm_FillMenuShortcutsHeaderDataTable
        Get
            Return Me.tablespwm_FillMenuShortcutsHeader
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillMenuShortcutsDetail() As spwm_FillMenuShortcutsDetailDataTable
        Get
            Return Me.tablespwm_FillMenuShortcutsDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getGrpOfUsersParams() As spwm_getGrpOfUsersParamsDataTable
        Get
            Return Me.tablespwm_getGrpOfUsersParams
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_LoginHistory() As spwm_LoginHistoryDataTable
        Get
            Return Me.tablespwm_LoginHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_Getwservices() As spwm_GetwservicesDataTable
        Get
            Return Me.tablespwm_Getwservices
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtThirdParyType() As dtThirdParyTypeDataTable
        Get
            Return Me.tabledtThirdParyType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtDeviceType() As dtDeviceTypeDataTable
        Get
            Return Me.tabledtDeviceType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSInitialization = CType(MyBase.Clone,DSInitialization)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("spPrm_GetParameter")) Is Nothing) Then
                MyBase.Tables.Add(New spPrm_GetParameterDataTable(ds.Tables("spPrm_GetParameter")))
            End If
            If (Not (ds.Tables("spwm_NewsEvents")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_NewsEventsDataTable(ds.Tables("spwm_NewsEvents")))
            End If
            If (Not (ds.Tables("spwm_SubNewsEvents")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_SubNewsEventsDataTable(ds.Tables("spwm_SubNewsEvents")))
            End If
            If (Not (ds.Tables("spwm_SubNewsEventsImages")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_SubNewsEventsImagesDataTable(ds.Tables("spwm_SubNewsEventsImages")))
            End If
            If (Not (ds.Tables("spwm_GetRegistrationsProfiles")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_GetRegistrationsProfilesDataTable(ds.Tables("spwm_GetRegistrationsProfiles")))
            End If
            If (Not (ds.Tables("spwm_FillAboutUs")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillAboutUsDataTable(ds.Tables("spwm_FillAboutUs")))
            End If
            If (Not (ds.Tables("spwm_GetProfilesToSendNotif")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_GetProfilesToSendNotifDataTable(ds.Tables("spwm_GetProfilesToSendNotif")))
            End If
            If (Not (ds.Tables("spwm_NotificationsHistory")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_NotificationsHistoryDataTable(ds.Tables("spwm_NotificationsHistory")))
            End If
            If (Not (ds.Tables("spwm_GetRegProfilesTokens")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_GetRegProfilesTokensDataTable(ds.Tables("spwm_GetRegProfilesTokens")))
            End If
            If (Not (ds.Tables("spwm_GetRegProfilesParams")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_GetRegProfilesParamsDataTable(ds.Tables("spwm_GetRegProfilesParams")))
            End If
            If (Not (ds.Tables("spwm_FillRecMop")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillRecMopDataTable(ds.Tables("spwm_FillRecMop")))
            End If
            If (Not (ds.Tables("spwm_getLoginNames")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getLoginNamesDataTable(ds.Tables("spwm_getLoginNames")))
            End If
            If (Not (ds.Tables("spwm_getMenuSecurity")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getMenuSecurityDataTable(ds.Tables("spwm_getMenuSecurity")))
            End If
            If (Not (ds.Tables("spwm_getModules")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getModulesDataTable(ds.Tables("spwm_getModules")))
            End If
            If (Not (ds.Tables("spwm_getstdmodulesnav")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getstdmodulesnavDataTable(ds.Tables("spwm_getstdmodulesnav")))
            End If
            If (Not (ds.Tables("spwm_getallstdmenus")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getallstdmenusDataTable(ds.Tables("spwm_getallstdmenus")))
            End If
            If (Not (ds.Tables("spwm_GetAllReportLayoutByMenu")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_GetAllReportLayoutByMenuDataTable(ds.Tables("spwm_GetAllReportLayoutByMenu")))
            End If
            If (Not (ds.Tables("spwm_getstdsubreports")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getstdsubreportsDataTable(ds.Tables("spwm_getstdsubreports")))
            End If
            If (Not (ds.Tables("spwm_FillRetMop")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillRetMopDataTable(ds.Tables("spwm_FillRetMop")))
            End If
            If (Not (ds.Tables("spwm_GeneralParameters")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_GeneralParametersDataTable(ds.Tables("spwm_GeneralParameters")))
            End If
            If (Not (ds.Tables("spwm_FillCompanyParameters")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillCompanyParametersDataTable(ds.Tables("spwm_FillCompanyParameters")))
            End If
            If (Not (ds.Tables("spwm_getSecPos")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getSecPosDataTable(ds.Tables("spwm_getSecPos")))
            End If
            If (Not (ds.Tables("spwm_rptOfflineSyncHistory")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_rptOfflineSyncHistoryDataTable(ds.Tables("spwm_rptOfflineSyncHistory")))
            End If
            If (Not (ds.Tables("spwm_getShelfStockTrx")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getShelfStockTrxDataTable(ds.Tables("spwm_getShelfStockTrx")))
            End If
            If (Not (ds.Tables("spwm_compareShelfStockTrx")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_compareShelfStockTrxDataTable(ds.Tables("spwm_compareShelfStockTrx")))
            End If
            If (Not (ds.Tables("spwm_FillShelfStockTemplateHeader")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillShelfStockTemplateHeaderDataTable(ds.Tables("spwm_FillShelfStockTemplateHeader")))
            End If
            If (Not (ds.Tables("spwm_FillShelfStockTemplateDetail")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillShelfStockTemplateDetailDataTable(ds.Tables("spwm_FillShelfStockTemplateDetail")))
            End If
            If (Not (ds.Tables("spwm_getVdraByMonth")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getVdraByMonthDataTable(ds.Tables("spwm_getVdraByMonth")))
            End If
            If (Not (ds.Tables("spwm_getDiagnostic")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getDiagnosticDataTable(ds.Tables("spwm_getDiagnostic")))
            End If
            If (Not (ds.Tables("spwm_FillMenuShortcutsHeader")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillMenuShortcutsHeaderDataTable(ds.Tables("spwm_FillMenuShortcutsHeader")))
            End If
            If (Not (ds.Tables("spwm_FillMenuShortcutsDetail")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_FillMenuShortcutsDetailDataTable(ds.Tables("spwm_FillMenuShortcutsDetail")))
            End If
            If (Not (ds.Tables("spwm_getGrpOfUsersParams")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_getGrpOfUsersParamsDataTable(ds.Tables("spwm_getGrpOfUsersParams")))
            End If
            If (Not (ds.Tables("spwm_LoginHistory")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_LoginHistoryDataTable(ds.Tables("spwm_LoginHistory")))
            End If
            If (Not (ds.Tables("spwm_Getwservices")) Is Nothing) Then
                MyBase.Tables.Add(New spwm_GetwservicesDataTable(ds.Tables("spwm_Getwservices")))
            End If
            If (Not (ds.Tables("dtThirdParyType")) Is Nothing) Then
                MyBase.Tables.Add(New dtThirdParyTypeDataTable(ds.Tables("dtThirdParyType")))
            End If
            If (Not (ds.Tables("dtDeviceType")) Is Nothing) Then
                MyBase.Tables.Add(New dtDeviceTypeDataTable(ds.Tables("dtDeviceType")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablespPrm_GetParameter = CType(MyBase.Tables("spPrm_GetParameter"),spPrm_GetParameterDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespPrm_GetParameter) Is Nothing) Then
                Me.tablespPrm_GetParameter.InitVars
            End If
        End If
        Me.tablespwm_NewsEvents = CType(MyBase.Tables("spwm_NewsEvents"),spwm_NewsEventsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_NewsEvents) Is Nothing) Then
                Me.tablespwm_NewsEvents.InitVars
            End If
        End If
        Me.tablespwm_SubNewsEvents = CType(MyBase.Tables("spwm_SubNewsEvents"),spwm_SubNewsEventsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_SubNewsEvents) Is Nothing) Then
                Me.tablespwm_SubNewsEvents.InitVars
            End If
        End If
        Me.tablespwm_SubNewsEventsImages = CType(MyBase.Tables("spwm_SubNewsEventsImages"),spwm_SubNewsEventsImagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_SubNewsEventsImages) Is Nothing) Then
                Me.tablespwm_SubNewsEventsImages.InitVars
            End If
        End If
        Me.tablespwm_GetRegistrationsProfiles = CType(MyBase.Tables("spwm_GetRegistrationsProfiles"),spwm_GetRegistrationsProfilesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_GetRegistrationsProfiles) Is Nothing) Then
                Me.tablespwm_GetRegistrationsProfiles.InitVars
            End If
        End If
        Me.tablespwm_FillAboutUs = CType(MyBase.Tables("spwm_FillAboutUs"),spwm_FillAboutUsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillAboutUs) Is Nothing) Then
                Me.tablespwm_FillAboutUs.InitVars
            End If
        End If
        Me.tablespwm_GetProfilesToSendNotif = CType(MyBase.Tables("spwm_GetProfilesToSendNotif"),spwm_GetProfilesToSendNotifDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_GetProfilesToSendNotif) Is Nothing) Then
                Me.tablespwm_GetProfilesToSendNotif.InitVars
            End If
        End If
        Me.tablespwm_NotificationsHistory = CType(MyBase.Tables("spwm_NotificationsHistory"),spwm_NotificationsHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_NotificationsHistory) Is Nothing) Then
                Me.tablespwm_NotificationsHistory.InitVars
            End If
        End If
        Me.tablespwm_GetRegProfilesTokens = CType(MyBase.Tables("spwm_GetRegProfilesTokens"),spwm_GetRegProfilesTokensDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_GetRegProfilesTokens) Is Nothing) Then
                Me.tablespwm_GetRegProfilesTokens.InitVars
            End If
        End If
        Me.tablespwm_GetRegProfilesParams = CType(MyBase.Tables("spwm_GetRegProfilesParams"),spwm_GetRegProfilesParamsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_GetRegProfilesParams) Is Nothing) Then
                Me.tablespwm_GetRegProfilesParams.InitVars
            End If
        End If
        Me.tablespwm_FillRecMop = CType(MyBase.Tables("spwm_FillRecMop"),spwm_FillRecMopDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillRecMop) Is Nothing) Then
                Me.tablespwm_FillRecMop.InitVars
            End If
        End If
        Me.tablespwm_getLoginNames = CType(MyBase.Tables("spwm_getLoginNames"),spwm_getLoginNamesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getLoginNames) Is Nothing) Then
                Me.tablespwm_getLoginNames.InitVars
            End If
        End If
        Me.tablespwm_getMenuSecurity = CType(MyBase.Tables("spwm_getMenuSecurity"),spwm_getMenuSecurityDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getMenuSecurity) Is Nothing) Then
                Me.tablespwm_getMenuSecurity.InitVars
            End If
        End If
        Me.tablespwm_getModules = CType(MyBase.Tables("spwm_getModules"),spwm_getModulesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getModules) Is Nothing) Then
                Me.tablespwm_getModules.InitVars
            End If
        End If
        Me.tablespwm_getstdmodulesnav = CType(MyBase.Tables("spwm_getstdmodulesnav"),spwm_getstdmodulesnavDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getstdmodulesnav) Is Nothing) Then
                Me.tablespwm_getstdmodulesnav.InitVars
            End If
        End If
        Me.tablespwm_getallstdmenus = CType(MyBase.Tables("spwm_getallstdmenus"),spwm_getallstdmenusDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getallstdmenus) Is Nothing) Then
                Me.tablespwm_getallstdmenus.InitVars
            End If
        End If
        Me.tablespwm_GetAllReportLayoutByMenu = CType(MyBase.Tables("spwm_GetAllReportLayoutByMenu"),spwm_GetAllReportLayoutByMenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_GetAllReportLayoutByMenu) Is Nothing) Then
                Me.tablespwm_GetAllReportLayoutByMenu.InitVars
            End If
        End If
        Me.tablespwm_getstdsubreports = CType(MyBase.Tables("spwm_getstdsubreports"),spwm_getstdsubreportsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getstdsubreports) Is Nothing) Then
                Me.tablespwm_getstdsubreports.InitVars
            End If
        End If
        Me.tablespwm_FillRetMop = CType(MyBase.Tables("spwm_FillRetMop"),spwm_FillRetMopDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillRetMop) Is Nothing) Then
                Me.tablespwm_FillRetMop.InitVars
            End If
        End If
        Me.tablespwm_GeneralParameters = CType(MyBase.Tables("spwm_GeneralParameters"),spwm_GeneralParametersDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_GeneralParameters) Is Nothing) Then
                Me.tablespwm_GeneralParameters.InitVars
            End If
        End If
        Me.tablespwm_FillCompanyParameters = CType(MyBase.Tables("spwm_FillCompanyParameters"),spwm_FillCompanyParametersDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillCompanyParameters) Is Nothing) Then
                Me.tablespwm_FillCompanyParameters.InitVars
            End If
        End If
        Me.tablespwm_getSecPos = CType(MyBase.Tables("spwm_getSecPos"),spwm_getSecPosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getSecPos) Is Nothing) Then
                Me.tablespwm_getSecPos.InitVars
            End If
        End If
        Me.tablespwm_rptOfflineSyncHistory = CType(MyBase.Tables("spwm_rptOfflineSyncHistory"),spwm_rptOfflineSyncHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_rptOfflineSyncHistory) Is Nothing) Then
                Me.tablespwm_rptOfflineSyncHistory.InitVars
            End If
        End If
        Me.tablespwm_getShelfStockTrx = CType(MyBase.Tables("spwm_getShelfStockTrx"),spwm_getShelfStockTrxDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getShelfStockTrx) Is Nothing) Then
                Me.tablespwm_getShelfStockTrx.InitVars
            End If
        End If
        Me.tablespwm_compareShelfStockTrx = CType(MyBase.Tables("spwm_compareShelfStockTrx"),spwm_compareShelfStockTrxDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_compareShelfStockTrx) Is Nothing) Then
                Me.tablespwm_compareShelfStockTrx.InitVars
            End If
        End If
        Me.tablespwm_FillShelfStockTemplateHeader = CType(MyBase.Tables("spwm_FillShelfStockTemplateHeader"),spwm_FillShelfStockTemplateHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillShelfStockTemplateHeader) Is Nothing) Then
                Me.tablespwm_FillShelfStockTemplateHeader.InitVars
            End If
        End If
        Me.tablespwm_FillShelfStockTemplateDetail = CType(MyBase.Tables("spwm_FillShelfStockTemplateDetail"),spwm_FillShelfStockTemplateDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillShelfStockTemplateDetail) Is Nothing) Then
                Me.tablespwm_FillShelfStockTemplateDetail.InitVars
            End If
        End If
        Me.tablespwm_getVdraByMonth = CType(MyBase.Tables("spwm_getVdraByMonth"),spwm_getVdraByMonthDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getVdraByMonth) Is Nothing) Then
                Me.tablespwm_getVdraByMonth.InitVars
            End If
        End If
        Me.tablespwm_getDiagnostic = CType(MyBase.Tables("spwm_getDiagnostic"),spwm_getDiagnosticDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getDiagnostic) Is Nothing) Then
                Me.tablespwm_getDiagnostic.InitVars
            End If
        End If
        Me.tablespwm_FillMenuShortcutsHeader = CType(MyBase.Tables("spwm_FillMenuShortcutsHeader"),spwm_FillMenuShortcutsHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillMenuShortcutsHeader) Is Nothing) Then
                Me.tablespwm_FillMenuShortcutsHeader.InitVars
            End If
        End If
        Me.tablespwm_FillMenuShortcutsDetail = CType(MyBase.Tables("spwm_FillMenuShortcutsDetail"),spwm_FillMenuShortcutsDetailDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_FillMenuShortcutsDetail) Is Nothing) Then
                Me.tablespwm_FillMenuShortcutsDetail.InitVars
            End If
        End If
        Me.tablespwm_getGrpOfUsersParams = CType(MyBase.Tables("spwm_getGrpOfUsersParams"),spwm_getGrpOfUsersParamsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_getGrpOfUsersParams) Is Nothing) Then
                Me.tablespwm_getGrpOfUsersParams.InitVars
            End If
        End If
        Me.tablespwm_LoginHistory = CType(MyBase.Tables("spwm_LoginHistory"),spwm_LoginHistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_LoginHistory) Is Nothing) Then
                Me.tablespwm_LoginHistory.InitVars
            End If
        End If
        Me.tablespwm_Getwservices = CType(MyBase.Tables("spwm_Getwservices"),spwm_GetwservicesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespwm_Getwservices) Is Nothing) Then
                Me.tablespwm_Getwservices.InitVars
            End If
        End If
        Me.tabledtThirdParyType = CType(MyBase.Tables("dtThirdParyType"),dtThirdParyTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtThirdParyType) Is Nothing) Then
                Me.tabledtThirdParyType.InitVars
            End If
        End If
        Me.tabledtDeviceType = CType(MyBase.Tables("dtDeviceType"),dtDeviceTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtDeviceType) Is Nothing) Then
                Me.tabledtDeviceType.InitVars
            End If
        End If
        Me.relationNewsEvents_SubNewsEvents = Me.Relations("NewsEvents_SubNewsEvents")
    End Sub
    
End Class
