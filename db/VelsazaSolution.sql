-- The VelsazaSolution database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `VelsazaSolution`;
USE `VelsazaSolution`;
DELIMITER //

-- ==== start, login and error reports (sql) ====
CREATE TABLE Program_ErrorReports (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  ProgramName VARCHAR(100), ComputerIP VARCHAR(50), Sender VARCHAR(200), Message TEXT, Trace TEXT,
  Version VARCHAR(100), UserKey INT, EtcMemo TEXT, AdminCode VARCHAR(20),
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
-- ValreTra's error report (DF.fnErrorReportNcontrol).
CREATE PROCEDURE SP_Program_ErrorReports_INSERT(p_ProgramName VARCHAR(100), p_ComputerIP VARCHAR(50), p_Sender VARCHAR(200),
  p_Message TEXT, p_Trace TEXT, p_Version VARCHAR(100), p_UserKey INT, p_EtcMemo TEXT, p_AdminCode VARCHAR(20))
BEGIN
  INSERT INTO Program_ErrorReports(ProgramName, ComputerIP, Sender, Message, Trace, Version, UserKey, EtcMemo, AdminCode)
  VALUES(p_ProgramName, p_ComputerIP, p_Sender, p_Message, p_Trace, p_Version, p_UserKey, p_EtcMemo, p_AdminCode);
END//

-- ==== libraries: ValreTra (lib) ====

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
