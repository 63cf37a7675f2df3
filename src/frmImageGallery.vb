' Lets the user build an ordered set of images for one record of a BLSubNewsEventsImages table,
' shown as items in the first group of a DevExpress gallery. On load, rows whose SubID matches
' SubNewsEventsID become gallery items, and files the user picks are first copied into ImagePath.
' A MarkedItems list, kept apart from the gallery's own check state, drives custom drawing,
' filtering and removal, while checked items drive marking, previewing and reordering. When the
' form closes, the table rows for this record are rewritten from the gallery's item order. Callers
' set the properties before the form loads, and FormStatus Delete blocks adding, removing,
' reordering and the rewrite on close.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraEditors
Public Class frmImageGallery

#Region "Public"

#Region "Parameters"

    Private pBLSubNewsEventsImages As New BLSubNewsEventsImages(pNewsServices)
    ''' <summary>
    ''' Key of the record being edited: 0 makes Load skip all setup, and -1 makes Load show rows of
    ''' every ID.
    ''' </summary>
    Private pdblSubNewsEventsID As Double
    Private pNewsServices As BLSubNewsEventsImages.ScreenType
    Private pFormStatus As SD.FormActionStatus
    ''' <summary>
    ''' Folder prefix joined to file names by plain string concatenation, so it must end with a path
    ''' separator; Load fills it from settings when it is empty.
    ''' </summary>
    Private pImagePath As String
    Private mkItems As List(Of GalleryItem)

#End Region

#Region "Properties"
    Public Property NewsServices() As BLSubNewsEventsImages.ScreenType
        Get
            Return pNewsServices
        End Get
        Set(ByVal value As BLSubNewsEventsImages.ScreenType)
            pNewsServices = value
        End Set
    End Property
    Public Property SubNewsEventsID() As Double
        Get
            Return pdblSubNewsEventsID
        End Get
        Set(ByVal value As Double)
            pdblSubNewsEventsID = value
        End Set
    End Property
    Public Property SubNewsEventsImages() As BLSubNewsEventsImages
        Get
            Return pBLSubNewsEventsImages
        End Get
        Set(ByVal value As BLSubNewsEventsImages)
            pBLSubNewsEventsImages = value
        End Set
    End Property
    Public Property FormStatus() As SD.FormActionStatus
        Get
            Return pFormStatus
        End Get
        Set(ByVal value As SD.FormActionStatus)
            pFormStatus = value
        End Set
    End Property
    Public Property ImagePath() As String
        Get
            Return pImagePath
        End Get
        Set(ByVal value As String)
            pImagePath = value
        End Set
    End Property
#End Region

#Region "Functions"
#End Region

