' Shows the details of one request return: the caller sets the string and boolean properties, then
' shows the form, and the Load handler copies the stored values into the text boxes and the window
' title. Load also builds the number formats for the three net amounts. The document currency
' takes its decimal count from CurrencyDecimal, and the two local currencies take theirs from
' application settings. The images button's visibility is set from Attachment. Its handler loads
' the uploaded images for this return and shows them in a modal gallery. Load reads the backing
' fields once, so properties set after the form has loaded do not reach the screen.
Imports DevExpress.XtraEditors
Imports SD
Public Class frmRequestReturnDetails

    ''' <summary>
    ''' Not displayed anywhere; it is used only as a key for the image lookup in btnImages_Click.
    ''' </summary>
    Private _CompanySeq As String
    Public Property CompanySeq() As String
        Get
            Return _CompanySeq
        End Get
        Set(ByVal value As String)
            _CompanySeq = value
        End Set
    End Property

    Private _Company As String
    Public Property Company() As String
        Get
            Return _Company
        End Get
        Set(ByVal value As String)
            _Company = value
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
    ''' Kept apart from Customer, which is display text; only this value is passed to the image
    ''' lookup.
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

    ''' <summary>
    ''' Held as text and shown exactly as given, with no date parsing or formatting.
    ''' </summary>
    Private _dtDate As String
    Public Property dtDate() As String
        Get
            Return _dtDate
        End Get
        Set(ByVal Value As String)
            _dtDate = Value
        End Set
    End Property



    Private _Currency As String
    Public Property Currency() As String
        Get
            Return _Currency
        End Get
        Set(ByVal Value As String)
            _Currency = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as text but passed to getDecimalsFormat, which takes an Integer, so it is converted
    ''' implicitly at Load; a non-numeric value makes that conversion throw.
    ''' </summary>
    Private _CurrencyDecimal As String
    Public Property CurrencyDecimal() As String
        Get
            Return _CurrencyDecimal
        End Get
        Set(ByVal Value As String)
            _CurrencyDecimal = Value
        End Set
    End Property
    Private _Net As String
    Public Property Net() As String
        Get
            Return _Net
        End Get
        Set(ByVal Value As String)
            _Net = Value
        End Set
    End Property

    Private _NetFL As String
    Public Property NetFL() As String
        Get
            Return _NetFL
        End Get
        Set(ByVal Value As String)
            _NetFL = Value
        End Set
    End Property

    Private _NetSL As String
    Public Property NetSL() As String
        Get
            Return _NetSL
        End Get
        Set(ByVal Value As String)
            _NetSL = Value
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
    ''' <summary>
    ''' Drives the visibility of the images button at Load.
    ''' </summary>
    Private _Attachment As Boolean
    Public Property Attachment() As Boolean
        Get
            Return _Attachment
        End Get
        Set(ByVal value As Boolean)
            _Attachment = value
        End Set
    End Property
    Private Sub frmRequestReturnDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Text = "Request Return #" + _ID
        Me.txtCompany.Text = _Company
        Me.txtID.Text = _ID
        Me.txtUser.Text = _User
        Me.txtCustomer.Text = _Customer
        Me.txtDate.Text = _dtDate
        Me.txtCurrency.Text = _Currency
        ' The label captions come from the settings' local currency names, so the amounts are
        ' labelled for whichever currencies the settings hold.
        Me.lblNetFL.Text = "Net " + AppSettings.GetSettings.Currency.FirstLocal
        Me.lblNetSL.Text = "Net " + AppSettings.GetSettings.Currency.SecondLocal
        Me.txtNetFL.Text = _NetFL
        Me.txtNetSL.Text = _NetSL
        Me.txtNet.Text = _Net
        Me.txtRemark.Text = _Remark

        Me.btnImages.Visible = _Attachment


        ' The same pattern feeds the display format, the edit format and the edit mask, so an
        ' amount looks the same while being edited. For example, with CurrencyDecimal "2" the
        ' pattern is "###,###,###,###,##0.00", and 1234.5 shows as 1,234.50.
        Me.txtNet.Properties.DisplayFormat.FormatString = "###,###,###,###,##0" + getDecimalsFormat(Me._CurrencyDecimal)
        Me.txtNet.Properties.EditFormat.FormatString = "###,###,###,###,##0" + getDecimalsFormat(Me._CurrencyDecimal)
        Me.txtNet.Properties.EditMask = "###,###,###,###,##0" + getDecimalsFormat(Me._CurrencyDecimal)

        ' The local-currency amounts use the decimal counts from settings, not CurrencyDecimal, so
        ' each amount can show a different precision.
        Me.txtNetFL.Properties.DisplayFormat.FormatString = "###,###,###,###,##0" + getDecimalsFormat(AppSettings.GetSettings.Currency.FirstLocalDecimal)
        Me.txtNetFL.Properties.EditFormat.FormatString = "###,###,###,###,##0" + getDecimalsFormat(AppSettings.GetSettings.Currency.FirstLocalDecimal)
        Me.txtNetFL.Properties.EditMask = "###,###,###,###,##0" + getDecimalsFormat(AppSettings.GetSettings.Currency.FirstLocalDecimal)

        Me.txtNetSL.Properties.DisplayFormat.FormatString = "###,###,###,###,##0" + getDecimalsFormat(AppSettings.GetSettings.Currency.SecondLocalDecimal)
        Me.txtNetSL.Properties.EditFormat.FormatString = "###,###,###,###,##0" + getDecimalsFormat(AppSettings.GetSettings.Currency.SecondLocalDecimal)
        Me.txtNetSL.Properties.EditMask = "###,###,###,###,##0" + getDecimalsFormat(AppSettings.GetSettings.Currency.SecondLocalDecimal)


    End Sub
    ''' <summary>
    ''' Maps a count of 0 to 3 onto a suffix of a dot and that many zeros. Any other value, such as
    ''' 4 or -1, matches no case and returns the empty string, so the amount is formatted as a whole
    ''' number.
    ''' </summary>
    Public Function getDecimalsFormat(ByVal strcurDec As Integer) As String
        Dim strDecimals As String = ""
        Select Case strcurDec
            Case 0
                strDecimals = ""
            Case 1
                strDecimals = "." + "0"
            Case 2
                strDecimals = "." + "00"
            Case 3
                strDecimals = "." + "000"
        End Select
        Return strDecimals

    End Function

    Private Sub btnImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImages.Click

        Dim objSubNewsEventsImages As New BLSubNewsEventsImages(BLSubNewsEventsImages.ScreenType.Main)

        ' Fills the image list for this return, keyed by company sequence, customer id and the
        ' return ID; the remaining literal arguments are fixed for this screen.
        objSubNewsEventsImages.FillUploadedImages(0, _CompanySeq, _CustomerId, 33, _ID, 0, "A")
        Dim objNewsEventsImages As New frmImageGallery
        With objNewsEventsImages
            .SubNewsEventsImages = objSubNewsEventsImages
            .SubNewsEventsID = -1
            .ImagePath = AppSettings.GetSettings.GeneralParams.gp_UploadedImagesLocalPath
            .FormStatus = FormActionStatus.EditRecord
            .NewsServices = BLSubNewsEventsImages.ScreenType.RequestReturn
            ' ShowDialog blocks until the gallery closes, so the statements after it run only once
            ' the user is finished with the images.
            .ShowDialog(Me)

            objSubNewsEventsImages = .SubNewsEventsImages
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here
            ' explicitly.
            .Dispose()
        End With
    End Sub

End Class
