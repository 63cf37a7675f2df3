''' <summary>
''' Shows one sales note read-only. The caller sets the properties before showing the form, and the
''' Load handler copies them once into the text boxes. Changes made after Load never reach the
''' controls. The images button appears only when Attachment is true. Both buttons fetch the note's
''' stored media with the same three keys (ID, company sequence and customer ID) and differ only by
''' the "A" or "V" type flag. Images open in a modal gallery, while the first voice memo row is
''' played through Windows Media Player.
''' </summary>
Public Class frmSalesNotesDetails

#Region "Get Set"

    ''' <summary>
    ''' Never displayed; it serves only as one of the three keys for the media lookups.
    ''' </summary>
    Private _CompanySeq As String
    Public Property CompanySeq() As String
        Get
            Return _CompanySeq
        End Get
        Set(ByVal Value As String)
            _CompanySeq = Value
        End Set
    End Property

    Private _Company As String
    Public Property Company() As String
        Get
            Return _Company
        End Get
        Set(ByVal Value As String)
            _Company = Value
        End Set
    End Property

    Private _ID As String
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = Value
        End Set
    End Property

    Private _User As String
    Public Property User() As String
        Get
            Return _User
        End Get
        Set(ByVal Value As String)
            _User = Value
        End Set
    End Property

    Private _Customer As String
    Public Property Customer() As String
        Get
            Return _Customer
        End Get
        Set(ByVal Value As String)
            _Customer = Value
        End Set
    End Property

    ''' <summary>
    ''' Like CompanySeq, this is not shown on screen and is used only to look up the note's
    ''' attachments and voice memos.
    ''' </summary>
    Private _CustomerId As String
    Public Property CustomerId() As String
        Get
            Return _CustomerId
        End Get
        Set(ByVal Value As String)
            _CustomerId = Value
        End Set
    End Property

    Private _dtDate As String
    Public Property dtDate() As String
        Get
            Return _dtDate
        End Get
        Set(ByVal Value As String)
            _dtDate = Value
        End Set
    End Property

    Private _dtActionDate As String
    Public Property dtActionDate() As String
        Get
            Return _dtActionDate
        End Get
        Set(ByVal Value As String)
            _dtActionDate = Value
        End Set
    End Property

    Private _Title As String
    Public Property Title() As String
        Get
            Return _Title
        End Get
        Set(ByVal Value As String)
            _Title = Value
        End Set
    End Property

    Private _Type As String
    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal Value As String)
            _Type = Value
        End Set
    End Property

    Private _TimeSpent As String
    Public Property TimeSpent() As String
        Get
            Return _TimeSpent
        End Get
        Set(ByVal Value As String)
            _TimeSpent = Value
        End Set
    End Property

    Private _Remark As String
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal Value As String)
            _Remark = Value
        End Set
    End Property

    Private _Contact As String
    Public Property Contact() As String
        Get
            Return _Contact
        End Get
        Set(ByVal Value As String)
            _Contact = Value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether the images button is visible on Load; the voice memo button's visibility is
    ''' not set by this form.
    ''' </summary>
    Private _Attachment As Boolean
    Public Property Attachment() As Boolean
        Get
            Return _Attachment
        End Get
        Set(ByVal Value As Boolean)
            _Attachment = Value
        End Set
    End Property

#End Region

    Private Sub frmSalesNotesDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For an ID of "42" the window title becomes "Sales Note #42".
        Me.Text = "Sales Note #" + _ID
        Me.txtCompany.Text = _Company
        Me.txtID.Text = _ID
        Me.txtUser.Text = _User
        Me.txtCustomer.Text = _Customer
        Me.txtDate.Text = _dtDate
        Me.txtActionDate.Text = _dtActionDate
        Me.txtTitle.Text = _Title
        Me.txtType.Text = _Type
        Me.txtTimeSpent.Text = _TimeSpent
        Me.txtRemark.Text = _Remark
        Me.txtContact.Text = _Contact
        Me.btnImages.Visible = _Attachment
    End Sub

    Private Sub btnImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImages.Click
        Dim objUploadedimages As New BLSubNewsEventsImages(BLSubNewsEventsImages.ScreenType.Main)
        ' The "A" flag selects image attachments. The voice memo handler passes the same keys and
        ' zeros with "V" instead.
        objUploadedimages.FillUploadedImages(Me._ID, Me._CompanySeq, Me._CustomerId, 0, 0, 0, "A")

        Using imgGallery As New frmImageGallery
            With imgGallery
                .SubNewsEventsImages = objUploadedimages
                .SubNewsEventsID = -1
                .ImagePath = AppSettings.GetSettings.GeneralParams.gp_UploadedImagesLocalPath
                .FormStatus = SD.FormActionStatus.Update
                .NewsServices = BLSubNewsEventsImages.ScreenType.SalesNotes
                .ShowDialog(Me)

                ' ShowDialog blocks, so the gallery's collection is read back only after the user
                ' closes the dialog.
                objUploadedimages = .SubNewsEventsImages
            End With
        End Using
    End Sub

    Private Sub btnVoiceMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoiceMemo.Click
        Try
            Dim objUploadedVoiceMemo As New BLSubNewsEventsImages(BLSubNewsEventsImages.ScreenType.Main)
            objUploadedVoiceMemo.FillUploadedImages(Me._ID, Me._CompanySeq, Me._CustomerId, 0, 0, 0, "V")

            Dim player As WMPLib.WindowsMediaPlayer
            player = New WMPLib.WindowsMediaPlayer
            ' The path is plain concatenation of the configured local folder and the row's URL
            ' column, with no separator added. Only the first returned row is played. When the
            ' lookup returns no rows, Rows(0) throws, and the Catch below handles it.
            player.URL = AppSettings.GetSettings.GeneralParams.gp_UploadedVoiceNotesLocalPath & objUploadedVoiceMemo.Rows(0).Item("URL")
            player.controls.play()

        Catch ex As Exception
            ' Every failure ends here with this same message: no memo row, a bad path, or a player
            ' error.
            MsgBox("Voice file does not exist !")
        End Try
    End Sub
End Class
