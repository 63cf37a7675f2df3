-- Procedures of the ShelfDor menu (notes/jobs.md §9: stock-count item templates, the shelf-stock
-- counts received from the mobiles and their comparison) and of the Tools menu (§10: VDRA data
-- by month, the SellDor diagnostic). Conventions: the header of 30-core-procs.sql; wm_Bit,
-- wm_InList, wm_Contains and wm_InDays come from 43-transaction-procs.sql.
--
-- Templates: a template is kept per customer category, customer or activity, as the company
-- parameter par_ShelfStockCountTemplateBy says (0, 1, 2). Its lines arrive as the JSON TVP
-- @dtShelfStockTemplateDetail (RS spwm_FillShelfStockTemplateDetail rows) and replace the stored
-- ones: a line keeps its std_seq, new lines (negative std_seq, -1 first) get the next free ones.
--   spwm_CheckDuplicateShelfStockTemplate   one row per other template of the company for the same
--                                           category / customer / activity and currency; column 0
--                                           (Template) names it: "<seq> - <description>"
--   spwm_FillShelfStockTemplateDetailByCatalog
--                                           the lines sent, then the catalogue items not yet among them
--                                           (erp_ItemCatalog of the customer, else of the category; with
--                                           neither, every unblocked e-shop item) as new lines: qty 0,
--                                           negative std_seq below the lines'
-- Counts: spwm_GetShelfStockTrx lists the counts of a customer, one row per count, totalQty = the
-- quantity of its lines matching the brand / family / type filters (the filter values are echoed in
-- the brand, family and type columns); with an item filter, counts without a matching line are left
-- out. spwm_CompareShelfStockTrx: one row per item and unit of up to three counts (slot 0 = unused).
--
-- Diagnostic (RS spwm_getDiagnostic): each finding is a row strMessage, strDiagType (Error, Warning,
-- Info), ErrorFound (1 on an Error row). Errors come first; when there is none, the first row is the
-- Info row saying the check passed (ErrorFound 0), which is what the screen's log in tests.
--
-- VDRA: spwm_getVdraByMonth counts the VDRA rows per year and month of the months from .. till
-- (deleted: the screen's tick, False); spwm_DeleteVdraByMonths deletes the months of the JSON TVP
-- @dtVdraMonths (those rows, deleted true).

DELIMITER //

-- ---------------------------------------------------------------------------------------------
-- Stock-count item templates
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_FillShelfStockTemplateHeader(IN intCmpSeq DECIMAL(18,0), IN intCurrentID DECIMAL(18,0), IN intNavType INT)
BEGIN
    DECLARE v_seq INT;
    SET v_seq = CASE intNavType
        WHEN 1 THEN (SELECT MIN(h.sth_seq) FROM swm_ShelfStockTemplateHeader h WHERE h.fk_cmp_seq = intCmpSeq)
        WHEN 2 THEN IFNULL((SELECT MAX(h.sth_seq) FROM swm_ShelfStockTemplateHeader h
                             WHERE h.fk_cmp_seq = intCmpSeq AND h.sth_seq < intCurrentID), intCurrentID)
        WHEN 3 THEN IFNULL((SELECT MIN(h.sth_seq) FROM swm_ShelfStockTemplateHeader h
                             WHERE h.fk_cmp_seq = intCmpSeq AND h.sth_seq > intCurrentID), intCurrentID)
        WHEN 4 THEN (SELECT MAX(h.sth_seq) FROM swm_ShelfStockTemplateHeader h WHERE h.fk_cmp_seq = intCmpSeq)
        ELSE intCurrentID END;

    SELECT h.sth_seq, h.fk_cust_aux_id, cu.aux_name AS cust_name, cust.cust_cc_id, ccc.cc_name AS cust_cc_name,
           h.fk_cc_id, cc.cc_name, h.fk_act_id, act.act_name, h.fk_cura_seq, cura.cura_code1, cura.cura_name1,
           cura.cura_dec, h.sth_date, h.sth_desc, h.sth_addUser, h.sth_addDate, h.sth_updUser, h.sth_updDate
      FROM swm_ShelfStockTemplateHeader h
      LEFT JOIN erp_Aux cu ON cu.aux_id = h.fk_cust_aux_id
      LEFT JOIN erp_Customer cust ON cust.cust_cmp_seq = h.fk_cmp_seq AND cust.cust_aux_id = h.fk_cust_aux_id
      LEFT JOIN erp_CustomerCategory ccc ON ccc.cc_id = cust.cust_cc_id
      LEFT JOIN erp_CustomerCategory cc ON cc.cc_id = h.fk_cc_id
      LEFT JOIN erp_Activity act ON act.act_id = h.fk_act_id
      LEFT JOIN erp_Currency cura ON cura.cura_seq = h.fk_cura_seq
     WHERE h.fk_cmp_seq = intCmpSeq AND h.sth_seq = v_seq;
END
//

-- The template's lines replaced by those of the TVP (used by the insert and the update).
CREATE PROCEDURE wm_ReplaceShelfStockTemplateDetail(IN p_cmp_seq INT, IN p_sth_seq INT, IN p_lines LONGTEXT)
BEGIN
    DECLARE v_max INT;
    SELECT GREATEST(IFNULL((SELECT MAX(d.std_seq) FROM swm_ShelfStockTemplateDetail d
                             WHERE d.fk_cmp_seq = p_cmp_seq AND d.fk_sth_seq = p_sth_seq), 0),
                    IFNULL((SELECT MAX(j.std_seq) FROM JSON_TABLE(p_lines, '$[*]' COLUMNS (std_seq INT PATH '$.std_seq')) j), 0))
      INTO v_max;

    DELETE FROM swm_ShelfStockTemplateDetail WHERE fk_cmp_seq = p_cmp_seq AND fk_sth_seq = p_sth_seq;

    INSERT INTO swm_ShelfStockTemplateDetail (fk_cmp_seq, fk_sth_seq, std_seq, fk_ia_item_id, std_item_price, fk_un_code, std_qty)
    SELECT p_cmp_seq, p_sth_seq,
           CASE WHEN j.std_seq > 0 THEN j.std_seq
                ELSE v_max + ROW_NUMBER() OVER (PARTITION BY j.std_seq > 0 ORDER BY j.std_seq DESC, j.ord) END,
           j.fk_ia_item_id, IFNULL(j.std_item_price, 0), j.fk_un_code, IFNULL(j.std_qty, 0)
      FROM JSON_TABLE(p_lines, '$[*]' COLUMNS (
               ord FOR ORDINALITY, std_seq INT PATH '$.std_seq', fk_ia_item_id DECIMAL(18,0) PATH '$.fk_ia_item_id',
               std_item_price DECIMAL(18,4) PATH '$.std_item_price', fk_un_code VARCHAR(5) PATH '$.fk_un_code',
               std_qty DECIMAL(18,4) PATH '$.std_qty')) j
     WHERE j.fk_ia_item_id IS NOT NULL;
END
//

CREATE PROCEDURE spwm_insertShelfStockTemplateHeader(
    IN intCmpSeq DECIMAL(18,0), IN intSthSeq DECIMAL(18,0), IN intCustAuxId INT, IN intCcId INT, IN intActId INT,
    IN intCuraSeq INT, IN dteDate DATETIME, IN strDesc VARCHAR(500), IN dtShelfStockTemplateDetail LONGTEXT)
BEGIN
    CALL wm_ReplaceShelfStockTemplateDetail(intCmpSeq, intSthSeq, dtShelfStockTemplateDetail);
    INSERT INTO swm_ShelfStockTemplateHeader (fk_cmp_seq, sth_seq, fk_cust_aux_id, fk_cc_id, fk_act_id, fk_cura_seq,
                                              sth_date, sth_desc, sth_addUser, sth_addDate)
    VALUES (intCmpSeq, intSthSeq, intCustAuxId, intCcId, intActId, intCuraSeq, dteDate, strDesc,
            LEFT(suser_sname(), 10), NOW());
END
//

CREATE PROCEDURE spwm_updateShelfStockTemplateHeader(
    IN intCmpSeq DECIMAL(18,0), IN intSthSeq DECIMAL(18,0), IN intCustAuxId INT, IN intCcId INT, IN intActId INT,
    IN intCuraSeq INT, IN dteDate DATETIME, IN strDesc VARCHAR(500), IN dtShelfStockTemplateDetail LONGTEXT)
BEGIN
    CALL wm_ReplaceShelfStockTemplateDetail(intCmpSeq, intSthSeq, dtShelfStockTemplateDetail);
    UPDATE swm_ShelfStockTemplateHeader
       SET fk_cust_aux_id = intCustAuxId, fk_cc_id = intCcId, fk_act_id = intActId, fk_cura_seq = intCuraSeq,
           sth_date = dteDate, sth_desc = strDesc, sth_updUser = LEFT(suser_sname(), 10), sth_updDate = NOW()
     WHERE fk_cmp_seq = intCmpSeq AND sth_seq = intSthSeq;
END
//

CREATE PROCEDURE spwm_deleteShelfStockTemplateHeader(IN intCmpSeq DECIMAL(18,0), IN intSeq DECIMAL(18,0))
BEGIN
    DELETE FROM swm_ShelfStockTemplateDetail WHERE fk_cmp_seq = intCmpSeq AND fk_sth_seq = intSeq;
    DELETE FROM swm_ShelfStockTemplateHeader WHERE fk_cmp_seq = intCmpSeq AND sth_seq = intSeq;
END
//

CREATE PROCEDURE spwm_CheckDuplicateShelfStockTemplate(
    IN intCmpSeq DECIMAL(18,0), IN intSthSeq DECIMAL(18,0), IN intCustAuxId INT, IN intCcId INT, IN intActId INT,
    IN intCuraSeq INT, IN dteDate DATETIME, IN strDesc VARCHAR(500))
BEGIN
    SELECT CONCAT(h.sth_seq, ' - ', IFNULL(h.sth_desc, '')) AS Template, h.sth_seq, h.sth_desc
      FROM swm_ShelfStockTemplateHeader h
      LEFT JOIN swm_c_param p ON p.fk_Cmp_Seq = h.fk_cmp_seq
     WHERE h.fk_cmp_seq = intCmpSeq AND h.sth_seq <> IFNULL(intSthSeq, 0)
       AND IFNULL(h.fk_cura_seq, 0) = IFNULL(intCuraSeq, 0)
       AND CASE IFNULL(p.par_ShelfStockCountTemplateBy, 0)
               WHEN 1 THEN h.fk_cust_aux_id = intCustAuxId
               WHEN 2 THEN h.fk_act_id = intActId
               ELSE h.fk_cc_id = intCcId END
     ORDER BY h.sth_seq;
END
//

CREATE PROCEDURE spwm_FillShelfStockTemplateDetail(IN intCmpSeq DECIMAL(18,0), IN intSthseq DECIMAL(18,0))
BEGIN
    SELECT d.fk_sth_seq, d.std_seq, d.fk_ia_item_id, i.ia_item_code, i.ia_name, d.std_item_price, d.fk_un_code, d.std_qty
      FROM swm_ShelfStockTemplateDetail d
      LEFT JOIN erp_Item i ON i.ia_item_id = d.fk_ia_item_id
     WHERE d.fk_cmp_seq = intCmpSeq AND d.fk_sth_seq = intSthseq
     ORDER BY d.std_seq;
END
//

CREATE PROCEDURE spwm_FillShelfStockTemplateDetailByCatalog(
    IN intCmpSeq DECIMAL(18,0), IN intCustAuxId DECIMAL(18,0), IN intCCId DECIMAL(18,0), IN intSthSeq DECIMAL(18,0),
    IN dtShelfStockTemplateDetail LONGTEXT)
BEGIN
    WITH cur AS (
        SELECT j.ord, j.std_seq, j.fk_ia_item_id, j.ia_item_code, j.ia_name, j.std_item_price, j.fk_un_code, j.std_qty
          FROM JSON_TABLE(dtShelfStockTemplateDetail, '$[*]' COLUMNS (
                   ord FOR ORDINALITY, std_seq INT PATH '$.std_seq', fk_ia_item_id DECIMAL(18,0) PATH '$.fk_ia_item_id',
                   ia_item_code VARCHAR(21) PATH '$.ia_item_code', ia_name VARCHAR(100) PATH '$.ia_name',
                   std_item_price DECIMAL(18,4) PATH '$.std_item_price', fk_un_code VARCHAR(5) PATH '$.fk_un_code',
                   std_qty DECIMAL(18,4) PATH '$.std_qty')) j
         WHERE j.std_seq IS NOT NULL),
    cat AS (
        SELECT k.icat_ia_item_id AS item_id, k.icat_un_code AS un_code, k.icat_price AS price,
               ROW_NUMBER() OVER (PARTITION BY k.icat_ia_item_id ORDER BY k.icat_cust_aux_id DESC) AS pick
          FROM erp_ItemCatalog k
         WHERE k.icat_cmp_seq = intCmpSeq
           AND ((IFNULL(intCustAuxId, 0) <> 0 AND k.icat_cust_aux_id = intCustAuxId)
                OR (IFNULL(intCCId, 0) <> 0 AND k.icat_cust_aux_id = 0 AND k.icat_cc_id = intCCId))
        UNION ALL
        SELECT i.ia_item_id, NULL, NULL, 1
          FROM erp_Item i
         WHERE IFNULL(intCustAuxId, 0) = 0 AND IFNULL(intCCId, 0) = 0 AND i.ia_cmp_seq = intCmpSeq),
    added AS (
        SELECT i.ia_item_id, i.ia_item_code, i.ia_name, IFNULL(c.price, IFNULL(i.ia_price, 0)) AS price,
               IFNULL(c.un_code, i.ia_un_code) AS un_code
          FROM cat c
          JOIN erp_Item i ON i.ia_item_id = c.item_id
         WHERE c.pick = 1 AND i.ia_item_blocked = 0 AND i.ia_export_eshop = 1
           AND NOT EXISTS (SELECT 1 FROM cur WHERE cur.fk_ia_item_id = i.ia_item_id
                                               AND IFNULL(cur.fk_un_code, '') = IFNULL(IFNULL(c.un_code, i.ia_un_code), '')))
    SELECT r.fk_sth_seq, r.std_seq, r.fk_ia_item_id, r.ia_item_code, r.ia_name, r.std_item_price, r.fk_un_code, r.std_qty
      FROM (SELECT 0 AS part, cur.ord AS ord, CAST(intSthSeq AS INT) AS fk_sth_seq, cur.std_seq, cur.fk_ia_item_id,
                   IFNULL(cur.ia_item_code, i.ia_item_code) AS ia_item_code, IFNULL(cur.ia_name, i.ia_name) AS ia_name,
                   cur.std_item_price, cur.fk_un_code, cur.std_qty
              FROM cur LEFT JOIN erp_Item i ON i.ia_item_id = cur.fk_ia_item_id
            UNION ALL
            SELECT 1, ROW_NUMBER() OVER (ORDER BY a.ia_item_code, a.ia_item_id), CAST(intSthSeq AS INT),
                   LEAST(IFNULL((SELECT MIN(cur.std_seq) FROM cur), 0), 0)
                       - ROW_NUMBER() OVER (ORDER BY a.ia_item_code, a.ia_item_id),
                   a.ia_item_id, a.ia_item_code, a.ia_name, a.price, a.un_code, 0
              FROM added a) r
     ORDER BY r.part, r.ord;
END
//

CREATE PROCEDURE spwm_deleteShelfStockTemplateDetail(IN intCmpSeq DECIMAL(18,0), IN intChSeq DECIMAL(18,0), IN intSeq DECIMAL(18,0))
BEGIN
    DELETE FROM swm_ShelfStockTemplateDetail WHERE fk_cmp_seq = intCmpSeq AND fk_sth_seq = intChSeq AND std_seq = intSeq;
END
//

-- ---------------------------------------------------------------------------------------------
-- Shelf-stock counts received from the mobiles
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_GetShelfStockTrx(
    IN intCmpSeq INT, IN strUsername VARCHAR(50), IN intAuxId INT, IN dtFromDate DATETIME, IN dtTillDate DATETIME,
    IN intBrId INT, IN strFaCode VARCHAR(9), IN strSfaCode VARCHAR(9), IN strSsfaCode VARCHAR(9),
    IN strTyCode VARCHAR(9), IN strStyCode VARCHAR(9), IN strSstyCode VARCHAR(9))
BEGIN
    DECLARE v_itemFilter INT DEFAULT IFNULL(intBrId, 0) <> 0
        OR CONCAT(IFNULL(strFaCode, ''), IFNULL(strSfaCode, ''), IFNULL(strSsfaCode, ''),
                  IFNULL(strTyCode, ''), IFNULL(strStyCode, ''), IFNULL(strSstyCode, '')) <> '';

    SELECT h.fk_cmp_seq, h.ssh_seq, h.fk_rg_id, p.rg_username, h.fk_cl_aux_id, cl.aux_name AS cl_name, h.fk_cura_seq,
           cura.cura_code1, cura.cura_dec, h.ssh_date, h.ssh_desc,
           NULLIF(IFNULL(intBrId, 0), 0) AS fk_br_id, br.br_name,
           NULLIF(strFaCode, '') AS fk_fa_code, fa.fa_name, NULLIF(strSfaCode, '') AS fk_sfa_code, sfa.fa_name AS sfa_name,
           NULLIF(strSsfaCode, '') AS fk_ssfa_code, ssfa.fa_name AS ssfa_name,
           NULLIF(strTyCode, '') AS fk_ty_code, ty.ty_name, NULLIF(strStyCode, '') AS fk_sty_code, sty.ty_name AS sty_name,
           NULLIF(strSstyCode, '') AS fk_ssty_code, ssty.ty_name AS ssty_name,
           t.totalQty, wm_Bit(0) AS compare, h.fk_sal_aux_id AS salAuxId, sal.aux_name AS salAuxName
      FROM swm_ShelfStockHeader h
      JOIN (SELECT h2.fk_cmp_seq, h2.ssh_seq,
                   IFNULL(SUM(CASE WHEN i.ia_item_id IS NOT NULL THEN d.ssd_qty END), 0) AS totalQty,
                   COUNT(i.ia_item_id) AS nbLines
              FROM swm_ShelfStockHeader h2
              LEFT JOIN swm_ShelfStockDetail d ON d.fk_cmp_seq = h2.fk_cmp_seq AND d.fk_ssh_seq = h2.ssh_seq
              LEFT JOIN erp_Item i ON i.ia_item_id = d.fk_ia_item_id
                   AND (IFNULL(intBrId, 0) = 0 OR i.ia_br_id = intBrId)
                   AND (IFNULL(strFaCode, '') = '' OR i.ia_fa_code LIKE CONCAT(strFaCode, '%'))
                   AND (IFNULL(strSfaCode, '') = '' OR i.ia_fa_code LIKE CONCAT(strSfaCode, '%'))
                   AND (IFNULL(strSsfaCode, '') = '' OR i.ia_fa_code LIKE CONCAT(strSsfaCode, '%'))
                   AND (IFNULL(strTyCode, '') = '' OR i.ia_ty_code LIKE CONCAT(strTyCode, '%'))
                   AND (IFNULL(strStyCode, '') = '' OR i.ia_ty_code LIKE CONCAT(strStyCode, '%'))
                   AND (IFNULL(strSstyCode, '') = '' OR i.ia_ty_code LIKE CONCAT(strSstyCode, '%'))
             WHERE h2.fk_cmp_seq = intCmpSeq
             GROUP BY h2.fk_cmp_seq, h2.ssh_seq) t ON t.fk_cmp_seq = h.fk_cmp_seq AND t.ssh_seq = h.ssh_seq
      LEFT JOIN swm_RegistrationsProfiles p ON p.rg_id = h.fk_rg_id
      LEFT JOIN erp_Aux cl ON cl.aux_id = h.fk_cl_aux_id
      LEFT JOIN erp_Aux sal ON sal.aux_id = h.fk_sal_aux_id
      LEFT JOIN erp_Currency cura ON cura.cura_seq = h.fk_cura_seq
      LEFT JOIN erp_Brand br ON br.br_id = intBrId
      LEFT JOIN erp_Family fa ON fa.fa_cmp_seq = h.fk_cmp_seq AND fa.fa_code = strFaCode
      LEFT JOIN erp_Family sfa ON sfa.fa_cmp_seq = h.fk_cmp_seq AND sfa.fa_code = strSfaCode
      LEFT JOIN erp_Family ssfa ON ssfa.fa_cmp_seq = h.fk_cmp_seq AND ssfa.fa_code = strSsfaCode
      LEFT JOIN erp_Type ty ON ty.ty_cmp_seq = h.fk_cmp_seq AND ty.ty_code = strTyCode
      LEFT JOIN erp_Type sty ON sty.ty_cmp_seq = h.fk_cmp_seq AND sty.ty_code = strStyCode
      LEFT JOIN erp_Type ssty ON ssty.ty_cmp_seq = h.fk_cmp_seq AND ssty.ty_code = strSstyCode
     WHERE h.fk_cmp_seq = intCmpSeq
       AND (IFNULL(intAuxId, 0) = 0 OR h.fk_cl_aux_id = intAuxId)
       AND wm_InDays(h.ssh_date, dtFromDate, dtTillDate)
       AND wm_Contains(p.rg_username, strUsername)
       AND (v_itemFilter = 0 OR t.nbLines > 0)
     ORDER BY h.ssh_date, h.ssh_seq;
END
//

CREATE PROCEDURE spwm_CompareShelfStockTrx(IN intCmpSeq INT, IN intSshSeqTrx1 INT, IN intSshSeqTrx2 INT, IN intSshSeqTrx3 INT)
BEGIN
    WITH l AS (
        SELECT d.fk_ssh_seq, d.fk_ia_item_id, d.fk_un_code, SUM(d.ssd_qty) AS qty, MAX(d.ssd_price) AS price,
               MAX(d.ssd_remark) AS remark, MAX(d.ssd_barcode) AS barcode
          FROM swm_ShelfStockDetail d
         WHERE d.fk_cmp_seq = intCmpSeq
           AND d.fk_ssh_seq IN (IFNULL(intSshSeqTrx1, 0), IFNULL(intSshSeqTrx2, 0), IFNULL(intSshSeqTrx3, 0))
           AND d.fk_ssh_seq <> 0
         GROUP BY d.fk_ssh_seq, d.fk_ia_item_id, d.fk_un_code),
    k AS (SELECT DISTINCT l.fk_ia_item_id, l.fk_un_code FROM l)
    SELECT intCmpSeq AS fk_cmp_seq, i.ia_item_id, i.ia_item_code, i.ia_name, k.fk_un_code AS unCodeTrx,
           h1.ssh_seq AS sshSeqTrx1, h1.ssh_date AS sshDateTrx1, h1.ssh_desc AS sshDescTrx1, h1.fk_cura_seq AS curaSeqTrx1,
           c1.cura_code1 AS curaCodeTrx1, c1.cura_dec AS curaDecTrx1, l1.price AS itemPriceTrx1, l1.qty AS qtyTrx1,
           l1.remark AS remarkTrx1, l1.barcode AS barcodeTrx1, h1.fk_sal_aux_id AS salAuxIdTrx1, s1.aux_name AS salAuxNameTrx1,
           h2.ssh_seq AS sshSeqTrx2, h2.ssh_date AS sshDateTrx2, h2.ssh_desc AS sshDescTrx2, h2.fk_cura_seq AS curaSeqTrx2,
           c2.cura_code1 AS curaCodeTrx2, c2.cura_dec AS curaDecTrx2, l2.price AS itemPriceTrx2, l2.qty AS qtyTrx2,
           l2.remark AS remarkTrx2, l2.barcode AS barcodeTrx2, h2.fk_sal_aux_id AS salAuxIdTrx2, s2.aux_name AS salAuxNameTrx2,
           h3.ssh_seq AS sshSeqTrx3, h3.ssh_date AS sshDateTrx3, h3.ssh_desc AS sshDescTrx3, h3.fk_cura_seq AS curaSeqTrx3,
           c3.cura_code1 AS curaCodeTrx3, c3.cura_dec AS curaDecTrx3, l3.price AS itemPriceTrx3, l3.qty AS qtyTrx3,
           l3.remark AS remarkTrx3, l3.barcode AS barcodeTrx3, h3.fk_sal_aux_id AS salAuxIdTrx3, s3.aux_name AS salAuxNameTrx3
      FROM k
      JOIN erp_Item i ON i.ia_item_id = k.fk_ia_item_id
      LEFT JOIN swm_ShelfStockHeader h1 ON h1.fk_cmp_seq = intCmpSeq AND h1.ssh_seq = intSshSeqTrx1
      LEFT JOIN swm_ShelfStockHeader h2 ON h2.fk_cmp_seq = intCmpSeq AND h2.ssh_seq = intSshSeqTrx2
      LEFT JOIN swm_ShelfStockHeader h3 ON h3.fk_cmp_seq = intCmpSeq AND h3.ssh_seq = intSshSeqTrx3
      LEFT JOIN l l1 ON l1.fk_ssh_seq = h1.ssh_seq AND l1.fk_ia_item_id = k.fk_ia_item_id AND l1.fk_un_code <=> k.fk_un_code
      LEFT JOIN l l2 ON l2.fk_ssh_seq = h2.ssh_seq AND l2.fk_ia_item_id = k.fk_ia_item_id AND l2.fk_un_code <=> k.fk_un_code
      LEFT JOIN l l3 ON l3.fk_ssh_seq = h3.ssh_seq AND l3.fk_ia_item_id = k.fk_ia_item_id AND l3.fk_un_code <=> k.fk_un_code
      LEFT JOIN erp_Currency c1 ON c1.cura_seq = h1.fk_cura_seq
      LEFT JOIN erp_Currency c2 ON c2.cura_seq = h2.fk_cura_seq
      LEFT JOIN erp_Currency c3 ON c3.cura_seq = h3.fk_cura_seq
      LEFT JOIN erp_Aux s1 ON s1.aux_id = h1.fk_sal_aux_id
      LEFT JOIN erp_Aux s2 ON s2.aux_id = h2.fk_sal_aux_id
      LEFT JOIN erp_Aux s3 ON s3.aux_id = h3.fk_sal_aux_id
     ORDER BY i.ia_item_code, k.fk_un_code;
END
//

-- ---------------------------------------------------------------------------------------------
-- VDRA by month
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_getVdraByMonth(IN dtFromDate DATETIME, IN dtTillDate DATETIME)
BEGIN
    SELECT wm_Bit(0) AS deleted, v.vdra_year, v.vdra_month, CAST(COUNT(*) AS INT) AS trxNumber
      FROM swm_Vdra v
     WHERE (dtFromDate IS NULL OR v.vdra_year * 100 + v.vdra_month >= YEAR(dtFromDate) * 100 + MONTH(dtFromDate))
       AND (dtTillDate IS NULL OR v.vdra_year * 100 + v.vdra_month <= YEAR(dtTillDate) * 100 + MONTH(dtTillDate))
     GROUP BY v.vdra_year, v.vdra_month
     ORDER BY v.vdra_year, v.vdra_month;
END
//

CREATE PROCEDURE spwm_DeleteVdraByMonths(IN dtVdraMonths LONGTEXT)
BEGIN
    DELETE FROM swm_Vdra
     WHERE (vdra_year, vdra_month) IN (
           SELECT j.vdra_year, j.vdra_month
             FROM JSON_TABLE(dtVdraMonths, '$[*]' COLUMNS (
                      deleted INT PATH '$.deleted', vdra_year INT PATH '$.vdra_year', vdra_month INT PATH '$.vdra_month')) j
            WHERE IFNULL(j.deleted, 1) <> 0);
END
//

-- ---------------------------------------------------------------------------------------------
-- SellDor diagnostic
-- ---------------------------------------------------------------------------------------------
-- The findings table of one diagnostic run (ord 0 errors, 1 the passed row, 2 warnings and infos).
CREATE PROCEDURE wm_NewDiagnostic()
BEGIN
    DROP TEMPORARY TABLE IF EXISTS wm_tmpDiagnostic;
    CREATE TEMPORARY TABLE wm_tmpDiagnostic (
        seq         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
        ord         INT NOT NULL,
        strMessage  VARCHAR(1000) NOT NULL,
        strDiagType VARCHAR(20) NOT NULL,
        ErrorFound  INT NOT NULL
    );
END
//

CREATE PROCEDURE wm_AddDiagnostic(IN p_type VARCHAR(20), IN p_message VARCHAR(1000))
BEGIN
    INSERT INTO wm_tmpDiagnostic (ord, strMessage, strDiagType, ErrorFound)
    VALUES (CASE p_type WHEN 'Error' THEN 0 WHEN 'Passed' THEN 1 ELSE 2 END, p_message,
            CASE p_type WHEN 'Passed' THEN 'Info' ELSE p_type END, p_type = 'Error');
END
//

-- The findings, errors first; the passed message when there is no error.
CREATE PROCEDURE wm_EndDiagnostic(IN p_passed VARCHAR(1000))
BEGIN
    IF NOT EXISTS (SELECT 1 FROM wm_tmpDiagnostic WHERE ErrorFound = 1) THEN
        CALL wm_AddDiagnostic('Passed', p_passed);
    END IF;
    SELECT strMessage, strDiagType, ErrorFound FROM wm_tmpDiagnostic ORDER BY ord, seq;
    DROP TEMPORARY TABLE IF EXISTS wm_tmpDiagnostic;
END
//

-- A SellDor log in of the profile in the company, checked as the mobile's web service checks it.
CREATE PROCEDURE spWm_AuthenticateUserSellDorDiagnostic(IN intCmpSeq INT, IN intProfileId INT, IN strUserPassword VARCHAR(50))
BEGIN
    DECLARE v_found, v_active, v_blocked, v_hasLine, v_hasParams, v_auxBlocked, v_auxFound, v_tokens, v_maxDevices INT DEFAULT 0;
    DECLARE v_user, v_pwd, v_app, v_cmp, v_wa, v_ps, v_bat, v_soUser, v_auxName, v_dfSoUser VARCHAR(100);
    DECLARE v_aux INT;

    CALL wm_NewDiagnostic();

    SELECT COUNT(*), MAX(p.rg_username), MAX(p.rg_password), MAX(p.rg_app), MAX(p.rg_active), MAX(p.rg_blocked),
           MAX(p.rg_SOUsername)
      INTO v_found, v_user, v_pwd, v_app, v_active, v_blocked, v_soUser
      FROM swm_RegistrationsProfiles p WHERE p.rg_id = intProfileId;
    SELECT IFNULL(MAX(c.cmp_code1), CAST(intCmpSeq AS CHAR)) INTO v_cmp FROM erp_Company c WHERE c.cmp_seq = intCmpSeq;
    SELECT COUNT(*), MAX(c.par_MaxLoggedInDevices), MAX(c.par_DfSOUsername) INTO v_hasParams, v_maxDevices, v_dfSoUser
      FROM swm_c_param c WHERE c.fk_Cmp_Seq = intCmpSeq;
    SELECT COUNT(*), MAX(r.fk_aux_id), MAX(r.fk_wa_code), MAX(r.fk_ps_code), MAX(r.fk_bat_code),
           COALESCE(MAX(r.rgp_SOUsername), v_soUser)
      INTO v_hasLine, v_aux, v_wa, v_ps, v_bat, v_soUser
      FROM swm_RegProfilesParams r WHERE r.fk_rg_id = intProfileId AND r.fk_cmp_seq = intCmpSeq;
    SELECT COUNT(*), MAX(a.aux_blocked), MAX(a.aux_name) INTO v_auxFound, v_auxBlocked, v_auxName
      FROM erp_Aux a WHERE a.aux_id = v_aux;
    SELECT COUNT(*) INTO v_tokens FROM swm_RegProfilesTokens t WHERE t.fk_rg_id = intProfileId AND t.rgt_Blocked = 0;

    IF v_found = 0 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('Profile ', IFNULL(intProfileId, ''), ' does not exist.'));
    ELSE
        IF IFNULL(v_app, '') <> 'SellDor' THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' belongs to ', IFNULL(v_app, 'no app'), ', not to SellDor.'));
        END IF;
        IF v_active = 0 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' is not active.'));
        END IF;
        IF v_blocked = 1 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' is blocked.'));
        END IF;
        IF NOT (BINARY IFNULL(v_pwd, '') = BINARY IFNULL(strUserPassword, '')) THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Wrong password for profile ', v_user, '.'));
        END IF;
        IF v_hasParams = 0 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('The company parameters of company ', v_cmp, ' are missing.'));
        END IF;
        IF v_hasLine = 0 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' has no parameters for company ', v_cmp, '.'));
        ELSE
            IF v_aux IS NULL THEN
                CALL wm_AddDiagnostic('Error', CONCAT('No third party is set for profile ', v_user, ' in company ', v_cmp, '.'));
            ELSEIF v_auxFound = 0 THEN
                CALL wm_AddDiagnostic('Error', CONCAT('Third party ', v_aux, ' of profile ', v_user, ' does not exist.'));
            ELSEIF v_auxBlocked = 1 THEN
                CALL wm_AddDiagnostic('Error', CONCAT('Third party ', v_auxName, ' of profile ', v_user, ' is blocked.'));
            END IF;
            IF IFNULL(v_wa, '') = '' THEN
                CALL wm_AddDiagnostic('Error', CONCAT('No warehouse is set for profile ', v_user, ' in company ', v_cmp, '.'));
            END IF;
            IF IFNULL(v_ps, '') = '' THEN
                CALL wm_AddDiagnostic('Error', CONCAT('No POS is set for profile ', v_user, ' in company ', v_cmp, '.'));
            END IF;
            IF IFNULL(v_bat, '') = '' THEN
                CALL wm_AddDiagnostic('Error', CONCAT('No batch is set for profile ', v_user, ' in company ', v_cmp, '.'));
            END IF;
        END IF;
        IF IFNULL(v_soUser, IFNULL(v_dfSoUser, '')) = '' THEN
            CALL wm_AddDiagnostic('Warning', CONCAT('No sales order username is set for profile ', v_user,
                                                    ' (profile, company line or company default).'));
        END IF;
        IF IFNULL(v_maxDevices, 0) > 0 AND v_tokens > v_maxDevices THEN
            CALL wm_AddDiagnostic('Warning', CONCAT('Profile ', v_user, ' has ', v_tokens, ' active devices; company ', v_cmp,
                                                    ' allows ', v_maxDevices, ' logged-in devices.'));
        END IF;
    END IF;

    CALL wm_EndDiagnostic(CONCAT('Log in succeeded: profile ', IFNULL(v_user, ''), ' in company ', v_cmp, '.'));
