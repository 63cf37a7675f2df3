-- Seed data: enough to log in, choose a company and open every screen; and the logins the
-- program uses, MariaDB users mobileadmin / mobileadmin (administrator) and supervisor / supervisor
-- (fewer menu rights), with every right on this database.
-- No licence rows (swm_wservices): the program runs without them as it is written to.

-- ---------------------------------------------------------------------------------------------
-- Host ERP masters
-- ---------------------------------------------------------------------------------------------
INSERT INTO erp_Currency (cura_seq, cura_code1, cura_name1, cura_dec) VALUES
    (1, 'USD', 'US Dollar', 2), (2, 'LBP', 'Lebanese Pound', 0), (3, 'EUR', 'Euro', 2);

INSERT INTO erp_Company (cmp_seq, cmp_code1, cmp_name1, cmp_address, cmp_tel, cmp_vatregno, cmp_InvAccCmpSeq,
                         cmp_JCAccCmpSeq, cmp_cura_seq_fl, cmp_cura_seq_sl, cmp_FiscalStartMonth, cmp_HasCounter, cmp_PDCInReceipt) VALUES
    (1, '01', 'Cedar Trading', 'Hamra Street, Beirut', '+961 1 345678', 'VAT-100200', 1, 1, 1, 2, 1, 1, 1),
    (2, '02', 'Cedar Distribution', 'Port Road, Tripoli', '+961 6 123456', 'VAT-100300', 2, 2, 1, 2, 4, 0, 0);

INSERT INTO erp_Warehouse (wa_cmp_seq, wa_code, wa_name) VALUES
    (1, 'W01', 'Main Warehouse'), (1, 'W02', 'Van 1'), (1, 'W03', 'Van 2'), (1, 'W04', 'Consignment'),
    (2, 'W01', 'Central Warehouse'), (2, 'W02', 'Van North');

INSERT INTO erp_Batch (bat_cmp_seq, bat_code, bat_name) VALUES
    (1, 'SAL', 'Sales'), (1, 'REC', 'Receipts'), (2, 'SAL', 'Sales');

INSERT INTO erp_POS (ps_cmp_seq, ps_code, ps_name, ps_branch) VALUES
    (1, 'P01', 'Beirut Branch', 'BEY'), (1, 'P02', 'Saida Branch', 'SAI'), (2, 'P01', 'Tripoli Branch', 'TRP');

INSERT INTO erp_Aux (aux_id, aux_cmp_seq, aux_name, aux_type, aux_blocked, aux_username, aux_password, aux_wa_code, aux_issqluser) VALUES
    (101, 1, 'Karim Haddad', 'S', 0, 'karim', 'k1234', 'W02', 1),
    (102, 1, 'Rami Khoury', 'S', 0, 'rami', 'r1234', 'W03', 0),
    (201, 1, 'Market One', 'C', 0, 'market1', 'm1234', NULL, 0),
    (202, 1, 'City Pharmacy', 'C', 0, 'cityph', 'c1234', NULL, 0),
    (203, 1, 'Corner Shop', 'C', 1, NULL, NULL, NULL, 0),
    (301, 1, 'Nadia Saad', 'E', 0, 'nadia', 'n1234', NULL, 0),
    (111, 2, 'Omar Fares', 'S', 0, 'omar', 'o1234', 'W02', 1),
    (211, 2, 'North Grocery', 'C', 0, 'northg', 'g1234', NULL, 0);

INSERT INTO erp_CustomerCategory (cc_id, cc_cmp_seq, cc_name) VALUES
    (1, 1, 'Retail'), (2, 1, 'Wholesale'), (3, 2, 'Retail');

INSERT INTO erp_Customer (cust_cmp_seq, cust_aux_id, cust_cc_id, cust_sal_aux_id) VALUES
    (1, 201, 1, 101), (1, 202, 2, 101), (1, 203, 1, 102), (2, 211, 3, 111);

INSERT INTO erp_CustomerContact (cct_serial, cct_aux_id, cct_name) VALUES
    (1, 201, 'Walid Market'), (2, 202, 'Dr. Lina Azar'), (3, 211, 'Samir North');

INSERT INTO erp_Activity (act_id, act_name) VALUES (1, 'Grocery'), (2, 'Pharmacy'), (3, 'Restaurant');

INSERT INTO erp_Unit (un_code, un_name) VALUES ('PCS', 'Piece'), ('BOX', 'Box'), ('KG', 'Kilogram');

