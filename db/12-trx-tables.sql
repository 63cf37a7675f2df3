-- Schema additions of the Transaction, Reports, ShelfDor and Tools procedures
-- (43-transaction-procs.sql, 44-report-procs.sql, 45-shelfdor-tools-procs.sql).

-- The ERP's item catalogue of a customer (icat_cust_aux_id) or of a customer category
-- (icat_cc_id; icat_cust_aux_id 0): the items a shelf-stock count template fills itself with
-- ("Fill Items From Catalog", spwm_FillShelfStockTemplateDetailByCatalog), with their unit and price.
CREATE TABLE erp_ItemCatalog (
    icat_cmp_seq     INT NOT NULL,
    icat_cust_aux_id INT NOT NULL DEFAULT 0,
    icat_cc_id       INT NOT NULL DEFAULT 0,
    icat_ia_item_id  DECIMAL(18,0) NOT NULL,
    icat_un_code     VARCHAR(5) NULL,
    icat_price       DECIMAL(18,4) NULL,
    PRIMARY KEY (icat_cmp_seq, icat_cust_aux_id, icat_cc_id, icat_ia_item_id)
);
