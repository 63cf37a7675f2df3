-- The SQL Server stand-in: the T-SQL that the program's given SQL uses and MariaDB lacks, as
-- functions and a view of the loaded database (sql_mode MSSQL already takes [bracketed names] and
-- N'...'). What can't be a database object is rewritten by the client, in one place:
-- SD.DataManip.SqlServerText (the dbo. owner, two-argument isNull, top n, set arithabort).
-- Procedures that splice a caller's WHERE fragment (@strAnd) into dynamic SQL pass it through
-- sqlserver_fragment() below first.

DELIMITER //

-- LEN(s): length without trailing blanks.
CREATE FUNCTION len(s LONGTEXT) RETURNS INT DETERMINISTIC
    RETURN CHAR_LENGTH(RTRIM(s))
//

-- GETDATE() and SUSER_SNAME(): the time and the login name, for the audit columns procedures set.
CREATE FUNCTION getdate() RETURNS DATETIME NOT DETERMINISTIC
    RETURN NOW()
//

CREATE FUNCTION suser_sname() RETURNS VARCHAR(128) NOT DETERMINISTIC
    RETURN SUBSTRING_INDEX(USER(), '@', 1)
//

-- sysobjects: the tables (U), views (V), procedures (P) and functions (FN) of the database.
CREATE VIEW sysobjects AS
    SELECT CAST(CRC32(CONCAT(TABLE_SCHEMA, '.', TABLE_NAME)) AS SIGNED) AS id, TABLE_NAME AS name,
           CASE WHEN TABLE_TYPE = 'VIEW' THEN 'V' ELSE 'U' END AS xtype
      FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE()
    UNION ALL
    SELECT CAST(CRC32(CONCAT(ROUTINE_SCHEMA, '.', ROUTINE_NAME)) AS SIGNED), ROUTINE_NAME,
           CASE WHEN ROUTINE_TYPE = 'PROCEDURE' THEN 'P' ELSE 'FN' END
      FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE()
//

-- OBJECT_ID(name): the sysobjects id of a name ('[dbo].[x]', 'dbo.x' or 'x'); NULL when absent.
CREATE FUNCTION object_id(p_name VARCHAR(300)) RETURNS BIGINT READS SQL DATA
BEGIN
    DECLARE v_name VARCHAR(300) DEFAULT REPLACE(REPLACE(p_name, '[', ''), ']', '');
    SET v_name = SUBSTRING_INDEX(v_name, '.', -1);
    RETURN (SELECT id FROM sysobjects WHERE name = v_name LIMIT 1);
END
//

-- OBJECTPROPERTY(id, 'IsTable' | 'IsView' | 'IsProcedure'): 1 or 0; NULL for an unknown id.
CREATE FUNCTION OBJECTPROPERTY(p_id BIGINT, p_property VARCHAR(50)) RETURNS INT READS SQL DATA
BEGIN
    DECLARE v_xtype VARCHAR(2);
    SELECT xtype INTO v_xtype FROM sysobjects WHERE id = p_id LIMIT 1;
    IF v_xtype IS NULL THEN RETURN NULL; END IF;
    RETURN CASE LOWER(p_property)
               WHEN 'istable' THEN v_xtype = 'U'
               WHEN 'isview' THEN v_xtype = 'V'
               WHEN 'isprocedure' THEN v_xtype = 'P'
               ELSE 0 END;
END
//

-- A caller's WHERE fragment made fit for MariaDB: isNull(a, b) (always two arguments in the
-- fragments) becomes ifnull(a, b), and "top n" is dropped (fragments use it only inside EXISTS).
CREATE FUNCTION sqlserver_fragment(p_fragment LONGTEXT) RETURNS LONGTEXT DETERMINISTIC
    RETURN REGEXP_REPLACE(REGEXP_REPLACE(IFNULL(p_fragment, ''), '(?i)\\bisnull\\s*\\(', 'ifnull('),
                          '(?i)\\btop\\s*\\(?\\s*[0-9]+\\s*\\)?\\s', ' ')
//

DELIMITER ;
