-- Database `access`: the program updates that 002_Update/src/UpdateLoader.vb lists
-- ("SELECT * FROM version_updates ORDER BY vu_description") and downloads by vu_file from the
-- update server. Safe to load again: nothing is dropped. Holds no rows; the update server's
-- setup fills it.
CREATE DATABASE IF NOT EXISTS `access`;
USE `access`;

CREATE TABLE IF NOT EXISTS version_updates (
  vu_file        VARCHAR(255) NOT NULL,            -- file name under updates/files/ on the FTP server
  vu_description VARCHAR(255) NOT NULL DEFAULT '',
  vu_date        DATETIME     NULL DEFAULT NULL,
  vu_major       INT          NOT NULL DEFAULT 0,
  vu_minor       INT          NOT NULL DEFAULT 0,
  vu_release     INT          NOT NULL DEFAULT 0,
  vu_build       INT          NOT NULL DEFAULT 0,
  vu_size        BIGINT       NOT NULL DEFAULT 0,  -- bytes, for the progress bar
  PRIMARY KEY (vu_file)
);
