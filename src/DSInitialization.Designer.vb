Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSInitialization"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Private tablespPrm_GetParameter As spPrm_GetParameterDataTable
    
    Private tablespwm_NewsEvents As spwm_NewsEventsDataTable
    
    Private tablespwm_SubNewsEvents As spwm_SubNewsEventsDataTable
    
    Private tablespwm_SubNewsEventsImages As spwm_SubNewsEventsImagesDataTable
    
    Private tablespwm_GetRegistrationsProfiles As spwm_GetRegistrationsProfilesDataTable
    
    Private tablespwm_FillAboutUs As spwm_FillAboutUsDataTable
    
    Private tablespwm_GetProfilesToSendNotif As spwm_GetProfilesToSendNotifDataTable
    
    Private tablespwm_NotificationsHistory As spwm_NotificationsHistoryDataTable
    
    Private tablespwm_GetRegProfilesTokens As spwm_GetRegProfilesTokensDataTable
    
    Private tablespwm_GetRegProfilesParams As spwm_GetRegProfilesParamsDataTable
    
    Private tablespwm_FillRecMop As spwm_FillRecMopDataTable
    
    Private tablespwm_getLoginNames As spwm_getLoginNamesDataTable
    
    Private tablespwm_getMenuSecurity As spwm_getMenuSecurityDataTable
    
    Private tablespwm_getModules As spwm_getModulesDataTable
    
    Private tablespwm_getstdmodulesnav As spwm_getstdmodulesnavDataTable
    
    Private tablespwm_getallstdmenus As spwm_getallstdmenusDataTable
    
    Private tablespwm_GetAllReportLayoutByMenu As spwm_GetAllReportLayoutByMenuDataTable
    
    Private tablespwm_getstdsubreports As spwm_getstdsubreportsDataTable
    
    Private tablespwm_FillRetMop As spwm_FillRetMopDataTable
    
    Private tablespwm_GeneralParameters As spwm_GeneralParametersDataTable
    
    Private tablespwm_FillCompanyParameters As spwm_FillCompanyParametersDataTable
    
    Private tablespwm_getSecPos As spwm_getSecPosDataTable
    
    Private tablespwm_rptOfflineSyncHistory As spwm_rptOfflineSyncHistoryDataTable
    
    Private tablespwm_getShelfStockTrx As spwm_getShelfStockTrxDataTable
    
    Private tablespwm_compareShelfStockTrx As spwm_compareShelfStockTrxDataTable
    
    Private tablespwm_FillShelfStockTemplateHeader As spwm_FillShelfStockTemplateHeaderDataTable
    
    Private tablespwm_FillShelfStockTemplateDetail As spwm_FillShelfStockTemplateDetailDataTable
    
    Private tablespwm_getVdraByMonth As spwm_getVdraByMonthDataTable
    
    Private tablespwm_getDiagnostic As spwm_getDiagnosticDataTable
    
    Private tablespwm_FillMenuShortcutsHeader As spwm_FillMenuShortcutsHeaderDataTable
    
    Private tablespwm_FillMenuShortcutsDetail As spwm_FillMenuShortcutsDetailDataTable
    
    Private tablespwm_getGrpOfUsersParams As spwm_getGrpOfUsersParamsDataTable
    
    Private tablespwm_LoginHistory As spwm_LoginHistoryDataTable
    
    Private tablespwm_Getwservices As spwm_GetwservicesDataTable
    
    Private tabledtThirdParyType As dtThirdParyTypeDataTable
    
    Private tabledtDeviceType As dtDeviceTypeDataTable
    
    Private relationNewsEvents_SubNewsEvents As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spPrm_GetParameter() As spPrm_GetParameterDataTable
        Get
            Return Me.tablespPrm_GetParameter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_NewsEvents() As spwm_NewsEventsDataTable
        Get
            Return Me.tablespwm_NewsEvents
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_SubNewsEvents() As spwm_SubNewsEventsDataTable
        Get
            Return Me.tablespwm_SubNewsEvents
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_SubNewsEventsImages() As spwm_SubNewsEventsImagesDataTable
        Get
            Return Me.tablespwm_SubNewsEventsImages
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_GetRegistrationsProfiles() As spwm_GetRegistrationsProfilesDataTable
        Get
            Return Me.tablespwm_GetRegistrationsProfiles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillAboutUs() As spwm_FillAboutUsDataTable
        Get
            Return Me.tablespwm_FillAboutUs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_GetProfilesToSendNotif() As spwm_GetProfilesToSendNotifDataTable
        Get
            Return Me.tablespwm_GetProfilesToSendNotif
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_NotificationsHistory() As spwm_NotificationsHistoryDataTable
        Get
            Return Me.tablespwm_NotificationsHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_GetRegProfilesTokens() As spwm_GetRegProfilesTokensDataTable
        Get
            Return Me.tablespwm_GetRegProfilesTokens
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_GetRegProfilesParams() As spwm_GetRegProfilesParamsDataTable
        Get
            Return Me.tablespwm_GetRegProfilesParams
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillRecMop() As spwm_FillRecMopDataTable
        Get
            Return Me.tablespwm_FillRecMop
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getLoginNames() As spwm_getLoginNamesDataTable
        Get
            Return Me.tablespwm_getLoginNames
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getMenuSecurity() As spwm_getMenuSecurityDataTable
        Get
            Return Me.tablespwm_getMenuSecurity
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getModules() As spwm_getModulesDataTable
        Get
            Return Me.tablespwm_getModules
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getstdmodulesnav() As spwm_getstdmodulesnavDataTable
        Get
            Return Me.tablespwm_getstdmodulesnav
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getallstdmenus() As spwm_getallstdmenusDataTable
        Get
            Return Me.tablespwm_getallstdmenus
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_GetAllReportLayoutByMenu() As spwm_GetAllReportLayoutByMenuDataTable
        Get
            Return Me.tablespwm_GetAllReportLayoutByMenu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getstdsubreports() As spwm_getstdsubreportsDataTable
        Get
            Return Me.tablespwm_getstdsubreports
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillRetMop() As spwm_FillRetMopDataTable
        Get
            Return Me.tablespwm_FillRetMop
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_GeneralParameters() As spwm_GeneralParametersDataTable
        Get
            Return Me.tablespwm_GeneralParameters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillCompanyParameters() As spwm_FillCompanyParametersDataTable
        Get
            Return Me.tablespwm_FillCompanyParameters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getSecPos() As spwm_getSecPosDataTable
        Get
            Return Me.tablespwm_getSecPos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_rptOfflineSyncHistory() As spwm_rptOfflineSyncHistoryDataTable
        Get
            Return Me.tablespwm_rptOfflineSyncHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_getShelfStockTrx() As spwm_getShelfStockTrxDataTable
        Get
            Return Me.tablespwm_getShelfStockTrx
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_compareShelfStockTrx() As spwm_compareShelfStockTrxDataTable
        Get
            Return Me.tablespwm_compareShelfStockTrx
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillShelfStockTemplateHeader() As spwm_FillShelfStockTemplateHeaderDataTable
        Get
            Return Me.tablespwm_FillShelfStockTemplateHeader
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property spwm_FillShelfStockTemplateDetail() As spwm_FillShelfStockTemplateDetailDataTable
        Get
            Return Me.tablespwm_FillShelfStockTemplateDetail
        End Get
    End Property
    
End Class
