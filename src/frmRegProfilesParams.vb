' Designer-side part of a DevExpress form that implements SD.IFormManagement, holding its shared
' state: a FormManagement helper bound to this form, business-layer objects, a selected profile
' row, a third-party type and a status.
Imports SD.LanguageClass.Programming
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRegProfilesParams
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True; the base Dispose runs
        ' either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RepositoryItemLookUpEditShowCust As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

#Region "Variables"
    ''' <summary>
    ''' Built with Me before New calls InitializeComponent.
    ''' </summary>
    Private MyUtil As SD.FormManagement = New SD.FormManagement(Me)
    Private pBlRegProfile As New BLRegProfiles
    Private _MainSettings As SD.MainSettings
    Private pBLProfilesParams As BLRegProfilesParams
    Private pDrRegProfile As DSInitialization.spwm_GetRegistrationsProfilesRow
    Private pAuxType As Notification.ThirdPartyType
    Private pFrmStatus As SD.FormManagementStatus
#End Region

    ''' <summary>
    ''' Settings, parameters, row and status fields stay Nothing here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
