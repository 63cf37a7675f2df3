-- Initialization menu: About Us, News / Events and Services with their sub-items, the image
-- galleries (news and services sub-items, About Us, the main banner) and the files uploaded
-- from the mobiles. Conventions as in 30-core-procs.sql.
--
-- intScreenType of the news procedures: 1 news/events (swm_newsevents), 2 services (swm_services).
-- The screens never edit the order: an item or sub-item inserted without one comes last.
-- intScreenType of the image procedures (swm_Images.ScreenType): 1 news and 2 services (images
-- of the sub-items, ParentID = SubID; a header's images are those of its sub-items), 3 About
-- Us (ParentID = au_ID), 4 the main banner: one set, whatever the parent (General Parameters
-- fills and deletes it with parent 0, its gallery writes the rows with parent -1).
--
--   spwm_FillAboutUs()                                  au_ID, au_Description, au_DescriptionHtml, audit
--   spwm_InsertAboutUs / spwm_UpdateAboutUs(intId, strDescription, strDescriptionHtml)
--   spwm_FillNewsEvents(intCurrentID, intNavType, intScreenType)   ID, Name, Logo, Description,
--                                                       Date, Status, Ord, adduser, adddate, upduser, upddate
--   spwm_GetNewsEvents(intScreenType, intStatus)        the same, every header of a status (-1 all)
--   spwm_InsertNewsEvents / spwm_UpdateNewsEvents(intSeq, strName, strLogo, strDesc, dteDate,
--                                                 intStatus, intOrder, intScreenType)
--   spwm_DeleteNewsEvents(intSeq, intScreenType)        with its sub-items and their images
--   spwm_SubNewsEvents(intSeq, intScreenType)           SubID, Name, Description, Logo, Date,
--                                                       Status, Ord, DescriptionHtml, ParentID, TillDate
--   spwm_GetSubNewsEvents(intScreenType, intStatus)
--   spwm_InsertSubNewsEvents(intParentSeq, ...)         scalar: the new SubID
--   spwm_UpdateSubNewsEvents(intSubSeq, intParentSeq, strName, strDesc, strLogo, dteDate, intStatus,
--                            intOrder, strDescriptionHtml, intScreenType, dteTillDate)
--   spwm_DeleteSubNewsEvents(intSubSeq, intParentSeq, intScreenType)  with its images
--   spwm_SubNewsEventsImages(intParentId, intScreenType)  ID, URL, SubID, OrderNb
--   spwm_InsertSubNewsEventsImages(intParentId, strUrl, intOrder, intScreenType)
--   spwm_DeleteSubNewsEventsImages(intId, intSubId, intScreenType)
--   spwm_DeleteNewsEventsImages(intParentId, intScreenType)  every image of the parent
--   spwm_getUploadedImages(intCustNoteId, intCmpSeq, intCustAuxid, intTraRefType, intTraRefId,
--                          intCpaRefId, strAttachType)  ID, URL, SubID, OrderNb (erp_Attachment)

DELIMITER //

-- ---------------------------------------------------------------------------------------------
-- About Us
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_FillAboutUs()
BEGIN
    SELECT au_ID, au_Description, au_DescriptionHtml, au_AddUser, au_AddDate, au_UpdUser, au_UpdDate
      FROM swm_AboutUs
     ORDER BY au_ID;
END
//

CREATE PROCEDURE spwm_InsertAboutUs(IN intId DECIMAL(18,0), IN strDescription LONGTEXT, IN strDescriptionHtml LONGTEXT)
BEGIN
    INSERT INTO swm_AboutUs (au_ID, au_Description, au_DescriptionHtml, au_AddUser, au_AddDate)
    VALUES (intId, strDescription, strDescriptionHtml, LEFT(suser_sname(), 10), NOW());
END
//

CREATE PROCEDURE spwm_UpdateAboutUs(IN intId DECIMAL(18,0), IN strDescription LONGTEXT, IN strDescriptionHtml LONGTEXT)
BEGIN
    UPDATE swm_AboutUs
       SET au_Description = strDescription, au_DescriptionHtml = strDescriptionHtml,
           au_UpdUser = LEFT(suser_sname(), 10), au_UpdDate = NOW()
     WHERE au_ID = intId;
END
//

-- ---------------------------------------------------------------------------------------------
-- News / events and services headers (one table each, same shape)
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_FillNewsEvents(IN intCurrentID DECIMAL(18,0), IN intNavType INT, IN intScreenType INT)
BEGIN
    DECLARE v_id INT;
    IF intScreenType = 2 THEN
        SET v_id = CASE intNavType
            WHEN 1 THEN (SELECT MIN(ID) FROM swm_services)
            WHEN 2 THEN IFNULL((SELECT MAX(ID) FROM swm_services WHERE ID < intCurrentID), intCurrentID)
            WHEN 3 THEN IFNULL((SELECT MIN(ID) FROM swm_services WHERE ID > intCurrentID), intCurrentID)
            WHEN 4 THEN (SELECT MAX(ID) FROM swm_services)
            ELSE intCurrentID END;
        SELECT ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate, upduser, upddate
          FROM swm_services WHERE ID = v_id;
    ELSE
        SET v_id = CASE intNavType
            WHEN 1 THEN (SELECT MIN(ID) FROM swm_newsevents)
            WHEN 2 THEN IFNULL((SELECT MAX(ID) FROM swm_newsevents WHERE ID < intCurrentID), intCurrentID)
            WHEN 3 THEN IFNULL((SELECT MIN(ID) FROM swm_newsevents WHERE ID > intCurrentID), intCurrentID)
            WHEN 4 THEN (SELECT MAX(ID) FROM swm_newsevents)
            ELSE intCurrentID END;
        SELECT ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate, upduser, upddate
          FROM swm_newsevents WHERE ID = v_id;
    END IF;
END
//

-- Status 0 active, 1 suspended, -1 all.
CREATE PROCEDURE spwm_GetNewsEvents(IN intScreenType DECIMAL(18,0), IN intStatus DECIMAL(18,0))
BEGIN
    SELECT ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate, upduser, upddate
      FROM swm_newsevents
     WHERE intScreenType <> 2 AND (IFNULL(intStatus, -1) = -1 OR Status = intStatus)
    UNION ALL
    SELECT ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate, upduser, upddate
      FROM swm_services
     WHERE intScreenType = 2 AND (IFNULL(intStatus, -1) = -1 OR Status = intStatus)
     ORDER BY Ord, ID;
END
//

CREATE PROCEDURE spwm_InsertNewsEvents(IN intSeq DECIMAL(18,0), IN strName VARCHAR(200), IN strLogo VARCHAR(250),
                                       IN strDesc VARCHAR(1000), IN dteDate DATETIME, IN intStatus INT,
                                       IN intOrder INT, IN intScreenType INT)
BEGIN
    DECLARE v_ord INT;
    IF intScreenType = 2 THEN
        SELECT IFNULL(intOrder, IFNULL(MAX(Ord), 0) + 1) INTO v_ord FROM swm_services;
        INSERT INTO swm_services (ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate)
        VALUES (intSeq, strName, strLogo, strDesc, dteDate, IFNULL(intStatus, 0) <> 0, v_ord, LEFT(suser_sname(), 10), NOW());
    ELSE
        SELECT IFNULL(intOrder, IFNULL(MAX(Ord), 0) + 1) INTO v_ord FROM swm_newsevents;
        INSERT INTO swm_newsevents (ID, Name, Logo, Description, Date, Status, Ord, adduser, adddate)
        VALUES (intSeq, strName, strLogo, strDesc, dteDate, IFNULL(intStatus, 0) <> 0, v_ord, LEFT(suser_sname(), 10), NOW());
    END IF;
END
//

CREATE PROCEDURE spwm_UpdateNewsEvents(IN intSeq DECIMAL(18,0), IN strName VARCHAR(200), IN strLogo VARCHAR(250),
                                       IN strDesc VARCHAR(1000), IN dteDate DATETIME, IN intStatus INT,
                                       IN intOrder INT, IN intScreenType INT)
BEGIN
    IF intScreenType = 2 THEN
        UPDATE swm_services
           SET Name = strName, Logo = strLogo, Description = strDesc, Date = dteDate,
               Status = IFNULL(intStatus, 0) <> 0, Ord = IFNULL(intOrder, Ord), upduser = LEFT(suser_sname(), 10), upddate = NOW()
         WHERE ID = intSeq;
    ELSE
        UPDATE swm_newsevents
           SET Name = strName, Logo = strLogo, Description = strDesc, Date = dteDate,
               Status = IFNULL(intStatus, 0) <> 0, Ord = IFNULL(intOrder, Ord), upduser = LEFT(suser_sname(), 10), upddate = NOW()
         WHERE ID = intSeq;
    END IF;
END
//

CREATE PROCEDURE spwm_DeleteNewsEvents(IN intSeq DECIMAL(18,0), IN intScreenType DECIMAL(18,0))
BEGIN
    DELETE i FROM swm_Images i
      JOIN swm_SubNewsEvents s ON s.SubID = i.ParentID AND s.ScreenType = i.ScreenType
     WHERE s.ScreenType = intScreenType AND s.ParentID = intSeq;
    DELETE FROM swm_SubNewsEvents WHERE ScreenType = intScreenType AND ParentID = intSeq;
    IF intScreenType = 2 THEN
        DELETE FROM swm_services WHERE ID = intSeq;
    ELSE
        DELETE FROM swm_newsevents WHERE ID = intSeq;
    END IF;
END
//

-- ---------------------------------------------------------------------------------------------
-- Sub-items
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_SubNewsEvents(IN intSeq DECIMAL(18,0), IN intScreenType INT)
BEGIN
    SELECT SubID, Name, Description, Logo, Date, Status, Ord, DescriptionHtml, ParentID, TillDate
      FROM swm_SubNewsEvents
     WHERE ScreenType = intScreenType AND ParentID = intSeq
     ORDER BY Ord, SubID;
END
//

CREATE PROCEDURE spwm_GetSubNewsEvents(IN intScreenType INT, IN intStatus INT)
BEGIN
    SELECT SubID, Name, Description, Logo, Date, Status, Ord, DescriptionHtml, ParentID, TillDate
      FROM swm_SubNewsEvents
     WHERE ScreenType = intScreenType AND (IFNULL(intStatus, -1) = -1 OR Status = intStatus)
     ORDER BY ParentID, Ord, SubID;
END
//

CREATE PROCEDURE spwm_InsertSubNewsEvents(IN intParentSeq DECIMAL(18,0), IN strName VARCHAR(200), IN strDesc LONGTEXT,
                                          IN strLogo VARCHAR(250), IN dteDate DATETIME, IN intStatus TINYINT,
                                          IN intOrder INT, IN strDescriptionHtml LONGTEXT, IN intScreenType INT,
                                          IN dteTillDate DATETIME)
BEGIN
    DECLARE v_ord INT;
    SELECT IFNULL(intOrder, IFNULL(MAX(Ord), 0) + 1) INTO v_ord
      FROM swm_SubNewsEvents WHERE ScreenType = intScreenType AND ParentID = intParentSeq;
    INSERT INTO swm_SubNewsEvents (ParentID, ScreenType, Name, Description, Logo, Date, Status, Ord, DescriptionHtml, TillDate)
    VALUES (intParentSeq, intScreenType, strName, strDesc, strLogo, dteDate, IFNULL(intStatus, 0) <> 0, v_ord,
            strDescriptionHtml, dteTillDate);
    SELECT CAST(LAST_INSERT_ID() AS INT) AS SubID;
END
//

CREATE PROCEDURE spwm_UpdateSubNewsEvents(IN intSubSeq DECIMAL(18,0), IN intParentSeq DECIMAL(18,0), IN strName VARCHAR(200),
                                          IN strDesc LONGTEXT, IN strLogo VARCHAR(250), IN dteDate DATETIME,
                                          IN intStatus TINYINT, IN intOrder INT, IN strDescriptionHtml LONGTEXT,
                                          IN intScreenType INT, IN dteTillDate DATETIME)
BEGIN
    UPDATE swm_SubNewsEvents
       SET ParentID = intParentSeq, Name = strName, Description = strDesc, Logo = strLogo, Date = dteDate,
           Status = IFNULL(intStatus, 0) <> 0, Ord = IFNULL(intOrder, Ord), DescriptionHtml = strDescriptionHtml, TillDate = dteTillDate
     WHERE SubID = intSubSeq AND ScreenType = intScreenType;
END
//

CREATE PROCEDURE spwm_DeleteSubNewsEvents(IN intSubSeq INT, IN intParentSeq INT, IN intScreenType INT)
BEGIN
    DELETE FROM swm_Images WHERE ScreenType = intScreenType AND ParentID = intSubSeq;
    DELETE FROM swm_SubNewsEvents WHERE SubID = intSubSeq AND ParentID = intParentSeq AND ScreenType = intScreenType;
END
//

-- ---------------------------------------------------------------------------------------------
-- Image galleries
-- ---------------------------------------------------------------------------------------------
CREATE PROCEDURE spwm_SubNewsEventsImages(IN intParentId DECIMAL(18,0), IN intScreenType INT)
BEGIN
    IF intScreenType IN (1, 2) THEN
        SELECT i.ID, i.URL, i.ParentID AS SubID, i.OrderNb
          FROM swm_Images i
          JOIN swm_SubNewsEvents s ON s.SubID = i.ParentID AND s.ScreenType = i.ScreenType
         WHERE i.ScreenType = intScreenType AND s.ParentID = intParentId
         ORDER BY i.ParentID, i.OrderNb, i.ID;
    ELSE
        SELECT ID, URL, ParentID AS SubID, OrderNb
          FROM swm_Images
         WHERE ScreenType = intScreenType AND (ParentID = intParentId OR intScreenType = 4)
         ORDER BY OrderNb, ID;
    END IF;
END
//

CREATE PROCEDURE spwm_InsertSubNewsEventsImages(IN intParentId DECIMAL(18,0), IN strUrl VARCHAR(1000), IN intOrder INT,
                                                IN intScreenType INT)
BEGIN
    INSERT INTO swm_Images (ScreenType, ParentID, URL, OrderNb) VALUES (intScreenType, intParentId, strUrl, intOrder);
END
//

CREATE PROCEDURE spwm_DeleteSubNewsEventsImages(IN intId INT, IN intSubId INT, IN intScreenType INT)
BEGIN
    DELETE FROM swm_Images WHERE ID = intId AND ParentID = intSubId AND ScreenType = intScreenType;
END
//

-- Every image of a parent: of all the sub-items of a news or service header, of the About Us
-- row, or of the main banner (all of it).
CREATE PROCEDURE spwm_DeleteNewsEventsImages(IN intParentId INT, IN intScreenType INT)
BEGIN
    IF intScreenType IN (1, 2) THEN
        DELETE i FROM swm_Images i
          JOIN swm_SubNewsEvents s ON s.SubID = i.ParentID AND s.ScreenType = i.ScreenType
         WHERE i.ScreenType = intScreenType AND s.ParentID = intParentId;
    ELSE
        DELETE FROM swm_Images WHERE ScreenType = intScreenType AND (ParentID = intParentId OR intScreenType = 4);
    END IF;
END
//

-- The files a mobile uploaded (att_type A image, V voice memo, S signature) for a sales note,
-- a transaction (reference type and id) or a delivery order. The signature caller passes the
-- company code as a number in intCmpSeq, so both the seq and the code are taken.
CREATE PROCEDURE spwm_getUploadedImages(IN intCustNoteId INT, IN intCmpSeq INT, IN intCustAuxid INT, IN intTraRefType INT,
                                        IN intTraRefId INT, IN intCpaRefId INT, IN strAttachType VARCHAR(1))
BEGIN
    SELECT a.att_id AS ID, a.att_url AS URL,
           CASE WHEN IFNULL(intCustNoteId, 0) <> 0 THEN a.att_cust_note_id
                WHEN IFNULL(intCpaRefId, 0) <> 0 THEN a.att_cpa_ref_id
                ELSE a.att_tra_ref_id END AS SubID,
           a.att_order AS OrderNb
      FROM erp_Attachment a
     WHERE a.att_type = strAttachType
       AND (IFNULL(intCustNoteId, 0) = 0 OR a.att_cust_note_id = intCustNoteId)
       AND (IFNULL(intTraRefId, 0) = 0 OR (a.att_tra_ref_type = intTraRefType AND a.att_tra_ref_id = intTraRefId))
       AND (IFNULL(intCpaRefId, 0) = 0 OR a.att_cpa_ref_id = intCpaRefId)
       AND (IFNULL(intCustNoteId, 0) <> 0 OR IFNULL(intTraRefId, 0) <> 0 OR IFNULL(intCpaRefId, 0) <> 0)
       AND (IFNULL(intCmpSeq, 0) = 0 OR a.att_cmp_seq = intCmpSeq
            OR a.att_cmp_seq IN (SELECT c.cmp_seq FROM erp_Company c WHERE c.cmp_code1 REGEXP '^[0-9]+$' AND CAST(c.cmp_code1 AS INT) = intCmpSeq))
       AND (IFNULL(intCustAuxid, 0) = 0 OR a.att_cust_aux_id = intCustAuxid)
     ORDER BY a.att_order, a.att_id;
END
//

DELIMITER ;
