-- Procedures of the Transaction menu (notes/jobs.md §7): registration profiles with their
-- per-company parameters and device tokens (T1), the profiles to send a push notification to
-- (T2) and the notifications history (T3). Conventions: the header of 30-core-procs.sql.
--
-- First, four small functions that 44-report-procs.sql and 45-shelfdor-tools-procs.sql use too:
--   wm_Bit(x)                 x <> 0 as TINYINT(1), so that a computed flag reaches the program as
--                             Boolean (MySqlConnector reads TINYINT(1) as Boolean)
--   wm_InList(value, list)    1 when value is an item of a value list as the screens send them:
--                             "'1','2'", "('1','2')", "4, 7, 9" or "01,02,"
--   wm_Contains(text, part)   1 when part is empty or NULL (no filter) or text contains it
--   wm_InDays(d, from, till)  1 when d falls on the days from .. till (inclusive; NULL = open)
--
-- spwm_GetRegistrationsProfiles        (filters | intSeq)  RS spwm_GetRegistrationsProfiles
-- spwm_GetRegistrationsProfilesByID    (strRgID "4, 7, 9")  the same rows
-- spwm_InsertRegistrationsProfiles     scalar: the new rg_id
-- spwm_UpdateRegistrationsProfiles     row count (rc>0)
-- spwm_DeleteRegProfiles               the profile with its parameters and tokens
-- spwm_ValidateRegProfiles             CheckError rows: clashes of the edited profiles with the
--                                      other profiles in the database (username on the same web
--                                      service; e-mail, mobile number, first/last name in the same
--                                      app) and of their company lines (one line per company)
-- spwm_GetRegProfilesNbUsersEdit       rg_app, rg_nbUsers: registered profiles per app, counting
--                                      the edited profiles under their edited app and leaving the
--                                      deleted ones out
-- spwm_GetRegProfilesNbUsers           rg_app, rg_nbUsers: registered profiles per app
-- spwm_GetRegProfilesParams, spwm_InsertRegProfilesParams, spwm_UpdateRegProfilesParams,
-- spwm_DeleteRegProfilesParams, spwm_ValidateRegProfilesCompanies (missingCompanyParams,
-- missingJcUserInfo: company code lists, '' when none)
-- spwm_GetRegProfilesTokens, spwm_UpdateRegProfilesTokens
-- spwm_NotificationsHistory, spwm_InsertNotificationsHistory
-- spwm_GetProfilesToSendNotif          active, unblocked profiles, one row per unblocked device token
-- spwm_BlockOldDeviceTokens            blocks a token that a newer token row of the same device
--                                      supersedes (the device moved to another profile or registered
--                                      again); row count = tokens blocked
--
-- The edited-row TVPs of spwm_ValidateRegProfiles and spwm_GetRegProfilesNbUsersEdit arrive as
-- JSON (RS spwm_GetRegistrationsProfiles / spwm_GetRegProfilesParams rows; the params may be
-- NULL). @strDelRgId / @strDelRgParamId list the rg_id of the profiles and the rgp_id of the
-- company lines deleted on the screen ("4,7"; '' or NULL when none): those are left out of the
-- checks and of the user counts, as they will be gone once the save runs.

DELIMITER //

CREATE FUNCTION wm_Bit(x BIGINT) RETURNS TINYINT(1) DETERMINISTIC
    RETURN IFNULL(x, 0) <> 0
//

CREATE FUNCTION wm_InList(p_value VARCHAR(500), p_list LONGTEXT) RETURNS TINYINT(1) DETERMINISTIC
    RETURN p_value IS NOT NULL AND p_list IS NOT NULL
       AND FIND_IN_SET(TRIM(p_value), REGEXP_REPLACE(REGEXP_REPLACE(p_list, '[()'']', ''), '\\s*,\\s*', ',')) > 0
//

CREATE FUNCTION wm_Contains(p_text LONGTEXT, p_part VARCHAR(1000)) RETURNS TINYINT(1) DETERMINISTIC
    RETURN IFNULL(p_part, '') = '' OR IFNULL(p_text, '') LIKE CONCAT('%', p_part, '%')
//

CREATE FUNCTION wm_InDays(p_date DATETIME, p_from DATETIME, p_till DATETIME) RETURNS TINYINT(1) DETERMINISTIC
    RETURN (p_from IS NULL OR p_date >= DATE(p_from))
       AND (p_till IS NULL OR p_date < DATE(p_till) + INTERVAL 1 DAY)
//

DELIMITER ;

