-- STAND-IN for the maker's support server (host timesupport.example), which cannot be had.
-- 001_DataCache/src/ModuleShared.vb getSupportPassword connects to database `apcupdate` as
-- `supportuser`, calls the stored procedure `settingsPW` (CommandType.StoredProcedure, no
-- parameters) and takes the first column of the first row (ExecuteScalar) as the support
-- password. This file holds no password: db/setup.sh stores the one given in SUPPORT_PASSWORD.
-- Safe to load again: the stored password is kept.
CREATE DATABASE IF NOT EXISTS apcupdate;
USE apcupdate;

CREATE TABLE IF NOT EXISTS support_settings (
  ss_id       TINYINT UNSIGNED NOT NULL,
  ss_password VARCHAR(255)     NOT NULL,
  PRIMARY KEY (ss_id)
);

-- With no password stored it answers a fresh random value, never NULL or an empty string:
-- the caller compares the typed text with the answer, and VB takes "" = Nothing as equal.
DROP PROCEDURE IF EXISTS settingsPW;
DELIMITER //
CREATE PROCEDURE settingsPW()
  READS SQL DATA
BEGIN
  DECLARE pw VARCHAR(255);
  SET pw = (SELECT ss_password FROM support_settings WHERE ss_id = 1);
  IF pw IS NULL OR pw = '' THEN
    SET pw = UUID();
  END IF;
  SELECT pw AS password;
END //
DELIMITER ;
