-- Seed rows for the Setup and Initialization screens (after 90-seed.sql): the About Us page, a
-- news item and a service with their sub-items and images, a banner image, a SellDor menu-shortcut
-- template given to a profile group, some menu rights, and the standard SellDor reports (one
-- already copied for company 1) with a sub-report, the item fields the company parameters offer,
-- three more SellDor menus. The sequence store continues after them.

INSERT INTO swm_AboutUs (au_ID, au_Description, au_DescriptionHtml, au_AddUser, au_AddDate) VALUES
    (1, 'Cedar Trading distributes beverages and snacks across Lebanon since 1995.',
     '<html><head><meta name="viewport" content="width=device-width, initial-scale=1"></head><body><p>Cedar Trading distributes beverages and snacks across Lebanon since 1995.</p></body></html>',
     'seed', NOW());

INSERT INTO swm_newsevents (ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate) VALUES
    (1, 'Spring Promotion', 'spring.png', 'Discounts on all soft drinks during April.', '2024-04-01', 0, 1, 'seed', NOW());

INSERT INTO swm_services (ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate) VALUES
    (1, 'Shelf Merchandising', 'shelf.png', 'Our merchandisers arrange your shelves every week.', '2024-01-10', 0, 1, 'seed', NOW());

INSERT INTO swm_SubNewsEvents (SubID, ParentID, ScreenType, Name, Description, Logo, Date, Status, Ord, DescriptionHtml, TillDate) VALUES
    (1, 1, 1, 'Colas -10%', 'Ten percent off every cola pack.', 'cola.png', '2024-04-01', 0, 1,
     '<p>Ten percent off every cola pack.</p>', '2024-04-30'),
    (2, 1, 2, 'Weekly Visit', 'A merchandiser visits each shop once a week.', 'visit.png', '2024-01-10', 0, 1,
     '<p>A merchandiser visits each shop once a week.</p>', NULL);

INSERT INTO swm_Images (ScreenType, ParentID, URL, OrderNb) VALUES
    (1, 1, 'cola_promo_1.jpg', 1), (1, 1, 'cola_promo_2.jpg', 2), (3, 1, 'warehouse.jpg', 1), (4, -1, 'banner_spring.jpg', 1);

INSERT INTO swm_MenuShortcutsHeader (fk_cmp_seq, msh_id, fk_smod_id, msh_name, msh_addUser, msh_addDate) VALUES
    (1, 1, 1, 'Van Seller Shortcuts', 'seed', NOW());

INSERT INTO swm_MenuShortcutsDetail (fk_cmp_seq, fk_msh_id, msd_id, fk_mnu_id, msd_order, msd_parent) VALUES
    (1, 1, 1, 1001, 1, 0), (1, 1, 2, 1002, 2, 0), (1, 1, 3, 1005, 3, 0);

INSERT INTO swm_GrpOfUsersParams (fk_cmp_seq, gup_code, fk_SellDor_msh_id) VALUES (1, 'Van Sellers', 1), (1, 'supervisor', 1);

-- SellDor rights of the profile group Van Sellers (sec_type 2) and Calia rights of supervisor.
INSERT INTO sdn_MenuSecurity (sec_cmp_seq, fk_mnu_id, sec_code, sec_type, sec_viewing, sec_adding, sec_editing, sec_deleting, sec_printing, sec_usertype)
    SELECT 1, m.mnu_id, 'Van Sellers', 2, 1, 1, 1, 0, 1, m.mnu_usertype FROM sdn_Menus m WHERE m.fk_smod_id = 1;
INSERT INTO sdn_MenuSecurity (sec_cmp_seq, fk_mnu_id, sec_code, sec_type, sec_viewing, sec_adding, sec_editing, sec_deleting, sec_printing, sec_usertype)
    SELECT 1, m.mnu_id, 'supervisor', 0, 1, 0, 0, 0, 1, m.mnu_usertype FROM sdn_Menus m WHERE m.fk_smod_id = 2;

