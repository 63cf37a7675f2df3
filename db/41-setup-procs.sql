-- Setup menu: logins and profile groups with their menu security, group-of-users parameters,
-- menu-shortcut templates, report layouts per company, and the mobile definitions (menus and
-- reports shipped in SDMenu.xml / SDReport.xml). Conventions as in 30-core-procs.sql.
--
-- The principals of menu security are the program's users and roles (sd_Users: uid, usrname,
-- issqlrole 0 user / 1 role) and the profile groups (swm_ProfileGroups, shown as logins with
-- issqlrole 2); sdn_MenuSecurity.sec_type holds that issqlrole, as spsd_GetUserMenuSecurity reads it.
--
--   spwm_GetItemaUdf(intCmpSeq)                         FieldsValues, FieldsDesc: the company's
--                                                       item-master fields (erp_ItemaUdf)
--   spwm_GetItemaSdUdf()                                FieldsValues (lower case, as the list looks
--                                                       the saved keys up), FieldsDesc (erp_ItemaSdUdf)
--   spwm_getLoginNames(CurrentId, Navtype)              issqlrole, uid, usrname, sqlRole
--   spwm_GetProfileGroup(intCmpSeq, CurrentId, Navtype) issqlrole, sqlRole, uid, usrname,
--                                                       fk_SellDor_msh_id, SellDor_msh_name
--   spwm_getGrpOfUsersParams(intCmpSeq, CurrentId, Navtype)   the same, for users and roles
--   spwm_SaveGrpOfUsersParams(intCmpSeq, intSellDorMshId, strGrpCode)
--   spwm_getMenuSecurity(cmp, secname, submodule, securitytype)  every menu of the sub-module with
--                                                       the principal's rights (26 columns)
--   spwm_SaveMenuSecurity(SecId, SecCmpSeq, SecMnuId, SecCode, SecViewing, SecAdding, SecEditing,
--                         SecDeleting, SecPrinting, SecType, strUserType)   insert or update
--   spwm_DeleteMenuSecurity(SecId)
--   spwm_FillMenuShortcutsHeader(intCmpSeq, intCurrentID, intNavType)
--   spwm_InsertMenuShortcutsHeader / spwm_UpdateMenuShortcutsHeader(intCmpSeq, intMshId, intSmodId,
--                         strMshName, dtMenuShortcutsDetail)   header and its lines (JSON rows)
--   spwm_deleteMenuShortcutsHeader(intCmpSeq, intID)
--   spwm_CheckDuplicateMenuShortcuts(intCmpSeq, intMshId, intSmodId, strMshName)  ID, Name
--   spwm_FillMenuShortcutsDetail(intCmpSeq, intMshId)   the lines of a template
--   spwm_getMenuShortcutsMenus(intCmpSeq, intSubModule, intMshId)  the menus of the app, as lines
--                                                       (msd_id negative, unique)
--   spwm_InsertMenuShortcutsDetail / spwm_UpdateMenuShortcutsDetail(intCmpSeq, intMshId, intId,
--                         numMnuId, intOrder);  spwm_DeleteMenuShortcutsDetail(intCmpSeq, intChSeq, intSeq)
--   spwm_getstdmodulesnav(numsmdid, intnavtype)         the mobile sub-modules in tree order
--   spwm_getallstdmenus(fk_smod_id)                     the menus of a sub-module
--   spwm_getallreportlayoutbymenu(numMenuId, intcmpseq) the company's layouts of a menu, and the
--                                                       standard reports not yet copied (NewRow 1,
--                                                       rptseq = -std_rpt_id, rptparentrpt = std_rpt_id)
--   spwm_insertreportlayoutbymenu / spwm_updatereportlayoutbymenu(numrptid, intcmpseq, ...)
--   spwm_deletereportlayoutbymenu(numrptid, intcmpseq)  with its sub-reports
--   spWm_GetStdSubReports(numMenuId, intcmpseq, numRptId) the sub-reports of those layouts (NewRow 1:
--                                                       subrptseq = -std_subrpt_id, subrptparentsubrpt
--                                                       = std_subrpt_id, subrptreportseq = the layout)
--   spWm_insertsubreports / spWm_updatesubreports(intcmpseq, numsubrptid, numrptid, ...)
--                                                       a negative numrptid is the standard report
--                                                       whose company copy is meant
--   Spwm_GetMenuId(StrMnuName), spWm_GetStdRptName(intCmpSeq, numRptId, strRptPath)   scalars
--   spwm_SaveMobileModules(dtMobileMenus, dtMobileReports)  registers the apps named in the
--                                                       definitions (new ones at version 0, so the
--                                                       start-up offers their upgrade)
--   spwm_SaveMobileMenus(dtMobileMenus)                 applies SDMenu rows to sdn_Menus
--   spwm_SaveMobileReports(dtMobileReports)             applies report rows to sdn_StdReports
--   spSD_DBSyncObjects(XmlFile, ModuleName, ObjType)    the same from a DataTable.WriteXml text
--
-- SDMenu rows (JSON, the XML's text values): Name (unique in its app), Title, ControlName, ParentID
-- (the parent's Name or mnu_id; empty or 0 at the top), Level, Order, Href, PageHref, IsVisible,
-- IsBeginGroup, IsDeleted, OfflineMode (0/1/2), UserType (S/C, optional), SubModule (the app),
-- DBVersionMajor, DBVersionMinor, DBRevision. Report rows: RptType, DBTable or RptMenu (the menu's
-- name or control name), RptTag (the report's key in its app), SubModule, DBName or RptTitle,
-- RptPath, RptDatasource, RptOrder, Bluetooth, IsDeleted, RptOfflineLayout and the versions.
-- An app's version (sdn_SubModules.smod_major/minor/revision) rises to the highest version applied.

DELIMITER //

-- ---------------------------------------------------------------------------------------------
-- Helpers
-- ---------------------------------------------------------------------------------------------
-- Takes n keys of the sequence store (as spsd_GetSequence hands them out) and gives the first.
CREATE PROCEDURE wm_TakeSequence(IN p_table VARCHAR(128), IN p_cmp_seq INT, IN p_count INT, OUT p_first BIGINT)
BEGIN
    INSERT INTO sd_Sequences (seq_table, seq_cmp_seq, seq_value)
    VALUES (p_table, IFNULL(p_cmp_seq, 0), p_count)
    ON DUPLICATE KEY UPDATE seq_value = seq_value + p_count;
    SELECT seq_value - p_count + 1 INTO p_first
      FROM sd_Sequences WHERE seq_table = p_table AND seq_cmp_seq = IFNULL(p_cmp_seq, 0);
END
//

-- A flag of the XML definitions ('1', 'true', ...) as 0 or 1.
CREATE FUNCTION wm_flag(p_value VARCHAR(20)) RETURNS INT DETERMINISTIC
    RETURN LOWER(TRIM(IFNULL(p_value, ''))) IN ('1', '-1', 'true', 'yes', 'y')
//

-- ---------------------------------------------------------------------------------------------
-- Logins, profile groups, group-of-users parameters
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_getLoginNames(IN CurrentId SMALLINT, IN Navtype INT)
BEGIN
    DECLARE v_uid INT;
    SET v_uid = CASE Navtype
        WHEN 1 THEN (SELECT MIN(uid) FROM sd_Users)
        WHEN 2 THEN IFNULL((SELECT MAX(uid) FROM sd_Users WHERE uid < CurrentId), CurrentId)
        WHEN 3 THEN IFNULL((SELECT MIN(uid) FROM sd_Users WHERE uid > CurrentId), CurrentId)
        WHEN 4 THEN (SELECT MAX(uid) FROM sd_Users)
        ELSE CurrentId END;
    SELECT issqlrole, uid, usrname, CAST(issqlrole = 1 AS INT) AS sqlRole
      FROM sd_Users WHERE uid = v_uid;
END
//

CREATE PROCEDURE spwm_getGrpOfUsersParams(IN intCmpSeq DECIMAL(18,0), IN CurrentId SMALLINT, IN Navtype INT)
BEGIN
    DECLARE v_uid INT;
    SET v_uid = CASE Navtype
        WHEN 1 THEN (SELECT MIN(uid) FROM sd_Users)
        WHEN 2 THEN IFNULL((SELECT MAX(uid) FROM sd_Users WHERE uid < CurrentId), CurrentId)
        WHEN 3 THEN IFNULL((SELECT MIN(uid) FROM sd_Users WHERE uid > CurrentId), CurrentId)
        WHEN 4 THEN (SELECT MAX(uid) FROM sd_Users)
        ELSE CurrentId END;
    SELECT u.issqlrole, CAST(u.issqlrole = 1 AS INT) AS sqlRole, u.uid, u.usrname,
           g.fk_SellDor_msh_id, msh.msh_name AS SellDor_msh_name
      FROM sd_Users u
      LEFT JOIN swm_GrpOfUsersParams g ON g.fk_cmp_seq = intCmpSeq AND g.gup_code = u.usrname
      LEFT JOIN swm_MenuShortcutsHeader msh ON msh.fk_cmp_seq = g.fk_cmp_seq AND msh.msh_id = g.fk_SellDor_msh_id
     WHERE u.uid = v_uid;
END
//

-- The profile groups as logins (issqlrole 2, uid = grp_seq); intCmpSeq is left out by the menu
-- security screen.
CREATE PROCEDURE spwm_GetProfileGroup(IN intCmpSeq DECIMAL(18,0), IN CurrentId SMALLINT, IN Navtype INT)
BEGIN
    DECLARE v_seq DECIMAL(18,0);
    SET v_seq = CASE Navtype
        WHEN 1 THEN (SELECT MIN(grp_seq) FROM swm_ProfileGroups)
        WHEN 2 THEN IFNULL((SELECT MAX(grp_seq) FROM swm_ProfileGroups WHERE grp_seq < CurrentId), CurrentId)
        WHEN 3 THEN IFNULL((SELECT MIN(grp_seq) FROM swm_ProfileGroups WHERE grp_seq > CurrentId), CurrentId)
        WHEN 4 THEN (SELECT MAX(grp_seq) FROM swm_ProfileGroups)
        ELSE CurrentId END;
    SELECT 2 AS issqlrole, 0 AS sqlRole, CAST(p.grp_seq AS INT) AS uid, p.grp_name AS usrname,
           g.fk_SellDor_msh_id, msh.msh_name AS SellDor_msh_name
      FROM swm_ProfileGroups p
      LEFT JOIN swm_GrpOfUsersParams g ON g.fk_cmp_seq = IFNULL(intCmpSeq, 0) AND g.gup_code = p.grp_name
      LEFT JOIN swm_MenuShortcutsHeader msh ON msh.fk_cmp_seq = g.fk_cmp_seq AND msh.msh_id = g.fk_SellDor_msh_id
     WHERE p.grp_seq = v_seq;
END
//

CREATE PROCEDURE spwm_SaveGrpOfUsersParams(IN intCmpSeq DECIMAL(18,0), IN intSellDorMshId DECIMAL(18,0), IN strGrpCode VARCHAR(128))
BEGIN
    INSERT INTO swm_GrpOfUsersParams (fk_cmp_seq, gup_code, fk_SellDor_msh_id)
    VALUES (intCmpSeq, strGrpCode, intSellDorMshId)
    ON DUPLICATE KEY UPDATE fk_SellDor_msh_id = intSellDorMshId;
END
//

-- ---------------------------------------------------------------------------------------------
-- Menu security
-- ---------------------------------------------------------------------------------------------
-- Every menu of the sub-module; a menu without a row of the principal comes with sec_id 0 and no
-- rights. ChildMenu/ParentMenu are the menu tree's keys (mnu_id, fk_mnu_id as text).
CREATE PROCEDURE spwm_getMenuSecurity(IN cmp DECIMAL(18,0), IN secname VARCHAR(128), IN submodule DECIMAL(18,0), IN securitytype INT)
BEGIN
    SELECT md.mod_id, md.mod_name, md.mod_order, sm.smod_id, sm.smod_name, sm.smod_path, sm.smod_order,
           IFNULL(securitytype, 0) AS sec_type, md.mod_iscustom, m.mnu_id, m.mnu_name, m.fk_mnu_id,
           IFNULL(s.sec_viewing, 0) AS sec_viewing, IFNULL(s.sec_editing, 0) AS sec_editing,
           IFNULL(s.sec_adding, 0) AS sec_adding, IFNULL(s.sec_deleting, 0) AS sec_deleting,
           IFNULL(s.sec_printing, 0) AS sec_printing, secname AS sec_code, IFNULL(s.sec_id, 0) AS sec_id,
           CAST(cmp AS INT) AS sec_cmp_seq, m.mnu_controlname, m.mnu_title, m.mnu_offline,
           IFNULL(m.mnu_usertype, 'S') AS mnu_usertype,
           CAST(m.mnu_id AS CHAR(100)) AS ChildMenu, CAST(m.fk_mnu_id AS CHAR(100)) AS ParentMenu
      FROM sdn_Menus m
      JOIN sdn_SubModules sm ON sm.smod_id = m.fk_smod_id
      JOIN sdn_Modules md ON md.mod_id = sm.fk_mod_id
      LEFT JOIN sdn_MenuSecurity s ON s.fk_mnu_id = m.mnu_id AND s.sec_cmp_seq = cmp
           AND s.sec_code = secname AND s.sec_type = IFNULL(securitytype, 0)
     WHERE m.fk_smod_id = submodule AND m.mnu_isdeleted = 0
     ORDER BY m.mnu_level, m.mnu_order, m.mnu_id;
END
//

CREATE PROCEDURE spwm_SaveMenuSecurity(IN SecId DECIMAL(18,0), IN SecCmpSeq INT, IN SecMnuId DECIMAL(18,0), IN SecCode VARCHAR(128),
                                       IN SecViewing INT, IN SecAdding INT, IN SecEditing INT, IN SecDeleting INT,
                                       IN SecPrinting INT, IN SecType INT, IN strUserType VARCHAR(100))
BEGIN
    IF EXISTS (SELECT 1 FROM sdn_MenuSecurity WHERE sec_id = SecId) THEN
        UPDATE sdn_MenuSecurity
           SET sec_viewing = IFNULL(SecViewing, 0), sec_adding = IFNULL(SecAdding, 0), sec_editing = IFNULL(SecEditing, 0),
               sec_deleting = IFNULL(SecDeleting, 0), sec_printing = IFNULL(SecPrinting, 0), sec_usertype = strUserType
         WHERE sec_id = SecId;
    ELSE
        INSERT INTO sdn_MenuSecurity (sec_cmp_seq, fk_mnu_id, sec_code, sec_type, sec_viewing, sec_adding, sec_editing,
                                      sec_deleting, sec_printing, sec_usertype)
        VALUES (SecCmpSeq, SecMnuId, SecCode, IFNULL(SecType, 0), IFNULL(SecViewing, 0), IFNULL(SecAdding, 0),
                IFNULL(SecEditing, 0), IFNULL(SecDeleting, 0), IFNULL(SecPrinting, 0), strUserType)
        ON DUPLICATE KEY UPDATE sec_viewing = VALUES(sec_viewing), sec_adding = VALUES(sec_adding),
               sec_editing = VALUES(sec_editing), sec_deleting = VALUES(sec_deleting),
               sec_printing = VALUES(sec_printing), sec_usertype = VALUES(sec_usertype);
    END IF;
END
//

CREATE PROCEDURE spwm_DeleteMenuSecurity(IN SecId DECIMAL(18,0))
BEGIN
    DELETE FROM sdn_MenuSecurity WHERE sec_id = SecId;
END
//

-- ---------------------------------------------------------------------------------------------
-- Menu-shortcut templates
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_FillMenuShortcutsHeader(IN intCmpSeq DECIMAL(18,0), IN intCurrentID DECIMAL(18,0), IN intNavType INT)
BEGIN
    DECLARE v_id INT;
    SET v_id = CASE intNavType
        WHEN 1 THEN (SELECT MIN(msh_id) FROM swm_MenuShortcutsHeader WHERE fk_cmp_seq = intCmpSeq)
        WHEN 2 THEN IFNULL((SELECT MAX(msh_id) FROM swm_MenuShortcutsHeader WHERE fk_cmp_seq = intCmpSeq AND msh_id < intCurrentID), intCurrentID)
        WHEN 3 THEN IFNULL((SELECT MIN(msh_id) FROM swm_MenuShortcutsHeader WHERE fk_cmp_seq = intCmpSeq AND msh_id > intCurrentID), intCurrentID)
        WHEN 4 THEN (SELECT MAX(msh_id) FROM swm_MenuShortcutsHeader WHERE fk_cmp_seq = intCmpSeq)
        ELSE intCurrentID END;
    SELECT msh.msh_id, msh.fk_smod_id, smod.smod_name, msh.msh_name, msh.msh_addUser, msh.msh_addDate,
           msh.msh_updUser, msh.msh_updDate
      FROM swm_MenuShortcutsHeader msh
      LEFT JOIN sdn_SubModules smod ON smod.smod_id = msh.fk_smod_id
     WHERE msh.fk_cmp_seq = intCmpSeq AND msh.msh_id = v_id;
END
//

-- Replaces the lines of a template by the rows of the JSON table (in msd_order), with new keys
-- of the sequence store (swm_MenuShortcutsDetail, per company).
CREATE PROCEDURE wm_ReplaceMenuShortcutsDetail(IN p_cmp_seq INT, IN p_msh_id INT, IN p_detail LONGTEXT)
BEGIN
    DECLARE v_count INT;
    DECLARE v_first BIGINT;
    DELETE FROM swm_MenuShortcutsDetail WHERE fk_cmp_seq = p_cmp_seq AND fk_msh_id = p_msh_id;
    SELECT COUNT(*) INTO v_count
      FROM JSON_TABLE(IFNULL(p_detail, '[]'), '$[*]' COLUMNS (fk_mnu_id DECIMAL(18,0) PATH '$.fk_mnu_id')) d
     WHERE d.fk_mnu_id IS NOT NULL;
    IF v_count > 0 THEN
        CALL wm_TakeSequence('swm_MenuShortcutsDetail', p_cmp_seq, v_count, v_first);
        INSERT INTO swm_MenuShortcutsDetail (fk_cmp_seq, fk_msh_id, msd_id, fk_mnu_id, msd_order, msd_parent)
        SELECT p_cmp_seq, p_msh_id, v_first - 1 + ROW_NUMBER() OVER (ORDER BY d.msd_order, d.ord),
               d.fk_mnu_id, d.msd_order, d.msd_parent
          FROM JSON_TABLE(p_detail, '$[*]' COLUMNS (ord FOR ORDINALITY,
                                                    fk_mnu_id DECIMAL(18,0) PATH '$.fk_mnu_id',
                                                    msd_order INT PATH '$.msd_order',
                                                    msd_parent INT PATH '$.msd_parent')) d
         WHERE d.fk_mnu_id IS NOT NULL;
    END IF;
END
//

CREATE PROCEDURE spwm_InsertMenuShortcutsHeader(IN intCmpSeq DECIMAL(18,0), IN intMshId DECIMAL(18,0), IN intSmodId INT,
                                                IN strMshName VARCHAR(50), IN dtMenuShortcutsDetail LONGTEXT)
BEGIN
    INSERT INTO swm_MenuShortcutsHeader (fk_cmp_seq, msh_id, fk_smod_id, msh_name, msh_addUser, msh_addDate)
    VALUES (intCmpSeq, intMshId, intSmodId, strMshName, LEFT(suser_sname(), 10), NOW());
    CALL wm_ReplaceMenuShortcutsDetail(intCmpSeq, intMshId, dtMenuShortcutsDetail);
END
//

-- The header's UPDATE comes last: its row count is the caller's test.
CREATE PROCEDURE spwm_UpdateMenuShortcutsHeader(IN intCmpSeq DECIMAL(18,0), IN intMshId DECIMAL(18,0), IN intSmodId INT,
                                                IN strMshName VARCHAR(50), IN dtMenuShortcutsDetail LONGTEXT)
BEGIN
    CALL wm_ReplaceMenuShortcutsDetail(intCmpSeq, intMshId, dtMenuShortcutsDetail);
    UPDATE swm_MenuShortcutsHeader
       SET fk_smod_id = intSmodId, msh_name = strMshName, msh_updUser = LEFT(suser_sname(), 10), msh_updDate = NOW()
     WHERE fk_cmp_seq = intCmpSeq AND msh_id = intMshId;
END
//

CREATE PROCEDURE spwm_deleteMenuShortcutsHeader(IN intCmpSeq DECIMAL(18,0), IN intID DECIMAL(18,0))
BEGIN
    UPDATE swm_GrpOfUsersParams SET fk_SellDor_msh_id = NULL WHERE fk_cmp_seq = intCmpSeq AND fk_SellDor_msh_id = intID;
    DELETE FROM swm_MenuShortcutsDetail WHERE fk_cmp_seq = intCmpSeq AND fk_msh_id = intID;
    DELETE FROM swm_MenuShortcutsHeader WHERE fk_cmp_seq = intCmpSeq AND msh_id = intID;
END
//

-- Another template of the company and app with the same name (column 0: its ID).
CREATE PROCEDURE spwm_CheckDuplicateMenuShortcuts(IN intCmpSeq DECIMAL(18,0), IN intMshId DECIMAL(18,0), IN intSmodId DECIMAL(18,0),
                                                  IN strMshName VARCHAR(50))
BEGIN
    SELECT msh_id AS ID, msh_name AS Name
      FROM swm_MenuShortcutsHeader
     WHERE fk_cmp_seq = intCmpSeq AND fk_smod_id = intSmodId AND msh_name = TRIM(strMshName)
       AND msh_id <> IFNULL(intMshId, 0)
     ORDER BY msh_id;
END
//

CREATE PROCEDURE spwm_FillMenuShortcutsDetail(IN intCmpSeq DECIMAL(18,0), IN intMshId DECIMAL(18,0))
BEGIN
    SELECT d.msd_id, d.fk_msh_id, d.fk_cmp_seq, d.fk_mnu_id, m.mnu_name, m.mnu_title, d.msd_order,
           m.fk_mnu_id AS fk_mnu_parent_id, p.mnu_title AS mnu_parent_name, d.msd_parent
      FROM swm_MenuShortcutsDetail d
      LEFT JOIN sdn_Menus m ON m.mnu_id = d.fk_mnu_id
      LEFT JOIN sdn_Menus p ON p.mnu_id = m.fk_mnu_id
     WHERE d.fk_cmp_seq = intCmpSeq AND d.fk_msh_id = intMshId
     ORDER BY d.msd_order, d.msd_id;
END
//

-- The menus of the app in the shape of template lines; msd_id is a negative row number so a
-- line taken from here never clashes with a saved line.
CREATE PROCEDURE spwm_getMenuShortcutsMenus(IN intCmpSeq DECIMAL(18,0), IN intSubModule DECIMAL(18,0), IN intMshId DECIMAL(18,0))
BEGIN
    SELECT CAST(-ROW_NUMBER() OVER (ORDER BY m.mnu_level, m.mnu_order, m.mnu_id) AS INT) AS msd_id,
           CAST(IFNULL(intMshId, 0) AS INT) AS fk_msh_id, CAST(intCmpSeq AS INT) AS fk_cmp_seq, m.mnu_id AS fk_mnu_id,
           m.mnu_name, m.mnu_title, m.mnu_order AS msd_order, m.fk_mnu_id AS fk_mnu_parent_id,
           p.mnu_title AS mnu_parent_name, 0 AS msd_parent
      FROM sdn_Menus m
      LEFT JOIN sdn_Menus p ON p.mnu_id = m.fk_mnu_id
     WHERE m.fk_smod_id = intSubModule AND m.mnu_isdeleted = 0 AND m.mnu_isvisible = 1
     ORDER BY m.mnu_level, m.mnu_order, m.mnu_id;
END
//

CREATE PROCEDURE spwm_InsertMenuShortcutsDetail(IN intCmpSeq DECIMAL(18,0), IN intMshId DECIMAL(18,0), IN intId DECIMAL(18,0),
                                                IN numMnuId DECIMAL(18,0), IN intOrder INT)
BEGIN
    INSERT INTO swm_MenuShortcutsDetail (fk_cmp_seq, fk_msh_id, msd_id, fk_mnu_id, msd_order)
    VALUES (intCmpSeq, intMshId, intId, numMnuId, intOrder);
END
//

CREATE PROCEDURE spwm_UpdateMenuShortcutsDetail(IN intCmpSeq DECIMAL(18,0), IN intMshId DECIMAL(18,0), IN intId DECIMAL(18,0),
                                                IN numMnuId DECIMAL(18,0), IN intOrder INT)
BEGIN
    UPDATE swm_MenuShortcutsDetail SET fk_mnu_id = numMnuId, msd_order = intOrder
     WHERE fk_cmp_seq = intCmpSeq AND fk_msh_id = intMshId AND msd_id = intId;
END
//

CREATE PROCEDURE spwm_DeleteMenuShortcutsDetail(IN intCmpSeq DECIMAL(18,0), IN intChSeq DECIMAL(18,0), IN intSeq DECIMAL(18,0))
BEGIN
    DELETE FROM swm_MenuShortcutsDetail WHERE fk_cmp_seq = intCmpSeq AND fk_msh_id = intChSeq AND msd_id = intSeq;
END
//

-- ---------------------------------------------------------------------------------------------
-- Report layouts per company
-- ---------------------------------------------------------------------------------------------
-- Navigates the mobile sub-modules in the order of vwwm_stdmodulesordered (roworder).
CREATE PROCEDURE spwm_getstdmodulesnav(IN numsmdid DECIMAL(18,0), IN intnavtype INT)
BEGIN
    DECLARE v_row BIGINT;
    SELECT roworder INTO v_row FROM vwwm_stdmodulesordered WHERE smod_id = numsmdid;
    SET v_row = CASE intnavtype
        WHEN 1 THEN (SELECT MIN(roworder) FROM vwwm_stdmodulesordered)
        WHEN 2 THEN IFNULL((SELECT MAX(roworder) FROM vwwm_stdmodulesordered WHERE roworder < v_row), v_row)
        WHEN 3 THEN IFNULL((SELECT MIN(roworder) FROM vwwm_stdmodulesordered WHERE roworder > v_row), v_row)
        WHEN 4 THEN (SELECT MAX(roworder) FROM vwwm_stdmodulesordered)
        ELSE v_row END;
    SELECT m.mod_id, m.mod_name, m.mod_order, m.mod_iscustom, s.smod_id, s.smod_name, s.smod_order,
           CONCAT(m.mod_name, '\\', s.smod_name) AS fullpath, CAST(v.roworder AS SIGNED) AS roworder
      FROM vwwm_stdmodulesordered v
      JOIN sdn_SubModules s ON s.smod_id = v.smod_id
      JOIN sdn_Modules m ON m.mod_id = s.fk_mod_id
     WHERE v.roworder = v_row;
END
//

CREATE PROCEDURE spwm_getallstdmenus(IN fk_smod_id DECIMAL(18,0))
BEGIN
    SELECT m.mnu_id, m.mnu_name, m.mnu_isvisible, m.fk_smod_id, m.fk_mnu_id, m.mnu_order, m.mnu_controlname
      FROM sdn_Menus m
     WHERE m.fk_smod_id = fk_smod_id AND m.mnu_isdeleted = 0
     ORDER BY m.mnu_level, m.mnu_order, m.mnu_id;
END
//

CREATE PROCEDURE spwm_getallreportlayoutbymenu(IN numMenuId VARCHAR(30), IN intcmpseq INT)
BEGIN
    DECLARE v_menu DECIMAL(18,0) DEFAULT CAST(NULLIF(TRIM(numMenuId), '') AS DECIMAL(18,0));
    SELECT r.rptseq, r.menuid, r.rpttitle, r.rptpath, r.rptdatasrc, r.rptaltdatasrc, r.rptorder, r.rptaltpath,
           r.rptalttitle, r.rptcmpseq, r.rptisspecial, r.rptparentrpt, r.rptmenuname, r.rptl_addUser, r.rptl_addDate,
           r.rptl_updUser, r.rptl_updDate, 0 AS NewRow, r.rptBluetooth, r.rptPaperWidth, r.rptActive, r.rptOfflineLayout
      FROM swm_ReportLayout r
     WHERE r.rptcmpseq = intcmpseq AND r.menuid = v_menu
    UNION ALL
    SELECT -s.std_rpt_id, s.fk_mnu_id, s.RptTitle, s.RptPath, s.RptDatasource, s.RptDatasource, s.RptOrder, s.RptPath,
           s.RptTitle, intcmpseq, 0, s.std_rpt_id, COALESCE(m.mnu_controlname, s.RptMenu), NULL, NULL,
           NULL, NULL, 1, s.Bluetooth, NULL, 1, s.RptOfflineLayout
      FROM sdn_StdReports s
      LEFT JOIN sdn_Menus m ON m.mnu_id = s.fk_mnu_id
     WHERE s.fk_mnu_id = v_menu AND s.IsDeleted = 0
       AND NOT EXISTS (SELECT 1 FROM swm_ReportLayout c
                        WHERE c.rptcmpseq = intcmpseq AND c.rptparentrpt = s.std_rpt_id AND c.rptisspecial = 0)
     ORDER BY rptorder, rptseq;
END
//

CREATE PROCEDURE spwm_insertreportlayoutbymenu(
    IN numrptid DECIMAL(18,0), IN intcmpseq INT, IN strmnuname VARCHAR(250), IN nummnuid DECIMAL(18,0),
    IN strmnutitle VARCHAR(200), IN straltmnutitle VARCHAR(200), IN strrptpath VARCHAR(200), IN straltrptpath VARCHAR(200),
    IN strrptdatasource VARCHAR(200), IN straltrptdatasource VARCHAR(200), IN bitrptisspecial TINYINT, IN intrptorder INT,
    IN numfkrptid DECIMAL(18,0), IN intBluetooth INT, IN intPaperWidth INT, IN intActive INT, IN strOfflineLayout LONGTEXT)
BEGIN
    INSERT INTO swm_ReportLayout (rptseq, rptcmpseq, menuid, rptmenuname, rpttitle, rptalttitle, rptpath, rptaltpath,
                                  rptdatasrc, rptaltdatasrc, rptisspecial, rptorder, rptparentrpt, rptBluetooth,
                                  rptPaperWidth, rptActive, rptOfflineLayout, rptl_addUser, rptl_addDate)
    VALUES (numrptid, intcmpseq, nummnuid, strmnuname, strmnutitle, straltmnutitle, strrptpath, straltrptpath,
            strrptdatasource, straltrptdatasource, IFNULL(bitrptisspecial, 0) <> 0, intrptorder, numfkrptid,
            IFNULL(intBluetooth, 0) <> 0, intPaperWidth, IFNULL(intActive, 1) <> 0, strOfflineLayout,
            LEFT(suser_sname(), 20), NOW());
END
//

-- A negative numrptid (a standard report as listed) means the company's copy of it.
CREATE PROCEDURE spwm_updatereportlayoutbymenu(
    IN numrptid DECIMAL(18,0), IN intcmpseq INT, IN strmnuname VARCHAR(250), IN nummnuid DECIMAL(18,0),
    IN strmnutitle VARCHAR(200), IN straltmnutitle VARCHAR(200), IN strrptpath VARCHAR(200), IN straltrptpath VARCHAR(200),
    IN strrptdatasource VARCHAR(200), IN straltrptdatasource VARCHAR(200), IN bitrptisspecial TINYINT, IN intrptorder INT,
    IN numfkrptid DECIMAL(18,0), IN intBluetooth INT, IN intPaperWidth INT, IN intActive INT, IN strOfflineLayout LONGTEXT)
BEGIN
    DECLARE v_seq DECIMAL(18,0) DEFAULT numrptid;
    IF numrptid < 0 THEN
        SELECT MAX(rptseq) INTO v_seq FROM swm_ReportLayout
         WHERE rptcmpseq = intcmpseq AND rptparentrpt = -numrptid AND rptisspecial = 0;
    END IF;
    UPDATE swm_ReportLayout
       SET menuid = nummnuid, rptmenuname = strmnuname, rpttitle = strmnutitle, rptalttitle = straltmnutitle,
           rptpath = strrptpath, rptaltpath = straltrptpath, rptdatasrc = strrptdatasource, rptaltdatasrc = straltrptdatasource,
           rptisspecial = IFNULL(bitrptisspecial, 0) <> 0, rptorder = intrptorder, rptparentrpt = numfkrptid,
           rptBluetooth = IFNULL(intBluetooth, 0) <> 0, rptPaperWidth = intPaperWidth, rptActive = IFNULL(intActive, 1) <> 0,
           rptOfflineLayout = strOfflineLayout, rptl_updUser = LEFT(suser_sname(), 20), rptl_updDate = NOW()
     WHERE rptcmpseq = intcmpseq AND rptseq = v_seq;
END
//

CREATE PROCEDURE spwm_deletereportlayoutbymenu(IN numrptid DECIMAL(18,0), IN intcmpseq INT)
BEGIN
    DELETE FROM sdn_SubReportLayout WHERE subrptcmpseq = intcmpseq AND subrptreportseq = numrptid;
    DELETE FROM swm_ReportLayout WHERE rptcmpseq = intcmpseq AND rptseq = numrptid;
END
//

CREATE PROCEDURE Spwm_GetMenuId(IN StrMnuName VARCHAR(500))
BEGIN
    SELECT mnu_id FROM sdn_Menus
     WHERE mnu_isdeleted = 0 AND (mnu_name = StrMnuName OR mnu_controlname = StrMnuName)
     ORDER BY mnu_id LIMIT 1;
END
//

-- The sub-reports of the menu's layouts (numRptId: of that layout only). Standard sub-reports not
-- yet copied come with NewRow 1, under the company's copy of their report or, when the report is
-- not copied either, under the report's listed key (-std_rpt_id).
CREATE PROCEDURE spWm_GetStdSubReports(IN numMenuId VARCHAR(30), IN intcmpseq INT, IN numRptId INT)
BEGIN
    DECLARE v_menu DECIMAL(18,0) DEFAULT CAST(NULLIF(TRIM(numMenuId), '') AS DECIMAL(18,0));
    SELECT sr.subrptseq, sr.subrptcmpseq, sr.subrptreportseq, sr.subrpttitle, sr.subrptalttitle, sr.subrptpath,
           sr.subrptaltpath, sr.subrptdatasource, sr.subrptaltdatasource, sr.subrptisspecial, sr.subrptorder,
           sr.subrptparentsubrpt, 0 AS NewRow
      FROM sdn_SubReportLayout sr
      JOIN swm_ReportLayout r ON r.rptcmpseq = sr.subrptcmpseq AND r.rptseq = sr.subrptreportseq
     WHERE sr.subrptcmpseq = intcmpseq AND r.menuid = v_menu
       AND (IFNULL(numRptId, 0) = 0 OR sr.subrptreportseq = numRptId)
    UNION ALL
    SELECT -ss.std_subrpt_id, intcmpseq, IFNULL(c.rptseq, -s.std_rpt_id), ss.subrpttitle, ss.subrpttitle, ss.subrptpath,
           ss.subrptpath, ss.subrptdatasource, ss.subrptdatasource, 0, ss.subrptorder, ss.std_subrpt_id, 1
      FROM sdn_StdSubReports ss
      JOIN sdn_StdReports s ON s.std_rpt_id = ss.fk_std_rpt_id
      LEFT JOIN swm_ReportLayout c ON c.rptcmpseq = intcmpseq AND c.rptparentrpt = s.std_rpt_id AND c.rptisspecial = 0
     WHERE s.fk_mnu_id = v_menu AND s.IsDeleted = 0
       AND (IFNULL(numRptId, 0) = 0 OR IFNULL(c.rptseq, -s.std_rpt_id) = numRptId)
       AND NOT EXISTS (SELECT 1 FROM sdn_SubReportLayout x
                        WHERE x.subrptcmpseq = intcmpseq AND x.subrptparentsubrpt = ss.std_subrpt_id AND x.subrptisspecial = 0)
     ORDER BY subrptreportseq, subrptorder, subrptseq;
END
//

-- A negative report key (a standard report not copied when the sub-report was listed) means the
-- company's copy of that report, which the report save has made by now.
CREATE FUNCTION wm_CompanyReportSeq(p_cmp_seq INT, p_rptseq DECIMAL(18,0)) RETURNS DECIMAL(18,0) READS SQL DATA
    RETURN IF(p_rptseq >= 0, p_rptseq,
              (SELECT MAX(rptseq) FROM swm_ReportLayout
                WHERE rptcmpseq = p_cmp_seq AND rptparentrpt = -p_rptseq AND rptisspecial = 0))
//

CREATE PROCEDURE spWm_insertsubreports(
    IN intcmpseq INT, IN numsubrptid DECIMAL(18,0), IN numrptid DECIMAL(18,0), IN strsubrpttitle VARCHAR(200),
    IN strsubrptpath VARCHAR(200), IN strsubrptdatasrc VARCHAR(200), IN strsubrptalttitle VARCHAR(200),
    IN strsubrptaltpath VARCHAR(200), IN strsubrptaltdatasrc VARCHAR(200), IN bitsubrepisspecial TINYINT,
    IN intsubrptorder INT, IN numsubrepparentrptid DECIMAL(18,0))
BEGIN
    INSERT INTO sdn_SubReportLayout (subrptseq, subrptcmpseq, subrptreportseq, subrpttitle, subrptalttitle, subrptpath,
                                     subrptaltpath, subrptdatasource, subrptaltdatasource, subrptisspecial, subrptorder,
                                     subrptparentsubrpt)
    VALUES (numsubrptid, intcmpseq, wm_CompanyReportSeq(intcmpseq, numrptid), strsubrpttitle, strsubrptalttitle, strsubrptpath,
            strsubrptaltpath, strsubrptdatasrc, strsubrptaltdatasrc, IFNULL(bitsubrepisspecial, 0) <> 0, intsubrptorder,
            numsubrepparentrptid);
END
//

CREATE PROCEDURE spWm_updatesubreports(
    IN intcmpseq INT, IN numsubrptid DECIMAL(18,0), IN numrptid DECIMAL(18,0), IN strsubrpttitle VARCHAR(200),
    IN strsubrptpath VARCHAR(200), IN strsubrptdatasrc VARCHAR(200), IN strsubrptalttitle VARCHAR(200),
    IN strsubrptaltpath VARCHAR(200), IN strsubrptaltdatasrc VARCHAR(200), IN bitsubrepisspecial TINYINT,
    IN intsubrptorder INT, IN numsubrepparentrptid DECIMAL(18,0))
BEGIN
    DECLARE v_seq DECIMAL(18,0) DEFAULT numsubrptid;
    IF numsubrptid < 0 THEN
        SELECT MAX(subrptseq) INTO v_seq FROM sdn_SubReportLayout
         WHERE subrptcmpseq = intcmpseq AND subrptparentsubrpt = -numsubrptid AND subrptisspecial = 0;
    END IF;
    UPDATE sdn_SubReportLayout
       SET subrptreportseq = wm_CompanyReportSeq(intcmpseq, numrptid), subrpttitle = strsubrpttitle,
           subrptalttitle = strsubrptalttitle, subrptpath = strsubrptpath, subrptaltpath = strsubrptaltpath,
           subrptdatasource = strsubrptdatasrc, subrptaltdatasource = strsubrptaltdatasrc,
           subrptisspecial = IFNULL(bitsubrepisspecial, 0) <> 0, subrptorder = intsubrptorder,
           subrptparentsubrpt = numsubrepparentrptid
     WHERE subrptcmpseq = intcmpseq AND subrptseq = v_seq;
END
//

-- The title of the standard report a company layout comes from (by its key, else by its path).
CREATE PROCEDURE spWm_GetStdRptName(IN intCmpSeq INT, IN numRptId DECIMAL(18,0), IN strRptPath VARCHAR(200))
BEGIN
    SELECT IFNULL(
        (SELECT s.RptTitle FROM swm_ReportLayout r JOIN sdn_StdReports s ON s.std_rpt_id = r.rptparentrpt
          WHERE r.rptcmpseq = intCmpSeq AND r.rptseq = numRptId LIMIT 1),
        (SELECT s.RptTitle FROM sdn_StdReports s WHERE s.RptPath = strRptPath OR s.std_rpt_id = -numRptId
          ORDER BY s.std_rpt_id LIMIT 1)) AS RptTitle;
END
//

-- ---------------------------------------------------------------------------------------------
-- Mobile definitions (SDMenu.xml / SDReport.xml)
-- ---------------------------------------------------------------------------------------------
-- Registers the apps the definitions name; a new app gets version 0.0.0 under the module of the
-- other mobile apps.
CREATE PROCEDURE spwm_SaveMobileModules(IN dtMobileMenus LONGTEXT, IN dtMobileReports LONGTEXT)
BEGIN
    DECLARE v_mod INT;
    SELECT IFNULL(MIN(fk_mod_id), (SELECT MIN(mod_id) FROM sdn_Modules)) INTO v_mod
      FROM sdn_SubModules WHERE smod_IsMobile = 1;
    INSERT INTO sdn_SubModules (smod_id, fk_mod_id, smod_name, smod_order, smod_major, smod_minor, smod_revision, smod_IsMobile)
    SELECT (SELECT IFNULL(MAX(smod_id), 0) FROM sdn_SubModules) + ROW_NUMBER() OVER (ORDER BY a.SubModule),
           v_mod, a.SubModule,
           (SELECT IFNULL(MAX(smod_order), 0) FROM sdn_SubModules WHERE fk_mod_id = v_mod) + ROW_NUMBER() OVER (ORDER BY a.SubModule),
           0, 0, 0, 1
      FROM (SELECT DISTINCT TRIM(j.SubModule) AS SubModule
              FROM JSON_TABLE(IFNULL(dtMobileMenus, '[]'), '$[*]' COLUMNS (SubModule VARCHAR(100) PATH '$.SubModule')) j
            UNION
            SELECT DISTINCT TRIM(j.SubModule)
              FROM JSON_TABLE(IFNULL(dtMobileReports, '[]'), '$[*]' COLUMNS (SubModule VARCHAR(100) PATH '$.SubModule')) j) a
     WHERE IFNULL(a.SubModule, '') <> ''
       AND NOT EXISTS (SELECT 1 FROM sdn_SubModules s WHERE s.smod_name = a.SubModule);
END
//

-- Applies menu definitions: a menu is its app's menu of the same Name (new ones get the next
-- mnu_id); ParentID names the parent (Name or mnu_id).
CREATE PROCEDURE spwm_SaveMobileMenus(IN dtMobileMenus LONGTEXT)
BEGIN
    DECLARE v_max DECIMAL(18,0);
    DROP TEMPORARY TABLE IF EXISTS wm_menu_rows;
    CREATE TEMPORARY TABLE wm_menu_rows AS
    SELECT s.smod_id, TRIM(j.Name) AS Name, j.Title, j.ControlName, TRIM(IFNULL(j.ParentID, '')) AS ParentID,
           CAST(NULLIF(TRIM(j.Level), '') AS INT) AS Level, CAST(IFNULL(NULLIF(TRIM(j.Ord), ''), '0') AS INT) AS Ord,
           j.Href, j.PageHref, wm_flag(IFNULL(j.IsVisible, '1')) AS IsVisible, wm_flag(j.IsBeginGroup) AS IsBeginGroup,
           wm_flag(j.IsDeleted) AS IsDeleted, CAST(IFNULL(NULLIF(TRIM(j.OfflineMode), ''), '0') AS INT) AS OfflineMode,
           NULLIF(TRIM(j.UserType), '') AS UserType,
           CAST(IFNULL(NULLIF(TRIM(j.Major), ''), '0') AS INT) AS Major,
           CAST(IFNULL(NULLIF(TRIM(j.Minor), ''), '0') AS INT) AS Minor,
           CAST(IFNULL(NULLIF(TRIM(j.Revision), ''), '0') AS INT) AS Revision
      FROM JSON_TABLE(IFNULL(dtMobileMenus, '[]'), '$[*]' COLUMNS (
               Name VARCHAR(200) PATH '$.Name', Title VARCHAR(200) PATH '$.Title',
               ControlName VARCHAR(500) PATH '$.ControlName', ParentID VARCHAR(200) PATH '$.ParentID',
               Level VARCHAR(20) PATH '$.Level', Ord VARCHAR(20) PATH '$.Order', Href VARCHAR(500) PATH '$.Href',
               PageHref VARCHAR(500) PATH '$.PageHref', IsVisible VARCHAR(20) PATH '$.IsVisible',
               IsBeginGroup VARCHAR(20) PATH '$.IsBeginGroup', IsDeleted VARCHAR(20) PATH '$.IsDeleted',
               OfflineMode VARCHAR(20) PATH '$.OfflineMode', UserType VARCHAR(100) PATH '$.UserType',
               SubModule VARCHAR(100) PATH '$.SubModule', Major VARCHAR(20) PATH '$.DBVersionMajor',
               Minor VARCHAR(20) PATH '$.DBVersionMinor', Revision VARCHAR(20) PATH '$.DBRevision')) j
      JOIN sdn_SubModules s ON s.smod_name = TRIM(j.SubModule)
     WHERE IFNULL(TRIM(j.Name), '') <> '';

    UPDATE sdn_Menus m JOIN wm_menu_rows t ON t.smod_id = m.fk_smod_id AND t.Name = m.mnu_name
       SET m.mnu_title = t.Title, m.mnu_controlname = t.ControlName, m.mnu_level = t.Level, m.mnu_order = t.Ord,
           m.mnu_href = t.Href, m.mnu_pagehref = t.PageHref, m.mnu_isvisible = t.IsVisible,
           m.mnu_isbegingroup = t.IsBeginGroup, m.mnu_isdeleted = t.IsDeleted, m.mnu_offline = t.OfflineMode,
           m.mnu_usertype = IFNULL(t.UserType, m.mnu_usertype);

    SELECT IFNULL(MAX(mnu_id), 0) INTO v_max FROM sdn_Menus;
    INSERT INTO sdn_Menus (mnu_id, fk_smod_id, mnu_name, mnu_title, mnu_controlname, mnu_level, mnu_order, mnu_href,
                           mnu_pagehref, mnu_isvisible, mnu_isbegingroup, mnu_isdeleted, mnu_offline, mnu_usertype)
    SELECT v_max + ROW_NUMBER() OVER (ORDER BY t.smod_id, t.Level, t.Ord, t.Name), t.smod_id, t.Name, t.Title,
           t.ControlName, t.Level, t.Ord, t.Href, t.PageHref, t.IsVisible, t.IsBeginGroup, t.IsDeleted, t.OfflineMode,
           IFNULL(t.UserType, 'S')
      FROM wm_menu_rows t
     WHERE NOT EXISTS (SELECT 1 FROM sdn_Menus m WHERE m.fk_smod_id = t.smod_id AND m.mnu_name = t.Name);

    UPDATE sdn_Menus m JOIN wm_menu_rows t ON t.smod_id = m.fk_smod_id AND t.Name = m.mnu_name
       SET m.fk_mnu_id = (SELECT MIN(p.mnu_id) FROM sdn_Menus p
                           WHERE p.fk_smod_id = t.smod_id AND p.mnu_id <> m.mnu_id AND t.ParentID NOT IN ('', '0')
                             AND (p.mnu_name = t.ParentID OR CAST(p.mnu_id AS CHAR) = t.ParentID));

    UPDATE sdn_SubModules s
      JOIN (SELECT smod_id, MAX(CAST(Major AS DECIMAL(18,0)) * 100000000 + Minor * 10000 + Revision) AS v
              FROM wm_menu_rows GROUP BY smod_id) t ON t.smod_id = s.smod_id
       SET s.smod_major = FLOOR(t.v / 100000000), s.smod_minor = FLOOR(MOD(t.v, 100000000) / 10000),
           s.smod_revision = MOD(t.v, 10000)
     WHERE CAST(s.smod_major AS DECIMAL(18,0)) * 100000000 + s.smod_minor * 10000 + s.smod_revision < t.v;

    DROP TEMPORARY TABLE wm_menu_rows;
END
//

-- Applies report definitions (one row per report and sub-report of SDReport.xml): a report is its
-- app's standard report of the same RptTag.
CREATE PROCEDURE spwm_SaveMobileReports(IN dtMobileReports LONGTEXT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS wm_report_rows;
    CREATE TEMPORARY TABLE wm_report_rows AS
    SELECT s.smod_id, s.smod_name, CAST(j.RptTag AS SIGNED) AS RptTag, MAX(j.RptType) AS RptType,
           MAX(COALESCE(j.DBTable, j.RptMenu)) AS RptMenu, MAX(COALESCE(j.DBName, j.RptTitle)) AS RptTitle,
           MAX(j.RptPath) AS RptPath, MAX(j.RptDatasource) AS RptDatasource,
           MAX(CAST(NULLIF(TRIM(j.RptOrder), '') AS INT)) AS RptOrder, MAX(wm_flag(j.Bluetooth)) AS Bluetooth,
           MAX(wm_flag(j.IsDeleted)) AS IsDeleted, MAX(j.RptOfflineLayout) AS RptOfflineLayout,
           MAX(CAST(IFNULL(NULLIF(TRIM(j.Major), ''), '0') AS INT)) AS Major,
           MAX(CAST(IFNULL(NULLIF(TRIM(j.Minor), ''), '0') AS INT)) AS Minor,
           MAX(CAST(IFNULL(NULLIF(TRIM(j.Revision), ''), '0') AS INT)) AS Revision
      FROM JSON_TABLE(IFNULL(dtMobileReports, '[]'), '$[*]' COLUMNS (
               RptType VARCHAR(50) PATH '$.RptType', DBTable VARCHAR(250) PATH '$.DBTable',
               RptMenu VARCHAR(250) PATH '$.RptMenu', RptTag VARCHAR(30) PATH '$.RptTag',
               SubModule VARCHAR(100) PATH '$.SubModule', DBName VARCHAR(200) PATH '$.DBName',
               RptTitle VARCHAR(200) PATH '$.RptTitle', RptPath VARCHAR(200) PATH '$.RptPath',
               RptDatasource VARCHAR(200) PATH '$.RptDatasource', RptOrder VARCHAR(20) PATH '$.RptOrder',
               Bluetooth VARCHAR(20) PATH '$.Bluetooth', IsDeleted VARCHAR(20) PATH '$.IsDeleted',
               RptOfflineLayout LONGTEXT PATH '$.RptOfflineLayout', Major VARCHAR(20) PATH '$.DBVersionMajor',
               Minor VARCHAR(20) PATH '$.DBVersionMinor', Revision VARCHAR(20) PATH '$.DBRevision')) j
      JOIN sdn_SubModules s ON s.smod_name = TRIM(j.SubModule)
     WHERE TRIM(IFNULL(j.RptTag, '')) <> ''
     GROUP BY s.smod_id, s.smod_name, CAST(j.RptTag AS SIGNED);

    UPDATE sdn_StdReports r JOIN wm_report_rows t ON t.smod_name = r.SubModule AND t.RptTag = r.RptTag
       SET r.RptType = t.RptType, r.RptMenu = t.RptMenu, r.RptTitle = t.RptTitle, r.RptPath = t.RptPath,
           r.RptDatasource = t.RptDatasource, r.RptOrder = t.RptOrder, r.Bluetooth = t.Bluetooth, r.IsDeleted = t.IsDeleted,
           r.RptOfflineLayout = t.RptOfflineLayout, r.DBVersionMajor = t.Major, r.DBVersionMinor = t.Minor,
           r.DBRevision = t.Revision;

    INSERT INTO sdn_StdReports (RptType, RptMenu, RptTag, SubModule, RptTitle, RptPath, RptDatasource, RptOrder, Bluetooth,
                                IsDeleted, RptOfflineLayout, DBVersionMajor, DBVersionMinor, DBRevision)
    SELECT t.RptType, t.RptMenu, t.RptTag, t.smod_name, t.RptTitle, t.RptPath, t.RptDatasource, t.RptOrder, t.Bluetooth,
           t.IsDeleted, t.RptOfflineLayout, t.Major, t.Minor, t.Revision
      FROM wm_report_rows t
     WHERE NOT EXISTS (SELECT 1 FROM sdn_StdReports r WHERE r.SubModule = t.smod_name AND r.RptTag = t.RptTag);

    UPDATE sdn_StdReports r JOIN wm_report_rows t ON t.smod_name = r.SubModule AND t.RptTag = r.RptTag
       SET r.fk_mnu_id = (SELECT MIN(m.mnu_id) FROM sdn_Menus m
                           WHERE m.fk_smod_id = t.smod_id AND (m.mnu_name = t.RptMenu OR m.mnu_controlname = t.RptMenu));

    UPDATE sdn_SubModules s
      JOIN (SELECT smod_id, MAX(CAST(Major AS DECIMAL(18,0)) * 100000000 + Minor * 10000 + Revision) AS v
              FROM wm_report_rows GROUP BY smod_id) t ON t.smod_id = s.smod_id
       SET s.smod_major = FLOOR(t.v / 100000000), s.smod_minor = FLOOR(MOD(t.v, 100000000) / 10000),
           s.smod_revision = MOD(t.v, 10000)
     WHERE CAST(s.smod_major AS DECIMAL(18,0)) * 100000000 + s.smod_minor * 10000 + s.smod_revision < t.v;

    DROP TEMPORARY TABLE wm_report_rows;
END
//

-- The definitions as DataTable.WriteXml writes them (<root><SDMenu>...</SDMenu>...</root>, a
-- column per element, empty ones left out), applied as spwm_SaveMobileMenus / Reports do.
CREATE PROCEDURE spSD_DBSyncObjects(IN XmlFile LONGTEXT, IN ModuleName VARCHAR(100), IN ObjType VARCHAR(50))
BEGIN
    DECLARE v_count INT;
    DECLARE i INT DEFAULT 1;
    DECLARE v_fields TEXT;
    DECLARE v_field VARCHAR(100);
    DECLARE f INT;
    DECLARE v_row LONGTEXT;
    DECLARE v_json LONGTEXT DEFAULT '[]';
    IF ObjType = 'SDMenu' THEN
        SET v_fields = 'Name,Title,ControlName,ParentID,Level,Order,Href,PageHref,IsVisible,IsBeginGroup,IsDeleted,OfflineMode,UserType,SubModule,DBVersionMajor,DBVersionMinor,DBRevision';
    ELSE
        SET v_fields = 'RptType,DBTable,RptMenu,RptTag,SubModule,DBName,RptTitle,RptPath,RptDatasource,RptOrder,Bluetooth,IsDeleted,RptOfflineLayout,DBVersionMajor,DBVersionMinor,DBRevision';
    END IF;
    SET v_count = CAST(ExtractValue(IFNULL(XmlFile, ''), CONCAT('count(/*/', ObjType, ')')) AS INT);
    WHILE i <= v_count DO
        SET v_row = '{}';
        SET f = 1;
        WHILE f <= 1 + LENGTH(v_fields) - LENGTH(REPLACE(v_fields, ',', '')) DO
            SET v_field = SUBSTRING_INDEX(SUBSTRING_INDEX(v_fields, ',', f), ',', -1);
            IF ExtractValue(XmlFile, CONCAT('count(/*/', ObjType, '[', i, ']/', v_field, ')')) > 0 THEN
                SET v_row = JSON_SET(v_row, CONCAT('$.', v_field),
                                     ExtractValue(XmlFile, CONCAT('/*/', ObjType, '[', i, ']/', v_field)));
            END IF;
            SET f = f + 1;
        END WHILE;
        IF JSON_VALUE(v_row, '$.SubModule') IS NULL AND IFNULL(ModuleName, '') <> '' THEN
            SET v_row = JSON_SET(v_row, '$.SubModule', ModuleName);
        END IF;
        SET v_json = JSON_ARRAY_APPEND(v_json, '$', JSON_EXTRACT(v_row, '$'));
        SET i = i + 1;
    END WHILE;
    IF ObjType = 'SDMenu' THEN
        CALL spwm_SaveMobileMenus(v_json);
    ELSE
        CALL spwm_SaveMobileReports(v_json);
    END IF;
END
//

-- ---------------------------------------------------------------------------------------------
-- Company parameters' item fields (frmCompanyParameters FillDualLists)
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetItemaUdf(IN intCmpSeq INT)
BEGIN
    SELECT iu_field AS FieldsValues, iu_caption AS FieldsDesc
      FROM erp_ItemaUdf
     WHERE iu_cmp_seq = intCmpSeq
     ORDER BY iu_field;
END
//

CREATE PROCEDURE spwm_GetItemaSdUdf()
BEGIN
    SELECT LOWER(isu_field) AS FieldsValues, isu_caption AS FieldsDesc
      FROM erp_ItemaSdUdf
     ORDER BY isu_field;
END
//

DELIMITER ;
