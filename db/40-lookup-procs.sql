-- Pick-list look-ups (BLHelp): one procedure per look-up, each returning the columns its help
-- screens bind (AddValueBinding source columns, SetColumnProperty names, ReturnResultCode/Column).
-- Conventions as in 30-core-procs.sql. A company seq of 0 (no company chosen in a filter) lists
-- every company's rows. The typed text (strCode, strName, ...) matches when it is
-- empty or contained in the code or the name. A caller's WHERE fragment (strAnd) is written
-- against the procedure's own tables and aliases, so those keep the names the fragments use
-- (cmp_seq, swm_c_param, mod_*, ch_*, auxb_*, re_type, br_/fa_/ty_/cc_/ia_/pc_ columns,
-- aux_blocked, cust_cmp_seq, regparam, rg_*, msh, smod_name); wm_and_fragment() adds it as
-- " AND (<fragment>)" after sqlserver_fragment().
--
-- Company, third parties, stock and accounts:
--   spwm_GetCompanyHelp(strCmpCode, strAnd, strApp)     Code, Name, Seq, AccCmpSeq
--   spwm_GetCompanyMultiSelectHelp(strCodes, strAnd, intMultiSelect)   Seq, Code, Name
--   spwm_GetSalesmanHelp(strName, intCmpSeq)            Name, Seq, Username, Password, Warehouse, WarehouseCode
--   spwm_GetClientHelp / spwm_GetEmployeeHelp(strName, intCmpSeq)       Name, Seq, Username, Password
--   spwm_GetThirdPartyHelp(strName, intCmpSeq)          Name, Seq, Type
--   spwm_GetRpauxHelp(strName, intIsSqlUser)            Name, Seq, Username, Password
--   spwm_GetSalesmanLocationHelp(strSalAuxName)         ID, Name
--   spwm_GetCustomerLocationHelp(intSalAuxId, strCustAuxName)          ID, Name
--   spwm_GetCustomerHelp(strCode, strAnd)               Name, ID, CustCatID, CustCatName
--   spwm_GetCustomerCategoryHelp / spwm_GetActivityHelp(strCode, strAnd) Name, ID
--   spwm_GetWarehouseHelp / spwm_GetPOSHelp(strName, intCmpSeq)        Name, Code
--   spwm_GetBatchHelp(strName, intAccCmpSeq)            Name, Code
--   spwm_GetItemHelp(strCode, strAnd)                   Code, ID, Name, Unit
--   spwm_GetBrandHelp / spwm_GetFamilyHelp / spwm_GetTypeHelp(strCode, strAnd)  Name, Code
--   spwm_GetMOPHelp(strCode, strAnd)                    Code, Name
--   spwm_GetCurrencyHelp(strCode, strAnd)               Code, Name, Seq, Decimal
--   spwm_GetAccountHelp(strCode, strAnd)                Account, Name, type
--   spwm_GetAuxbHelp(strCode, strAnd)                   code, name, Account
--   spwm_GetInvoiceTypeHelp(strName, intCmpSeq)         Name, ID
--   spWm_GetReasonHelp(strReasonName, intCmpSeq, strAnd) Name, Sequence
--   spWm_GetFlowStepHelp(intFlowType, intCmpSeq, strFlowDesc)          Name, Sequence
--   spwm_GetFlowStepRSRGenHelp(intCmpSeq, strFlowDesc)  Name, Sequence (flow type 33, returns)
--   spWm_GetBranchHelp(strBranchCode, intCmpSeq)        Name, Code
--   spwm_GetTrucksHelp(intCmpSeq, strCode, strAnd)      Plate, Name
--   spwm_GetPriceListCodeHelp(strCode, strAnd)          Code, Name, TTC
--   spwm_GetSIOTypeMultiSelectHelp(strCodes, strAnd, intMultiSelect)   Type, sio_type
-- Users, profiles, templates:
--   spWm_getUsers(strUser)                              Name (the program's users)
--   spwm_GetUserRoleHelp(strRole, strAnd)               UserName (the program's roles)
--   spwm_GetProfileGroupHelp(strName)                   Name, Seq
--   spwm_GetProfilesByCompHelp(strCode, strAnd, intIncludeCompany)
--        UserName, ID, SalesmanName, SalesmanID, CompanySeq, CompanyCode, CompanyName
--   spwm_GetMenuShortcutsHelp(strCode, strAnd)          Name, ID, App
--   spwm_GetDevicesHelp(strName, intThirdPartyType)     Code (token), Name (device type), UserName

DELIMITER //

-- " AND (<fragment>)" for a non-empty caller fragment, '' otherwise.
CREATE FUNCTION wm_and_fragment(p_fragment LONGTEXT) RETURNS LONGTEXT DETERMINISTIC
    RETURN IF(TRIM(IFNULL(p_fragment, '')) = '', '', CONCAT(' AND (', sqlserver_fragment(p_fragment), ')'))
//

-- 1 when the typed text is empty or contained in one of the two values.
CREATE FUNCTION wm_matches(p_text VARCHAR(500), p_code VARCHAR(500), p_name VARCHAR(500)) RETURNS INT DETERMINISTIC
    RETURN TRIM(IFNULL(p_text, '')) = ''
        OR IFNULL(p_code, '') LIKE CONCAT('%', TRIM(p_text), '%')
        OR IFNULL(p_name, '') LIKE CONCAT('%', TRIM(p_text), '%')
//

-- ---------------------------------------------------------------------------------------------
-- Companies
-- ---------------------------------------------------------------------------------------------
-- With an app (SellDor, Calia, ...) only the companies whose mobile parameters are set up.
CREATE PROCEDURE spwm_GetCompanyHelp(IN strCmpCode VARCHAR(100), IN strAnd LONGTEXT, IN strApp VARCHAR(100))
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT cmp_code1 AS Code, cmp_name1 AS Name, cmp_seq AS Seq, cmp_InvAccCmpSeq AS AccCmpSeq',
        '  FROM erp_Company',
        ' WHERE wm_matches(?, cmp_code1, cmp_name1) = 1',
        '   AND (? = '''' OR EXISTS (SELECT 1 FROM swm_c_param wmp WHERE wmp.fk_Cmp_Seq = erp_Company.cmp_seq))',
        wm_and_fragment(strAnd),
        ' ORDER BY cmp_code1');
    EXECUTE IMMEDIATE v_sql USING strCmpCode, TRIM(IFNULL(strApp, ''));
END
//

CREATE PROCEDURE spwm_GetCompanyMultiSelectHelp(IN strCodes VARCHAR(500), IN strAnd LONGTEXT, IN intMultiSelect INT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT cmp_seq AS Seq, cmp_code1 AS Code, cmp_name1 AS Name FROM erp_Company',
        ' WHERE wm_matches(?, cmp_code1, cmp_name1) = 1', wm_and_fragment(strAnd),
        ' ORDER BY cmp_code1');
    EXECUTE IMMEDIATE v_sql USING strCodes;
END
//

-- ---------------------------------------------------------------------------------------------
-- Third parties (erp_Aux, alias rpaux): S salesman, C customer, E employee
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetSalesmanHelp(IN strName VARCHAR(100), IN intCmpSeq VARCHAR(20))
BEGIN
    SELECT a.aux_name AS Name, a.aux_id AS Seq, a.aux_username AS Username, a.aux_password AS Password,
           wa.wa_name AS Warehouse, a.aux_wa_code AS WarehouseCode
      FROM erp_Aux a
      LEFT JOIN erp_Warehouse wa ON wa.wa_cmp_seq = a.aux_cmp_seq AND wa.wa_code = a.aux_wa_code
     WHERE a.aux_type = 'S' AND (CAST(IFNULL(NULLIF(intCmpSeq, ''), '0') AS INT) = 0 OR a.aux_cmp_seq = CAST(intCmpSeq AS INT))
       AND wm_matches(strName, a.aux_username, a.aux_name) = 1
     ORDER BY a.aux_name;
END
//

CREATE PROCEDURE spwm_GetClientHelp(IN strName VARCHAR(100), IN intCmpSeq VARCHAR(20))
BEGIN
    SELECT a.aux_name AS Name, a.aux_id AS Seq, a.aux_username AS Username, a.aux_password AS Password
      FROM erp_Aux a
     WHERE a.aux_type = 'C' AND (CAST(IFNULL(NULLIF(intCmpSeq, ''), '0') AS INT) = 0 OR a.aux_cmp_seq = CAST(intCmpSeq AS INT))
       AND wm_matches(strName, a.aux_username, a.aux_name) = 1
     ORDER BY a.aux_name;
END
//

CREATE PROCEDURE spwm_GetEmployeeHelp(IN strName VARCHAR(100), IN intCmpSeq VARCHAR(20))
BEGIN
    SELECT a.aux_name AS Name, a.aux_id AS Seq, a.aux_username AS Username, a.aux_password AS Password
      FROM erp_Aux a
     WHERE a.aux_type = 'E' AND (CAST(IFNULL(NULLIF(intCmpSeq, ''), '0') AS INT) = 0 OR a.aux_cmp_seq = CAST(intCmpSeq AS INT))
       AND wm_matches(strName, a.aux_username, a.aux_name) = 1
     ORDER BY a.aux_name;
END
//

-- Salesmen and customers of the company.
CREATE PROCEDURE spwm_GetThirdPartyHelp(IN strName VARCHAR(100), IN intCmpSeq VARCHAR(20))
BEGIN
    SELECT a.aux_name AS Name, a.aux_id AS Seq, CASE a.aux_type WHEN 'S' THEN 'Salesman' ELSE 'Customer' END AS Type
      FROM erp_Aux a
     WHERE a.aux_type IN ('S', 'C') AND (CAST(IFNULL(NULLIF(intCmpSeq, ''), '0') AS INT) = 0 OR a.aux_cmp_seq = CAST(intCmpSeq AS INT))
       AND wm_matches(strName, a.aux_username, a.aux_name) = 1
     ORDER BY a.aux_name;
END
//

-- Third parties of every company that are (1) or are not (0) SQL users of the ERP.
CREATE PROCEDURE spwm_GetRpauxHelp(IN strName VARCHAR(100), IN intIsSqlUser INT)
BEGIN
    SELECT a.aux_name AS Name, a.aux_id AS Seq, a.aux_username AS Username, a.aux_password AS Password
      FROM erp_Aux a
     WHERE a.aux_issqluser = IFNULL(intIsSqlUser, 0)
       AND wm_matches(strName, a.aux_username, a.aux_name) = 1
     ORDER BY a.aux_name;
END
//

CREATE PROCEDURE spwm_GetSalesmanLocationHelp(IN strSalAuxName VARCHAR(100))
BEGIN
    SELECT a.aux_id AS ID, a.aux_name AS Name
      FROM erp_Aux a
     WHERE a.aux_type = 'S' AND wm_matches(strSalAuxName, a.aux_username, a.aux_name) = 1
     ORDER BY a.aux_name;
END
//

-- The customers of the salesman (0: of every salesman).
CREATE PROCEDURE spwm_GetCustomerLocationHelp(IN intSalAuxId INT, IN strCustAuxName VARCHAR(100))
BEGIN
    SELECT a.aux_id AS ID, a.aux_name AS Name
      FROM erp_Aux a
     WHERE a.aux_type = 'C' AND wm_matches(strCustAuxName, a.aux_username, a.aux_name) = 1
       AND (IFNULL(intSalAuxId, 0) = 0
            OR EXISTS (SELECT 1 FROM erp_Customer cu WHERE cu.cust_aux_id = a.aux_id AND cu.cust_sal_aux_id = intSalAuxId))
     ORDER BY a.aux_name;
END
//

-- Customers with their category (fragment columns: aux_blocked, cust_cmp_seq).
CREATE PROCEDURE spwm_GetCustomerHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT rpaux.aux_name AS Name, rpaux.aux_id AS ID, cc.cc_id AS CustCatID, cc.cc_name AS CustCatName',
        '  FROM erp_Customer cust',
        '  JOIN erp_Aux rpaux ON rpaux.aux_id = cust.cust_aux_id',
        '  LEFT JOIN erp_CustomerCategory cc ON cc.cc_id = cust.cust_cc_id',
        ' WHERE wm_matches(?, CAST(rpaux.aux_id AS CHAR), rpaux.aux_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY rpaux.aux_name');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

CREATE PROCEDURE spwm_GetCustomerCategoryHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT cc_name AS Name, cc_id AS ID FROM erp_CustomerCategory',
        ' WHERE wm_matches(?, CAST(cc_id AS CHAR), cc_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY cc_name');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

CREATE PROCEDURE spwm_GetActivityHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT act_name AS Name, act_id AS ID FROM erp_Activity',
        ' WHERE wm_matches(?, CAST(act_id AS CHAR), act_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY act_name');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- ---------------------------------------------------------------------------------------------
-- Stock: warehouses, points of sale, batches, items, brands, family and type trees
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetWarehouseHelp(IN strName VARCHAR(100), IN intCmpSeq VARCHAR(20))
BEGIN
    SELECT wa_name AS Name, wa_code AS Code
      FROM erp_Warehouse
     WHERE (CAST(IFNULL(NULLIF(intCmpSeq, ''), '0') AS INT) = 0 OR wa_cmp_seq = CAST(intCmpSeq AS INT)) AND wm_matches(strName, wa_code, wa_name) = 1
     ORDER BY wa_code;
END
//

CREATE PROCEDURE spwm_GetPOSHelp(IN strName VARCHAR(100), IN intCmpSeq VARCHAR(20))
BEGIN
    SELECT ps_name AS Name, ps_code AS Code
      FROM erp_POS
     WHERE (CAST(IFNULL(NULLIF(intCmpSeq, ''), '0') AS INT) = 0 OR ps_cmp_seq = CAST(intCmpSeq AS INT)) AND wm_matches(strName, ps_code, ps_name) = 1
     ORDER BY ps_code;
END
//

-- Batches of the accounting company.
CREATE PROCEDURE spwm_GetBatchHelp(IN strName VARCHAR(100), IN intAccCmpSeq VARCHAR(20))
BEGIN
    SELECT bat_name AS Name, bat_code AS Code
      FROM erp_Batch
     WHERE (CAST(IFNULL(NULLIF(intAccCmpSeq, ''), '0') AS INT) = 0 OR bat_cmp_seq = CAST(intAccCmpSeq AS INT)) AND wm_matches(strName, bat_code, bat_name) = 1
     ORDER BY bat_code;
END
//

-- Items (fragment columns: ia_item_blocked, ia_export_eshop, ia_cmp_seq).
CREATE PROCEDURE spwm_GetItemHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT ia_item_code AS Code, ia_item_id AS ID, ia_name AS Name, ia_un_code AS Unit FROM erp_Item',
        ' WHERE wm_matches(?, ia_item_code, ia_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY ia_item_code');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

CREATE PROCEDURE spwm_GetBrandHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT br_name AS Name, br_id AS Code FROM erp_Brand',
        ' WHERE wm_matches(?, CAST(br_id AS CHAR), br_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY br_name');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- The family tree; the callers pick the level with len(fa_code) = 3, 6 or 9.
CREATE PROCEDURE spwm_GetFamilyHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT fa_name AS Name, fa_code AS Code FROM erp_Family',
        ' WHERE wm_matches(?, fa_code, fa_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY fa_code');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

CREATE PROCEDURE spwm_GetTypeHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT ty_name AS Name, ty_code AS Code FROM erp_Type',
        ' WHERE wm_matches(?, ty_code, ty_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY ty_code');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- ---------------------------------------------------------------------------------------------
-- Payment and accounts: modes of payment, currencies, chart of accounts, auxiliaries
-- ---------------------------------------------------------------------------------------------
-- Fragment columns: mod_onaccount, mod_cmp_seq, mod_code.
CREATE PROCEDURE spwm_GetMOPHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT mod_code AS Code, mod_name AS Name FROM erp_ModeOfPayment',
        ' WHERE wm_matches(?, mod_code, mod_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY mod_code');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

CREATE PROCEDURE spwm_GetCurrencyHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT cura_code1 AS Code, cura_name1 AS Name, cura_seq AS Seq, cura_dec AS `Decimal` FROM erp_Currency',
        ' WHERE wm_matches(?, cura_code1, cura_name1) = 1', wm_and_fragment(strAnd),
        ' ORDER BY cura_seq');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- Fragment columns: ch_title, ch_aux_type.
CREATE PROCEDURE spwm_GetAccountHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT ch_account_no AS Account, ch_name AS Name, ch_aux_type AS type FROM erp_ChartOfAccounts',
        ' WHERE wm_matches(?, ch_account_no, ch_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY ch_account_no');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- The auxiliaries of an account (fragment columns: auxb_cmp_seq, auxb_account_no).
CREATE PROCEDURE spwm_GetAuxbHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT auxb_code AS code, auxb_name AS name, auxb_account_no AS Account FROM erp_AccountAux',
        ' WHERE wm_matches(?, auxb_code, auxb_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY auxb_code');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- ---------------------------------------------------------------------------------------------
-- Sales set-up: invoice types, reasons, flow steps, branches, trucks, price lists, check-in types
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetInvoiceTypeHelp(IN strName VARCHAR(100), IN intCmpSeq INT)
BEGIN
    SELECT invt_name AS Name, invt_id AS ID
      FROM erp_InvoiceType
     WHERE invt_cmp_seq = intCmpSeq AND wm_matches(strName, CAST(invt_id AS CHAR), invt_name) = 1
     ORDER BY invt_name;
END
//

-- Fragment column: re_type.
CREATE PROCEDURE spWm_GetReasonHelp(IN strReasonName VARCHAR(100), IN intCmpSeq INT, IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT re_name AS Name, re_id AS Sequence FROM erp_Reason',
        ' WHERE re_cmp_seq = ? AND wm_matches(?, CAST(re_id AS CHAR), re_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY re_name');
    EXECUTE IMMEDIATE v_sql USING intCmpSeq, strReasonName;
END
//

CREATE PROCEDURE spWm_GetFlowStepHelp(IN intFlowType INT, IN intCmpSeq INT, IN strFlowDesc VARCHAR(100))
BEGIN
    SELECT fl_step_desc AS Name, fl_step_seq AS Sequence
      FROM erp_FlowStep
     WHERE fl_type = intFlowType AND fl_cmp_seq = intCmpSeq
       AND wm_matches(strFlowDesc, CAST(fl_step_seq AS CHAR), fl_step_desc) = 1
     ORDER BY fl_step_seq;
END
//

-- The steps of the request/return generation flow (flow type 33, the sales-return type).
CREATE PROCEDURE spwm_GetFlowStepRSRGenHelp(IN intCmpSeq INT, IN strFlowDesc VARCHAR(100))
BEGIN
    SELECT fl_step_desc AS Name, fl_step_seq AS Sequence
      FROM erp_FlowStep
     WHERE fl_type = 33 AND fl_cmp_seq = intCmpSeq
       AND wm_matches(strFlowDesc, CAST(fl_step_seq AS CHAR), fl_step_desc) = 1
     ORDER BY fl_step_seq;
END
//

-- Job-costing branches of the accounting company.
CREATE PROCEDURE spWm_GetBranchHelp(IN strBranchCode VARCHAR(100), IN intCmpSeq INT)
BEGIN
    SELECT jb_name AS Name, jb_code AS Code
      FROM erp_JCBranch
     WHERE jb_cmp_seq = intCmpSeq AND wm_matches(strBranchCode, jb_code, jb_name) = 1
     ORDER BY jb_code;
END
//

CREATE PROCEDURE spwm_GetTrucksHelp(IN intCmpSeq INT, IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT trk_plate AS Plate, trk_name AS Name FROM erp_Truck',
        ' WHERE trk_cmp_seq = ? AND wm_matches(?, trk_plate, trk_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY trk_plate');
    EXECUTE IMMEDIATE v_sql USING intCmpSeq, strCode;
END
//

-- Fragment column: pc_cmp_seq. TTC: 1 when the prices include tax.
CREATE PROCEDURE spwm_GetPriceListCodeHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT pc_code AS Code, pc_name AS Name, pc_ttc AS TTC FROM erp_PriceList',
        ' WHERE wm_matches(?, pc_code, pc_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY pc_code');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- The check-in/out types the salesmen have sent.
CREATE PROCEDURE spwm_GetSIOTypeMultiSelectHelp(IN strCodes VARCHAR(500), IN strAnd LONGTEXT, IN intMultiSelect INT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT DISTINCT sio_type AS Type, sio_type AS sio_type FROM erp_SalesmanCheckInOut',
        ' WHERE sio_type IS NOT NULL AND wm_matches(?, sio_type, sio_type) = 1', wm_and_fragment(strAnd),
        ' ORDER BY sio_type');
    EXECUTE IMMEDIATE v_sql USING strCodes;
END
//

-- ---------------------------------------------------------------------------------------------
-- Users, roles, profile groups, profiles, menu-shortcut templates, devices
-- ---------------------------------------------------------------------------------------------
-- The program's users (sd_Users, the logins of the database).
CREATE PROCEDURE spWm_getUsers(IN strUser VARCHAR(128))
BEGIN
    SELECT usrname AS Name
      FROM sd_Users
     WHERE issqlrole = 0 AND wm_matches(strUser, usrname, usrname) = 1
     ORDER BY usrname;
END
//

CREATE PROCEDURE spwm_GetUserRoleHelp(IN strRole VARCHAR(128), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT usrname AS UserName FROM sd_Users',
        ' WHERE issqlrole = 1 AND wm_matches(?, usrname, usrname) = 1', wm_and_fragment(strAnd),
        ' ORDER BY usrname');
    EXECUTE IMMEDIATE v_sql USING strRole;
END
//

CREATE PROCEDURE spwm_GetProfileGroupHelp(IN strName VARCHAR(250))
BEGIN
    SELECT grp_name AS Name, grp_seq AS Seq
      FROM swm_ProfileGroups
     WHERE wm_matches(strName, CAST(grp_seq AS CHAR), grp_name) = 1
     ORDER BY grp_name;
END
//

-- Registration profiles with their per-company parameters (alias regparam; fragment columns
-- rg_blocked, rg_active, rg_app, regparam.fk_cmp_seq). intIncludeCompany 0 gives one row per
-- profile; left out or 1, one row per profile and company.
CREATE PROCEDURE spwm_GetProfilesByCompHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT, IN intIncludeCompany INT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT rg.rg_username AS UserName, rg.rg_id AS ID, sal.aux_name AS SalesmanName, sal.aux_id AS SalesmanID,',
        '       regparam.fk_cmp_seq AS CompanySeq, c.cmp_code1 AS CompanyCode, c.cmp_name1 AS CompanyName',
        '  FROM swm_RegistrationsProfiles rg',
        '  JOIN swm_RegProfilesParams regparam ON regparam.fk_rg_id = rg.rg_id',
        '  LEFT JOIN erp_Company c ON c.cmp_seq = regparam.fk_cmp_seq',
        '  LEFT JOIN erp_Aux sal ON sal.aux_id = IFNULL(regparam.fk_aux_id, rg.fk_aux_id)',
        ' WHERE wm_matches(?, rg.rg_username, CONCAT_WS('' '', rg.rg_firstname, rg.rg_lastname)) = 1',
        wm_and_fragment(strAnd),
        IF(IFNULL(intIncludeCompany, 1) = 0, ' GROUP BY rg.rg_id', ''),
        ' ORDER BY rg.rg_username, c.cmp_code1');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- Menu-shortcut templates (alias msh; fragment columns msh.fk_cmp_seq, smod_name).
CREATE PROCEDURE spwm_GetMenuShortcutsHelp(IN strCode VARCHAR(100), IN strAnd LONGTEXT)
BEGIN
    DECLARE v_sql LONGTEXT;
    SET v_sql = CONCAT(
        'SELECT msh.msh_name AS Name, msh.msh_id AS ID, smod.smod_name AS App',
        '  FROM swm_MenuShortcutsHeader msh',
        '  LEFT JOIN sdn_SubModules smod ON smod.smod_id = msh.fk_smod_id',
        ' WHERE wm_matches(?, CAST(msh.msh_id AS CHAR), msh.msh_name) = 1', wm_and_fragment(strAnd),
        ' ORDER BY msh.msh_name');
    EXECUTE IMMEDIATE v_sql USING strCode;
END
//

-- The devices registered by the profiles of a third-party type (-1: every type).
CREATE PROCEDURE spwm_GetDevicesHelp(IN strName VARCHAR(100), IN intThirdPartyType INT)
BEGIN
    SELECT t.rgt_devicetoken AS Code, t.rgt_devicetype AS Name, rg.rg_username AS UserName
      FROM swm_RegProfilesTokens t
      JOIN swm_RegistrationsProfiles rg ON rg.rg_id = t.fk_rg_id
     WHERE (IFNULL(intThirdPartyType, -1) = -1 OR rg.rg_AuxType = intThirdPartyType)
       AND wm_matches(strName, t.rgt_devicetype, rg.rg_username) = 1
     ORDER BY rg.rg_username, t.rgt_devicetype;
END
//

DELIMITER ;
