-- Procedures of start-up, parameters and the SD framework itself.
--
-- Conventions every procedure file follows (SD.DataManip calls them):
--   * A procedure is called with CALL and all its parameters, by the code's names without '@';
--     a parameter the caller leaves out arrives as NULL, so a "default" is IFNULL(p, default).
--   * NQ callers that test the affected-row count (rc>0) get the count of the last statement, so
--     such a procedure ends with its INSERT/UPDATE/DELETE; a new key the caller reads as a
--     scalar is returned by a final SELECT.
--   * @intNavType (SD.MoveCursorStatus): 0 None, 1 First, 2 Previous, 3 Next, 4 Last, 5 Current,
--     6 DefaultState, 7 Search, 8 Child, 9 CommercialCode. First/Last go to the first/last
--     record, Previous/Next to the one before/after @intCurrentID (staying on it when there is
--     none), every other value to @intCurrentID itself.
--   * Table-valued parameters arrive as JSON text (an array of row objects keyed by column name),
--     read with JSON_TABLE. A caller's WHERE fragment (@strAnd) goes through sqlserver_fragment().
--
-- For the start-up and report classes of SD (SDLogin, SDSelectCompany, SDCommon, Upgrade,
-- SDMenuSecurity, SDFavorites, ReportManip):
--   spsd_GetDBVersion(strModuleName)          MaxVersion, MinVersion, RevVersion: the version of the
--                                             program's database definitions (MainSettings.UpgradeRelease)
--   spsd_GetUserRole(strUserName)             Role ('' when none; MainSettings.Role)
--   spsd_GetCompanies(strUserName)            CmpSeq, CmpCode, CmpName, CmpAddress, CmpTel, CmpVatRegNo,
--                                             FirstLocal, FirstLocalDecimal, SecondLocal, SecondLocalDecimal
--   spsd_GetUserMenuSecurity(intCmpSeq, strUserName, strRole, strSubModule)
--                                             one row per menu of the sub-module: mnu_id, mnu_name,
--                                             mnu_controlname, fk_mnu_id, sec_viewing, sec_adding,
--                                             sec_editing, sec_deleting, sec_printing (MainSettings.MenuSecurity)
--   spsd_GetReportLayoutByMenu(strMenuName, intCmpSeq)
--                                             rptseq, rpttitle, rptpath, rptdatasrc, rptorder
--   spsd_AddFavorite(intCmpSeq, strUserName, strModuleName, strFormName, strTitle)
--                                             scalar 1 added, 0 already there
-- and for SD itself: spsd_GetSequence(strTableName, intCmpSeq) (MyUtil.GetSequence),
-- spsd_GetBeginFiscalYear(intCmpSeq, dteDate) (MainSettings.GetBeginFiscalYearByDate).
--
-- Here too: spwm_GeneralParameters, spwm_UpdateGeneralParameters, spwm_FillCompanyParameters,
-- spwm_InsertCompanyParameters, spwm_UpdateCompanyParameters, spwm_DeleteCompanyParameters,
-- spwm_FillRecMop, spwm_InsertRecMop, spwm_UpdateRecMop, spwm_DeleteRecMop, spwm_FillRetMop,
-- spwm_InsertRetMop, spwm_UpdateRetMop, spwm_DeleteRetMop, spwm_Getwservices, spwm_getModules,
-- spwm_getSecPos, spwm_saveSecSOPos.

DELIMITER //

-- ---------------------------------------------------------------------------------------------
-- SD
-- ---------------------------------------------------------------------------------------------
-- The next key of a table (per company when intCmpSeq is not 0), one past the last handed out.
CREATE PROCEDURE spsd_GetSequence(IN strTableName VARCHAR(128), IN intCmpSeq INT)
BEGIN
    INSERT INTO sd_Sequences (seq_table, seq_cmp_seq, seq_value)
    VALUES (strTableName, IFNULL(intCmpSeq, 0), LAST_INSERT_ID(1))
    ON DUPLICATE KEY UPDATE seq_value = LAST_INSERT_ID(seq_value + 1);
    SELECT CAST(LAST_INSERT_ID() AS SIGNED) AS seq_value;
END
//

CREATE PROCEDURE spsd_GetBeginFiscalYear(IN intCmpSeq INT, IN dteDate DATETIME)
BEGIN
    DECLARE v_month INT DEFAULT 1;
    DECLARE v_begin DATE;
    SELECT IFNULL(MAX(cmp_FiscalStartMonth), 1) INTO v_month FROM erp_Company WHERE cmp_seq = intCmpSeq;
    SET v_begin = MAKEDATE(YEAR(dteDate), 1) + INTERVAL (v_month - 1) MONTH;
    IF v_begin > DATE(dteDate) THEN SET v_begin = v_begin - INTERVAL 1 YEAR; END IF;
    SELECT CAST(v_begin AS DATETIME) AS BeginFiscalYear;
END
//

CREATE PROCEDURE spsd_GetDBVersion(IN strModuleName VARCHAR(100))
BEGIN
    SELECT smod_major AS MaxVersion, smod_minor AS MinVersion, smod_revision AS RevVersion
      FROM sdn_SubModules WHERE smod_name = strModuleName;
END
//

CREATE PROCEDURE spsd_GetUserRole(IN strUserName VARCHAR(128))
BEGIN
    SELECT IFNULL((SELECT usr_role FROM sd_Users WHERE usrname = strUserName AND issqlrole = 0), '') AS Role;
END
//

