' Copies a company's default parameters into one registration-profile row, filling only cells that
' are still empty so that values already on the row are kept. FillCompanyParams checks each
' default in turn: the default must be non-null and the current App must be one that uses that
' setting. Warehouse, batch and POS codes are copied only when the row's company sequence matches
' the parameters row, and each code is written together with its display name.
Imports SD.LLBLGen.Pro.QuerySpec
Imports SD.LLBLGen.Pro.QuerySpec.SelectExpressions

Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports MobileAdmin.DSReportsTableAdapters

Partial Public Class frmRegProfilesParams
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

#Region " MyUtil "
#End Region

#Region " Variables "

#End Region

#Region " Methods "

    Private Sub FillCompanyParams(ByVal row As DataRow, ByVal ParamsRow As DSInitialization.spwm_FillCompanyParametersRow)

        ' A missing parameters row leaves the profile row unchanged.
        If IsNothing(ParamsRow) Then Exit Sub

        ' Every block below reassigns this flag before reading it, so one result never carries
        ' into the next check.
        Dim fColum As Boolean = False


        ' The warehouse default applies to all four apps, so JobDor gets a warehouse even though
        ' it gets no batch or POS default.
        If Not ParamsRow.Isfk_df_wa_codeNull() And (pBLProfilesParams.App = "SellDor" Or pBLProfilesParams.App = "FillDor" Or pBLProfilesParams.App = "JobDor" Or pBLProfilesParams.App = "CuantoDor") Then
            ' For example, a row with company sequence 5 checked against parameters for company 7
            ' gives False, so nothing is copied even when the code cell is empty.
            fColum = SD.Util.MyUtil.IsStringEmpty(row(pBLProfilesParams.fk_wa_codeColumn.ColumnName)) And (row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName) = ParamsRow.fk_Cmp_Seq)

            If fColum Then
                row(pBLProfilesParams.fk_wa_codeColumn.ColumnName) = ParamsRow.fk_df_wa_code
                row(pBLProfilesParams.wa_nameColumn.ColumnName) = ParamsRow.wa_name
            End If
        End If
        ' The batch default is used only by SellDor and FillDor.
        If Not ParamsRow.Isfk_df_bat_codeNull() And (pBLProfilesParams.App = "SellDor" Or pBLProfilesParams.App = "FillDor") Then
            fColum = SD.Util.MyUtil.IsStringEmpty(row(pBLProfilesParams.fk_bat_codeColumn.ColumnName)) And (row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName) = ParamsRow.fk_Cmp_Seq)

            If fColum Then
                row(pBLProfilesParams.fk_bat_codeColumn.ColumnName) = ParamsRow.fk_df_bat_code
                row(pBLProfilesParams.BatchNameColumn.ColumnName) = ParamsRow.bat_name
            End If
        End If

        ' The POS default covers every app except JobDor.
        If Not ParamsRow.Isfk_df_ps_codeNull And (pBLProfilesParams.App = "SellDor" Or pBLProfilesParams.App = "FillDor" Or pBLProfilesParams.App = "CuantoDor") Then
            fColum = SD.Util.MyUtil.IsStringEmpty(row(pBLProfilesParams.fk_ps_codeColumn.ColumnName)) And (row(pBLProfilesParams.fk_cmp_seqColumn.ColumnName) = ParamsRow.fk_Cmp_Seq)

            If fColum Then
                row(pBLProfilesParams.fk_ps_codeColumn.ColumnName) = ParamsRow.fk_df_ps_code
                row(pBLProfilesParams.POSNameColumn.ColumnName) = ParamsRow.ps_name
            End If
        End If
        ' The username and printer settings check only emptiness and ignore the company sequence.
        If Not ParamsRow.Ispar_DfSOUsernameNull And (pBLProfilesParams.App = "SellDor" Or pBLProfilesParams.App = "FillDor") Then
            fColum = SD.Util.MyUtil.IsStringEmpty(row(pBLProfilesParams.rgp_SOUsernameColumn.ColumnName))
            If fColum Then row(pBLProfilesParams.rgp_SOUsernameColumn.ColumnName) = ParamsRow.par_DfSOUsername
        End If

        If Not ParamsRow.Ispar_printerTypeNull And (pBLProfilesParams.App = "SellDor" Or pBLProfilesParams.App = "FillDor" Or pBLProfilesParams.App = "JobDor" Or pBLProfilesParams.App = "CuantoDor") Then
            fColum = SD.Util.MyUtil.IsStringEmpty(row(pBLProfilesParams.rgp_printerTypeColumn.ColumnName))
            If fColum Then row(pBLProfilesParams.rgp_printerTypeColumn.ColumnName) = ParamsRow.par_printerType
        End If

        If Not ParamsRow.Ispar_printerPaperWidthNull And (pBLProfilesParams.App = "SellDor" Or pBLProfilesParams.App = "FillDor" Or pBLProfilesParams.App = "JobDor" Or pBLProfilesParams.App = "CuantoDor") Then
            fColum = SD.Util.MyUtil.IsStringEmpty(row(pBLProfilesParams.rgp_printerPaperWidthColumn.ColumnName))
            If fColum Then row(pBLProfilesParams.rgp_printerPaperWidthColumn.ColumnName) = ParamsRow.par_printerPaperWidth
        End If
    End Sub

#End Region

End Class
