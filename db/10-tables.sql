-- The tables of MobileAdmin's database, one schema for every area's procedures.
-- Booleans are TINYINT(1) (they reach the program as Boolean). Keys the database makes are
-- AUTO_INCREMENT; keys the program makes come from sd_Sequences (MyUtil.GetSequence).
--
--   SD's own:            sd_Sequences, sd_Users (users and roles, the sysusers of SQL Server),
--                        sd_Favorites
--   modules and menus:   sdn_Modules, sdn_SubModules, sdn_Menus, sdn_MenuSecurity,
--                        sdn_StdReports, sdn_StdSubReports (the shipped report catalogue),
--                        swm_ReportLayout, sdn_SubReportLayout (report layouts per company)
--   parameters:          swm_GeneralParameters, swm_c_param, swm_RecMop, swm_RetMop
--   news and services:   swm_AboutUs, swm_newsevents, swm_services, swm_SubNewsEvents, swm_Images
--   mobile profiles:     swm_ProfileGroups, swm_RegistrationsProfiles, swm_RegProfilesParams,
--                        swm_RegProfilesTokens, swm_NotificationsHistory, swm_LoginHistory,
--                        swm_OfflineSyncHistory, swm_wservices, swm_GrpOfUsersParams, swm_SecSOPos
--   menu shortcuts:      swm_MenuShortcutsHeader, swm_MenuShortcutsDetail
--   monitoring:          swt_MonitoringLayoutHeader, swt_MonitoringFiltering
--   shelf stock:         swm_ShelfStockTemplateHeader, swm_ShelfStockTemplateDetail,
--                        swm_ShelfStockHeader, swm_ShelfStockDetail, swm_Vdra
--   host ERP masters:    erp_* (read here, written by the ERP and the mobile side), ct_c_checks

-- ---------------------------------------------------------------------------------------------
-- SD's own
-- ---------------------------------------------------------------------------------------------
CREATE TABLE sd_Sequences (
    seq_table   VARCHAR(128) NOT NULL,
    seq_cmp_seq INT NOT NULL DEFAULT 0,          -- 0: one sequence for the whole table
    seq_value   BIGINT NOT NULL,                 -- the last key handed out
    PRIMARY KEY (seq_table, seq_cmp_seq)
);

-- Users and roles of the program (issqlrole 0 user, 1 role); a user's role is usr_role, an
-- administrator (usr_IsAdmin) has every right on every menu.
CREATE TABLE sd_Users (
    uid         SMALLINT NOT NULL PRIMARY KEY,
    usrname     VARCHAR(128) NOT NULL UNIQUE,
    issqlrole   INT NOT NULL DEFAULT 0,
    usr_role    VARCHAR(128) NULL,
    usr_IsAdmin TINYINT(1) NOT NULL DEFAULT 0
);

-- The forms a user keeps among the favourites of a module.
CREATE TABLE sd_Favorites (
    fav_id       INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fav_cmp_seq  INT NOT NULL,
    fav_username VARCHAR(128) NOT NULL,
    fav_module   VARCHAR(100) NOT NULL,
    fav_form     VARCHAR(200) NOT NULL,
    fav_title    VARCHAR(200) NULL,
    UNIQUE KEY ux_sd_Favorites (fav_cmp_seq, fav_username, fav_module, fav_form)
);

-- ---------------------------------------------------------------------------------------------
-- Modules, menus, menu security, report catalogue and layouts
-- ---------------------------------------------------------------------------------------------
CREATE TABLE sdn_Modules (
    mod_id       INT NOT NULL PRIMARY KEY,
    mod_name     VARCHAR(100) NOT NULL,
    mod_order    INT NOT NULL DEFAULT 0,
    mod_iscustom INT NOT NULL DEFAULT 0
);

-- A sub-module is a mobile app (smod_IsMobile 1) or a desktop program such as MobileAdmin
-- itself; smod_major/minor/revision is the version of its definitions in the database.
CREATE TABLE sdn_SubModules (
    smod_id              INT NOT NULL PRIMARY KEY,
    fk_mod_id            INT NOT NULL,
    smod_name            VARCHAR(100) NOT NULL UNIQUE,
    smod_path            VARCHAR(500) NULL,
    smod_order           INT NOT NULL DEFAULT 0,
    smod_major           INT NOT NULL DEFAULT 0,
    smod_minor           INT NOT NULL DEFAULT 0,
    smod_revision        INT NOT NULL DEFAULT 0,
    smod_secByProfileGrp INT NOT NULL DEFAULT 0,   -- 1: menu rights are given per profile group
    smod_IsMobile        TINYINT(1) NOT NULL DEFAULT 1,
    smod_ExeType         INT NOT NULL DEFAULT 0
);

CREATE TABLE sdn_Menus (
    mnu_id           DECIMAL(18,0) NOT NULL PRIMARY KEY,
    fk_smod_id       INT NOT NULL,
    fk_mnu_id        DECIMAL(18,0) NULL,            -- parent menu
    mnu_name         VARCHAR(200) NOT NULL,
    mnu_title        VARCHAR(200) NULL,
    mnu_controlname  VARCHAR(500) NULL,
    mnu_isvisible    TINYINT(1) NOT NULL DEFAULT 1,
    mnu_order        INT NOT NULL DEFAULT 0,
    mnu_offline      INT NOT NULL DEFAULT 0,        -- 0, 1 or 2
    mnu_usertype     VARCHAR(100) NULL,             -- 'S' salesman, 'C' customer
    mnu_level        INT NULL,
    mnu_href         VARCHAR(500) NULL,
    mnu_pagehref     VARCHAR(500) NULL,
    mnu_isbegingroup TINYINT(1) NOT NULL DEFAULT 0,
    mnu_isdeleted    TINYINT(1) NOT NULL DEFAULT 0,
    KEY ix_sdn_Menus_smod (fk_smod_id)
);