END
//

-- Why an item is or is not offered to the mobile for a customer, salesman and transaction type
-- (6 invoice, 16 sales order, 33 sales return, 11 consignment, -11 consignment return,
-- 100 request transfer, 111 warehouse transfer, -6 invoice return, -60 invoice replace).
CREATE PROCEDURE spwm_getItemsDiagnostic(IN intCmpSeq INT, IN intCustId INT, IN intSalId INT, IN intRefType INT, IN numItemId INT)
BEGIN
    DECLARE v_type, v_code, v_cmp, v_unit, v_custName, v_salName VARCHAR(100);
    DECLARE v_item, v_blocked, v_eshop, v_hasParams, v_allCust, v_cust, v_custBlocked, v_custSal, v_sal, v_salBlocked INT DEFAULT 0;
    DECLARE v_price DECIMAL(18,4);
    DECLARE v_conWa, v_reqWa VARCHAR(10);
    DECLARE v_invt, v_retInvt, v_repInvt, v_retReason, v_soSls INT;

    CALL wm_NewDiagnostic();

    SET v_type = CASE intRefType WHEN 6 THEN 'Invoice' WHEN 16 THEN 'Sales Order' WHEN 33 THEN 'Sales Return'
                      WHEN 11 THEN 'Consignment' WHEN -11 THEN 'Consignment Return' WHEN 100 THEN 'Request Transfer Goods'
                      WHEN 111 THEN 'Transfer Between Warehouses' WHEN -6 THEN 'Invoice Return'
                      WHEN -60 THEN 'Invoice Replace' ELSE CONCAT('transaction type ', IFNULL(intRefType, '')) END;
    SELECT IFNULL(MAX(c.cmp_code1), CAST(intCmpSeq AS CHAR)) INTO v_cmp FROM erp_Company c WHERE c.cmp_seq = intCmpSeq;
    SELECT COUNT(*), MAX(i.ia_item_code), MAX(i.ia_item_blocked), MAX(i.ia_export_eshop), MAX(i.ia_un_code), MAX(i.ia_price)
      INTO v_item, v_code, v_blocked, v_eshop, v_unit, v_price
      FROM erp_Item i WHERE i.ia_item_id = numItemId AND i.ia_cmp_seq = intCmpSeq;
    SELECT COUNT(*), MAX(p.par_AllCust), MAX(p.fk_consignment_wa_code), MAX(p.fk_Reqtransfer_wa_code), MAX(p.fk_invt_id),
           MAX(p.fk_salesReturn_invt_id), MAX(p.fk_salesReplace_invt_id), MAX(p.fk_invRet_re_id), MAX(p.par_SoSls_fl_step_seq)
      INTO v_hasParams, v_allCust, v_conWa, v_reqWa, v_invt, v_retInvt, v_repInvt, v_retReason, v_soSls
      FROM swm_c_param p WHERE p.fk_Cmp_Seq = intCmpSeq;
    SELECT COUNT(*), MAX(a.aux_blocked), MAX(a.aux_name), MAX(cu.cust_sal_aux_id)
      INTO v_cust, v_custBlocked, v_custName, v_custSal
      FROM erp_Customer cu JOIN erp_Aux a ON a.aux_id = cu.cust_aux_id
     WHERE cu.cust_cmp_seq = intCmpSeq AND cu.cust_aux_id = intCustId;
    SELECT COUNT(*), MAX(a.aux_blocked), MAX(a.aux_name) INTO v_sal, v_salBlocked, v_salName
      FROM erp_Aux a WHERE a.aux_id = intSalId;

    IF v_hasParams = 0 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('The company parameters of company ', v_cmp, ' are missing.'));
    END IF;
    IF v_item = 0 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('Item ', IFNULL(numItemId, ''), ' does not exist in company ', v_cmp, '.'));
    ELSE
        IF v_blocked = 1 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Item ', v_code, ' is blocked.'));
        END IF;
        IF v_eshop = 0 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Item ', v_code, ' is not exported to the mobile (e-shop flag).'));
        END IF;
        IF IFNULL(v_unit, '') = '' THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Item ', v_code, ' has no unit.'));
        END IF;
        IF intRefType IN (6, 16, -60) AND IFNULL(v_price, 0) = 0 THEN
            CALL wm_AddDiagnostic('Warning', CONCAT('Item ', v_code, ' has no price.'));
        END IF;
    END IF;
    IF IFNULL(intSalId, 0) = 0 THEN
        CALL wm_AddDiagnostic('Warning', 'The profile has no salesman.');
    ELSEIF v_sal = 0 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('Salesman ', intSalId, ' does not exist.'));
    ELSEIF v_salBlocked = 1 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('Salesman ', v_salName, ' is blocked.'));
    END IF;
    IF intRefType NOT IN (100, 111) THEN
        IF IFNULL(intCustId, 0) = 0 THEN
            CALL wm_AddDiagnostic('Warning', CONCAT('No customer chosen: the customer checks of ', v_type, ' were skipped.'));
        ELSEIF v_cust = 0 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Customer ', intCustId, ' is not a customer of company ', v_cmp, '.'));
        ELSE
            IF v_custBlocked = 1 THEN
                CALL wm_AddDiagnostic('Error', CONCAT('Customer ', v_custName, ' is blocked.'));
            END IF;
            IF IFNULL(v_allCust, 0) = 0 AND IFNULL(intSalId, 0) <> 0 AND IFNULL(v_custSal, 0) <> intSalId THEN
                CALL wm_AddDiagnostic('Error', CONCAT('Customer ', v_custName, ' is not assigned to salesman ',
                                                      IFNULL(v_salName, intSalId), ' (company parameter: all customers off).'));
            END IF;
        END IF;
    END IF;
    IF v_hasParams > 0 THEN
        IF intRefType = 6 AND v_invt IS NULL THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No invoice type is set in the parameters of company ', v_cmp, '.'));
        ELSEIF intRefType = 16 AND v_soSls IS NULL THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No sales order flow step is set in the parameters of company ', v_cmp, '.'));
        ELSEIF intRefType IN (11, -11) AND IFNULL(v_conWa, '') = '' THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No consignment warehouse is set in the parameters of company ', v_cmp, '.'));
        ELSEIF intRefType = 100 AND IFNULL(v_reqWa, '') = '' THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No request transfer warehouse is set in the parameters of company ', v_cmp, '.'));
        ELSEIF intRefType = 33 AND v_retInvt IS NULL THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No sales return invoice type is set in the parameters of company ', v_cmp, '.'));
        ELSEIF intRefType = -6 AND v_retReason IS NULL THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No invoice return reason is set in the parameters of company ', v_cmp, '.'));
        ELSEIF intRefType = -60 AND v_repInvt IS NULL THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No sales replace invoice type is set in the parameters of company ', v_cmp, '.'));
        END IF;
    END IF;

    CALL wm_EndDiagnostic(CONCAT('Item ', IFNULL(v_code, IFNULL(numItemId, '')), ' is available for ', v_type, '.'));
