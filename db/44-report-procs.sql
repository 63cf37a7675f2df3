-- Procedures of the Reports menu (notes/jobs.md §8): the uploaded images / monitoring screen
-- (R2: sales notes, request/returns and delivery-order signatures, its filter look-ups, saved
-- grid layouts and filter sets, the sub-module executables), the data of the salesman check-in
-- report (R1), the offline sync history (R3) and the login history (R4).
-- Conventions: the header of 30-core-procs.sql; wm_Bit, wm_InList, wm_Contains and wm_InDays
-- come from 43-transaction-procs.sql.
--
-- Look-ups of the monitoring screen's search filter (result columns as the screen binds them):
--   spwm_GetHelpCompany(strCodes, strUserName, strAnd, intMultiSelect)   Code, Name, Seq
--   spwm_GetHelpCustomer(strCodes, strAnd, intMultiSelect)               Name, ID, [Company Seq]
--   spwm_GetHelpContacts(strCodes, strAnd, intMultiSelect)               Name, Serial, CustomerID, Customer
--   spwm_GetHelpActionTypes(strCodes, strAnd, intMultiSelect)            Name, Code, [Company Seq]
--   spwm_getHelpUser(strCodes, strAnd, intMultiSelect)                   UserName, [User]
-- (The salesman check-in report's filter look-ups, spwm_GetCompanyMultiSelectHelp,
-- spwm_GetSIOTypeMultiSelectHelp, spwm_GetSalesmanLocationHelp and spwm_GetCustomerLocationHelp,
-- are BLHelp's and live with the other look-ups in 40-lookup-procs.sql.)
-- A multi-select look-up (intMultiSelect 1) lists every row (the help screen filters and ticks
-- itself); a single one lists the rows whose code or name contains strCodes. strAnd is the
-- caller's WHERE fragment (aliases rpaux: the customer's third party, cust: the customer).
--
-- spwm_GetSalesNotesRequestReturnInquiry / spwm_GetSignatures: the filter values arrive as
-- quoted lists "'1','2'" (picked in a look-up) or, for customer, contact and action type when
-- nothing was picked, as a typed name matched as contained text; dates as 'yyyy-MM-dd' ('' = open).
-- (`Transaction #` is quoted with backticks: db/load.sh's mysql client would take the # inside
-- brackets for the start of a comment.)
-- Attachment = an uploaded file exists (erp_Attachment: note id for sales notes, ref type 33 and
-- id for request/returns, cpa ref id and type S for signatures), as spwm_getUploadedImages reads them.
--
-- Monitoring layouts and filters belong to a company, module, transaction type and user;
-- spwm_LoadMonitoringLayout lists them (mlh_seq 0), returns the user's default (mlh_default 1)
-- or one layout; fk_cmp_seq and mlh_Seq are its first two columns (the delete reads column 1).

DELIMITER //

-- " AND (<fragment>)" for a caller's WHERE fragment, '' when there is none.
CREATE FUNCTION wm_AndFragment(p_fragment LONGTEXT) RETURNS LONGTEXT DETERMINISTIC
    RETURN IF(TRIM(IFNULL(p_fragment, '')) = '', '', CONCAT(' AND (', sqlserver_fragment(p_fragment), ')'))
//

-- ---------------------------------------------------------------------------------------------
-- Uploaded images inquiry: look-ups
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetHelpCompany(IN strCodes VARCHAR(8000), IN strUserName VARCHAR(128), IN strAnd VARCHAR(8000), IN intMultiSelect INT)
BEGIN
    DECLARE v_text VARCHAR(8000) DEFAULT IF(IFNULL(intMultiSelect, 0) = 1, '', IFNULL(strCodes, ''));
    SET @wm_sql = CONCAT('SELECT c.cmp_code1 AS Code, c.cmp_name1 AS Name, c.cmp_seq AS Seq FROM erp_Company c ',
                         'WHERE wm_Contains(CONCAT(c.cmp_code1, '' '', c.cmp_name1), ?)', wm_AndFragment(strAnd),
                         ' ORDER BY c.cmp_code1');
    PREPARE wm_stmt FROM @wm_sql;
    EXECUTE wm_stmt USING v_text;
    DEALLOCATE PREPARE wm_stmt;
END
//