-- Rights of a principal (sec_code: user, role or profile group; sec_type as issqlrole:
-- 0 user, 1 role, 2 profile group) on a menu of a company.
CREATE TABLE sdn_MenuSecurity (
    sec_id       INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    sec_cmp_seq  INT NOT NULL,
    fk_mnu_id    DECIMAL(18,0) NOT NULL,
    sec_code     VARCHAR(128) NOT NULL,
    sec_type     INT NOT NULL DEFAULT 0,
    sec_viewing  INT NOT NULL DEFAULT 0,
    sec_adding   INT NOT NULL DEFAULT 0,
    sec_editing  INT NOT NULL DEFAULT 0,
    sec_deleting INT NOT NULL DEFAULT 0,
    sec_printing INT NOT NULL DEFAULT 0,
    sec_usertype VARCHAR(100) NULL,
    UNIQUE KEY ux_sdn_MenuSecurity (sec_cmp_seq, fk_mnu_id, sec_code, sec_type)
);

-- The standard reports shipped with the mobile apps (SDReport.xml) and their sub-reports.
CREATE TABLE sdn_StdReports (
    std_rpt_id       BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    RptType          VARCHAR(50) NULL,
    fk_mnu_id        DECIMAL(18,0) NULL,
    RptMenu          VARCHAR(250) NULL,
    RptTag           BIGINT NULL,
    SubModule        VARCHAR(100) NULL,
    RptTitle         VARCHAR(200) NULL,
    RptPath          VARCHAR(200) NULL,
    RptDatasource    VARCHAR(200) NULL,
    RptOrder         INT NULL,
    Bluetooth        TINYINT(1) NOT NULL DEFAULT 0,
    IsDeleted        TINYINT(1) NOT NULL DEFAULT 0,
    RptOfflineLayout LONGTEXT NULL,
    DBVersionMajor   INT NULL,
    DBVersionMinor   INT NULL,
    DBRevision       INT NULL
);

CREATE TABLE sdn_StdSubReports (
    std_subrpt_id    BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fk_std_rpt_id    BIGINT NOT NULL,
    subrpttitle      VARCHAR(200) NULL,
    subrptpath       VARCHAR(200) NULL,
    subrptdatasource VARCHAR(200) NULL,
    subrptorder      INT NULL,
    subrptparent     BIGINT NULL
);

CREATE TABLE swm_ReportLayout (
    rptseq           DECIMAL(18,0) NOT NULL,
    rptcmpseq        INT NOT NULL,
    menuid           DECIMAL(18,0) NULL,
    rptmenuname      VARCHAR(250) NULL,
    rpttitle         VARCHAR(200) NULL,
    rptalttitle      VARCHAR(200) NULL,
    rptpath          VARCHAR(200) NULL,
    rptaltpath       VARCHAR(200) NULL,
    rptdatasrc       VARCHAR(200) NULL,
    rptaltdatasrc    VARCHAR(200) NULL,
    rptorder         INT NULL,
    rptisspecial     TINYINT(1) NOT NULL DEFAULT 0,
    rptparentrpt     DECIMAL(18,0) NULL,
    rptBluetooth     TINYINT(1) NOT NULL DEFAULT 0,
    rptPaperWidth    INT NULL,
    rptActive        TINYINT(1) NOT NULL DEFAULT 1,
    rptOfflineLayout LONGTEXT NULL,
    rptl_addUser     VARCHAR(20) NULL,
    rptl_addDate     DATETIME NULL,
    rptl_updUser     VARCHAR(20) NULL,
    rptl_updDate     DATETIME NULL,
    PRIMARY KEY (rptcmpseq, rptseq)
);

CREATE TABLE sdn_SubReportLayout (
    subrptseq           DECIMAL(18,0) NOT NULL,
    subrptcmpseq        INT NOT NULL,
    subrptreportseq     DECIMAL(18,0) NULL,
    subrpttitle         VARCHAR(200) NULL,
    subrptalttitle      VARCHAR(200) NULL,
    subrptpath          VARCHAR(200) NULL,
    subrptaltpath       VARCHAR(200) NULL,
    subrptdatasource    VARCHAR(200) NULL,
    subrptaltdatasource VARCHAR(200) NULL,
    subrptisspecial     TINYINT(1) NOT NULL DEFAULT 0,
    subrptorder         INT NULL,
    subrptparentsubrpt  DECIMAL(18,0) NULL,
    PRIMARY KEY (subrptcmpseq, subrptseq)
);

-- ---------------------------------------------------------------------------------------------
-- Parameters
-- ---------------------------------------------------------------------------------------------
CREATE TABLE swm_GeneralParameters (
    gp_Seq                         INT NOT NULL PRIMARY KEY,
    gp_WebsiteURL                  VARCHAR(300) NULL,
    gp_ImagesLocalPath             VARCHAR(300) NULL,
    gp_MainImagesLocalPath         VARCHAR(300) NULL,
    gp_FacebookURL                 VARCHAR(300) NULL,
    gp_Twitter                     VARCHAR(300) NULL,
    gp_TrxCount                    INT NULL,
    gp_ProcessSO                   TINYINT(1) NOT NULL DEFAULT 0,
    gp_FirstDayOfWeek              INT NULL,
    gp_UploadedImagesLocalPath     VARCHAR(300) NULL,
    gp_UploadedVoiceNotesLocalPath VARCHAR(300) NULL,
    gp_gpsSaveTrx                  INT NULL,
    gp_gpsCheckInOut               INT NULL,
    gp_InvQrCodeImagesLocalPath    VARCHAR(300) NULL,
    gp_AddUser                     VARCHAR(10) NULL,
    gp_AddDate                     DATETIME NULL,
    gp_UpdUser                     VARCHAR(10) NULL,
    gp_UpdDate                     DATETIME NULL
);

