' Designer half of a report form that implements SD.IFormManagement: it declares the form's
' layout, filter, menu, data and search-history fields and two button editors, builds its controls
' in the constructor, and releases its component container on disposal.
Imports DevExpress.XtraTreeList
Imports system.Windows.Forms
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports System.Configuration.ConfigurationSettings
Imports System.Drawing
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports iPush.Notifications.Message
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRptUploadedImages
    Inherits Form
    Implements SD.IFormManagement

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lciAddToFavorites As DevExpress.XtraLayout.LayoutControlItem

#Region "Declaration"
    Public grvNotes As DevExpress.XtraGrid.Views.Grid.GridView
    Private _blmonitoringLayout As blMonitoringLayout
    Private _blmonitoringFilter As blMonitoringFilter
    Private _TrxType As Integer
    Private _ModuleId As Integer
    Private _dts As DataSet
    Private _dtSearchHistory As DataTable
    Private _HistorySeq As Integer
    Private _CurrentHistorySeq As Integer
    Private _InsertIntoHistory As Boolean
    Private _blMenus As blMenus
    ''' <summary>
    ''' Both button editors are created by field initializers, which run before the constructor
    ''' body, so they are never Nothing once construction finishes.
    ''' </summary>
    Private _RIButtonYes As RepositoryItemButtonEdit = New RepositoryItemButtonEdit
    Private _RIButtonNo As RepositoryItemButtonEdit = New RepositoryItemButtonEdit
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The check skips the container when it is Nothing, and also on finalizer calls, where
            ' disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base Form is still disposed if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