INSERT INTO erp_Family (fa_cmp_seq, fa_code, fa_name) VALUES
    (1, '001', 'Beverages'), (1, '001001', 'Soft Drinks'), (1, '001001001', 'Colas'),
    (1, '002', 'Snacks'), (1, '002001', 'Chips'), (1, '002001001', 'Potato Chips'),
    (2, '001', 'Beverages');

INSERT INTO erp_Type (ty_cmp_seq, ty_code, ty_name) VALUES
    (1, '001', 'Local'), (1, '001001', 'Local Fast'), (1, '001001001', 'Local Fast A'),
    (1, '002', 'Imported'), (2, '001', 'Local');

INSERT INTO erp_Brand (br_id, br_cmp_seq, br_name) VALUES (1, 1, 'FreshCo'), (2, 1, 'Sunny'), (3, 2, 'FreshCo');

INSERT INTO erp_Item (ia_item_id, ia_cmp_seq, ia_item_code, ia_name, ia_un_code, ia_br_id, ia_fa_code, ia_ty_code,
                      ia_price, ia_item_blocked, ia_export_eshop) VALUES
    (1001, 1, 'BEV-001', 'Cola 330ml', 'PCS', 1, '001001001', '001001001', 0.75, 0, 1),
    (1002, 1, 'BEV-002', 'Cola 1.5L', 'PCS', 1, '001001001', '001001001', 1.50, 0, 1),
    (1003, 1, 'SNK-001', 'Potato Chips 150g', 'PCS', 2, '002001001', '002', 1.25, 0, 1),
    (1004, 1, 'SNK-002', 'Potato Chips Box', 'BOX', 2, '002001001', '002', 14.00, 1, 0),
    (2001, 2, 'BEV-001', 'Cola 330ml', 'PCS', 3, '001', '001', 0.80, 0, 1);

INSERT INTO erp_ModeOfPayment (mod_cmp_seq, mod_code, mod_name, mod_onaccount, mod_machine_id, mod_cura_seq) VALUES
    (1, 'CASH', 'Cash', 0, NULL, 1), (1, 'CHQ', 'Cheque', 0, NULL, 1), (1, 'CARD', 'Card', 0, 1, 1),
    (1, 'ACC', 'On Account', 1, NULL, 1), (2, 'CASH', 'Cash', 0, NULL, 1), (2, 'ACC', 'On Account', 1, NULL, 1);

INSERT INTO erp_ChartOfAccounts (ch_account_no, ch_name, ch_aux_type, ch_title) VALUES
    ('5300', 'Cash', '', 'R'), ('5120', 'Banks', 'B', 'R'), ('5121', 'PDC Banks', 'B', 'R'),
    ('4110', 'Customers', 'A', 'R'), ('6000', 'Expenses', '', 'E');

INSERT INTO erp_AccountAux (auxb_cmp_seq, auxb_account_no, auxb_code, auxb_name) VALUES
    (1, '5120', 'BNK1', 'First Bank'), (1, '5120', 'BNK2', 'Second Bank'), (1, '5121', 'PDC1', 'First Bank PDC'),
    (2, '5120', 'BNK1', 'First Bank');

INSERT INTO erp_InvoiceType (invt_id, invt_cmp_seq, invt_name) VALUES
    (1, 1, 'Cash Invoice'), (2, 1, 'Credit Invoice'), (3, 1, 'Sales Return'), (4, 1, 'Replacement'),
    (5, 2, 'Cash Invoice');

INSERT INTO erp_Reason (re_id, re_cmp_seq, re_name, re_type) VALUES
    (1, 1, 'Physical Count', 'Phy'), (2, 1, 'Damaged', 'Inv'), (3, 1, 'Expired', 'Inv'), (4, 2, 'Physical Count', 'Phy');

INSERT INTO erp_FlowStep (fl_step_seq, fl_cmp_seq, fl_type, fl_step_desc) VALUES
    (1, 1, 16, 'Order Entered'), (2, 1, 16, 'Order Approved'), (3, 1, 16, 'Order Delivered'),
    (4, 1, 33, 'Return Generated'), (5, 2, 16, 'Order Entered');

INSERT INTO erp_PriceList (pc_cmp_seq, pc_code, pc_name, pc_ttc) VALUES
    (1, 'PL1', 'Retail', 1), (1, 'PL2', 'Wholesale', 0), (2, 'PL1', 'Retail', 1);

