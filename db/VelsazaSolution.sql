-- The VelsazaSolution database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `VelsazaSolution`;
USE `VelsazaSolution`;
DELIMITER //

-- ==== start, login and error reports (sql) ====

-- ==== libraries: ValreTra (lib) ====

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
