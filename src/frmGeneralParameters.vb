''' <summary>
''' Edits the single general-parameters record through the SD.FormManagement helper MyUtil, which
''' Load binds to pBLGenParam, the binding source, the navigator bar and the status bar. Load also
''' fills the fixed lookup lists and trims the navigator, then creates and fills pBLMainImages. The
''' gallery dialog edits pBLMainImages, and Save writes it after the header inside the
''' BeginSave/EndSave pair. Save then reloads the application settings, which is where the gallery
''' takes its image path from. Each of the five folder editors gets a trailing backslash when a
''' folder is picked or the field is left, and the pickers do nothing in Browse.
''' </summary>
Public Class frmGeneralParameters
    Implements SD.IFormManagement

    ''' <summary>
    ''' The framework gets this same instance back from FormManagement(), so it and this form share
    ''' one navigation, locking, validation and save state.
    ''' </summary>
    Dim MyUtil As SD.FormManagement = New SD.FormManagement(Me)
    Dim pDS As DataSet
    Private _MainSettings As SD.MainSettings
    ''' <summary>
    ''' This is the data source handed to InitializeForm, and Save links pBLMainImages to it so the
    ''' header and the images go through one save.
    ''' </summary>
    Dim pBLGenParam As BLGeneralParameters = New BLGeneralParameters
    ''' <summary>
    ''' This stays Nothing until Load creates it, so Save and btnMainImages_Click depend on Load
    ''' having run without an exception. The gallery dialog can swap in a different instance.
    ''' </summary>
    Dim pBLMainImages As BLSubNewsEventsImages


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property MainSettings As SD.MainSettings
        Get
            ' When nothing has been assigned, this falls back to the shared
            ' SD.MainSettings.MySettings. Load reads this property for FillSecurity, so a value
            ' set before the form loads takes effect there.
            If _MainSettings Is Nothing Then _MainSettings = SD.MainSettings.MySettings
            Return _MainSettings
        End Get
        Set(value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property

    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) _
        As DSInitialization.spwm_GeneralParametersRow
        ' Casts the helper's current row to the typed header row and passes WithEndEdit through.
        ' If the current row is of another type, CType throws InvalidCastException.
        Return CType(MyUtil.GetCurrentRow(WithEndEdit), DSInitialization.spwm_GeneralParametersRow)
    End Function

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    ''' <summary>
    ''' Returns True so the framework goes ahead with no work specific to this form. Delete,
    ''' EditForm and FillBlankInForm do the same.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        Return True
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return True
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
        Return True
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap

    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged

    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock

        ' The flag is True only when FromAction is Browse. Both panels get the same flag, so they
        ' always change state together.
        MyUtil.LockUnlockControls(panGen, FromAction = SD.FormManagementStatus.Browse)
        MyUtil.LockUnlockControls(pnlLocation, FromAction = SD.FormManagementStatus.Browse)
    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try
            ' Turns the key from GetFormPKValue("0") into a string and asks CurrentMyUtil.Fill to
            ' move in the MoveStatus direction from it.
            If MyUtil.CurrentMyUtil.Fill(MoveStatus, SD.Util.MyUtil.GetStringValue(MyUtil.GetFormPKValue("0"))) = True Then
                ' The Next button is disabled again after each successful fill.
                SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.Next)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any exception is reported and becomes False, so the framework sees a failed move
            ' rather than an exception.
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport

    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm

        Return True

    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try

            ' The steps must run in this order: BeginSave, header FormSave, images, then EndSave.
            ' The first step that returns False ends Save with False, and none of the later steps
            ' run.
            If MyUtil.BeginSave = False Then
                Return False
            End If
            If MyUtil.FormSave(True) = False Then
                Return False
            End If

            ' The images helper is linked to pBLGenParam before the image rows are touched, so the
            ' images save below runs through the same data manipulation as the header.
            pBLMainImages.MyUtil.LinkDataManip(pBLGenParam)
            ' The image rows are cleared with DeleteAllRows before Save(False) writes the images
            ' object. A False from either call stops Save before EndSave.
            If pBLMainImages.DeleteAllRows(0) = False Then Return False
            If pBLMainImages.MyUtil.Save(False) = False Then Return False

            If MyUtil.EndSave = False Then
                Return False
            End If
            ' This runs only after EndSave succeeds. It refreshes
            ' AppSettings.GetSettings.GeneralParams, which btnMainImages_Click reads for the
            ' gallery path.
            AppSettings.GetSettings.LoadGeneralParameters()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
        Return True
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        ' BrowseHeader tells the framework this is a header-only browse screen.
        Return SD.SDScreenMap.ScreenType.BrowseHeader
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search

    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        Try

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error while setting up link", False, True)
        End Try
    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        ' Old status errors are cleared first, so only the messages from this run are shown.
        MyUtil.ClearStatusError()
        Dim Result As Boolean = True

        ' Neither check returns early, so both validator sets always run and all errors are
        ' collected before the list is expanded.
        If MyUtil.ValidateSDValidators() = False Then
            Result = False
        End If

        If MyUtil.ValidateSDErrorValidators() = False Then
            Result = False
        End If
        If Result = False Then
            MyUtil.ExpandErrorList()
        End If
        Return Result

    End Function

    Private Sub Gp_ImagesLocalPathButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) _
            Handles Gp_ImagesLocalPathButtonEdit.ButtonClick

        ' In Browse the picker does nothing, so the path cannot change while the form is not being
        ' edited.
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub

        ' The dialog is rooted at the Desktop and preselects the current text, so an existing path
        ' opens already selected.
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = Gp_ImagesLocalPathButtonEdit.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Gp_ImagesLocalPathButtonEdit.Text = FolderBrowserDialog1.SelectedPath
        End If

        ' This runs even when the dialog is cancelled, so typed text is normalised too. For
        ' example, "C:\Images" becomes "C:\Images\", while an empty field stays empty.
        If String.IsNullOrEmpty(Gp_ImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
            Microsoft.VisualBasic.Right(Gp_ImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_ImagesLocalPathButtonEdit.Text = Gp_ImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub Gp_MainImagesLocalPathButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) _
        Handles Gp_MainImagesLocalPathButtonEdit.ButtonClick

        ' This uses the same Browse guard, dialog and trailing backslash rule for the main-images
        ' path, which the gallery later reads from saved settings.
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub

        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = Gp_MainImagesLocalPathButtonEdit.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Gp_MainImagesLocalPathButtonEdit.Text = FolderBrowserDialog1.SelectedPath
        End If

        If String.IsNullOrEmpty(Gp_MainImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
            Microsoft.VisualBasic.Right(Gp_MainImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_MainImagesLocalPathButtonEdit.Text = Gp_MainImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub Gp_UploadedImagesLocalPathButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) _
        Handles Gp_UploadedImagesLocalPathButtonEdit.ButtonClick

        ' This uses the same picker pattern for the uploaded-images path. The field is left
        ' unchanged in Browse.
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub

        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = Gp_UploadedImagesLocalPathButtonEdit.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Gp_UploadedImagesLocalPathButtonEdit.Text = FolderBrowserDialog1.SelectedPath
        End If

        If String.IsNullOrEmpty(Gp_UploadedImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
            Microsoft.VisualBasic.Right(Gp_UploadedImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_UploadedImagesLocalPathButtonEdit.Text = Gp_UploadedImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub Gp_UploadedVoiceNotesLocalPathButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) _
        Handles Gp_UploadedVoiceNotesLocalPathButtonEdit.ButtonClick

        ' This uses the same picker pattern for the uploaded voice-notes path.
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub

        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = Gp_UploadedVoiceNotesLocalPathButtonEdit.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Gp_UploadedVoiceNotesLocalPathButtonEdit.Text = FolderBrowserDialog1.SelectedPath
        End If

        If String.IsNullOrEmpty(Gp_UploadedVoiceNotesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
            Microsoft.VisualBasic.Right(Gp_UploadedVoiceNotesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_UploadedVoiceNotesLocalPathButtonEdit.Text = Gp_UploadedVoiceNotesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub gp_InvQrCodeImagesLocalPathButtinEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) _
            Handles gp_InvQrCodeImagesLocalPathButtonEdit.ButtonClick

        ' This uses the same picker pattern for the invoice QR-code images path. The handler name
        ' differs in spelling from the control it handles.
        If MyUtil.FormStatus = SD.FormManagementStatus.Browse Then Exit Sub

        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = gp_InvQrCodeImagesLocalPathButtonEdit.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            gp_InvQrCodeImagesLocalPathButtonEdit.Text = FolderBrowserDialog1.SelectedPath
        End If

        If String.IsNullOrEmpty(gp_InvQrCodeImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
            Microsoft.VisualBasic.Right(gp_InvQrCodeImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            gp_InvQrCodeImagesLocalPathButtonEdit.Text = gp_InvQrCodeImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub frmGeneralParameters_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable

        Try
            ' Security is applied first, under the key "MnuGeneralParameters". Reading
            ' MainSettings here triggers its lazy fallback if none was set.
            MyUtil.FillSecurity(MainSettings, "MnuGeneralParameters")
            MyUtil.AddValidationControl(SdValidator1)
            MyUtil.AddErrorProviderControl(DxErrorProvider1)

            '----firstdayofweek----
            dt = New DataTable
            ' The stored value is ID and Name is only displayed. For example, choosing Monday
            ' stores 1, and Sunday is 0.
            dt.Columns.Add("ID", Type.GetType("System.Int32"))
            dt.Columns.Add("Name", Type.GetType("System.String"))

            dt.Rows.Add(0, "Sunday")
            dt.Rows.Add(1, "Monday")
            dt.Rows.Add(2, "Tuesday")
            dt.Rows.Add(3, "Wednesday")
            dt.Rows.Add(4, "Thursday")
            dt.Rows.Add(5, "Friday")
            dt.Rows.Add(6, "Saturday")

            Gp_FirstDayOfWeekLookUpEdit.Properties.DataSource = dt.DefaultView
            Gp_FirstDayOfWeekLookUpEdit.Properties.ValueMember = "ID"
            Gp_FirstDayOfWeekLookUpEdit.Properties.DisplayMember = "Name"
            ' PopulateColumns builds the columns from the data source, which lets the ID column be
            ' hidden on the next line so only the day name shows.
            Gp_FirstDayOfWeekLookUpEdit.Properties.PopulateColumns()
            Gp_FirstDayOfWeekLookUpEdit.Properties.Columns("ID").Visible = False
            Gp_FirstDayOfWeekLookUpEdit.Properties.ShowHeader = False

            dt = New DataTable
            dt.Columns.Add("Code", Type.GetType("System.Int32"))
            dt.Columns.Add("Description", Type.GetType("System.String"))

            ' The GPS codes are listed from highest to lowest. Code is stored and Description is
            ' shown, so "Get Only Coordinates" saves 1.
            dt.Rows.Add(2, "Get Coordinates and address description")
            dt.Rows.Add(1, "Get Only Coordinates")
            dt.Rows.Add(0, "Do Nothing")

            cboGpsSaveTrxLookUpEdit.Properties.DataSource = dt.DefaultView
            cboGpsSaveTrxLookUpEdit.Properties.ValueMember = "Code"
            cboGpsSaveTrxLookUpEdit.Properties.DisplayMember = "Description"
            cboGpsSaveTrxLookUpEdit.Properties.Columns("Code").Visible = False
            cboGpsSaveTrxLookUpEdit.Properties.ShowHeader = False

            dt = New DataTable
            dt.Columns.Add("Code", Type.GetType("System.Int32"))
            dt.Columns.Add("Description", Type.GetType("System.String"))

            ' The check-in/out list has only codes 2 and 1, so "Do Nothing" is not offered there.
            dt.Rows.Add(2, "Get Coordinates and address description")
            dt.Rows.Add(1, "Get Only Coordinates")

            cboGpsCheckInOutLookUpEdit.Properties.DataSource = dt.DefaultView
            cboGpsCheckInOutLookUpEdit.Properties.ValueMember = "Code"
            cboGpsCheckInOutLookUpEdit.Properties.DisplayMember = "Description"
            cboGpsCheckInOutLookUpEdit.Properties.Columns("Code").Visible = False
            cboGpsCheckInOutLookUpEdit.Properties.ShowHeader = False

            ' These buttons are disabled before InitializeForm. Add, Delete, First and Last are
            ' hidden again after it, and Print, Link, Newer and Older are hidden here.
            SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.Delete)
            SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.Add)
            SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.First)
            SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.Last)
            SdNavigatorBar1.DisableButton(SD.SDNavigatorBar.NavigationType.Search)

            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Print)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Link)

            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Newer)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Older)

            ' This binds pBLGenParam through the binding source with gp_SeqColumn as the key and
            ' hooks up the navigator and status bar. The helper's validation and save calls depend
            ' on this.
            MyUtil.InitializeForm(pBLGenParam, BLGeneralParametersBindingSource, pBLGenParam.gp_SeqColumn, SdNavigatorBar1, SdStatus1)
            MyUtil.SetControlsMaxLength()
            ' Multi-threading is turned off, so the helper's work runs on the UI thread.
            MyUtil.UseMultiThread = False

            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Add)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Delete)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.First)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Last)

            ' The images object is created for the Main screen type only after the header is
            ' initialised. An exception earlier in Load leaves it Nothing.
            pBLMainImages = New BLSubNewsEventsImages(BLSubNewsEventsImages.ScreenType.Main)
            pBLMainImages.Fill(SD.MoveCursorStatus.Search, 0)


        Catch ex As Exception
            ' Load errors are reported with a message and the form stays open.
            SD.Util.MyUtil.CatchException(ex, "Error during loading", False, True)
        End Try
    End Sub

    Private Sub btnMainImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMainImages.Click
        ' The gallery works on the form's images object, and Save persists it later. Disposing the
        ' dialog form at the end of Using does not affect that object.
        Using ProductForm As New frmImageGallery
            With ProductForm
                .SubNewsEventsImages = pBLMainImages
                ' SubNewsEventsID is passed as -1.
                .SubNewsEventsID = -1
                ' The path comes from the saved settings. A banner path typed but not yet saved is
                ' not used here until Save reloads the settings. Where the separator is "/",
                ' backslashes become "/" (the gallery reads the images through System.Drawing, which
                ' takes the path as given).
                .ImagePath = AppSettings.GetSettings.GeneralParams.gp_MainImagesLocalPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
                ' The gallery gets the helper's current FormAction.
                .FormStatus = MyUtil.FormAction
                .NewsServices = BLSubNewsEventsImages.ScreenType.Main
                .ShowDialog(Me)
                ' The object is read back after ShowDialog returns and before Using disposes the
                ' dialog, so the gallery's edits reach Save.
                pBLMainImages = .SubNewsEventsImages
            End With
        End Using
    End Sub

    Private Sub Gp_ImagesLocalPathButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Gp_ImagesLocalPathButtonEdit.Validating
        ' Applies the trailing backslash rule when a typed path is left. For example, "D:\Voice"
        ' becomes "D:\Voice\". The event is never cancelled, so focus always moves on.
        If String.IsNullOrEmpty(Gp_ImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
            Microsoft.VisualBasic.Right(Gp_ImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_ImagesLocalPathButtonEdit.Text = Gp_ImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub Gp_MainImagesLocalPathButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Gp_MainImagesLocalPathButtonEdit.Validating
        ' This uses the same trailing backslash rule on leaving the main-images path.
        If String.IsNullOrEmpty(Gp_MainImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
                    Microsoft.VisualBasic.Right(Gp_MainImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_MainImagesLocalPathButtonEdit.Text = Gp_MainImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub Gp_UploadedImagesLocalPathButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Gp_UploadedImagesLocalPathButtonEdit.Validating
        ' This uses the same trailing backslash rule on leaving the uploaded-images path.
        If String.IsNullOrEmpty(Gp_UploadedImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
                    Microsoft.VisualBasic.Right(Gp_UploadedImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_UploadedImagesLocalPathButtonEdit.Text = Gp_UploadedImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub

    Private Sub Gp_UploadedVoiceNotesLocalPathButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Gp_UploadedVoiceNotesLocalPathButtonEdit.Validating
        ' This uses the same trailing backslash rule on leaving the voice-notes path.
        If String.IsNullOrEmpty(Gp_UploadedVoiceNotesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
                    Microsoft.VisualBasic.Right(Gp_UploadedVoiceNotesLocalPathButtonEdit.Text, 1) <> "\" Then
            Gp_UploadedVoiceNotesLocalPathButtonEdit.Text = Gp_UploadedVoiceNotesLocalPathButtonEdit.Text + "\"
        End If
    End Sub


    Private Sub gp_InvQrCodeImagesLocalPathButtonEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gp_InvQrCodeImagesLocalPathButtonEdit.Validating
        ' This uses the same trailing backslash rule on leaving the QR-code images path. An empty
        ' field is left empty.
        If String.IsNullOrEmpty(gp_InvQrCodeImagesLocalPathButtonEdit.Text.ToString()) = False AndAlso _
                    Microsoft.VisualBasic.Right(gp_InvQrCodeImagesLocalPathButtonEdit.Text, 1) <> "\" Then
            gp_InvQrCodeImagesLocalPathButtonEdit.Text = gp_InvQrCodeImagesLocalPathButtonEdit.Text + "\"
        End If
    End Sub
End Class