CREATE PROCEDURE spwm_GetHelpCustomer(IN strCodes VARCHAR(8000), IN strAnd VARCHAR(8000), IN intMultiSelect INT)
BEGIN
    DECLARE v_text VARCHAR(8000) DEFAULT IF(IFNULL(intMultiSelect, 0) = 1, '', IFNULL(strCodes, ''));
    SET @wm_sql = CONCAT('SELECT rpaux.aux_name AS Name, rpaux.aux_id AS ID, cust.cust_cmp_seq AS [Company Seq] ',
                         'FROM erp_Customer cust JOIN erp_Aux rpaux ON rpaux.aux_id = cust.cust_aux_id ',
                         'WHERE wm_Contains(CONCAT(rpaux.aux_id, '' '', rpaux.aux_name), ?)', wm_AndFragment(strAnd),
                         ' ORDER BY rpaux.aux_name, rpaux.aux_id');
    PREPARE wm_stmt FROM @wm_sql;
    EXECUTE wm_stmt USING v_text;
    DEALLOCATE PREPARE wm_stmt;
END
//

CREATE PROCEDURE spwm_GetHelpContacts(IN strCodes VARCHAR(8000), IN strAnd VARCHAR(8000), IN intMultiSelect INT)
BEGIN
    DECLARE v_text VARCHAR(8000) DEFAULT IF(IFNULL(intMultiSelect, 0) = 1, '', IFNULL(strCodes, ''));
    SET @wm_sql = CONCAT('SELECT cct.cct_name AS Name, cct.cct_serial AS Serial, cct.cct_aux_id AS CustomerID, ',
                         'rpaux.aux_name AS Customer ',
                         'FROM erp_CustomerContact cct JOIN erp_Aux rpaux ON rpaux.aux_id = cct.cct_aux_id ',
                         'WHERE wm_Contains(CONCAT(cct.cct_serial, '' '', cct.cct_name), ?)', wm_AndFragment(strAnd),
                         ' ORDER BY cct.cct_name, cct.cct_serial');
    PREPARE wm_stmt FROM @wm_sql;
    EXECUTE wm_stmt USING v_text;
    DEALLOCATE PREPARE wm_stmt;
END
//

CREATE PROCEDURE spwm_GetHelpActionTypes(IN strCodes VARCHAR(8000), IN strAnd VARCHAR(8000), IN intMultiSelect INT)
BEGIN
    DECLARE v_text VARCHAR(8000) DEFAULT IF(IFNULL(intMultiSelect, 0) = 1, '', IFNULL(strCodes, ''));
    SET @wm_sql = CONCAT('SELECT sat.sat_name AS Name, sat.sat_code AS Code, sat.sat_cmp_seq AS [Company Seq] ',
                         'FROM erp_SalesActionType sat ',
                         'WHERE wm_Contains(CONCAT(sat.sat_code, '' '', sat.sat_name), ?)', wm_AndFragment(strAnd),
                         ' ORDER BY sat.sat_name, sat.sat_cmp_seq');
    PREPARE wm_stmt FROM @wm_sql;
    EXECUTE wm_stmt USING v_text;
    DEALLOCATE PREPARE wm_stmt;
END
//

-- The users who add transactions: the program's users and the mobile profiles (User is the name
-- the transactions carry in their added-by column).
CREATE PROCEDURE spwm_getHelpUser(IN strCodes VARCHAR(8000), IN strAnd VARCHAR(8000), IN intMultiSelect INT)
BEGIN
    DECLARE v_text VARCHAR(8000) DEFAULT IF(IFNULL(intMultiSelect, 0) = 1, '', IFNULL(strCodes, ''));
    SET @wm_sql = CONCAT('SELECT u.UserName, u.[User] FROM (',
                         'SELECT usr.usrname AS UserName, usr.usrname AS [User] FROM sd_Users usr WHERE usr.issqlrole = 0 ',
                         'UNION SELECT TRIM(CONCAT(IFNULL(rg.rg_firstname, ''''), '' '', IFNULL(rg.rg_lastname, ''''))), rg.rg_username ',
                         'FROM swm_RegistrationsProfiles rg WHERE IFNULL(rg.rg_username, '''') <> '''') u ',
                         'WHERE wm_Contains(CONCAT(u.[User], '' '', u.UserName), ?)', wm_AndFragment(strAnd),
                         ' ORDER BY u.[User]');
    PREPARE wm_stmt FROM @wm_sql;
    EXECUTE wm_stmt USING v_text;
    DEALLOCATE PREPARE wm_stmt;
END
//

