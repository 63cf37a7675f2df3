Public Class DataSetTests

#Region "Tables as the BL classes inherit them"
    ' BLRecMop works on the table the DataSet creates, through these column properties.
    <Fact>
    Public Sub RecMopTableHasTheColumnsBLRecMopReads()
        Dim ds As New DSInitialization()
        Dim t As DSInitialization.spwm_FillRecMopDataTable = ds.spwm_FillRecMop
        AssertColumn(t, t.mp_seqColumn, "mp_seq", GetType(Integer))
        AssertColumn(t, t.mp_typeColumn, "mp_type", GetType(String))
        AssertColumn(t, t.ch_aux_typeColumn, "ch_aux_type", GetType(String))
        AssertColumn(t, t.fk_ch_account_no_PDCBankColumn, "fk_ch_account_no_PDCBank", GetType(String))
        AssertColumn(t, t.mp_RateFLColumn, "mp_RateFL", GetType(Double))
        Assert.True(t.mp_seqColumn.Unique)
    End Sub

    ' BLCompanyParameters inherits this table (MyBase.New) and saves every row through these.
    <Fact>
    Public Sub CompanyParametersTableHasTheColumnsBLCompanyParametersSaves()
        Dim t As New DSInitialization.spwm_FillCompanyParametersDataTable()
        Assert.Equal(85, t.Columns.Count)
        AssertColumn(t, t.fk_Cmp_SeqColumn, "fk_Cmp_Seq", GetType(Integer))
        AssertColumn(t, t.fk_df_bat_codeColumn, "fk_df_bat_code", GetType(String))
        AssertColumn(t, t.par_printerPaperWidthColumn, "par_printerPaperWidth", GetType(Decimal))
        AssertColumn(t, t.fk_RSRGen_step_seqColumn, "fk_RSRGen_step_seq", GetType(Integer))
        AssertColumn(t, t.fk_WhsDelRet_plateColumn, "fk_WhsDelRet_plate", GetType(String))
        AssertColumn(t, t.fk_cashINV_pc_codeColumn, "fk_cashINV_pc_code", GetType(String))
        Dim r As DSInitialization.spwm_FillCompanyParametersRow = t.Newspwm_FillCompanyParametersRow()
        Assert.True(r.Isfk_df_ps_codeNull())
        r.par_printerPaperWidth = 3.15D
        Assert.Equal(3.15D, CDec(r(t.par_printerPaperWidthColumn.ColumnName)))
    End Sub

    ' frmVdraByMonth ticks the deleted column of the months to purge and sends
    ' Select("deleted <> 0") to spwm_DeleteVdraByMonths; the procedure returns deleted as 0.
    <Fact>
    Public Sub VdraMonthsTickedInTheDeletedColumnAreTheOnesSelected()
        Dim t As New DSInitialization.spwm_getVdraByMonthDataTable()
        t.Addspwm_getVdraByMonthRow(False, 2024, 1, 12)
        Dim ticked As DSInitialization.spwm_getVdraByMonthRow = t.Addspwm_getVdraByMonthRow(False, 2024, 2, 7)
        t.Rows(0)("deleted") = 0
        ticked.deleted = True
        AssertColumn(t, t.deletedColumn, "deleted", GetType(Boolean))
        Dim rows() As DataRow = t.Select("deleted <> 0")
        Assert.Single(rows)
        Assert.Equal(2, CInt(rows(0)(t.vdra_monthColumn)))
        Assert.Equal({"deleted", "vdra_year", "vdra_month", "trxNumber"}, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
    End Sub

    Private Shared Sub AssertColumn(t As DataTable, col As DataColumn, name As String, type As Type)
        Assert.Same(t.Columns(name), col)
        Assert.Equal(type, col.DataType)
    End Sub
#End Region

#Region "Relation"
    ' A service (SubNewsEvents row) belongs to the news item whose ID is its ParentID.
    <Fact>
    Public Sub SubNewsEventsRowsHangUnderTheirNewsEventsRow()
        Dim ds As New DSInitialization()
        Dim news As DSInitialization.spwm_NewsEventsRow = ds.spwm_NewsEvents.Addspwm_NewsEventsRow("News", "", "", Date.Today, True, 1, "u", Date.Today, "u", Date.Today)
        Dim other As DSInitialization.spwm_NewsEventsRow = ds.spwm_NewsEvents.Addspwm_NewsEventsRow("Other", "", "", Date.Today, True, 2, "u", Date.Today, "u", Date.Today)
        Dim sub1 As DSInitialization.spwm_SubNewsEventsRow = ds.spwm_SubNewsEvents.Addspwm_SubNewsEventsRow("Service", "", "", Date.Today, True, 1, "", news, Date.Today)
        Dim sub2 As DSInitialization.spwm_SubNewsEventsRow = ds.spwm_SubNewsEvents.Newspwm_SubNewsEventsRow()
        sub2.Name = "Second"
        sub2.ParentID = other.ID
        ds.spwm_SubNewsEvents.Addspwm_SubNewsEventsRow(sub2)

        Assert.Equal(news.ID, sub1.ParentID)
        Assert.Same(news, sub1.spwm_NewsEventsRow)
        Assert.Same(other, sub2.spwm_NewsEventsRow)
        Assert.Equal({sub1}, news.Getspwm_SubNewsEventsRows())
        Assert.Same(ds.spwm_NewsEvents.IDColumn, ds.Relations("NewsEvents_SubNewsEvents").ParentColumns(0))
    End Sub
#End Region

End Class