INSERT INTO sdn_StdReports (std_rpt_id, RptType, fk_mnu_id, RptMenu, RptTag, SubModule, RptTitle, RptPath, RptDatasource, RptOrder,
                            Bluetooth, IsDeleted, RptOfflineLayout, DBVersionMajor, DBVersionMinor, DBRevision) VALUES
    (1, 'Invoice', 1001, 'mnuInvoices', 1, 'SellDor', 'Invoice', 'rptInvoice.rpt', 'spsd_rptInvoice', 1, 1, 0,
     '<html><body><h3>Invoice</h3></body></html>', 1, 0, 0),
    (2, 'Receipt', 1002, 'mnuReceipts', 2, 'SellDor', 'Receipt', 'rptReceipt.rpt', 'spsd_rptReceipt', 1, 1, 0, NULL, 1, 0, 0),
    (3, 'Invoice', 1001, 'mnuInvoices', 3, 'SellDor', 'Invoice (A4)', 'rptInvoiceA4.rpt', 'spsd_rptInvoice', 2, 0, 0, NULL, 1, 0, 0);

INSERT INTO sdn_StdSubReports (std_subrpt_id, fk_std_rpt_id, subrpttitle, subrptpath, subrptdatasource, subrptorder) VALUES
    (1, 1, 'Invoice Lines', 'rptInvoiceLines.rpt', 'spsd_rptInvoiceLines', 1),
    (2, 2, 'Receipt Cheques', 'rptReceiptCheques.rpt', 'spsd_rptReceiptCheques', 1);

-- Company 1 already has its copy of the receipt and of its sub-report.
INSERT INTO swm_ReportLayout (rptseq, rptcmpseq, menuid, rptmenuname, rpttitle, rptalttitle, rptpath, rptaltpath, rptdatasrc,
                              rptaltdatasrc, rptorder, rptisspecial, rptparentrpt, rptBluetooth, rptPaperWidth, rptActive,
                              rptl_addUser, rptl_addDate) VALUES
    (8, 1, 1002, 'mnuReceipts', 'Receipt', 'Receipt', 'rptReceipt.rpt', 'rptReceipt.rpt', 'spsd_rptReceipt', 'spsd_rptReceipt',
     1, 0, 2, 1, 80, 1, 'seed', NOW());

INSERT INTO sdn_SubReportLayout (subrptseq, subrptcmpseq, subrptreportseq, subrpttitle, subrptalttitle, subrptpath, subrptaltpath,
                                 subrptdatasource, subrptaltdatasource, subrptisspecial, subrptorder, subrptparentsubrpt) VALUES
    (1, 1, 8, 'Receipt Cheques', 'Receipt Cheques', 'rptReceiptCheques.rpt', 'rptReceiptCheques.rpt',
     'spsd_rptReceiptCheques', 'spsd_rptReceiptCheques', 0, 1, 2);

INSERT INTO sd_Sequences (seq_table, seq_cmp_seq, seq_value) VALUES
    ('swm_AboutUs', 0, 1), ('swm_newsevents', 0, 1), ('swm_services', 0, 1),
    ('swm_MenuShortcutsHeader', 1, 1), ('swm_MenuShortcutsDetail', 1, 3), ('sdn_SubReportLayout', 1, 1)
    ON DUPLICATE KEY UPDATE seq_value = GREATEST(seq_value, VALUES(seq_value));
UPDATE sd_Sequences SET seq_value = GREATEST(seq_value, 8) WHERE seq_table = 'swm_ReportLayout' AND seq_cmp_seq = 1;

-- The item fields the company parameters offer; company 1 shows its Flavour and the SD module's
-- Promotion Tag to the apps.
INSERT INTO erp_ItemaUdf (iu_cmp_seq, iu_field, iu_caption) VALUES
    (1, 'ia_udf1', 'Pack Size'), (1, 'ia_udf2', 'Flavour'), (1, 'ia_udf3', 'Country Of Origin'),
    (2, 'ia_udf1', 'Shelf Life');
INSERT INTO erp_ItemaSdUdf (isu_field, isu_caption) VALUES
    ('sd_udf1', 'Promotion Tag'), ('sd_udf2', 'Display Group');
UPDATE swm_c_param SET par_ItemaUdf = 'ia_udf2', par_ItemaSdUdf = 'sd_udf1' WHERE fk_Cmp_Seq = 1;

-- Three more SellDor menus: nine in all, one more than a menu-shortcuts template may hold.
INSERT INTO sdn_Menus (mnu_id, fk_smod_id, fk_mnu_id, mnu_name, mnu_title, mnu_controlname, mnu_order, mnu_offline, mnu_usertype, mnu_level) VALUES
    (1006, 1, NULL, 'Returns', 'Returns', 'mnuReturns', 3, 1, 'S', 1),
    (1007, 1, NULL, 'Collections', 'Collections', 'mnuCollections', 4, 1, 'S', 1),
    (1008, 1, NULL, 'Visits', 'Visits', 'mnuVisits', 5, 2, 'S', 1);