INSERT INTO erp_Truck (trk_cmp_seq, trk_plate, trk_name) VALUES (1, 'B-123456', 'Truck 1'), (1, 'B-654321', 'Truck 2'), (2, 'T-111222', 'Truck North');

INSERT INTO erp_JCBranch (jb_cmp_seq, jb_code, jb_name) VALUES (1, 'BR1', 'Main Branch'), (1, 'BR2', 'South Branch');

INSERT INTO erp_JCUserInfo (jcu_cmp_seq, jcu_username) VALUES (1, 'nadia');

INSERT INTO erp_SalesActionType (sat_cmp_seq, sat_code, sat_name) VALUES
    (1, 'VIS', 'Visit'), (1, 'CAL', 'Phone Call'), (2, 'VIS', 'Visit');

-- ---------------------------------------------------------------------------------------------
-- Users, modules, menus, menu security
-- ---------------------------------------------------------------------------------------------
INSERT INTO sd_Users (uid, usrname, issqlrole, usr_role, usr_IsAdmin) VALUES
    (1, 'mobileadmin', 0, 'MobileAdmins', 1), (2, 'MobileAdmins', 1, NULL, 0), (3, 'supervisor', 0, 'MobileAdmins', 0);

INSERT INTO swm_ProfileGroups (grp_seq, grp_name) VALUES (1, 'Van Sellers'), (2, 'Pre-Sellers');

INSERT INTO sdn_Modules (mod_id, mod_name, mod_order, mod_iscustom) VALUES
    (1, 'Mobile Apps', 1, 0), (2, 'Desktop', 2, 0);

INSERT INTO sdn_SubModules (smod_id, fk_mod_id, smod_name, smod_path, smod_order, smod_major, smod_minor, smod_revision,
                            smod_secByProfileGrp, smod_IsMobile, smod_ExeType) VALUES
    (1, 1, 'SellDor', NULL, 1, 1, 0, 0, 1, 1, 0),
    (2, 1, 'Calia', NULL, 2, 1, 0, 0, 0, 1, 0),
    (3, 1, 'JobDor', NULL, 3, 1, 0, 0, 0, 1, 0),
    (4, 1, 'ShelfDor', NULL, 4, 1, 0, 0, 0, 1, 0),
    (100, 2, 'MobileAdmin', 'MobileAdmin.exe', 1, 1, 0, 0, 0, 0, 1);

-- Mobile menus (mnu_usertype S salesman, C customer).
INSERT INTO sdn_Menus (mnu_id, fk_smod_id, fk_mnu_id, mnu_name, mnu_title, mnu_controlname, mnu_order, mnu_offline, mnu_usertype, mnu_level) VALUES
    (1000, 1, NULL, 'Sales', 'Sales', 'mnuSales', 1, 0, 'S', 1),
    (1001, 1, 1000, 'Invoices', 'Invoices', 'mnuInvoices', 1, 1, 'S', 2),
    (1002, 1, 1000, 'Receipts', 'Receipts', 'mnuReceipts', 2, 1, 'S', 2),
    (1003, 1, 1000, 'SalesOrders', 'Sales Orders', 'mnuSalesOrders', 3, 2, 'S', 2),
    (1004, 1, 1000, 'SalesNotes', 'Sales Notes', 'mnuSalesNotes', 4, 0, 'S', 2),
    (1005, 1, NULL, 'Customers', 'Customers', 'mnuCustomers', 2, 1, 'S', 1),
    (2001, 2, NULL, 'Catalog', 'Catalog', 'mnuCatalog', 1, 1, 'C', 1),
    (2002, 2, NULL, 'MyOrders', 'My Orders', 'mnuMyOrders', 2, 0, 'C', 1),
    (3001, 3, NULL, 'TimeSheet', 'Time Sheet', 'mnuTimeSheet', 1, 0, 'S', 1),
    (4001, 4, NULL, 'ShelfCount', 'Shelf Count', 'mnuShelfCount', 1, 1, 'S', 1);

