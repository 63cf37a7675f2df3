''' <summary>
''' The receipt modes of payment, through their BL class on the test database, saved as the forms
''' save them (MyUtil.Save, as FormManagement's FormSave does).
''' </summary>
Public Class ParametersTests

    ''' <summary>
    ''' These tests work on the BL class directly; this constructor connects but loads no session.
    ''' </summary>
    Public Sub New()
        TestDatabase.Connect()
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

        ' FindMop refills from the database, so the check reads stored and joined values, such as
        ' the bank name for aux account BNK2, rather than this in-memory row.
        Dim vSaved As DataRow = FindMop(vSeq)
        Assert.Equal("Card EUR", vSaved("mp_name"))
        Assert.Equal("Second Bank", vSaved("auxb_name"))
        Assert.Equal("EUR", vSaved("cura_code1"))

        vRow(vMops.mp_nameColumn) = "Card Euro"
        Assert.True(vMops.MyUtil.Save(True))
        Assert.Equal("Card Euro", FindMop(vSeq)("mp_name"))

        ' Delete only marks the row; the following Save removes it, and FindMop then finds
        ' nothing.
        vRow.Delete()
        Assert.True(vMops.MyUtil.Save(True))
        Assert.Null(FindMop(vSeq))
    End Sub

    <Fact>
    Public Sub ReceiptModeOfPaymentColumnsAreChecked()
        Dim vMops As New BLRecMop
        Dim vRow As DataRow = vMops.NewRow
        vRow(vMops.mp_nameColumn) = "  "
        ' The column error is set as soon as a blank name is assigned, and a valid name clears it.
        Assert.Equal("Name cannot be empty", vRow.GetColumnError(vMops.mp_nameColumn))
        vRow(vMops.mp_nameColumn) = "Cash"
        Assert.Equal("", vRow.GetColumnError(vMops.mp_nameColumn))

        ' A new type drops the account chosen for the old one, which must then be chosen again.
        vRow(vMops.mp_typeColumn) = "CHQ"
        vRow(vMops.fk_ch_account_noColumn) = "5120"
        ' Changing the type clears the account and flags it, as the comment above says.
        vRow(vMops.mp_typeColumn) = "RCPTPDC"
        Assert.True(IsDBNull(vRow(vMops.fk_ch_account_noColumn)))
        Assert.Equal("Account cannot be empty", vRow.GetColumnError(vMops.fk_ch_account_noColumn))
    End Sub

    Private Function FindMop(ByVal Seq As Integer) As DataRow
        Dim vMops As New BLRecMop
        vMops.Fill(SD.MoveCursorStatus.None, 1)
        ' DataTable.Select filters on the seq; FirstOrDefault gives Nothing when the row is gone.
        Return vMops.Select("mp_seq = " & Seq).FirstOrDefault
    End Function

End Class