CREATE PROCEDURE spsd_GetCompanies(IN strUserName VARCHAR(128))
BEGIN
    SELECT c.cmp_seq AS CmpSeq, c.cmp_code1 AS CmpCode, c.cmp_name1 AS CmpName, c.cmp_address AS CmpAddress,
           c.cmp_tel AS CmpTel, c.cmp_vatregno AS CmpVatRegNo,
           fl.cura_code1 AS FirstLocal, fl.cura_dec AS FirstLocalDecimal,
           sl.cura_code1 AS SecondLocal, sl.cura_dec AS SecondLocalDecimal
      FROM erp_Company c
      LEFT JOIN erp_Currency fl ON fl.cura_seq = c.cmp_cura_seq_fl
      LEFT JOIN erp_Currency sl ON sl.cura_seq = c.cmp_cura_seq_sl
     ORDER BY c.cmp_code1;
END
//

-- Each right is the user's own row's, else the role's, else 0; an administrator has them all.
CREATE PROCEDURE spsd_GetUserMenuSecurity(IN intCmpSeq INT, IN strUserName VARCHAR(128), IN strRole VARCHAR(128), IN strSubModule VARCHAR(100))
BEGIN
    DECLARE v_admin INT DEFAULT 0;
    SELECT IFNULL(MAX(usr_IsAdmin), 0) INTO v_admin FROM sd_Users WHERE usrname = strUserName AND issqlrole = 0;
    SELECT m.mnu_id, m.mnu_name, m.mnu_controlname, m.fk_mnu_id,
           CAST(CASE WHEN v_admin = 1 THEN 1 ELSE COALESCE(u.sec_viewing, r.sec_viewing, 0) END AS INT) AS sec_viewing,
           CAST(CASE WHEN v_admin = 1 THEN 1 ELSE COALESCE(u.sec_adding, r.sec_adding, 0) END AS INT) AS sec_adding,
           CAST(CASE WHEN v_admin = 1 THEN 1 ELSE COALESCE(u.sec_editing, r.sec_editing, 0) END AS INT) AS sec_editing,
           CAST(CASE WHEN v_admin = 1 THEN 1 ELSE COALESCE(u.sec_deleting, r.sec_deleting, 0) END AS INT) AS sec_deleting,
           CAST(CASE WHEN v_admin = 1 THEN 1 ELSE COALESCE(u.sec_printing, r.sec_printing, 0) END AS INT) AS sec_printing
      FROM sdn_Menus m
      JOIN sdn_SubModules sm ON sm.smod_id = m.fk_smod_id AND sm.smod_name = strSubModule
      LEFT JOIN sdn_MenuSecurity u ON u.fk_mnu_id = m.mnu_id AND u.sec_cmp_seq = intCmpSeq
           AND u.sec_type = 0 AND u.sec_code = strUserName
      LEFT JOIN sdn_MenuSecurity r ON r.fk_mnu_id = m.mnu_id AND r.sec_cmp_seq = intCmpSeq
           AND r.sec_type = 1 AND r.sec_code = IFNULL(strRole, '')
     WHERE m.mnu_isdeleted = 0
     ORDER BY m.mnu_order, m.mnu_id;
END
//