-- Company parameters of the mobile apps (one row per company).
CREATE TABLE swm_c_param (
    fk_Cmp_Seq                        INT NOT NULL PRIMARY KEY,
    par_ItemaUdf                      LONGTEXT NULL,
    par_ItemaSdUdf                    LONGTEXT NULL,
    fk_df_wa_code                     VARCHAR(3) NULL,
    fk_df_bat_code                    VARCHAR(8) NULL,
    fk_df_ps_code                     VARCHAR(3) NULL,
    par_DfSOUsername                  VARCHAR(10) NULL,
    par_AllCust                       TINYINT(1) NOT NULL DEFAULT 0,
    par_AllowSoEditing                TINYINT(1) NOT NULL DEFAULT 0,
    par_ItemUOM                       INT NULL,
    par_dfOnAccountMOP                VARCHAR(50) NULL,
    par_dfCashMOP                     VARCHAR(50) NULL,
    par_dfCashMOP2                    VARCHAR(50) NULL,
    par_InvRemark                     VARCHAR(500) NULL,
    par_MaxLoggedInDevices            INT NULL,
    fk_consignment_wa_code            VARCHAR(3) NULL,
    fk_invt_id                        INT NULL,
    fk_Reqtransfer_wa_code            VARCHAR(3) NULL,
    fk_re_id                          INT NULL,            -- physical-count reason
    par_printPdfCR                    TINYINT(1) NOT NULL DEFAULT 0,
    par_EnableCounterInv              TINYINT(1) NOT NULL DEFAULT 0,
    par_DefBtPaperWidth               INT NULL,
    par_promDiscFreeQty               TINYINT(1) NOT NULL DEFAULT 0,
    par_FilterMOPByMachineID          TINYINT(1) NOT NULL DEFAULT 0,
    par_hideCustomerCreditLimit       TINYINT(1) NOT NULL DEFAULT 0,
    par_printerType                   VARCHAR(50) NULL,
    par_printerPaperWidth             DECIMAL(18,2) NULL,
    par_showItemListPic               TINYINT(1) NOT NULL DEFAULT 0,
    par_BarcodeMaxLen                 INT NULL,
    par_DefScanOpt                    VARCHAR(10) NULL,
    par_printSerialInv                TINYINT(1) NOT NULL DEFAULT 0,
    par_ChangeCurSO                   TINYINT(1) NOT NULL DEFAULT 0,
    par_SoCust_fl_step_seq            INT NULL,
    par_SoSls_fl_step_seq             INT NULL,
    fk_salesReturn_invt_id            INT NULL,
    fk_salesReplace_invt_id           INT NULL,
    par_enableSpecialPromotion        TINYINT(1) NOT NULL DEFAULT 0,
    par_showAltName                   TINYINT(1) NOT NULL DEFAULT 0,
    par_ForceEnableLocation           TINYINT(1) NOT NULL DEFAULT 0,
    par_FilterByPosBranch             TINYINT(1) NOT NULL DEFAULT 0,
    par_ApplyPricePromotionByBracketQty TINYINT(1) NOT NULL DEFAULT 0,
    par_uniqueSessionPC               TINYINT(1) NOT NULL DEFAULT 0,
    par_blockCustSO                   TINYINT(1) NOT NULL DEFAULT 0,
    fk_invRet_re_id                   INT NULL,
    par_prepareOfflineData            INT NULL,
    par_SalesByInvoiceType            TINYINT(1) NOT NULL DEFAULT 0,
    par_ShelfStockCountTemplateBy     INT NULL,            -- 0 customer category, 1 customer, 2 activity
    par_offlineSync                   INT NULL,
    par_statisticsCur                 INT NULL,
    par_prepareOfflineDataUnsettledTrx INT NULL,
    par_itemsSortingOrderBy           INT NULL,
    par_changeWSLocalURL              TINYINT(1) NOT NULL DEFAULT 0,
    par_nearbyRadius                  DECIMAL(18,4) NULL,
    par_StatisticsUOM                 INT NULL,
    par_WDPrepareAndDeliver           INT NULL,
    par_WDShowItemListPic             TINYINT(1) NOT NULL DEFAULT 0,
    par_mandRecSignature              TINYINT(1) NOT NULL DEFAULT 0,
    fk_RSRGen_step_seq                INT NULL,
    fk_WhsDelRet_plate                VARCHAR(20) NULL,
    fk_cashINV_pc_code                VARCHAR(10) NULL,
    par_AddUser                       VARCHAR(10) NULL,
    par_AddDate                       DATETIME NULL,
    par_UpdUser                       VARCHAR(10) NULL,
    par_UpdDate                       DATETIME NULL
);

-- Receipt modes of payment of a company.
CREATE TABLE swm_RecMop (
    mp_seq                   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fk_Cmp_seq               INT NOT NULL,
    mp_name                  VARCHAR(50) NOT NULL,
    fk_cura_seq              INT NULL,
    fk_ch_account_no         VARCHAR(10) NULL,
    fk_ch_account_auxb       VARCHAR(10) NULL,
    fk_mod_code              VARCHAR(50) NULL,
    mp_type                  VARCHAR(10) NULL,          -- '' cash, CHQ, RCPTPDC
    mp_RateFL                DOUBLE NULL,
    mp_RateSL                DOUBLE NULL,
    fk_ch_account_no_PDCBank VARCHAR(10) NULL,
    fk_auxb_code_PDCBank     VARCHAR(10) NULL,
    mp_MachineID             INT NULL,
    KEY ix_swm_RecMop_cmp (fk_Cmp_seq)
);

