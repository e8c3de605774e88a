-- The Velsaza database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `Velsaza`;
USE `Velsaza`;
DELIMITER //

-- ==== start, login and error reports (sql) ====
-- The academies' administrators (Admin) and the academies (Academy, one database each named by AdminCode).
-- Status is the academy's billing status: A normal, N basic, B/C fee overdue, F suspended, X ended, Q leaving.
CREATE TABLE Admin (
  id VARCHAR(50) NOT NULL PRIMARY KEY,
  pw VARCHAR(50) NOT NULL,
  name VARCHAR(50),
  homepage VARCHAR(200),
  regdate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
CREATE TABLE Academy (
  AdminCode VARCHAR(20) NOT NULL PRIMARY KEY,
  ID VARCHAR(50) NOT NULL,
  Aca_Name VARCHAR(100),
  aca_div VARCHAR(50),
  Mobile VARCHAR(20),
  tel VARCHAR(20),
  fax VARCHAR(20),
  zip VARCHAR(10),
  address1 VARCHAR(200),
  address2 VARCHAR(200),
  Status CHAR(1) NOT NULL DEFAULT 'N',
  SmsRemain INT NOT NULL DEFAULT 0,
  FingerSecurityLevel INT NOT NULL DEFAULT 5,
  FingerCenterFindTF BIT NOT NULL DEFAULT 1,
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP,
  KEY IX_Academy_ID (ID)
)//
-- Which academy a staff login (an academy's Users.id) belongs to.
CREATE TABLE Users_Used (
  UserID VARCHAR(50) NOT NULL PRIMARY KEY,
  AdminCode VARCHAR(20) NOT NULL
)//
CREATE TABLE SysLog (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  AdminCode VARCHAR(20), LoginUserID VARCHAR(50), LoginProgram VARCHAR(100), LoginVersion VARCHAR(50),
  ComputerIP VARCHAR(50), ComputerName VARCHAR(100), ComputerDomainName VARCHAR(100), ComputerOSVersion VARCHAR(200),
  ComputerCPU VARCHAR(200), ComputerMemory VARCHAR(50),
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
CREATE TABLE ErrorReport (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  AcaName VARCHAR(100), Sender VARCHAR(200), Message TEXT, Trace TEXT, Reporter VARCHAR(50), Version VARCHAR(100),
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
-- Administrator login (frmLogin.LoginAdmin): A counts id+password, B gives the name, C counts the academies, D lists them.
CREATE PROCEDURE SP_GET_LOGIN_A(p_UserID VARCHAR(50), p_Pwd VARCHAR(50))
BEGIN
  SELECT COUNT(*) FROM Admin WHERE id = p_UserID AND pw = p_Pwd;
END//
CREATE PROCEDURE SP_GET_LOGIN_B(p_UserID VARCHAR(50))
BEGIN
  SELECT name FROM Admin WHERE id = p_UserID;
END//
CREATE PROCEDURE SP_GET_LOGIN_C(p_UserID VARCHAR(50))
BEGIN
  SELECT COUNT(*) FROM Academy WHERE ID = p_UserID;
END//
CREATE PROCEDURE SP_GET_LOGIN_D(p_UserID VARCHAR(50))
BEGIN
  SELECT AdminCode, Aca_Name AS aca_name, Status FROM Academy WHERE ID = p_UserID;
END//
-- Staff login (frmLogin.LoginChecking): A finds the academy of a staff id, E gives the academy's name and status.
CREATE PROCEDURE SP_GET_USERLOGIN_A(p_UserID VARCHAR(50))
BEGIN
  SELECT AdminCode FROM Users_Used WHERE UserID = p_UserID;
END//
CREATE PROCEDURE SP_GET_USERLOGIN_E(p_AdminCode VARCHAR(20))
BEGIN
  SELECT Aca_Name, Status, FingerSecurityLevel, FingerCenterFindTF FROM Academy WHERE AdminCode = p_AdminCode;
END//
CREATE PROCEDURE SP_GET_ACA_STATUS(p_AdminCode VARCHAR(20))
BEGIN
  SELECT Status FROM Academy WHERE AdminCode = p_AdminCode;
END//
-- The academy's remaining SMS count (main window status bar; sending refuses more messages than this).
CREATE PROCEDURE SP_GET_REMIND_SMS(p_AdminCode VARCHAR(20))
BEGIN
  SELECT SmsRemain FROM Academy WHERE AdminCode = p_AdminCode;
END//
CREATE PROCEDURE SP_SET_SYSLOG(p_AdminCode VARCHAR(20), p_LoginUserID VARCHAR(50), p_LoginProgram VARCHAR(100),
  p_LoginVersion VARCHAR(50), p_ComputerIP VARCHAR(50), p_ComputerName VARCHAR(100), p_ComputerDomainName VARCHAR(100),
  p_ComputerOSVersion VARCHAR(200), p_ComputerCPU VARCHAR(200), p_ComputerMemory VARCHAR(50))
BEGIN
  INSERT INTO SysLog(AdminCode, LoginUserID, LoginProgram, LoginVersion, ComputerIP, ComputerName, ComputerDomainName,
    ComputerOSVersion, ComputerCPU, ComputerMemory)
  VALUES(p_AdminCode, p_LoginUserID, p_LoginProgram, p_LoginVersion, p_ComputerIP, p_ComputerName, p_ComputerDomainName,
    p_ComputerOSVersion, p_ComputerCPU, p_ComputerMemory);
END//
CREATE PROCEDURE SP_SET_ERROR_REPORT(p_AcaName VARCHAR(100), p_Sender VARCHAR(200), p_Message TEXT, p_Trace TEXT,
  p_Reporter VARCHAR(50), p_Version VARCHAR(100))
BEGIN
  INSERT INTO ErrorReport(AcaName, Sender, Message, Trace, Reporter, Version)
  VALUES(p_AcaName, p_Sender, p_Message, p_Trace, p_Reporter, p_Version);
END//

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
-- Points per check, per academy (frmConfig saves them, the login reads them).
CREATE TABLE IF NOT EXISTS Academy_PayInfo (
  AdminCode VARCHAR(30) PRIMARY KEY
)//
ALTER TABLE Academy_PayInfo ADD COLUMN IF NOT EXISTS PointAttend INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PointHome INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS PointDelay INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PointEarly INT NOT NULL DEFAULT 0//
-- The fingerprint settings frmConfig saves are the academy's own, which the login reads (SP_GET_USERLOGIN_E).
CREATE OR REPLACE VIEW Academy_EtcInfo AS
  SELECT AdminCode, FingerSecurityLevel, FingerCenterFindTF FROM Academy//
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
  INSERT IGNORE INTO Academy_PayInfo (AdminCode) VALUES (p_AdminCode);
  SELECT PointAttend, PointHome, PointDelay, PointEarly FROM Academy_PayInfo WHERE AdminCode = p_AdminCode;
END//


-- ==== main window, board, FTP, phone (v-main) ====
-- The academy's FTP storage for board attachments (bytes used of the quota; 100 MB each by default).
ALTER TABLE Academy_PayInfo ADD COLUMN IF NOT EXISTS FtpUseByte BIGINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS FtpTotalByte BIGINT NOT NULL DEFAULT 104857600//
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Academy_PayInfo_For_Academy(p_AdminCode VARCHAR(20))
BEGIN
  INSERT IGNORE INTO Academy_PayInfo(AdminCode) VALUES(p_AdminCode);
  SELECT FtpUseByte, FtpTotalByte FROM Academy_PayInfo WHERE AdminCode = p_AdminCode;
END//

-- ==== students, payments (v-member) ====
-- Whether an academy's receipts carry its logo and seal (PRINT_RECEIPT, PRINT_RECEIPT_ALL): on unless set off.
ALTER TABLE Academy ADD COLUMN IF NOT EXISTS PrintOrNotLogo BIT NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS PrintOrNotDojang BIT NOT NULL DEFAULT 1//
CREATE PROCEDURE IF NOT EXISTS SP_GET_PRINT_RECEIPT(p_AdminCode VARCHAR(20))
BEGIN
  SELECT PrintOrNotLogo, PrintOrNotDojang FROM Academy WHERE AdminCode = p_AdminCode;
END//

-- ==== settings, staff (v-rest) ====
-- Academy settings (frmAcaConfiguration): the academy's profile, company, pay-master and options.
ALTER TABLE Academy ADD COLUMN IF NOT EXISTS Email VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS AcaPDName VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS Homepage VARCHAR(200) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CompanyTitle VARCHAR(100) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS CompanyName VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CompanyNum VARCHAR(20) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS CompanyCondition VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CompanyItem VARCHAR(100) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS CompanyAddress VARCHAR(200) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS PayMasterName VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS PayMasterEmail VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS PayMasterMobile VARCHAR(20) NOT NULL DEFAULT '--',
  ADD COLUMN IF NOT EXISTS AdminReport BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS AdminSmsReport BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PrintReceiptDiv INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ReceiptName BIT NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS TextMent VARCHAR(500) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS MemberLimit INT NOT NULL DEFAULT 100,
  ADD COLUMN IF NOT EXISTS EtcTitle1 VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS EtcTitle2 VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS EtcTitle3 VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS OnlineCommTF BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS UseNoticeTF BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS UseEventTF BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS UseBoardTF BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS UseAttendTF BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS UseScoreTF BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS UseSupLessonTF BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS UseHomeworkTF BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS UseCounselTF BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS UsePointTF BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS UseProgressTF BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS DacomID VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS DacomTitle VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS DacomName VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS BusinessNum VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS DacomDate VARCHAR(20) NOT NULL DEFAULT ''//
CREATE PROCEDURE IF NOT EXISTS SP_GET_ACA_INFO_NEW(p_AdminCode VARCHAR(20))
BEGIN
  SELECT A.Status, IFNULL(M.name, '') AS Name, A.ID, A.Email, IFNULL(A.Mobile, '') AS Mobile, IFNULL(A.Aca_Name, '') AS AcaName,
         A.AcaPDName, IFNULL(A.tel, '--') AS Tel, IFNULL(A.fax, '--') AS Fax, IFNULL(A.zip, '') AS Zip,
         IFNULL(A.address1, '') AS Address1, IFNULL(A.address2, '') AS Address2, A.Homepage,
         A.CompanyTitle, A.CompanyName, A.CompanyNum, A.CompanyCondition, A.CompanyItem, A.CompanyAddress,
         A.PayMasterName, A.PayMasterEmail, A.PayMasterMobile, A.AdminReport, A.AdminSmsReport, A.PrintReceiptDiv, A.ReceiptName,
         A.TextMent, A.MemberLimit, A.RegDate, A.EtcTitle1, A.EtcTitle2, A.EtcTitle3, A.OnlineCommTF,
         A.UseNoticeTF, A.UseEventTF, A.UseBoardTF, A.UseAttendTF, A.UseScoreTF, A.UseSupLessonTF, A.UseHomeworkTF,
         A.UseCounselTF, A.UsePointTF, A.UseProgressTF, A.DacomID, A.DacomTitle, A.DacomName, A.BusinessNum, A.DacomDate
    FROM Academy A LEFT JOIN Admin M ON M.id = A.ID
   WHERE A.AdminCode = p_AdminCode;
END//
CREATE PROCEDURE IF NOT EXISTS SP_SET_ACA_INFO_NEW(p_AdminCode VARCHAR(20), p_Name VARCHAR(50), p_Email VARCHAR(100), p_Mobile VARCHAR(20),
  p_AcaName VARCHAR(100), p_AcaPDName VARCHAR(50), p_Tel VARCHAR(20), p_Fax VARCHAR(20), p_Zip VARCHAR(10), p_Address1 VARCHAR(200),
  p_Address2 VARCHAR(200), p_Homepage VARCHAR(200), p_CompanyTitle VARCHAR(100), p_CompanyName VARCHAR(50), p_CompanyNum VARCHAR(20),
  p_CompanyCondition VARCHAR(100), p_CompanyItem VARCHAR(100), p_CompanyAddress VARCHAR(200), p_PayMasterName VARCHAR(50),
  p_PayMasterEmail VARCHAR(100), p_PayMasterMobile VARCHAR(20), p_AdminReport BIT, p_AdminSmsReport BIT, p_PrintReceiptDiv INT,
  p_ReceiptName BIT, p_TextMent VARCHAR(500), p_EtcTitle1 VARCHAR(50), p_EtcTitle2 VARCHAR(50), p_EtcTitle3 VARCHAR(50),
  p_OnlineCommTF BIT, p_UseNoticeTF BIT, p_UseEventTF BIT, p_UseBoardTF BIT, p_UseAttendTF BIT, p_UseScoreTF BIT,
  p_UseSupLessonTF BIT, p_UseHomeworkTF BIT, p_UseCounselTF BIT, p_UsePointTF BIT, p_UseProgressTF BIT)
BEGIN
  UPDATE Academy SET Email = p_Email, Mobile = p_Mobile, Aca_Name = p_AcaName, AcaPDName = p_AcaPDName, tel = p_Tel, fax = p_Fax,
         zip = p_Zip, address1 = p_Address1, address2 = p_Address2, Homepage = p_Homepage, CompanyTitle = p_CompanyTitle,
         CompanyName = p_CompanyName, CompanyNum = p_CompanyNum, CompanyCondition = p_CompanyCondition, CompanyItem = p_CompanyItem,
         CompanyAddress = p_CompanyAddress, PayMasterName = p_PayMasterName, PayMasterEmail = p_PayMasterEmail,
         PayMasterMobile = p_PayMasterMobile, AdminReport = p_AdminReport, AdminSmsReport = p_AdminSmsReport,
         PrintReceiptDiv = p_PrintReceiptDiv, ReceiptName = p_ReceiptName, TextMent = p_TextMent, EtcTitle1 = p_EtcTitle1,
         EtcTitle2 = p_EtcTitle2, EtcTitle3 = p_EtcTitle3, OnlineCommTF = p_OnlineCommTF, UseNoticeTF = p_UseNoticeTF,
         UseEventTF = p_UseEventTF, UseBoardTF = p_UseBoardTF, UseAttendTF = p_UseAttendTF, UseScoreTF = p_UseScoreTF,
         UseSupLessonTF = p_UseSupLessonTF, UseHomeworkTF = p_UseHomeworkTF, UseCounselTF = p_UseCounselTF,
         UsePointTF = p_UsePointTF, UseProgressTF = p_UseProgressTF
   WHERE AdminCode = p_AdminCode;
  UPDATE Admin M JOIN Academy A ON M.id = A.ID SET M.name = p_Name WHERE A.AdminCode = p_AdminCode;
END//
-- The company details the payment certificate (frmPaymentCeritfi) prints: the academy's own, as the settings save them.
CREATE OR REPLACE VIEW Academy_CompanyInfo AS
  SELECT AdminCode, CompanyTitle, CompanyName, CompanyNum, CompanyCondition, CompanyItem, CompanyAddress FROM Academy//
-- Tax invoices the vendor issues to an academy for its fees (frmTaxPubList; Status A approved, U not yet).
CREATE TABLE IF NOT EXISTS Academy_TaxInfo (
  Idx INT AUTO_INCREMENT PRIMARY KEY, AdminCode VARCHAR(20) NOT NULL, Status CHAR(1) NOT NULL DEFAULT 'U',
  TaxSerialNo INT NOT NULL DEFAULT 0, TaxDiv VARCHAR(20) NOT NULL DEFAULT '', CompanyNum VARCHAR(20) NOT NULL DEFAULT '',
  PrivateNum VARCHAR(20) NOT NULL DEFAULT '', CompanyTitle VARCHAR(100) NOT NULL DEFAULT '', CompanyName VARCHAR(50) NOT NULL DEFAULT '',
  CompanyAddress VARCHAR(200) NOT NULL DEFAULT '', CompanyCondition VARCHAR(100) NOT NULL DEFAULT '',
  CompanyItem VARCHAR(100) NOT NULL DEFAULT '', BuildDate DATETIME NULL, ServiceItem VARCHAR(100) NOT NULL DEFAULT '',
  ServicePrice INT NOT NULL DEFAULT 0, ServiceDate DATETIME NULL, TaxPrice INT NOT NULL DEFAULT 0,
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP, CommitDate DATETIME NULL, KEY IX_Academy_TaxInfo (AdminCode)
)//
-- The access cards the vendor issued (card number and the number the reader sends); hidden ones are not handed out.
CREATE TABLE IF NOT EXISTS Educard (
  CardNum VARCHAR(50) NOT NULL PRIMARY KEY, RealNum VARCHAR(50) NOT NULL DEFAULT '', IsHidden BIT NOT NULL DEFAULT 0
)//
-- Public holidays (COMMONFUNCTION's holiday check; HolidayDate as yyyy-mm-dd).
CREATE TABLE IF NOT EXISTS TB_Holiday (
  HolidayDate VARCHAR(10) NOT NULL PRIMARY KEY, HolidayName VARCHAR(50) NOT NULL DEFAULT ''
)//
-- Coupons (frmCouponAuth): none is issued here.
CREATE TABLE IF NOT EXISTS VelsazaCoupon (
  c_number VARCHAR(50) NOT NULL PRIMARY KEY, c_pub BIT NOT NULL DEFAULT 0, c_use BIT NOT NULL DEFAULT 0
)//
-- Staff ids barred from logging in from outside the academy (frmUserAdd2).
CREATE TABLE IF NOT EXISTS Users_OutLogin (
  AdminCode VARCHAR(20) NOT NULL, UserID VARCHAR(50) NOT NULL
)//
-- Requests the academy sends the vendor: service termination, CMS auto-debit, equipment orders, SMS credit.
CREATE TABLE IF NOT EXISTS Academy_ServiceOver (
  Idx INT AUTO_INCREMENT PRIMARY KEY, AdminCode VARCHAR(20) NOT NULL, Reason VARCHAR(500), RegDate DATETIME
)//
CREATE TABLE IF NOT EXISTS Academy_AutoBanking (
  Idx INT AUTO_INCREMENT PRIMARY KEY, AdminCode VARCHAR(20) NOT NULL, BankName VARCHAR(50), AccountNum VARCHAR(50),
  AccountName VARCHAR(50), BirthNum VARCHAR(20), RegDate DATETIME
)//
CREATE TABLE IF NOT EXISTS Academy_OrderInfo (
  OrderIdx INT AUTO_INCREMENT PRIMARY KEY, AdminCode VARCHAR(20) NOT NULL, OrderStatus CHAR(1) NOT NULL DEFAULT 'A',
  SellLogisDiv VARCHAR(50) NOT NULL DEFAULT '', SellLogisNum VARCHAR(50) NOT NULL DEFAULT '', PayMethod VARCHAR(20),
  CreditNum VARCHAR(50) NOT NULL DEFAULT '', RegDate DATETIME
)//
CREATE TABLE IF NOT EXISTS Academy_OrderInfo_Detail (
  Idx INT AUTO_INCREMENT PRIMARY KEY, OrderIdx INT NOT NULL, GoodsTitle VARCHAR(100), GoodsAmount INT NOT NULL DEFAULT 0,
  GoodsPrice INT NOT NULL DEFAULT 0
)//
-- The vendor's unit prices of the equipment an academy orders (frmCardOrder).
CREATE TABLE IF NOT EXISTS Talnemex_GoodsPrice (
  GoodsTitle VARCHAR(100) NOT NULL PRIMARY KEY, GoodsPrice INT NOT NULL DEFAULT 0
)//
INSERT IGNORE INTO Talnemex_GoodsPrice VALUES('출입카드', 2000), ('지문인식기', 165000), ('카드리더기', 110000)//
CREATE TABLE IF NOT EXISTS Academy_SmsCharge (
  Idx INT AUTO_INCREMENT PRIMARY KEY, AdminCode VARCHAR(20) NOT NULL, SmsAmount INT NOT NULL DEFAULT 0, PayMethod VARCHAR(20),
  Status CHAR(1) NOT NULL DEFAULT 'A', RegDate DATETIME
)//
-- Sign-up wizard (frmRegister): fee plans, SMS bundles, sales codes and the registration itself.
CREATE TABLE IF NOT EXISTS Talnemex_FeePolicy (
  PriceCode CHAR(2) NOT NULL PRIMARY KEY, PriceTitle VARCHAR(50) NOT NULL, MemberLimit INT NOT NULL DEFAULT 0,
  BasePrice INT NOT NULL DEFAULT 0, SmsPrice FLOAT NOT NULL DEFAULT 0
)//
INSERT IGNORE INTO Talnemex_FeePolicy VALUES('01', '기본형 (학생 100명)', 100, 20000, 20), ('02', '확장형 (학생 300명)', 300, 40000, 18)//
CREATE TABLE IF NOT EXISTS Talnemex_FeeSmsPolicy (
  SmsCode CHAR(2) NOT NULL PRIMARY KEY, SmsTitle VARCHAR(50) NOT NULL, DefaultSmsAmount INT NOT NULL DEFAULT 0,
  DiscountPrice INT NOT NULL DEFAULT 0
)//
INSERT IGNORE INTO Talnemex_FeeSmsPolicy VALUES('00', '기본 문자 없음', 0, 0), ('01', '문자 500건', 500, 0), ('02', '문자 1000건', 1000, 1000)//
CREATE TABLE IF NOT EXISTS SalesInfo_User (
  InputCode CHAR(6) NOT NULL PRIMARY KEY, CompanyTitle VARCHAR(100) NOT NULL, UserName VARCHAR(50) NOT NULL
)//
INSERT IGNORE INTO SalesInfo_User VALUES('SC1001', '본사 영업부', '박영업')//
CREATE PROCEDURE IF NOT EXISTS SP_SALESINFO_USER_INPUTCODE_CHECK(p_InputCode CHAR(6))
BEGIN
  SELECT CompanyTitle, UserName FROM SalesInfo_User WHERE InputCode = p_InputCode;
END//
-- New academy with its administrator; the AdminCode is the administrator's id, which names no login and no database.
-- Returns 1, or 0 when the id is taken. When any part fails, what it made is taken back and the error goes to the caller.
ALTER TABLE Academy ADD COLUMN IF NOT EXISTS SalesCode VARCHAR(10) NOT NULL DEFAULT ''//
CREATE PROCEDURE IF NOT EXISTS SP_SET_ACADEMY_REGISTER(p_ID VARCHAR(50), p_Pwd VARCHAR(50), p_Name VARCHAR(50), p_Email VARCHAR(100),
  p_Mobile VARCHAR(20), p_AcaName VARCHAR(100), p_AcaPDName VARCHAR(50), p_AcaDiv VARCHAR(50), p_Tel VARCHAR(20), p_Fax VARCHAR(20),
  p_Zip VARCHAR(10), p_Address1 VARCHAR(200), p_Address2 VARCHAR(200), p_Homepage VARCHAR(200), p_CompanyNum VARCHAR(20),
  p_CompanyTitle VARCHAR(100), p_CompanyName VARCHAR(50), p_CompanyCondition VARCHAR(100), p_CompanyItem VARCHAR(100),
  p_CompanyAddress VARCHAR(200), p_PayMasterName VARCHAR(50), p_PayMasterEmail VARCHAR(100), p_PayMasterMobile VARCHAR(20),
  p_MemberLimit INT, p_AdminReport BIT, p_AdminSmsReport BIT, p_SalesCode VARCHAR(10))
BEGIN
  DECLARE v_made INT DEFAULT 0;
  DECLARE EXIT HANDLER FOR SQLEXCEPTION
  BEGIN
    ROLLBACK;
    IF v_made THEN
      SET @s = CONCAT('DROP DATABASE IF EXISTS `', REPLACE(p_ID, '`', ''), '`'); PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;
    END IF;
    RESIGNAL;
  END;
  IF EXISTS (SELECT 1 FROM Admin WHERE id = p_ID) OR EXISTS (SELECT 1 FROM Users_Used WHERE UserID = p_ID)
     OR EXISTS (SELECT 1 FROM Academy WHERE AdminCode = p_ID)
     OR EXISTS (SELECT 1 FROM information_schema.schemata WHERE schema_name = REPLACE(p_ID, '`', '')) THEN
    SELECT 0;
  ELSE
    SET @s = CONCAT('CREATE DATABASE `', REPLACE(p_ID, '`', ''), '`'); PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;
    SET v_made = 1;
    CALL SP_CREATE_ACADEMY_DB(p_ID);
    START TRANSACTION;
    INSERT INTO Admin(id, pw, name, homepage) VALUES(p_ID, p_Pwd, p_Name, p_Homepage);
    INSERT INTO Academy(AdminCode, ID, Aca_Name, aca_div, Mobile, tel, fax, zip, address1, address2, Status, Email, AcaPDName, Homepage,
                        CompanyTitle, CompanyName, CompanyNum, CompanyCondition, CompanyItem, CompanyAddress, PayMasterName,
                        PayMasterEmail, PayMasterMobile, AdminReport, AdminSmsReport, MemberLimit, SalesCode)
      VALUES(p_ID, p_ID, p_AcaName, p_AcaDiv, p_Mobile, p_Tel, p_Fax, p_Zip, p_Address1, p_Address2, 'N', p_Email, p_AcaPDName, p_Homepage,
             p_CompanyTitle, p_CompanyName, p_CompanyNum, p_CompanyCondition, p_CompanyItem, p_CompanyAddress, p_PayMasterName,
             p_PayMasterEmail, p_PayMasterMobile, p_AdminReport, p_AdminSmsReport, IFNULL(p_MemberLimit, 0), IFNULL(p_SalesCode, ''));
    COMMIT;
    SELECT 1;
  END IF;
END//
-- The new academy's own database (named by its AdminCode): the per-academy schema's tables with their default rows, views and
-- procedures, copied from AcademyTemplate, which holds a fresh load of db/academy.sql that no academy uses (VelsazaGuest is the
-- guest academy's own). MariaDB has no statement that creates a procedure from text at run time, so the procedures are
-- copied as rows of mysql.proc.
CREATE PROCEDURE IF NOT EXISTS SP_CREATE_ACADEMY_DB(p_AdminCode VARCHAR(20))
BEGIN
  DECLARE done INT DEFAULT 0;
  DECLARE v_name, v_specific VARCHAR(64);
  DECLARE v_view INT;
  DECLARE v_access, v_determ, v_security, v_definer, v_charset, v_collation, v_dbcoll VARCHAR(384);
  DECLARE v_mode VARCHAR(1000);
  DECLARE v_params, v_returns, v_body, v_comment LONGBLOB;
  DECLARE tables CURSOR FOR SELECT table_name, table_type = 'VIEW' FROM information_schema.tables WHERE table_schema = 'AcademyTemplate'
    ORDER BY table_type;
  DECLARE procs CURSOR FOR SELECT name, specific_name, sql_data_access, is_deterministic, security_type, param_list, returns, body,
    definer, sql_mode, comment, character_set_client, collation_connection, db_collation
    FROM mysql.proc WHERE db = 'academytemplate' AND type = 'PROCEDURE';
  DECLARE CONTINUE HANDLER FOR NOT FOUND SET done = 1;
  SET @db = CONCAT('`', REPLACE(p_AdminCode, '`', ''), '`');
  SET @s = CONCAT('CREATE DATABASE IF NOT EXISTS ', @db); PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;
  OPEN tables;
  t: LOOP
    FETCH tables INTO v_name, v_view;
    IF done THEN LEAVE t; END IF;
    IF v_view THEN
      SELECT CONCAT('CREATE VIEW ', @db, '.`', v_name, '` AS ', REPLACE(view_definition, '`academytemplate`.', CONCAT(@db, '.'))) INTO @s
        FROM information_schema.views WHERE table_schema = 'AcademyTemplate' AND table_name = v_name;
    ELSE
      SET @s = CONCAT('CREATE TABLE ', @db, '.`', v_name, '` LIKE AcademyTemplate.`', v_name, '`');
      PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;
      SET @s = CONCAT('INSERT INTO ', @db, '.`', v_name, '` SELECT * FROM AcademyTemplate.`', v_name, '`');
    END IF;
    PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;
  END LOOP;
  CLOSE tables;
  SET done = 0;
  OPEN procs;
  p: LOOP
    FETCH procs INTO v_name, v_specific, v_access, v_determ, v_security, v_params, v_returns, v_body, v_definer, v_mode, v_comment,
      v_charset, v_collation, v_dbcoll;
    IF done THEN LEAVE p; END IF;
    INSERT INTO mysql.proc(db, name, type, specific_name, sql_data_access, is_deterministic, security_type, param_list, returns, body,
      definer, sql_mode, comment, character_set_client, collation_connection, db_collation, body_utf8)
    VALUES(LOWER(REPLACE(p_AdminCode, '`', '')), v_name, 'PROCEDURE', v_specific, v_access, v_determ, v_security, v_params, v_returns,
      v_body, v_definer, v_mode, v_comment, v_charset, v_collation, v_dbcoll, v_body);
  END LOOP;
  CLOSE procs;
END//

-- ==== main menu screens: SMS, mail, phone book, accounting, attendance, statistics, tools, help ====
-- Banks for CMS auto-debit (CMSFUNCTION.UpdateBankList).
CREATE TABLE IF NOT EXISTS TB_Cms_BankCode (
  BankCode VARCHAR(10) NOT NULL PRIMARY KEY, BankName VARCHAR(50) NOT NULL, AccountLength VARCHAR(10) NOT NULL DEFAULT ''
)//
INSERT IGNORE INTO TB_Cms_BankCode VALUES('004', '국민은행', '14'), ('011', '농협', '13'), ('020', '우리은행', '13'),
  ('081', '하나은행', '14'), ('088', '신한은행', '12')//
-- The debit date CMSFUNCTION.fnCreateJobDate snaps to: the first weekday on or after the wanted date.
CREATE OR REPLACE PROCEDURE SP_SELECT_CmsJobDate_Member(p_WantDate DATETIME)
BEGIN
  SELECT DATE_ADD(DATE(p_WantDate), INTERVAL CASE DAYOFWEEK(p_WantDate) WHEN 7 THEN 2 WHEN 1 THEN 1 ELSE 0 END DAY);
END//
CREATE OR REPLACE PROCEDURE SP_SELECT_CmsJobDate_Payment(p_WantDate DATETIME)
BEGIN
  SELECT DATE_ADD(DATE(p_WantDate), INTERVAL CASE DAYOFWEEK(p_WantDate) WHEN 7 THEN 2 WHEN 1 THEN 1 ELSE 0 END DAY);
END//

DELIMITER ;
