' A Windows form for editing About Us content, which is HTML text plus a set of images. It
' implements SD.IFormManagement, and a FormManagement helper (MyUtil) carries out navigation,
' validation and saving against the pBLAboutUs header table. A child BLSubNewsEventsImages object
' holds the image rows, joined to the header by au_ID in SetupFormLink. MoveCursor reloads those
' rows after each header fill, and Save writes the header before it rewrites them. The Load
' handler disables AddNew, Modify, Print, Delete and Search, so the form works on existing
' records.
Imports SD
Imports SD.Util
Public Class frmAboutUs
    Implements SD.IFormManagement
    ''' <summary>
    ''' The helper is built around this form, and FormManagement() hands this same instance to the
    ''' framework, so both share one state.
    ''' </summary>
    Private MyUtil As New FormManagement(Me)

    Private pDS As DataSet
    Private pBLAboutUs As New BlAboutUs
    ''' <summary>
    ''' FillBlankInForm and the gallery dialog both replace this field, so read it through the field
    ''' each time instead of keeping an earlier reference.
    ''' </summary>
    Private pBlAboutUsImages As New BLSubNewsEventsImages(BLSubNewsEventsImages.ScreenType.AboutUs)

#Region " IFormManagement "

    Private _MainSettings As SD.MainSettings
    Public Property MainSettings() As SD.MainSettings
        Get
            ' The shared SD.MainSettings.MySettings is used only when no value was assigned
            ' through the setter.
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property

    Private Function GetHeaderRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_FillAboutUsRow
        ' The result is typed as an spwm_FillAboutUsRow so callers can read au_ID directly; every
        ' call in this form passes False.
        Return MyUtil.GetCurrentRow(WithEndEdit)
    End Function
    Public Function ActionSent(ByVal frm As IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function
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
        ' The old image helper is cleared before it is dropped, and a new AboutUs-type instance
        ' takes its place, so a blank form starts with no images.
        pBlAboutUsImages.MyUtil.Clear()
        pBlAboutUsImages = Nothing
        pBlAboutUsImages = New BLSubNewsEventsImages(BLSubNewsEventsImages.ScreenType.AboutUs)


    End Function
    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
    End Sub
    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function
    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged
    End Sub
    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' The text is read-only only while the status is None; any other status unlocks it for
        ' editing.
        rchAboutUs.ReadOnly = FromAction = SD.FormManagementStatus.None

    End Sub
    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try
            ' Image rows are filled for the new au_ID only after the header move succeeds. Copy is
            ' disabled again after each successful move.
            If Me.MyUtil.CurrentMyUtil.Fill(MoveStatus, GetStringValue(Me.MyUtil.GetFormPKValue("0"))) Then
                pBlAboutUsImages.Fill(SD.MoveCursorStatus.Child, GetHeaderRow(False).au_ID)

                SdNavigatorBar1.DisableButton(SDNavigatorBar.NavigationType.Copy)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Return True
    End Function
    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function
    ''' <summary>
    ''' Saves the header first, then rewrites the image set. Old image rows for this au_ID are
    ''' deleted and the current ones saved again, so whatever the gallery holds replaces what was
    ''' stored. Any failed step returns False before EndSave. An exception is logged and also
    ''' returns False.
    ''' </summary>
    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try
            If Not MyUtil.BeginSave Then Return False

            If Not MyUtil.FormSave(True) Then Return False

            ' The image helper is linked to the header business object before its old rows are
            ' deleted and the current ones are saved.
            pBlAboutUsImages.MyUtil.LinkDataManip(pBLAboutUs)

            If Not pBlAboutUsImages.DeleteAllRows(GetHeaderRow(False).au_ID) Then Return False
            If Not pBlAboutUsImages.MyUtil.Save(False) Then Return False

            If Not MyUtil.EndSave() Then Return False
            Return True
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.Header
    End Function
    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Return True
    End Function
    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        Try
            ' The relation joins header au_ID to image SubID, so image rows follow their header. A
            ' failure here is logged and not rethrown, so the form still opens.
            MyUtil.LinkTable("AboutUs_AboutUsImages", pBLAboutUs.au_IDColumn, _
                             pBlAboutUsImages.SubIDColumn)

        Catch ex As Exception
            'Log Exception
            SD.Util.MyUtil.CatchException(ex, "Error while setting up link", False, True)
        End Try

    End Sub
    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        MyUtil.ClearStatusError()

        ' Both validator sets run even when the first one fails, so every error is collected
        ' before the error list is expanded.
        Dim ValidForm = True

        If Not MyUtil.ValidateSDValidators Then
            ValidForm = False
        End If

        If Not MyUtil.ValidateSDErrorValidators() Then
            ValidForm = False
        End If

        If Not ValidForm Then
            MyUtil.ExpandErrorList()
        End If

        Return ValidForm
    End Function
#End Region

    Private Sub frmAboutUs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Security and validator controls are registered before InitializeForm binds pBLAboutUs
        ' through BlAboutUsBindingSource, keyed on au_IDColumn.
        MyUtil.FillSecurity(MainSettings, "MnuAboutUs")
        MyUtil.AddValidationControl(SdValidator1)
        MyUtil.AddErrorProviderControl(DxErrorProvider1)

        SdNavigatorBar1.DisableButton(SDNavigatorBar.NavigationType.AddNew)
        SdNavigatorBar1.DisableButton(SDNavigatorBar.NavigationType.Modify)
        SdNavigatorBar1.DisableButton(SDNavigatorBar.NavigationType.Print)
        SdNavigatorBar1.DisableButton(SDNavigatorBar.NavigationType.Delete)
        SdNavigatorBar1.DisableButton(SDNavigatorBar.NavigationType.Search)

        SdNavigatorBar1.HideButton(SDNavigatorBar.NavigationType.Hold)
        SdNavigatorBar1.HideButton(SDNavigatorBar.NavigationType.Post)
        SdNavigatorBar1.HideButton(SDNavigatorBar.NavigationType.Release)
        SdNavigatorBar1.HideButton(SDNavigatorBar.NavigationType.Unpost)


        MyUtil.InitializeForm(pBLAboutUs, BlAboutUsBindingSource, pBLAboutUs.au_IDColumn, SdNavigatorBar1, SdStatus1)
        MyUtil.UseMultiThread = False
        MyUtil.SetControlsMaxLength()


    End Sub

    Private Sub btnEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditor.Click
        Dim pFrm As New frmRichText
        ' The current HTML is copied into the dialog, and after ShowDialog the dialog's text is
        ' written back without checking how the dialog was closed.
        pFrm.rchTxt.HtmlText = rchAboutUs.HtmlText
        pFrm.ShowDialog()
        rchAboutUs.HtmlText = pFrm.rchTxt.HtmlText
        pFrm.Dispose()

    End Sub

    Private Sub btnHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHtml.Click
        Dim pFrm As New frmHtml
        ' The raw HTML source is edited as plain text and copied back into the rich editor after
        ' the dialog closes.
        pFrm.txtHtml.Text = rchAboutUs.HtmlText
        pFrm.ShowDialog()
        rchAboutUs.HtmlText = pFrm.txtHtml.Text
        pFrm.Dispose()

    End Sub

    Private Sub btnGallery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGallery.Click
        ' With no header row there is no au_ID to attach images to, so the gallery does not open.
        If pBLAboutUs.Rows.Count = 0 Then Exit Sub

        Dim pFrm As New frmImageGallery
        With pFrm
            .SubNewsEventsImages = pBlAboutUsImages
            .SubNewsEventsID() = GetHeaderRow(False)(pBLAboutUs.au_IDColumn)
            .FormStatus = MyUtil.FormAction
            .NewsServices() = BLSubNewsEventsImages.ScreenType.AboutUs
            .ShowDialog(Me)
            ' The dialog's images object is taken back into the field, so changes made in the
            ' gallery are saved by Save.
            pBlAboutUsImages = .SubNewsEventsImages()
        End With
        pFrm.Dispose()
    End Sub
End Class
