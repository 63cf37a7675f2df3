<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImageGallery
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImageGallery))
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.barBtnMark = New DevExpress.XtraBars.BarButtonItem()
        Me.barBtnUnMark = New DevExpress.XtraBars.BarButtonItem()
        Me.batBtnUnMarkAll = New DevExpress.XtraBars.BarButtonItem()
        Me.barBtnAddPic = New DevExpress.XtraBars.BarButtonItem()
        Me.barBtnRemovePic = New DevExpress.XtraBars.BarButtonItem()
        Me.barBtnSelectMarked = New DevExpress.XtraBars.BarButtonItem()
        Me.barCheckFilterByMarked = New DevExpress.XtraBars.BarCheckItem()
        Me.barZoomEdit = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemZoomTrackBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar()
        Me.barZoomPicEdit = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemZoomTrackBar3 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar()
        Me.barBtnUpOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.barBtnDownOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonMiniToolbar1 = New DevExpress.XtraBars.Ribbon.RibbonMiniToolbar(Me.components)
        Me.rbPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rbGrp1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbGrp2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbOrder = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemZoomTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.Gallery1 = New DevExpress.XtraBars.Ribbon.GalleryControl()
        Me.GalleryControlClient1 = New DevExpress.XtraBars.Ribbon.GalleryControlClient()
        Me.imgFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.dockPnlRight = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.picViewer = New DevExpress.XtraEditors.PictureEdit()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu3 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu4 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemZoomTrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemZoomTrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gallery1.SuspendLayout()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockPnlRight.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.picViewer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.barBtnMark, Me.barBtnUnMark, Me.batBtnUnMarkAll, Me.barBtnAddPic, Me.barBtnRemovePic, Me.barBtnSelectMarked, Me.barCheckFilterByMarked, Me.barZoomEdit, Me.barZoomPicEdit, Me.barBtnUpOrder, Me.barBtnDownOrder})
        resources.ApplyResources(Me.RibbonControl, "RibbonControl")
        Me.RibbonControl.MaxItemId = 20
        Me.RibbonControl.MiniToolbars.Add(Me.RibbonMiniToolbar1)
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbPage1})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemZoomTrackBar1, Me.RepositoryItemZoomTrackBar2, Me.RepositoryItemZoomTrackBar3})
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.TransparentEditors = True
        '
        'barBtnMark
        '
        resources.ApplyResources(Me.barBtnMark, "barBtnMark")
        Me.barBtnMark.Glyph = My.Resources.Resources.Mark_16x16
        Me.barBtnMark.Id = 2
        Me.barBtnMark.LargeGlyph = My.Resources.Resources.Mark_32x32
        Me.barBtnMark.Name = "barBtnMark"
        Me.barBtnMark.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'barBtnUnMark
        '
        resources.ApplyResources(Me.barBtnUnMark, "barBtnUnMark")
        Me.barBtnUnMark.Glyph = My.Resources.Resources.Unmark_16x16
        Me.barBtnUnMark.Id = 3
        Me.barBtnUnMark.LargeGlyph = My.Resources.Resources.Unmark_32x32
        Me.barBtnUnMark.Name = "barBtnUnMark"
        '
        'batBtnUnMarkAll
        '
        resources.ApplyResources(Me.batBtnUnMarkAll, "batBtnUnMarkAll")
        Me.batBtnUnMarkAll.Glyph = My.Resources.Resources.UnmarkAll_16x16
        Me.batBtnUnMarkAll.Id = 4
        Me.batBtnUnMarkAll.LargeGlyph = My.Resources.Resources.UnmarkAll_32x32
        Me.batBtnUnMarkAll.Name = "batBtnUnMarkAll"
        '
        'barBtnAddPic
        '
        resources.ApplyResources(Me.barBtnAddPic, "barBtnAddPic")
        Me.barBtnAddPic.Glyph = My.Resources.Resources.AddToAlbum_16x16
        Me.barBtnAddPic.Id = 5
        Me.barBtnAddPic.LargeGlyph = My.Resources.Resources.AddToAlbum_32x32
        Me.barBtnAddPic.Name = "barBtnAddPic"
        '
        'barBtnRemovePic
        '
        resources.ApplyResources(Me.barBtnRemovePic, "barBtnRemovePic")
        Me.barBtnRemovePic.Glyph = My.Resources.Resources.RemoveFromAlbum_16x16
        Me.barBtnRemovePic.Id = 6
        Me.barBtnRemovePic.LargeGlyph = My.Resources.Resources.RemoveFromAlbum_32x32
        Me.barBtnRemovePic.Name = "barBtnRemovePic"
        '
        'barBtnSelectMarked
        '
        resources.ApplyResources(Me.barBtnSelectMarked, "barBtnSelectMarked")
        Me.barBtnSelectMarked.Glyph = My.Resources.Resources.SelectAllMarked_16x16
        Me.barBtnSelectMarked.Id = 10
        Me.barBtnSelectMarked.LargeGlyph = My.Resources.Resources.SelectAllMarked_32x32
        Me.barBtnSelectMarked.Name = "barBtnSelectMarked"
        '
        'barCheckFilterByMarked
        '
        resources.ApplyResources(Me.barCheckFilterByMarked, "barCheckFilterByMarked")
        Me.barCheckFilterByMarked.Glyph = My.Resources.Resources.Filter_16x16
        Me.barCheckFilterByMarked.Id = 11
        Me.barCheckFilterByMarked.LargeGlyph = My.Resources.Resources.Filter_32x32
        Me.barCheckFilterByMarked.Name = "barCheckFilterByMarked"
        '
        'barZoomEdit
        '
        Me.barZoomEdit.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.barZoomEdit.Edit = Me.RepositoryItemZoomTrackBar2
        Me.barZoomEdit.EditValue = "128"
        Me.barZoomEdit.Id = 14
        Me.barZoomEdit.Name = "barZoomEdit"
        resources.ApplyResources(Me.barZoomEdit, "barZoomEdit")
        '
        'RepositoryItemZoomTrackBar2
        '
        Me.RepositoryItemZoomTrackBar2.AllowFocused = False
        Me.RepositoryItemZoomTrackBar2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemZoomTrackBar2.Maximum = 208
        Me.RepositoryItemZoomTrackBar2.Middle = 5
        Me.RepositoryItemZoomTrackBar2.Minimum = 48
        Me.RepositoryItemZoomTrackBar2.Name = "RepositoryItemZoomTrackBar2"
        Me.RepositoryItemZoomTrackBar2.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.RepositoryItemZoomTrackBar2.UseParentBackground = True
        '
        'barZoomPicEdit
        '
        Me.barZoomPicEdit.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barZoomPicEdit.Edit = Me.RepositoryItemZoomTrackBar3
        Me.barZoomPicEdit.EditValue = "128"
        Me.barZoomPicEdit.Id = 15
        Me.barZoomPicEdit.Name = "barZoomPicEdit"
        resources.ApplyResources(Me.barZoomPicEdit, "barZoomPicEdit")
        '
        'RepositoryItemZoomTrackBar3
        '
        Me.RepositoryItemZoomTrackBar3.AllowFocused = False
        Me.RepositoryItemZoomTrackBar3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemZoomTrackBar3.Maximum = 208
        Me.RepositoryItemZoomTrackBar3.Middle = 5
        Me.RepositoryItemZoomTrackBar3.Minimum = 48
        Me.RepositoryItemZoomTrackBar3.Name = "RepositoryItemZoomTrackBar3"
        Me.RepositoryItemZoomTrackBar3.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.RepositoryItemZoomTrackBar3.UseParentBackground = True
        '
        'barBtnUpOrder
        '
        resources.ApplyResources(Me.barBtnUpOrder, "barBtnUpOrder")
        Me.barBtnUpOrder.Glyph = My.Resources.Resources.UpArrow_16_16
        Me.barBtnUpOrder.Id = 18
        Me.barBtnUpOrder.LargeGlyph = My.Resources.Resources.UpArrow
        Me.barBtnUpOrder.Name = "barBtnUpOrder"
        '
        'barBtnDownOrder
        '
        resources.ApplyResources(Me.barBtnDownOrder, "barBtnDownOrder")
        Me.barBtnDownOrder.Glyph = My.Resources.Resources.DownArrow_16_16
        Me.barBtnDownOrder.Id = 19
        Me.barBtnDownOrder.LargeGlyph = My.Resources.Resources.DownArrow
        Me.barBtnDownOrder.Name = "barBtnDownOrder"
        '
        'rbPage1
        '
        Me.rbPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rbGrp1, Me.rbGrp2, Me.rbOrder})
        Me.rbPage1.Name = "rbPage1"
        resources.ApplyResources(Me.rbPage1, "rbPage1")
        '
        'rbGrp1
        '
        Me.rbGrp1.ItemLinks.Add(Me.barBtnAddPic)
        Me.rbGrp1.ItemLinks.Add(Me.barBtnRemovePic)
        Me.rbGrp1.Name = "rbGrp1"
        resources.ApplyResources(Me.rbGrp1, "rbGrp1")
        '
        'rbGrp2
        '
        Me.rbGrp2.ItemLinks.Add(Me.barBtnMark)
        Me.rbGrp2.ItemLinks.Add(Me.barBtnUnMark)
        Me.rbGrp2.ItemLinks.Add(Me.batBtnUnMarkAll)
        Me.rbGrp2.ItemLinks.Add(Me.barCheckFilterByMarked)
        Me.rbGrp2.ItemLinks.Add(Me.barBtnSelectMarked)
        Me.rbGrp2.Name = "rbGrp2"
        resources.ApplyResources(Me.rbGrp2, "rbGrp2")
        '
        'rbOrder
        '
        Me.rbOrder.ItemLinks.Add(Me.barBtnUpOrder)
        Me.rbOrder.ItemLinks.Add(Me.barBtnDownOrder)
        Me.rbOrder.Name = "rbOrder"
        resources.ApplyResources(Me.rbOrder, "rbOrder")
        '
        'RepositoryItemZoomTrackBar1
        '
        Me.RepositoryItemZoomTrackBar1.Middle = 5
        Me.RepositoryItemZoomTrackBar1.Name = "RepositoryItemZoomTrackBar1"
        Me.RepositoryItemZoomTrackBar1.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.barZoomEdit)
        Me.RibbonStatusBar.ItemLinks.Add(Me.barZoomPicEdit)
        resources.ApplyResources(Me.RibbonStatusBar, "RibbonStatusBar")
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        '
        'Gallery1
        '
        Me.Gallery1.Controls.Add(Me.GalleryControlClient1)
        Me.Gallery1.DesignGalleryGroupIndex = 0
        Me.Gallery1.DesignGalleryItemIndex = 0
        resources.ApplyResources(Me.Gallery1, "Gallery1")
        Me.Gallery1.Gallery.AllowHoverImages = True
        resources.ApplyResources(GalleryItemGroup1, "GalleryItemGroup1")
        Me.Gallery1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.Gallery1.Gallery.HoverImageSize = New System.Drawing.Size(100, 100)
        Me.Gallery1.Gallery.ImageSize = New System.Drawing.Size(75, 75)
        Me.Gallery1.Gallery.ItemCheckMode = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.Multiple
        Me.Gallery1.Name = "Gallery1"
        '
        'GalleryControlClient1
        '
        Me.GalleryControlClient1.GalleryControl = Me.Gallery1
        resources.ApplyResources(Me.GalleryControlClient1, "GalleryControlClient1")
        '
        'imgFileDialog
        '
        Me.imgFileDialog.FileName = "imgFileDialog"
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.dockPnlRight})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'dockPnlRight
        '
        Me.dockPnlRight.Controls.Add(Me.DockPanel1_Container)
        Me.dockPnlRight.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.dockPnlRight.ID = New System.Guid("18fd4048-b6ef-42b3-85ea-b030eeaf4644")
        resources.ApplyResources(Me.dockPnlRight, "dockPnlRight")
        Me.dockPnlRight.Name = "dockPnlRight"
        Me.dockPnlRight.OriginalSize = New System.Drawing.Size(283, 200)
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.picViewer)
        resources.ApplyResources(Me.DockPanel1_Container, "DockPanel1_Container")
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        '
        'picViewer
        '
        resources.ApplyResources(Me.picViewer, "picViewer")
        Me.picViewer.MenuManager = Me.RibbonControl
        Me.picViewer.Name = "picViewer"
        Me.picViewer.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'PopupMenu2
        '
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl
        '
        'PopupMenu3
        '
        Me.PopupMenu3.Name = "PopupMenu3"
        Me.PopupMenu3.Ribbon = Me.RibbonControl
        '
        'PopupMenu4
        '
        Me.PopupMenu4.Name = "PopupMenu4"
        Me.PopupMenu4.Ribbon = Me.RibbonControl
        '
        'frmImageGallery
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Gallery1)
        Me.Controls.Add(Me.dockPnlRight)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Name = "frmImageGallery"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gallery1.ResumeLayout(False)
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dockPnlRight.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.picViewer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rbPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rbGrp1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents barBtnMark As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barBtnUnMark As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents batBtnUnMarkAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barBtnAddPic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barBtnRemovePic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbGrp2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barBtnSelectMarked As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Gallery1 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient1 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents imgFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents barCheckFilterByMarked As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents dockPnlRight As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents picViewer As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RibbonMiniToolbar1 As DevExpress.XtraBars.Ribbon.RibbonMiniToolbar
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu3 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu4 As DevExpress.XtraBars.PopupMenu
    Private WithEvents barZoomEdit As DevExpress.XtraBars.BarEditItem
    Private WithEvents RepositoryItemZoomTrackBar2 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Private WithEvents barZoomPicEdit As DevExpress.XtraBars.BarEditItem
    Private WithEvents RepositoryItemZoomTrackBar3 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents barBtnUpOrder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbOrder As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barBtnDownOrder As DevExpress.XtraBars.BarButtonItem
End Class
