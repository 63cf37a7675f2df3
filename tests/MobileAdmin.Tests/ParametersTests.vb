''' <summary>
''' General and company parameters and the receipt modes of payment, through their BL classes on the
''' test database, saved as the forms save them (MyUtil.Save, as FormManagement's FormSave does).
''' </summary>
Public Class ParametersTests

    Public Sub New()
        TestDatabase.Connect()
    End Sub

    <Fact>
    Public Sub GeneralParametersSavedAreReadBack()
        Dim vParameters As New BLGeneralParameters
        Assert.True(vParameters.Fill())
        Dim vUrl As String = "https://www.example.com/" & Guid.NewGuid.ToString("N")
        vParameters.Rows(0)(vParameters.gp_WebsiteURLColumn) = vUrl
        vParameters.Rows(0)(vParameters.gp_TrxCountColumn) = 25

        Assert.True(vParameters.MyUtil.Save(True))

        Dim vAgain As New BLGeneralParameters
        Assert.True(vAgain.Fill())
        Assert.Equal(vUrl, vAgain.Rows(0)(vAgain.gp_WebsiteURLColumn))
        Assert.Equal(25, vAgain.Rows(0)(vAgain.gp_TrxCountColumn))
        Assert.Equal("mobileadmi", vAgain.Rows(0)(vAgain.gp_UpdUserColumn))
    End Sub

    <Fact>
    Public Sub CompanyParametersSavedAreReadBack()
        Dim vParameters As New BLCompanyParameters
        Assert.True(vParameters.Fill(SD.MoveCursorStatus.DefaultState, 1))
        Dim vRow As DSInitialization.spwm_FillCompanyParametersRow = CType(vParameters.Rows(0), DSInitialization.spwm_FillCompanyParametersRow)
        Dim vRemark As String = "Remark " & Guid.NewGuid.ToString("N")
        Dim vAllCust As Boolean = Not vRow.par_AllCust
        vRow.par_InvRemark = vRemark
        vRow.par_AllCust = vAllCust
        vRow.par_nearbyRadius = 750.5D

        Assert.True(vParameters.MyUtil.Save(True))

        Dim vAgain As New BLCompanyParameters
        Assert.True(vAgain.Fill(SD.MoveCursorStatus.DefaultState, 1))
        Dim vSaved As DSInitialization.spwm_FillCompanyParametersRow = CType(vAgain.Rows(0), DSInitialization.spwm_FillCompanyParametersRow)
        Assert.Equal(vRemark, vSaved.par_InvRemark)
        Assert.Equal(vAllCust, vSaved.par_AllCust)
        Assert.Equal(750.5D, vSaved.par_nearbyRadius)
        Assert.Equal("Main Warehouse", vSaved.wa_name)
    End Sub

    <Fact>
    Public Sub ReceiptModeOfPaymentIsInsertedUpdatedAndDeleted()
        Dim vMops As New BLRecMop
        vMops.Fill(SD.MoveCursorStatus.None, 1)
        Dim vHighest As Integer = vMops.AsEnumerable.Max(Function(r) CInt(r(vMops.mp_seqColumn)))
        Dim vRow As DataRow = vMops.NewRow
        vRow(vMops.fk_Cmp_seqColumn) = 1
        vRow(vMops.mp_nameColumn) = "Card EUR"
        vRow(vMops.fk_cura_seqColumn) = 3
        vRow(vMops.cura_code1Column) = "EUR"
        vRow(vMops.mp_typeColumn) = "CHQ"
        vRow(vMops.fk_ch_account_noColumn) = "5120"
        vRow(vMops.ch_aux_typeColumn) = "B"
        vRow(vMops.fk_ch_account_auxbColumn) = "BNK2"
        vRow(vMops.fk_mod_codeColumn) = "CARD"
        vRow(vMops.mp_RateFLColumn) = 1.08
        vRow(vMops.mp_RateSLColumn) = 96000
        vRow(vMops.mp_seqColumn) = -1
        vMops.Rows.Add(vRow)

        Assert.True(vMops.MyUtil.Save(True))
        Dim vSeq As Integer = CInt(vRow(vMops.mp_seqColumn))
        Assert.True(vSeq > vHighest)

        Dim vSaved As DataRow = FindMop(vSeq)
        Assert.Equal("Card EUR", vSaved("mp_name"))
        Assert.Equal("Second Bank", vSaved("auxb_name"))
        Assert.Equal("EUR", vSaved("cura_code1"))

        vRow(vMops.mp_nameColumn) = "Card Euro"
        Assert.True(vMops.MyUtil.Save(True))
        Assert.Equal("Card Euro", FindMop(vSeq)("mp_name"))

        vRow.Delete()
        Assert.True(vMops.MyUtil.Save(True))
        Assert.Null(FindMop(vSeq))
    End Sub

    <Fact>
    Public Sub ReceiptModeOfPaymentColumnsAreChecked()
        Dim vMops As New BLRecMop
        Dim vRow As DataRow = vMops.NewRow
        vRow(vMops.mp_nameColumn) = "  "
        Assert.Equal("Name cannot be empty", vRow.GetColumnError(vMops.mp_nameColumn))
        vRow(vMops.mp_nameColumn) = "Cash"
        Assert.Equal("", vRow.GetColumnError(vMops.mp_nameColumn))

        ' A new type drops the account chosen for the old one, which must then be chosen again.
        vRow(vMops.mp_typeColumn) = "CHQ"
        vRow(vMops.fk_ch_account_noColumn) = "5120"
        vRow(vMops.mp_typeColumn) = "RCPTPDC"
        Assert.True(IsDBNull(vRow(vMops.fk_ch_account_noColumn)))
        Assert.Equal("Account cannot be empty", vRow.GetColumnError(vMops.fk_ch_account_noColumn))
    End Sub

    Private Function FindMop(ByVal Seq As Integer) As DataRow
        Dim vMops As New BLRecMop
        vMops.Fill(SD.MoveCursorStatus.None, 1)
        Return vMops.Select("mp_seq = " & Seq).FirstOrDefault
    End Function

End Class
