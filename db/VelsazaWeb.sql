-- The VelsazaWeb database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `VelsazaWeb`;
USE `VelsazaWeb`;
DELIMITER //

-- ==== start, login and error reports (sql) ====

-- ==== libraries: ValreTra (lib) ====

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====
-- The academy's listing on the web service (frmUseVelsazaNet replaces it).
CREATE TABLE IF NOT EXISTS TB_Academy (
  AdminCode VARCHAR(20) NOT NULL PRIMARY KEY, AcademyAuth BIT NOT NULL DEFAULT 0, AcademyName VARCHAR(100), AcademyDiv VARCHAR(50),
  AcademyTel VARCHAR(20), AcademyAddTel VARCHAR(20), Zip VARCHAR(10), Address1 VARCHAR(200), Address2 VARCHAR(200),
  Homepage VARCHAR(200), AcademyIntro TEXT, RegID VARCHAR(50), RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//

DELIMITER ;