-- Return modes of payment of a company.
CREATE TABLE swm_RetMop (
    rm_seq      INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fk_Cmp_seq  INT NOT NULL,
    fk_mod_code VARCHAR(50) NULL,
    fk_cura_seq INT NULL,
    KEY ix_swm_RetMop_cmp (fk_Cmp_seq)
);

-- ---------------------------------------------------------------------------------------------
-- About us, news and services, their sub-items and image galleries
-- ---------------------------------------------------------------------------------------------
CREATE TABLE swm_AboutUs (
    au_ID              INT NOT NULL PRIMARY KEY,
    au_Description     LONGTEXT NULL,
    au_DescriptionHtml LONGTEXT NULL,
    au_AddUser         VARCHAR(10) NULL,
    au_AddDate         DATETIME NULL,
    au_UpdUser         VARCHAR(10) NULL,
    au_UpdDate         DATETIME NULL
);

CREATE TABLE swm_newsevents (
    ID          INT NOT NULL PRIMARY KEY,
    Name        VARCHAR(200) NULL,
    Logo        VARCHAR(250) NULL,
    Description VARCHAR(1000) NULL,
    Date        DATETIME NULL,
    Status      TINYINT(1) NOT NULL DEFAULT 0,          -- 0 active, 1 suspended
    Ord         INT NULL,
    adduser     VARCHAR(10) NULL,
    adddate     DATETIME NULL,
    upduser     VARCHAR(10) NULL,
    upddate     DATETIME NULL
);

CREATE TABLE swm_services LIKE swm_newsevents;

-- Sub-items of a news (ScreenType 1) or service (ScreenType 2) header.
CREATE TABLE swm_SubNewsEvents (
    SubID           INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    ParentID        INT NOT NULL,
    ScreenType      INT NOT NULL,
    Name            VARCHAR(200) NULL,
    Description     LONGTEXT NULL,
    Logo            VARCHAR(250) NULL,
    Date            DATETIME NULL,
    Status          TINYINT(1) NOT NULL DEFAULT 0,
    Ord             INT NULL,
    DescriptionHtml LONGTEXT NULL,
    TillDate        DATETIME NULL,
    KEY ix_swm_SubNewsEvents_parent (ScreenType, ParentID)
);

-- Gallery images; ScreenType 1 news and 2 services (ParentID: the sub-item), 3 about us
-- (ParentID: au_ID), 4 the main banner (one set: ParentID -1, as the gallery writes it).
CREATE TABLE swm_Images (
    ID         INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    ScreenType INT NOT NULL,
    ParentID   INT NOT NULL DEFAULT 0,
    URL        VARCHAR(1000) NULL,
    OrderNb    INT NULL,
    KEY ix_swm_Images_parent (ScreenType, ParentID)
);

-- ---------------------------------------------------------------------------------------------
-- Mobile profiles, tokens, notifications, histories, licences
-- ---------------------------------------------------------------------------------------------
CREATE TABLE swm_ProfileGroups (
    grp_seq  DECIMAL(18,0) NOT NULL PRIMARY KEY,
    grp_name VARCHAR(250) NOT NULL
);

CREATE TABLE swm_RegistrationsProfiles (
    rg_id               INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    rg_firstname        VARCHAR(50) NULL,
    rg_lastname         VARCHAR(50) NULL,
    rg_username         VARCHAR(50) NULL,
    rg_password         VARCHAR(50) NULL,
    rg_WsName           VARCHAR(100) NULL,
    rg_wsurl            VARCHAR(250) NULL,
    rg_email            VARCHAR(50) NULL,
    rg_mobilenbr        VARCHAR(50) NULL,
    rg_createddate      DATETIME NULL,
    rg_active           TINYINT(1) NOT NULL DEFAULT 0,
    rg_devicetoken      VARCHAR(200) NULL,
    rg_devicetype       VARCHAR(100) NULL,
    fk_cmp_seq          INT NULL,
    fk_wa_code          VARCHAR(3) NULL,
    rg_AuxType          INT NULL,                 -- 0 salesman, 1 both, 2 customer, 3 employee
    fk_aux_id           INT NULL,
    rg_blocked          TINYINT(1) NOT NULL DEFAULT 0,
    rg_SOUsername       VARCHAR(10) NULL,
    fk_ps_code          VARCHAR(3) NULL,
    fk_bat_code         VARCHAR(8) NULL,
    rg_NotificationSent INT NULL,
    rg_app              VARCHAR(100) NULL,        -- the sub-module (mobile app) name
    pr_id               INT NULL,
    fk_grp_seq          DECIMAL(18,0) NULL,
    fk_us_code          VARCHAR(100) NULL
);

CREATE TABLE swm_RegProfilesParams (
    rgp_id                      INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fk_rg_id                    INT NOT NULL,
    fk_cmp_seq                  INT NULL,
    fk_wa_code                  VARCHAR(10) NULL,
    fk_ps_code                  VARCHAR(15) NULL,
    fk_bat_code                 VARCHAR(15) NULL,
    fk_aux_id                   INT NULL,
    rgp_SOUsername              VARCHAR(10) NULL,
    rgp_ProfileDescription      VARCHAR(200) NULL,
    AccCmpSeq                   INT NULL,
    rgp_MachineID               INT NULL,
    rgp_ShiftNo                 INT NULL,
    rgp_ShowItemAvailableQty    TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessInvoice           TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessReceipt           TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessSalesOrder        TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessSalesNote         TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessTimeSheet         TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessRequestReturn     TINYINT(1) NOT NULL DEFAULT 0,
    rgp_SOPrintLayout           INT NULL,
    rgp_AccessConsignment       TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessConsignmentReturn TINYINT(1) NOT NULL DEFAULT 0,
    rgp_pendingInv              TINYINT(1) NOT NULL DEFAULT 0,
    rgp_AccessReqTransfer       TINYINT(1) NOT NULL DEFAULT 0,
    rgp_InvItemsAvQty           INT NULL,
    JDBrCode                    VARCHAR(10) NULL,
    rgp_printerType             VARCHAR(50) NULL,
    rgp_printerPaperWidth       DECIMAL(18,2) NULL,
    rgp_HideQtyBtnPhyC          TINYINT(1) NOT NULL DEFAULT 0,
    rgp_fdPcWhs                 TINYINT(1) NOT NULL DEFAULT 0,
    rgp_SDActivateOffline       TINYINT(1) NOT NULL DEFAULT 0,
    rgp_OfflinePrintSpc         TINYINT(1) NOT NULL DEFAULT 0,
    rgp_defaultCmp              TINYINT(1) NOT NULL DEFAULT 0,
    rgp_MaxOffRecDate           DATETIME NULL,
    rgp_MaxOffSendDate          DATETIME NULL,
    rgp_showCust                INT NULL,
    fk_sal_wa_code              VARCHAR(3) NULL,
    KEY ix_swm_RegProfilesParams_rg (fk_rg_id)
);

