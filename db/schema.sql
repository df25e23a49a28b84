-- Schema of the company database (the one the connection string's Database= names).
-- Columns and types follow the typed DataSets of 001_DataCache (MySQL*.vb, Data*.vb) and the
-- SQL in the seven parts. Type rule: DataSet Byte -> TINYINT UNSIGNED (MySql.Data would read
-- TINYINT(1) back as Boolean), Short -> SMALLINT, Integer -> INT, Long -> BIGINT,
-- Double -> DOUBLE, Date -> DATE or DATETIME, String -> VARCHAR of the DataSet's MaxLength.
-- Flags the code compares with "= 1" are never TINYINT(1). No zero dates: a date column either
-- has to be given (every INSERT in the code gives it) or defaults to NULL.
-- Ids (em_eid, tm_tid) are not AUTO_INCREMENT: every INSERT supplies MAX(...)+1 itself.
-- Load it into an empty database; db/setup.sh and tests/TestDb.vb do.

-- One row per employee. em_export is the payroll export number, em_eid the internal id.
CREATE TABLE employee_master (
  em_eid               BIGINT           NOT NULL,
  em_active            SMALLINT         NOT NULL DEFAULT 0,
  em_email             VARCHAR(45)      NOT NULL DEFAULT '',
  em_password          VARCHAR(20)      NOT NULL DEFAULT '',
  em_firstname         VARCHAR(15)      NOT NULL DEFAULT '',
  em_lastname          VARCHAR(25)      NOT NULL DEFAULT '',
  em_doh               DATE             NOT NULL,
  em_dob               DATE             NULL DEFAULT NULL,
  em_admin             SMALLINT         NOT NULL DEFAULT 0,
  em_superuser         SMALLINT         NOT NULL DEFAULT 0,
  em_wcid              VARCHAR(10)      NOT NULL DEFAULT '',
  em_card              VARCHAR(25)      NOT NULL DEFAULT '',
  em_jabber            TINYINT UNSIGNED NOT NULL DEFAULT 0,
  em_allowedit         TINYINT UNSIGNED NOT NULL DEFAULT 0,
  em_hrmgr             SMALLINT         NOT NULL DEFAULT 0,
  em_remoteaccess      SMALLINT         NOT NULL DEFAULT 0,
  em_wcadp             SMALLINT         NOT NULL DEFAULT 0,
  em_empp              VARCHAR(1)       NOT NULL DEFAULT '',
  em_autotimeoff       SMALLINT         NOT NULL DEFAULT 0,
  em_autohours         DOUBLE           NOT NULL DEFAULT 0,
  em_export            INT              NOT NULL DEFAULT 0,
  em_omit              SMALLINT         NOT NULL DEFAULT 0,
  em_payType           VARCHAR(10)      NOT NULL DEFAULT '',
  em_hourType          VARCHAR(10)      NOT NULL DEFAULT '',
  em_preventActivation SMALLINT         NOT NULL DEFAULT 0,
  em_ftpt              VARCHAR(1)       NOT NULL DEFAULT '',
  -- written and read only by the IBM i branches of EmployeeManager
  em_username          VARCHAR(10)      NOT NULL DEFAULT '',
  em_export2           INT              NOT NULL DEFAULT 0,
  em_vacpol            VARCHAR(256)     NOT NULL DEFAULT '',
  em_sickpol           VARCHAR(256)     NOT NULL DEFAULT '',
  PRIMARY KEY (em_eid)
);

-- Manager es_eid supervises employee es_seid.
CREATE TABLE employee_subordinates (
  es_eid  BIGINT NOT NULL,
  es_seid BIGINT NOT NULL,
  PRIMARY KEY (es_eid, es_seid)
);

-- Online status of an employee; a new employee gets an "Offline" row.
CREATE TABLE employee_status (
  es_eid       BIGINT      NOT NULL,
  es_online    SMALLINT    NOT NULL DEFAULT 0,
  es_status    SMALLINT    NOT NULL DEFAULT 0,
  es_desc      VARCHAR(45) NOT NULL DEFAULT '',
  es_date      DATETIME    NULL DEFAULT NULL,
  es_ipaddress VARCHAR(45) NOT NULL DEFAULT '',
  PRIMARY KEY (es_eid)
);

-- Every punch, time-off day, lunch and auto-added holiday. tm_status 9 = deleted;
-- tm_type 0 = worked time, 1 = time off (tm_toid names the type); tm_out NULL = still in.
-- tm_mgrchk holds the approving manager's id, '0' = not approved.
CREATE TABLE time_master (
  tm_tid          BIGINT           NOT NULL,
  tm_eid          BIGINT           NOT NULL DEFAULT 0,
  tm_date         DATE             NOT NULL,
  tm_in           DATETIME         NULL DEFAULT NULL,
  tm_out          DATETIME         NULL DEFAULT NULL,
  tm_type         TINYINT UNSIGNED NOT NULL DEFAULT 0,
  tm_wcid         VARCHAR(10)      NOT NULL DEFAULT '',
  tm_toid         BIGINT           NOT NULL DEFAULT 0,
  tm_hours        DOUBLE           NOT NULL DEFAULT 0,
  tm_status       TINYINT UNSIGNED NOT NULL DEFAULT 0,
  tm_note         VARCHAR(250)     NOT NULL DEFAULT '',
  tm_desc         VARCHAR(45)      NOT NULL DEFAULT '',
  tm_apptag       SMALLINT         NOT NULL DEFAULT 0,
  tm_mgrchk       VARCHAR(7)       NULL DEFAULT '0',
  tm_mgrts        DATETIME         NOT NULL DEFAULT '2000-01-01 00:00:00',
  tm_computerName VARCHAR(45)      NOT NULL DEFAULT '',
  tm_lockout      TINYINT UNSIGNED NOT NULL DEFAULT 0,
  tm_ceid         BIGINT           NOT NULL DEFAULT 0,
  tm_autoadd      TINYINT UNSIGNED NOT NULL DEFAULT 0,
  PRIMARY KEY (tm_tid),
  KEY tm_eid_date (tm_eid, tm_date)
);

-- Change requests and the change log of time_master rows, one row per tc_tid
-- (the code REPLACEs by tc_tid). tc_request 1 = waiting for a manager's approval.
CREATE TABLE time_changes (
  tc_tid     INT              NOT NULL,
  tc_eid     INT              NOT NULL DEFAULT 0,
  tc_date    DATETIME         NULL DEFAULT NULL,
  tc_changed DATETIME         NULL DEFAULT NULL,
  tc_reason  VARCHAR(255)     NULL DEFAULT '',     -- AddTimeOff passes NULL when no reason is given
  tc_request TINYINT UNSIGNED NOT NULL DEFAULT 0,
  tc_toid    INT              NOT NULL DEFAULT 0,
  tc_hours   DOUBLE           NOT NULL DEFAULT 0,
  tc_ceid    INT              NOT NULL DEFAULT 0,
  tc_cename  VARCHAR(45)      NOT NULL DEFAULT '',
  tc_ename   VARCHAR(45)      NOT NULL DEFAULT '',
  tc_oin     DATETIME         NULL DEFAULT NULL,
  tc_nin     DATETIME         NULL DEFAULT NULL,
  tc_oout    DATETIME         NULL DEFAULT NULL,
  tc_nout    DATETIME         NULL DEFAULT NULL,
  tc_owcdesc VARCHAR(45)      NOT NULL DEFAULT '',
  tc_nwcdesc VARCHAR(45)      NOT NULL DEFAULT '',
  tc_otoid   VARCHAR(45)      NOT NULL DEFAULT '',
  tc_ntoid   VARCHAR(45)      NOT NULL DEFAULT '',
  tc_ohours  DOUBLE           NOT NULL DEFAULT 0,
  tc_nhours  DOUBLE           NOT NULL DEFAULT 0,
  tc_todate  DATE             NULL DEFAULT NULL,
  tc_seq     INT              NOT NULL DEFAULT 0,
  PRIMARY KEY (tc_tid)
);

-- Part of a time_master row's hours moved to other work codes.
CREATE TABLE time_reallocations (
  ta_tid     BIGINT      NOT NULL,
  ta_wcid    VARCHAR(10) NOT NULL,
  ta_percent DOUBLE      NOT NULL DEFAULT 0,
  ta_hours   DOUBLE      NOT NULL DEFAULT 0,
  PRIMARY KEY (ta_tid, ta_wcid)
);

-- An employee's default hours per work code.
CREATE TABLE time_default (
  td_eid   BIGINT      NOT NULL,
  td_wcid  VARCHAR(10) NOT NULL,
  td_hours DOUBLE      NOT NULL DEFAULT 0,
  PRIMARY KEY (td_eid, td_wcid)
);

-- Work codes (departments / jobs). wm_status 1 = in use.
CREATE TABLE workcode_master (
  wm_wcid   VARCHAR(10)      NOT NULL,
  wm_status TINYINT UNSIGNED NOT NULL DEFAULT 0,
  wm_desc   VARCHAR(45)      NOT NULL DEFAULT '',
  wm_lunch  BIGINT           NOT NULL DEFAULT 0,
  wm_hours  BIGINT           NOT NULL DEFAULT 0,
  PRIMARY KEY (wm_wcid)
);

-- Kinds of time off. tt_status 1 = offered; tt_type 0 = vacation, 1 = sick.
CREATE TABLE timeoff_types (
  tt_toid     BIGINT           NOT NULL,
  tt_desc     VARCHAR(45)      NOT NULL DEFAULT '',
  tt_overtime SMALLINT         NOT NULL DEFAULT 0,
  tt_status   TINYINT UNSIGNED NOT NULL DEFAULT 0,
  tt_type     TINYINT UNSIGNED NOT NULL DEFAULT 0,
  PRIMARY KEY (tt_toid)
);

-- Pay periods; pp_lockout 1 = locked.
CREATE TABLE payroll_periods (
  pp_sdate   DATE     NOT NULL,
  pp_edate   DATE     NOT NULL,
  pp_lockout SMALLINT NOT NULL DEFAULT 0,
  PRIMARY KEY (pp_sdate, pp_edate)
);

-- Log of payroll locks and unlocks (who, which period, when, from where).
CREATE TABLE payroll_locking (
  pl_eid     BIGINT      NOT NULL DEFAULT 0,
  pl_sdate   DATETIME    NULL DEFAULT NULL,
  pl_edate   DATETIME    NULL DEFAULT NULL,
  pl_curdate DATETIME    NULL DEFAULT NULL,
  pl_lock    VARCHAR(47) NOT NULL DEFAULT '',
  pl_loc     VARCHAR(47) NOT NULL DEFAULT ''
);

-- Holidays that get automatic time off; ah_hours 0 = use the employee's em_autohours.
-- Column order matters: the code inserts with "INSERT INTO auto_hours VALUES(date, hours)".
CREATE TABLE auto_hours (
  ah_date  DATE   NOT NULL,
  ah_hours DOUBLE NOT NULL DEFAULT 0,
  PRIMARY KEY (ah_date)
);

-- Company settings: one row, cn_id = 1 (SharedServices.Constants).
CREATE TABLE constants (
  cn_id                   TINYINT UNSIGNED NOT NULL,
  cn_status               TINYINT UNSIGNED NOT NULL DEFAULT 0,
  cn_company              VARCHAR(45)      NOT NULL DEFAULT '',
  cn_cfname               VARCHAR(15)      NOT NULL DEFAULT '',
  cn_clname               VARCHAR(25)      NOT NULL DEFAULT '',
  cn_cemail               VARCHAR(45)      NOT NULL DEFAULT '',
  cn_address1             VARCHAR(45)      NOT NULL DEFAULT '',
  cn_address2             VARCHAR(45)      NOT NULL DEFAULT '',
  cn_address3             VARCHAR(45)      NOT NULL DEFAULT '',
  cn_city                 VARCHAR(25)      NOT NULL DEFAULT '',
  cn_state                VARCHAR(2)       NOT NULL DEFAULT '',
  cn_zipcode              VARCHAR(10)      NOT NULL DEFAULT '',
  cn_phone                VARCHAR(20)      NOT NULL DEFAULT '',
  cn_fax                  VARCHAR(20)      NOT NULL DEFAULT '',
  cn_url                  VARCHAR(45)      NOT NULL DEFAULT '',
  cn_offset               SMALLINT         NOT NULL DEFAULT 0,
  cn_dst                  SMALLINT         NOT NULL DEFAULT 0,
  cn_date                 DATE             NULL DEFAULT NULL,
  cn_othours              BIGINT           NOT NULL DEFAULT 0,
  cn_ottype               VARCHAR(1)       NOT NULL DEFAULT '',
  cn_round                SMALLINT         NOT NULL DEFAULT 0,
  cn_approval             INT              NOT NULL DEFAULT 0,
  cn_holidayID            INT              NOT NULL DEFAULT 0,
  cn_maxHours             INT              NOT NULL DEFAULT 0,
  cn_negativeVacation     INT              NOT NULL DEFAULT 0,
  cn_superOverride        INT              NOT NULL DEFAULT 0,
  cn_clientRequestTimeoff INT              NOT NULL DEFAULT 0,
  cn_vacationheading      VARCHAR(10)      NOT NULL DEFAULT '',
  cn_sickheading          VARCHAR(10)      NOT NULL DEFAULT '',
  cn_lockpr               INT              NOT NULL DEFAULT 0,
  cn_semiStart1           INT              NOT NULL DEFAULT 0,
  cn_semiStart2           INT              NOT NULL DEFAULT 0,
  cn_showComputerName     INT              NOT NULL DEFAULT 0,
  -- read and written only by the IBM i branch of Constants
  CN_COMPPASS             VARCHAR(30)      NOT NULL DEFAULT '',
  cn_noPR                 INT              NOT NULL DEFAULT 0,
  PRIMARY KEY (cn_id)
);

-- The company row. cn_date is set because the typed table does not allow it to be empty.
INSERT INTO constants (cn_id, cn_date) VALUES (1, CURRENT_DATE);

-- Called as "CALL DeleteEmployee(?eid)" by EmployeeManager: the employee and every row of
-- theirs in the tables that refer to em_eid.
DELIMITER //
CREATE PROCEDURE DeleteEmployee(IN eid BIGINT)
BEGIN
  DELETE FROM time_changes
    WHERE tc_eid = eid OR tc_tid IN (SELECT tm_tid FROM time_master WHERE tm_eid = eid);
  DELETE FROM time_reallocations
    WHERE ta_tid IN (SELECT tm_tid FROM time_master WHERE tm_eid = eid);
  DELETE FROM time_master WHERE tm_eid = eid;
  DELETE FROM time_default WHERE td_eid = eid;
  DELETE FROM employee_subordinates WHERE es_eid = eid OR es_seid = eid;
  DELETE FROM employee_status WHERE es_eid = eid;
  DELETE FROM employee_master WHERE em_eid = eid;
END //
DELIMITER ;
