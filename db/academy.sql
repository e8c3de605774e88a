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
-- Attendance: one row per arrival (AttendDiv 0: 출석/지각) or leaving (1: 귀가/조퇴); staff in Users_Attend (출근/퇴근).
CREATE TABLE IF NOT EXISTS Attend (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Code VARCHAR(20) NOT NULL,
  Attend DATETIME NOT NULL,
  AttendDiv INT NOT NULL DEFAULT 0,
  AttendResult VARCHAR(20) NULL,
  KEY IX_Attend_Code (Code, Attend)
)//
CREATE TABLE IF NOT EXISTS Users_Attend (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Id VARCHAR(30) NOT NULL,
  Attend DATETIME NOT NULL,
  AttendDiv INT NOT NULL DEFAULT 0,
  AttendResult VARCHAR(20) NULL,
  KEY IX_Users_Attend_Id (Id, Attend)
)//
-- Each member's weekly class hours (the main program fills it from the subjects' timetables).
CREATE TABLE IF NOT EXISTS Member_TimeTable (
  Code VARCHAR(20) PRIMARY KEY,
  WeekSun BIT DEFAULT 0, StartSun DATETIME NULL, EndSun DATETIME NULL,
  WeekMon BIT DEFAULT 0, StartMon DATETIME NULL, EndMon DATETIME NULL,
  WeekTue BIT DEFAULT 0, StartTue DATETIME NULL, EndTue DATETIME NULL,
  WeekWed BIT DEFAULT 0, StartWed DATETIME NULL, EndWed DATETIME NULL,
  WeekThu BIT DEFAULT 0, StartThu DATETIME NULL, EndThu DATETIME NULL,
  WeekFri BIT DEFAULT 0, StartFri DATETIME NULL, EndFri DATETIME NULL,
  WeekSat BIT DEFAULT 0, StartSat DATETIME NULL, EndSat DATETIME NULL
)//
-- Fingerprint templates of students (MemberDiv M, IdentityNO = Member.no) and staff (U, Users.no).
CREATE TABLE IF NOT EXISTS FingerPrints (
  IdentityNO INT NOT NULL,
  MemberDiv CHAR(1) NOT NULL,
  FingerImage1 VARBINARY(1024) NULL,
  FingerImage2 VARBINARY(1024) NULL,
  RegDate DATETIME NULL,
  PRIMARY KEY (IdentityNO, MemberDiv)
)//
-- Automatic SMS templates (IsUse = 1 means the template is switched off, as the programs read it).
CREATE TABLE IF NOT EXISTS SMS (
  SmsDiv VARCHAR(10) PRIMARY KEY,
  IsUse BIT NOT NULL DEFAULT 0,
  SendTime INT NOT NULL DEFAULT 0,
  SendReceive INT NOT NULL DEFAULT 0,
  SendText VARCHAR(200) NOT NULL DEFAULT '',
  Sender VARCHAR(20) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS SMS_User (
  SmsDiv VARCHAR(10) PRIMARY KEY,
  IsUse BIT NOT NULL DEFAULT 0,
  SendTime INT NOT NULL DEFAULT 0,
  SendReceive INT NOT NULL DEFAULT 0,
  SendText VARCHAR(200) NOT NULL DEFAULT '',
  Sender VARCHAR(20) NOT NULL DEFAULT ''
)//
INSERT IGNORE INTO SMS (SmsDiv, IsUse, SendTime, SendReceive, SendText, Sender) VALUES
  ('등원', 0, 0, 0, '[학생] 학생이 [시간]에 등원하였습니다.', ''),
  ('지각', 0, 0, 0, '[학생] 학생이 [시간]에 등원하였습니다. ([지각분] 지각)', ''),
  ('귀가', 0, 0, 0, '[학생] 학생이 [시간]에 귀가하였습니다.', ''),
  ('조퇴', 0, 0, 0, '[학생] 학생이 [시간]에 조퇴하였습니다.', ''),
  ('운행', 1, 0, 0, '[학생] 학생이 차량에 탑승합니다.', '')//
INSERT IGNORE INTO SMS_User (SmsDiv, IsUse, SendTime, SendReceive, SendText, Sender) VALUES
  ('A', 1, 0, 0, '[이름]님이 [시간]에 출근하였습니다.', ''),
  ('B', 1, 0, 0, '[이름]님이 [시간]에 퇴근하였습니다.', ''),
  ('C', 1, 0, 0, '[이름]님 생일을 축하합니다.', '')//
-- Points given at the kiosk and in the main program.
CREATE TABLE IF NOT EXISTS Member_Point (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Code VARCHAR(20) NOT NULL,
  Reserve VARCHAR(100) NULL,
  RePoint INT NOT NULL DEFAULT 0,
  UserID VARCHAR(30) NULL,
  RegDate DATETIME NULL
)//
-- Columns the kiosk reads from the core tables.
ALTER TABLE Member ADD COLUMN IF NOT EXISTS Jumin VARCHAR(20) NULL,
  ADD COLUMN IF NOT EXISTS EduCard VARCHAR(20) NULL, ADD COLUMN IF NOT EXISTS RealCard VARCHAR(20) NULL,
  ADD COLUMN IF NOT EXISTS Mobile1 VARCHAR(20) NULL, ADD COLUMN IF NOT EXISTS Mobile2 VARCHAR(20) NULL,
  ADD COLUMN IF NOT EXISTS Level VARCHAR(20) NULL, ADD COLUMN IF NOT EXISTS Status VARCHAR(10) NULL//
ALTER TABLE Users ADD COLUMN IF NOT EXISTS EduCard VARCHAR(20) NULL, ADD COLUMN IF NOT EXISTS RealCard VARCHAR(20) NULL,
  ADD COLUMN IF NOT EXISTS Mobile1 VARCHAR(20) NULL, ADD COLUMN IF NOT EXISTS Mobile2 VARCHAR(20) NULL//

-- Login: the SMS templates into Sms() and SMS_USER().
CREATE PROCEDURE IF NOT EXISTS SP_GET_SMSCFG()
BEGIN
  SELECT SmsDiv, IsUse, SendTime, SendReceive, SendText, Sender FROM SMS ORDER BY SmsDiv;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_SMSCFG_USER()
BEGIN
  SELECT SmsDiv, IsUse, SendTime, SendReceive, SendText, Sender FROM SMS_User ORDER BY SmsDiv;
END//
-- SMSSEND.AutoSendSms_Attend/_Delay: the student, the sessions left on pay-per-session courses and
-- today's class start (NULL on a day without class).
CREATE PROCEDURE IF NOT EXISTS SP_GET_SMS_ATTEND(IN p_Code VARCHAR(20))
BEGIN
  DECLARE v_count INT DEFAULT 0;
  DECLARE v_start DATETIME DEFAULT NULL;
  BEGIN
    DECLARE CONTINUE HANDLER FOR SQLEXCEPTION, NOT FOUND BEGIN END;
    SELECT IFNULL(SUM(PriceNum), 0) INTO v_count FROM Member_Subject
      WHERE Code = p_Code AND Status = '정상' AND PriceDiv = 1;
  END;
  BEGIN
    DECLARE CONTINUE HANDLER FOR SQLEXCEPTION, NOT FOUND BEGIN END;
    SELECT CASE DAYOFWEEK(NOW()) WHEN 1 THEN StartSun WHEN 2 THEN StartMon WHEN 3 THEN StartTue
             WHEN 4 THEN StartWed WHEN 5 THEN StartThu WHEN 6 THEN StartFri ELSE StartSat END
      INTO v_start FROM Member_TimeTable WHERE Code = p_Code LIMIT 1;
  END;
  SELECT Name, IFNULL(Mobile1, '') AS Mobile1, IFNULL(Mobile2, '') AS Mobile2,
         v_count AS PriceCount, v_start AS StartTime
    FROM Member WHERE Code = p_Code;
END//
-- SMSSEND.AutoSendSms_Home/_Early.
CREATE PROCEDURE IF NOT EXISTS SP_GET_SMS_HOME(IN p_Code VARCHAR(20))
BEGIN
  SELECT Name, IFNULL(Mobile1, '') AS Mobile1, IFNULL(Mobile2, '') AS Mobile2 FROM Member WHERE Code = p_Code;
END//
-- SMSSEND.AutoSendSms_User_Attend/_Home (staff).
CREATE PROCEDURE IF NOT EXISTS SP_GET_SMS_USER_ATTEND(IN p_UserID VARCHAR(30), IN p_AdminCode VARCHAR(30))
BEGIN
  SELECT Name, IFNULL(Mobile1, '') AS Mobile1, IFNULL(Mobile2, '') AS Mobile2 FROM Users WHERE Id = p_UserID;
END//
-- Adds (or takes) points: one history row per change.
CREATE PROCEDURE IF NOT EXISTS SP_SET_POINT2(IN p_Code VARCHAR(20), IN p_Reserve VARCHAR(100), IN p_RePoint INT,
                                             IN p_UserID VARCHAR(30), IN p_RegDate DATETIME)
BEGIN
  INSERT INTO Member_Point (Code, Reserve, RePoint, UserID, RegDate) VALUES (p_Code, p_Reserve, p_RePoint, p_UserID, p_RegDate);
END//


-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
