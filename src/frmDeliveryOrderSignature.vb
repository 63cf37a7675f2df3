' Shows one delivery order signature as a form. The caller sets the properties before the form is
' shown. Load copies them into text boxes and opens the image named by URL from the configured
' upload folder. btnImages_Click loads the uploaded images for the same company, customer and
' delivery order and opens them in a gallery dialog in view mode.
Imports SD
Imports SD.LanguageClass
Imports DevExpress.XtraEditors
Public Class frmDeliveryOrderSignature 

#Region "Properties"
    ''' <summary>
    ''' Each backing field is read only in Load, so setting a property after the form has loaded
    ''' does not update the text boxes or the picture.
    ''' </summary>
    Private _Sequence As String
    Public Property Sequence() As String
        Get
            Return Me._Sequence
        End Get
        Set(ByVal value As String)
            Me._Sequence = value
        End Set
    End Property
    Private _URL As String
    Public Property URL() As String
        Get
            Return Me._URL
        End Get
        Set(ByVal value As String)
            Me._URL = value
        End Set
    End Property
    Private _CmpCode As String
    Public Property CmpCode() As String
        Get
            Return Me._CmpCode
        End Get
        Set(ByVal value As String)
            Me._CmpCode = value
        End Set
    End Property
    Private _CmpName As String
    Public Property CmpName() As String
        Get
            Return Me._CmpName
        End Get
        Set(ByVal value As String)
            Me._CmpName = value
        End Set
    End Property
    Private _CustID As String
    Public Property CustID() As String
        Get
            Return Me._CustID
        End Get
        Set(ByVal value As String)
            Me._CustID = value
        End Set
    End Property
    Private _CustName As String
    Public Property CustName() As String
        Get
            Return Me._CustName
        End Get
        Set(ByVal value As String)
            Me._CustName = value
        End Set
    End Property
    Private _DeliveryOrderId As String
    Public Property DeliveryOrderId() As String
        Get
            Return Me._DeliveryOrderId
        End Get
        Set(ByVal value As String)
            Me._DeliveryOrderId = value
        End Set
    End Property
    Private _Type As String
    Public Property Type() As String
        Get
            Return Me._Type
        End Get
        Set(ByVal value As String)
            Me._Type = value
        End Set
    End Property
    Private _Attachment As Boolean
    Public Property Attachment() As Boolean
        Get
            Return Me._Attachment
        End Get
        Set(ByVal value As Boolean)
            Me._Attachment = value
        End Set
    End Property
#End Region
    Private Sub frmDeliveryOrderSignature_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The caption repeats the sequence, for example "Signature #3" when Sequence is "3".
        Me.Text = "Signature #" & _Sequence
        txtSequence.Text = _Sequence
        txtURL.Text = _URL

        txtCmpCode.Text = _CmpCode
        txtCmpName.Text = _CmpName

        txtCustID.Text = _CustID
        txtCustName.Text = _CustName

        txtDeliveryOrderId.Text = _DeliveryOrderId
        txtType.Text = _Type


        ' The path is built by plain concatenation, so the configured folder must end with a
        ' separator. FromFile throws if the file is missing or not an image; the image is copied
        ' so the file is closed once it has been read.
        Dim img As System.Drawing.Image
        Using fileImg As System.Drawing.Image = System.Drawing.Image.FromFile(AppSettings.GetSettings.GeneralParams.gp_UploadedImagesLocalPath & _URL)
            img = New System.Drawing.Bitmap(fileImg)
        End Using
        picEdit.Image = img
        ' At 20 percent, a 2000 by 1000 pixel signature scan appears at 400 by 200, so a large
        ' image fits the editor at first sight.
        picEdit.Properties.ZoomPercent = 20
    End Sub
    Private Sub btnImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim BLSubNewsEventsImages As New BLSubNewsEventsImages(BLSubNewsEventsImages.ScreenType.Main)
        ' CInt throws InvalidCastException when CmpCode, CustID or DeliveryOrderId is empty or not
        ' numeric, so the gallery opens only for a numeric company, customer and delivery order.
        BLSubNewsEventsImages.FillUploadedImages(0, CInt(_CmpCode), CInt(_CustID), 0, 0, CInt(_DeliveryOrderId), "S")

        ' The gallery gets the same upload folder that Load reads from, so both screens find files
        ' in one place.
        With New frmImageGallery
            .SubNewsEventsImages = BLSubNewsEventsImages
            .SubNewsEventsID = -1
            .ImagePath = AppSettings.GetSettings.GeneralParams.gp_UploadedImagesLocalPath
            .FormStatus = SD.FormActionStatus.View
            .NewsServices = BLSubNewsEventsImages.ScreenType.Main
            ' ShowDialog with Me as owner blocks this form until the gallery closes; only then is
            ' the image list read back from it.
            .ShowDialog(Me)

            BLSubNewsEventsImages = .SubNewsEventsImages
        End With

    End Sub
End Class