-- ---------------------------------------------------------------------------------------------
-- Uploaded images inquiry: sales notes (TrxType 0), request/returns (1), signatures
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetSalesNotesRequestReturnInquiry(
    IN TrxType INT, IN CmpSeq VARCHAR(8000), IN DateFrom VARCHAR(30), IN DateTill VARCHAR(30),
    IN ActionDateFrom VARCHAR(30), IN ActionDateTill VARCHAR(30), IN TypesCmp VARCHAR(8000), IN Types VARCHAR(8000),
    IN CustomersCmp VARCHAR(8000), IN Customers VARCHAR(8000), IN Users VARCHAR(8000),
    IN ContactsCustomers VARCHAR(8000), IN Contacts VARCHAR(8000))
BEGIN
    DECLARE v_from DATETIME DEFAULT IF(IFNULL(DateFrom, '') = '', NULL, CAST(DateFrom AS DATETIME));
    DECLARE v_till DATETIME DEFAULT IF(IFNULL(DateTill, '') = '', NULL, CAST(DateTill AS DATETIME));
    DECLARE v_afrom DATETIME DEFAULT IF(IFNULL(ActionDateFrom, '') = '', NULL, CAST(ActionDateFrom AS DATETIME));
    DECLARE v_atill DATETIME DEFAULT IF(IFNULL(ActionDateTill, '') = '', NULL, CAST(ActionDateTill AS DATETIME));

    IF IFNULL(TrxType, 0) = 1 THEN
        SELECT 1 AS [Type], rr.rr_cmp_seq AS cmp_seq, c.cmp_name1 AS Company, c.cmp_code1 AS [Company Code],
               rr.rr_id AS Id, rr.rr_id AS `Transaction #`, rr.rr_adduser AS [User], cu.aux_name AS [Customer Name],
               rr.rr_aux_id AS [Aux Id], rr.rr_date AS [Date], cura.cura_code1 AS Currency,
               rr.rr_cura_seq AS [Currency Seq], cura.cura_dec AS [Currency Dec], rr.rr_net AS Net,
               rr.rr_netfl AS NetFl, rr.rr_netsl AS NetSl, rr.rr_disc AS Disc, rr.rr_vat AS Vat, rr.rr_remark AS Remark,
               wm_Bit(EXISTS (SELECT 1 FROM erp_Attachment a
                               WHERE a.att_cmp_seq = rr.rr_cmp_seq AND a.att_tra_ref_type = 33
                                 AND a.att_tra_ref_id = rr.rr_id AND a.att_type = 'A')) AS Attachment,
               rr.rr_status AS [Status],
               CASE rr.rr_status WHEN 0 THEN 'Pending' WHEN 1 THEN 'Approved' WHEN 2 THEN 'Rejected'
                    WHEN 3 THEN 'Processed' ELSE '' END AS [Status Description],
               1 AS Cnt
          FROM erp_RequestReturn rr
          JOIN erp_Company c ON c.cmp_seq = rr.rr_cmp_seq
          LEFT JOIN erp_Aux cu ON cu.aux_id = rr.rr_aux_id
          LEFT JOIN erp_Currency cura ON cura.cura_seq = rr.rr_cura_seq
         WHERE (IFNULL(CmpSeq, '') = '' OR wm_InList(rr.rr_cmp_seq, CmpSeq))
           AND wm_InDays(rr.rr_date, v_from, v_till)
           AND (IFNULL(Customers, '') = ''
                OR (IFNULL(CustomersCmp, '') <> '' AND wm_InList(rr.rr_aux_id, Customers))
                OR (IFNULL(CustomersCmp, '') = '' AND wm_Contains(cu.aux_name, Customers)))
           AND (IFNULL(Users, '') = '' OR wm_InList(rr.rr_adduser, Users))
         ORDER BY rr.rr_date DESC, rr.rr_id DESC;
    ELSE
        SELECT 0 AS [Type], sn.sn_cmp_seq AS cmp_seq, c.cmp_name1 AS Company, c.cmp_code1 AS [Company Code],
               sn.sn_id AS Id, sn.sn_id AS `Transaction #`, sn.sn_adduser AS [User], cu.aux_name AS [Customer Name],
               sn.sn_aux_id AS [Aux Id], sn.sn_date AS [Date], sn.sn_action_date AS [Action Date], sn.sn_title AS Title,
               sat.sat_name AS [Action Type], sn.sn_time_spent AS [Time Spent], sn.sn_note AS Note,
               cct.cct_name AS [Contact Name], sn.sn_cct_serial AS [Contact Id],
               wm_Bit(EXISTS (SELECT 1 FROM erp_Attachment a
                               WHERE a.att_cmp_seq = sn.sn_cmp_seq AND a.att_cust_note_id = sn.sn_id
                                 AND a.att_type IN ('A', 'V'))) AS Attachment,
               sn.sn_status AS [Status],
               CASE sn.sn_status WHEN 0 THEN 'Pending' WHEN 1 THEN 'Approved' WHEN 2 THEN 'Rejected'
                    WHEN 3 THEN 'Processed' ELSE '' END AS [Status Description],
               1 AS Cnt
          FROM erp_SalesNote sn
          JOIN erp_Company c ON c.cmp_seq = sn.sn_cmp_seq
          LEFT JOIN erp_Aux cu ON cu.aux_id = sn.sn_aux_id
          LEFT JOIN erp_SalesActionType sat ON sat.sat_cmp_seq = sn.sn_cmp_seq AND sat.sat_code = sn.sn_sat_code
          LEFT JOIN erp_CustomerContact cct ON cct.cct_serial = sn.sn_cct_serial
         WHERE (IFNULL(CmpSeq, '') = '' OR wm_InList(sn.sn_cmp_seq, CmpSeq))
           AND wm_InDays(sn.sn_date, v_from, v_till)
           AND (v_afrom IS NULL AND v_atill IS NULL OR wm_InDays(sn.sn_action_date, v_afrom, v_atill))
           AND (IFNULL(Customers, '') = ''
                OR (IFNULL(CustomersCmp, '') <> '' AND wm_InList(sn.sn_aux_id, Customers))
                OR (IFNULL(CustomersCmp, '') = '' AND wm_Contains(cu.aux_name, Customers)))
           AND (IFNULL(Types, '') = ''
                OR (IFNULL(TypesCmp, '') <> '' AND wm_InList(sn.sn_sat_code, Types) AND wm_InList(sn.sn_cmp_seq, TypesCmp))
                OR (IFNULL(TypesCmp, '') = '' AND wm_Contains(sat.sat_name, Types)))
           AND (IFNULL(Contacts, '') = ''
                OR (IFNULL(ContactsCustomers, '') <> '' AND wm_InList(sn.sn_cct_serial, Contacts))
                OR (IFNULL(ContactsCustomers, '') = '' AND wm_Contains(cct.cct_name, Contacts)))
           AND (IFNULL(Users, '') = '' OR wm_InList(sn.sn_adduser, Users))
         ORDER BY sn.sn_date DESC, sn.sn_id DESC;
    END IF;
