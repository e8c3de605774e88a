-- The per-academy schema: applied to VelsazaGuest and to each academy's database (named by its AdminCode).
-- The scripts run it after `USE <academy>;`. Procedure parameters are p_ + the SqlClient name without @.
DELIMITER //

-- ==== core tables: members, staff, subjects (sql) ====
-- Students. Code is the student number (COMMONFUNCTION.GenerateMemberCode: MAX(Code)+1).
CREATE TABLE Member (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Code INT NOT NULL,
  Name VARCHAR(50), Nickname VARCHAR(50), Level VARCHAR(50),
  Status VARCHAR(20) NOT NULL DEFAULT '정상',
  Sex VARCHAR(10), Birth DATETIME, Lunar BIT NOT NULL DEFAULT 0, Jumin VARCHAR(20),
  Tel VARCHAR(20), Mobile1 VARCHAR(20), Mobile2 VARCHAR(20), Mobile2Div VARCHAR(20), EMail VARCHAR(100),
  Zip VARCHAR(10), Address1 VARCHAR(200), Address2 VARCHAR(200),
  SchoolName VARCHAR(100), SchoolGrade VARCHAR(20), Job VARCHAR(50), Student VARCHAR(50),
  Memo TEXT,
  Educard VARCHAR(50), Realcard VARCHAR(50), EduregDate DATETIME, EduregNum INT NOT NULL DEFAULT 0,
  EduregDeposit INT NOT NULL DEFAULT 0,
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP, RegReason VARCHAR(200),
  EndDate DATETIME, EndReason VARCHAR(200),
  CounselReserve BIT NOT NULL DEFAULT 0, CounselDate DATETIME,
  UNIQUE KEY UX_Member_Code (Code)
)//
-- Staff logins of the academy (frmUserAdd2); Velsaza.Users_Used says which academy an id belongs to.
CREATE TABLE Users (
  no INT AUTO_INCREMENT PRIMARY KEY,
  id VARCHAR(50) NOT NULL, pw VARCHAR(50) NOT NULL, name VARCHAR(50),
  status VARCHAR(20), permission VARCHAR(50), teacherdiv VARCHAR(20),
  Educard VARCHAR(50), Realcard VARCHAR(50), jumin VARCHAR(20), sex VARCHAR(10), birth DATETIME, lunar BIT NOT NULL DEFAULT 0,
  school VARCHAR(100), major VARCHAR(100), tel VARCHAR(20), mobile VARCHAR(20), email VARCHAR(100),
  zip VARCHAR(10), address1 VARCHAR(200), address2 VARCHAR(200),
  p_base INT, p_add1 INT, p_add2 INT, p_add3 INT, p_add4 INT, p_add5 INT, p_bank VARCHAR(50), p_acount VARCHAR(50),
  a_in VARCHAR(10), a_in_check BIT NOT NULL DEFAULT 0, a_out VARCHAR(10), a_out_check BIT NOT NULL DEFAULT 0,
  regdate DATETIME DEFAULT CURRENT_TIMESTAMP, enddate DATETIME,
  SecretMemo TEXT, HomeSchoolShowTF BIT NOT NULL DEFAULT 0, LastSchoolCode VARCHAR(20), AllSubjectTF BIT NOT NULL DEFAULT 1,
  UNIQUE KEY UX_Users_id (id)
)//
-- Classes (courses) the academy runs.
CREATE TABLE Subject (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Subject VARCHAR(100) NOT NULL,
  SubjectTime VARCHAR(100), s_group VARCHAR(50),
  Status VARCHAR(20) NOT NULL DEFAULT '진행',
  Class VARCHAR(50), Teacher VARCHAR(50),
  Price INT NOT NULL DEFAULT 0, PriceDiv INT NOT NULL DEFAULT 0,
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
-- The work log (COMMONFUNCTION.fnAddWorking).
CREATE TABLE AddWorking (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  UserID VARCHAR(50), Name VARCHAR(50), Working VARCHAR(1000),
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
-- Staff login in the academy's database (frmLogin.LoginChecking): B counts id+password, C gives the name.
CREATE PROCEDURE SP_GET_USERLOGIN_B(p_UserID VARCHAR(50), p_Pwd VARCHAR(50))
BEGIN
  SELECT COUNT(*) FROM Users WHERE id = p_UserID AND pw = p_Pwd;
END//
CREATE PROCEDURE SP_GET_USERLOGIN_C(p_UserID VARCHAR(50))
BEGIN
  SELECT name AS Name FROM Users WHERE id = p_UserID;
END//
CREATE PROCEDURE SP_INSERT_ADDWORKING(p_UserID VARCHAR(50), p_Name VARCHAR(50), p_Working VARCHAR(1000))
BEGIN
  INSERT INTO AddWorking(UserID, Name, Working) VALUES(p_UserID, p_Name, p_Working);
END//

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
