-- Seed rows of the Transaction, Reports, ShelfDor and Tools screens, added to what 90-seed.sql
-- already holds of the mobiles' data: more mobile profiles with company lines, devices and
-- notifications; recent login and offline-sync history; this month's sales notes, request/returns
-- and signed delivery orders with their files; salesman check-ins; item catalogues, stock-count
-- templates and one customer's shelf counts on three more dates; VDRA rows over five months.
-- Dates are relative to the day the database is loaded, so the screens' default ranges (this
-- month, this year) show them. No licence rows.

-- ---------------------------------------------------------------------------------------------
-- More registration profiles (90-seed.sql has 1 Karim / SellDor and 2 Walid / Calia): a second
-- SellDor salesman, a JobDor technician and an inactive SellDor profile of company 2
-- ---------------------------------------------------------------------------------------------
INSERT INTO swm_RegistrationsProfiles (rg_id, rg_firstname, rg_lastname, rg_username, rg_password, rg_WsName, rg_wsurl,
                                       rg_email, rg_mobilenbr, rg_createddate, rg_active, rg_devicetoken, rg_devicetype,
                                       fk_cmp_seq, fk_wa_code, rg_AuxType, fk_aux_id, rg_blocked, rg_SOUsername,
                                       fk_ps_code, fk_bat_code, rg_NotificationSent, rg_app, pr_id, fk_grp_seq, fk_us_code) VALUES
    (3, 'Rami', 'Khoury', 'rami', 'r1234', 'SellDorWS', 'https://ws.cedar-trading.example/selldor',
     'rami@cedar.example', '+961 3 333333', CURDATE() - INTERVAL 45 DAY, 1, 'c3d4e5f6a1b2', 'iPhone 14',
     1, 'W03', 0, 102, 0, 'rami', 'P02', 'SAL', 0, 'SellDor', NULL, 2, 'rami'),
    (4, 'Nadia', 'Saad', 'nadia', 'n1234', 'JobDorWS', 'https://ws.cedar-trading.example/jobdor',
     'nadia@cedar.example', '+961 3 444444', CURDATE() - INTERVAL 20 DAY, 1, NULL, NULL,
     1, NULL, 3, 301, 0, NULL, NULL, NULL, 0, 'JobDor', NULL, NULL, NULL),
    (5, 'Omar', 'Fares', 'omar', 'o1234', 'SellDorWS', 'https://ws.cedar-distribution.example/selldor',
     'omar@cedar-distribution.example', '+961 3 555555', CURDATE() - INTERVAL 10 DAY, 0, 'e5f6a1b2c3d4', 'iPhone 12',
     2, 'W02', 0, 111, 0, 'omar', 'P01', 'SAL', 0, 'SellDor', NULL, 1, 'omar');

INSERT INTO swm_RegProfilesParams (fk_rg_id, fk_cmp_seq, fk_wa_code, fk_ps_code, fk_bat_code, fk_aux_id,
                                   rgp_SOUsername, rgp_ProfileDescription, AccCmpSeq, rgp_MachineID, rgp_ShiftNo,
                                   rgp_ShowItemAvailableQty, rgp_AccessInvoice, rgp_AccessReceipt, rgp_AccessSalesOrder,
                                   rgp_AccessSalesNote, rgp_AccessTimeSheet, rgp_AccessRequestReturn, rgp_SOPrintLayout,
                                   rgp_AccessConsignment, rgp_AccessConsignmentReturn, rgp_pendingInv, rgp_AccessReqTransfer,
                                   rgp_InvItemsAvQty, JDBrCode, rgp_printerType, rgp_printerPaperWidth, rgp_HideQtyBtnPhyC,
                                   rgp_fdPcWhs, rgp_SDActivateOffline, rgp_OfflinePrintSpc, rgp_defaultCmp,
                                   rgp_MaxOffRecDate, rgp_MaxOffSendDate, rgp_showCust, fk_sal_wa_code) VALUES
    (3, 1, 'W03', 'P02', 'SAL', 102, 'rami', 'Pre-seller Saida', 1, 2, 1, 0, 1, 1, 1, 1, 0, 1, 0, 0, 0, 0, 0, 0,
     NULL, 'Zebra', 4, 0, 0, 1, 0, 1, CURDATE() - INTERVAL 1 DAY, CURDATE() - INTERVAL 1 DAY, 0, 'W03'),
    (4, 1, NULL, NULL, NULL, 301, NULL, 'Technician', 1, NULL, NULL, 0, 0, 0, 0, 0, 1, 0, 0, 0, 0, 0, 0, 0,
     'BR1', NULL, NULL, 0, 0, 0, 0, 1, NULL, NULL, 0, NULL),
    (5, 2, 'W02', 'P01', 'SAL', 111, 'omar', 'Van seller North', 2, 1, 1, 1, 1, 1, 1, 1, 0, 1, 0, 0, 0, 0, 0, 0,
     NULL, 'Zebra', 3, 0, 0, 1, 0, 1, NULL, NULL, 0, 'W02');