-- Device tokens of a profile, inserted by the mobile side.
CREATE TABLE swm_RegProfilesTokens (
    rgt_id          INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fk_rg_id        INT NOT NULL,
    rgt_devicetoken VARCHAR(200) NULL,
    rgt_devicetype  VARCHAR(100) NULL,
    rgt_Blocked     TINYINT(1) NOT NULL DEFAULT 0,
    rgt_date        DATETIME NULL,
    KEY ix_swm_RegProfilesTokens_rg (fk_rg_id)
);

CREATE TABLE swm_NotificationsHistory (
    nh_id                   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fk_rg_id                INT NULL,
    nh_devicetoken          VARCHAR(200) NULL,
    nh_devicetype           VARCHAR(100) NULL,
    nh_AuxType              INT NULL,
    nh_NotificationSent     INT NULL,
    nh_Notification         LONGTEXT NULL,
    nh_NotificationSentDate DATETIME NULL,
    nh_NotificationSentUser VARCHAR(10) NULL,
    nh_NotificationProtocol LONGTEXT NULL,
    nh_NotificationInfo     LONGTEXT NULL,
    nh_MobileApp            VARCHAR(100) NULL
);

-- Mobile logins, written by the mobile web service.
CREATE TABLE swm_LoginHistory (
    lh_seq        BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    lh_date       DATETIME NULL,
    lh_username   VARCHAR(100) NULL,
    fk_rg_id      INT NULL,
    fk_cmp_seq    INT NULL,
    lh_deviceToken VARCHAR(500) NULL,
    lh_deviceType VARCHAR(100) NULL,
    lh_deviceName VARCHAR(100) NULL,
    lh_deviceId   VARCHAR(500) NULL,
    lh_app        VARCHAR(100) NULL,
    lh_appVersion VARCHAR(100) NULL,
    lh_event      VARCHAR(100) NULL
);

-- Offline synchronisations of the mobiles (sh_send 0 get, 1 send).
CREATE TABLE swm_OfflineSyncHistory (
    sh_id      INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    fk_rg_id   INT NULL,
    fk_cmp_seq INT NULL,
    fk_aux_id  INT NULL,
    sh_date    DATETIME NULL,
    sh_send    INT NOT NULL DEFAULT 0
);

-- Licence rows per mobile app (encrypted maximum of users and app name).
CREATE TABLE swm_wservices (
    ws_id     INT NOT NULL PRIMARY KEY,
    ws_field1 LONGTEXT NOT NULL,
    ws_field2 LONGTEXT NOT NULL
);

-- SellDor menu-shortcut template of a user, role or profile group, per company.
CREATE TABLE swm_GrpOfUsersParams (
    fk_cmp_seq        INT NOT NULL,
    gup_code          VARCHAR(128) NOT NULL,
    fk_SellDor_msh_id INT NULL,
    PRIMARY KEY (fk_cmp_seq, gup_code)
);

-- Points of sale allowed to take sales orders.
CREATE TABLE swm_SecSOPos (
    fk_cmp_seq INT NOT NULL,
    fk_ps_code VARCHAR(3) NOT NULL,
    sp_active  TINYINT(1) NOT NULL DEFAULT 0,
    PRIMARY KEY (fk_cmp_seq, fk_ps_code)
);

-- ---------------------------------------------------------------------------------------------
-- Menu shortcut templates
-- ---------------------------------------------------------------------------------------------
CREATE TABLE swm_MenuShortcutsHeader (
    fk_cmp_seq  INT NOT NULL,
    msh_id      INT NOT NULL,
    fk_smod_id  INT NULL,
    msh_name    VARCHAR(50) NULL,
    msh_addUser VARCHAR(10) NULL,
    msh_addDate DATETIME NULL,
    msh_updUser VARCHAR(10) NULL,
    msh_updDate DATETIME NULL,
    PRIMARY KEY (fk_cmp_seq, msh_id)
);

CREATE TABLE swm_MenuShortcutsDetail (
    fk_cmp_seq INT NOT NULL,
    fk_msh_id  INT NOT NULL,
    msd_id     INT NOT NULL,
    fk_mnu_id  DECIMAL(18,0) NULL,
    msd_order  INT NULL,
    msd_parent INT NULL,
    PRIMARY KEY (fk_cmp_seq, msd_id),
    KEY ix_swm_MenuShortcutsDetail_msh (fk_cmp_seq, fk_msh_id)
);