-- The program's own menus (mnu_controlname: the menu item of frmMain).
INSERT INTO sdn_Menus (mnu_id, fk_smod_id, fk_mnu_id, mnu_name, mnu_title, mnu_controlname, mnu_order, mnu_level) VALUES
    (100100, 100, NULL, 'Setup', 'Setup', 'MnuSetup', 1, 1),
    (100101, 100, 100100, 'GeneralParameters', 'General Parameters', 'MnuGeneralParameters', 1, 2),
    (100102, 100, 100100, 'Parameters', 'Company Parameters', 'MnuParameters', 2, 2),
    (100103, 100, 100100, 'SyncMobileApps', 'Sync Mobile Apps', 'MnuSyncMobileApps', 3, 2),
    (100104, 100, 100100, 'MenuSecurity', 'Menu Security', 'MnuMenuSecurity', 4, 2),
    (100105, 100, 100100, 'ProfileGroupMenuSecurity', 'Profile Group Menu Security', 'MnuProfileGroupMenuSecurity', 5, 2),
    (100106, 100, 100100, 'ReportLayoutByCompany', 'Report Layout By Company', 'MnuReportLayoutByCompany', 6, 2),
    (100107, 100, 100100, 'PosSoSecurity', 'Pos Sales Order Security', 'MnuPosSoSecurity', 7, 2),
    (100108, 100, 100100, 'MenuShortcutsTemplate', 'Menu Shortcuts Template', 'MnuMenuShortcutsTemplate', 8, 2),
    (100109, 100, 100100, 'GrpOfUsersParams', 'Group Of Users Parameters', 'MnuGrpOfUsersParams', 9, 2),
    (100200, 100, NULL, 'Initialization', 'Initialization', 'MnuInitialization', 2, 1),
    (100201, 100, 100200, 'AboutUs', 'About Us', 'MnuAboutUs', 1, 2),
    (100202, 100, 100200, 'NewsEventsOverview', 'News / Events Overview', 'MnuNewsEventsOverview', 2, 2),
    (100203, 100, 100200, 'NewsEvents', 'News / Events', 'MnuNewsEvents', 3, 2),
    (100204, 100, 100200, 'ServicesOverview', 'Services Overview', 'MnuServicesOverview', 4, 2),
    (100205, 100, 100200, 'Services', 'Services', 'MnuServices', 5, 2),
    (100300, 100, NULL, 'Transaction', 'Transaction', 'MnuTransaction', 3, 1),
    (100301, 100, 100300, 'RegistrationsProfiles', 'Registrations Profiles', 'MnuRegistrationsProfiles', 1, 2),
    (100302, 100, 100300, 'SendNotification', 'Send Notification', 'MnuSendNotification', 2, 2),
    (100303, 100, 100300, 'NotificationsHistory', 'Notifications History', 'MnuNotificationsHistory', 3, 2),
    (100400, 100, NULL, 'Reports', 'Reports', 'MnuReports', 4, 1),
    (100401, 100, 100400, 'SalesmanLocation', 'Salesman CheckIn', 'MnuSalesmanLocation', 1, 2),
    (100402, 100, 100400, 'UploadImages', 'Uploaded Images', 'MnuUploadImages', 2, 2),
    (100403, 100, 100400, 'RptOfflineSyncHistory', 'Offline Sync History', 'MnuRptOfflineSyncHistory', 3, 2),
    (100404, 100, 100400, 'LoginHistory', 'Login History', 'MnuLoginHistory', 4, 2),
    (100500, 100, NULL, 'ShelfDor', 'ShelfDor', 'MnuShelfDor', 5, 1),
    (100501, 100, 100500, 'StockCountItemsTemplate', 'Stock Count Items Template', 'MnuStockCountItemsTemplate', 1, 2),
    (100502, 100, 100500, 'RptShelfCount', 'Shelf Count Transactions', 'MnuRptShelfCount', 2, 2),
    (100600, 100, NULL, 'Tools', 'Tools', 'BarSubItemTools', 6, 1),
    (100601, 100, 100600, 'VdraByMonth', 'VDRA By Month', 'MnuVdraByMonth', 1, 2),
    (100602, 100, 100600, 'Diagnostic', 'Diagnostic', 'mnuDiagnostic', 2, 2);

-- The seed login is an administrator (every right); its own rows here are the same, in both companies.
INSERT INTO sdn_MenuSecurity (sec_cmp_seq, fk_mnu_id, sec_code, sec_type, sec_viewing, sec_adding, sec_editing, sec_deleting, sec_printing)
    SELECT c.cmp_seq, m.mnu_id, 'mobileadmin', 0, 1, 1, 1, 1, 1
      FROM sdn_Menus m CROSS JOIN erp_Company c
     WHERE m.fk_smod_id = 100;