-- The database login of the salesman Karim (profile 1, karim / k1234): the Profile Parameters'
-- connection test (Tools.TestConnection) logs in with a salesman profile's own username and
-- password. Rami (profile 3, rami / r1234) has no login, so his test fails.
CREATE USER IF NOT EXISTS 'karim'@'localhost' IDENTIFIED BY 'k1234';
CREATE USER IF NOT EXISTS 'karim'@'127.0.0.1' IDENTIFIED BY 'k1234';
CREATE USER IF NOT EXISTS 'karim'@'%' IDENTIFIED BY 'k1234';
EXECUTE IMMEDIATE CONCAT('GRANT SELECT, EXECUTE ON `', DATABASE(), '`.* TO ''karim''@''localhost''');
EXECUTE IMMEDIATE CONCAT('GRANT SELECT, EXECUTE ON `', DATABASE(), '`.* TO ''karim''@''127.0.0.1''');
EXECUTE IMMEDIATE CONCAT('GRANT SELECT, EXECUTE ON `', DATABASE(), '`.* TO ''karim''@''%''');

-- Device tokens; the shared tablet went from Rami to Karim (spwm_BlockOldDeviceTokens blocks Rami's row);
-- Walid's old iPhone was blocked.
INSERT INTO swm_RegProfilesTokens (fk_rg_id, rgt_devicetoken, rgt_devicetype, rgt_Blocked, rgt_date) VALUES
    (2, 'a9b8c7d6e5f4', 'iPhone 11', 1, CURDATE() - INTERVAL 400 DAY),
    (3, 'c3d4e5f6a1b2', 'iPhone 14', 0, CURDATE() - INTERVAL 45 DAY),
    (3, 'b7a8tab1et01', 'Android 11', 0, CURDATE() - INTERVAL 40 DAY),
    (1, 'b7a8tab1et01', 'Android 11', 0, CURDATE() - INTERVAL 5 DAY),
    (5, 'e5f6a1b2c3d4', 'iPhone 12', 1, CURDATE() - INTERVAL 10 DAY);

INSERT INTO swm_NotificationsHistory (fk_rg_id, nh_devicetoken, nh_devicetype, nh_AuxType, nh_NotificationSent,
                                      nh_Notification, nh_NotificationSentDate, nh_NotificationSentUser,
                                      nh_NotificationProtocol, nh_NotificationInfo, nh_MobileApp) VALUES
    (1, 'a1b2c3d4e5f6', 'Android 13', 0, 1, 'Your SellDor account is active.', CURDATE() - INTERVAL 59 DAY + INTERVAL 10 HOUR,
     'mobileadmi', '1///karim///k1234///https://ws.cedar-trading.example/selldor///SellDorWS', 'Delivered', 'SellDor'),
    (2, 'f6e5d4c3b2a1', 'iPhone 14', 2, 1, 'Your Calia account is active.', CURDATE() - INTERVAL 29 DAY + INTERVAL 11 HOUR,
     'mobileadmi', '1///market1///m1234///https://ws.cedar-trading.example/calia///CaliaWS', 'Delivered', 'Calia'),
    (1, 'a1b2c3d4e5f6', 'Android 13', 0, 1, 'New price list from Monday.', CURDATE() - INTERVAL 3 DAY + INTERVAL 9 HOUR,
     'mobileadmi', '0', 'Delivered', 'SellDor'),
    (3, 'c3d4e5f6a1b2', 'iPhone 14', 0, 0, 'New price list from Monday.', CURDATE() - INTERVAL 3 DAY + INTERVAL 9 HOUR,
     'mobileadmi', '0', 'Device token not registered', 'SellDor');

-- ---------------------------------------------------------------------------------------------
-- Recent logins and offline synchronisations (written by the mobile web service)
-- ---------------------------------------------------------------------------------------------
INSERT INTO swm_LoginHistory (lh_date, lh_username, fk_rg_id, fk_cmp_seq, lh_deviceToken, lh_deviceType, lh_deviceName,
                              lh_deviceId, lh_app, lh_appVersion, lh_event) VALUES
    (CURDATE() - INTERVAL 12 DAY + INTERVAL 8 HOUR, 'karim', 1, 1, 'a1b2c3d4e5f6', 'Android 13', 'Galaxy A54', 'dev-001', 'SellDor', '5.2.1', 'Login'),
    (CURDATE() - INTERVAL 12 DAY + INTERVAL 17 HOUR, 'karim', 1, 1, 'a1b2c3d4e5f6', 'Android 13', 'Galaxy A54', 'dev-001', 'SellDor', '5.2.1', 'Logout'),
    (CURDATE() - INTERVAL 2 DAY + INTERVAL 8 HOUR, 'karim', 1, 1, 'b7a8tab1et01', 'Android 11', 'Tab A8', 'dev-003', 'SellDor', '5.2.1', 'Login'),
    (CURDATE() - INTERVAL 2 DAY + INTERVAL 9 HOUR, 'rami', 3, 1, 'c3d4e5f6a1b2', 'iPhone 14', 'iPhone 14', 'dev-004', 'SellDor', '5.2.1', 'Login'),
    (CURDATE() - INTERVAL 1 DAY + INTERVAL 10 HOUR, 'market1', 2, 1, 'f6e5d4c3b2a1', 'iPhone 14', 'iPhone', 'dev-002', 'Calia', '2.1.0', 'Login'),
    (CURDATE() - INTERVAL 1 DAY + INTERVAL 11 HOUR, 'omar', 5, 2, 'e5f6a1b2c3d4', 'iPhone 12', 'iPhone 12', 'dev-005', 'SellDor', '5.1.9', 'Login failed'),
    (CURDATE() + INTERVAL 8 HOUR, 'karim', 1, 1, 'a1b2c3d4e5f6', 'Android 13', 'Galaxy A54', 'dev-001', 'SellDor', '5.2.1', 'Login');

INSERT INTO swm_OfflineSyncHistory (fk_rg_id, fk_cmp_seq, fk_aux_id, sh_date, sh_send) VALUES
    (1, 1, 101, CURDATE() - INTERVAL 12 DAY + INTERVAL 8 HOUR, 0),
    (1, 1, 101, CURDATE() - INTERVAL 12 DAY + INTERVAL 17 HOUR, 1),
    (3, 1, 102, CURDATE() - INTERVAL 2 DAY + INTERVAL 9 HOUR, 0),
    (1, 1, 101, CURDATE() - INTERVAL 1 DAY + INTERVAL 8 HOUR, 0),
    (1, 1, 101, CURDATE() - INTERVAL 1 DAY + INTERVAL 18 HOUR, 1),
    (5, 2, 111, CURDATE() - INTERVAL 1 DAY + INTERVAL 12 HOUR, 0);

-- ---------------------------------------------------------------------------------------------
-- Uploaded transactions of this month and their files (att_type A image, V voice memo, S
-- signature; bare file names under the general parameters' uploaded images / voice folders, a
-- return's images by full path as the return screen reads them; db/load.sh puts db/files there)
-- ---------------------------------------------------------------------------------------------
INSERT INTO erp_SalesNote (sn_id, sn_cmp_seq, sn_aux_id, sn_date, sn_action_date, sn_title, sn_sat_code, sn_time_spent,
                           sn_note, sn_cct_serial, sn_adduser, sn_status) VALUES
    (3, 1, 201, DATE_FORMAT(CURDATE(), '%Y-%m-01') + INTERVAL 9 HOUR, DATE_FORMAT(CURDATE(), '%Y-%m-01') + INTERVAL 10 HOUR,
     'Shelf space review', 'VIS', '00:45', 'Asked for a second cola facing near the cashier.', 1, 'karim', 1),
    (4, 1, 202, CURDATE() + INTERVAL 11 HOUR, CURDATE() + INTERVAL 11 HOUR,
     'Order follow-up', 'CAL', '00:10', 'Pharmacy confirms the chips order for next week.', 2, 'karim', 0),
    (5, 1, 201, CURDATE() + INTERVAL 15 HOUR, CURDATE() + INTERVAL 16 HOUR,
     'Promotion display', 'VIS', '00:30', 'Promotion stand installed.', 1, 'rami', 0),
    (6, 2, 211, CURDATE() + INTERVAL 9 HOUR, CURDATE() + INTERVAL 9 HOUR,
     'First visit', 'VIS', '01:00', 'New customer in the north.', 3, 'omar', 0);

INSERT INTO erp_RequestReturn (rr_id, rr_cmp_seq, rr_aux_id, rr_date, rr_cura_seq, rr_net, rr_netfl, rr_netsl, rr_disc,
                               rr_vat, rr_remark, rr_adduser, rr_status) VALUES
    (2, 1, 201, DATE_FORMAT(CURDATE(), '%Y-%m-01') + INTERVAL 12 HOUR, 1, 30.0000, 30.0000, 2685000.0000, 0, 3.3000,
     'Expired cola bottles', 'karim', 1),
    (3, 1, 202, CURDATE() + INTERVAL 13 HOUR, 1, 14.0000, 14.0000, 1253000.0000, 1.0000, 1.5400,
     'Damaged chips box', 'karim', 0);

INSERT INTO erp_DeliveryOrder (do_id, do_cmp_seq, do_aux_id, do_signature_file) VALUES
    (501, 1, 201, 'sig_do_501.png'), (502, 1, 202, 'sig_do_502.png'), (503, 1, 201, NULL);

INSERT INTO erp_Attachment (att_cust_note_id, att_cmp_seq, att_cust_aux_id, att_tra_ref_type, att_tra_ref_id, att_cpa_ref_id,
                            att_type, att_url, att_order) VALUES
    (3, 1, 201, 0, 0, 0, 'A', 'note_3_shelf_1.jpg', 1),
    (3, 1, 201, 0, 0, 0, 'A', 'note_3_shelf_2.jpg', 2),
    (3, 1, 201, 0, 0, 0, 'V', 'note_3_memo.wav', 1),
    (5, 1, 201, 0, 0, 0, 'A', 'note_5_stand.jpg', 1),
    (0, 1, 201, 33, 2, 0, 'A', '/tmp/mobileadmin/uploads/return_2_bottles.jpg', 1),
    (0, 1, 201, 0, 0, 501, 'S', 'sig_do_501.png', 1);

-- Yesterday's and today's check-ins and check-outs (Salesman CheckIn report).
INSERT INTO erp_SalesmanCheckInOut (sio_cmp_seq, sio_user, sio_date, sio_type, sio_locationName, sio_longitude,
                                    sio_latitude, fk_salauxid, fk_auxid) VALUES
    (1, 'karim', CURDATE() - INTERVAL 1 DAY + INTERVAL 9 HOUR, 'CheckIn', 'Market One, Hamra', 35.48300000, 33.89600000, 101, 201),
    (1, 'karim', CURDATE() - INTERVAL 1 DAY + INTERVAL 9 HOUR + INTERVAL 40 MINUTE, 'CheckOut', 'Market One, Hamra', 35.48300000, 33.89600000, 101, 201),
    (1, 'karim', CURDATE() - INTERVAL 1 DAY + INTERVAL 11 HOUR, 'CheckIn', 'City Pharmacy, Verdun', 35.48500000, 33.88100000, 101, 202),
    (1, 'karim', CURDATE() - INTERVAL 1 DAY + INTERVAL 11 HOUR + INTERVAL 25 MINUTE, 'CheckOut', 'City Pharmacy, Verdun', 35.48500000, 33.88100000, 101, 202),
    (1, 'rami', CURDATE() + INTERVAL 10 HOUR, 'CheckIn', 'Corner Shop, Saida', 35.37060000, 33.56300000, 102, 203),
    (2, 'omar', CURDATE() + INTERVAL 9 HOUR, 'CheckIn', 'North Grocery, Tripoli', 35.84420000, 34.43670000, 111, 211);

-- ---------------------------------------------------------------------------------------------
-- Shelf stock: catalogues, count templates (company 1 keeps them per customer category), counts
-- ---------------------------------------------------------------------------------------------
INSERT INTO erp_ItemCatalog (icat_cmp_seq, icat_cust_aux_id, icat_cc_id, icat_ia_item_id, icat_un_code, icat_price) VALUES
    (1, 0, 1, 1001, 'PCS', 0.7500), (1, 0, 1, 1002, 'PCS', 1.5000),
    (1, 0, 2, 1002, 'PCS', 1.4000), (1, 0, 2, 1003, 'PCS', 1.1000),
    (1, 201, 0, 1001, 'PCS', 0.7000), (1, 201, 0, 1003, 'PCS', 1.2000);

INSERT INTO swm_ShelfStockTemplateHeader (fk_cmp_seq, sth_seq, fk_cust_aux_id, fk_cc_id, fk_act_id, fk_cura_seq, sth_date,
                                          sth_desc, sth_addUser, sth_addDate) VALUES
    (1, 1, NULL, 1, NULL, 1, CURDATE() - INTERVAL 30 DAY, 'Retail shelf count', 'seed', CURDATE() - INTERVAL 30 DAY),
    (1, 2, NULL, 2, NULL, 1, CURDATE() - INTERVAL 25 DAY, 'Wholesale shelf count', 'seed', CURDATE() - INTERVAL 25 DAY);

INSERT INTO swm_ShelfStockTemplateDetail (fk_cmp_seq, fk_sth_seq, std_seq, fk_ia_item_id, std_item_price, fk_un_code, std_qty) VALUES
    (1, 1, 1, 1001, 0.7500, 'PCS', 24), (1, 1, 2, 1002, 1.5000, 'PCS', 12),
    (1, 2, 1, 1002, 1.4000, 'PCS', 48), (1, 2, 2, 1003, 1.1000, 'PCS', 36);

INSERT INTO sd_Sequences (seq_table, seq_cmp_seq, seq_value) VALUES ('swm_ShelfStockTemplateHeader', 1, 2);

-- Market One counted by Karim on three recent dates (90-seed.sql has two older counts, 1 and 2).
INSERT INTO swm_ShelfStockHeader (fk_cmp_seq, ssh_seq, fk_rg_id, fk_cl_aux_id, fk_sal_aux_id, fk_cura_seq, ssh_date, ssh_desc) VALUES
    (1, 3, 1, 201, 101, 1, CURDATE() - INTERVAL 20 DAY + INTERVAL 10 HOUR, 'Monthly count'),
    (1, 4, 1, 201, 101, 1, CURDATE() - INTERVAL 10 DAY + INTERVAL 10 HOUR, 'Mid-month count'),
    (1, 5, 1, 201, 101, 1, CURDATE() - INTERVAL 1 DAY + INTERVAL 10 HOUR, 'Count before promotion');

INSERT INTO swm_ShelfStockDetail (fk_cmp_seq, fk_ssh_seq, ssd_seq, fk_ia_item_id, fk_un_code, ssd_price, ssd_qty, ssd_remark, ssd_barcode) VALUES
    (1, 3, 1, 1001, 'PCS', 0.7500, 18, NULL, '5290001000011'),
    (1, 3, 2, 1002, 'PCS', 1.5000, 6, NULL, '5290001000028'),
    (1, 3, 3, 1003, 'PCS', 1.2500, 10, NULL, '5290001000035'),
    (1, 4, 1, 1001, 'PCS', 0.7500, 9, 'Low stock', '5290001000011'),
    (1, 4, 2, 1003, 'PCS', 1.2500, 4, NULL, '5290001000035'),
    (1, 5, 1, 1001, 'PCS', 0.7000, 30, 'Refilled', '5290001000011'),
    (1, 5, 2, 1002, 'PCS', 1.5000, 12, NULL, '5290001000028'),
    (1, 5, 3, 1003, 'PCS', 1.2000, 0, 'Out of stock', '5290001000035');

-- ---------------------------------------------------------------------------------------------
-- VDRA rows over the last five months (15, 9, 12, 6 and 3 rows)
-- ---------------------------------------------------------------------------------------------
INSERT INTO swm_Vdra (vdra_year, vdra_month, vdra_date, vdra_data)
    SELECT YEAR(m.d), MONTH(m.d), m.d + INTERVAL n.n HOUR, CONCAT('VDRA ', DATE_FORMAT(m.d, '%Y-%m'), ' #', n.n)
      FROM (SELECT DATE_FORMAT(CURDATE(), '%Y-%m-01') - INTERVAL 4 MONTH AS d, 15 AS c
            UNION ALL SELECT DATE_FORMAT(CURDATE(), '%Y-%m-01') - INTERVAL 3 MONTH, 9
            UNION ALL SELECT DATE_FORMAT(CURDATE(), '%Y-%m-01') - INTERVAL 2 MONTH, 12
            UNION ALL SELECT DATE_FORMAT(CURDATE(), '%Y-%m-01') - INTERVAL 1 MONTH, 6
            UNION ALL SELECT DATE_FORMAT(CURDATE(), '%Y-%m-01'), 3) m
      JOIN (SELECT seq AS n FROM seq_1_to_15) n ON n.n <= m.c;
