' Declares the designer-side half of a DevExpress company-parameters form that also implements
' SD.IFormManagement: the editors, labels, panels and tab page it shows, plus state for loading
' and saving. Field initializers run first, creating a FormManagement helper and a
' BLCompanyParameters instance, and then the constructor builds the controls through
' InitializeComponent. The remaining business objects, the DataSet and the row fields start empty
' and are held for the form's other members to fill and share.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports SD


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call, not finalization, and components
        ' stays Nothing when the designer created no container-tracked components, so both checks
        ' are needed before releasing them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, so the form's own handle and child controls are
        ' released even when there was no components container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and reassigning one of these fields
    ''' moves its handlers to the new instance automatically.
    ''' </summary>
    Friend WithEvents Par_ApplyPricePromotionByBracketQtyCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_uniqueSessionPCCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_blockCustSOCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents InvRet_re_nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Par_prepareOfflineDataLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Par_SalesByInvoiceTypeCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_ShelfStockCountTemplateByLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents pnlGeneral As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tbSellDor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Par_AllCustLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Par_offlineSyncLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Par_statisticsCurRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Par_prepareOfflineDataUnsettledTrxLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Par_itemsSortingOrderByLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Par_changeWSLocalURLCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Spwm_FillCompanyParametersBindingSource As BindingSource
    Friend WithEvents Par_nearbyRadiusSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Par_StatisticsUOMLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Par_WDShowItemListPicCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Par_WDPrepareAndDeliverLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Par_mandRecSignatureCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Fk_WhsDelRet_plateTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RSRGenFlStepDescTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents fk_cashINV_pc_codeTextEdit As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Field initializers run before the constructor body, so FormManagement receives this form
    ''' while every control declared above is still Nothing; it must not touch them from its
    ''' constructor.
    ''' </summary>
    Dim MyUtil As FormManagement = New FormManagement(Me)
    Private pDS As DataSet
    Dim _MainSettings As MainSettings
    ''' <summary>
    ''' Only this business object is created up front; pBLRecMop, pBLRetMop and pDataManip start as
    ''' Nothing and must be assigned before any use.
    ''' </summary>
    Dim pBLParam As BLCompanyParameters = New BLCompanyParameters
    Private pBLRecMop As BLRecMop
    Private pBLRetMop As BLRetMop
    ''' <summary>
    ''' Starts as an empty table with no columns rather than Nothing, so code can read it before it
    ''' is filled.
    ''' </summary>
    Private dtType As DataTable = New DataTable
    Private blnChecksExists As Boolean = False
    ''' <summary>
    ''' Both rows are public and start as Nothing, so a caller reading them must handle that case.
    ''' </summary>
    Public pGetRow As DataRow
    Public pGetRetRow As DataRow

    Private pDataManip As DataManip

    ''' <summary>
    ''' InitializeComponent runs after the field initializers, creating and laying out the controls
    ''' declared above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
