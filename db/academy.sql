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
-- Settings lists (frmAcaConfiguration and its dialogs), staff accounts (frmUserAdd2), statistics.
CREATE TABLE IF NOT EXISTS Teacher (
  no INT AUTO_INCREMENT PRIMARY KEY,
  name VARCHAR(50) NOT NULL, major VARCHAR(100) NOT NULL DEFAULT '', mobile VARCHAR(20) NOT NULL DEFAULT '',
  islogin BIT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS Class (
  no INT AUTO_INCREMENT PRIMARY KEY,
  Class VARCHAR(50) NOT NULL, ClassDetail VARCHAR(200) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS Level (
  no INT AUTO_INCREMENT PRIMARY KEY,
  levelorder INT NOT NULL DEFAULT 0, levelname VARCHAR(50) NOT NULL,
  BonusPointPayment INT NOT NULL DEFAULT 0, BonusPointLicense INT NOT NULL DEFAULT 0, LevelDetail VARCHAR(200) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS Example (
  no INT AUTO_INCREMENT PRIMARY KEY,
  ExampleName VARCHAR(100) NOT NULL, ClassDiv VARCHAR(20) NOT NULL DEFAULT '', ClassNum VARCHAR(10) NOT NULL DEFAULT '',
  subject1 VARCHAR(50) NOT NULL DEFAULT '', subject2 VARCHAR(50) NOT NULL DEFAULT '', subject3 VARCHAR(50) NOT NULL DEFAULT '',
  subject4 VARCHAR(50) NOT NULL DEFAULT '', subject5 VARCHAR(50) NOT NULL DEFAULT '', subject6 VARCHAR(50) NOT NULL DEFAULT '',
  subject7 VARCHAR(50) NOT NULL DEFAULT '', subject8 VARCHAR(50) NOT NULL DEFAULT '', subject9 VARCHAR(50) NOT NULL DEFAULT '',
  subject10 VARCHAR(50) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS ExampleSchool (
  no INT AUTO_INCREMENT PRIMARY KEY,
  ExampleName VARCHAR(100) NOT NULL,
  subject1 VARCHAR(50) NOT NULL DEFAULT '', subject2 VARCHAR(50) NOT NULL DEFAULT '', subject3 VARCHAR(50) NOT NULL DEFAULT '',
  subject4 VARCHAR(50) NOT NULL DEFAULT '', subject5 VARCHAR(50) NOT NULL DEFAULT '', subject6 VARCHAR(50) NOT NULL DEFAULT '',
  subject7 VARCHAR(50) NOT NULL DEFAULT '', subject8 VARCHAR(50) NOT NULL DEFAULT '', subject9 VARCHAR(50) NOT NULL DEFAULT '',
  subject10 VARCHAR(50) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS Car (
  no INT AUTO_INCREMENT PRIMARY KEY,
  car_div VARCHAR(50) NOT NULL, car_num VARCHAR(50) NOT NULL DEFAULT '', car_driver VARCHAR(50) NOT NULL DEFAULT '',
  car_mobile VARCHAR(20) NOT NULL DEFAULT '--',
  point1 VARCHAR(100) NOT NULL DEFAULT '', point2 VARCHAR(100) NOT NULL DEFAULT '', point3 VARCHAR(100) NOT NULL DEFAULT '',
  point4 VARCHAR(100) NOT NULL DEFAULT '',
  pointtime1 VARCHAR(10) NOT NULL DEFAULT '', pointtime2 VARCHAR(10) NOT NULL DEFAULT '', pointtime3 VARCHAR(10) NOT NULL DEFAULT '',
  pointtime4 VARCHAR(10) NOT NULL DEFAULT ''
)//
-- One period of a timetable division (timeorder 0 = 1교시).
CREATE TABLE IF NOT EXISTS Timetable (
  no INT AUTO_INCREMENT PRIMARY KEY,
  timediv VARCHAR(50) NOT NULL, timeorder INT NOT NULL, timestart DATETIME NOT NULL, timeend DATETIME NOT NULL,
  TimeDivIdx INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS Timetable_TimeDiv (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  TimeDivName VARCHAR(50) NOT NULL
)//
INSERT INTO Timetable_TimeDiv(Idx, TimeDivName) SELECT * FROM (SELECT 1, '시간표 구성 #1' UNION ALL SELECT 2, '시간표 구성 #2'
  UNION ALL SELECT 3, '시간표 구성 #3' UNION ALL SELECT 4, '시간표 구성 #4' UNION ALL SELECT 5, '시간표 구성 #5'
  UNION ALL SELECT 6, '시간표 구성 #6' UNION ALL SELECT 7, '시간표 구성 #7') t WHERE NOT EXISTS (SELECT 1 FROM Timetable_TimeDiv)//
CREATE TABLE IF NOT EXISTS Subject_Timetable (
  no INT AUTO_INCREMENT PRIMARY KEY,
  subject VARCHAR(100) NOT NULL, d_subjectdetail VARCHAR(100) NOT NULL DEFAULT '', d_class VARCHAR(50) NOT NULL DEFAULT '',
  d_teacher VARCHAR(50) NOT NULL DEFAULT '', d_timetable INT NOT NULL DEFAULT 0, d_color VARCHAR(30) NOT NULL DEFAULT 'White',
  d_weekday VARCHAR(10) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS CreditCard (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  CardName VARCHAR(50) NOT NULL, CardRate FLOAT NOT NULL DEFAULT 0, UseCount INT NOT NULL DEFAULT 0,
  OrderNumber INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS Income_AccountDiv (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  IncomeTF BIT NOT NULL DEFAULT 1, AccountText VARCHAR(100) NOT NULL, DefaultTF BIT NOT NULL DEFAULT 0,
  OrderNumber INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS DiscountProgram (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  ProgramName VARCHAR(100) NOT NULL, DiscountDiv VARCHAR(5) NOT NULL DEFAULT '%', DiscountPrice FLOAT NOT NULL DEFAULT 0,
  CutTF BIT NOT NULL DEFAULT 0, PriceOnlyTF BIT NOT NULL DEFAULT 0, OrderNumber INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS SavedMessage (
  No INT AUTO_INCREMENT PRIMARY KEY,
  s_div VARCHAR(50) NOT NULL DEFAULT '', s_title VARCHAR(100) NOT NULL DEFAULT '', s_message VARCHAR(2000) NOT NULL DEFAULT '',
  OrderNumber INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS Permission (
  p_name VARCHAR(50) NOT NULL PRIMARY KEY
)//
INSERT IGNORE INTO Permission(p_name) VALUES('관리자'), ('선생님'), ('직원')//
CREATE TABLE IF NOT EXISTS Users_SubjectPermission (
  UserID VARCHAR(50) NOT NULL, SubjectPermissionCode INT NOT NULL
)//
CREATE TABLE IF NOT EXISTS Users_Timetable (
  id VARCHAR(50) NOT NULL PRIMARY KEY,
  WeekSun BIT NOT NULL DEFAULT 0, StartSun DATETIME, EndSun DATETIME, WeekMon BIT NOT NULL DEFAULT 0, StartMon DATETIME, EndMon DATETIME,
  WeekTue BIT NOT NULL DEFAULT 0, StartTue DATETIME, EndTue DATETIME, WeekWed BIT NOT NULL DEFAULT 0, StartWed DATETIME, EndWed DATETIME,
  WeekThu BIT NOT NULL DEFAULT 0, StartThu DATETIME, EndThu DATETIME, WeekFri BIT NOT NULL DEFAULT 0, StartFri DATETIME, EndFri DATETIME,
  WeekSat BIT NOT NULL DEFAULT 0, StartSat DATETIME, EndSat DATETIME
)//
-- Career (c_div '경력') and licence (c_div '자격증') rows of a staff member.
CREATE TABLE IF NOT EXISTS Users_Career (
  no INT AUTO_INCREMENT PRIMARY KEY,
  id VARCHAR(50) NOT NULL, c_div VARCHAR(10) NOT NULL, c_title VARCHAR(100) NOT NULL,
  c_sdate DATETIME, c_edate DATETIME, c_class VARCHAR(50) NOT NULL DEFAULT '', c_business VARCHAR(50) NOT NULL DEFAULT '',
  c_salay VARCHAR(50) NOT NULL DEFAULT '', l_level VARCHAR(50) NOT NULL DEFAULT '', l_regdate DATETIME, l_publish VARCHAR(100) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS Users_Photo (
  id VARCHAR(50) NOT NULL PRIMARY KEY, Photo LONGBLOB
)//
CREATE TABLE IF NOT EXISTS SupLesson (
  no INT AUTO_INCREMENT PRIMARY KEY,
  supdiv VARCHAR(10), subject VARCHAR(100), teacher VARCHAR(50), supdate DATETIME
)//
CREATE TABLE IF NOT EXISTS Member_Counsel (
  no INT AUTO_INCREMENT PRIMARY KEY,
  code INT, c_teacher VARCHAR(50), regdate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
CREATE TABLE IF NOT EXISTS MonthlyData (
  s_year INT NOT NULL, s_month INT NOT NULL,
  s_newmem INT NOT NULL DEFAULT 0, s_endmem INT NOT NULL DEFAULT 0, s_allmem INT NOT NULL DEFAULT 0,
  s_man INT NOT NULL DEFAULT 0, s_woman INT NOT NULL DEFAULT 0,
  a_point INT NOT NULL DEFAULT 0, a_sms INT NOT NULL DEFAULT 0, a_payment INT NOT NULL DEFAULT 0,
  PRIMARY KEY (s_year, s_month)
)//
CREATE PROCEDURE IF NOT EXISTS SP_GET_CLASS_LIST()
BEGIN
  SELECT Class, ClassDetail, no FROM Class ORDER BY Class;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_LEVEL_LIST()
BEGIN
  SELECT levelname, levelorder, no FROM Level ORDER BY levelorder;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_CREDIT_LIST()
BEGIN
  SELECT CardName, CardRate, UseCount, Idx FROM CreditCard ORDER BY OrderNumber, Idx;
END//
-- @Idx > 0: that entry; else the entries of @IncomeTF (1 income, 0 expense), or all when it is -1/NULL.
CREATE PROCEDURE IF NOT EXISTS SP_GET_Imcome_AccountDiv(p_Idx INT, p_IncomeTF INT)
BEGIN
  SELECT Idx, IncomeTF, AccountText, DefaultTF FROM Income_AccountDiv
   WHERE (IFNULL(p_Idx, 0) > 0 AND Idx = p_Idx)
      OR (IFNULL(p_Idx, 0) <= 0 AND (IFNULL(p_IncomeTF, -1) = -1 OR IncomeTF = p_IncomeTF))
   ORDER BY IncomeTF DESC, OrderNumber, Idx;
END//
-- Adds (@Idx 0) or renames an entry; returns its Idx, or -4 when the name is taken.
CREATE PROCEDURE IF NOT EXISTS SP_INSERT_Imcome_AccountDiv(p_Idx INT, p_IncomeTF BIT, p_AccountText VARCHAR(100))
BEGIN
  IF EXISTS (SELECT 1 FROM Income_AccountDiv WHERE AccountText = p_AccountText AND IncomeTF = p_IncomeTF AND Idx <> IFNULL(p_Idx, 0)) THEN
    SELECT -4;
  ELSEIF IFNULL(p_Idx, 0) = 0 THEN
    INSERT INTO Income_AccountDiv(IncomeTF, AccountText, OrderNumber)
      SELECT p_IncomeTF, p_AccountText, IFNULL(MAX(OrderNumber), 0) + 1 FROM Income_AccountDiv;
    SELECT LAST_INSERT_ID();
  ELSE
    UPDATE Income_AccountDiv SET IncomeTF = p_IncomeTF, AccountText = p_AccountText WHERE Idx = p_Idx;
    SELECT p_Idx;
  END IF;
END//
-- Swaps the order numbers of two rows of a settings list (the table and column names come from the program).
CREATE PROCEDURE IF NOT EXISTS SP_3000_CMD_ORDER_SWAP_QUERY(p_TableName VARCHAR(50), p_KeyName VARCHAR(50), p_OrderName VARCHAR(50), p_Idx INT, p_TarIdx INT)
BEGIN
  SET @q = CONCAT('UPDATE ', p_TableName, ' a JOIN ', p_TableName, ' b ON a.', p_KeyName, ' = ? AND b.', p_KeyName, ' = ? ',
                  'SET a.', p_OrderName, ' = b.', p_OrderName, ', b.', p_OrderName, ' = a.', p_OrderName);
  SET @i = p_Idx;
  SET @t = p_TarIdx;
  PREPARE s FROM @q;
  EXECUTE s USING @i, @t;
  DEALLOCATE PREPARE s;
END//

DELIMITER ;