-- ---------------------------------------------------------------------------------------------
-- Monitoring screen: saved layouts and filters
-- ---------------------------------------------------------------------------------------------
CREATE TABLE swt_MonitoringLayoutHeader (
    fk_cmp_seq       INT NOT NULL,
    mlh_Seq          INT NOT NULL,
    mlh_Module       INT NOT NULL,
    mlh_TrxType      INT NOT NULL,
    mlh_name         VARCHAR(100) NULL,
    mlh_description  VARCHAR(250) NULL,
    mlh_User         VARCHAR(128) NULL,
    mlh_originalUser VARCHAR(128) NULL,
    mlh_layout       LONGBLOB NULL,
    mlh_gridLayout   LONGBLOB NULL,
    mlh_default      TINYINT(1) NOT NULL DEFAULT 0,
    mlh_addUser      VARCHAR(128) NULL,
    mlh_addDate      DATETIME NULL,
    mlh_updateUser   VARCHAR(128) NULL,
    mlh_updateDate   DATETIME NULL,
    PRIMARY KEY (fk_cmp_seq, mlh_Seq)
);

CREATE TABLE swt_MonitoringFiltering (
    fk_cmp_seq        INT NOT NULL,
    mf_Seq            INT NOT NULL,
    mf_Module         INT NOT NULL,
    mf_TrxType        INT NOT NULL,
    mf_name           VARCHAR(100) NOT NULL DEFAULT '',
    mf_description    VARCHAR(250) NOT NULL DEFAULT '',
    mf_User           VARCHAR(128) NOT NULL DEFAULT '',
    mf_originalUser   VARCHAR(128) NOT NULL DEFAULT '',
    mf_Filters        LONGTEXT NOT NULL,
    mf_FiltersDisplay LONGTEXT NOT NULL,
    mf_DbFields       LONGTEXT NOT NULL,
    mf_DbDataArea     LONGTEXT NULL,
    mf_addUser        VARCHAR(128) NOT NULL DEFAULT '',
    mf_addDate        DATETIME NOT NULL,
    mf_updateUser     VARCHAR(128) NOT NULL DEFAULT '',
    mf_updateDate     DATETIME NOT NULL,
    PRIMARY KEY (fk_cmp_seq, mf_Seq)
);

-- ---------------------------------------------------------------------------------------------
-- Shelf stock: count templates, counts received from the mobiles, VDRA data
-- ---------------------------------------------------------------------------------------------
CREATE TABLE swm_ShelfStockTemplateHeader (
    fk_cmp_seq     INT NOT NULL,
    sth_seq        INT NOT NULL,
    fk_cust_aux_id INT NULL,
    fk_cc_id       INT NULL,
    fk_act_id      INT NULL,
    fk_cura_seq    INT NULL,
    sth_date       DATETIME NULL,
    sth_desc       VARCHAR(500) NULL,
    sth_addUser    VARCHAR(10) NULL,
    sth_addDate    DATETIME NULL,
    sth_updUser    VARCHAR(10) NULL,
    sth_updDate    DATETIME NULL,
    PRIMARY KEY (fk_cmp_seq, sth_seq)
);

CREATE TABLE swm_ShelfStockTemplateDetail (
    fk_cmp_seq     INT NOT NULL,
    fk_sth_seq     INT NOT NULL,
    std_seq        INT NOT NULL,
    fk_ia_item_id  DECIMAL(18,0) NOT NULL,
    std_item_price DECIMAL(18,4) NULL,
    fk_un_code     VARCHAR(5) NULL,
    std_qty        DECIMAL(18,4) NULL,
    PRIMARY KEY (fk_cmp_seq, fk_sth_seq, std_seq)
);

CREATE TABLE swm_ShelfStockHeader (
    fk_cmp_seq    INT NOT NULL,
    ssh_seq       INT NOT NULL,
    fk_rg_id      INT NULL,
    fk_cl_aux_id  INT NULL,
    fk_sal_aux_id INT NULL,
    fk_cura_seq   INT NULL,
    ssh_date      DATETIME NULL,
    ssh_desc      VARCHAR(500) NULL,
    PRIMARY KEY (fk_cmp_seq, ssh_seq)
);

CREATE TABLE swm_ShelfStockDetail (
    fk_cmp_seq    INT NOT NULL,
    fk_ssh_seq    INT NOT NULL,
    ssd_seq       INT NOT NULL,
    fk_ia_item_id DECIMAL(18,0) NOT NULL,
    fk_un_code    VARCHAR(5) NULL,
    ssd_price     DECIMAL(18,4) NULL,
    ssd_qty       DECIMAL(18,4) NULL,
    ssd_remark    VARCHAR(500) NULL,
    ssd_barcode   VARCHAR(20) NULL,
    PRIMARY KEY (fk_cmp_seq, fk_ssh_seq, ssd_seq)
);

-- VDRA transactions, counted per year and month.
CREATE TABLE swm_Vdra (
    vdra_id    INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    vdra_year  INT NOT NULL,
    vdra_month INT NOT NULL,
    vdra_date  DATETIME NULL,
    vdra_data  LONGTEXT NULL,
    KEY ix_swm_Vdra_month (vdra_year, vdra_month)
);

-- ---------------------------------------------------------------------------------------------
-- Host ERP masters
-- ---------------------------------------------------------------------------------------------
CREATE TABLE erp_Currency (
    cura_seq   INT NOT NULL PRIMARY KEY,
    cura_code1 VARCHAR(4) NOT NULL,
    cura_name1 VARCHAR(25) NULL,
    cura_dec   INT NOT NULL DEFAULT 2
);

CREATE TABLE erp_Company (
    cmp_seq              INT NOT NULL PRIMARY KEY,
    cmp_code1            VARCHAR(5) NOT NULL,
    cmp_name1            VARCHAR(50) NOT NULL,
    cmp_address          VARCHAR(200) NULL,
    cmp_tel              VARCHAR(50) NULL,
    cmp_vatregno         VARCHAR(50) NULL,
    cmp_InvAccCmpSeq     INT NULL,          -- inventory-accounting company
    cmp_JCAccCmpSeq      INT NULL,          -- job-costing accounting company
    cmp_cura_seq_fl      INT NULL,          -- first local currency
    cmp_cura_seq_sl      INT NULL,          -- second local currency
    cmp_FiscalStartMonth INT NOT NULL DEFAULT 1,
    cmp_HasCounter       TINYINT(1) NOT NULL DEFAULT 0,
    cmp_PDCInReceipt     TINYINT(1) NOT NULL DEFAULT 0
);

