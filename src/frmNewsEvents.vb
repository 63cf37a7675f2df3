' Edits a news/events or services record as a header, a grid of sub items and an image set for
' each sub item, all driven through the shared form-management helper. Load builds three business
' objects for the chosen screen type. SetupFormLink relates them by ID columns. MoveCursor fills
' the header first, then both child sets by the header ID, and Save writes them in the same
' parent-to-child order between BeginSave and EndSave. NewsServices is read only when the form
' loads, so it affects titles, security and columns only if it is assigned before then. Logos are
' copied into the local images folder and stored by file name, and push notifications go to every
' profile row loaded at startup.
Imports iPushNotification

Public Class frmNewsEvents
    Implements SD.IFormManagement
    ''' <summary>
    ''' Form-management helper bound to this form; the interface methods below hand binding,
    ''' locking, navigation and saving to it.
    ''' </summary>
    Dim MyUtil As New SD.FormManagement(Me)
    Dim pDS As DataSet
    ''' <summary>
    ''' Header business object, created once in Load and passed to InitializeForm.
    ''' </summary>
    Dim pBLNewsEvents As BLNewsEvents
    ''' <summary>
    ''' Sub item business object; it is the grid's data source and is replaced with an empty
    ''' instance by FillBlankInForm.
    ''' </summary>
    Dim pBLSubNewsEvents As BlSubNewsEvents
    Dim pBLSubNewsEventsImages As BLSubNewsEventsImages
    ''' <summary>
    ''' Notification recipients, filled once in Load; its DefaultView is iterated by both send
    ''' handlers.
    ''' </summary>
    Dim pBLProfilesToSendNot As New BLProfilesToSendNotif
    Dim pNewsServices As BLNewsEvents.ScreenType
    Private _MainSettings As SD.MainSettings
    Public pGetRow As DataRow
    ''' <summary>
    ''' One-shot record ID: when nonzero, the next MoveCursor loads this record and then resets it
    ''' to 0.
    ''' </summary>
    Dim pNewsEventsID As Double

#Region "Separate From BaseGrid Only"

    Property NewsServices As BLNewsEvents.ScreenType
        Get
            Return pNewsServices
        End Get
        Set(ByVal value As BLNewsEvents.ScreenType)
            pNewsServices = value
        End Set
    End Property

    ''' <summary>
    ''' Falls back to the shared MySettings on first read when no settings were assigned.
    ''' </summary>
    Property MainSettings() As SD.MainSettings
        Get
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Current header row from the helper; WithEndEdit is passed through, and callers pass True
    ''' only when the header must be committed before a grid row is added.
    ''' </summary>
    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_NewsEventsRow
        Return MyUtil.GetCurrentRow(WithEndEdit)
    End Function
    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_SubNewsEventsRow
        Return BlSubNewsEventsGridView.GetFocusedDataRow()
    End Function
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function
    ''' <summary>
    ''' Lists every record from Find("", "") in a help screen, binding the ID column under the
    ''' caption Sequence to the current header ID, and reloads the page only when the user confirms
    ''' a choice.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        Dim bl As New BLNewsEvents(pNewsServices)
        Dim hs As New SD.SDHelpScreen
        With hs
            .BlnBrowsing = True
            .SetHeaderValue("Browse")
            .SourceDataRow = GetHeaderRow(False)
            .CallerControl = Me
            .Initialize(bl.Find("", ""))
            .AutoFitColumn = True
            .AddValueBinding(bl.IDColumn.ColumnName, "Sequence", GetHeaderRow(False).ID)
            If .Show() = True Then
                MyUtil.ReloadPage()
            End If
        End With

    End Function
    ''' <summary>
    ''' Reports any exception through CatchException instead of letting it propagate, and returns
    ''' False in that case or when FormDelete declines.
    ''' </summary>
    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Try
            If Not MyUtil.FormDelete() Then Return False
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' A new record gets focus on its name and a date defaulted to the login date; an edited record
    ''' sends focus straight to the sub grid.
    ''' </summary>
    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm
        If IsAdd Then
            Nev_nameTextEdit.Focus()
            Nev_dateDateEdit.DateTime = AppSettings.GetSettings.LoginDate
        Else
            grdSub.Focus()
        End If
    End Sub
    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm

        Return True
    End Function
    ''' <summary>
    ''' Clears both child objects and swaps in fresh instances of the current screen type, so the
    ''' next record starts with empty sub items and images; both pictures are blanked too.
    ''' </summary>
    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm

        pBLSubNewsEvents.MyUtil().Clear()
        pBLSubNewsEvents = Nothing
        ' The screen type is converted between the enums of the business classes by its underlying
        ' value, so those enums must keep matching values.
        pBLSubNewsEvents = New BlSubNewsEvents(CType(pNewsServices, BlSubNewsEvents.ScreenType))

        pBLSubNewsEventsImages.MyUtil().Clear()
        pBLSubNewsEventsImages = Nothing
        pBLSubNewsEventsImages = New BLSubNewsEventsImages(CType(pNewsServices, BLSubNewsEventsImages.ScreenType))
        picEdit.Image = Nothing
        picEditDock.Image = Nothing
        Return True
    End Function
    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
        SDScreenMap.AddRoot("ShortCuts", True)

    End Sub
    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function
    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub
    ''' <summary>
    ''' The header panel is locked only in browse mode, while the ID and order spin edits stay
    ''' disabled in every mode.
    ''' </summary>
    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        MyUtil.LockUnlockControls(Me.pnlHeader, FromAction = SD.FormManagementStatus.Browse)
        Nev_idSpinEdit.Enabled = False
        Nev_orderSpinEdit.Enabled = False
        Dim ControlsToNotLock(0) As String
        ControlsToNotLock(0) = ""

        ' The grid is first reset to unlocked with no exclusions, then locked or unlocked for the
        ' mode with a one-entry exclusion list holding an empty name.
        MyUtil.LockUnlockGrid(grdSub, False, False, Nothing)
        MyUtil.LockUnlockGrid(grdSub, FromAction = SD.FormManagementStatus.Browse, True, ControlsToNotLock)
        ' The sub item order column stays read-only whatever the mode.
        BlSubNewsEventsGridView.Columns(colsne_order.FieldName).OptionsColumn.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Loads a header record and then its children. It returns False when no record was filled or
    ''' an exception was reported.
    ''' </summary>
    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try
            Dim bMvChkRet As Boolean
            ' With NewsEventsID set to 42 by the caller, the else branch calls Fill(None, 42) and
            ' resets the ID to 0, so the next call navigates by MoveStatus from the current
            ' primary key, read with "0" as its default.
            If pNewsEventsID = 0 Then  'From Menu
                bMvChkRet = MyUtil.CurrentMyUtil.Fill(MoveStatus, CDbl(SD.Util.MyUtil.GetStringValue(MyUtil.GetFormPKValue("0"))))
            Else
                bMvChkRet = MyUtil.CurrentMyUtil.Fill(SD.MoveCursorStatus.None, pNewsEventsID)
                pNewsEventsID = 0
            End If
            ' Children are refilled only after the header fill succeeds, using the new header ID;
            ' the screen type is assigned again before each Fill.
            If bMvChkRet = True Then
                pBLSubNewsEvents.NewsServices = pNewsServices
                pBLSubNewsEvents.Fill(SD.MoveCursorStatus.None, GetHeaderRow(False).ID)

                pBLSubNewsEventsImages.NewsServices = pNewsServices
                pBLSubNewsEventsImages.Fill(SD.MoveCursorStatus.None, GetHeaderRow(False).ID)
                LoadImageHeader(Nev_logoTextEdit.Text)
                Return True
            End If
            ' The logo is reloaded even when the fill fails, so the picture matches whatever the
            ' logo box now holds.
            LoadImageHeader(Nev_logoTextEdit.Text)
            Return False
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Preview opens the list form as a child of the same MDI parent and hands it the current
    ''' screen type; without preview the method returns True.
    ''' </summary>
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        If PreviewReport Then
            frmNewsEventsList.NewsServices = pNewsServices
            frmNewsEventsList.MdiParent = Me.MdiParent
            frmNewsEventsList.Show()
        Else
            Return True
        End If
    End Function
    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function
    ''' <summary>
    ''' Saves header, sub items and images in parent-to-child order. The first step that returns
    ''' False ends the method with False before EndSave runs, and exceptions are reported and give
    ''' False.
    ''' </summary>
    Public Function Save() As Boolean Implements SD.IFormManagement.Save

        Try
            If Not MyUtil.BeginSave() Then Return False


            If Not MyUtil.FormSave(True) Then Return False

            ' Each child helper is linked to its parent object before it saves: sub items to the
            ' header, images to the sub items.
            pBLSubNewsEvents.MyUtil.LinkDataManip(pBLNewsEvents)
            If Not pBLSubNewsEvents.MyUtil.Save(False) Then Return False

            'Delete subNewsNewsImages then Save BLSubNewsEventsImages
            pBLSubNewsEventsImages.MyUtil.LinkDataManip(pBLSubNewsEvents)

            ' Existing image rows for this header ID are removed before the current image set is
            ' saved.
            If pBLSubNewsEventsImages.DeleteAllRows(GetHeaderRow(False).ID) = False Then Return False

            If Not pBLSubNewsEventsImages.MyUtil.Save(False) Then Return False
            If Not MyUtil.EndSave() Then Return False
            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
    Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.Other
    End Function
    ''' <summary>
    ''' Works like Browse but through the search screen, using a new business object for the current
    ''' screen type.
    ''' </summary>
    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Dim rDlg As New SD.SDSearchScreen
        rDlg.SourceDataRow = GetHeaderRow(False)
        rDlg.AddValueBinding("id", "Sequence", GetHeaderRow(False).ID)

        rDlg.Initialize(New BLNewsEvents(pNewsServices), "")
        If rDlg.Show = True Then
            MyUtil.ReloadPage()
        End If

    End Function
    ''' <summary>
    ''' The relation name NewsEvents_SubNewsEvents is also passed to GridKeyPress in the key
    ''' handler, so both places must use the same name.
    ''' </summary>
    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        Try
            MyUtil.LinkTable("NewsEvents_SubNewsEvents", pBLNewsEvents.IDColumn, pBLSubNewsEvents.ParentIDColumn)
            MyUtil.LinkTable("SubNewsEvents_SubNewsEventsImages", pBLSubNewsEvents.SubIDColumn, pBLSubNewsEventsImages.SubIDColumn)

            grdSub.DataSource = pBLSubNewsEvents
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error while setting up link", False, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs every check instead of stopping at the first failure, so the status list shows all
    ''' errors together. A valid header with an empty grid still fails, because at least one sub
    ''' item is required.
    ''' </summary>
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        'Here we should check the DXErrorProvider
        MyUtil.ClearStatusError()
        Dim bOk As Boolean = True

        If Not MyUtil.ValidateSDValidators Then bOk = False
        If Not MyUtil.ValidateSDErrorValidators Then bOk = False
        If Not MyUtil.ValidateGridEditing(BlSubNewsEventsGridView) Then bOk = False
        ' Counts rows visible in the sub item view, so rows hidden by a filter are not counted.
        If pBLSubNewsEvents.DefaultView.Count = 0 Then
            SdStatus1.AddError("Please Fill Items In The Grid")
            bOk = False
        End If
        If bOk = False Then MyUtil.ExpandErrorList()
        Return bOk
    End Function
    ''' <summary>
    ''' Header-only subset of ValidateForm; it gates adding a sub row so that no child is created
    ''' under an invalid header.
    ''' </summary>
    Public Function ValidateHeader() As Boolean
        MyUtil.ClearStatusError()
        Dim bOk As Boolean = True

        If Not MyUtil.ValidateSDValidators Then bOk = False
        If Not MyUtil.ValidateSDErrorValidators Then bOk = False
        Return bOk
    End Function

    ''' <summary>
    ''' Lets the caller open the form on a given record; the value is consumed by the next
    ''' MoveCursor.
    ''' </summary>
    Public Property NewsEventsID() As Double
        Get
            Return pNewsEventsID
        End Get
        Set(ByVal value As Double)
            pNewsEventsID = value
        End Set
    End Property

    ''' <summary>
    ''' The business objects are built first, because the titles, security key, InitializeForm and
    ''' later linking all read them or the screen type.
    ''' </summary>
    Private Sub frmNewsEvents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pBLNewsEvents = New BLNewsEvents(pNewsServices)
        pBLSubNewsEvents = New BlSubNewsEvents(CType(pNewsServices, BlSubNewsEvents.ScreenType))
        pBLSubNewsEventsImages = New BLSubNewsEventsImages(CType(pNewsServices, BLSubNewsEventsImages.ScreenType))

        If pNewsServices = BLNewsEvents.ScreenType.NewsEvents Then
            Me.Text = "News / Events"
            tbSubNewsEvents.Text = "Sub News / Events"

            MyUtil.FillSecurity(MainSettings, "MnuNewsEvents")
        Else
            Me.Text = "Services"
            tbSubNewsEvents.Text = "Sub Services"

            MyUtil.FillSecurity(MainSettings, "MnuServices")
        End If
        ' The till-date column is shown only for news/events, where the date column is captioned
        ' From Date; services use a single Date.
        colTillDate.Visible = pNewsServices = BLNewsEvents.ScreenType.NewsEvents
        colsne_date.Caption = CType(IIf(pNewsServices = BLNewsEvents.ScreenType.NewsEvents, "From Date", "Date"), String)

        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)
        MyUtil.InitializeForm(pBLNewsEvents, Me.BLNewsEventsBindingSource, pBLNewsEvents.IDColumn, Me.SdNavigatorBar1, Me.SdStatus1)

        MyUtil.SetControlsMaxLength()
        ' Turns off multi-threaded loading on the helper for this form.
        MyUtil.UseMultiThread = False

        Me.grdSub.ShowOnlyPredefinedDetails = True
        MyUtil.SDGrid.SetProperties(BlSubNewsEventsGridView, False, False, False, True, True, True, True)
        colsne_DescriptionHtml.Visible = False
        BlSubNewsEventsGridView.OptionsView.ColumnAutoWidth = True
        ' Recipients are loaded once for the login company and are not reloaded while the form
        ' stays open.
        pBLProfilesToSendNot.Fill(, , , , , , AppSettings.GetSettings.CompanySeq, -1)
    End Sub

    ''' <summary>
    ''' Description cells use the body button editor, which opens the rich text dialog handled
    ''' further down.
    ''' </summary>
    Private Sub BlSubNewsEventsGridView_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles BlSubNewsEventsGridView.CustomRowCellEdit
        Try
            Select Case e.Column.FieldName
                Case pBLSubNewsEvents.DescriptionColumn.ColumnName
                    e.RepositoryItem = RepositoryItemButtonEditBody
            End Select
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Entering an empty grid in edit mode with a valid header simulates Ctrl+N through the key
    ''' handler, so the first sub row is created automatically.
    ''' </summary>
    Private Sub BlSubNewsEventsGridView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlSubNewsEventsGridView.GotFocus
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub

        If BlSubNewsEventsGridView.RowCount = 0 Then
            If ValidateHeader() Then
                Dim ekeyArgs As New KeyEventArgs(Keys.Control Or Keys.N)
                BlSubNewsEventsGridView_KeyDown(sender, ekeyArgs)
            End If
        End If
    End Sub

    ''' <summary>
    ''' NoAction stops the grid from raising its own message for an invalid row; row errors are
    ''' handled by the ValidateRow handler.
    ''' </summary>
    Private Sub BlSubNewsEventsGridView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles BlSubNewsEventsGridView.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Translates grid keys into commands through the helper. R and N are acted on here, and
    ''' nothing happens in browse mode.
    ''' </summary>
    Private Sub BlSubNewsEventsGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BlSubNewsEventsGridView.KeyDown

        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub

        ' Escape is suppressed before the key is interpreted.
        MyUtil.SDGrid.SuppressEscape(BlSubNewsEventsGridView, e)
        Dim strKeyPress As String = MyUtil.SDGrid.GetGridKeyPress(BlSubNewsEventsGridView, e)
        Select Case strKeyPress
            Case "R"
                strKeyPress = MyUtil.SDGrid.GridKeyPress(BlSubNewsEventsGridView, e, _
                  colsne_name.FieldName, GetHeaderRow(True), "NewsEvents_SubNewsEvents")
            ' A new row is added only when the header validates and the sub items hold no row
            ' errors.
            Case "N"
                If Not ValidateHeader() Then Exit Sub
                If Not pBLSubNewsEvents.HasErrors Then
                    Dim drPrevRow As DataRow = Nothing
                    Try
                        ' Exceptions from validating the active editor are ignored so the pending
                        ' cell value can still be closed and committed before the new row is
                        ' created.
                        BlSubNewsEventsGridView.ValidateEditor()
                    Catch ex As Exception
                        ' Keep eating
                    End Try
                    BlSubNewsEventsGridView.CloseEditor()

                    strKeyPress = MyUtil.SDGrid.GridKeyPress(BlSubNewsEventsGridView, e, _
                      colsne_name.FieldName, GetHeaderRow(True), "NewsEvents_SubNewsEvents", drPrevRow)

                End If
        End Select

    End Sub
    Private Sub AddGridViewRow()

    End Sub
    Private Sub BlSubNewsEventsGridView_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles BlSubNewsEventsGridView.ValidateRow

        MyUtil.ValidateRow(Me.BlSubNewsEventsGridView, e)
    End Sub

    ''' <summary>
    ''' Buttons 0, 1 and 2 add, clear and view the header logo; add and clear are ignored in browse
    ''' mode.
    ''' </summary>
    Private Sub Nev_logoTextEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Nev_logoTextEdit.ButtonClick
        Dim strImageName As String
        Select Case e.Button.Index
            Case 0 'Add Pic
                If MyUtil.FormAction = SD.FormActionStatus.Browse Then Exit Sub
                With Me.dlgChooseImg
                    .Filter = "Image Files|*.jpg;*.jpeg;*.gif;*.bmp;*.png"
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                    .Title = "Select a Logo"

                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        strImageName = Tools.GetFileName(.FileName)

                        ' The chosen file is copied into the local images folder under the name
                        ' from Tools.GetFileName, and only that name is stored; if the copy fails,
                        ' the text box and picture stay unchanged.
                        If Tools.CopyFile(.FileName, AppSettings.GetSettings.ImagesLocalPath & strImageName) = False Then Exit Sub
                        Nev_logoTextEdit.Text = strImageName
                        LoadImageHeader(strImageName)
                    End If
                End With

            Case 1 'Delete Pic
                If MyUtil.FormAction = SD.FormActionStatus.Browse Then Exit Sub
                LoadImageHeader("")
                Nev_logoTextEdit.Text = ""

            Case 2 'View Pic
                LoadImageDock(Nev_logoTextEdit.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Clip mode keeps the zoom percentage from being overridden by automatic fitting.
    ''' </summary>
    Private Sub ztbImageZoom_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ztbImageZoom.EditValueChanged
        With picEdit.Properties
            .SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
            .ZoomPercent = ztbImageZoom.Value
        End With
    End Sub

    ''' <summary>
    ''' The previous image is disposed only after the new one is assigned, releasing the file and
    ''' its resources. Load errors are not caught here, so they reach the caller, which in
    ''' MoveCursor is reported.
    ''' </summary>
    Private Sub LoadImageHeader(ByVal strImageFile As String)
        Dim oldImg As Image = picEdit.Image
        If String.IsNullOrEmpty(strImageFile) Then
            picEdit.Image = Nothing
        Else
            Dim img As Image = Image.FromFile(AppSettings.GetSettings.ImagesLocalPath & strImageFile)

            picEdit.Image = img
        End If
        If oldImg IsNot Nothing Then oldImg.Dispose()

    End Sub

    ''' <summary>
    ''' Same add, clear and view actions as the header logo, applied to the logo column of the
    ''' focused sub row and followed by a row refresh.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditCHooseLogo.ButtonClick
        Dim strImageName As String
        Select Case e.Button.Index
            Case 0 'Add Pic
                If MyUtil.FormAction = SD.FormActionStatus.Browse Then Exit Sub
                With Me.dlgChooseImg
                    .Filter = "Image Files|*.jpg;*.jpeg;*.gif;*.bmp;*.png"
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                    .Title = "Select a Logo"

                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        strImageName = Tools.GetFileName(.FileName)

                        If Tools.CopyFile(.FileName, AppSettings.GetSettings.ImagesLocalPath & strImageName) = False Then Exit Sub
                        BlSubNewsEventsGridView.GetFocusedDataRow.Item(pBLSubNewsEvents.LogoColumn) = strImageName
                        BlSubNewsEventsGridView.RefreshRow(BlSubNewsEventsGridView.FocusedRowHandle)
                    End If
                End With

            Case 1 'Delete Pic
                If MyUtil.FormAction = SD.FormActionStatus.Browse Then Exit Sub
                BlSubNewsEventsGridView.GetFocusedDataRow.Item(pBLSubNewsEvents.LogoColumn) = ""
                BlSubNewsEventsGridView.RefreshRow(BlSubNewsEventsGridView.FocusedRowHandle)
            Case 2 'View Pic
                LoadImageDock(BlSubNewsEventsGridView.GetFocusedDataRow.Item(pBLSubNewsEvents.LogoColumn).ToString())
        End Select
    End Sub

    ''' <summary>
    ''' Opens the description in the rich text editor, read-only in browse mode.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit2_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditBody.ButtonClick
        Dim rchFrm As frmRichText
        Select Case e.Button.Index
            Case 0
                rchFrm = New frmRichText

                ' HTML is preferred when present; otherwise the plain description is shown, and a
                ' null description opens an empty editor.
                If IsDBNull(BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.DescriptionColumn)) Then
                    rchFrm.rchTxt.Text = ""
                Else
                    If IsDBNull(BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.DescriptionHtmlColumn)) Then
                        rchFrm.rchTxt.Text = BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.DescriptionColumn)
                    Else
                        rchFrm.rchTxt.HtmlText = BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.DescriptionHtmlColumn)

                    End If

                End If
                If MyUtil.FormAction = SD.FormActionStatus.Browse Then
                    rchFrm.rchTxt.ReadOnly = True
                Else
                    rchFrm.rchTxt.ReadOnly = False
                End If

                ' The HTML before editing is kept so the columns are rewritten only when the text
                ' actually changed.
                Dim strOrigHtml As String = rchFrm.rchTxt.HtmlText
                rchFrm.ShowDialog()
                ' Both columns are written back from the editor once the dialog closes with edited
                ' text, so the plain text and HTML copies stay in step.
                If MyUtil.FormAction <> SD.FormActionStatus.Browse AndAlso rchFrm.rchTxt.HtmlText <> strOrigHtml Then
                    BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.DescriptionColumn) = rchFrm.rchTxt.Text
                    BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.DescriptionHtmlColumn) = rchFrm.rchTxt.HtmlText
                    BlSubNewsEventsGridView.RefreshRow(BlSubNewsEventsGridView.FocusedRowHandle)
                End If

                rchFrm.Dispose()

        End Select
    End Sub
    ''' <summary>
    ''' Opens the image gallery for the focused sub item, passing the shared image object, its sub
    ''' ID, the form action and the screen type.
    ''' </summary>
    Private Sub RepositoryItemButtonEditGallery_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditGallery.ButtonClick
        Dim NewsEventsImagesFrm As frmImageGallery
        Select Case e.Button.Index
            Case 0
                NewsEventsImagesFrm = New frmImageGallery

                With NewsEventsImagesFrm

                    .SubNewsEventsImages = pBLSubNewsEventsImages
                    .SubNewsEventsID = BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.SubIDColumn)
                    .FormStatus = MyUtil.FormAction
                    .NewsServices = NewsServices
                    .ShowDialog(Me)
                    ' The image object is taken back from the gallery after the dialog closes, so
                    ' any replacement made there becomes the one that Save writes.
                    pBLSubNewsEventsImages = .SubNewsEventsImages
                    .Dispose()
                End With
        End Select
    End Sub

    Private Sub ztbImageZoomDock_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ztbImageZoomDock.EditValueChanged
        With picEditDock.Properties
            .SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
            .ZoomPercent = ztbImageZoomDock.Value
        End With
    End Sub

    ''' <summary>
    ''' Unlike the header picture, load errors here are reported and the dock picture is cleared;
    ''' the dock panel slides open in every case.
    ''' </summary>
    Private Sub LoadImageDock(ByVal strImageFile As String)
        Dim oldImg As Image = picEditDock.Image
        If String.IsNullOrEmpty(strImageFile) Then
            picEditDock.Image = Nothing
        Else
            Try
                Dim img As Image = Image.FromFile(AppSettings.GetSettings.ImagesLocalPath & strImageFile)
                picEditDock.Image = img
            Catch ex As Exception
                SD.Util.MyUtil.CatchException(ex)
                picEditDock.Image = Nothing
            End Try

        End If
        If oldImg IsNot Nothing Then oldImg.Dispose()
        DockPanImgViewer.ShowSliding()

    End Sub

    ''' <summary>
    ''' Keys typed inside an active cell editor are forwarded to the grid key handler, so Ctrl+N and
    ''' the other commands also work while a cell is being edited.
    ''' </summary>
    Private Sub grdSub_EditorKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdSub.EditorKeyDown
        Dim gridControl As DevExpress.XtraGrid.GridControl = CType(sender, DevExpress.XtraGrid.GridControl)
        BlSubNewsEventsGridView_KeyDown(gridControl, e)
    End Sub

    ''' <summary>
    ''' Sends one push notification per recipient profile, with the header name and description
    ''' joined by " - ". The method for services differs from the one for news/events.
    ''' </summary>
    Private Sub btnSendNotification_Click(sender As Object, e As EventArgs) Handles btnSendNotification.Click
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub
        ' Uses And, which checks both boxes, so sending is skipped only when name and description
        ' are both empty.
        If Nev_nameTextEdit.Text = "" And Nev_descTextEdit.Text = "" Then Exit Sub
        Dim dvProTO As DataView = pBLProfilesToSendNot.DefaultView()  'To Export
        Dim [not] As New Notification
        Dim res As iPushNotification.NotificationStatus
        For Each drvPro As DataRowView In dvProTO
            If pNewsServices = BLNewsEvents.ScreenType.Services Then
                res = [not].SendServicesNotification(drvPro("rg_id"), drvPro("rgt_devicetoken"), drvPro("rgt_devicetype"), Nev_nameTextEdit.Text + " - " + Nev_descTextEdit.Text, iPushNotification.MobileAppCode.All)

            Else
                res = [not].SendNewsEventsNotification(drvPro("rg_id"), drvPro("rgt_devicetoken"), drvPro("rgt_devicetype"), Nev_nameTextEdit.Text + " - " + Nev_descTextEdit.Text, iPushNotification.MobileAppCode.All)

            End If
        Next


    End Sub
    ''' <summary>
    ''' Sends a notification for the focused sub item to every recipient, prefixed SubService or
    ''' Subnews by screen type; nothing is sent in browse mode or when the name is null.
    ''' </summary>
    Private Sub RepositoryItemButtonEditSendNotif_Click(sender As Object, e As EventArgs) Handles RepositoryItemButtonEditSendNotif.Click
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub
        If Not IsDBNull(BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.NameColumn)) Then

            Dim dvProTO As DataView = pBLProfilesToSendNot.DefaultView()  'To Export
            Dim [not] As New Notification
            Dim res As iPushNotification.NotificationStatus
            For Each drvPro As DataRowView In dvProTO
                If pNewsServices = BLNewsEvents.ScreenType.Services Then
                    res = [not].SendSubServicesNotification(drvPro("rg_id"), drvPro("rgt_devicetoken"), drvPro("rgt_devicetype"), "SubService - " + BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.NameColumn).ToString(), iPushNotification.MobileAppCode.All)

                Else
                    res = [not].SendSubNewsEventsNotification(drvPro("rg_id"), drvPro("rgt_devicetoken"), drvPro("rgt_devicetype"), "Subnews - " + BlSubNewsEventsGridView.GetFocusedDataRow(pBLSubNewsEvents.NameColumn).ToString(), iPushNotification.MobileAppCode.All)

                End If
            Next
        End If
    End Sub
End Class