END
//

-- Why the profile can or cannot add a new sales order for the customer.
CREATE PROCEDURE spWm_NewSalesOrderDiagnostic(IN intCmpSeq INT, IN intProfileId INT, IN intCustId INT)
BEGIN
    DECLARE v_found, v_active, v_blocked, v_auxType, v_hasLine, v_access, v_hasParams, v_allCust, v_cust,
            v_custBlocked, v_custSal, v_aux, v_secPos, v_posActive INT DEFAULT 0;
    DECLARE v_user, v_cmp, v_soUser, v_dfSoUser, v_wa, v_ps, v_custName VARCHAR(100);
    DECLARE v_stepSls, v_stepCust INT;

    CALL wm_NewDiagnostic();

    SELECT IFNULL(MAX(c.cmp_code1), CAST(intCmpSeq AS CHAR)) INTO v_cmp FROM erp_Company c WHERE c.cmp_seq = intCmpSeq;
    SELECT COUNT(*), MAX(p.rg_username), MAX(p.rg_active), MAX(p.rg_blocked), MAX(p.rg_AuxType), MAX(p.rg_SOUsername)
      INTO v_found, v_user, v_active, v_blocked, v_auxType, v_soUser
      FROM swm_RegistrationsProfiles p WHERE p.rg_id = intProfileId;
    SELECT COUNT(*), MAX(r.rgp_AccessSalesOrder), MAX(r.fk_aux_id), MAX(r.fk_wa_code), MAX(r.fk_ps_code),
           COALESCE(MAX(r.rgp_SOUsername), v_soUser)
      INTO v_hasLine, v_access, v_aux, v_wa, v_ps, v_soUser
      FROM swm_RegProfilesParams r WHERE r.fk_rg_id = intProfileId AND r.fk_cmp_seq = intCmpSeq;
    SELECT COUNT(*), MAX(c.par_AllCust), MAX(c.par_DfSOUsername), MAX(c.par_SoSls_fl_step_seq), MAX(c.par_SoCust_fl_step_seq)
      INTO v_hasParams, v_allCust, v_dfSoUser, v_stepSls, v_stepCust
      FROM swm_c_param c WHERE c.fk_Cmp_Seq = intCmpSeq;
    SELECT COUNT(*), MAX(a.aux_blocked), MAX(a.aux_name), MAX(cu.cust_sal_aux_id)
      INTO v_cust, v_custBlocked, v_custName, v_custSal
      FROM erp_Customer cu JOIN erp_Aux a ON a.aux_id = cu.cust_aux_id
     WHERE cu.cust_cmp_seq = intCmpSeq AND cu.cust_aux_id = intCustId;
    SELECT COUNT(*), IFNULL(MAX(CASE WHEN s.fk_ps_code = v_ps THEN s.sp_active END), 0) INTO v_secPos, v_posActive
      FROM swm_SecSOPos s WHERE s.fk_cmp_seq = intCmpSeq;

    IF v_found = 0 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('Profile ', IFNULL(intProfileId, ''), ' does not exist.'));
    ELSE
        IF v_active = 0 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' is not active.'));
        END IF;
        IF v_blocked = 1 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' is blocked.'));
        END IF;
        IF v_hasLine = 0 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' has no parameters for company ', v_cmp, '.'));
        ELSE
            IF v_access = 0 THEN
                CALL wm_AddDiagnostic('Error', CONCAT('Profile ', v_user, ' has no access to sales orders in company ', v_cmp, '.'));
            END IF;
            IF IFNULL(v_wa, '') = '' THEN
                CALL wm_AddDiagnostic('Error', CONCAT('No warehouse is set for profile ', v_user, ' in company ', v_cmp, '.'));
            END IF;
            IF v_secPos > 0 AND v_posActive = 0 THEN
                CALL wm_AddDiagnostic('Error', CONCAT('POS ', IFNULL(v_ps, '(none)'), ' of profile ', v_user,
                                                      ' is not allowed to take sales orders (POS Sales Order Security).'));
            END IF;
        END IF;
        IF IFNULL(v_soUser, IFNULL(v_dfSoUser, '')) = '' THEN
            CALL wm_AddDiagnostic('Error', CONCAT('No sales order username is set for profile ', v_user,
                                                  ' (profile, company line or company default).'));
        END IF;
    END IF;
    IF v_hasParams = 0 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('The company parameters of company ', v_cmp, ' are missing.'));
    ELSEIF v_auxType = 2 AND v_stepCust IS NULL THEN
        CALL wm_AddDiagnostic('Error', CONCAT('No customer sales order flow step is set in the parameters of company ', v_cmp, '.'));
    ELSEIF IFNULL(v_auxType, 0) <> 2 AND v_stepSls IS NULL THEN
        CALL wm_AddDiagnostic('Error', CONCAT('No salesman sales order flow step is set in the parameters of company ', v_cmp, '.'));
    END IF;
    IF v_cust = 0 THEN
        CALL wm_AddDiagnostic('Error', CONCAT('Customer ', IFNULL(intCustId, ''), ' is not a customer of company ', v_cmp, '.'));
    ELSE
        IF v_custBlocked = 1 THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Customer ', v_custName, ' is blocked.'));
        END IF;
        IF IFNULL(v_allCust, 0) = 0 AND IFNULL(v_auxType, 0) <> 2 AND IFNULL(v_custSal, 0) <> IFNULL(v_aux, 0) THEN
            CALL wm_AddDiagnostic('Error', CONCAT('Customer ', v_custName, ' is not assigned to the salesman of profile ',
                                                  IFNULL(v_user, ''), ' (company parameter: all customers off).'));
        END IF;
    END IF;

    CALL wm_EndDiagnostic(CONCAT('Profile ', IFNULL(v_user, ''), ' can add a new sales order for customer ',
                                 IFNULL(v_custName, IFNULL(intCustId, '')), '.'));
END
//

DELIMITER ;
