' Shows a read-only grid that compares item quantities and prices across up to three shelf stock
' transactions. Before Load runs, the caller must set myRow and BLCompareShelfStockTrx, because
' Load reads both to build band captions and currency-specific price formats. Load hides the band
' of any transaction that is absent, then gives the table to the FormManagement helper, binds the
' grid and enters browse mode. The IFormManagement members mostly do nothing or return fixed
' results, so the grid can be viewed but never saved.
Imports SD
Imports SD.SDScreenMap.ScreenType
Imports SD.ClassManip

Public Class frmCompareShelfStockTrx
    Implements IFormManagement

    ''' <summary>
    ''' Created with this form as its owner, and returned by FormManagement(), so the host sees the
    ''' same helper that Load uses for security, binding and status.
    ''' </summary>
    Dim MyUtil As New FormManagement(Me)
    Private _MainSettings As MainSettings

    Public Property MainSettings() As MainSettings
        Get
            ' When nothing has been assigned, the first read falls back to the shared
            ' SD.MainSettings.MySettings and keeps it, and a later Set replaces it.
            If _MainSettings Is Nothing Then _MainSettings = SD.MainSettings.MySettings
            Return _MainSettings
        End Get
        Set(ByVal Value As MainSettings)
            _MainSettings = Value
        End Set
    End Property
    ''' <summary>
    ''' Casts the grid's focused data row to the profile-params typed row, and CType raises an error
    ''' if the focused row belongs to another typed-row class.
    ''' </summary>
    Private Function GetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_GetRegProfilesParamsRow
        Dim XRow As DSInitialization.spwm_GetRegProfilesParamsRow
        XRow = CType(BLCompareShelfStockTrxGridView.GetFocusedDataRow(), DSInitialization.spwm_GetRegProfilesParamsRow)
        Return XRow
    End Function

    Private pBLCompareShelfStockTrx As BLCompareShelfStockTrx
    Public Property BLCompareShelfStockTrx() As BLCompareShelfStockTrx
        Get
            Return pBLCompareShelfStockTrx
        End Get
        Set(ByVal Value As BLCompareShelfStockTrx)
            pBLCompareShelfStockTrx = Value
        End Set
    End Property

    Private pFrmStatus As FormManagementStatus
    Property FrmStatus() As FormManagementStatus
        Get
            Return pFrmStatus
        End Get
        Set(ByVal Value As FormManagementStatus)
            pFrmStatus = Value
        End Set
    End Property
    ''' <summary>
    ''' Header rows supplied by the caller, one per transaction. Load reads ssh_desc, cura_code1 and
    ''' cura_dec from index 0, and from index 2 when there are at least three rows. Index 1 is not
    ''' read here, because the second transaction's details come from the data table's Trx2 columns
    ''' instead.
    ''' </summary>
    Public myRow() As DataRow