-- The active report layouts of a menu (its control name or the layout's menu name): the
-- company's own, else the standard ones of the shipped catalogue.
CREATE PROCEDURE spsd_GetReportLayoutByMenu(IN strMenuName VARCHAR(250), IN intCmpSeq INT)
BEGIN
    IF EXISTS (SELECT 1 FROM swm_ReportLayout r LEFT JOIN sdn_Menus m ON m.mnu_id = r.menuid
                WHERE r.rptcmpseq = intCmpSeq AND r.rptActive = 1
                  AND (r.rptmenuname = strMenuName OR m.mnu_controlname = strMenuName)) THEN
        SELECT r.rptseq, r.rpttitle, r.rptpath, r.rptdatasrc, r.rptorder
          FROM swm_ReportLayout r LEFT JOIN sdn_Menus m ON m.mnu_id = r.menuid
         WHERE r.rptcmpseq = intCmpSeq AND r.rptActive = 1
           AND (r.rptmenuname = strMenuName OR m.mnu_controlname = strMenuName)
         ORDER BY r.rptorder, r.rptseq;
    ELSE
        SELECT CAST(s.std_rpt_id AS DECIMAL(18,0)) AS rptseq, s.RptTitle AS rpttitle, s.RptPath AS rptpath,
               s.RptDatasource AS rptdatasrc, s.RptOrder AS rptorder
          FROM sdn_StdReports s LEFT JOIN sdn_Menus m ON m.mnu_id = s.fk_mnu_id
         WHERE s.IsDeleted = 0 AND (s.RptMenu = strMenuName OR m.mnu_controlname = strMenuName)
         ORDER BY s.RptOrder, s.std_rpt_id;
    END IF;
END
//

CREATE PROCEDURE spsd_AddFavorite(IN intCmpSeq INT, IN strUserName VARCHAR(128), IN strModuleName VARCHAR(100),
                                  IN strFormName VARCHAR(200), IN strTitle VARCHAR(200))
BEGIN
    INSERT IGNORE INTO sd_Favorites (fav_cmp_seq, fav_username, fav_module, fav_form, fav_title)
    VALUES (intCmpSeq, strUserName, strModuleName, strFormName, strTitle);
    SELECT ROW_COUNT() AS Added;
END
//

-- ---------------------------------------------------------------------------------------------
-- General parameters
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GeneralParameters()
BEGIN
    SELECT gp_Seq, gp_WebsiteURL, gp_ImagesLocalPath, gp_MainImagesLocalPath, gp_FacebookURL, gp_Twitter,
           gp_TrxCount, gp_ProcessSO, gp_AddUser, gp_AddDate, gp_UpdUser, gp_UpdDate, gp_FirstDayOfWeek,
           gp_UploadedVoiceNotesLocalPath, gp_UploadedImagesLocalPath, gp_gpsSaveTrx, gp_gpsCheckInOut,
           gp_InvQrCodeImagesLocalPath
      FROM swm_GeneralParameters
     ORDER BY gp_Seq;
END
//

CREATE PROCEDURE spwm_UpdateGeneralParameters(
    IN intSeq INT, IN strWebsiteURL VARCHAR(300), IN strImagesLocalPath VARCHAR(300),
    IN strMainImagesLocalPath VARCHAR(300), IN strFacebookURL VARCHAR(300), IN strTwitter VARCHAR(300),
    IN intTrxCount INT, IN intProcessSO INT, IN intFirstDayOfWeek INT,
    IN strUploadedImagesLocalPath VARCHAR(300), IN strUploadedVoiceNotesLocalPath VARCHAR(300),
    IN intGpsSaveTrx INT, IN intGpsCheckInOut INT, IN strInvQrCodeImagesLocalPath VARCHAR(300))
BEGIN
    UPDATE swm_GeneralParameters
       SET gp_WebsiteURL = strWebsiteURL, gp_ImagesLocalPath = strImagesLocalPath,
           gp_MainImagesLocalPath = strMainImagesLocalPath, gp_FacebookURL = strFacebookURL,
           gp_Twitter = strTwitter, gp_TrxCount = intTrxCount, gp_ProcessSO = IFNULL(intProcessSO, 0) <> 0,
           gp_FirstDayOfWeek = intFirstDayOfWeek, gp_UploadedImagesLocalPath = strUploadedImagesLocalPath,
           gp_UploadedVoiceNotesLocalPath = strUploadedVoiceNotesLocalPath, gp_gpsSaveTrx = intGpsSaveTrx,
           gp_gpsCheckInOut = intGpsCheckInOut, gp_InvQrCodeImagesLocalPath = strInvQrCodeImagesLocalPath,
           gp_UpdUser = LEFT(suser_sname(), 10), gp_UpdDate = NOW()
     WHERE gp_Seq = intSeq;
END
//

-- ---------------------------------------------------------------------------------------------
-- Company parameters
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_FillCompanyParameters(IN intCurrentID DECIMAL(18,0), IN intNavType INT)
BEGIN
    DECLARE v_seq INT;
    SET v_seq = CASE intNavType
        WHEN 1 THEN (SELECT MIN(fk_Cmp_Seq) FROM swm_c_param)
        WHEN 2 THEN IFNULL((SELECT MAX(fk_Cmp_Seq) FROM swm_c_param WHERE fk_Cmp_Seq < intCurrentID), intCurrentID)
        WHEN 3 THEN IFNULL((SELECT MIN(fk_Cmp_Seq) FROM swm_c_param WHERE fk_Cmp_Seq > intCurrentID), intCurrentID)
        WHEN 4 THEN (SELECT MAX(fk_Cmp_Seq) FROM swm_c_param)
        ELSE intCurrentID END;

    SELECT p.fk_Cmp_Seq, p.par_ItemaUdf, p.par_ItemaSdUdf, p.par_AddUser, p.par_AddDate, p.par_UpdUser, p.par_UpdDate,
           c.cmp_code1 AS company, p.fk_df_wa_code, wa.wa_name, p.fk_df_bat_code, bat.bat_name,
           c.cmp_InvAccCmpSeq AS InvAccCmpSeq, p.fk_df_ps_code, ps.ps_name, p.par_DfSOUsername,
           p.par_AllCust, p.par_AllowSoEditing, p.par_ItemUOM, p.par_dfOnAccountMOP, p.par_dfCashMOP,
           p.par_InvRemark, p.par_MaxLoggedInDevices, p.fk_consignment_wa_code, wac.wa_name AS wa_name_consignment,
           p.fk_invt_id AS invt_id, invt.invt_name, p.fk_Reqtransfer_wa_code, war.wa_name AS wa_name_Reqtransfer,
           p.fk_re_id AS re_id, re.re_name, p.par_printPdfCR, p.par_EnableCounterInv,
           CAST(c.cmp_HasCounter AS INT) AS ExistsCounter, p.par_dfCashMOP2, p.par_DefBtPaperWidth,
           CAST(c.cmp_PDCInReceipt AS INT) AS cp_PDCInReiceipt, p.par_promDiscFreeQty, p.par_FilterMOPByMachineID,
           p.par_hideCustomerCreditLimit, p.par_printerType, p.par_printerPaperWidth, p.par_showItemListPic,
           p.par_BarcodeMaxLen, p.par_DefScanOpt, p.par_printSerialInv, p.par_ChangeCurSO,
           p.par_SoCust_fl_step_seq, p.par_SoSls_fl_step_seq, flc.fl_step_desc AS soCustFLStepDesc,
           fls.fl_step_desc AS soSlsFLStepDesc, p.fk_salesReturn_invt_id, invret.invt_name AS salesReturn_invt_name,
           p.fk_salesReplace_invt_id, invrep.invt_name AS salesReplace_invt_name, p.par_enableSpecialPromotion,
           p.par_showAltName, p.par_ForceEnableLocation, CAST(c.cmp_JCAccCmpSeq AS CHAR) AS JCAccCmpSeq,
           p.par_FilterByPosBranch, p.par_ApplyPricePromotionByBracketQty, p.par_uniqueSessionPC, p.par_blockCustSO,
           p.fk_invRet_re_id, reinv.re_name AS invRet_re_name, p.par_prepareOfflineData, p.par_SalesByInvoiceType,
           p.par_ShelfStockCountTemplateBy,
           CAST(EXISTS (SELECT 1 FROM swm_ShelfStockTemplateHeader sth WHERE sth.fk_cmp_seq = p.fk_Cmp_Seq) AS INT) AS ExistsShelfStockCountTemplate,
           p.par_offlineSync, p.par_statisticsCur, p.par_prepareOfflineDataUnsettledTrx, p.par_itemsSortingOrderBy,
           p.par_changeWSLocalURL, p.par_nearbyRadius, p.par_StatisticsUOM, p.par_WDPrepareAndDeliver,
           p.par_WDShowItemListPic, p.par_mandRecSignature, p.fk_RSRGen_step_seq, flr.fl_step_desc AS RSRGenFlStepDesc,
           p.fk_WhsDelRet_plate, p.fk_cashINV_pc_code, pc.pc_name AS cashInv_pc_name, CAST(pc.pc_ttc AS CHAR) AS cashInv_pc_ttc
      FROM swm_c_param p
      JOIN erp_Company c ON c.cmp_seq = p.fk_Cmp_Seq
      LEFT JOIN erp_Warehouse wa ON wa.wa_cmp_seq = p.fk_Cmp_Seq AND wa.wa_code = p.fk_df_wa_code
      LEFT JOIN erp_Warehouse wac ON wac.wa_cmp_seq = p.fk_Cmp_Seq AND wac.wa_code = p.fk_consignment_wa_code
      LEFT JOIN erp_Warehouse war ON war.wa_cmp_seq = p.fk_Cmp_Seq AND war.wa_code = p.fk_Reqtransfer_wa_code
      LEFT JOIN erp_Batch bat ON bat.bat_cmp_seq = c.cmp_InvAccCmpSeq AND bat.bat_code = p.fk_df_bat_code
      LEFT JOIN erp_POS ps ON ps.ps_cmp_seq = p.fk_Cmp_Seq AND ps.ps_code = p.fk_df_ps_code
      LEFT JOIN erp_InvoiceType invt ON invt.invt_id = p.fk_invt_id
      LEFT JOIN erp_InvoiceType invret ON invret.invt_id = p.fk_salesReturn_invt_id
      LEFT JOIN erp_InvoiceType invrep ON invrep.invt_id = p.fk_salesReplace_invt_id
      LEFT JOIN erp_Reason re ON re.re_id = p.fk_re_id
      LEFT JOIN erp_Reason reinv ON reinv.re_id = p.fk_invRet_re_id
      LEFT JOIN erp_FlowStep flc ON flc.fl_step_seq = p.par_SoCust_fl_step_seq
      LEFT JOIN erp_FlowStep fls ON fls.fl_step_seq = p.par_SoSls_fl_step_seq
      LEFT JOIN erp_FlowStep flr ON flr.fl_step_seq = p.fk_RSRGen_step_seq
      LEFT JOIN erp_PriceList pc ON pc.pc_cmp_seq = p.fk_Cmp_Seq AND pc.pc_code = p.fk_cashINV_pc_code
     WHERE p.fk_Cmp_Seq = v_seq;
END
//

CREATE PROCEDURE spwm_InsertCompanyParameters(
    IN intCmpSeq INT,
    IN strItemaUdf LONGTEXT,
    IN strItemaSdUdf LONGTEXT,
    IN strDfWaCode VARCHAR(3),
    IN strDfBatCode VARCHAR(8),
    IN strDfPsCode VARCHAR(3),
    IN strDfSoUsername VARCHAR(10),
    IN intAllCust INT,
    IN intAllowSoEditing INT,
    IN intItemUOM INT,
    IN strDfOnAccountMOP VARCHAR(50),
    IN strDfCashMOP VARCHAR(50),
    IN strInvRemark VARCHAR(500),
    IN intMaxLoggedInDevices INT,
    IN strConWaCode VARCHAR(3),
    IN intInvTypeId INT,
    IN strReqTransferWaCode VARCHAR(3),
    IN intPCReasonId INT,
    IN intPrintPdfCR INT,
    IN intEnableCounterInv INT,
    IN strDfCashMOP2 VARCHAR(50),
    IN intDefBtPaperWidth INT,
    IN intPromDiscFreeQty INT,
    IN intFilterMOPByMachineID INT,
    IN intHideCustomerCreditLimit INT,
    IN strPrinterType VARCHAR(50),
    IN numPrinterPaperWidth DECIMAL(18,2),
    IN intShowItemListPic INT,
    IN intBarcodeMaxLen INT,
    IN strDefScanOpt VARCHAR(10),
    IN intPrintSerialInv INT,
    IN intChangeCurSO INT,
    IN intSoSlsFLStep INT,
    IN intSoCustFLStep INT,
    IN intSalesReturnInvtId INT,
    IN intSalesReplaceInvtId INT,
    IN intEnableSpecialPromotion INT,
    IN intShowAltName INT,
    IN intForceEnableLocation INT,
    IN intFilterByPosBranch INT,
    IN intApplyPricePromotionByBracketQty INT,
    IN intUniqueSessionPC INT,
    IN intBlockCustSO INT,
    IN intInvRetReasonId INT,
    IN intPrepareOfflineData INT,
    IN intSalesByInvoiceType INT,
    IN intShelfStockCountTemplateBy INT,
    IN intOfflineSync INT,
    IN intStatisticsCur INT,
    IN intPrepareOfflineDataUnsettledTrx INT,
    IN intItemsSortingOrderBy INT,
    IN intChangeWSLocalURL INT,
    IN numNearbyRadius DECIMAL(18,4),
    IN intStatisticsUOM INT,
    IN intWDPrepareAndDeliver INT,
    IN intWDShowItemListPic INT,
    IN intMandRecSignature INT,
    IN intRSRGenStepSeq INT,
    IN strWhsDelRetPlate VARCHAR(20),
    IN strCashINVPcCode VARCHAR(10))
BEGIN
    INSERT INTO swm_c_param (fk_Cmp_Seq, par_ItemaUdf, par_ItemaSdUdf, fk_df_wa_code, fk_df_bat_code, fk_df_ps_code, par_DfSOUsername, par_AllCust, par_AllowSoEditing, par_ItemUOM, par_dfOnAccountMOP, par_dfCashMOP, par_InvRemark, par_MaxLoggedInDevices, fk_consignment_wa_code, fk_invt_id, fk_Reqtransfer_wa_code, fk_re_id, par_printPdfCR, par_EnableCounterInv, par_dfCashMOP2, par_DefBtPaperWidth, par_promDiscFreeQty, par_FilterMOPByMachineID, par_hideCustomerCreditLimit, par_printerType, par_printerPaperWidth, par_showItemListPic, par_BarcodeMaxLen, par_DefScanOpt, par_printSerialInv, par_ChangeCurSO, par_SoSls_fl_step_seq, par_SoCust_fl_step_seq, fk_salesReturn_invt_id, fk_salesReplace_invt_id, par_enableSpecialPromotion, par_showAltName, par_ForceEnableLocation, par_FilterByPosBranch, par_ApplyPricePromotionByBracketQty, par_uniqueSessionPC, par_blockCustSO, fk_invRet_re_id, par_prepareOfflineData, par_SalesByInvoiceType, par_ShelfStockCountTemplateBy, par_offlineSync, par_statisticsCur, par_prepareOfflineDataUnsettledTrx, par_itemsSortingOrderBy, par_changeWSLocalURL, par_nearbyRadius, par_StatisticsUOM, par_WDPrepareAndDeliver, par_WDShowItemListPic, par_mandRecSignature, fk_RSRGen_step_seq, fk_WhsDelRet_plate, fk_cashINV_pc_code,
                             par_AddUser, par_AddDate)
    VALUES (intCmpSeq, strItemaUdf, strItemaSdUdf, strDfWaCode, strDfBatCode, strDfPsCode, strDfSoUsername, IFNULL(intAllCust, 0) <> 0, IFNULL(intAllowSoEditing, 0) <> 0, intItemUOM, strDfOnAccountMOP, strDfCashMOP, strInvRemark, intMaxLoggedInDevices, strConWaCode, intInvTypeId, strReqTransferWaCode, intPCReasonId, IFNULL(intPrintPdfCR, 0) <> 0, IFNULL(intEnableCounterInv, 0) <> 0, strDfCashMOP2, intDefBtPaperWidth, IFNULL(intPromDiscFreeQty, 0) <> 0, IFNULL(intFilterMOPByMachineID, 0) <> 0, IFNULL(intHideCustomerCreditLimit, 0) <> 0, strPrinterType, numPrinterPaperWidth, IFNULL(intShowItemListPic, 0) <> 0, intBarcodeMaxLen, strDefScanOpt, IFNULL(intPrintSerialInv, 0) <> 0, IFNULL(intChangeCurSO, 0) <> 0, intSoSlsFLStep, intSoCustFLStep, intSalesReturnInvtId, intSalesReplaceInvtId, IFNULL(intEnableSpecialPromotion, 0) <> 0, IFNULL(intShowAltName, 0) <> 0, IFNULL(intForceEnableLocation, 0) <> 0, IFNULL(intFilterByPosBranch, 0) <> 0, IFNULL(intApplyPricePromotionByBracketQty, 0) <> 0, IFNULL(intUniqueSessionPC, 0) <> 0, IFNULL(intBlockCustSO, 0) <> 0, intInvRetReasonId, intPrepareOfflineData, IFNULL(intSalesByInvoiceType, 0) <> 0, intShelfStockCountTemplateBy, intOfflineSync, intStatisticsCur, intPrepareOfflineDataUnsettledTrx, intItemsSortingOrderBy, IFNULL(intChangeWSLocalURL, 0) <> 0, numNearbyRadius, intStatisticsUOM, intWDPrepareAndDeliver, IFNULL(intWDShowItemListPic, 0) <> 0, IFNULL(intMandRecSignature, 0) <> 0, intRSRGenStepSeq, strWhsDelRetPlate, strCashINVPcCode,
            LEFT(suser_sname(), 10), NOW());
END
//

CREATE PROCEDURE spwm_UpdateCompanyParameters(
    IN intCmpSeq INT,
    IN strItemaUdf LONGTEXT,
    IN strItemaSdUdf LONGTEXT,
    IN strDfWaCode VARCHAR(3),
    IN strDfBatCode VARCHAR(8),
    IN strDfPsCode VARCHAR(3),
    IN strDfSoUsername VARCHAR(10),
    IN intAllCust INT,
    IN intAllowSoEditing INT,
    IN intItemUOM INT,
    IN strDfOnAccountMOP VARCHAR(50),
    IN strDfCashMOP VARCHAR(50),
    IN strInvRemark VARCHAR(500),
    IN intMaxLoggedInDevices INT,
    IN strConWaCode VARCHAR(3),
    IN intInvTypeId INT,
    IN strReqTransferWaCode VARCHAR(3),
    IN intPCReasonId INT,
    IN intPrintPdfCR INT,
    IN intEnableCounterInv INT,
    IN strDfCashMOP2 VARCHAR(50),
    IN intDefBtPaperWidth INT,
    IN intPromDiscFreeQty INT,
    IN intFilterMOPByMachineID INT,
    IN intHideCustomerCreditLimit INT,
    IN strPrinterType VARCHAR(50),
    IN numPrinterPaperWidth DECIMAL(18,2),
    IN intShowItemListPic INT,
    IN intBarcodeMaxLen INT,
    IN strDefScanOpt VARCHAR(10),
    IN intPrintSerialInv INT,
    IN intChangeCurSO INT,
    IN intSoSlsFLStep INT,
    IN intSoCustFLStep INT,
    IN intSalesReturnInvtId INT,
    IN intSalesReplaceInvtId INT,
    IN intEnableSpecialPromotion INT,
    IN intShowAltName INT,
    IN intForceEnableLocation INT,
    IN intFilterByPosBranch INT,
    IN intApplyPricePromotionByBracketQty INT,
    IN intUniqueSessionPC INT,
    IN intBlockCustSO INT,
    IN intInvRetReasonId INT,
    IN intPrepareOfflineData INT,
    IN intSalesByInvoiceType INT,
    IN intShelfStockCountTemplateBy INT,
    IN intOfflineSync INT,
    IN intStatisticsCur INT,
    IN intPrepareOfflineDataUnsettledTrx INT,
    IN intItemsSortingOrderBy INT,
    IN intChangeWSLocalURL INT,
    IN numNearbyRadius DECIMAL(18,4),
    IN intStatisticsUOM INT,
    IN intWDPrepareAndDeliver INT,
    IN intWDShowItemListPic INT,
    IN intMandRecSignature INT,
    IN intRSRGenStepSeq INT,
    IN strWhsDelRetPlate VARCHAR(20),
    IN strCashINVPcCode VARCHAR(10))
BEGIN
    UPDATE swm_c_param
       SET par_ItemaUdf = strItemaUdf,
           par_ItemaSdUdf = strItemaSdUdf,
           fk_df_wa_code = strDfWaCode,
           fk_df_bat_code = strDfBatCode,
           fk_df_ps_code = strDfPsCode,
           par_DfSOUsername = strDfSoUsername,
           par_AllCust = IFNULL(intAllCust, 0) <> 0,
           par_AllowSoEditing = IFNULL(intAllowSoEditing, 0) <> 0,
           par_ItemUOM = intItemUOM,
           par_dfOnAccountMOP = strDfOnAccountMOP,
           par_dfCashMOP = strDfCashMOP,
           par_InvRemark = strInvRemark,
           par_MaxLoggedInDevices = intMaxLoggedInDevices,
           fk_consignment_wa_code = strConWaCode,
           fk_invt_id = intInvTypeId,
           fk_Reqtransfer_wa_code = strReqTransferWaCode,
           fk_re_id = intPCReasonId,
           par_printPdfCR = IFNULL(intPrintPdfCR, 0) <> 0,
           par_EnableCounterInv = IFNULL(intEnableCounterInv, 0) <> 0,
           par_dfCashMOP2 = strDfCashMOP2,
           par_DefBtPaperWidth = intDefBtPaperWidth,
           par_promDiscFreeQty = IFNULL(intPromDiscFreeQty, 0) <> 0,
           par_FilterMOPByMachineID = IFNULL(intFilterMOPByMachineID, 0) <> 0,
           par_hideCustomerCreditLimit = IFNULL(intHideCustomerCreditLimit, 0) <> 0,
           par_printerType = strPrinterType,
           par_printerPaperWidth = numPrinterPaperWidth,
           par_showItemListPic = IFNULL(intShowItemListPic, 0) <> 0,
           par_BarcodeMaxLen = intBarcodeMaxLen,
           par_DefScanOpt = strDefScanOpt,
           par_printSerialInv = IFNULL(intPrintSerialInv, 0) <> 0,
           par_ChangeCurSO = IFNULL(intChangeCurSO, 0) <> 0,
           par_SoSls_fl_step_seq = intSoSlsFLStep,
           par_SoCust_fl_step_seq = intSoCustFLStep,
           fk_salesReturn_invt_id = intSalesReturnInvtId,
           fk_salesReplace_invt_id = intSalesReplaceInvtId,
           par_enableSpecialPromotion = IFNULL(intEnableSpecialPromotion, 0) <> 0,
           par_showAltName = IFNULL(intShowAltName, 0) <> 0,
           par_ForceEnableLocation = IFNULL(intForceEnableLocation, 0) <> 0,
           par_FilterByPosBranch = IFNULL(intFilterByPosBranch, 0) <> 0,
           par_ApplyPricePromotionByBracketQty = IFNULL(intApplyPricePromotionByBracketQty, 0) <> 0,
           par_uniqueSessionPC = IFNULL(intUniqueSessionPC, 0) <> 0,
           par_blockCustSO = IFNULL(intBlockCustSO, 0) <> 0,
           fk_invRet_re_id = intInvRetReasonId,
           par_prepareOfflineData = intPrepareOfflineData,
           par_SalesByInvoiceType = IFNULL(intSalesByInvoiceType, 0) <> 0,
           par_ShelfStockCountTemplateBy = intShelfStockCountTemplateBy,
           par_offlineSync = intOfflineSync,
           par_statisticsCur = intStatisticsCur,
           par_prepareOfflineDataUnsettledTrx = intPrepareOfflineDataUnsettledTrx,
           par_itemsSortingOrderBy = intItemsSortingOrderBy,
           par_changeWSLocalURL = IFNULL(intChangeWSLocalURL, 0) <> 0,
           par_nearbyRadius = numNearbyRadius,
           par_StatisticsUOM = intStatisticsUOM,
           par_WDPrepareAndDeliver = intWDPrepareAndDeliver,
           par_WDShowItemListPic = IFNULL(intWDShowItemListPic, 0) <> 0,
           par_mandRecSignature = IFNULL(intMandRecSignature, 0) <> 0,
           fk_RSRGen_step_seq = intRSRGenStepSeq,
           fk_WhsDelRet_plate = strWhsDelRetPlate,
           fk_cashINV_pc_code = strCashINVPcCode,
           par_UpdUser = LEFT(suser_sname(), 10), par_UpdDate = NOW()
     WHERE fk_Cmp_Seq = intCmpSeq;
END
//

CREATE PROCEDURE spwm_DeleteCompanyParameters(IN intCmpSeq DECIMAL(18,0))
BEGIN
    DELETE FROM swm_RecMop WHERE fk_Cmp_seq = intCmpSeq;
    DELETE FROM swm_RetMop WHERE fk_Cmp_seq = intCmpSeq;
    DELETE FROM swm_c_param WHERE fk_Cmp_Seq = intCmpSeq;
END
//

-- ---------------------------------------------------------------------------------------------
-- Receipt and return modes of payment
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_FillRecMop(IN intCmpSeq DECIMAL(18,0))
BEGIN
    SELECT mp.fk_Cmp_seq, mp.mp_seq, mp.mp_name, mp.fk_cura_seq, cura.cura_code1, cura.cura_name1, cura.cura_dec,
           mp.fk_ch_account_no, ch.ch_name, mp.fk_ch_account_auxb, auxb.auxb_name, mp.fk_mod_code, ch.ch_aux_type,
           mp.mp_type, mp.mp_RateFL, mp.mp_RateSL, mp.fk_ch_account_no_PDCBank, pch.ch_name AS PDCBankCh_Name,
           pch.ch_aux_type AS PDCBankch_aux_type, mp.fk_auxb_code_PDCBank, pauxb.auxb_name AS PDCBankauxb_name,
           mp.mp_MachineID
      FROM swm_RecMop mp
      JOIN erp_Company c ON c.cmp_seq = mp.fk_Cmp_seq
      LEFT JOIN erp_Currency cura ON cura.cura_seq = mp.fk_cura_seq
      LEFT JOIN erp_ChartOfAccounts ch ON ch.ch_account_no = mp.fk_ch_account_no
      LEFT JOIN erp_AccountAux auxb ON auxb.auxb_cmp_seq = c.cmp_InvAccCmpSeq
           AND auxb.auxb_account_no = mp.fk_ch_account_no AND auxb.auxb_code = mp.fk_ch_account_auxb
      LEFT JOIN erp_ChartOfAccounts pch ON pch.ch_account_no = mp.fk_ch_account_no_PDCBank
      LEFT JOIN erp_AccountAux pauxb ON pauxb.auxb_cmp_seq = c.cmp_InvAccCmpSeq
           AND pauxb.auxb_account_no = mp.fk_ch_account_no_PDCBank AND pauxb.auxb_code = mp.fk_auxb_code_PDCBank
     WHERE mp.fk_Cmp_seq = intCmpSeq
     ORDER BY mp.mp_seq;
END
//

CREATE PROCEDURE spwm_InsertRecMop(
    IN intCmpSeq DECIMAL(18,0), IN strName VARCHAR(50), IN intCuraSeq INT, IN strChAccountNo VARCHAR(10),
    IN strChAccountAuxb VARCHAR(10), IN strModCode VARCHAR(50), IN strType VARCHAR(10), IN flRateFL DOUBLE,
    IN flRateSL DOUBLE, IN strPDCBankChAccountNo VARCHAR(10), IN strPDCBankChAccountAuxb VARCHAR(10),
    IN intMachineID INT)
BEGIN
    INSERT INTO swm_RecMop (fk_Cmp_seq, mp_name, fk_cura_seq, fk_ch_account_no, fk_ch_account_auxb, fk_mod_code,
                            mp_type, mp_RateFL, mp_RateSL, fk_ch_account_no_PDCBank, fk_auxb_code_PDCBank, mp_MachineID)
    VALUES (intCmpSeq, strName, intCuraSeq, strChAccountNo, strChAccountAuxb, strModCode,
            strType, flRateFL, flRateSL, strPDCBankChAccountNo, strPDCBankChAccountAuxb, intMachineID);
    SELECT CAST(LAST_INSERT_ID() AS INT) AS mp_seq;
END
//

CREATE PROCEDURE spwm_UpdateRecMop(
    IN intSeq DECIMAL(18,0), IN intCmpSeq DECIMAL(18,0), IN strName VARCHAR(50), IN intCuraSeq INT,
    IN strChAccountNo VARCHAR(10), IN strChAccountAuxb VARCHAR(10), IN strModCode VARCHAR(50), IN strType VARCHAR(10),
    IN flRateFL DOUBLE, IN flRateSL DOUBLE, IN strPDCBankChAccountNo VARCHAR(10), IN strPDCBankChAccountAuxb VARCHAR(10),
    IN intMachineID INT)
BEGIN
    UPDATE swm_RecMop
       SET mp_name = strName, fk_cura_seq = intCuraSeq, fk_ch_account_no = strChAccountNo,
           fk_ch_account_auxb = strChAccountAuxb, fk_mod_code = strModCode, mp_type = strType,
           mp_RateFL = flRateFL, mp_RateSL = flRateSL, fk_ch_account_no_PDCBank = strPDCBankChAccountNo,
           fk_auxb_code_PDCBank = strPDCBankChAccountAuxb, mp_MachineID = intMachineID
     WHERE mp_seq = intSeq AND fk_Cmp_seq = intCmpSeq;
END
//

CREATE PROCEDURE spwm_DeleteRecMop(IN intCmpSeq INT, IN intSeq INT)
BEGIN
    DELETE FROM swm_RecMop WHERE mp_seq = intSeq AND fk_Cmp_seq = intCmpSeq;
END
//

CREATE PROCEDURE spwm_FillRetMop(IN intCmpSeq DECIMAL(18,0))
BEGIN
    SELECT rm.fk_Cmp_seq, rm.rm_seq, rm.fk_mod_code, rm.fk_cura_seq, cura.cura_code1, cura.cura_name1, cura.cura_dec,
           md.mod_machine_id
      FROM swm_RetMop rm
      LEFT JOIN erp_Currency cura ON cura.cura_seq = rm.fk_cura_seq
      LEFT JOIN erp_ModeOfPayment md ON md.mod_cmp_seq = rm.fk_Cmp_seq AND md.mod_code = rm.fk_mod_code
     WHERE rm.fk_Cmp_seq = intCmpSeq
     ORDER BY rm.rm_seq;
END
//

CREATE PROCEDURE spwm_InsertRetMop(IN intCmpSeq DECIMAL(18,0), IN intCuraSeq INT, IN strModCode VARCHAR(50))
BEGIN
    INSERT INTO swm_RetMop (fk_Cmp_seq, fk_mod_code, fk_cura_seq) VALUES (intCmpSeq, strModCode, intCuraSeq);
    SELECT CAST(LAST_INSERT_ID() AS INT) AS rm_seq;
END
//

CREATE PROCEDURE spwm_UpdateRetMop(IN intSeq DECIMAL(18,0), IN intCmpSeq DECIMAL(18,0), IN intCuraSeq INT, IN strModCode VARCHAR(50))
BEGIN
    UPDATE swm_RetMop SET fk_mod_code = strModCode, fk_cura_seq = intCuraSeq
     WHERE rm_seq = intSeq AND fk_Cmp_seq = intCmpSeq;
END
//

CREATE PROCEDURE spwm_DeleteRetMop(IN intCmpSeq INT, IN intSeq INT)
BEGIN
    DELETE FROM swm_RetMop WHERE rm_seq = intSeq AND fk_Cmp_seq = intCmpSeq;
END
//

-- ---------------------------------------------------------------------------------------------
-- Licence rows, modules
-- ---------------------------------------------------------------------------------------------
-- The decrypted columns are filled by the program.
CREATE PROCEDURE spwm_Getwservices()
BEGIN
    SELECT ws_id, ws_field2, CAST(NULL AS CHAR) AS ws_app_Decrypted, CAST(NULL AS CHAR) AS ws_maxNOU_Decrypted, ws_field1
      FROM swm_wservices
     ORDER BY ws_id;
END
//

-- The tree of modules (menu_id = mod_id, no parent, smod_id 0: no app) and their mobile apps
-- (menu_id = -smod_id, parent fk_mod_id); finalVersion = major * 10^8 + minor * 10^4 + revision.
CREATE PROCEDURE spwm_getModules(IN IsCustom INT)
BEGIN
    SELECT m.mod_id, m.mod_name, m.mod_order, 0 AS smod_id, m.mod_id AS menu_id,
           m.mod_name AS smod_name, CAST(NULL AS CHAR(500)) AS smod_path, CAST(NULL AS INT) AS smod_order,
           0 AS fk_mod_id, CAST(NULL AS INT) AS smod_major, CAST(NULL AS INT) AS smod_minor,
           CAST(NULL AS INT) AS smod_revision, CAST(NULL AS DECIMAL(18,0)) AS finalVersion,
           CAST(NULL AS INT) AS smod_secByProfileGrp
      FROM sdn_Modules m
     WHERE m.mod_iscustom = IFNULL(IsCustom, 0)
       AND EXISTS (SELECT 1 FROM sdn_SubModules s WHERE s.fk_mod_id = m.mod_id AND s.smod_IsMobile = 1)
    UNION ALL
    SELECT m.mod_id, m.mod_name, m.mod_order, s.smod_id, -s.smod_id, s.smod_name, s.smod_path, s.smod_order,
           s.fk_mod_id, s.smod_major, s.smod_minor, s.smod_revision,
           CAST(s.smod_major AS DECIMAL(18,0)) * 100000000 + s.smod_minor * 10000 + s.smod_revision,
           s.smod_secByProfileGrp
      FROM sdn_SubModules s
      JOIN sdn_Modules m ON m.mod_id = s.fk_mod_id
     WHERE m.mod_iscustom = IFNULL(IsCustom, 0) AND s.smod_IsMobile = 1
     ORDER BY mod_order, mod_id, smod_order;
END
//

-- ---------------------------------------------------------------------------------------------
-- Sales-order security of the points of sale (here with SD's table-valued parameter test)
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_getSecPos(IN intCmpSeq DECIMAL(18,0))
BEGIN
    SELECT ps.ps_cmp_seq AS fk_cmp_seq, ps.ps_code AS fk_ps_code, IFNULL(sp.sp_active, 0) AS sp_active
      FROM erp_POS ps
      LEFT JOIN swm_SecSOPos sp ON sp.fk_cmp_seq = ps.ps_cmp_seq AND sp.fk_ps_code = ps.ps_code
     WHERE ps.ps_cmp_seq = intCmpSeq
     ORDER BY ps.ps_code;
END
//

-- dtSecPos: rows (fk_cmp_seq, fk_ps_code, sp_active) replacing those of their companies; returns 1.
CREATE PROCEDURE spwm_saveSecSOPos(IN dtSecPos LONGTEXT)
BEGIN
    DECLARE EXIT HANDLER FOR SQLEXCEPTION
    BEGIN
        ROLLBACK;
        SELECT 0 AS Saved;
    END;
    START TRANSACTION;
    DELETE FROM swm_SecSOPos
     WHERE fk_cmp_seq IN (SELECT j.fk_cmp_seq FROM JSON_TABLE(dtSecPos, '$[*]' COLUMNS (fk_cmp_seq INT PATH '$.fk_cmp_seq')) j);
    INSERT INTO swm_SecSOPos (fk_cmp_seq, fk_ps_code, sp_active)
    SELECT j.fk_cmp_seq, j.fk_ps_code, IFNULL(j.sp_active, 0) <> 0
      FROM JSON_TABLE(dtSecPos, '$[*]' COLUMNS (fk_cmp_seq INT PATH '$.fk_cmp_seq', fk_ps_code VARCHAR(3) PATH '$.fk_ps_code',
                                                 sp_active INT PATH '$.sp_active')) j;
    COMMIT;
    SELECT 1 AS Saved;
END
//

DELIMITER ;