-- Third parties (alias rpaux in the fragments): aux_type S salesman, C customer, E employee.
CREATE TABLE erp_Aux (
    aux_id         INT NOT NULL PRIMARY KEY,
    aux_cmp_seq    INT NOT NULL,
    aux_name       VARCHAR(100) NOT NULL,
    aux_type       CHAR(1) NOT NULL,
    aux_blocked    TINYINT(1) NOT NULL DEFAULT 0,
    aux_username   VARCHAR(10) NULL,
    aux_password   VARCHAR(10) NULL,
    aux_wa_code    VARCHAR(3) NULL,          -- a salesman's warehouse
    aux_issqluser  TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE erp_CustomerCategory (
    cc_id      INT NOT NULL PRIMARY KEY,
    cc_cmp_seq INT NOT NULL,
    cc_name    VARCHAR(30) NOT NULL
);

CREATE TABLE erp_Customer (
    cust_cmp_seq    INT NOT NULL,
    cust_aux_id     INT NOT NULL,
    cust_cc_id      INT NULL,
    cust_sal_aux_id INT NULL,               -- the customer's salesman
    PRIMARY KEY (cust_cmp_seq, cust_aux_id)
);

CREATE TABLE erp_CustomerContact (
    cct_serial INT NOT NULL PRIMARY KEY,
    cct_aux_id INT NOT NULL,
    cct_name   VARCHAR(100) NOT NULL
);

CREATE TABLE erp_Activity (
    act_id   INT NOT NULL PRIMARY KEY,
    act_name VARCHAR(30) NOT NULL
);

CREATE TABLE erp_Unit (
    un_code VARCHAR(5) NOT NULL PRIMARY KEY,
    un_name VARCHAR(30) NULL
);

-- Item family and type trees: codes of length 3 (family), 6 (sub-family), 9 (category).
CREATE TABLE erp_Family (
    fa_cmp_seq INT NOT NULL,
    fa_code    VARCHAR(9) NOT NULL,
    fa_name    VARCHAR(30) NOT NULL,
    PRIMARY KEY (fa_cmp_seq, fa_code)
);

CREATE TABLE erp_Type (
    ty_cmp_seq INT NOT NULL,
    ty_code    VARCHAR(9) NOT NULL,
    ty_name    VARCHAR(30) NOT NULL,
    PRIMARY KEY (ty_cmp_seq, ty_code)
);

CREATE TABLE erp_Brand (
    br_id      INT NOT NULL PRIMARY KEY,
    br_cmp_seq INT NOT NULL,
    br_name    VARCHAR(30) NOT NULL
);

CREATE TABLE erp_Item (
    ia_item_id      DECIMAL(18,0) NOT NULL PRIMARY KEY,
    ia_cmp_seq      INT NOT NULL,
    ia_item_code    VARCHAR(21) NOT NULL,
    ia_name         VARCHAR(100) NOT NULL,
    ia_un_code      VARCHAR(5) NULL,
    ia_br_id        INT NULL,
    ia_fa_code      VARCHAR(9) NULL,
    ia_ty_code      VARCHAR(9) NULL,
    ia_price        DECIMAL(18,4) NULL,
    ia_item_blocked TINYINT(1) NOT NULL DEFAULT 0,
    ia_export_eshop TINYINT(1) NOT NULL DEFAULT 0
);

-- Modes of payment (not the modules' mod_).
CREATE TABLE erp_ModeOfPayment (
    mod_cmp_seq    INT NOT NULL,
    mod_code       VARCHAR(50) NOT NULL,
    mod_name       VARCHAR(50) NULL,
    mod_onaccount  TINYINT(1) NOT NULL DEFAULT 0,
    mod_machine_id INT NULL,
    mod_cura_seq   INT NULL,
    PRIMARY KEY (mod_cmp_seq, mod_code)
);

-- Chart of accounts: ch_aux_type '' none, 'A', 'B' (auxiliary required); ch_title 'R' etc.
CREATE TABLE erp_ChartOfAccounts (
    ch_account_no VARCHAR(10) NOT NULL PRIMARY KEY,
    ch_name       VARCHAR(50) NOT NULL,
    ch_aux_type   CHAR(1) NOT NULL DEFAULT '',
    ch_title      CHAR(1) NOT NULL DEFAULT 'R'
);

CREATE TABLE erp_AccountAux (
    auxb_cmp_seq    INT NOT NULL,
    auxb_account_no VARCHAR(10) NOT NULL,
    auxb_code       VARCHAR(10) NOT NULL,
    auxb_name       VARCHAR(50) NOT NULL,
    PRIMARY KEY (auxb_cmp_seq, auxb_account_no, auxb_code)
);

CREATE TABLE erp_Warehouse (
    wa_cmp_seq INT NOT NULL,
    wa_code    VARCHAR(3) NOT NULL,
    wa_name    VARCHAR(30) NOT NULL,
    PRIMARY KEY (wa_cmp_seq, wa_code)
);

-- Accounting batches, per accounting company.
CREATE TABLE erp_Batch (
    bat_cmp_seq INT NOT NULL,
    bat_code    VARCHAR(8) NOT NULL,
    bat_name    VARCHAR(25) NOT NULL,
    PRIMARY KEY (bat_cmp_seq, bat_code)
);

CREATE TABLE erp_POS (
    ps_cmp_seq INT NOT NULL,
    ps_code    VARCHAR(3) NOT NULL,
    ps_name    VARCHAR(30) NOT NULL,
    ps_branch  VARCHAR(10) NULL,
    PRIMARY KEY (ps_cmp_seq, ps_code)
);

CREATE TABLE erp_InvoiceType (
    invt_id      INT NOT NULL PRIMARY KEY,
    invt_cmp_seq INT NOT NULL,
    invt_name    VARCHAR(30) NOT NULL
);

CREATE TABLE erp_Reason (
    re_id      INT NOT NULL PRIMARY KEY,
    re_cmp_seq INT NOT NULL,
    re_name    VARCHAR(100) NOT NULL,
    re_type    VARCHAR(10) NULL            -- 'Inv' …
);

-- Workflow steps; fl_type 16 is the sales order flow.
CREATE TABLE erp_FlowStep (
    fl_step_seq  INT NOT NULL PRIMARY KEY,
    fl_cmp_seq   INT NOT NULL,
    fl_type      INT NOT NULL,
    fl_step_desc VARCHAR(100) NOT NULL
);

CREATE TABLE erp_PriceList (
    pc_cmp_seq INT NOT NULL,
    pc_code    VARCHAR(10) NOT NULL,
    pc_name    VARCHAR(50) NOT NULL,
    pc_ttc     TINYINT(1) NOT NULL DEFAULT 0,  -- prices include tax
    PRIMARY KEY (pc_cmp_seq, pc_code)
);

CREATE TABLE erp_Truck (
    trk_cmp_seq INT NOT NULL,
    trk_plate   VARCHAR(20) NOT NULL,
    trk_name    VARCHAR(50) NULL,
    PRIMARY KEY (trk_cmp_seq, trk_plate)
);

-- Job-costing branches, per accounting company, and the job-costing users of a company.
CREATE TABLE erp_JCBranch (
    jb_cmp_seq INT NOT NULL,
    jb_code    VARCHAR(10) NOT NULL,
    jb_name    VARCHAR(50) NOT NULL,
    PRIMARY KEY (jb_cmp_seq, jb_code)
);

CREATE TABLE erp_JCUserInfo (
    jcu_cmp_seq  INT NOT NULL,
    jcu_username VARCHAR(50) NOT NULL,
    PRIMARY KEY (jcu_cmp_seq, jcu_username)
);

CREATE TABLE erp_SalesActionType (
    sat_cmp_seq INT NOT NULL,
    sat_code    VARCHAR(10) NOT NULL,
    sat_name    VARCHAR(50) NOT NULL,
    PRIMARY KEY (sat_cmp_seq, sat_code)
);

-- Transactions received from the mobiles: sales notes, request/returns, delivery orders, the
-- files uploaded with them (att_type A attachment, V voice memo, S signature) and check-ins.
CREATE TABLE erp_SalesNote (
    sn_id          INT NOT NULL PRIMARY KEY,
    sn_cmp_seq     INT NOT NULL,
    sn_aux_id      INT NULL,
    sn_date        DATETIME NULL,
    sn_action_date DATETIME NULL,
    sn_title       VARCHAR(200) NULL,
    sn_sat_code    VARCHAR(10) NULL,
    sn_time_spent  VARCHAR(20) NULL,
    sn_note        LONGTEXT NULL,
    sn_cct_serial  INT NULL,
    sn_adduser     VARCHAR(50) NULL,
    sn_status      INT NULL
);

CREATE TABLE erp_RequestReturn (
    rr_id       INT NOT NULL PRIMARY KEY,
    rr_cmp_seq  INT NOT NULL,
    rr_aux_id   INT NULL,
    rr_date     DATETIME NULL,
    rr_cura_seq INT NULL,
    rr_net      DECIMAL(18,4) NULL,
    rr_netfl    DECIMAL(18,4) NULL,
    rr_netsl    DECIMAL(18,4) NULL,
    rr_disc     DECIMAL(18,4) NULL,
    rr_vat      DECIMAL(18,4) NULL,
    rr_remark   VARCHAR(500) NULL,
    rr_adduser  VARCHAR(50) NULL,
    rr_status   INT NULL
);

CREATE TABLE erp_DeliveryOrder (
    do_id             INT NOT NULL PRIMARY KEY,
    do_cmp_seq        INT NOT NULL,
    do_aux_id         INT NULL,
    do_signature_file VARCHAR(500) NULL
);

CREATE TABLE erp_Attachment (
    att_id           INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    att_cust_note_id INT NOT NULL DEFAULT 0,
    att_cmp_seq      INT NULL,
    att_cust_aux_id  INT NULL,
    att_tra_ref_type INT NOT NULL DEFAULT 0,
    att_tra_ref_id   INT NOT NULL DEFAULT 0,
    att_cpa_ref_id   INT NOT NULL DEFAULT 0,
    att_type         CHAR(1) NOT NULL,
    att_url          VARCHAR(1000) NOT NULL,
    att_order        INT NULL
);

CREATE TABLE erp_SalesmanCheckInOut (
    sio_seq          INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    sio_cmp_seq      INT NULL,
    sio_user         VARCHAR(50) NULL,
    sio_date         DATETIME NULL,
    sio_type         VARCHAR(20) NULL,
    sio_locationName VARCHAR(200) NULL,
    sio_longitude    DECIMAL(18,8) NULL,
    sio_latitude     DECIMAL(18,8) NULL,
    fk_salauxid      INT NULL,
    fk_auxid         INT NULL
);

-- The cheques table of the ERP's cheque module; its presence enables post-dated cheques.
CREATE TABLE ct_c_checks (
    chk_id      INT NOT NULL PRIMARY KEY,
    chk_cmp_seq INT NOT NULL,
    chk_no      VARCHAR(20) NULL,
    chk_amount  DECIMAL(18,4) NULL
);
