Namespace DSInitializationTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class spwm_GeneralParametersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spwm_GeneralParameters"
            tableMapping.ColumnMappings.Add("gp_Seq", "gp_Seq")
            tableMapping.ColumnMappings.Add("gp_WebsiteURL", "gp_WebsiteURL")
            tableMapping.ColumnMappings.Add("gp_ImagesLocalPath", "gp_ImagesLocalPath")
            tableMapping.ColumnMappings.Add("gp_MainImagesLocalPath", "gp_MainImagesLocalPath")
            tableMapping.ColumnMappings.Add("gp_FacebookURL", "gp_FacebookURL")
            tableMapping.ColumnMappings.Add("gp_Twitter", "gp_Twitter")
            tableMapping.ColumnMappings.Add("gp_TrxCount", "gp_TrxCount")
            tableMapping.ColumnMappings.Add("gp_ProcessSO", "gp_ProcessSO")
            tableMapping.ColumnMappings.Add("gp_AddUser", "gp_AddUser")
            tableMapping.ColumnMappings.Add("gp_AddDate", "gp_AddDate")
            tableMapping.ColumnMappings.Add("gp_UpdUser", "gp_UpdUser")
            tableMapping.ColumnMappings.Add("gp_UpdDate", "gp_UpdDate")
            tableMapping.ColumnMappings.Add("gp_FirstDayOfWeek", "gp_FirstDayOfWeek")
            tableMapping.ColumnMappings.Add("gp_UploadedVoiceNotesLocalPath", "gp_UploadedVoiceNotesLocalPath")
            tableMapping.ColumnMappings.Add("gp_UploadedImagesLocalPath", "gp_UploadedImagesLocalPath")
            tableMapping.ColumnMappings.Add("gp_gpsSaveTrx", "gp_gpsSaveTrx")
            tableMapping.ColumnMappings.Add("gp_gpsCheckInOut", "gp_gpsCheckInOut")
            tableMapping.ColumnMappings.Add("gp_InvQrCodeImagesLocalPath", "gp_InvQrCodeImagesLocalPath")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.dalreria_mobile_devConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spwm_GeneralParameters"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSInitialization.spwm_GeneralParametersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DSInitialization.spwm_GeneralParametersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DSInitialization.spwm_GeneralParametersDataTable = New DSInitialization.spwm_GeneralParametersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class spwm_FillCompanyParametersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "spwm_FillCompanyParameters"
            tableMapping.ColumnMappings.Add("fk_Cmp_Seq", "fk_Cmp_Seq")
            tableMapping.ColumnMappings.Add("par_ItemaUdf", "par_ItemaUdf")
            tableMapping.ColumnMappings.Add("par_ItemaSdUdf", "par_ItemaSdUdf")
            tableMapping.ColumnMappings.Add("par_AddUser", "par_AddUser")
            tableMapping.ColumnMappings.Add("par_AddDate", "par_AddDate")
            tableMapping.ColumnMappings.Add("par_UpdUser", "par_UpdUser")
            tableMapping.ColumnMappings.Add("par_UpdDate", "par_UpdDate")
            tableMapping.ColumnMappings.Add("company", "company")
            tableMapping.ColumnMappings.Add("fk_df_wa_code", "fk_df_wa_code")
            tableMapping.ColumnMappings.Add("wa_name", "wa_name")
            tableMapping.ColumnMappings.Add("fk_df_bat_code", "fk_df_bat_code")
            tableMapping.ColumnMappings.Add("bat_name", "bat_name")
            tableMapping.ColumnMappings.Add("InvAccCmpSeq", "InvAccCmpSeq")
            tableMapping.ColumnMappings.Add("fk_df_ps_code", "fk_df_ps_code")
            tableMapping.ColumnMappings.Add("ps_name", "ps_name")
            tableMapping.ColumnMappings.Add("par_DfSOUsername", "par_DfSOUsername")
            tableMapping.ColumnMappings.Add("par_AllCust", "par_AllCust")
            tableMapping.ColumnMappings.Add("par_AllowSoEditing", "par_AllowSoEditing")
            tableMapping.ColumnMappings.Add("par_ItemUOM", "par_ItemUOM")
            tableMapping.ColumnMappings.Add("par_dfOnAccountMOP", "par_dfOnAccountMOP")
            tableMapping.ColumnMappings.Add("par_dfCashMOP", "par_dfCashMOP")
            tableMapping.ColumnMappings.Add("par_InvRemark", "par_InvRemark")
            tableMapping.ColumnMappings.Add("par_MaxLoggedInDevices", "par_MaxLoggedInDevices")
            tableMapping.ColumnMappings.Add("fk_consignment_wa_code", "fk_consignment_wa_code")
            tableMapping.ColumnMappings.Add("wa_name_consignment", "wa_name_consignment")
            tableMapping.ColumnMappings.Add("invt_id", "invt_id")
            tableMapping.ColumnMappings.Add("invt_name", "invt_name")
            tableMapping.ColumnMappings.Add("fk_Reqtransfer_wa_code", "fk_Reqtransfer_wa_code")
            tableMapping.ColumnMappings.Add("wa_name_Reqtransfer", "wa_name_Reqtransfer")
            tableMapping.ColumnMappings.Add("re_id", "re_id")
            tableMapping.ColumnMappings.Add("re_name", "re_name")
            tableMapping.ColumnMappings.Add("par_printPdfCR", "par_printPdfCR")
            tableMapping.ColumnMappings.Add("par_EnableCounterInv", "par_EnableCounterInv")
            tableMapping.ColumnMappings.Add("ExistsCounter", "ExistsCounter")
            tableMapping.ColumnMappings.Add("par_dfCashMOP2", "par_dfCashMOP2")
            tableMapping.ColumnMappings.Add("par_DefBtPaperWidth", "par_DefBtPaperWidth")
            tableMapping.ColumnMappings.Add("cp_PDCInReiceipt", "cp_PDCInReiceipt")
            tableMapping.ColumnMappings.Add("par_promDiscFreeQty", "par_promDiscFreeQty")
            tableMapping.ColumnMappings.Add("par_FilterMOPByMachineID", "par_FilterMOPByMachineID")
            tableMapping.ColumnMappings.Add("par_hideCustomerCreditLimit", "par_hideCustomerCreditLimit")
            tableMapping.ColumnMappings.Add("par_printerType", "par_printerType")
            tableMapping.ColumnMappings.Add("par_printerPaperWidth", "par_printerPaperWidth")
            tableMapping.ColumnMappings.Add("par_showItemListPic", "par_showItemListPic")
            tableMapping.ColumnMappings.Add("par_BarcodeMaxLen", "par_BarcodeMaxLen")
            tableMapping.ColumnMappings.Add("par_DefScanOpt", "par_DefScanOpt")
            tableMapping.ColumnMappings.Add("par_printSerialInv", "par_printSerialInv")
            tableMapping.ColumnMappings.Add("par_ChangeCurSO", "par_ChangeCurSO")
            tableMapping.ColumnMappings.Add("par_SoCust_fl_step_seq", "par_SoCust_fl_step_seq")
            tableMapping.ColumnMappings.Add("par_SoSls_fl_step_seq", "par_SoSls_fl_step_seq")
            tableMapping.ColumnMappings.Add("soCustFLStepDesc", "soCustFLStepDesc")
            tableMapping.ColumnMappings.Add("soSlsFLStepDesc", "soSlsFLStepDesc")
            tableMapping.ColumnMappings.Add("fk_salesReturn_invt_id", "fk_salesReturn_invt_id")
            tableMapping.ColumnMappings.Add("salesReturn_invt_name", "salesReturn_invt_name")
            tableMapping.ColumnMappings.Add("fk_salesReplace_invt_id", "fk_salesReplace_invt_id")
            tableMapping.ColumnMappings.Add("salesReplace_invt_name", "salesReplace_invt_name")
            tableMapping.ColumnMappings.Add("par_enableSpecialPromotion", "par_enableSpecialPromotion")
            tableMapping.ColumnMappings.Add("par_showAltName", "par_showAltName")
            tableMapping.ColumnMappings.Add("par_ForceEnableLocation", "par_ForceEnableLocation")
            tableMapping.ColumnMappings.Add("JCAccCmpSeq", "JCAccCmpSeq")
            tableMapping.ColumnMappings.Add("par_FilterByPosBranch", "par_FilterByPosBranch")
            tableMapping.ColumnMappings.Add("par_ApplyPricePromotionByBracketQty", "par_ApplyPricePromotionByBracketQty")
            tableMapping.ColumnMappings.Add("par_uniqueSessionPC", "par_uniqueSessionPC")
            tableMapping.ColumnMappings.Add("par_blockCustSO", "par_blockCustSO")
            tableMapping.ColumnMappings.Add("fk_invRet_re_id", "fk_invRet_re_id")
            tableMapping.ColumnMappings.Add("invRet_re_name", "invRet_re_name")
            tableMapping.ColumnMappings.Add("par_prepareOfllineData", "par_prepareOfflineData")
            tableMapping.ColumnMappings.Add("par_SalesByInvoiceType", "par_SalesByInvoiceType")
            tableMapping.ColumnMappings.Add("par_ShelfStockCountTemplateBy", "par_ShelfStockCountTemplateBy")
            tableMapping.ColumnMappings.Add("ExistsShelfStockCountTemplate", "ExistsShelfStockCountTemplate")
            tableMapping.ColumnMappings.Add("par_offlineSync", "par_offlineSync")
            tableMapping.ColumnMappings.Add("par_prepareOfflineDataUnsettledTrx", "par_prepareOfflineDataUnsettledTrx")
            tableMapping.ColumnMappings.Add("par_itemsSortingOrderBy", "par_itemsSortingOrderBy")
            tableMapping.ColumnMappings.Add("par_changeWSLocalURL", "par_changeWSLocalURL")
            tableMapping.ColumnMappings.Add("par_StatisticsUOM", "par_StatisticsUOM")
            tableMapping.ColumnMappings.Add("par_WDPrepareAndDeliver", "par_WDPrepareAndDeliver")
            tableMapping.ColumnMappings.Add("par_WDShowItemListPic", "par_WDShowItemListPic")
            tableMapping.ColumnMappings.Add("par_mandRecSignature", "par_mandRecSignature")
            tableMapping.ColumnMappings.Add("fk_RSRGen_step_seq", "fk_RSRGen_step_seq")
            tableMapping.ColumnMappings.Add("RSRGenFlStepDesc", "RSRGenFlStepDesc")
            tableMapping.ColumnMappings.Add("fk_WhsDelRet_plate", "fk_WhsDelRet_plate")
            tableMapping.ColumnMappings.Add("fk_cashINV_pc_code", "fk_cashINV_pc_code")
            tableMapping.ColumnMappings.Add("cashInv_pc_name", "cashInv_pc_name")
            tableMapping.ColumnMappings.Add("cashInv_pc_ttc", "cashInv_pc_ttc")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.dalreria_mobile_devConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "dbo.spwm_FillCompanyParameters"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@intCurrentID", Global.System.Data.SqlDbType.Decimal, 9, Global.System.Data.ParameterDirection.Input, 18, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@intNavType", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSInitialization.spwm_FillCompanyParametersDataTable, ByVal intCurrentID As Global.System.Nullable(Of Decimal), ByVal intNavType As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (intCurrentID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(intCurrentID.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (intNavType.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(intNavType.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal intCurrentID As Global.System.Nullable(Of Decimal), ByVal intNavType As Global.System.Nullable(Of Integer)) As DSInitialization.spwm_FillCompanyParametersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (intCurrentID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(intCurrentID.Value,Decimal)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (intNavType.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(intNavType.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DSInitialization.spwm_FillCompanyParametersDataTable = New DSInitialization.spwm_FillCompanyParametersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