-- ---------------------------------------------------------------------------------------------
-- Registration profiles
-- ---------------------------------------------------------------------------------------------
-- The profile rows as RS spwm_GetRegistrationsProfiles has them (same column order). The
-- notification columns show the last notification sent to the profile.
CREATE VIEW wm_RegistrationsProfilesRows AS
    SELECT p.rg_id, p.rg_firstname, p.rg_lastname, p.rg_username, p.rg_password, p.rg_wsurl, p.rg_email,
           p.rg_mobilenbr, p.rg_createddate, p.rg_active, p.rg_devicetoken, p.rg_devicetype, p.fk_cmp_seq,
           p.fk_wa_code, p.rg_AuxType, p.fk_aux_id, p.rg_blocked, c.cmp_code1 AS CmpCode, wa.wa_name,
           LEFT(aux.aux_name, 50) AS AuxName, p.rg_WsName, p.rg_SOUsername, p.fk_ps_code, ps.ps_name AS POSName,
           p.fk_bat_code, bat.bat_name AS BatchName,
           CASE WHEN p.rg_app = 'JobDor' THEN c.cmp_JCAccCmpSeq ELSE c.cmp_InvAccCmpSeq END AS AccCmpSeq,
           p.rg_NotificationSent, aux.aux_username AS RpauxUsername, aux.aux_password AS RpauxPassword,
           (SELECT CASE WHEN nh.nh_NotificationSent = 1 THEN 'Sent' ELSE 'Failed' END
              FROM swm_NotificationsHistory nh WHERE nh.fk_rg_id = p.rg_id ORDER BY nh.nh_id DESC LIMIT 1) AS NotifStatus,
           (SELECT nh.nh_NotificationInfo
              FROM swm_NotificationsHistory nh WHERE nh.fk_rg_id = p.rg_id ORDER BY nh.nh_id DESC LIMIT 1) AS NotifInfo,
           p.rg_app, sm.smod_secByProfileGrp, p.pr_id, p.fk_grp_seq, p.fk_us_code, grp.grp_name
      FROM swm_RegistrationsProfiles p
      LEFT JOIN erp_Company c ON c.cmp_seq = p.fk_cmp_seq
      LEFT JOIN erp_Warehouse wa ON wa.wa_cmp_seq = p.fk_cmp_seq AND wa.wa_code = p.fk_wa_code
      LEFT JOIN erp_Aux aux ON aux.aux_id = p.fk_aux_id
      LEFT JOIN erp_POS ps ON ps.ps_cmp_seq = p.fk_cmp_seq AND ps.ps_code = p.fk_ps_code
      LEFT JOIN erp_Batch bat ON bat.bat_cmp_seq = c.cmp_InvAccCmpSeq AND bat.bat_code = p.fk_bat_code
      LEFT JOIN sdn_SubModules sm ON sm.smod_name = p.rg_app
      LEFT JOIN swm_ProfileGroups grp ON grp.grp_seq = p.fk_grp_seq;

DELIMITER //

