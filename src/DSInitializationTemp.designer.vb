Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetRegProfilesParamsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spwm_GetRegProfilesParamsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_pendingInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_pendingInv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_AccessReqTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_AccessReqTransfer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_InvItemsAvQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_InvItemsAvQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JDBrCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJDBrCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JDBrNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJDBrName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_printerTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_printerType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_printerPaperWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_printerPaperWidth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_HideQtyBtnPhyCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_HideQtyBtnPhyC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_fdPcWhsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_fdPcWhs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_SDActivateOfflineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_SDActivateOffline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_OfflinePrintSpcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_OfflinePrintSpc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_defaultCmpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_defaultCmp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_MaxOffRecDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_MaxOffRecDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_MaxOffSendDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_MaxOffSendDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rgp_showCustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrgp_showCust
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_sal_wa_codeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_sal_wa_code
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As spwm_GetRegProfilesParamsRow
            Get
                Return CType(Me.Rows(index),spwm_GetRegProfilesParamsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesParamsRowChanging As spwm_GetRegProfilesParamsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesParamsRowChanged As spwm_GetRegProfilesParamsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesParamsRowDeleting As spwm_GetRegProfilesParamsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event spwm_GetRegProfilesParamsRowDeleted As spwm_GetRegProfilesParamsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addspwm_GetRegProfilesParamsRow(ByVal row As spwm_GetRegProfilesParamsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addspwm_GetRegProfilesParamsRow(ByVal fk_rg_id As Integer, ByVal CmpCode As String, ByVal fk_cmp_seq As Integer, ByVal wa_name As String, ByVal fk_wa_code As String, ByVal AuxName As String, ByVal fk_aux_id As Integer, ByVal fk_ps_code As String, ByVal POSName As String, ByVal fk_bat_code As String, ByVal BatchName As String, ByVal AccCmpSeq As Integer, ByVal RpauxUsername As String, ByVal RpauxPassword As String, ByVal rgp_ProfileDescription As String, ByVal rgp_SOUsername As String, ByVal rgp_MachineID As Integer, ByVal rgp_ShiftNo As Integer, ByVal rgp_ShowItemAvailableQty As Boolean, ByVal rgp_AccessInvoice As Boolean, ByVal rgp_AccessReceipt As Boolean, ByVal rgp_AccessSalesOrder As Boolean, ByVal rgp_AccessSalesNote As Boolean, ByVal rgp_AccessTimeSheet As Boolean, ByVal rgp_AccessRequestReturn As Boolean, ByVal rgp_SOPrintLayout As Integer, ByVal rgp_AccessConsignment As Boolean, ByVal rgp_AccessConsignmentReturn As Boolean, ByVal rgp_pendingInv As Boolean, ByVal rgp_AccessReqTransfer As Boolean, ByVal rgp_InvItemsAvQty As Integer, ByVal JDBrCode As String, ByVal JDBrName As String, ByVal rgp_printerType As String, ByVal rgp_printerPaperWidth As Decimal, ByVal rgp_HideQtyBtnPhyC As Boolean, ByVal rgp_fdPcWhs As Boolean, ByVal rgp_SDActivateOffline As Boolean, ByVal rgp_OfflinePrintSpc As Boolean, ByVal rgp_defaultCmp As Boolean, ByVal rgp_MaxOffRecDate As Date, ByVal rgp_MaxOffSendDate As Date, ByVal rgp_showCust As Integer, ByVal fk_sal_wa_code As String) As spwm_GetRegProfilesParamsRow
            Dim rowspwm_GetRegProfilesParamsRow As spwm_GetRegProfilesParamsRow = CType(Me.NewRow,spwm_GetRegProfilesParamsRow)
            Dim columnValuesArray() As Object = New Object() {fk_rg_id, Nothing, CmpCode, fk_cmp_seq, wa_name, fk_wa_code, AuxName, fk_aux_id, fk_ps_code, POSName, fk_bat_code, BatchName, AccCmpSeq, RpauxUsername, RpauxPassword, rgp_ProfileDescription, rgp_SOUsername, rgp_MachineID, rgp_ShiftNo, rgp_ShowItemAvailableQty, rgp_AccessInvoice, rgp_AccessReceipt, rgp_AccessSalesOrder, rgp_AccessSalesNote, rgp_AccessTimeSheet, rgp_AccessRequestReturn, rgp_SOPrintLayout, rgp_AccessConsignment, rgp_AccessConsignmentReturn, rgp_pendingInv, rgp_AccessReqTransfer, rgp_InvItemsAvQty, JDBrCode, JDBrName, rgp_printerType, rgp_printerPaperWidth, rgp_HideQtyBtnPhyC, rgp_fdPcWhs, rgp_SDActivateOffline, rgp_OfflinePrintSpc, rgp_defaultCmp, rgp_MaxOffRecDate, rgp_MaxOffSendDate, rgp_showCust, fk_sal_wa_code}
            rowspwm_GetRegProfilesParamsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowspwm_GetRegProfilesParamsRow)
            Return rowspwm_GetRegProfilesParamsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByrgp_id(ByVal rgp_id As Integer) As spwm_GetRegProfilesParamsRow
            Return CType(Me.Rows.Find(New Object() {rgp_id}),spwm_GetRegProfilesParamsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spwm_GetRegProfilesParamsDataTable = CType(MyBase.Clone,spwm_GetRegProfilesParamsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spwm_GetRegProfilesParamsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfk_rg_id = MyBase.Columns("fk_rg_id")
            Me.columnrgp_id = MyBase.Columns("rgp_id")
            Me.columnCmpCode = MyBase.Columns("CmpCode")
            Me.columnfk_cmp_seq = MyBase.Columns("fk_cmp_seq")
            Me.columnwa_name = MyBase.Columns("wa_name")
            Me.columnfk_wa_code = MyBase.Columns("fk_wa_code")
            Me.columnAuxName = MyBase.Columns("AuxName")
            Me.columnfk_aux_id = MyBase.Columns("fk_aux_id")
            Me.columnfk_ps_code = MyBase.Columns("fk_ps_code")
            Me.columnPOSName = MyBase.Columns("POSName")
            Me.columnfk_bat_code = MyBase.Columns("fk_bat_code")
            Me.columnBatchName = MyBase.Columns("BatchName")
            Me.columnAccCmpSeq = MyBase.Columns("AccCmpSeq")
            Me.columnRpauxUsername = MyBase.Columns("RpauxUsername")
            Me.columnRpauxPassword = MyBase.Columns("RpauxPassword")
            Me.columnrgp_ProfileDescription = MyBase.Columns("rgp_ProfileDescription")
            Me.columnrgp_SOUsername = MyBase.Columns("rgp_SOUsername")
            Me.columnrgp_MachineID = MyBase.Columns("rgp_MachineID")
            Me.columnrgp_ShiftNo = MyBase.Columns("rgp_ShiftNo")
            Me.columnrgp_ShowItemAvailableQty = MyBase.Columns("rgp_ShowItemAvailableQty")
            Me.columnrgp_AccessInvoice = MyBase.Columns("rgp_AccessInvoice")
            Me.columnrgp_AccessReceipt = MyBase.Columns("rgp_AccessReceipt")
            Me.columnrgp_AccessSalesOrder = MyBase.Columns("rgp_AccessSalesOrder")
            Me.columnrgp_AccessSalesNote = MyBase.Columns("rgp_AccessSalesNote")
            Me.columnrgp_AccessTimeSheet = MyBase.Columns("rgp_AccessTimeSheet")
            Me.columnrgp_AccessRequestReturn = MyBase.Columns("rgp_AccessRequestReturn")
            Me.columnrgp_SOPrintLayout = MyBase.Columns("rgp_SOPrintLayout")
            Me.columnrgp_AccessConsignment = MyBase.Columns("rgp_AccessConsignment")
            Me.columnrgp_AccessConsignmentReturn = MyBase.Columns("rgp_AccessConsignmentReturn")
            Me.columnrgp_pendingInv = MyBase.Columns("rgp_pendingInv")
            Me.columnrgp_AccessReqTransfer = MyBase.Columns("rgp_AccessReqTransfer")
            Me.columnrgp_InvItemsAvQty = MyBase.Columns("rgp_InvItemsAvQty")
            Me.columnJDBrCode = MyBase.Columns("JDBrCode")
            Me.columnJDBrName = MyBase.Columns("JDBrName")
            Me.columnrgp_printerType = MyBase.Columns("rgp_printerType")
            Me.columnrgp_printerPaperWidth = MyBase.Columns("rgp_printerPaperWidth")
            Me.columnrgp_HideQtyBtnPhyC = MyBase.Columns("rgp_HideQtyBtnPhyC")
            Me.columnrgp_fdPcWhs = MyBase.Columns("rgp_fdPcWhs")
            Me.columnrgp_SDActivateOffline = MyBase.Columns("rgp_SDActivateOffline")
            Me.columnrgp_OfflinePrintSpc = MyBase.Columns("rgp_OfflinePrintSpc")
            Me.columnrgp_defaultCmp = MyBase.Columns("rgp_defaultCmp")
            Me.columnrgp_MaxOffRecDate = MyBase.Columns("rgp_MaxOffRecDate")
            Me.columnrgp_MaxOffSendDate = MyBase.Columns("rgp_MaxOffSendDate")
            Me.columnrgp_showCust = MyBase.Columns("rgp_showCust")
            Me.columnfk_sal_wa_code = MyBase.Columns("fk_sal_wa_code")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfk_rg_id = New Global.System.Data.DataColumn("fk_rg_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_rg_id)
            Me.columnrgp_id = New Global.System.Data.DataColumn("rgp_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_id)
            Me.columnCmpCode = New Global.System.Data.DataColumn("CmpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCmpCode)
            Me.columnfk_cmp_seq = New Global.System.Data.DataColumn("fk_cmp_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_cmp_seq)
            Me.columnwa_name = New Global.System.Data.DataColumn("wa_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwa_name)
            Me.columnfk_wa_code = New Global.System.Data.DataColumn("fk_wa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_wa_code)
            Me.columnAuxName = New Global.System.Data.DataColumn("AuxName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuxName)
            Me.columnfk_aux_id = New Global.System.Data.DataColumn("fk_aux_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_aux_id)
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
            Me.columnRpauxUsername = New Global.System.Data.DataColumn("RpauxUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRpauxUsername)
            Me.columnRpauxPassword = New Global.System.Data.DataColumn("RpauxPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRpauxPassword)
            Me.columnrgp_ProfileDescription = New Global.System.Data.DataColumn("rgp_ProfileDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_ProfileDescription)
            Me.columnrgp_SOUsername = New Global.System.Data.DataColumn("rgp_SOUsername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_SOUsername)
            Me.columnrgp_MachineID = New Global.System.Data.DataColumn("rgp_MachineID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_MachineID)
            Me.columnrgp_ShiftNo = New Global.System.Data.DataColumn("rgp_ShiftNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_ShiftNo)
            Me.columnrgp_ShowItemAvailableQty = New Global.System.Data.DataColumn("rgp_ShowItemAvailableQty", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_ShowItemAvailableQty)
            Me.columnrgp_AccessInvoice = New Global.System.Data.DataColumn("rgp_AccessInvoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessInvoice)
            Me.columnrgp_AccessReceipt = New Global.System.Data.DataColumn("rgp_AccessReceipt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessReceipt)
            Me.columnrgp_AccessSalesOrder = New Global.System.Data.DataColumn("rgp_AccessSalesOrder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessSalesOrder)
            Me.columnrgp_AccessSalesNote = New Global.System.Data.DataColumn("rgp_AccessSalesNote", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessSalesNote)
            Me.columnrgp_AccessTimeSheet = New Global.System.Data.DataColumn("rgp_AccessTimeSheet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessTimeSheet)
            Me.columnrgp_AccessRequestReturn = New Global.System.Data.DataColumn("rgp_AccessRequestReturn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessRequestReturn)
            Me.columnrgp_SOPrintLayout = New Global.System.Data.DataColumn("rgp_SOPrintLayout", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_SOPrintLayout)
            Me.columnrgp_AccessConsignment = New Global.System.Data.DataColumn("rgp_AccessConsignment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessConsignment)
            Me.columnrgp_AccessConsignmentReturn = New Global.System.Data.DataColumn("rgp_AccessConsignmentReturn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessConsignmentReturn)
            Me.columnrgp_pendingInv = New Global.System.Data.DataColumn("rgp_pendingInv", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_pendingInv)
            Me.columnrgp_AccessReqTransfer = New Global.System.Data.DataColumn("rgp_AccessReqTransfer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_AccessReqTransfer)
            Me.columnrgp_InvItemsAvQty = New Global.System.Data.DataColumn("rgp_InvItemsAvQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_InvItemsAvQty)
            Me.columnJDBrCode = New Global.System.Data.DataColumn("JDBrCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJDBrCode)
            Me.columnJDBrName = New Global.System.Data.DataColumn("JDBrName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJDBrName)
            Me.columnrgp_printerType = New Global.System.Data.DataColumn("rgp_printerType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_printerType)
            Me.columnrgp_printerPaperWidth = New Global.System.Data.DataColumn("rgp_printerPaperWidth", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_printerPaperWidth)
            Me.columnrgp_HideQtyBtnPhyC = New Global.System.Data.DataColumn("rgp_HideQtyBtnPhyC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_HideQtyBtnPhyC)
            Me.columnrgp_fdPcWhs = New Global.System.Data.DataColumn("rgp_fdPcWhs", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_fdPcWhs)
            Me.columnrgp_SDActivateOffline = New Global.System.Data.DataColumn("rgp_SDActivateOffline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_SDActivateOffline)
            Me.columnrgp_OfflinePrintSpc = New Global.System.Data.DataColumn("rgp_OfflinePrintSpc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_OfflinePrintSpc)
            Me.columnrgp_defaultCmp = New Global.System.Data.DataColumn("rgp_defaultCmp", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_defaultCmp)
            Me.columnrgp_MaxOffRecDate = New Global.System.Data.DataColumn("rgp_MaxOffRecDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_MaxOffRecDate)
            Me.columnrgp_MaxOffSendDate = New Global.System.Data.DataColumn("rgp_MaxOffSendDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_MaxOffSendDate)
            Me.columnrgp_showCust = New Global.System.Data.DataColumn("rgp_showCust", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrgp_showCust)
            Me.columnfk_sal_wa_code = New Global.System.Data.DataColumn("fk_sal_wa_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_sal_wa_code)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnrgp_id}, true))
            Me.columnrgp_id.AutoIncrement = true
            Me.columnrgp_id.AutoIncrementSeed = -1
            Me.columnrgp_id.AutoIncrementStep = -1
            Me.columnrgp_id.AllowDBNull = false
            Me.columnrgp_id.Unique = true
            Me.columnCmpCode.MaxLength = 5
            Me.columnwa_name.MaxLength = 30
            Me.columnfk_wa_code.MaxLength = 10
            Me.columnAuxName.MaxLength = 50
            Me.columnfk_ps_code.MaxLength = 15
            Me.columnPOSName.MaxLength = 30
            Me.columnfk_bat_code.MaxLength = 15
            Me.columnBatchName.MaxLength = 25
            Me.columnRpauxUsername.MaxLength = 256
            Me.columnRpauxPassword.MaxLength = 10
            Me.columnrgp_ProfileDescription.MaxLength = 200
            Me.columnrgp_SOUsername.MaxLength = 10
            Me.columnJDBrCode.MaxLength = 10
            Me.columnJDBrName.MaxLength = 50
            Me.columnrgp_printerType.MaxLength = 50
            Me.columnfk_sal_wa_code.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newspwm_GetRegProfilesParamsRow() As spwm_GetRegProfilesParamsRow
            Return CType(Me.NewRow,spwm_GetRegProfilesParamsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spwm_GetRegProfilesParamsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spwm_GetRegProfilesParamsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent spwm_GetRegProfilesParamsRowChanged(Me, New spwm_GetRegProfilesParamsRowChangeEvent(CType(e.Row,spwm_GetRegProfilesParamsRow), e.Action))
        End Sub
        
    End Class
    
End Class
