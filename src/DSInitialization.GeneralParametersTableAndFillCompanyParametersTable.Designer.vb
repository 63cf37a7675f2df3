Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GeneralParametersDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GeneralParametersRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_GeneralParametersRow(ByVal row As spwm_GeneralParametersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_GeneralParametersRow( _
                    ByVal gp_WebsiteURL As String,  _
                    ByVal gp_ImagesLocalPath As String,  _
                    ByVal gp_MainImagesLocalPath As String,  _
                    ByVal gp_FacebookURL As String,  _
                    ByVal gp_Twitter As String,  _
                    ByVal gp_TrxCount As Integer,  _
                    ByVal gp_ProcessSO As Boolean,  _
                    ByVal gp_AddUser As String,  _
                    ByVal gp_AddDate As Date,  _
                    ByVal gp_UpdUser As String,  _
                    ByVal gp_UpdDate As Date,  _
                    ByVal gp_FirstDayOfWeek As Integer,  _
                    ByVal gp_UploadedVoiceNotesLocalPath As String,  _
                    ByVal gp_UploadedImagesLocalPath As String,  _
                    ByVal gp_gpsSaveTrx As Integer,  _
                    ByVal gp_gpsCheckInOut As Integer,  _
                    ByVal gp_InvQrCodeImagesLocalPath As String) As spwm_GeneralParametersRow
            Dim rowspwm_GeneralParametersRow As spwm_GeneralParametersRow = CType(Me.NewRow,spwm_GeneralParametersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, gp_WebsiteURL, gp_ImagesLocalPath, gp_MainImagesLocalPath, gp_FacebookURL, gp_Twitter, gp_TrxCount, gp_ProcessSO, gp_AddUser, gp_AddDate, gp_UpdUser, gp_UpdDate, gp_FirstDayOfWeek, gp_UploadedVoiceNotesLocalPath, gp_UploadedImagesLocalPath, gp_gpsSaveTrx, gp_gpsCheckInOut, gp_InvQrCodeImagesLocalPath}
            rowspwm_GeneralParametersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_GeneralParametersRow)
            Return rowspwm_GeneralParametersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBygp_Seq(ByVal gp_Seq As Integer) As spwm_GeneralParametersRow
            Return CType(Me.Rows.Find(New Object() {gp_Seq}),spwm_GeneralParametersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_GeneralParametersDataTable = CType(MyBase.Clone,spwm_GeneralParametersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_GeneralParametersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columngp_Seq = MyBase.Columns("gp_Seq")
            Me.columngp_WebsiteURL = MyBase.Columns("gp_WebsiteURL")
            Me.columngp_ImagesLocalPath = MyBase.Columns("gp_ImagesLocalPath")
            Me.columngp_MainImagesLocalPath = MyBase.Columns("gp_MainImagesLocalPath")
            Me.columngp_FacebookURL = MyBase.Columns("gp_FacebookURL")
            Me.columngp_Twitter = MyBase.Columns("gp_Twitter")
            Me.columngp_TrxCount = MyBase.Columns("gp_TrxCount")
            Me.columngp_ProcessSO = MyBase.Columns("gp_ProcessSO")
            Me.columngp_AddUser = MyBase.Columns("gp_AddUser")
            Me.columngp_AddDate = MyBase.Columns("gp_AddDate")
            Me.columngp_UpdUser = MyBase.Columns("gp_UpdUser")
            Me.columngp_UpdDate = MyBase.Columns("gp_UpdDate")
            Me.columngp_FirstDayOfWeek = MyBase.Columns("gp_FirstDayOfWeek")
            Me.columngp_UploadedVoiceNotesLocalPath = MyBase.Columns("gp_UploadedVoiceNotesLocalPath")
            Me.columngp_UploadedImagesLocalPath = MyBase.Columns("gp_UploadedImagesLocalPath")
            Me.columngp_gpsSaveTrx = MyBase.Columns("gp_gpsSaveTrx")
            Me.columngp_gpsCheckInOut = MyBase.Columns("gp_gpsCheckInOut")
            Me.columngp_InvQrCodeImagesLocalPath = MyBase.Columns("gp_InvQrCodeImagesLocalPath")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columngp_Seq = New Global.System.Data.DataColumn("gp_Seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_Seq)
            Me.columngp_WebsiteURL = New Global.System.Data.DataColumn("gp_WebsiteURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_WebsiteURL)
            Me.columngp_ImagesLocalPath = New Global.System.Data.DataColumn("gp_ImagesLocalPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_ImagesLocalPath)
            Me.columngp_MainImagesLocalPath = New Global.System.Data.DataColumn("gp_MainImagesLocalPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_MainImagesLocalPath)
            Me.columngp_FacebookURL = New Global.System.Data.DataColumn("gp_FacebookURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_FacebookURL)
            Me.columngp_Twitter = New Global.System.Data.DataColumn("gp_Twitter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_Twitter)
            Me.columngp_TrxCount = New Global.System.Data.DataColumn("gp_TrxCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_TrxCount)
            Me.columngp_ProcessSO = New Global.System.Data.DataColumn("gp_ProcessSO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_ProcessSO)
            Me.columngp_AddUser = New Global.System.Data.DataColumn("gp_AddUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_AddUser)
            Me.columngp_AddDate = New Global.System.Data.DataColumn("gp_AddDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_AddDate)
            Me.columngp_UpdUser = New Global.System.Data.DataColumn("gp_UpdUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_UpdUser)
            Me.columngp_UpdDate = New Global.System.Data.DataColumn("gp_UpdDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_UpdDate)
            Me.columngp_FirstDayOfWeek = New Global.System.Data.DataColumn("gp_FirstDayOfWeek", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_FirstDayOfWeek)
            Me.columngp_UploadedVoiceNotesLocalPath = New Global.System.Data.DataColumn("gp_UploadedVoiceNotesLocalPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_UploadedVoiceNotesLocalPath)
            Me.columngp_UploadedImagesLocalPath = New Global.System.Data.DataColumn("gp_UploadedImagesLocalPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_UploadedImagesLocalPath)
            Me.columngp_gpsSaveTrx = New Global.System.Data.DataColumn("gp_gpsSaveTrx", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_gpsSaveTrx)
            Me.columngp_gpsCheckInOut = New Global.System.Data.DataColumn("gp_gpsCheckInOut", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_gpsCheckInOut)
            Me.columngp_InvQrCodeImagesLocalPath = New Global.System.Data.DataColumn("gp_InvQrCodeImagesLocalPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngp_InvQrCodeImagesLocalPath)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columngp_Seq}, true))
            Me.columngp_Seq.AutoIncrement = true
            Me.columngp_Seq.AutoIncrementSeed = -1
            Me.columngp_Seq.AutoIncrementStep = -1
            Me.columngp_Seq.AllowDBNull = false
            Me.columngp_Seq.Unique = true
            Me.columngp_WebsiteURL.MaxLength = 300
            Me.columngp_ImagesLocalPath.MaxLength = 300
            Me.columngp_MainImagesLocalPath.MaxLength = 300
            Me.columngp_FacebookURL.MaxLength = 300
            Me.columngp_Twitter.MaxLength = 300
            Me.columngp_AddUser.MaxLength = 10
            Me.columngp_UpdUser.MaxLength = 10
            Me.columngp_UploadedVoiceNotesLocalPath.MaxLength = 300
            Me.columngp_UploadedImagesLocalPath.MaxLength = 300
            Me.columngp_InvQrCodeImagesLocalPath.MaxLength = 300
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_GeneralParametersRow() As spwm_GeneralParametersRow
            Return CType(Me.NewRow,spwm_GeneralParametersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_GeneralParametersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_GeneralParametersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_GeneralParametersRowChanged(Me, New spwm_GeneralParametersRowChangeEvent(CType(e.Row,spwm_GeneralParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent spwm_GeneralParametersRowChanging(Me, New spwm_GeneralParametersRowChangeEvent(CType(e.Row,spwm_GeneralParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent spwm_GeneralParametersRowDeleted(Me, New spwm_GeneralParametersRowChangeEvent(CType(e.Row,spwm_GeneralParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent spwm_GeneralParametersRowDeleting(Me, New spwm_GeneralParametersRowChangeEvent(CType(e.Row,spwm_GeneralParametersRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removespwm_GeneralParametersRow(ByVal row As spwm_GeneralParametersRow)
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
            attribute2.FixedValue = "spwm_GeneralParametersDataTable"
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
    Partial Public Class spwm_FillCompanyParametersDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_FillCompanyParametersRow)
        
        Private columnfk_Cmp_Seq As Global.System.Data.DataColumn
        
        Private columnpar_ItemaUdf As Global.System.Data.DataColumn
        
        Private columnpar_ItemaSdUdf As Global.System.Data.DataColumn
        
        Private columnpar_AddUser As Global.System.Data.DataColumn
        
        Private columnpar_AddDate As Global.System.Data.DataColumn
        
        Private columnpar_UpdUser As Global.System.Data.DataColumn
        
        Private columnpar_UpdDate As Global.System.Data.DataColumn
        
        Private columncompany As Global.System.Data.DataColumn
        
        Private columnfk_df_wa_code As Global.System.Data.DataColumn
        
        Private columnwa_name As Global.System.Data.DataColumn
        
        Private columnfk_df_bat_code As Global.System.Data.DataColumn
        
        Private columnbat_name As Global.System.Data.DataColumn
        
        Private columnInvAccCmpSeq As Global.System.Data.DataColumn
        
        Private columnfk_df_ps_code As Global.System.Data.DataColumn
        
        Private columnps_name As Global.System.Data.DataColumn
        
        Private columnpar_DfSOUsername As Global.System.Data.DataColumn
        
        Private columnpar_AllCust As Global.System.Data.DataColumn
        
        Private columnpar_AllowSoEditing As Global.System.Data.DataColumn
        
        Private columnpar_ItemUOM As Global.System.Data.DataColumn
        
        Private columnpar_dfOnAccountMOP As Global.System.Data.DataColumn
        
        Private columnpar_dfCashMOP As Global.System.Data.DataColumn
        
        Private columnpar_InvRemark As Global.System.Data.DataColumn
        
        Private columnpar_MaxLoggedInDevices As Global.System.Data.DataColumn
        
        Private columnfk_consignment_wa_code As Global.System.Data.DataColumn
        
        Private columnwa_name_consignment As Global.System.Data.DataColumn
        
        Private columninvt_id As Global.System.Data.DataColumn
        
        Private columninvt_name As Global.System.Data.DataColumn
        
        Private columnfk_Reqtransfer_wa_code As Global.System.Data.DataColumn
        
        Private columnwa_name_Reqtransfer As Global.System.Data.DataColumn
        
        Private columnre_id As Global.System.Data.DataColumn
        
        Private columnre_name As Global.System.Data.DataColumn
        
        Private columnpar_printPdfCR As Global.System.Data.DataColumn
        
        Private columnpar_EnableCounterInv As Global.System.Data.DataColumn
        
        Private columnExistsCounter As Global.System.Data.DataColumn
        
        Private columnpar_dfCashMOP2 As Global.System.Data.DataColumn
        
        Private columnpar_DefBtPaperWidth As Global.System.Data.DataColumn
        
        Private columncp_PDCInReiceipt As Global.System.Data.DataColumn
        
        Private columnpar_promDiscFreeQty As Global.System.Data.DataColumn
        
        Private columnpar_FilterMOPByMachineID As Global.System.Data.DataColumn
        
        Private columnpar_hideCustomerCreditLimit As Global.System.Data.DataColumn
        
        Private columnpar_printerType As Global.System.Data.DataColumn
        
        Private columnpar_printerPaperWidth As Global.System.Data.DataColumn
        
        Private columnpar_showItemListPic As Global.System.Data.DataColumn
        
        Private columnpar_BarcodeMaxLen As Global.System.Data.DataColumn
        
        Private columnpar_DefScanOpt As Global.System.Data.DataColumn
        
        Private columnpar_printSerialInv As Global.System.Data.DataColumn
        
        Private columnpar_ChangeCurSO As Global.System.Data.DataColumn
        
        Private columnpar_SoCust_fl_step_seq As Global.System.Data.DataColumn
        
        Private columnpar_SoSls_fl_step_seq As Global.System.Data.DataColumn
        
        Private columnsoCustFLStepDesc As Global.System.Data.DataColumn
        
        Private columnsoSlsFLStepDesc As Global.System.Data.DataColumn
        
        Private columnfk_salesReturn_invt_id As Global.System.Data.DataColumn
        
        Private columnsalesReturn_invt_name As Global.System.Data.DataColumn
        
        Private columnfk_salesReplace_invt_id As Global.System.Data.DataColumn
        
        Private columnsalesReplace_invt_name As Global.System.Data.DataColumn
        
        Private columnpar_enableSpecialPromotion As Global.System.Data.DataColumn
        
        Private columnpar_showAltName As Global.System.Data.DataColumn
        
        Private columnpar_ForceEnableLocation As Global.System.Data.DataColumn
        
        Private columnJCAccCmpSeq As Global.System.Data.DataColumn
        
        Private columnpar_FilterByPosBranch As Global.System.Data.DataColumn
        
        Private columnpar_ApplyPricePromotionByBracketQty As Global.System.Data.DataColumn
        
        Private columnpar_uniqueSessionPC As Global.System.Data.DataColumn
        
        Private columnpar_blockCustSO As Global.System.Data.DataColumn
        
        Private columnfk_invRet_re_id As Global.System.Data.DataColumn
        
        Private columninvRet_re_name As Global.System.Data.DataColumn
        
        Private columnpar_prepareOfflineData As Global.System.Data.DataColumn
        
        Private columnpar_SalesByInvoiceType As Global.System.Data.DataColumn
        
        Private columnpar_ShelfStockCountTemplateBy As Global.System.Data.DataColumn
        
        Private columnExistsShelfStockCountTemplate As Global.System.Data.DataColumn
        
        Private columnpar_offlineSync As Global.System.Data.DataColumn
        
        Private columnpar_statisticsCur As Global.System.Data.DataColumn
        
        Private columnpar_prepareOfflineDataUnsettledTrx As Global.System.Data.DataColumn
        
        Private columnpar_itemsSortingOrderBy As Global.System.Data.DataColumn
        
        Private columnpar_changeWSLocalURL As Global.System.Data.DataColumn
        
        Private columnpar_nearbyRadius As Global.System.Data.DataColumn
        
        Private columnpar_StatisticsUOM As Global.System.Data.DataColumn
        
        Private columnpar_WDPrepareAndDeliver As Global.System.Data.DataColumn
        
        Private columnpar_WDShowItemListPic As Global.System.Data.DataColumn
        
        Private columnpar_mandRecSignature As Global.System.Data.DataColumn
        
        Private columnfk_RSRGen_step_seq As Global.System.Data.DataColumn
        
        Private columnRSRGenFlStepDesc As Global.System.Data.DataColumn
        
        Private columnfk_WhsDelRet_plate As Global.System.Data.DataColumn
        
        Private columnfk_cashINV_pc_code As Global.System.Data.DataColumn
        
        Private columncashInv_pc_name As Global.System.Data.DataColumn
        
        Private columncashInv_pc_ttc As Global.System.Data.DataColumn
        
        Public Event spwm_FillCompanyParametersRowChanging As spwm_FillCompanyParametersRowChangeEventHandler
        
        Public Event spwm_FillCompanyParametersRowChanged As spwm_FillCompanyParametersRowChangeEventHandler
        
        Public Event spwm_FillCompanyParametersRowDeleting As spwm_FillCompanyParametersRowChangeEventHandler
        
        Public Event spwm_FillCompanyParametersRowDeleted As spwm_FillCompanyParametersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spwm_FillCompanyParameters"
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
        Public ReadOnly Property fk_Cmp_SeqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_Cmp_Seq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_ItemaUdfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_ItemaUdf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_ItemaSdUdfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_ItemaSdUdf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_AddUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_AddUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_AddDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_AddDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_UpdUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_UpdUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property par_UpdDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpar_UpdDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property companyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_df_wa_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_df_wa_code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property wa_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwa_name
            End Get
        End Property
        
    End Class
    
End Class