-- The rights of the role MobileAdmins in company 1: everything but deleting.
INSERT INTO sdn_MenuSecurity (sec_cmp_seq, fk_mnu_id, sec_code, sec_type, sec_viewing, sec_adding, sec_editing, sec_deleting, sec_printing)
    SELECT 1, m.mnu_id, 'MobileAdmins', 1, 1, 1, 1, 0, 1 FROM sdn_Menus m WHERE m.fk_smod_id = 100;

-- supervisor, a member of MobileAdmins, may not see menu security nor the tools in company 1.
INSERT INTO sdn_MenuSecurity (sec_cmp_seq, fk_mnu_id, sec_code, sec_type, sec_viewing, sec_adding, sec_editing, sec_deleting, sec_printing)
    SELECT 1, m.mnu_id, 'supervisor', 0, 0, 0, 0, 0, 0 FROM sdn_Menus m WHERE m.mnu_id IN (100104, 100105, 100601, 100602);

-- Report layouts of the screens that print, in both companies (rptdatasrc: the procedure the
-- report reads, called with the screen's parameters).
INSERT INTO swm_ReportLayout (rptseq, rptcmpseq, menuid, rptmenuname, rpttitle, rptpath, rptdatasrc, rptorder, rptActive,
                              rptl_addUser, rptl_addDate)
    SELECT l.rptseq, c.cmp_seq, l.menuid, l.rptmenuname, l.rpttitle, l.rptpath, l.rptdatasrc, 1, 1, 'seed', NOW()
      FROM erp_Company c CROSS JOIN (
           SELECT 1 AS rptseq, 100404 AS menuid, 'MnuLoginHistory' AS rptmenuname, 'Login History' AS rpttitle,
                  'rptLoginHistory.rpt' AS rptpath, 'spwm_LoginHistory' AS rptdatasrc
           UNION ALL SELECT 2, 100403, 'MnuRptOfflineSyncHistory', 'Offline Sync History', 'rptOfflineSyncHistory.rpt', 'spwm_rptOfflineSyncHistory'
           UNION ALL SELECT 3, 100301, 'MnuRegistrationsProfiles', 'Registrations Profiles', 'rptRegistrationsProfiles.rpt', 'spwm_GetRegistrationsProfiles'
           UNION ALL SELECT 4, 100108, 'MnuMenuShortcutsTemplate', 'Menu Shortcuts Template', 'rptMenuShortcuts.rpt', 'spwm_FillMenuShortcutsDetail'
           UNION ALL SELECT 5, 100501, 'MnuStockCountItemsTemplate', 'Stock Count Items Template', 'rptStockCountItemsTemplate.rpt', 'spwm_FillShelfStockTemplateDetail'
           UNION ALL SELECT 6, 100502, 'MnuRptShelfCount', 'Shelf Count Comparison', 'rptCompareShelfStockTrx.rpt', 'spwm_CompareShelfStockTrx'
           UNION ALL SELECT 7, 100401, 'frmrptSalesmanLocation', 'Salesman CheckIn', 'rptSalesmanLocation.rpt', 'spwm_rptSalesmanLocation') l;

INSERT INTO sd_Sequences (seq_table, seq_cmp_seq, seq_value)
    SELECT 'swm_ReportLayout', cmp_seq, 7 FROM erp_Company;

-- ---------------------------------------------------------------------------------------------
-- Parameters
-- ---------------------------------------------------------------------------------------------
-- The uploaded images / voice folders and the banner folder end with a separator: the screens join
-- folder and file name.
INSERT INTO swm_GeneralParameters (gp_Seq, gp_WebsiteURL, gp_ImagesLocalPath, gp_MainImagesLocalPath, gp_FacebookURL,
                                   gp_Twitter, gp_TrxCount, gp_ProcessSO, gp_FirstDayOfWeek, gp_UploadedImagesLocalPath,
                                   gp_UploadedVoiceNotesLocalPath, gp_gpsSaveTrx, gp_gpsCheckInOut, gp_InvQrCodeImagesLocalPath,
                                   gp_AddUser, gp_AddDate) VALUES
    (1, 'https://www.cedar-trading.example', '/tmp/mobileadmin/images', '/tmp/mobileadmin/banners/',
     'https://facebook.example/cedar', 'https://twitter.example/cedar', 10, 1, 1, '/tmp/mobileadmin/uploads/',
     '/tmp/mobileadmin/voice/', 1, 1, '/tmp/mobileadmin/qrcodes', 'seed', NOW());

INSERT INTO swm_c_param (fk_Cmp_Seq, par_ItemaUdf, par_ItemaSdUdf, fk_df_wa_code, fk_df_bat_code, fk_df_ps_code, par_DfSOUsername,
                         par_AllCust, par_AllowSoEditing, par_ItemUOM, par_dfOnAccountMOP, par_dfCashMOP, par_dfCashMOP2,
                         par_InvRemark, par_MaxLoggedInDevices, fk_consignment_wa_code, fk_invt_id, fk_Reqtransfer_wa_code,
                         fk_re_id, par_DefBtPaperWidth, par_printerType, par_printerPaperWidth, par_BarcodeMaxLen,
                         par_DefScanOpt, par_SoCust_fl_step_seq, par_SoSls_fl_step_seq, fk_salesReturn_invt_id,
                         fk_salesReplace_invt_id, fk_invRet_re_id, par_prepareOfflineData, par_ShelfStockCountTemplateBy,
                         par_offlineSync, par_statisticsCur, par_prepareOfflineDataUnsettledTrx, par_itemsSortingOrderBy,
                         par_nearbyRadius, par_StatisticsUOM, par_WDPrepareAndDeliver, fk_RSRGen_step_seq,
                         fk_WhsDelRet_plate, fk_cashINV_pc_code, par_AddUser, par_AddDate) VALUES
    (1, '', '', 'W01', 'SAL', 'P01', 'karim', 1, 0, 0, 'ACC', 'CASH', 'CARD', 'Thank you for your business', 2,
     'W04', 1, 'W01', 1, 80, 'CPCL', 3.15, 13, 'B', 1, 2, 3, 4, 2, 1, 0, 1, 0, 0, 0, 500.0000, 0, 0, 4,
     'B-123456', 'PL1', 'seed', NOW());

INSERT INTO swm_RecMop (fk_Cmp_seq, mp_name, fk_cura_seq, fk_ch_account_no, fk_ch_account_auxb, fk_mod_code, mp_type,
                        mp_RateFL, mp_RateSL, mp_MachineID) VALUES
    (1, 'Cash USD', 1, '5300', NULL, 'CASH', '', 1, 89500, NULL),
    (1, 'Cheque', 1, '5120', 'BNK1', 'CHQ', 'CHQ', 1, 89500, NULL);

INSERT INTO swm_RetMop (fk_Cmp_seq, fk_mod_code, fk_cura_seq) VALUES (1, 'CASH', 1);

-- ---------------------------------------------------------------------------------------------
-- What the mobiles have sent: two registrations, their logins and synchronisations, check-ins,
-- sales notes, a request/return, a delivery order, the files uploaded with them, a shelf count
-- and VDRA transactions
-- ---------------------------------------------------------------------------------------------
INSERT INTO swm_RegistrationsProfiles (rg_id, rg_firstname, rg_lastname, rg_username, rg_password, rg_WsName, rg_wsurl,
                                       rg_email, rg_mobilenbr, rg_createddate, rg_active, rg_devicetoken, rg_devicetype,
                                       fk_cmp_seq, fk_wa_code, rg_AuxType, fk_aux_id, rg_blocked, rg_SOUsername, fk_ps_code,
                                       fk_bat_code, rg_NotificationSent, rg_app, pr_id, fk_grp_seq) VALUES
    (1, 'Karim', 'Haddad', 'karim', 'k1234', 'SellDorWS', 'https://ws.cedar-trading.example/selldor', 'karim@cedar.example',
     '+961 3 111111', '2024-01-15 09:00:00', 1, 'a1b2c3d4e5f6', 'Android 13', 1, 'W02', 0, 101, 0, 'karim', 'P01', 'SAL', 1,
     'SellDor', NULL, 1),
    (2, 'Walid', 'Market', 'market1', 'm1234', 'CaliaWS', 'https://ws.cedar-trading.example/calia', 'walid@market.example',
     '+961 3 222222', '2024-02-01 10:30:00', 1, 'f6e5d4c3b2a1', 'iPhone 14', 1, 'W01', 2, 201, 0, NULL, 'P01', 'SAL', 0,
     'Calia', NULL, NULL);

INSERT INTO swm_RegProfilesParams (fk_rg_id, fk_cmp_seq, fk_wa_code, fk_ps_code, fk_bat_code, fk_aux_id, rgp_SOUsername,
                                   rgp_ProfileDescription, AccCmpSeq, rgp_MachineID, rgp_ShiftNo, rgp_AccessInvoice, rgp_AccessReceipt,
                                   rgp_AccessSalesOrder, rgp_AccessSalesNote, rgp_printerType, rgp_printerPaperWidth, rgp_defaultCmp,
                                   rgp_showCust, fk_sal_wa_code) VALUES
    (1, 1, 'W02', 'P01', 'SAL', 101, 'karim', 'Van seller Beirut', 1, 1, 1, 1, 1, 1, 1, 'Zebra', 80.00, 1, 1, 'W02'),
    (2, 1, 'W01', 'P01', 'SAL', 201, NULL, 'Customer ordering', 1, NULL, NULL, 0, 0, 1, 0, NULL, NULL, 1, 0, NULL);

INSERT INTO swm_RegProfilesTokens (fk_rg_id, rgt_devicetoken, rgt_devicetype, rgt_Blocked, rgt_date) VALUES
    (1, 'a1b2c3d4e5f6', 'Android 13', 0, '2024-01-15 09:00:00'),
    (1, '0ld70k3n', 'Android 11', 1, '2023-06-01 08:00:00'),
    (2, 'f6e5d4c3b2a1', 'iPhone 14', 0, '2024-02-01 10:30:00');

INSERT INTO swm_LoginHistory (lh_date, lh_username, fk_rg_id, fk_cmp_seq, lh_deviceToken, lh_deviceType, lh_deviceName,
                              lh_deviceId, lh_app, lh_appVersion, lh_event) VALUES
    ('2024-03-01 08:05:00', 'karim', 1, 1, 'a1b2c3d4e5f6', 'Android 13', 'Galaxy A54', 'dev-001', 'SellDor', '5.2.0', 'Login'),
    ('2024-03-01 17:40:00', 'karim', 1, 1, 'a1b2c3d4e5f6', 'Android 13', 'Galaxy A54', 'dev-001', 'SellDor', '5.2.0', 'Logout'),
    ('2024-03-02 09:15:00', 'market1', 2, 1, 'f6e5d4c3b2a1', 'iPhone 14', 'iPhone', 'dev-002', 'Calia', '2.1.0', 'Login');

INSERT INTO swm_OfflineSyncHistory (fk_rg_id, fk_cmp_seq, fk_aux_id, sh_date, sh_send) VALUES
    (1, 1, 101, '2024-03-01 08:10:00', 0), (1, 1, 101, '2024-03-01 17:30:00', 1);

INSERT INTO erp_SalesmanCheckInOut (sio_cmp_seq, sio_user, sio_date, sio_type, sio_locationName, sio_longitude, sio_latitude,
                                    fk_salauxid, fk_auxid) VALUES
    (1, 'karim', '2024-03-01 09:00:00', 'CheckIn', 'Market One, Hamra', 35.48300000, 33.89600000, 101, 201),
    (1, 'karim', '2024-03-01 09:40:00', 'CheckOut', 'Market One, Hamra', 35.48300000, 33.89600000, 101, 201),
    (1, 'karim', '2024-03-01 10:15:00', 'CheckIn', 'City Pharmacy, Verdun', 35.48500000, 33.88100000, 101, 202),
    (1, 'karim', '2024-03-01 10:50:00', 'CheckOut', 'City Pharmacy, Verdun', 35.48500000, 33.88100000, 101, 202);

INSERT INTO erp_SalesNote (sn_id, sn_cmp_seq, sn_aux_id, sn_date, sn_action_date, sn_title, sn_sat_code, sn_time_spent, sn_note,
                           sn_cct_serial, sn_adduser, sn_status) VALUES
    (1, 1, 201, '2024-03-01 09:30:00', '2024-03-05 09:00:00', 'Shelf space', 'VIS', '00:30', 'Asked for a second shelf.', 1, 'karim', 0),
    (2, 1, 202, '2024-03-01 10:45:00', '2024-03-08 10:00:00', 'New products', 'CAL', '00:15', 'Interested in snacks.', 2, 'karim', 1);

INSERT INTO erp_RequestReturn (rr_id, rr_cmp_seq, rr_aux_id, rr_date, rr_cura_seq, rr_net, rr_netfl, rr_netsl, rr_disc, rr_vat,
                               rr_remark, rr_adduser, rr_status) VALUES
    (1, 1, 201, '2024-03-01 09:35:00', 1, 15.00, 15.00, 1342500, 0, 1.65, 'Damaged cans', 'karim', 0);

INSERT INTO erp_DeliveryOrder (do_id, do_cmp_seq, do_aux_id, do_signature_file) VALUES (1, 1, 201, 'sig_do_1.png');

INSERT INTO erp_Attachment (att_cust_note_id, att_cmp_seq, att_cust_aux_id, att_tra_ref_type, att_tra_ref_id, att_cpa_ref_id,
                            att_type, att_url, att_order) VALUES
    (1, 1, 201, 0, 0, 0, 'A', 'note_1_shelf.jpg', 1),
    (1, 1, 201, 0, 0, 0, 'V', 'note_1_memo.wav', 1),
    (0, 1, 201, 33, 1, 0, 'A', '/tmp/mobileadmin/uploads/return_1_cans.jpg', 1),
    (0, 1, 201, 0, 0, 1, 'S', 'sig_do_1.png', 1);

INSERT INTO swm_ShelfStockHeader (fk_cmp_seq, ssh_seq, fk_rg_id, fk_cl_aux_id, fk_sal_aux_id, fk_cura_seq, ssh_date, ssh_desc) VALUES
    (1, 1, 1, 201, 101, 1, '2024-03-01 09:20:00', 'March count'), (1, 2, 1, 201, 101, 1, '2024-03-15 09:20:00', 'Mid-March count');

INSERT INTO swm_ShelfStockDetail (fk_cmp_seq, fk_ssh_seq, ssd_seq, fk_ia_item_id, fk_un_code, ssd_price, ssd_qty, ssd_remark, ssd_barcode) VALUES
    (1, 1, 1, 1001, 'PCS', 0.75, 24, NULL, '5280000000011'), (1, 1, 2, 1003, 'PCS', 1.25, 10, 'Low', '5280000000035'),
    (1, 2, 1, 1001, 'PCS', 0.75, 12, NULL, '5280000000011'), (1, 2, 2, 1003, 'PCS', 1.25, 18, NULL, '5280000000035');

INSERT INTO swm_Vdra (vdra_year, vdra_month, vdra_date) VALUES
    (2024, 1, '2024-01-10 10:00:00'), (2024, 1, '2024-01-20 11:00:00'), (2024, 2, '2024-02-05 09:00:00');

-- ---------------------------------------------------------------------------------------------
-- The program's logins
-- ---------------------------------------------------------------------------------------------
CREATE USER IF NOT EXISTS 'mobileadmin'@'localhost' IDENTIFIED BY 'mobileadmin';
CREATE USER IF NOT EXISTS 'mobileadmin'@'127.0.0.1' IDENTIFIED BY 'mobileadmin';
CREATE USER IF NOT EXISTS 'mobileadmin'@'%' IDENTIFIED BY 'mobileadmin';
EXECUTE IMMEDIATE CONCAT('GRANT ALL PRIVILEGES ON `', DATABASE(), '`.* TO ''mobileadmin''@''localhost''');
EXECUTE IMMEDIATE CONCAT('GRANT ALL PRIVILEGES ON `', DATABASE(), '`.* TO ''mobileadmin''@''127.0.0.1''');
EXECUTE IMMEDIATE CONCAT('GRANT ALL PRIVILEGES ON `', DATABASE(), '`.* TO ''mobileadmin''@''%''');
CREATE USER IF NOT EXISTS 'supervisor'@'localhost' IDENTIFIED BY 'supervisor';
CREATE USER IF NOT EXISTS 'supervisor'@'127.0.0.1' IDENTIFIED BY 'supervisor';
CREATE USER IF NOT EXISTS 'supervisor'@'%' IDENTIFIED BY 'supervisor';
EXECUTE IMMEDIATE CONCAT('GRANT ALL PRIVILEGES ON `', DATABASE(), '`.* TO ''supervisor''@''localhost''');
EXECUTE IMMEDIATE CONCAT('GRANT ALL PRIVILEGES ON `', DATABASE(), '`.* TO ''supervisor''@''127.0.0.1''');
EXECUTE IMMEDIATE CONCAT('GRANT ALL PRIVILEGES ON `', DATABASE(), '`.* TO ''supervisor''@''%''');
