' Declares part of a DevExpress form that implements SD.IFormManagement. It holds banded grid
' columns, grid bands, repository editors and a module lookup, along with per-form business-logic
' objects, a modules table, settings and a header row. Field initializers run before the
' constructor body, so these objects exist before InitializeComponent builds the controls. Dispose
' releases the component container first and then the base form.
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRegistrationsProfiles
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on the explicit dispose path (disposing True). A finalizer
        ' call passes False and skips managed objects that may already be collected.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on every call, even when components is Nothing, so the form's own resources
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these columns and editors through Handles clauses.
    ''' Reassigning one of these fields detaches the handlers from the old instance.
    ''' </summary>
    Friend WithEvents colwa_name As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colfk_wa_code As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_AuxType As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAuxName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colfk_aux_id As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_blocked As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBatchName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colfk_bat_code As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPOSName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colfk_ps_code As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_SOUsername As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSendNotification As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colrg_NotificationSent As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRpauxPassword As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRpauxUsername As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNotifStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colNotifInfo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colParams As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemButtonEditParams As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colDevices As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemButtonEditDevices As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemLookUpEditPrinterType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditPaperWidth As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colrg_app As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemLookUpEditApp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lblDimension As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditModule As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colgrp_name As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    ''' <summary>
    ''' MyUtil receives Me during field initialization, before InitializeComponent runs, so no
    ''' designer controls exist when it is constructed.
    ''' </summary>
    Private MyUtil As New SD.FormManagement(Me)
    ''' <summary>
    ''' Each form instance creates its own set of these business-logic objects. They are not shared
    ''' between open forms.
    ''' </summary>
    Private pBLRegProfiles As New BLRegProfiles
    Private pBLRegProfilesParams As New BLRegProfilesParams
    Private pBLRegProfilesTokens As New BLRegProfilesTokens
    Private pBLModules As New BLModules
    ''' <summary>
    ''' The table starts empty, with no columns, until code fills it.
    ''' </summary>
    Private dtModules As New DataTable
    ''' <summary>
    ''' This field stays Nothing until it is assigned.
    ''' </summary>
    Private _MainSettings As SD.MainSettings
    ''' <summary>
    ''' This field stays Nothing until a row is assigned.
    ''' </summary>
    Private pHeaderRow As DataRow

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