#Region " Events "

    Private Sub frmCompareShelfStockTrx_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmCompareShelfStockTrx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Quantities use a fixed three-decimal pattern with the spin button hidden and the wheel
        ' off, so 1234.5 displays as 1,234.500.
        RepositoryItemSpinEditQty.Buttons(0).Visible = False
        RepositoryItemSpinEditQty.AllowMouseWheel = False
        RepositoryItemSpinEditQty.DisplayFormat.FormatString = "###,###,###,###,##0.000"
        RepositoryItemSpinEditQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        RepositoryItemSpinEditQty.EditFormat.FormatString = "###,###,###,###,##0.000"
        RepositoryItemSpinEditQty.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        RepositoryItemSpinEditQty.Mask.EditMask = "###,###,###,###,##0.000"

        ' The third band appears only when myRow holds three or more rows. With fewer rows it is
        ' hidden and its price editor keeps its designer settings.
        If myRow.Length < 3 Then
            grBandTrx3.Visible = False
        Else
            grBandTrx3.Caption = CType(myRow(2)!ssh_desc, String)
            colitemPriceTrx3.Caption = "Price in " & myRow(2)!cura_code1
            ' cura_dec is the number of decimal places for that currency, so a value of 2 yields
            ' "###,###,###,###,##0.00".
            Dim format As String = PriceFormat(CInt(myRow(2)!cura_dec))
            RepositoryItemSpinEditPrice3.Buttons(0).Visible = False
            RepositoryItemSpinEditPrice3.AllowMouseWheel = False
            RepositoryItemSpinEditPrice3.DisplayFormat.FormatString = format
            RepositoryItemSpinEditPrice3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            RepositoryItemSpinEditPrice3.EditFormat.FormatString = format
            RepositoryItemSpinEditPrice3.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            RepositoryItemSpinEditPrice3.Mask.EditMask = format
        End If

        ' Whether a second transaction exists is decided by sshSeqTrx2 on the table's first row
        ' being zero, so the table must hold at least one row before Load.
        If Util.MyUtil.IsNumberZero(pBLCompareShelfStockTrx.Rows(0)!sshSeqTrx2) Then
            grBandTrx2.Visible = False
        Else
            grBandTrx2.Caption = CType(pBLCompareShelfStockTrx.Rows(0)!sshDescTrx2, String)
            colitemPriceTrx2.Caption = "Price in " & pBLCompareShelfStockTrx.Rows(0)!curaCodeTrx2
            Dim format As String = PriceFormat(CInt(pBLCompareShelfStockTrx.Rows(0)!curaDecTrx2))
            RepositoryItemSpinEditPrice2.Buttons(0).Visible = False
            RepositoryItemSpinEditPrice2.AllowMouseWheel = False
            RepositoryItemSpinEditPrice2.DisplayFormat.FormatString = format
            RepositoryItemSpinEditPrice2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            RepositoryItemSpinEditPrice2.EditFormat.FormatString = format
            RepositoryItemSpinEditPrice2.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
            RepositoryItemSpinEditPrice2.Mask.EditMask = format
        End If
        ' The first band is always configured, so myRow must contain at least one row even when
        ' the other two bands are hidden.
        grBandTrx1.Caption = CType(myRow(0)!ssh_desc, String)
        colitemPriceTrx1.Caption = "Price in " & myRow(0)!cura_code1
        Dim varFormat As String = PriceFormat(CInt(myRow(0)!cura_dec))
        RepositoryItemSpinEditPrice1.Buttons(0).Visible = False
        RepositoryItemSpinEditPrice1.AllowMouseWheel = False
        RepositoryItemSpinEditPrice1.DisplayFormat.FormatString = varFormat
        RepositoryItemSpinEditPrice1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        RepositoryItemSpinEditPrice1.EditFormat.FormatString = varFormat
        RepositoryItemSpinEditPrice1.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        RepositoryItemSpinEditPrice1.Mask.EditMask = varFormat

        MyUtil.FillSecurity(MainSettings, "MnuRptShelfCount")
        ' The table is bound through the helper with ia_item_idColumn as its key column before the
        ' grid's own DataSource is set below.
        MyUtil.InitializeForm(pBLCompareShelfStockTrx, BLCompareShelfStockTrxBindingSource, pBLCompareShelfStockTrx.ia_item_idColumn)
        MyUtil.SetControlsMaxLength()
        MyUtil.UseMultiThread = False
        BLCompareShelfStockTrxGridControl.ShowOnlyPredefinedDetails = True
        MyUtil.SDGrid.SetProperties(BLCompareShelfStockTrxGridView, False, False, False, True, True, True, True)
        BLCompareShelfStockTrxGridControl.DataSource = pBLCompareShelfStockTrx
        ' Load ends in browse mode with any earlier status error and message cleared, so the form
        ' opens in a neutral state.
        MyUtil.FormStatus = FormManagementStatus.BrowseMode
        MyUtil.ClearStatusError()
        MyUtil.HideMessage()
    End Sub

#End Region


#Region " Public fucntion "

    Public Overloads Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub

    Public Overloads Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm

    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        ' Reports TblAuditTrail as this form's screen type to the screen map.
        Return SD.SDScreenMap.ScreenType.TblAuditTrail
    End Function

    Public Overloads Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm

        ' Validation always passes, because nothing on this form is ever edited.
        Return True

    End Function

    Public Overloads Function Save() As Boolean Implements SD.IFormManagement.Save

        ' Reports success without writing anything, since the comparison grid is only displayed.
        Return True

    End Function

    Public Sub LockUnlock(ByVal FromAction As FormManagementStatus) Implements SD.IFormManagement.LockUnlock
        ' FromAction is not consulted, so the grid is passed True, True in every form state.
        MyUtil.LockUnlockGrid(BLCompareShelfStockTrxGridControl, True, True)
    End Sub

    Public Overloads Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    Public Overloads Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport

    End Function

    Public Overloads Function Delete() As Boolean Implements SD.IFormManagement.Delete

    End Function

    Public Overloads Function RefreshForm(ByVal FromAction As FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm

    End Function

    Public Overloads Function Search() As Boolean Implements SD.IFormManagement.Search

    End Function

    Public Overloads Function Browse() As Boolean Implements SD.IFormManagement.Browse

    End Function

    Public Function MoveCursor(ByVal MoveStatus As MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function

    Public Overloads Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink

    End Sub

    Public Overloads Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm

    End Function

    Public Overloads Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap

    End Sub

    Public Overloads Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged

    End Sub

    Public Overloads Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function


    ''' <summary>
    ''' Maps a currency's decimal places onto the grouped integer pattern. For example, 3 gives
    ''' "###,###,###,###,##0.000", while 0 and any value outside 1–3, such as 4 or -1, leave no
    ''' fractional part.
    ''' </summary>
    Private Function PriceFormat(ByVal decimalPlaces As Integer) As String
        Dim format As String = ""
        Select Case decimalPlaces
            Case 0
                format = ""
            Case 1
                format = ".0"
            Case 2
                format = ".00"
            Case 3
                format = ".000"
            Case Else
        End Select
        format = "###,###,###,###,##0" & format
        Return format
    End Function
#End Region

End Class
