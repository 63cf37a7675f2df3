-- Schema additions of the Setup procedures (41-setup-procs.sql): the item fields the company
-- parameters' two lists offer (spwm_GetItemaUdf, spwm_GetItemaSdUdf).

-- The user-defined fields of the ERP's item master per company (iu_field: the field's name, as
-- par_ItemaUdf lists the chosen ones), with their captions.
CREATE TABLE erp_ItemaUdf (
    iu_cmp_seq INT NOT NULL,
    iu_field   VARCHAR(30) NOT NULL,
    iu_caption VARCHAR(50) NOT NULL,
    PRIMARY KEY (iu_cmp_seq, iu_field)
);

-- The item fields the SD module itself defines (the same for every company), as par_ItemaSdUdf
-- lists the chosen ones.
CREATE TABLE erp_ItemaSdUdf (
    isu_field   VARCHAR(30) NOT NULL PRIMARY KEY,
    isu_caption VARCHAR(50) NOT NULL
);