END
//

-- The signed delivery orders; strCustAuxid: a quoted id list, or a typed customer name.
CREATE PROCEDURE spwm_GetSignatures(IN strCmpSeq VARCHAR(8000), IN strCustAuxid VARCHAR(8000))
BEGIN
    SELECT d.do_id AS Sequence, 2 AS [Type], d.do_signature_file AS [Signature File Name],
           c.cmp_code1 AS [Company Code], c.cmp_name1 AS [Company Name], d.do_aux_id AS [Customer ID],
           cu.aux_name AS [Customer Name], d.do_id AS [Delivery Order ID],
           wm_Bit(EXISTS (SELECT 1 FROM erp_Attachment a
                           WHERE a.att_cmp_seq = d.do_cmp_seq AND a.att_cpa_ref_id = d.do_id AND a.att_type = 'S')) AS Attachment
      FROM erp_DeliveryOrder d
      JOIN erp_Company c ON c.cmp_seq = d.do_cmp_seq
      LEFT JOIN erp_Aux cu ON cu.aux_id = d.do_aux_id
     WHERE IFNULL(d.do_signature_file, '') <> ''
       AND (IFNULL(strCmpSeq, '') = '' OR wm_InList(d.do_cmp_seq, strCmpSeq))
       AND (IFNULL(strCustAuxid, '') = ''
            OR (LEFT(TRIM(strCustAuxid), 1) IN ('''', '(') AND wm_InList(d.do_aux_id, strCustAuxid))
            OR (LEFT(TRIM(strCustAuxid), 1) NOT IN ('''', '(') AND wm_Contains(cu.aux_name, strCustAuxid)))
     ORDER BY d.do_id DESC;
END
//

-- ---------------------------------------------------------------------------------------------
-- Monitoring layouts
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetMonitoringLayoutHelp(IN fk_cmp_seq INT, IN mlh_Module INT, IN mlh_TrxType INT,
                                              IN mlh_User VARCHAR(128), IN mlh_Name VARCHAR(100))
BEGIN
    SELECT l.mlh_Seq AS Sequence, l.mlh_name AS Name, l.mlh_description AS Description, l.mlh_default AS [Default]
      FROM swt_MonitoringLayoutHeader l
     WHERE l.fk_cmp_seq = fk_cmp_seq AND l.mlh_Module = mlh_Module AND l.mlh_TrxType = mlh_TrxType
       AND l.mlh_User = mlh_User AND wm_Contains(l.mlh_name, mlh_Name)
     ORDER BY l.mlh_name;
END
//

CREATE PROCEDURE spwm_SaveMonitoringLayout(
    IN fk_cmp_seq INT, IN mlh_Seq INT, IN mlh_Module INT, IN mlh_TrxType INT, IN mlh_name VARCHAR(100),
    IN mlh_description VARCHAR(250), IN mlh_User VARCHAR(128), IN mlh_originalUser VARCHAR(128),
    IN mlh_layout LONGBLOB, IN mlh_gridLayout LONGBLOB, IN mlh_default TINYINT(1), IN mlh_addUser VARCHAR(128),
    IN mlh_addDate DATETIME, IN mlh_updateUser VARCHAR(128), IN mlh_updateDate DATETIME)
BEGIN
    IF IFNULL(mlh_default, 0) <> 0 THEN
        UPDATE swt_MonitoringLayoutHeader l
           SET l.mlh_default = 0
         WHERE l.fk_cmp_seq = fk_cmp_seq AND l.mlh_Module = mlh_Module AND l.mlh_TrxType = mlh_TrxType
           AND l.mlh_User = mlh_User AND l.mlh_Seq <> mlh_Seq;
    END IF;
    IF EXISTS (SELECT 1 FROM swt_MonitoringLayoutHeader l WHERE l.fk_cmp_seq = fk_cmp_seq AND l.mlh_Seq = mlh_Seq) THEN
        UPDATE swt_MonitoringLayoutHeader l
           SET l.mlh_Module = mlh_Module, l.mlh_TrxType = mlh_TrxType, l.mlh_name = mlh_name,
               l.mlh_description = mlh_description, l.mlh_User = mlh_User, l.mlh_layout = mlh_layout,
               l.mlh_gridLayout = mlh_gridLayout, l.mlh_default = IFNULL(mlh_default, 0) <> 0,
               l.mlh_updateUser = mlh_updateUser, l.mlh_updateDate = IFNULL(mlh_updateDate, NOW())
         WHERE l.fk_cmp_seq = fk_cmp_seq AND l.mlh_Seq = mlh_Seq;
    ELSE
        INSERT INTO swt_MonitoringLayoutHeader (fk_cmp_seq, mlh_Seq, mlh_Module, mlh_TrxType, mlh_name, mlh_description,
                                                mlh_User, mlh_originalUser, mlh_layout, mlh_gridLayout, mlh_default,
                                                mlh_addUser, mlh_addDate, mlh_updateUser, mlh_updateDate)
        VALUES (fk_cmp_seq, mlh_Seq, mlh_Module, mlh_TrxType, mlh_name, mlh_description, mlh_User,
                IFNULL(mlh_originalUser, mlh_User), mlh_layout, mlh_gridLayout, IFNULL(mlh_default, 0) <> 0,
                mlh_addUser, IFNULL(mlh_addDate, NOW()), mlh_updateUser, IFNULL(mlh_updateDate, NOW()));
    END IF;
END
//

CREATE PROCEDURE spwm_LoadMonitoringLayout(IN fk_cmp_seq INT, IN mlh_Module INT, IN mlh_TrxType INT,
                                           IN mlh_User VARCHAR(128), IN mlh_default TINYINT(1), IN mlh_seq INT)
BEGIN
    SELECT l.fk_cmp_seq, l.mlh_Seq, l.mlh_Module, l.mlh_TrxType, l.mlh_name, l.mlh_description, l.mlh_default,
           l.mlh_User, l.mlh_originalUser, l.mlh_layout, l.mlh_gridLayout, l.mlh_addUser, l.mlh_addDate,
           l.mlh_updateUser, l.mlh_updateDate
      FROM swt_MonitoringLayoutHeader l
     WHERE l.fk_cmp_seq = fk_cmp_seq AND l.mlh_Module = mlh_Module AND l.mlh_TrxType = mlh_TrxType
       AND (CASE WHEN IFNULL(mlh_seq, 0) <> 0 THEN l.mlh_Seq = mlh_seq
                 WHEN IFNULL(mlh_default, 0) <> 0 THEN l.mlh_User = mlh_User AND l.mlh_default = 1
                 ELSE l.mlh_User = mlh_User END)
     ORDER BY l.mlh_name, l.mlh_Seq;
END
//

-- Exist = 1 when another layout of the user (same company, module and transaction type) has the name.
CREATE PROCEDURE spwm_CheckDuplicateMonitoringLayout(IN fk_cmp_seq INT, IN mlh_Module INT, IN mlh_TrxType INT,
                                                     IN mlh_name VARCHAR(100), IN mlh_User VARCHAR(128), IN mlh_Seq INT)
BEGIN
    SELECT CAST(EXISTS (SELECT 1 FROM swt_MonitoringLayoutHeader l
                         WHERE l.fk_cmp_seq = fk_cmp_seq AND l.mlh_Module = mlh_Module AND l.mlh_TrxType = mlh_TrxType
                           AND l.mlh_User = mlh_User AND TRIM(l.mlh_name) = TRIM(mlh_name)
                           AND l.mlh_Seq <> IFNULL(mlh_Seq, 0)) AS INT) AS Exist;
END
//

CREATE PROCEDURE spwm_DeleteMonitoringLayout(IN fk_cmp_seq INT, IN mlh_seq INT, IN mlh_Module INT, IN mlh_TrxType INT)
BEGIN
    DELETE FROM swt_MonitoringLayoutHeader
     WHERE swt_MonitoringLayoutHeader.fk_cmp_seq = fk_cmp_seq AND swt_MonitoringLayoutHeader.mlh_Seq = mlh_seq
       AND swt_MonitoringLayoutHeader.mlh_Module = mlh_Module AND swt_MonitoringLayoutHeader.mlh_TrxType = mlh_TrxType;
END
//

-- ---------------------------------------------------------------------------------------------
-- Monitoring filter sets
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetMonitoringFilteringHelp(IN fk_cmp_seq INT, IN mlh_Module INT, IN mlh_TrxType INT,
                                                 IN mlh_User VARCHAR(128), IN mlh_Name VARCHAR(100))
BEGIN
    SELECT f.mf_Seq AS Sequence, f.mf_name AS Name, f.mf_description AS Description
      FROM swt_MonitoringFiltering f
     WHERE f.fk_cmp_seq = fk_cmp_seq AND f.mf_Module = mlh_Module AND f.mf_TrxType = mlh_TrxType
       AND f.mf_User = mlh_User AND wm_Contains(f.mf_name, mlh_Name)
     ORDER BY f.mf_name;
END
//

CREATE PROCEDURE spwm_SaveMonitoringFiltering(
    IN fk_cmp_seq INT, IN mf_Seq INT, IN mf_Module INT, IN mf_TrxType INT, IN mf_name VARCHAR(100),
    IN mf_description VARCHAR(250), IN mf_User VARCHAR(128), IN mf_originalUser VARCHAR(128), IN mf_Filters LONGTEXT,
    IN mf_FiltersDisplay LONGTEXT, IN mf_DbFields LONGTEXT, IN mf_DbDataArea LONGTEXT, IN mf_addUser VARCHAR(128),
    IN mf_addDate DATETIME, IN mf_updateUser VARCHAR(128), IN mf_updateDate DATETIME)
BEGIN
    IF EXISTS (SELECT 1 FROM swt_MonitoringFiltering f WHERE f.fk_cmp_seq = fk_cmp_seq AND f.mf_Seq = mf_Seq) THEN
        UPDATE swt_MonitoringFiltering f
           SET f.mf_Module = mf_Module, f.mf_TrxType = mf_TrxType, f.mf_name = IFNULL(mf_name, ''),
               f.mf_description = IFNULL(mf_description, ''), f.mf_User = IFNULL(mf_User, ''),
               f.mf_Filters = IFNULL(mf_Filters, ''), f.mf_FiltersDisplay = IFNULL(mf_FiltersDisplay, ''),
               f.mf_DbFields = IFNULL(mf_DbFields, ''), f.mf_DbDataArea = mf_DbDataArea,
               f.mf_updateUser = IFNULL(mf_updateUser, ''), f.mf_updateDate = IFNULL(mf_updateDate, NOW())
         WHERE f.fk_cmp_seq = fk_cmp_seq AND f.mf_Seq = mf_Seq;
    ELSE
        INSERT INTO swt_MonitoringFiltering (fk_cmp_seq, mf_Seq, mf_Module, mf_TrxType, mf_name, mf_description, mf_User,
                                             mf_originalUser, mf_Filters, mf_FiltersDisplay, mf_DbFields, mf_DbDataArea,
                                             mf_addUser, mf_addDate, mf_updateUser, mf_updateDate)
        VALUES (fk_cmp_seq, mf_Seq, mf_Module, mf_TrxType, IFNULL(mf_name, ''), IFNULL(mf_description, ''),
                IFNULL(mf_User, ''), IFNULL(mf_originalUser, IFNULL(mf_User, '')), IFNULL(mf_Filters, ''),
                IFNULL(mf_FiltersDisplay, ''), IFNULL(mf_DbFields, ''), mf_DbDataArea, IFNULL(mf_addUser, ''),
                IFNULL(mf_addDate, NOW()), IFNULL(mf_updateUser, ''), IFNULL(mf_updateDate, NOW()));
    END IF;
END
//

CREATE PROCEDURE spwm_LoadMonitoringFiltering(IN fk_cmp_seq INT, IN mf_Module INT, IN mf_TrxType INT,
                                              IN mf_User VARCHAR(128), IN mf_seq INT)
BEGIN
    SELECT f.fk_cmp_seq, f.mf_Seq, f.mf_Module, f.mf_TrxType, f.mf_name, f.mf_description, f.mf_User,
           f.mf_originalUser, f.mf_Filters, f.mf_FiltersDisplay, f.mf_DbFields, f.mf_DbDataArea, f.mf_addUser,
           f.mf_addDate, f.mf_updateUser, f.mf_updateDate
      FROM swt_MonitoringFiltering f
     WHERE f.fk_cmp_seq = fk_cmp_seq AND f.mf_Module = mf_Module AND f.mf_TrxType = mf_TrxType
       AND (CASE WHEN IFNULL(mf_seq, 0) <> 0 THEN f.mf_Seq = mf_seq ELSE f.mf_User = mf_User END)
     ORDER BY f.mf_name, f.mf_Seq;
END
//

-- ---------------------------------------------------------------------------------------------
-- The desktop sub-modules (executables) a user may start: an administrator all, others those
-- where the user or the role may view a menu in the company.
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spsdn_getmenumodule(IN cmp DECIMAL(18,0), IN usrname VARCHAR(128), IN rolename VARCHAR(128))
BEGIN
    SELECT s.smod_id AS smd_id, s.smod_name AS smd_name, s.smod_path AS smd_path, s.smod_ExeType AS ExeType
      FROM sdn_SubModules s
     WHERE s.smod_IsMobile = 0 AND IFNULL(s.smod_path, '') <> ''
       AND (EXISTS (SELECT 1 FROM sd_Users u WHERE u.usrname = usrname AND u.issqlrole = 0 AND u.usr_IsAdmin = 1)
            OR EXISTS (SELECT 1 FROM sdn_Menus m
                         JOIN sdn_MenuSecurity sec ON sec.fk_mnu_id = m.mnu_id AND sec.sec_cmp_seq = cmp
                        WHERE m.fk_smod_id = s.smod_id AND sec.sec_viewing = 1
                          AND ((sec.sec_type = 0 AND sec.sec_code = usrname)
                               OR (sec.sec_type = 1 AND sec.sec_code = IFNULL(rolename, '')))))
     ORDER BY s.smod_order, s.smod_id;
END
//

-- ---------------------------------------------------------------------------------------------
-- Salesman check-in report (R1): the data source (report layout rptdatasrc)
-- ---------------------------------------------------------------------------------------------
-- strCompanySeq, strTrxType: comma lists ('' / NULL = all types); intSalAuxId, intAuxId: NULL or
-- 0 = all; dtFrom .. dtTill: days. Duration: minutes since the salesman's check-in at the same
-- customer, on a check-out row.
CREATE PROCEDURE spwm_rptSalesmanLocation(IN strCompanySeq VARCHAR(8000), IN strTrxType VARCHAR(8000), IN intSalAuxId INT,
                                          IN intAuxId INT, IN dtFrom DATETIME, IN dtTill DATETIME)
BEGIN
    SELECT ROW_NUMBER() OVER (ORDER BY s.sio_date, s.sio_seq) AS RowNum, s.sio_seq, s.sio_user, s.sio_date, s.sio_type,
           s.sio_locationName, s.sio_longitude, s.sio_latitude,
           CASE WHEN s.sio_type = 'CheckOut' AND s.prev_type = 'CheckIn'
                THEN TIMESTAMPDIFF(MINUTE, s.prev_date, s.sio_date) END AS Duration,
           s.fk_salauxid, s.fk_auxid
      FROM (SELECT x.*,
                   LAG(x.sio_type) OVER (PARTITION BY x.fk_salauxid, x.fk_auxid ORDER BY x.sio_date, x.sio_seq) AS prev_type,
                   LAG(x.sio_date) OVER (PARTITION BY x.fk_salauxid, x.fk_auxid ORDER BY x.sio_date, x.sio_seq) AS prev_date
              FROM erp_SalesmanCheckInOut x
             WHERE (IFNULL(strCompanySeq, '') = '' OR wm_InList(x.sio_cmp_seq, strCompanySeq))
               AND (IFNULL(intSalAuxId, 0) = 0 OR x.fk_salauxid = intSalAuxId)
               AND (IFNULL(intAuxId, 0) = 0 OR x.fk_auxid = intAuxId)
               AND wm_InDays(x.sio_date, dtFrom, dtTill)) s
     WHERE IFNULL(strTrxType, '') = '' OR wm_InList(s.sio_type, strTrxType)
     ORDER BY s.sio_date, s.sio_seq;
END
//

-- ---------------------------------------------------------------------------------------------
-- Offline sync history (R3): intCmpSeq 0 = all, intSend -1 all / 0 get / 1 send, days
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_rptOfflineSyncHistory(IN intCmpSeq INT, IN strUsername VARCHAR(50), IN intSend INT,
                                            IN dtFromDate DATETIME, IN dtTillDate DATETIME)
BEGIN
    SELECT sh.fk_rg_id, p.rg_username, p.rg_firstname, p.rg_lastname, p.rg_email,
           CAST(sh.fk_cmp_seq AS CHAR(50)) AS cmp_seq, c.cmp_code1 AS code1, c.cmp_name1 AS name1,
           sh.fk_aux_id, a.aux_name AS name, sh.sh_date, sh.sh_send,
           CASE WHEN sh.sh_send = 1 THEN 'Send' ELSE 'Get' END AS sh_sendDisplay
      FROM swm_OfflineSyncHistory sh
      LEFT JOIN swm_RegistrationsProfiles p ON p.rg_id = sh.fk_rg_id
      LEFT JOIN erp_Company c ON c.cmp_seq = sh.fk_cmp_seq
      LEFT JOIN erp_Aux a ON a.aux_id = sh.fk_aux_id
     WHERE (IFNULL(intCmpSeq, 0) = 0 OR sh.fk_cmp_seq = intCmpSeq)
       AND wm_Contains(p.rg_username, strUsername)
       AND (IFNULL(intSend, -1) = -1 OR sh.sh_send = intSend)
       AND wm_InDays(sh.sh_date, dtFromDate, dtTillDate)
     ORDER BY sh.sh_date DESC, sh.sh_id DESC;
END
//

-- ---------------------------------------------------------------------------------------------
-- Login history (R4): intCmpSeq 0 = all, strApp '' = all, days
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_LoginHistory(IN intCmpSeq DECIMAL(18,0), IN dtFromDate DATETIME, IN dtTillDate DATETIME,
                                   IN strUsername VARCHAR(100), IN strApp VARCHAR(100))
BEGIN
    SELECT CAST(lh.lh_seq AS DECIMAL(18,0)) AS lh_seq, lh.lh_date, lh.lh_username, lh.fk_rg_id, lh.fk_cmp_seq,
           lh.lh_deviceToken, lh.lh_deviceType, lh.lh_deviceName, lh.lh_deviceId, lh.lh_app, lh.lh_appVersion,
           lh.lh_event
      FROM swm_LoginHistory lh
     WHERE (IFNULL(intCmpSeq, 0) = 0 OR lh.fk_cmp_seq = intCmpSeq)
       AND wm_InDays(lh.lh_date, dtFromDate, dtTillDate)
       AND wm_Contains(lh.lh_username, strUsername)
       AND (IFNULL(strApp, '') = '' OR lh.lh_app = strApp)
     ORDER BY lh.lh_date DESC, lh.lh_seq DESC;
END
//

-- Deletes the rows spwm_LoginHistory lists with the same filter; returns how many.
CREATE PROCEDURE spwm_DeleteLoginHistory(IN intCmpSeq DECIMAL(18,0), IN dtFromDate DATETIME, IN dtTillDate DATETIME,
                                         IN strUsername VARCHAR(100), IN strApp VARCHAR(100))
BEGIN
    DELETE FROM swm_LoginHistory
     WHERE (IFNULL(intCmpSeq, 0) = 0 OR fk_cmp_seq = intCmpSeq)
       AND wm_InDays(lh_date, dtFromDate, dtTillDate)
       AND wm_Contains(lh_username, strUsername)
       AND (IFNULL(strApp, '') = '' OR lh_app = strApp);
    SELECT ROW_COUNT() AS DeletedRows;
END
//

DELIMITER ;