#End Region

    ''' <summary>
    ''' Copies each picked file into ImagePath and adds it, skipping any file whose name already
    ''' matches an item's Tag, so two files with the same name from different folders count as one.
    ''' </summary>
    Private Sub barBtnAddPic_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnAddPic.ItemClick
        If FormStatus = SD.FormActionStatus.Delete Then Exit Sub
        With imgFileDialog
            .Filter = "Image Files|*.jpg;*.jpeg;*.gif;*.bmp;*.png"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Title = "Select a Picture"
            If .ShowDialog() = DialogResult.OK Then

                For Each fllName As String In .FileNames
                    If Not isImageAdded(Tools.GetFileName(fllName)) Then Call blnAddImgToGalley(fllName, True)
                Next

            End If
        End With
    End Sub
    ''' <summary>
    ''' Matches on Tag, which holds only the file name; with no match the loop ends and the function
    ''' returns the Boolean default, False.
    ''' </summary>
    Private Function isImageAdded(ByVal imgName As String) As Boolean

        For Each itm As GalleryItem In Gallery1.Gallery.GetAllItems
            If itm.Tag = imgName Then Return True
        Next

    End Function
    ''' <summary>
    ''' Builds one gallery item from a file and appends it to group 0. When NewImage is True the
    ''' source is first copied to ImagePath plus its file name and the item is loaded from the copy;
    ''' if the copy fails nothing is added. Callers here ignore the result.
    ''' </summary>
    Private Function blnAddImgToGalley(ByVal imgName As String, ByVal NewImage As Boolean) As Boolean
        Dim photoImg As Image

        Dim fllName As String = Tools.GetFileName(imgName)
        If NewImage Then
            If Not Tools.CopyFile(imgName, pImagePath & fllName) = True Then
                Return False
            Else
                imgName = pImagePath & fllName
            End If
        End If
        ' The image is copied into a new Bitmap so the Using block can dispose the loaded one,
        ' because GDI+ keeps a file opened by Image.FromFile locked until that image is disposed.
        Using fileImg As Image = Image.FromFile(imgName)
            photoImg = New Bitmap(fileImg)
        End Using
        Dim gal1Item As New GalleryItem()
        With gal1Item
            .Image = photoImg
            .HoverImage = photoImg
            .Caption = fllName
            ' Tag keeps only the file name, which the duplicate check and the URL column written
            ' on close use; Hint keeps the full path for the preview.
            .Tag = fllName
            .Hint = imgName
        End With
        Gallery1.Gallery.Groups(0).Items.Add(gal1Item)
    End Function
    ''' <summary>
    ''' Created on first access. Drawing, filtering, selecting and removing all read this list, so
    ''' each handler that changes it calls Refresh afterwards.
    ''' </summary>
    Protected ReadOnly Property MarkedItems() As List(Of GalleryItem)
        Get
            If mkItems Is Nothing Then

                mkItems = New List(Of GalleryItem)
            End If
            Return mkItems
        End Get
    End Property
    Private Sub barBtnMark_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnMark.ItemClick
        Dim items As List(Of GalleryItem) = Gallery1.Gallery.GetCheckedItems()
        MarkItems(items)
        Gallery1.Refresh()
    End Sub
    Private Sub MarkItems(ByVal items As List(Of GalleryItem))
        For Each item As GalleryItem In items
            ' The Contains check keeps each item in the list at most once, so a single Remove in
            ' UnmarkItems fully unmarks it.
            If (Not MarkedItems.Contains(item)) Then MarkedItems.Add(item)
        Next
    End Sub
    ''' <summary>
    ''' Marked items are drawn here: the item image into its content bounds plus the mark icon, then
    ''' Handled is set so the default drawing is skipped. Unmarked items return early and the
    ''' gallery draws them as usual.
    ''' </summary>
    Private Sub DrawItemImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles Gallery1.Gallery.CustomDrawItemImage
        Try
            If Not MarkedItems.Contains(e.Item) Then
                Return
            End If
            e.Cache.Graphics.DrawImage(e.Item.Image, CType(e.ItemInfo, GalleryItemViewInfo).ImageContentBounds)
            DrawMarkedIcon(e.Cache, CType(e.ItemInfo, GalleryItemViewInfo).Bounds)
            e.Handled = True
        Catch ex As Exception

            MsgBox(ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' The 32x32 icon starts 26 pixels in from the item's right and bottom edges, so it overhangs
    ''' by 6; for bounds ending at right 100 and bottom 80 it covers x 74 to 106 and y 54 to 86. The
    ''' clip is widened first so the overhang is painted, then restored.
    ''' </summary>
    Private Sub DrawMarkedIcon(ByVal cache As GraphicsCache, ByVal bounds As Rectangle)
        Dim oldClip As RectangleF = InflateClip(cache)
        cache.Graphics.DrawImage(My.Resources.ItemMarked_32x32, New Rectangle(bounds.Right - 26, bounds.Bottom - 26, 32, 32))
        cache.Graphics.SetClip(oldClip)
    End Sub
    ''' <summary>
    ''' ClipBounds returns a RectangleF structure, so newClip is a separate copy; Inflate(50, 50)
    ''' grows it by 50 on every side, adding 100 to width and height. The caller restores the
    ''' returned original.
    ''' </summary>
    Private Function InflateClip(ByVal cache As GraphicsCache) As RectangleF
        Dim oldClip As RectangleF = cache.Graphics.ClipBounds
        Dim newClip As RectangleF = cache.Graphics.ClipBounds
        newClip.Inflate(50, 50)
        cache.Graphics.SetClip(newClip)
        Return oldClip
    End Function

    Private Sub barBtnUnMark_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnUnMark.ItemClick
        Dim items As List(Of GalleryItem) = Gallery1.Gallery.GetCheckedItems()
        UnmarkItems(items)
        Gallery1.Refresh()
    End Sub
    Private Sub UnmarkItems(ByVal items As List(Of GalleryItem))
        For Each item As GalleryItem In items
            MarkedItems.Remove(item)
        Next
    End Sub
    Private Sub batBtnUnMarkAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles batBtnUnMarkAll.ItemClick
        MarkedItems.Clear()
        Gallery1.Refresh()
    End Sub

    Private Sub barCheckFilterByMarked_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barCheckFilterByMarked.CheckedChanged
        FilterByMarked(barCheckFilterByMarked.Checked)
    End Sub
    ''' <summary>
    ''' With the filter on, only marked items stay visible; with it off, the expression is True for
    ''' every item, so all are shown again. EndUpdate sits in Finally so the batch is closed even if
    ''' an item throws.
    ''' </summary>
    Private Sub FilterByMarked(ByVal filterByMarked As Boolean)
        Gallery1.Gallery.BeginUpdate()
        Try
            For Each group As GalleryItemGroup In Gallery1.Gallery.Groups
                For Each item As GalleryItem In group.Items
                    item.Visible = Not (filterByMarked AndAlso Not MarkedItems.Contains(item))
                Next item
            Next group
        Finally
            Gallery1.Gallery.EndUpdate()
        End Try
    End Sub

    Private Sub barBtnSelectMarked_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnSelectMarked.ItemClick
        For Each item As GalleryItem In MarkedItems
            ' True only for the first marked item; every marked item is then checked in list
            ' order.
            Dim isFirst As Boolean = MarkedItems.IndexOf(item) = 0
            Gallery1.Gallery.SetItemCheck(item, True, isFirst)
        Next
    End Sub

    ''' <summary>
    ''' Removes marked items from group 0 only, then clears the preview and the marked set. Copied
    ''' files stay in ImagePath, and the table changes only when the form closes.
    ''' </summary>
    Private Sub barBtnRemovePic_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnRemovePic.ItemClick
        If FormStatus = SD.FormActionStatus.Delete Then Exit Sub
        For Each itm As GalleryItem In MarkedItems
            If Gallery1.Gallery.Groups(0).Items.Contains(itm) Then Gallery1.Gallery.Groups(0).Items.Remove(itm)
        Next
        picViewer.EditValue = Nothing
        MarkedItems.Clear()
        Gallery1.Refresh()
    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking, so the preview shows whichever item changed last, even
    ''' one just unchecked.
    ''' </summary>
    Private Sub ItemCheckChanged(ByVal sender As Object, ByVal e As GalleryItemEventArgs) Handles Gallery1.Gallery.ItemCheckedChanged
        ' Hint holds the full path the image was loaded from.
        picViewer.LoadAsync(CStr(e.Item.Hint))
        picViewer.EditValue = e.Item.Tag
    End Sub

    Private Sub RepositoryItemZoomTrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemZoomTrackBar2.ValueChanged
        ' Thumbnails stay square: the active zoom editor's value is used as both width and height.
        Gallery1.Gallery.ImageSize = New Size(TryCast(TryCast(RibbonControl.Manager.ActiveEditor, ZoomTrackBarControl), ZoomTrackBarControl).Value, TryCast(TryCast(RibbonControl.Manager.ActiveEditor, ZoomTrackBarControl), ZoomTrackBarControl).Value)
    End Sub

    Private Sub RepositoryItemZoomTrackBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemZoomTrackBar3.ValueChanged
        ' Size mode is set to Clip on every change, before the track bar value is applied as the
        ' zoom percent.
        picViewer.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
        picViewer.Properties.ZoomPercent = TryCast(sender, ZoomTrackBarControl).Value
    End Sub


    Private Sub frmImageGallery_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed

    End Sub

    ''' <summary>
    ''' Rows of other IDs are copied out, the table is cleared and they are merged back; then one
    ''' row per item in group 0 is appended with URL from Tag and OrderNb counting from 1. Example:
    ''' rows for IDs 5, 5 and 7, with ID 5 and three gallery items, end as the row for 7 plus three
    ''' rows for 5 ordered 1, 2, 3.
    ''' </summary>
    Private Sub frmImageGallery_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If FormStatus = SD.FormActionStatus.Delete Then Exit Sub
        Dim filteredrows = From rw As DataRow In pBLSubNewsEventsImages.Rows Where _
                           rw.Item(pBLSubNewsEventsImages.SubIDColumn.ColumnName) <> pdblSubNewsEventsID Select rw

        Dim dtnew As New BLSubNewsEventsImages(pNewsServices)
        filteredrows.CopyToDataTable(dtnew, LoadOption.OverwriteChanges)

        ' Rows.Clear removes rows outright rather than marking them Deleted, so the old rows for
        ' this record leave no trace.
        pBLSubNewsEventsImages.Rows.Clear()

        pBLSubNewsEventsImages.Merge(dtnew)
        Dim rowgallery As DataRow


        Dim i As Integer = 0
        For Each itm As GalleryItem In Gallery1.Gallery.Groups(0).Items
            i += 1
            rowgallery = pBLSubNewsEventsImages.NewRow
            rowgallery.Item(pBLSubNewsEventsImages.SubIDColumn) = pdblSubNewsEventsID
            rowgallery.Item(pBLSubNewsEventsImages.URLColumn) = itm.Tag
            rowgallery.Item(pBLSubNewsEventsImages.OrderNbColumn) = i
            pBLSubNewsEventsImages.Rows.Add(rowgallery)

        Next
        ' Rows merged back from dtnew are Unchanged while appended rows are already Added; this
        ' converts the former, so every row ends in the Added state.
        For Each rw As DataRow In pBLSubNewsEventsImages.Rows
            If rw.RowState = DataRowState.Unchanged Then rw.SetAdded()
        Next

    End Sub

    ''' <summary>
    ''' Nothing is set up when SubNewsEventsID is 0, neither button state nor the default image
    ''' path.
    ''' </summary>
    Private Sub frmImageGallery_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If pdblSubNewsEventsID = 0 Then Exit Sub
        barBtnAddPic.Enabled = Not FormStatus = SD.FormActionStatus.Delete
        barBtnRemovePic.Enabled = Not FormStatus = SD.FormActionStatus.Delete
        barBtnUpOrder.Enabled = Not FormStatus = SD.FormActionStatus.Delete
        barBtnDownOrder.Enabled = Not FormStatus = SD.FormActionStatus.Delete

        If String.IsNullOrEmpty(pImagePath) Then pImagePath = AppSettings.GetSettings.ImagesLocalPath
        For Each rw As DataRow In pBLSubNewsEventsImages.Rows
            If rw.Item(pBLSubNewsEventsImages.SubIDColumn) = pdblSubNewsEventsID Or pdblSubNewsEventsID = -1 Then

                ' For RequestReturn the URL column is the path itself; other screen types store a
                ' file name, prefixed with ImagePath. NewImage False means no copy is made.
                If pNewsServices = BLSubNewsEventsImages.ScreenType.RequestReturn Then
                    Call blnAddImgToGalley(rw.Item(pBLSubNewsEventsImages.URLColumn), False)
                Else
                    Call blnAddImgToGalley(pImagePath & rw.Item(pBLSubNewsEventsImages.URLColumn), False)
                End If
            End If
        Next

        ' RequestReturn has no case here, so its group keeps its existing caption.
        Select Case NewsServices
            Case BLSubNewsEventsImages.ScreenType.NewsEvents
                Gallery1.Gallery.Groups(0).Caption = "Sub News / Events Images"
            Case BLSubNewsEventsImages.ScreenType.SubServices
                Gallery1.Gallery.Groups(0).Caption = "Sub Services Images"
            Case BLSubNewsEventsImages.ScreenType.AboutUs
                Gallery1.Gallery.Groups(0).Caption = "About Us Images"
            Case BLSubNewsEventsImages.ScreenType.Banner
                Gallery1.Gallery.Groups(0).Caption = "Banner Images"
        End Select

    End Sub

    ''' <summary>
    ''' Moves the single checked item one place earlier by inserting a copy and removing the
    ''' original. Example: with A, B, C and C checked, the copy goes to index 1, giving A, C', B, C,
    ''' and RemoveAt(3) drops the original, leaving A, C', B. The copy is checked so repeated clicks
    ''' keep moving it.
    ''' </summary>
    Private Sub barBtnUpOrder_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnUpOrder.ItemClick
        If FormStatus = SD.FormActionStatus.Delete Then Exit Sub
        If Gallery1.Gallery.GetCheckedItems.Count = 0 Then Exit Sub
        If Not Gallery1.Gallery.GetCheckedItems.Count = 1 Then
            MsgBox("To change pictures order check only one picture")
            Exit Sub
        End If
        Dim evnsImg As GalleryItem = Gallery1.Gallery.GetCheckedItems.Item(0)
        Dim oldIndex As Integer = -1
        Dim newIndex As Integer = -1
        oldIndex = Gallery1.Gallery.Groups(0).Items.IndexOf(evnsImg)
        newIndex = oldIndex - 1


        If newIndex < 0 Then Exit Sub
        Try
            Gallery1.Gallery.BeginUpdate()

            Dim clonedEventsImages As New DevExpress.XtraBars.Ribbon.GalleryItem

            clonedEventsImages.Image = evnsImg.Image
            clonedEventsImages.HoverImage = evnsImg.HoverImage
            clonedEventsImages.Caption = evnsImg.Caption
            clonedEventsImages.Tag = evnsImg.Tag
            clonedEventsImages.Hint = evnsImg.Hint

            Gallery1.Gallery.Groups(0).Items.Insert(newIndex, clonedEventsImages)
            Gallery1.Gallery.Groups(0).Items.RemoveAt(oldIndex + 1)
            Gallery1.Gallery.SetItemCheck(clonedEventsImages, True)

            Gallery1.Gallery.EndUpdate()
            Gallery1.Refresh()

        Catch ex As Exception
            Gallery1.Gallery.CancelUpdate()
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same copy-and-remove move, one place later. The copy goes two places ahead because the
    ''' original still fills its slot: with A, B, C and A checked, inserting at 2 gives A, B, A', C,
    ''' and RemoveAt(0) leaves B, A', C.
    ''' </summary>
    Private Sub barBtnDownOrder_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barBtnDownOrder.ItemClick
        If FormStatus = SD.FormActionStatus.Delete Then Exit Sub
        If Gallery1.Gallery.GetCheckedItems.Count = 0 Then Exit Sub
        If Not Gallery1.Gallery.GetCheckedItems.Count = 1 Then
            MsgBox("To change pictures order check only one picture")
            Exit Sub
        End If
        Dim evnsImg As GalleryItem = Gallery1.Gallery.GetCheckedItems.Item(0)
        Dim oldIndex As Integer = -1
        Dim newIndex As Integer = -1
        oldIndex = Gallery1.Gallery.Groups(0).Items.IndexOf(evnsImg)
        newIndex = oldIndex + 2


        ' Inserting at Count appends, which lets the second-to-last item reach the end; the last
        ' item gives Count + 1 and stops here.
        If newIndex > Gallery1.Gallery.Groups(0).Items.Count Then Exit Sub
        Try
            Gallery1.Gallery.BeginUpdate()

            Dim clonedEventsImages As New DevExpress.XtraBars.Ribbon.GalleryItem

            clonedEventsImages.Image = evnsImg.Image
            clonedEventsImages.HoverImage = evnsImg.HoverImage
            clonedEventsImages.Caption = evnsImg.Caption
            clonedEventsImages.Tag = evnsImg.Tag
            clonedEventsImages.Hint = evnsImg.Hint

            Gallery1.Gallery.Groups(0).Items.Insert(newIndex, clonedEventsImages)
            Gallery1.Gallery.Groups(0).Items.RemoveAt(oldIndex)
            Gallery1.Gallery.SetItemCheck(clonedEventsImages, True)

            Gallery1.Gallery.EndUpdate()
            Gallery1.Refresh()

        Catch ex As Exception
            Gallery1.Gallery.CancelUpdate()
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub
End Class
