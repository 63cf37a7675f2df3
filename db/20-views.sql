-- The views the Find/Browse screens select from (given SQL text: "select [columns] From <view>
-- <criteria><default query> order by ..."). Columns used only in the criteria (fk_cmp_seq,
-- roworder) are there too.

CREATE VIEW vwwm_NewsEvents AS
    SELECT ID AS [Sequence], Name AS Title, Description, Date, Status, Ord AS [Order]
      FROM swm_newsevents;

CREATE VIEW vwwm_Services AS
    SELECT ID AS [Sequence], Name AS Title, Description, Date, Status, Ord AS [Order]
      FROM swm_services;

-- Users and roles of the program, as SQL Server's sysusers shows them.
CREATE VIEW vwwm_findUserSecurity AS
    SELECT uid, usrname AS [User Name], issqlrole AS [Is Sql Role]
      FROM sd_Users;

-- Profile groups, as pseudo-logins (principal type 2).
CREATE VIEW vwwm_findProfileGroupUserSecurity AS
    SELECT CAST(grp_seq AS SIGNED) AS uid, grp_name AS [User Name], 2 AS [Is Sql Role]
      FROM swm_ProfileGroups;

CREATE VIEW vwwm_MenuShortcuts AS
    SELECT msh.msh_id AS [ID], msh.fk_smod_id AS [App ID], smod.smod_name AS [App Name], msh.msh_name AS [Name],
           msh.msh_addUser AS [Created By], msh.msh_addDate AS [Created On],
           msh.msh_updUser AS [Modified By], msh.msh_updDate AS [Modified On], msh.fk_cmp_seq
      FROM swm_MenuShortcutsHeader msh
      LEFT JOIN sdn_SubModules smod ON smod.smod_id = msh.fk_smod_id;

CREATE VIEW vwwm_ShelfStockTemplate AS
    SELECT sth.sth_seq AS [Sequence], sth.sth_date AS [Date], sth.sth_desc AS [Description],
           sth.fk_cust_aux_id AS [Custumer Id], cust.aux_name AS [customer Name],
           sth.fk_cc_id AS [Customer Category Id], cc.cc_name AS [Customer Category Name],
           sth.fk_act_id AS [Activity Id], act.act_name AS [Activity Name],
           sth.fk_cura_seq AS [Currency Seq], cura.cura_code1 AS [Currency Code],
           cura.cura_name1 AS [Currency Name], cura.cura_dec AS [Currency Decimal],
           sth.sth_addUser AS [Created By], sth.sth_addDate AS [Created On],
           sth.sth_updUser AS [Modified By], sth.sth_updDate AS [Modified On], sth.fk_cmp_seq
      FROM swm_ShelfStockTemplateHeader sth
      LEFT JOIN erp_Aux cust ON cust.aux_id = sth.fk_cust_aux_id
      LEFT JOIN erp_CustomerCategory cc ON cc.cc_id = sth.fk_cc_id
      LEFT JOIN erp_Activity act ON act.act_id = sth.fk_act_id
      LEFT JOIN erp_Currency cura ON cura.cura_seq = sth.fk_cura_seq;

-- The mobile sub-modules in module order.
CREATE VIEW vwwm_stdmodulesordered AS
    SELECT m.mod_name AS [module name], s.smod_name AS [sub module name], s.smod_id,
           ROW_NUMBER() OVER (ORDER BY m.mod_order, m.mod_id, s.smod_order, s.smod_id) AS roworder
      FROM sdn_SubModules s
      JOIN sdn_Modules m ON m.mod_id = s.fk_mod_id
     WHERE s.smod_IsMobile = 1;
