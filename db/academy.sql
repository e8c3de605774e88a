-- The per-academy schema: applied to VelsazaGuest and to each academy's database (named by its AdminCode).
-- The scripts run it after `USE <academy>;`. Procedure parameters are p_ + the SqlClient name without @.
DELIMITER //

-- ==== core tables: members, staff, subjects (sql) ====

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