-- Called either with @intSeq alone (one profile: the SD form management's Fill) or with the
-- screen's filters ('' / 0 / -1 = no filter): created from/till (days), the text filters
-- (contained), the device type pattern of the screen's list ('ip%', '%android%', '-1' = all),
-- company / warehouse / third party (the profile's own or one of its company lines).
CREATE PROCEDURE spwm_GetRegistrationsProfiles(
    IN dtFromDate DATETIME, IN dtTillDate DATETIME, IN strFirstName VARCHAR(50), IN strLastName VARCHAR(50),
    IN strUsername VARCHAR(50), IN strWsUrl VARCHAR(250), IN strEmail VARCHAR(50), IN strMobileNbr VARCHAR(50),
    IN intActive INT, IN strDeviceToken VARCHAR(200), IN strDeviceType VARCHAR(100), IN intCmpSeq INT,
    IN strWaCode VARCHAR(10), IN intAuxType INT, IN intAuxId INT, IN intBlocked INT, IN strApp VARCHAR(100),
    IN intSeq DECIMAL(18,0))
BEGIN
    IF intSeq IS NOT NULL THEN
        SELECT v.* FROM wm_RegistrationsProfilesRows v WHERE v.rg_id = intSeq;
    ELSE
        SELECT v.*
          FROM wm_RegistrationsProfilesRows v
         WHERE wm_InDays(v.rg_createddate, dtFromDate, dtTillDate)
           AND wm_Contains(v.rg_firstname, strFirstName) AND wm_Contains(v.rg_lastname, strLastName)
           AND wm_Contains(v.rg_username, strUsername) AND wm_Contains(v.rg_wsurl, strWsUrl)
           AND wm_Contains(v.rg_email, strEmail) AND wm_Contains(v.rg_mobilenbr, strMobileNbr)
           AND (IFNULL(intActive, -1) = -1 OR v.rg_active = intActive)
           AND (IFNULL(intBlocked, -1) = -1 OR v.rg_blocked = intBlocked)
           AND (IFNULL(strDeviceToken, '') = ''
                OR wm_Contains(v.rg_devicetoken, strDeviceToken)
                OR EXISTS (SELECT 1 FROM swm_RegProfilesTokens t
                            WHERE t.fk_rg_id = v.rg_id AND wm_Contains(t.rgt_devicetoken, strDeviceToken)))
           AND (IFNULL(strDeviceType, '') IN ('', '-1')
                OR v.rg_devicetype LIKE strDeviceType
                OR EXISTS (SELECT 1 FROM swm_RegProfilesTokens t
                            WHERE t.fk_rg_id = v.rg_id AND t.rgt_devicetype LIKE strDeviceType))
           AND (IFNULL(intCmpSeq, 0) = 0 OR v.fk_cmp_seq = intCmpSeq
                OR EXISTS (SELECT 1 FROM swm_RegProfilesParams r WHERE r.fk_rg_id = v.rg_id AND r.fk_cmp_seq = intCmpSeq))
           AND (IFNULL(strWaCode, '') = '' OR v.fk_wa_code = strWaCode
                OR EXISTS (SELECT 1 FROM swm_RegProfilesParams r WHERE r.fk_rg_id = v.rg_id AND r.fk_wa_code = strWaCode))
           AND (IFNULL(intAuxType, -1) = -1 OR v.rg_AuxType = intAuxType)
           AND (IFNULL(intAuxId, 0) = 0 OR v.fk_aux_id = intAuxId
                OR EXISTS (SELECT 1 FROM swm_RegProfilesParams r WHERE r.fk_rg_id = v.rg_id AND r.fk_aux_id = intAuxId))
           AND (IFNULL(strApp, '') = '' OR v.rg_app = strApp)
         ORDER BY v.rg_id;
    END IF;
END
//

CREATE PROCEDURE spwm_GetRegistrationsProfilesByID(IN strRgID VARCHAR(8000))
BEGIN
    SELECT v.* FROM wm_RegistrationsProfilesRows v WHERE wm_InList(v.rg_id, strRgID) ORDER BY v.rg_id;
END
//

CREATE PROCEDURE spwm_InsertRegistrationsProfiles(
    IN strFirstName VARCHAR(50), IN strLastName VARCHAR(50), IN strUsername VARCHAR(50), IN strPassword VARCHAR(50),
    IN strWsName VARCHAR(100), IN strWsUrl VARCHAR(250), IN strEmail VARCHAR(50), IN strMobileNbr VARCHAR(50),
    IN dteCreateDate DATETIME, IN intActive INT, IN strDeviceToken VARCHAR(200), IN strDeviceType VARCHAR(100),
    IN intCmpSeq INT, IN strWaCode VARCHAR(3), IN intAuxType INT, IN intAuxId INT, IN intBlocked INT,
    IN strSOUsername VARCHAR(10), IN strPosCode VARCHAR(3), IN strBatchCode VARCHAR(8), IN intNotificationSent INT,
    IN strApp VARCHAR(100), IN intPrId INT, IN numGrpSeq DECIMAL(18,0))
BEGIN
    INSERT INTO swm_RegistrationsProfiles (rg_firstname, rg_lastname, rg_username, rg_password, rg_WsName, rg_wsurl,
                                           rg_email, rg_mobilenbr, rg_createddate, rg_active, rg_devicetoken,
                                           rg_devicetype, fk_cmp_seq, fk_wa_code, rg_AuxType, fk_aux_id, rg_blocked,
                                           rg_SOUsername, fk_ps_code, fk_bat_code, rg_NotificationSent, rg_app, pr_id,
                                           fk_grp_seq)
    VALUES (strFirstName, strLastName, strUsername, strPassword, strWsName, strWsUrl, strEmail, strMobileNbr,
            IFNULL(dteCreateDate, NOW()), IFNULL(intActive, 0) <> 0, strDeviceToken, strDeviceType, intCmpSeq,
            strWaCode, intAuxType, intAuxId, IFNULL(intBlocked, 0) <> 0, strSOUsername, strPosCode, strBatchCode,
            IFNULL(intNotificationSent, 0), strApp, intPrId, numGrpSeq);
    SELECT CAST(LAST_INSERT_ID() AS INT) AS rg_id;
END
//

CREATE PROCEDURE spwm_UpdateRegistrationsProfiles(
    IN strFirstName VARCHAR(50), IN strLastName VARCHAR(50), IN strUsername VARCHAR(50), IN strPassword VARCHAR(50),
    IN strWsName VARCHAR(100), IN strWsUrl VARCHAR(250), IN strEmail VARCHAR(50), IN strMobileNbr VARCHAR(50),
    IN dteCreateDate DATETIME, IN intActive INT, IN strDeviceToken VARCHAR(200), IN strDeviceType VARCHAR(100),
    IN intCmpSeq INT, IN strWaCode VARCHAR(3), IN intAuxType INT, IN intAuxId INT, IN intBlocked INT,
    IN strSOUsername VARCHAR(10), IN strPosCode VARCHAR(3), IN strBatchCode VARCHAR(8), IN intNotificationSent INT,
    IN intRegId INT, IN strApp VARCHAR(100), IN intPrId INT, IN numGrpSeq DECIMAL(18,0))
BEGIN
    UPDATE swm_RegistrationsProfiles
       SET rg_firstname = strFirstName, rg_lastname = strLastName, rg_username = strUsername,
           rg_password = strPassword, rg_WsName = strWsName, rg_wsurl = strWsUrl, rg_email = strEmail,
           rg_mobilenbr = strMobileNbr, rg_createddate = IFNULL(dteCreateDate, rg_createddate),
           rg_active = IFNULL(intActive, 0) <> 0, rg_devicetoken = strDeviceToken, rg_devicetype = strDeviceType,
           fk_cmp_seq = intCmpSeq, fk_wa_code = strWaCode, rg_AuxType = intAuxType, fk_aux_id = intAuxId,
           rg_blocked = IFNULL(intBlocked, 0) <> 0, rg_SOUsername = strSOUsername, fk_ps_code = strPosCode,
           fk_bat_code = strBatchCode, rg_NotificationSent = IFNULL(intNotificationSent, 0), rg_app = strApp,
           pr_id = intPrId, fk_grp_seq = numGrpSeq
     WHERE rg_id = intRegId;
END
//

CREATE PROCEDURE spwm_DeleteRegProfiles(IN intRegId INT)
BEGIN
    DELETE FROM swm_RegProfilesTokens WHERE fk_rg_id = intRegId;
    DELETE FROM swm_RegProfilesParams WHERE fk_rg_id = intRegId;
    DELETE FROM swm_RegistrationsProfiles WHERE rg_id = intRegId;
END
//

CREATE PROCEDURE spwm_ValidateRegProfiles(IN dtRegProfiles LONGTEXT, IN dtRegProfilesParams LONGTEXT,
                                          IN strDelRgId VARCHAR(8000), IN strDelRgParamId VARCHAR(8000))
BEGIN
    WITH e AS (
        SELECT j.rg_id, j.rg_firstname, j.rg_lastname, j.rg_username, j.rg_wsurl, j.rg_email, j.rg_mobilenbr, j.rg_app
          FROM JSON_TABLE(dtRegProfiles, '$[*]' COLUMNS (
                   rg_id INT PATH '$.rg_id', rg_firstname VARCHAR(50) PATH '$.rg_firstname',
                   rg_lastname VARCHAR(50) PATH '$.rg_lastname', rg_username VARCHAR(50) PATH '$.rg_username',
                   rg_wsurl VARCHAR(250) PATH '$.rg_wsurl', rg_email VARCHAR(50) PATH '$.rg_email',
                   rg_mobilenbr VARCHAR(50) PATH '$.rg_mobilenbr', rg_app VARCHAR(100) PATH '$.rg_app')) j),
    o AS (
        SELECT p.* FROM swm_RegistrationsProfiles p
         WHERE p.rg_id NOT IN (SELECT e.rg_id FROM e WHERE e.rg_id IS NOT NULL)
           AND NOT wm_InList(p.rg_id, IFNULL(strDelRgId, ''))),
    ep AS (
        SELECT jp.rgp_id, jp.fk_rg_id, jp.fk_cmp_seq
          FROM JSON_TABLE(dtRegProfilesParams, '$[*]' COLUMNS (
                   rgp_id INT PATH '$.rgp_id', fk_rg_id INT PATH '$.fk_rg_id', fk_cmp_seq INT PATH '$.fk_cmp_seq')) jp)
    SELECT x.CheckError
      FROM (
        SELECT 1 AS ord, e.rg_id, CONCAT('Username ', e.rg_username, ' is already used by profile ', o.rg_id,
                                         ' (', IFNULL(o.rg_firstname, ''), ' ', IFNULL(o.rg_lastname, ''),
                                         ') on the same web service URL') AS CheckError
          FROM e JOIN o ON o.rg_username = e.rg_username AND IFNULL(o.rg_wsurl, '') = IFNULL(e.rg_wsurl, '')
         WHERE IFNULL(e.rg_username, '') <> ''
        UNION ALL
        SELECT 2, e.rg_id, CONCAT('Email ', e.rg_email, ' is already used by profile ', o.rg_id, ' in ', e.rg_app)
          FROM e JOIN o ON o.rg_email = e.rg_email AND o.rg_app = e.rg_app
         WHERE IFNULL(e.rg_email, '') <> ''
        UNION ALL
        SELECT 3, e.rg_id, CONCAT('Mobile Nbr. ', e.rg_mobilenbr, ' is already used by profile ', o.rg_id, ' in ', e.rg_app)
          FROM e JOIN o ON o.rg_mobilenbr = e.rg_mobilenbr AND o.rg_app = e.rg_app
         WHERE IFNULL(e.rg_mobilenbr, '') <> ''
        UNION ALL
        SELECT 4, e.rg_id, CONCAT('First Name/Last Name ', e.rg_firstname, ' ', e.rg_lastname,
                                  ' is already used by profile ', o.rg_id, ' in ', e.rg_app)
          FROM e JOIN o ON o.rg_firstname = e.rg_firstname AND o.rg_lastname = e.rg_lastname AND o.rg_app = e.rg_app
        UNION ALL
        SELECT 5, ep.fk_rg_id, CONCAT('Duplicate Lines For Same Company, Company: ', IFNULL(c.cmp_code1, ep.fk_cmp_seq),
                                      ' (profile ', ep.fk_rg_id, ')')
          FROM ep
          JOIN swm_RegProfilesParams r ON r.fk_rg_id = ep.fk_rg_id AND r.fk_cmp_seq = ep.fk_cmp_seq AND r.rgp_id <> ep.rgp_id
          LEFT JOIN erp_Company c ON c.cmp_seq = ep.fk_cmp_seq
         WHERE r.rgp_id NOT IN (SELECT ep2.rgp_id FROM ep ep2 WHERE ep2.rgp_id IS NOT NULL)
           AND NOT wm_InList(r.rgp_id, IFNULL(strDelRgParamId, ''))
      ) x
     ORDER BY x.ord, x.rg_id;
END
//

CREATE PROCEDURE spwm_GetRegProfilesNbUsersEdit(IN dtRegProfiles LONGTEXT, IN dtRegProfilesParams LONGTEXT,
                                                IN strDelRgId VARCHAR(8000), IN strDelRgParamId VARCHAR(8000))
BEGIN
    SELECT a.rg_app, COUNT(*) AS rg_nbUsers
      FROM (SELECT COALESCE(e.rg_app, p.rg_app) AS rg_app
              FROM swm_RegistrationsProfiles p
              LEFT JOIN JSON_TABLE(dtRegProfiles, '$[*]' COLUMNS (
                            rg_id INT PATH '$.rg_id', rg_app VARCHAR(100) PATH '$.rg_app')) e ON e.rg_id = p.rg_id
             WHERE NOT wm_InList(p.rg_id, IFNULL(strDelRgId, ''))) a
     WHERE IFNULL(a.rg_app, '') <> ''
     GROUP BY a.rg_app
     ORDER BY a.rg_app;
END
//

CREATE PROCEDURE spwm_GetRegProfilesNbUsers()
BEGIN
    SELECT p.rg_app, COUNT(*) AS rg_nbUsers
      FROM swm_RegistrationsProfiles p
     WHERE IFNULL(p.rg_app, '') <> ''
     GROUP BY p.rg_app
     ORDER BY p.rg_app;
END
//

-- ---------------------------------------------------------------------------------------------
-- Per-company parameters of a profile
-- ---------------------------------------------------------------------------------------------
-- fk_sal_wa_code is the third party's (salesman's) own warehouse; rgp_MaxOffRecDate and
-- rgp_MaxOffSendDate are written by the mobile side.
CREATE PROCEDURE spwm_GetRegProfilesParams(IN intProfileID DECIMAL(18,0))
BEGIN
    SELECT r.fk_rg_id, r.rgp_id, c.cmp_code1 AS CmpCode, r.fk_cmp_seq, wa.wa_name, r.fk_wa_code,
           LEFT(aux.aux_name, 50) AS AuxName, r.fk_aux_id, r.fk_ps_code, ps.ps_name AS POSName, r.fk_bat_code,
           bat.bat_name AS BatchName, r.AccCmpSeq, aux.aux_username AS RpauxUsername, aux.aux_password AS RpauxPassword,
           r.rgp_ProfileDescription, r.rgp_SOUsername, r.rgp_MachineID, r.rgp_ShiftNo, r.rgp_ShowItemAvailableQty,
           r.rgp_AccessInvoice, r.rgp_AccessReceipt, r.rgp_AccessSalesOrder, r.rgp_AccessSalesNote,
           r.rgp_AccessTimeSheet, r.rgp_AccessRequestReturn, r.rgp_SOPrintLayout, r.rgp_AccessConsignment,
           r.rgp_AccessConsignmentReturn, r.rgp_pendingInv, r.rgp_AccessReqTransfer, r.rgp_InvItemsAvQty,
           r.JDBrCode, jb.jb_name AS JDBrName, r.rgp_printerType, r.rgp_printerPaperWidth, r.rgp_HideQtyBtnPhyC,
           r.rgp_fdPcWhs, r.rgp_SDActivateOffline, r.rgp_OfflinePrintSpc, r.rgp_defaultCmp, r.rgp_MaxOffRecDate,
           r.rgp_MaxOffSendDate, r.rgp_showCust, COALESCE(r.fk_sal_wa_code, aux.aux_wa_code) AS fk_sal_wa_code
      FROM swm_RegProfilesParams r
      LEFT JOIN erp_Company c ON c.cmp_seq = r.fk_cmp_seq
      LEFT JOIN erp_Warehouse wa ON wa.wa_cmp_seq = r.fk_cmp_seq AND wa.wa_code = r.fk_wa_code
      LEFT JOIN erp_Aux aux ON aux.aux_id = r.fk_aux_id
      LEFT JOIN erp_POS ps ON ps.ps_cmp_seq = r.fk_cmp_seq AND ps.ps_code = r.fk_ps_code
      LEFT JOIN erp_Batch bat ON bat.bat_cmp_seq = r.AccCmpSeq AND bat.bat_code = r.fk_bat_code
      LEFT JOIN erp_JCBranch jb ON jb.jb_cmp_seq = r.AccCmpSeq AND jb.jb_code = r.JDBrCode
     WHERE r.fk_rg_id = intProfileID
     ORDER BY r.rgp_id;
END
//

CREATE PROCEDURE spwm_InsertRegProfilesParams(
    IN intProfileID INT, IN intCmpSeq INT, IN strWaCode VARCHAR(10), IN strPsCode VARCHAR(15), IN strBatCode VARCHAR(15),
    IN intAuxId INT, IN strSOUsername VARCHAR(10), IN strProfileDesc VARCHAR(200), IN intAccCmpSeq INT,
    IN intMachineID INT, IN intShiftNo INT, IN intAccessInvoice INT, IN intAccessReceipt INT,
    IN intAccessSalesOrder INT, IN intAccessSalesNote INT, IN intAccessTimeSheet INT, IN intAccessRequestReturn INT,
    IN intShowItemAvailableQty INT, IN intSOPrintLayout INT, IN intAccessConsignment INT,
    IN intAccessConsignmentReturn INT, IN intPendingInv INT, IN intAccessReqTransfer INT, IN intInvItemsAvQty INT,
    IN strJDBrCode VARCHAR(10), IN strPrinterType VARCHAR(50), IN numPrinterPaperWidth DECIMAL(18,2),
    IN intHideQtyBtnPhyC INT, IN PcWhs INT, IN intSDActivateOffline INT, IN intOfflinePrintSpc INT,
    IN intDefaultCmp INT, IN intShowCust INT)
BEGIN
    INSERT INTO swm_RegProfilesParams (fk_rg_id, fk_cmp_seq, fk_wa_code, fk_ps_code, fk_bat_code, fk_aux_id,
                                       rgp_SOUsername, rgp_ProfileDescription, AccCmpSeq, rgp_MachineID, rgp_ShiftNo,
                                       rgp_AccessInvoice, rgp_AccessReceipt, rgp_AccessSalesOrder, rgp_AccessSalesNote,
                                       rgp_AccessTimeSheet, rgp_AccessRequestReturn, rgp_ShowItemAvailableQty,
                                       rgp_SOPrintLayout, rgp_AccessConsignment, rgp_AccessConsignmentReturn,
                                       rgp_pendingInv, rgp_AccessReqTransfer, rgp_InvItemsAvQty, JDBrCode,
                                       rgp_printerType, rgp_printerPaperWidth, rgp_HideQtyBtnPhyC, rgp_fdPcWhs,
                                       rgp_SDActivateOffline, rgp_OfflinePrintSpc, rgp_defaultCmp, rgp_showCust,
                                       fk_sal_wa_code)
    SELECT intProfileID, intCmpSeq, strWaCode, strPsCode, strBatCode, intAuxId, strSOUsername, strProfileDesc,
           intAccCmpSeq, intMachineID, intShiftNo, IFNULL(intAccessInvoice, 0) <> 0, IFNULL(intAccessReceipt, 0) <> 0,
           IFNULL(intAccessSalesOrder, 0) <> 0, IFNULL(intAccessSalesNote, 0) <> 0, IFNULL(intAccessTimeSheet, 0) <> 0,
           IFNULL(intAccessRequestReturn, 0) <> 0, IFNULL(intShowItemAvailableQty, 0) <> 0, intSOPrintLayout,
           IFNULL(intAccessConsignment, 0) <> 0, IFNULL(intAccessConsignmentReturn, 0) <> 0,
           IFNULL(intPendingInv, 0) <> 0, IFNULL(intAccessReqTransfer, 0) <> 0, intInvItemsAvQty, strJDBrCode,
           strPrinterType, numPrinterPaperWidth, IFNULL(intHideQtyBtnPhyC, 0) <> 0, IFNULL(PcWhs, 0) <> 0,
           IFNULL(intSDActivateOffline, 0) <> 0, IFNULL(intOfflinePrintSpc, 0) <> 0, IFNULL(intDefaultCmp, 0) <> 0,
           intShowCust, (SELECT a.aux_wa_code FROM erp_Aux a WHERE a.aux_id = intAuxId);
END
//

CREATE PROCEDURE spwm_UpdateRegProfilesParams(
    IN intRgpID INT, IN intCmpSeq INT, IN strWaCode VARCHAR(10), IN strPsCode VARCHAR(15), IN strBatCode VARCHAR(15),
    IN intAuxId INT, IN strSOUsername VARCHAR(10), IN strProfileDesc VARCHAR(200), IN intAccCmpSeq INT,
    IN intMachineID INT, IN intShiftNo INT, IN intAccessInvoice INT, IN intAccessReceipt INT,
    IN intAccessSalesOrder INT, IN intAccessSalesNote INT, IN intAccessTimeSheet INT, IN intAccessRequestReturn INT,
    IN intShowItemAvailableQty INT, IN intSOPrintLayout INT, IN intAccessConsignment INT,
    IN intAccessConsignmentReturn INT, IN intPendingInv INT, IN intAccessReqTransfer INT, IN intInvItemsAvQty INT,
    IN strJDBrCode VARCHAR(10), IN strPrinterType VARCHAR(50), IN numPrinterPaperWidth DECIMAL(18,2),
    IN intHideQtyBtnPhyC INT, IN PcWhs INT, IN intSDActivateOffline INT, IN intOfflinePrintSpc INT,
    IN intDefaultCmp INT, IN intShowCust INT)
BEGIN
    UPDATE swm_RegProfilesParams r
       SET r.fk_cmp_seq = intCmpSeq, r.fk_wa_code = strWaCode, r.fk_ps_code = strPsCode, r.fk_bat_code = strBatCode,
           r.fk_aux_id = intAuxId, r.rgp_SOUsername = strSOUsername, r.rgp_ProfileDescription = strProfileDesc,
           r.AccCmpSeq = intAccCmpSeq, r.rgp_MachineID = intMachineID, r.rgp_ShiftNo = intShiftNo,
           r.rgp_AccessInvoice = IFNULL(intAccessInvoice, 0) <> 0, r.rgp_AccessReceipt = IFNULL(intAccessReceipt, 0) <> 0,
           r.rgp_AccessSalesOrder = IFNULL(intAccessSalesOrder, 0) <> 0,
           r.rgp_AccessSalesNote = IFNULL(intAccessSalesNote, 0) <> 0,
           r.rgp_AccessTimeSheet = IFNULL(intAccessTimeSheet, 0) <> 0,
           r.rgp_AccessRequestReturn = IFNULL(intAccessRequestReturn, 0) <> 0,
           r.rgp_ShowItemAvailableQty = IFNULL(intShowItemAvailableQty, 0) <> 0, r.rgp_SOPrintLayout = intSOPrintLayout,
           r.rgp_AccessConsignment = IFNULL(intAccessConsignment, 0) <> 0,
           r.rgp_AccessConsignmentReturn = IFNULL(intAccessConsignmentReturn, 0) <> 0,
           r.rgp_pendingInv = IFNULL(intPendingInv, 0) <> 0, r.rgp_AccessReqTransfer = IFNULL(intAccessReqTransfer, 0) <> 0,
           r.rgp_InvItemsAvQty = intInvItemsAvQty, r.JDBrCode = strJDBrCode, r.rgp_printerType = strPrinterType,
           r.rgp_printerPaperWidth = numPrinterPaperWidth, r.rgp_HideQtyBtnPhyC = IFNULL(intHideQtyBtnPhyC, 0) <> 0,
           r.rgp_fdPcWhs = IFNULL(PcWhs, 0) <> 0, r.rgp_SDActivateOffline = IFNULL(intSDActivateOffline, 0) <> 0,
           r.rgp_OfflinePrintSpc = IFNULL(intOfflinePrintSpc, 0) <> 0, r.rgp_defaultCmp = IFNULL(intDefaultCmp, 0) <> 0,
           r.rgp_showCust = intShowCust,
           r.fk_sal_wa_code = (SELECT a.aux_wa_code FROM erp_Aux a WHERE a.aux_id = intAuxId)
     WHERE r.rgp_id = intRgpID;
END
//

CREATE PROCEDURE spwm_DeleteRegProfilesParams(IN intProfileID DECIMAL(18,0), IN intRgpID DECIMAL(18,0))
BEGIN
    DELETE FROM swm_RegProfilesParams WHERE fk_rg_id = intProfileID AND rgp_id = intRgpID;
END
//

-- JobDor profiles: of the companies listed (codes, "01,02,"), those without company parameters
-- and those where the profile's user has no job-costing user row.
CREATE PROCEDURE spwm_ValidateRegProfilesCompanies(IN intProfileId INT, IN strUsername VARCHAR(50), IN strCompaniesSeqs VARCHAR(8000))
BEGIN
    SELECT IFNULL((SELECT GROUP_CONCAT(c.cmp_code1 ORDER BY c.cmp_code1 SEPARATOR ', ')
                     FROM erp_Company c
                    WHERE wm_InList(c.cmp_code1, strCompaniesSeqs)
                      AND NOT EXISTS (SELECT 1 FROM swm_c_param p WHERE p.fk_Cmp_Seq = c.cmp_seq)), '') AS missingCompanyParams,
           IFNULL((SELECT GROUP_CONCAT(c.cmp_code1 ORDER BY c.cmp_code1 SEPARATOR ', ')
                     FROM erp_Company c
                    WHERE wm_InList(c.cmp_code1, strCompaniesSeqs)
                      AND NOT EXISTS (SELECT 1 FROM erp_JCUserInfo u
                                       WHERE u.jcu_cmp_seq = c.cmp_seq AND u.jcu_username = strUsername)), '') AS missingJcUserInfo;
END
//

-- ---------------------------------------------------------------------------------------------
-- Device tokens (inserted by the mobile side)
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetRegProfilesTokens(IN intProfileID DECIMAL(18,0))
BEGIN
    SELECT t.fk_rg_id, t.rgt_id, t.rgt_devicetoken, t.rgt_devicetype, t.rgt_Blocked
      FROM swm_RegProfilesTokens t
     WHERE t.fk_rg_id = intProfileID
     ORDER BY t.rgt_id;
END
//

CREATE PROCEDURE spwm_UpdateRegProfilesTokens(IN intProfileID INT, IN intRgtID INT, IN strDeviceToken VARCHAR(200),
                                              IN strDeviceType VARCHAR(100), IN intBlocked INT)
BEGIN
    UPDATE swm_RegProfilesTokens t
       SET t.rgt_devicetoken = strDeviceToken, t.rgt_devicetype = strDeviceType, t.rgt_Blocked = IFNULL(intBlocked, 0) <> 0
     WHERE t.rgt_id = intRgtID AND t.fk_rg_id = intProfileID;
END
//

CREATE PROCEDURE spwm_BlockOldDeviceTokens()
BEGIN
    UPDATE swm_RegProfilesTokens t
       SET t.rgt_Blocked = 1
     WHERE t.rgt_Blocked = 0
       AND EXISTS (SELECT 1 FROM (SELECT n.rgt_id, n.rgt_devicetoken FROM swm_RegProfilesTokens n) n
                    WHERE n.rgt_devicetoken = t.rgt_devicetoken AND n.rgt_id > t.rgt_id);
END
//

-- ---------------------------------------------------------------------------------------------
-- Notifications
-- ---------------------------------------------------------------------------------------------
-- The history with the profile of each notification. Filters: sent date (days), sent 0/1 (-1 all),
-- protocol (the number before "///" of nh_NotificationProtocol; -1 all), the profile's text
-- filters (contained), device type pattern and token, third-party type (-1 all); the report also
-- sends company and third party (0 = all; the profile's own or one of its company lines).
CREATE PROCEDURE spwm_NotificationsHistory(
    IN dtFromDate DATETIME, IN dtTillDate DATETIME, IN intNotificationSent INT, IN intNotificationProtocol INT,
    IN strFirstName VARCHAR(50), IN strLastName VARCHAR(50), IN strMobileNbr VARCHAR(50), IN strUsername VARCHAR(50),
    IN strDeviceType VARCHAR(100), IN strDeviceToken VARCHAR(200), IN intAuxType INT, IN intCmpSeq INT, IN intAuxId INT)
BEGIN
    SELECT nh.nh_id, nh.fk_rg_id, nh.nh_devicetoken, nh.nh_devicetype, nh.nh_AuxType, nh.nh_NotificationSent,
           nh.nh_Notification, nh.nh_NotificationSentDate, nh.nh_NotificationSentUser, nh.nh_NotificationProtocol,
           CASE IFNULL(nh.nh_AuxType, p.rg_AuxType) WHEN 0 THEN 'Salesman' WHEN 1 THEN 'Client' WHEN 2 THEN 'Customer'
                WHEN 3 THEN 'Employee' ELSE '' END AS AuxTypeDesc,
           CASE WHEN nh.nh_NotificationSent = 1 THEN 'Sent' ELSE 'Failed' END AS NotificationSentDesc,
           CASE CAST(SUBSTRING_INDEX(IFNULL(nh.nh_NotificationProtocol, '0'), '///', 1) AS INT)
                WHEN 0 THEN 'Miscellaneous' WHEN 1 THEN 'Profile Activation' WHEN 2 THEN 'SO Status Changed'
                WHEN 3 THEN 'News Events' WHEN 4 THEN 'Sub News Events' WHEN 5 THEN 'Services'
                WHEN 6 THEN 'Sub Services' WHEN 7 THEN 'About Us' ELSE '' END AS NotificationProtocolDesc,
           nh.nh_NotificationInfo, p.rg_firstname, p.rg_lastname, p.rg_username, p.rg_password, p.rg_wsurl,
           p.rg_WsName, p.rg_email, p.rg_mobilenbr, p.rg_createddate, p.rg_active, p.rg_AuxType, p.rg_blocked,
           nh.nh_MobileApp,
           p.fk_cmp_seq, c.cmp_code1 AS CmpCode, p.fk_wa_code, wa.wa_name, p.fk_aux_id, aux.aux_name,
           p.fk_ps_code, ps.ps_name, p.fk_bat_code, bat.bat_name
      FROM swm_NotificationsHistory nh
      LEFT JOIN swm_RegistrationsProfiles p ON p.rg_id = nh.fk_rg_id
      LEFT JOIN erp_Company c ON c.cmp_seq = p.fk_cmp_seq
      LEFT JOIN erp_Warehouse wa ON wa.wa_cmp_seq = p.fk_cmp_seq AND wa.wa_code = p.fk_wa_code
      LEFT JOIN erp_Aux aux ON aux.aux_id = p.fk_aux_id
      LEFT JOIN erp_POS ps ON ps.ps_cmp_seq = p.fk_cmp_seq AND ps.ps_code = p.fk_ps_code
      LEFT JOIN erp_Batch bat ON bat.bat_cmp_seq = c.cmp_InvAccCmpSeq AND bat.bat_code = p.fk_bat_code
     WHERE wm_InDays(nh.nh_NotificationSentDate, dtFromDate, dtTillDate)
       AND (IFNULL(intNotificationSent, -1) = -1 OR IFNULL(nh.nh_NotificationSent, 0) = intNotificationSent)
       AND (IFNULL(intNotificationProtocol, -1) = -1
            OR CAST(SUBSTRING_INDEX(IFNULL(nh.nh_NotificationProtocol, '0'), '///', 1) AS INT) = intNotificationProtocol)
       AND wm_Contains(p.rg_firstname, strFirstName) AND wm_Contains(p.rg_lastname, strLastName)
       AND wm_Contains(p.rg_mobilenbr, strMobileNbr) AND wm_Contains(p.rg_username, strUsername)
       AND (IFNULL(strDeviceType, '') IN ('', '-1') OR nh.nh_devicetype LIKE strDeviceType)
       AND wm_Contains(nh.nh_devicetoken, strDeviceToken)
       AND (IFNULL(intAuxType, -1) = -1 OR IFNULL(nh.nh_AuxType, p.rg_AuxType) = intAuxType)
       AND (IFNULL(intCmpSeq, 0) = 0 OR p.fk_cmp_seq = intCmpSeq
            OR EXISTS (SELECT 1 FROM swm_RegProfilesParams r WHERE r.fk_rg_id = p.rg_id AND r.fk_cmp_seq = intCmpSeq))
       AND (IFNULL(intAuxId, 0) = 0 OR p.fk_aux_id = intAuxId
            OR EXISTS (SELECT 1 FROM swm_RegProfilesParams r WHERE r.fk_rg_id = p.rg_id AND r.fk_aux_id = intAuxId))
     ORDER BY nh.nh_NotificationSentDate DESC, nh.nh_id DESC;
END
//

-- One push sent (or failed): the date and the user are the server's.
CREATE PROCEDURE spwm_InsertNotificationsHistory(
    IN intProfileID INT, IN intNotificationSent INT, IN strNotification LONGTEXT, IN strNotificationProtocol LONGTEXT,
    IN strNotificationInfo LONGTEXT, IN strDeviceToken VARCHAR(200), IN strDeviceType VARCHAR(100),
    IN strMobileApp VARCHAR(100))
BEGIN
    INSERT INTO swm_NotificationsHistory (fk_rg_id, nh_devicetoken, nh_devicetype, nh_AuxType, nh_NotificationSent,
                                          nh_Notification, nh_NotificationSentDate, nh_NotificationSentUser,
                                          nh_NotificationProtocol, nh_NotificationInfo, nh_MobileApp)
    SELECT intProfileID, strDeviceToken, strDeviceType,
           (SELECT p.rg_AuxType FROM swm_RegistrationsProfiles p WHERE p.rg_id = intProfileID),
           IFNULL(intNotificationSent, 0), strNotification, NOW(), LEFT(suser_sname(), 10),
           strNotificationProtocol, strNotificationInfo, strMobileApp;
END
//

-- Active, unblocked profiles with each of their unblocked device tokens (and the profile's own
-- token when no token row holds it). SendNot, Sending and NotInfo are the screen's work columns.
-- Filters as spwm_GetRegistrationsProfiles; strUserRole: the profile's user (username, SO username
-- or user code) belongs to that role.
CREATE PROCEDURE spwm_GetProfilesToSendNotif(
    IN strFirstName VARCHAR(50), IN strLastName VARCHAR(50), IN strUsername VARCHAR(50), IN strMobileNbr VARCHAR(50),
    IN strDeviceToken VARCHAR(200), IN strDeviceType VARCHAR(100), IN intCmpSeq INT, IN intAuxType INT,
    IN intAuxId INT, IN strUserRole VARCHAR(128))
BEGIN
    SELECT p.rg_id, p.rg_firstname, p.rg_lastname, p.rg_username, p.rg_password, p.rg_WsName,
           LEFT(p.rg_wsurl, 50) AS rg_wsurl, p.rg_email, p.rg_mobilenbr, p.rg_createddate, c.cmp_code1 AS CmpCode,
           p.fk_cmp_seq, p.rg_AuxType, LEFT(aux.aux_name, 50) AS AuxName, p.fk_aux_id, wm_Bit(0) AS SendNot,
           CAST(NULL AS CHAR(100)) AS Sending, CAST(NULL AS CHAR) AS NotInfo,
           tk.rgt_devicetoken, tk.rgt_devicetype
      FROM swm_RegistrationsProfiles p
      JOIN (SELECT t.fk_rg_id, t.rgt_devicetoken, t.rgt_devicetype
              FROM swm_RegProfilesTokens t
             WHERE t.rgt_Blocked = 0 AND IFNULL(t.rgt_devicetoken, '') <> ''
            UNION
            SELECT o.rg_id, o.rg_devicetoken, o.rg_devicetype
              FROM swm_RegistrationsProfiles o
             WHERE IFNULL(o.rg_devicetoken, '') <> ''
               AND NOT EXISTS (SELECT 1 FROM swm_RegProfilesTokens t
                                WHERE t.fk_rg_id = o.rg_id AND t.rgt_devicetoken = o.rg_devicetoken)) tk
           ON tk.fk_rg_id = p.rg_id
      LEFT JOIN erp_Company c ON c.cmp_seq = p.fk_cmp_seq
      LEFT JOIN erp_Aux aux ON aux.aux_id = p.fk_aux_id
     WHERE p.rg_active = 1 AND p.rg_blocked = 0
       AND wm_Contains(p.rg_firstname, strFirstName) AND wm_Contains(p.rg_lastname, strLastName)
       AND wm_Contains(p.rg_username, strUsername) AND wm_Contains(p.rg_mobilenbr, strMobileNbr)
       AND wm_Contains(tk.rgt_devicetoken, strDeviceToken)
       AND (IFNULL(strDeviceType, '') IN ('', '-1') OR tk.rgt_devicetype LIKE strDeviceType)
       AND (IFNULL(intCmpSeq, 0) = 0 OR p.fk_cmp_seq = intCmpSeq
            OR EXISTS (SELECT 1 FROM swm_RegProfilesParams r WHERE r.fk_rg_id = p.rg_id AND r.fk_cmp_seq = intCmpSeq))
       AND (IFNULL(intAuxType, -1) = -1 OR p.rg_AuxType = intAuxType)
       AND (IFNULL(intAuxId, 0) = 0 OR p.fk_aux_id = intAuxId
            OR EXISTS (SELECT 1 FROM swm_RegProfilesParams r WHERE r.fk_rg_id = p.rg_id AND r.fk_aux_id = intAuxId))
       AND (IFNULL(strUserRole, '') = ''
            OR EXISTS (SELECT 1 FROM sd_Users u
                        WHERE u.issqlrole = 0 AND u.usr_role = strUserRole
                          AND u.usrname IN (p.rg_username, p.rg_SOUsername, p.fk_us_code)))
     ORDER BY p.rg_id, tk.rgt_devicetoken;
END
//

DELIMITER ;
