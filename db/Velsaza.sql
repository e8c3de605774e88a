-- The Velsaza database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `Velsaza`;
USE `Velsaza`;
DELIMITER //

-- ==== start, login and error reports (sql) ====

-- ==== libraries: ValreTra (lib) ====

-- ==== attendance kiosk (ixte) ====
-- Attendance screen skins (files under the program's Skins folder) and the ones each academy uses.
CREATE TABLE IF NOT EXISTS Skins (
  idx INT AUTO_INCREMENT PRIMARY KEY,
  name VARCHAR(50) NOT NULL UNIQUE,
  file VARCHAR(100) NOT NULL
)//
INSERT IGNORE INTO Skins (name, file) VALUES ('스마트출결 기본스킨', 'esk_default.jpg')//
CREATE TABLE IF NOT EXISTS Skins_Use (
  AdminCode VARCHAR(30) NOT NULL,
  skin_title VARCHAR(50) NOT NULL,
  PRIMARY KEY (AdminCode, skin_title)
)//
-- Points per check and fingerprint settings, per academy (frmConfig saves them, login reads them).
CREATE TABLE IF NOT EXISTS Academy_PayInfo (
  AdminCode VARCHAR(30) PRIMARY KEY
)//
ALTER TABLE Academy_PayInfo ADD COLUMN IF NOT EXISTS PointAttend INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PointHome INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS PointDelay INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PointEarly INT NOT NULL DEFAULT 0//
CREATE TABLE IF NOT EXISTS Academy_EtcInfo (
  AdminCode VARCHAR(30) PRIMARY KEY
)//
ALTER TABLE Academy_EtcInfo ADD COLUMN IF NOT EXISTS FingerSecurityLevel TINYINT NOT NULL DEFAULT 5,
  ADD COLUMN IF NOT EXISTS FingerCenterFindTF BIT NOT NULL DEFAULT 1//
-- The program version each academy last ran.
CREATE TABLE IF NOT EXISTS Academy_ManagedInfo (
  AdminCode VARCHAR(30) PRIMARY KEY,
  AttendVersion VARCHAR(30) NULL,
  UpdateDate DATETIME NULL
)//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MANAGEDINFO(IN p_AdminCode VARCHAR(30), IN p_Version VARCHAR(30))
BEGIN
  INSERT INTO Academy_ManagedInfo (AdminCode, AttendVersion, UpdateDate) VALUES (p_AdminCode, p_Version, NOW())
    ON DUPLICATE KEY UPDATE AttendVersion = p_Version, UpdateDate = NOW();
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_POINT(IN p_AdminCode VARCHAR(30))
BEGIN
  SELECT PointAttend, PointHome, PointDelay, PointEarly FROM Academy_PayInfo WHERE AdminCode = p_AdminCode;
END//


-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
