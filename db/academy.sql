-- The per-academy schema: applied to VelsazaGuest and to each academy's database (named by its AdminCode).
-- The scripts run it after `USE <academy>;`. Procedure parameters are p_ + the SqlClient name without @.
DELIMITER //

-- ==== core tables: members, staff, subjects (sql) ====
-- Students. Code is the student number (COMMONFUNCTION.GenerateMemberCode: MAX(Code)+1, padded to five digits).
CREATE TABLE Member (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Code VARCHAR(20) NOT NULL,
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
  CounselReserve BIT NOT NULL DEFAULT 0, CounselDate DATETIME DEFAULT CURRENT_TIMESTAMP,
  UNIQUE KEY UX_Member_Code (Code)
)//
-- Staff logins of the academy (frmUserAdd2); Velsaza.Users_Used says which academy an id belongs to.
CREATE TABLE Users (
  no INT AUTO_INCREMENT PRIMARY KEY,
  id VARCHAR(50) NOT NULL, pw VARCHAR(50) NOT NULL, name VARCHAR(50),
  status VARCHAR(20), permission VARCHAR(50), teacherdiv VARCHAR(20),
  Educard VARCHAR(50), Realcard VARCHAR(50), jumin VARCHAR(20), sex VARCHAR(10), birth DATETIME, lunar VARCHAR(10) NOT NULL DEFAULT '양력',
  school VARCHAR(100), major VARCHAR(100), tel VARCHAR(20), mobile VARCHAR(20), email VARCHAR(100),
  zip VARCHAR(10), address1 VARCHAR(200), address2 VARCHAR(200),
  p_base INT, p_add1 INT, p_add2 INT, p_add3 INT, p_add4 INT, p_add5 INT, p_bank VARCHAR(50), p_acount VARCHAR(50),
  a_in DATETIME, a_in_check BIT NOT NULL DEFAULT 0, a_out DATETIME, a_out_check BIT NOT NULL DEFAULT 0,
  a_in_rule VARCHAR(10), a_out_rule VARCHAR(10),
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
  ADD COLUMN IF NOT EXISTS Mobile VARCHAR(20) NULL//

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
-- SMSSEND.AutoSendSms_User_Attend/_Home (staff): Mobile2 (always sent) is the academy's number,
-- Mobile1 (sent with sendreceive 1) the staff member's own.
CREATE PROCEDURE IF NOT EXISTS SP_GET_SMS_USER_ATTEND(IN p_UserID VARCHAR(30), IN p_AdminCode VARCHAR(30))
BEGIN
  SELECT Name, IFNULL(Mobile, '') AS Mobile1,
         IFNULL((SELECT Tel FROM Velsaza.Academy WHERE AdminCode = p_AdminCode LIMIT 1), '') AS Mobile2
    FROM Users WHERE Id = p_UserID;
END//
-- Adds (or takes) points: one history row per change.
CREATE PROCEDURE IF NOT EXISTS SP_SET_POINT2(IN p_Code VARCHAR(20), IN p_Reserve VARCHAR(100), IN p_RePoint INT,
                                             IN p_UserID VARCHAR(30), IN p_RegDate DATETIME)
BEGIN
  INSERT INTO Member_Point (Code, Reserve, RePoint, UserID, RegDate) VALUES (p_Code, p_Reserve, p_RePoint, p_UserID, p_RegDate);
END//


-- ==== main window, board, FTP, phone (v-main) ====
-- COMMONFUNCTION's subject and teacher lists: all subjects (administrator) or the user's permitted ones, with their group
-- (and class, teacher and fee for ucSubjectTop's tree).
CREATE PROCEDURE IF NOT EXISTS SP_GET_SUBJECT_LIST_A()
BEGIN
  SELECT Subject, IFNULL(s_group, '') g_Name, IFNULL(Class, '') Class, IFNULL(Teacher, '') Teacher, Price FROM Subject ORDER BY Subject;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_SUBJECT_LIST_B(p_UserID VARCHAR(50))
BEGIN
  SELECT S.Subject, IFNULL(S.s_group, '') g_Name, IFNULL(S.Class, '') Class, IFNULL(S.Teacher, '') Teacher, S.Price FROM Subject S
  WHERE EXISTS (SELECT 1 FROM Users U WHERE U.id = p_UserID AND U.AllSubjectTF = 1)
     OR EXISTS (SELECT 1 FROM Users_SubjectPermission P WHERE P.UserID = p_UserID AND P.SubjectPermissionCode = S.No)
  ORDER BY S.Subject;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_TEACHER_LIST()
BEGIN
  SELECT name FROM Teacher ORDER BY name;
END//
-- Schedules and the main window's memo (Schedule): the info panel lists today's rows, MemoSave adds '메모' rows.
CREATE TABLE IF NOT EXISTS Schedule (
  no INT AUTO_INCREMENT PRIMARY KEY,
  sch_div VARCHAR(20) NOT NULL DEFAULT '', sch_image INT NOT NULL DEFAULT 0, sch_title VARCHAR(200) NOT NULL DEFAULT '',
  sch_date DATETIME NULL, sch_contents TEXT NULL, sch_phone VARCHAR(20) NOT NULL DEFAULT '',
  sch_issms BIT NOT NULL DEFAULT 0, sch_alert INT NOT NULL DEFAULT 0, id VARCHAR(50) NULL, idopen BIT NOT NULL DEFAULT 0,
  r_enddate DATETIME NULL, r_unlimited BIT NOT NULL DEFAULT 0, r_value1 INT NOT NULL DEFAULT 0,
  r_value2 INT NOT NULL DEFAULT 0, r_value3 INT NOT NULL DEFAULT 0, r_div VARCHAR(10) NOT NULL DEFAULT ''
)//
-- The phone book and the call log (caller-ID pop-up, frmCallingAdd, frmPhoneCall, frmPhoneBookList).
CREATE TABLE IF NOT EXISTS Phonebook (
  no INT AUTO_INCREMENT PRIMARY KEY,
  p_Office VARCHAR(100) NOT NULL DEFAULT '', p_phone VARCHAR(20) NOT NULL DEFAULT '',
  p_Tel VARCHAR(20) NOT NULL DEFAULT '', p_fax VARCHAR(20) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS Phonebook_List (
  no INT AUTO_INCREMENT PRIMARY KEY,
  p_div CHAR(1) NOT NULL DEFAULT 'R', p_phone VARCHAR(20) NOT NULL DEFAULT '', p_title VARCHAR(100) NOT NULL DEFAULT '',
  p_code VARCHAR(20) NOT NULL DEFAULT '', p_calldate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  p_receiver VARCHAR(50) NOT NULL DEFAULT '',
  p_collection1 BIT NOT NULL DEFAULT 0, p_collection2 BIT NOT NULL DEFAULT 0, p_collection3 BIT NOT NULL DEFAULT 0,
  p_collection4 BIT NOT NULL DEFAULT 0, p_collection5 BIT NOT NULL DEFAULT 0, p_collection6 BIT NOT NULL DEFAULT 0,
  p_memo TEXT NOT NULL DEFAULT '', p_line INT NOT NULL DEFAULT 0
)//
-- Notes between staff (frmSendMessage, frmReadMessage); each side deletes its own copy.
CREATE TABLE IF NOT EXISTS Board_Message (
  no INT AUTO_INCREMENT PRIMARY KEY,
  to_id VARCHAR(50) NOT NULL, to_nickname VARCHAR(50) NOT NULL DEFAULT '',
  from_id VARCHAR(50) NOT NULL, from_nickname VARCHAR(50) NOT NULL DEFAULT '',
  b_message TEXT NOT NULL, b_read BIT NOT NULL DEFAULT 0, b_readdate DATETIME NULL,
  regdate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  to_del BIT NOT NULL DEFAULT 0, from_del BIT NOT NULL DEFAULT 0
)//
-- The staff board: posts, topics, comments (frmAcademyBoard and its dialogs).
CREATE TABLE IF NOT EXISTS Aca_Board_Article_Header (
  ArticleHeaderIdx INT AUTO_INCREMENT PRIMARY KEY,
  HeaderText VARCHAR(50) NOT NULL
)//
CREATE TABLE IF NOT EXISTS Aca_Board_Article (
  ArticleIdx INT AUTO_INCREMENT PRIMARY KEY,
  ArticleHeaderIdx INT NULL, ArticleTitle VARCHAR(200) NOT NULL DEFAULT '', ArticleContents TEXT NULL,
  NotifyTF BIT NOT NULL DEFAULT 0, SecretTF BIT NOT NULL DEFAULT 0, Password VARCHAR(50) NOT NULL DEFAULT '',
  UserID VARCHAR(50) NOT NULL DEFAULT '', UserName VARCHAR(50) NOT NULL DEFAULT '',
  FileName VARCHAR(200) NOT NULL DEFAULT '', FileFtpName VARCHAR(100) NOT NULL DEFAULT '',
  FileSize INT NOT NULL DEFAULT 0, FileTF BIT NOT NULL DEFAULT 0, ReadCount INT NOT NULL DEFAULT 0,
  RegDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
)//
CREATE TABLE IF NOT EXISTS Aca_Board_Comment (
  CommentIdx INT AUTO_INCREMENT PRIMARY KEY,
  ArticleIdx INT NOT NULL, UserID VARCHAR(50) NOT NULL DEFAULT '', UserName VARCHAR(50) NOT NULL DEFAULT '',
  Comment VARCHAR(200) NOT NULL DEFAULT '', RegDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
)//
INSERT INTO Aca_Board_Article_Header(HeaderText) SELECT '공지' FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM Aca_Board_Article_Header)//
-- The month's posts: topic 0 and an empty writer mean all; the keyword is looked for in title and text.
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Aca_Board_Article_List(p_ArticleHeaderIdx INT, p_StartDate DATETIME, p_EndDate DATETIME,
  p_SearchUserID VARCHAR(50), p_UserID VARCHAR(50), p_Keyword VARCHAR(100))
BEGIN
  SELECT IFNULL(H.HeaderText, '') HeaderText, A.ArticleTitle, A.UserName, A.UserID, A.RegDate, A.NotifyTF Notify, A.SecretTF,
    A.FileTF, (SELECT COUNT(*) FROM Aca_Board_Comment C WHERE C.ArticleIdx = A.ArticleIdx) CommentCount, A.ReadCount, A.ArticleIdx
  FROM Aca_Board_Article A LEFT JOIN Aca_Board_Article_Header H ON A.ArticleHeaderIdx = H.ArticleHeaderIdx
  WHERE A.RegDate >= p_StartDate AND A.RegDate < p_EndDate
    AND (IFNULL(p_ArticleHeaderIdx, 0) = 0 OR A.ArticleHeaderIdx = p_ArticleHeaderIdx)
    AND (IFNULL(p_SearchUserID, '') = '' OR A.UserID = p_SearchUserID)
    AND (IFNULL(p_Keyword, '') = '' OR A.ArticleTitle LIKE CONCAT('%', p_Keyword, '%') OR A.ArticleContents LIKE CONCAT('%', p_Keyword, '%'))
  ORDER BY A.NotifyTF DESC, A.ArticleIdx DESC;
END//
-- Deletes a post (its writer, or an administrator even with comments): >0 done, -4 has comments, 0 not allowed.
-- The attachment's size is given back to the academy's FTP quota.
CREATE PROCEDURE IF NOT EXISTS SP_DELETE_Aca_Board_Article(p_ArticleIdx INT, p_AdminTF BIT, p_UserID VARCHAR(50), p_AdminCode VARCHAR(20))
BEGIN
  DECLARE v_owner VARCHAR(50) DEFAULT NULL;
  DECLARE v_size INT DEFAULT 0;
  SELECT UserID, FileSize INTO v_owner, v_size FROM Aca_Board_Article WHERE ArticleIdx = p_ArticleIdx;
  IF v_owner IS NULL OR (IFNULL(p_AdminTF, 0) = 0 AND v_owner <> p_UserID) THEN
    SELECT 0;
  ELSEIF IFNULL(p_AdminTF, 0) = 0 AND EXISTS (SELECT 1 FROM Aca_Board_Comment WHERE ArticleIdx = p_ArticleIdx) THEN
    SELECT -4;
  ELSE
    DELETE FROM Aca_Board_Comment WHERE ArticleIdx = p_ArticleIdx;
    DELETE FROM Aca_Board_Article WHERE ArticleIdx = p_ArticleIdx;
    UPDATE Velsaza.Academy_PayInfo SET FtpUseByte = GREATEST(FtpUseByte - v_size, 0) WHERE AdminCode = p_AdminCode;
    SELECT p_ArticleIdx;
  END IF;
END//
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Aca_Board_Article_Header()
BEGIN
  SELECT HeaderText, ArticleHeaderIdx FROM Aca_Board_Article_Header ORDER BY ArticleHeaderIdx;
END//
-- Adds (index 0) or renames a topic; gives its index.
CREATE PROCEDURE IF NOT EXISTS SP_INSERT_Aca_Board_Article_Header(p_ArticleHeaderIdx INT, p_HeaderText VARCHAR(50))
BEGIN
  IF IFNULL(p_ArticleHeaderIdx, 0) = 0 THEN
    INSERT INTO Aca_Board_Article_Header(HeaderText) VALUES(p_HeaderText);
    SELECT LAST_INSERT_ID();
  ELSE
    UPDATE Aca_Board_Article_Header SET HeaderText = p_HeaderText WHERE ArticleHeaderIdx = p_ArticleHeaderIdx;
    SELECT p_ArticleHeaderIdx;
  END IF;
END//
-- Removes a topic; its posts stay, without a topic.
CREATE PROCEDURE IF NOT EXISTS SP_DELETE_Aca_Board_Article_Header(p_ArticleHeaderIdx INT)
BEGIN
  UPDATE Aca_Board_Article SET ArticleHeaderIdx = NULL WHERE ArticleHeaderIdx = p_ArticleHeaderIdx;
  DELETE FROM Aca_Board_Article_Header WHERE ArticleHeaderIdx = p_ArticleHeaderIdx;
  SELECT ROW_COUNT();
END//
-- The year's posts that hold an attachment (attachment storage dialog).
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Aca_Board_Article_List_For_File(p_StartDate DATETIME, p_EndDate DATETIME, p_UserID VARCHAR(50))
BEGIN
  SELECT IFNULL(H.HeaderText, '') HeaderText, A.ArticleTitle, A.UserName, A.UserID, A.RegDate, A.NotifyTF Notify, A.SecretTF,
    A.FileTF, (SELECT COUNT(*) FROM Aca_Board_Comment C WHERE C.ArticleIdx = A.ArticleIdx) CommentCount, A.ReadCount, A.ArticleIdx,
    A.FileName, A.FileSize
  FROM Aca_Board_Article A LEFT JOIN Aca_Board_Article_Header H ON A.ArticleHeaderIdx = H.ArticleHeaderIdx
  WHERE A.FileTF = 1 AND A.RegDate >= p_StartDate AND A.RegDate < p_EndDate
  ORDER BY A.ArticleIdx DESC;
END//
-- Records (or clears) a post's attachment against the academy's FTP quota: the index, or -55 when it does not fit.
CREATE PROCEDURE IF NOT EXISTS SP_UPDATE_Aca_Board_Article_Attach(p_ArticleIdx INT, p_FileName VARCHAR(200), p_FileFtpName VARCHAR(100),
  p_FileTF BIT, p_FileSize INT, p_AdminCode VARCHAR(20))
BEGIN
  DECLARE v_old INT DEFAULT 0;
  DECLARE v_use BIGINT DEFAULT 0;
  DECLARE v_total BIGINT DEFAULT 0;
  INSERT IGNORE INTO Velsaza.Academy_PayInfo(AdminCode) VALUES(p_AdminCode);
  SELECT FileSize INTO v_old FROM Aca_Board_Article WHERE ArticleIdx = p_ArticleIdx;
  SELECT FtpUseByte, FtpTotalByte INTO v_use, v_total FROM Velsaza.Academy_PayInfo WHERE AdminCode = p_AdminCode;
  IF v_use - IFNULL(v_old, 0) + IFNULL(p_FileSize, 0) > v_total THEN
    SELECT -55;
  ELSE
    UPDATE Aca_Board_Article SET FileName = IFNULL(p_FileName, ''), FileFtpName = IFNULL(p_FileFtpName, ''),
      FileTF = IFNULL(p_FileTF, 0), FileSize = IFNULL(p_FileSize, 0) WHERE ArticleIdx = p_ArticleIdx;
    UPDATE Velsaza.Academy_PayInfo SET FtpUseByte = GREATEST(FtpUseByte - IFNULL(v_old, 0) + IFNULL(p_FileSize, 0), 0)
      WHERE AdminCode = p_AdminCode;
    SELECT p_ArticleIdx;
  END IF;
END//
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Aca_Board_Article_One(p_ArticleIdx INT)
BEGIN
  SELECT ArticleTitle, UserName, UserID UserId, ArticleContents, NotifyTF, SecretTF, FileName, FileFtpName, FileSize, ArticleHeaderIdx
  FROM Aca_Board_Article WHERE ArticleIdx = p_ArticleIdx;
END//
-- Writes a post (index 0) or saves its writer's edit; gives the post's index (0 when the edit is not the writer's).
CREATE PROCEDURE IF NOT EXISTS SP_INSERT_Aca_Board_Article(p_ArticleIdx INT, p_ArticleTitle VARCHAR(200), p_ArticleContents TEXT,
  p_NotifyTF BIT, p_SecretTF BIT, p_Password VARCHAR(50), p_UserID VARCHAR(50), p_UserName VARCHAR(50), p_ArticleHeaderIdx INT)
BEGIN
  IF IFNULL(p_ArticleIdx, 0) = 0 THEN
    INSERT INTO Aca_Board_Article(ArticleHeaderIdx, ArticleTitle, ArticleContents, NotifyTF, SecretTF, Password, UserID, UserName)
    VALUES(p_ArticleHeaderIdx, p_ArticleTitle, p_ArticleContents, IFNULL(p_NotifyTF, 0), IFNULL(p_SecretTF, 0), IFNULL(p_Password, ''),
      p_UserID, p_UserName);
    SELECT LAST_INSERT_ID();
  ELSE
    UPDATE Aca_Board_Article SET ArticleHeaderIdx = p_ArticleHeaderIdx, ArticleTitle = p_ArticleTitle, ArticleContents = p_ArticleContents,
      NotifyTF = IFNULL(p_NotifyTF, 0), SecretTF = IFNULL(p_SecretTF, 0), Password = IFNULL(p_Password, '')
    WHERE ArticleIdx = p_ArticleIdx AND UserID = p_UserID;
    SELECT IF(ROW_COUNT() > 0 OR EXISTS (SELECT 1 FROM Aca_Board_Article WHERE ArticleIdx = p_ArticleIdx AND UserID = p_UserID), p_ArticleIdx, 0);
  END IF;
END//
-- The board's writer list: the academy's administrator, then its staff (id, name).
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_User_ForCombo(p_AdminCode VARCHAR(20))
BEGIN
  SELECT A.ID, IFNULL(M.name, A.ID) FROM Velsaza.Academy A LEFT JOIN Velsaza.Admin M ON A.ID = M.id WHERE A.AdminCode = p_AdminCode;
  SELECT id, name FROM Users ORDER BY name;
END//
-- Textbook groups (frmBookManagerGroup): all, or one by index.
CREATE TABLE IF NOT EXISTS Book_Group (
  BookGroupIdx INT AUTO_INCREMENT PRIMARY KEY,
  BookGroup VARCHAR(100) NOT NULL
)//
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Book_Group(p_Idx INT)
BEGIN
  SELECT BookGroup, BookGroupIdx FROM Book_Group WHERE IFNULL(p_Idx, 0) = 0 OR BookGroupIdx = p_Idx ORDER BY BookGroup;
END//
CREATE PROCEDURE IF NOT EXISTS SP_INSERT_Book_Group(p_Idx INT, p_BookGroup VARCHAR(100))
BEGIN
  IF IFNULL(p_Idx, 0) = 0 THEN
    INSERT INTO Book_Group(BookGroup) VALUES(p_BookGroup);
    SELECT LAST_INSERT_ID();
  ELSE
    UPDATE Book_Group SET BookGroup = p_BookGroup WHERE BookGroupIdx = p_Idx;
    SELECT p_Idx;
  END IF;
END//
CREATE PROCEDURE IF NOT EXISTS SP_DELETE_Book_Group(p_idx INT)
BEGIN
  DELETE FROM Book_Group WHERE BookGroupIdx = p_idx;
  SELECT ROW_COUNT();
END//

-- ==== students, payments (v-member) ====
-- Manual arrival/leave/absence of one student (frmMemberAttendCheck, ATTENDCHECK): a row per result given.
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_ATTEND2_2(IN p_Code VARCHAR(20), IN p_Today DATETIME, IN p_Absence DATETIME, IN p_Attend DATETIME,
  IN p_Home DATETIME, IN p_AbsenceResult VARCHAR(100), IN p_AttendResult VARCHAR(20), IN p_HomeResult VARCHAR(20))
BEGIN
  IF p_AbsenceResult IS NOT NULL THEN INSERT INTO Attend (Code, Attend, AttendDiv, AttendResult) VALUES (p_Code, p_Absence, 0, p_AbsenceResult); END IF;
  IF p_AttendResult IS NOT NULL THEN INSERT INTO Attend (Code, Attend, AttendDiv, AttendResult) VALUES (p_Code, p_Attend, 0, p_AttendResult); END IF;
  IF p_HomeResult IS NOT NULL THEN INSERT INTO Attend (Code, Attend, AttendDiv, AttendResult) VALUES (p_Code, p_Home, 1, p_HomeResult); END IF;
END//
-- Automatic SMS templates of the payment and course screens (IsUse 0: on).
INSERT IGNORE INTO SMS (SmsDiv, IsUse, SendTime, SendReceive, SendText, Sender) VALUES
  ('수납', 0, 0, 0, '[학생] 학생의 [과목] [금액]원이 납부되었습니다.', ''),
  ('수강종료', 0, 0, 0, '[학생] 학생의 [과목] 수강이 종료되었습니다.', ''),
  ('에듀포인트 적립', 0, 0, 0, '[학생] 학생에게 [포인트]점이 적립되었습니다.', '')//
-- Student numbers (Code) are text in every table, as the program writes and reads them: five digits ("02004").
-- Test scores: GenerateMemberCode also takes the highest code used here.
CREATE TABLE IF NOT EXISTS Member_Test_Score (
  No INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, TestIdx INT NOT NULL DEFAULT 0,
  Score DECIMAL(10,2) NOT NULL DEFAULT 0, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
-- Columns the student and payment screens read and write on the core tables.
ALTER TABLE Member ADD COLUMN IF NOT EXISTS BirthYear INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS BirthDay VARCHAR(10) NULL,
  ADD COLUMN IF NOT EXISTS Graduate VARCHAR(20) NULL, ADD COLUMN IF NOT EXISTS Uncollect INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS EndMemo VARCHAR(500) NULL, ADD COLUMN IF NOT EXISTS AttendMemo TEXT NULL,
  ADD COLUMN IF NOT EXISTS SmsDeny BIT NOT NULL DEFAULT 0//
-- A note on one attendance row (the student screen's attendance list).
ALTER TABLE Attend ADD COLUMN IF NOT EXISTS AttendMemo VARCHAR(200) NULL//
ALTER TABLE Subject ADD COLUMN IF NOT EXISTS PriceNum INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS IsAutoPay BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS MaxMember INT NOT NULL DEFAULT 0//
-- A student's courses: PayDate is the next due date; PriceDiv 1 = paid per session (PriceNum sessions left).
CREATE TABLE IF NOT EXISTS Member_Subject (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Code VARCHAR(20) NOT NULL, Status VARCHAR(20) NOT NULL DEFAULT '정상',
  Subject VARCHAR(100) NOT NULL, SubjectIdx INT NOT NULL DEFAULT 0,
  Price INT NOT NULL DEFAULT 0, PriceNum INT NOT NULL DEFAULT 0, PriceDiv BIT NOT NULL DEFAULT 0,
  Teacher VARCHAR(50) NULL, Class VARCHAR(50) NULL, Uncollect INT NOT NULL DEFAULT 0,
  PayDate DATETIME NULL, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP, EndDate DATETIME NULL, EndMemo VARCHAR(200) NULL,
  s_group VARCHAR(50) NULL, IsAutoPay BIT NOT NULL DEFAULT 0, SubjectMemo VARCHAR(200) NULL, SubjectAddInfo VARCHAR(200) NULL,
  KEY IX_Member_Subject_Code (Code)
)//
ALTER TABLE Member_Subject ADD COLUMN IF NOT EXISTS SubjectIdx INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS PriceNum INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PriceDiv BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS Uncollect INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS EndMemo VARCHAR(200) NULL, ADD COLUMN IF NOT EXISTS s_group VARCHAR(50) NULL,
  ADD COLUMN IF NOT EXISTS IsAutoPay BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS SubjectMemo VARCHAR(200) NULL,
  ADD COLUMN IF NOT EXISTS SubjectAddInfo VARCHAR(200) NULL//
-- The pay-date reminder of a course (IsAutoSms) and its day of the month at month end (PayDay 28-31, 0 none).
ALTER TABLE Member_Subject ADD COLUMN IF NOT EXISTS IsAutoSms BIT NOT NULL DEFAULT 1, ADD COLUMN IF NOT EXISTS PayDay INT NOT NULL DEFAULT 0//
-- One course of a student, to edit (frmMemberSubjectModify), and its save; EndCancel takes a ended course back.
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_SUBJECT(p_Idx INT)
BEGIN
  SELECT Code, Subject, IFNULL(Teacher, '') AS Teacher, IFNULL(SubjectAddInfo, '') AS AddInfo, IFNULL(Class, '') AS Class,
         IFNULL(PayDate, NOW()) AS PayDate, Price, PriceDiv, PriceNum, IsAutoSms, IFNULL(RegDate, NOW()) AS RegDate,
         IFNULL(SubjectMemo, '') AS SubjectMemo, PayDay, Status
    FROM Member_Subject WHERE No = p_Idx;
END//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_SUBJECT2(p_Idx INT, p_Subject VARCHAR(100), p_Price INT, p_PriceDiv BIT, p_PriceNum INT,
  p_Teacher VARCHAR(50), p_Class VARCHAR(50), p_Addinfo VARCHAR(200), p_PayDate DATETIME, p_IsAutoSms BIT, p_RegDate DATETIME,
  p_SubjectMemo VARCHAR(200), p_PayDay INT, p_EndCancel BIT)
BEGIN
  UPDATE Member_Subject SET Subject = p_Subject, Price = p_Price, PriceDiv = p_PriceDiv,
         PriceNum = IF(p_PriceNum < 0, PriceNum, p_PriceNum), Teacher = p_Teacher, Class = p_Class, SubjectAddInfo = p_Addinfo,
         PayDate = p_PayDate, IsAutoSms = p_IsAutoSms, RegDate = p_RegDate, SubjectMemo = p_SubjectMemo, PayDay = IFNULL(p_PayDay, 0)
   WHERE No = p_Idx;
  IF IFNULL(p_EndCancel, 0) = 1 THEN
    UPDATE Member_Subject SET Status = '정상', EndDate = NULL WHERE No = p_Idx AND Status = '종료';
  END IF;
END//
-- The extra-info values given so far to a course's students, for its combo box.
CREATE PROCEDURE IF NOT EXISTS SP_GET_Subject_Addinfo_ForCombo(p_Subject VARCHAR(100))
BEGIN
  SELECT DISTINCT SubjectAddInfo FROM Member_Subject WHERE Subject = p_Subject AND IFNULL(SubjectAddInfo, '') <> '' ORDER BY SubjectAddInfo;
END//
-- Students' access cards (frmMemberCardModify): 0 free, -1 not one of the issued cards (Velsaza.Educard) where only
-- those are accepted, -2 already a student's card; SP_GET_USING_CARD names that student.
CREATE PROCEDURE IF NOT EXISTS SP_GET_VALID_EDUCARD(p_CardNum VARCHAR(50))
BEGIN
  IF EXISTS (SELECT 1 FROM Member WHERE EduCard = p_CardNum) THEN
    SELECT -2;
  ELSEIF NOT EXISTS (SELECT 1 FROM Velsaza.Educard WHERE CardNum = p_CardNum AND IsHidden = 0) THEN
    SELECT -1;
  ELSE
    SELECT 0;
  END IF;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_USING_CARD(p_CardNum VARCHAR(50))
BEGIN
  SELECT Name, Code FROM Member WHERE EduCard = p_CardNum;
END//
-- CMS debit requests paid for a book sale (frmPayment), and the supplementary lessons each student attends.
CREATE TABLE IF NOT EXISTS Member_CMS_Payment (
  Idx INT AUTO_INCREMENT PRIMARY KEY, RequestIdx INT NOT NULL, BookIdx INT NOT NULL DEFAULT 0, PayDiv CHAR(1) NOT NULL,
  PayDate DATETIME NULL, Price INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS Member_SupLesson (
  No INT AUTO_INCREMENT PRIMARY KEY, SupIndex INT NOT NULL, Code VARCHAR(20) NOT NULL, SupAttend BIT NOT NULL DEFAULT 0,
  LessonComment VARCHAR(500) NULL
)//
-- Students' study plans by course (a course's renaming carries them over).
CREATE TABLE IF NOT EXISTS Member_Plan (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, p_subject VARCHAR(100) NULL
)//
CREATE TABLE IF NOT EXISTS Member_EtcInfo (Code VARCHAR(20) PRIMARY KEY, Etc1 VARCHAR(200), Etc2 VARCHAR(200), Etc3 VARCHAR(200))//
-- Payments (tuition, 미납금, 교구비, 원서비, 기타; 환불 rows carry a negative Payment).
CREATE TABLE IF NOT EXISTS Member_Payment (
  No INT AUTO_INCREMENT PRIMARY KEY,
  Code VARCHAR(20) NOT NULL, Jumin VARCHAR(20) NULL, PriceTitle VARCHAR(50) NOT NULL, Subject VARCHAR(100) NULL,
  RefundSubject VARCHAR(100) NULL, RefundIdx INT NOT NULL DEFAULT 0,
  PayDiv VARCHAR(20) NULL, PayCard VARCHAR(50) NULL, Payment INT NOT NULL DEFAULT 0,
  PayYear INT NOT NULL DEFAULT 0, PayMonth INT NOT NULL DEFAULT 0, PayDate DATETIME NOT NULL,
  StartDate VARCHAR(20) NULL, EndDate VARCHAR(20) NULL, Promotion VARCHAR(200) NULL,
  CmsIdx INT NOT NULL DEFAULT 0, IsCashReceipt BIT NOT NULL DEFAULT 0, CashReceiptNum INT NOT NULL DEFAULT 0,
  SubjectIdx INT NOT NULL DEFAULT 0, UserID VARCHAR(50) NULL, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP,
  KEY IX_Member_Payment_Code (Code)
)//
-- Books sold or lent to a student (LendDiv 판매/대여; Status becomes 반납/반품).
CREATE TABLE IF NOT EXISTS Member_BookLending (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  Code VARCHAR(20) NOT NULL, BookTitle VARCHAR(100) NOT NULL, LendDiv VARCHAR(20) NULL, Status VARCHAR(20) NULL,
  BookPrice INT NOT NULL DEFAULT 0, PayStatus VARCHAR(20) NULL, PayDiv VARCHAR(20) NULL, PayCard VARCHAR(50) NULL,
  PayDate DATETIME NULL, Memo VARCHAR(200) NULL, CmsIdx INT NOT NULL DEFAULT 0,
  IsCashReceipt BIT NOT NULL DEFAULT 0, CashReceiptNum INT NOT NULL DEFAULT 0,
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP, ReturnDate DATETIME NULL
)//
CREATE TABLE IF NOT EXISTS Book (
  no INT AUTO_INCREMENT PRIMARY KEY, b_title VARCHAR(100) NOT NULL, b_price INT NOT NULL DEFAULT 0,
  b_stock INT NOT NULL DEFAULT 0, b_isuse BIT NOT NULL DEFAULT 1
)//
ALTER TABLE Book ADD COLUMN IF NOT EXISTS b_price INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS b_stock INT NOT NULL DEFAULT 0//
-- The income/expense ledger (book sales, card deposits...).
CREATE TABLE IF NOT EXISTS Income (
  No INT AUTO_INCREMENT PRIMARY KEY, Incomediv VARCHAR(20) NOT NULL, Incometitle VARCHAR(100) NULL,
  Incomeprice INT NOT NULL DEFAULT 0, expenseprice INT NOT NULL DEFAULT 0, memo VARCHAR(500) NULL, regdate DATETIME NULL
)//
-- Cash receipts asked for at payment (CASHTAX.PublishCashTax); DACOM_ERR_CODE is the tax office's answer.
CREATE TABLE IF NOT EXISTS Member_CashTax (
  idx INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, IDENTITY_CHECK VARCHAR(30) NULL, Price INT NOT NULL DEFAULT 0,
  AccountDate VARCHAR(20) NULL, AccountTime VARCHAR(20) NULL, ItemName VARCHAR(100) NULL, Memo VARCHAR(200) NULL,
  IsSms BIT NOT NULL DEFAULT 0, UserID VARCHAR(50) NULL, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP, DACOM_ERR_CODE VARCHAR(10) NULL
)//
CREATE TABLE IF NOT EXISTS Member_Photo (Code VARCHAR(20) NOT NULL, Photo LONGBLOB NULL, RegDate DATETIME NULL, KEY IX_Member_Photo (Code))//
CREATE TABLE IF NOT EXISTS Users_Photo (id VARCHAR(50) NOT NULL, Photo LONGBLOB NULL, RegDate DATETIME NULL, KEY IX_Users_Photo (id))//
CREATE TABLE IF NOT EXISTS Member_Counsel (
  no INT AUTO_INCREMENT PRIMARY KEY, code VARCHAR(20) NOT NULL, c_div VARCHAR(50) NULL, c_how VARCHAR(50) NULL,
  c_counsel TEXT NULL, c_result TEXT NULL, c_teacher VARCHAR(50) NULL, c_isview BIT NOT NULL DEFAULT 1,
  c_important INT NOT NULL DEFAULT 0, regdate DATETIME NULL, ViewMode CHAR(1) NULL, UserId VARCHAR(50) NULL
)//
CREATE TABLE IF NOT EXISTS Member_Family (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, f_name VARCHAR(50) NULL, f_jumin VARCHAR(20) NULL,
  f_realation VARCHAR(20) NULL, f_birthday VARCHAR(20) NULL, f_lunar VARCHAR(10) NULL, f_sex VARCHAR(10) NULL,
  f_mobile VARCHAR(20) NULL, f_jobdiv VARCHAR(50) NULL, f_job VARCHAR(50) NULL, f_grade VARCHAR(20) NULL,
  f_email VARCHAR(100) NULL, f_memo VARCHAR(200) NULL
)//
CREATE TABLE IF NOT EXISTS Member_License (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, Name VARCHAR(50) NULL, Jumin VARCHAR(20) NULL,
  LicenseDiv VARCHAR(50) NULL, LicenseTitle VARCHAR(100) NULL, LicenseLevel VARCHAR(50) NULL, LicenseNum VARCHAR(50) NULL,
  LicensePlace VARCHAR(100) NULL, PubDecide VARCHAR(20) NULL, RegDate DATETIME NULL, TestDate DATETIME NULL,
  AnnDate DATETIME NULL, PubDate DATETIME NULL, Memo VARCHAR(500) NULL, BonusPointLicense INT NOT NULL DEFAULT 0,
  BonusEveryPayment BIT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS Member_Car (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, CarDiv VARCHAR(20) NULL, CarName VARCHAR(50) NULL,
  CarTime VARCHAR(10) NULL, CarPlace VARCHAR(100) NULL, CarWeekday VARCHAR(50) NULL, Memo VARCHAR(200) NULL
)//
-- Leave (연기) and extension (연장): ExpireTerm days pushed onto the due dates.
CREATE TABLE IF NOT EXISTS Member_Expire (
  No INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, ExpireDiv VARCHAR(20) NULL, RegDate DATETIME NULL,
  Subject VARCHAR(100) NULL, Reason VARCHAR(200) NULL, StartDate DATETIME NULL, EndDate DATETIME NULL,
  ExpireTerm INT NOT NULL DEFAULT 0, UserID VARCHAR(50) NULL
)//
-- School (ExampleDiv 0) and academy (1) test scores.
CREATE TABLE IF NOT EXISTS Member_Example (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, ExampleDiv INT NOT NULL DEFAULT 0,
  ExampleSchool VARCHAR(50) NULL, ExampleName VARCHAR(100) NULL, ExampleDate DATETIME NULL,
  TotalScore DECIMAL(10,2) NOT NULL DEFAULT 0, AvgScore DECIMAL(10,2) NOT NULL DEFAULT 0, Grade VARCHAR(20) NULL,
  Ranking INT NOT NULL DEFAULT 0, TotalMember INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS Member_Bill (
  Idx INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, BillDate DATETIME NULL, BillPrice INT NOT NULL DEFAULT 0,
  IsPrint BIT NOT NULL DEFAULT 0, UserID VARCHAR(50) NULL, RegDate DATETIME NULL
)//
CREATE TABLE IF NOT EXISTS Member_BillDetail (
  Idx INT AUTO_INCREMENT PRIMARY KEY, BillIdx INT NOT NULL, OptionDiv VARCHAR(50) NULL, OptionName VARCHAR(100) NULL,
  Price INT NOT NULL DEFAULT 0, PayYear INT NOT NULL DEFAULT 0, PayMonth INT NOT NULL DEFAULT 0,
  StartDate DATETIME NULL, EndDate DATETIME NULL, EtcMemo VARCHAR(200) NULL
)//
CREATE TABLE IF NOT EXISTS Member_UncollectMemo (
  No INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, Memo VARCHAR(500) NULL, UserID VARCHAR(50) NULL, RegDate DATETIME NULL
)//
CREATE TABLE IF NOT EXISTS Subject_Plan (
  no INT AUTO_INCREMENT PRIMARY KEY, p_subject VARCHAR(100) NULL, p_term VARCHAR(20) NULL, p_termdiv VARCHAR(20) NULL,
  p_title VARCHAR(200) NULL, p_detail TEXT NULL, p_book VARCHAR(100) NULL, p_bookpage VARCHAR(50) NULL, p_homework VARCHAR(200) NULL
)//
ALTER TABLE Subject_Plan ADD COLUMN IF NOT EXISTS p_subject VARCHAR(100) NULL//
CREATE TABLE IF NOT EXISTS Subject_Timetable (
  no INT AUTO_INCREMENT PRIMARY KEY, subject VARCHAR(100) NOT NULL, d_weekday VARCHAR(10) NULL, d_subjectdetail VARCHAR(100) NULL,
  d_class VARCHAR(50) NULL, d_teacher VARCHAR(50) NULL, d_timetable INT NOT NULL DEFAULT 0, d_color INT NOT NULL DEFAULT 0
)//
-- Daily usage figures (COMMONFUNCTION.GenerateSMS/GeneratePayment/GeneratePoint/GenerateStatic).
CREATE TABLE IF NOT EXISTS Academy_Static (
  StaticDate DATETIME NOT NULL PRIMARY KEY, SmsCount INT NOT NULL DEFAULT 0, PaymentThousand INT NOT NULL DEFAULT 0,
  PointCount INT NOT NULL DEFAULT 0, MemberCount INT NOT NULL DEFAULT 0, UnregCount INT NOT NULL DEFAULT 0, EndCount INT NOT NULL DEFAULT 0
)//
CREATE TABLE IF NOT EXISTS CreditCard (CardName VARCHAR(50) PRIMARY KEY, CardRate DECIMAL(5,2) NOT NULL DEFAULT 0)//
INSERT IGNORE INTO CreditCard (CardName) VALUES ('국민카드'), ('신한카드'), ('삼성카드'), ('BC카드'), ('롯데카드'), ('현대카드')//
CREATE TABLE IF NOT EXISTS Level (
  no INT AUTO_INCREMENT PRIMARY KEY, levelname VARCHAR(50) NOT NULL, levelorder INT NOT NULL DEFAULT 0,
  BonusPointPayment INT NOT NULL DEFAULT 0, BonusPointLicense INT NOT NULL DEFAULT 0
)//

-- The member list (frmMemberInfo): one row per student and current course; 미납 when a course is owed.
CREATE OR REPLACE VIEW VW_MEMBER_LIST_A AS
  SELECT M.No, CAST(M.Code AS CHAR) AS Code, M.Name, IFNULL(M.Nickname, '') AS NickName, IFNULL(M.Level, '') AS Level,
         IFNULL(M.Sex, '') AS Sex,
         CASE WHEN M.Status = '정상' AND IFNULL(S.Uncollect, 0) > 0 THEN '미납' ELSE M.Status END AS Status,
         IFNULL(M.Tel, '') AS Tel, IFNULL(M.Mobile1, '') AS Mobile1, IFNULL(M.Mobile2, '') AS Mobile2,
         IFNULL(M.SchoolName, '') AS SchoolName, CAST(IFNULL(NULLIF(M.SchoolGrade, ''), -1) AS SIGNED) AS SchoolGrade,
         IFNULL(S.Subject, '') AS Subject, IFNULL(S.Teacher, '') AS Teacher, IFNULL(S.Class, '') AS Class,
         S.PayDate, M.RegDate, IFNULL(S.SubjectAddInfo, '') AS SubjectAddInfo,
         IFNULL(E.Etc1, '') AS Etc1, IFNULL(E.Etc2, '') AS Etc2, IFNULL(E.Etc3, '') AS Etc3
  FROM Member M
  LEFT JOIN Member_Subject S ON S.Code = M.Code AND S.Status IN ('정상', '연기')
  LEFT JOIN Member_EtcInfo E ON E.Code = M.Code//
-- Payments with the books sold (PriceTitle 교재비, No = Member_BookLending.Idx).
CREATE OR REPLACE VIEW VW_GET_PAYMENT AS
  SELECT No, Code, PriceTitle, Subject, PayDiv, PayCard, Payment, PayYear, PayMonth, PayDate, RefundSubject, UserID
  FROM Member_Payment
  UNION ALL
  SELECT Idx, Code, '교재비', BookTitle, PayDiv, PayCard, BookPrice, YEAR(PayDate), MONTH(PayDate), PayDate, '', ''
  FROM Member_BookLending WHERE PayStatus = '완납'//

CREATE PROCEDURE IF NOT EXISTS SP_GET_LEVEL_LIST()
BEGIN
  SELECT levelname FROM Level ORDER BY levelorder, levelname;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_CREDIT_LIST()
BEGIN
  SELECT CardName FROM CreditCard ORDER BY CardName;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_INFO(p_Code VARCHAR(20))
BEGIN
  SELECT Name, IFNULL(Jumin, '') AS Jumin FROM Member WHERE Code = p_Code;
END//
-- The profile of one student (frmOverMember): text values as the screen shows them.
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_INFO_DETAIL(p_Code VARCHAR(20))
BEGIN
  SELECT M.Name, IFNULL(M.Level, '') AS Level, IFNULL(M.Student, '') AS Student, IFNULL(M.SchoolName, '') AS SchoolName,
         CAST(IFNULL(NULLIF(M.SchoolGrade, ''), -1) AS SIGNED) AS SchoolGrade, IFNULL(M.Job, '') AS Job, IFNULL(M.Sex, '') AS Sex,
         CONCAT(IF(M.BirthYear > 0, CONCAT(M.BirthYear, '/'), ''), IFNULL(M.BirthDay, '')) AS Birth,
         IF(M.Lunar = 1, '음력', '양력') AS Lunar, M.EduCard, IFNULL(M.Jumin, '') AS Jumin, IFNULL(M.Tel, '') AS Tel,
         IFNULL(M.Mobile1, '') AS Mobile1, IFNULL(M.Mobile2, '') AS Mobile2, IFNULL(M.EMail, '') AS Email, M.Zip, M.Address1, M.Address2,
         M.RegDate, M.EndDate, M.Uncollect + IFNULL((SELECT SUM(S.Uncollect) FROM Member_Subject S WHERE S.Code = M.Code), 0) AS Uncollect,
         M.EndMemo, M.Memo
  FROM Member M WHERE M.Code = p_Code;
END//
-- Finds a student by number (SearchDiv 0) or by name (1): the match count and, for one match, its code.
CREATE PROCEDURE IF NOT EXISTS SP_GET_SEARCH_MEMBER(p_Keyword VARCHAR(100), p_KeywordCode VARCHAR(20), p_SearchDiv INT, p_AdminUser BIT, p_UserID VARCHAR(50))
BEGIN
  SELECT COUNT(*) AS SearchCount, MIN(Code) AS Code FROM Member
  WHERE (p_SearchDiv = 0 AND (Code = p_KeywordCode OR Code LIKE p_Keyword)) OR (p_SearchDiv <> 0 AND Name LIKE p_Keyword);
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_RECENT_PAYMENT(p_Code VARCHAR(20))
BEGIN
  SELECT PriceTitle, Payment, PayDate FROM Member_Payment WHERE Code = p_Code ORDER BY PayDate DESC, No DESC LIMIT 5;
END//
-- What a student owes: A other arrears (scalar), E unpaid books, C ended courses still owed, D current courses due.
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_UNCOLLECT_A(p_Code VARCHAR(20))
BEGIN
  SELECT IFNULL(Uncollect, 0) FROM Member WHERE Code = p_Code;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_UNCOLLECT_E(p_Code VARCHAR(20))
BEGIN
  SELECT BookTitle, BookPrice, Idx FROM Member_BookLending WHERE Code = p_Code AND PayStatus = '미납' ORDER BY Idx;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_UNCOLLECT_C(p_Code VARCHAR(20), p_IsAdmin BIT, p_UserID VARCHAR(50))
BEGIN
  SELECT No, Subject AS PriceTitle, Uncollect, IFNULL(PayDate, NOW()) AS PayDate, DAY(IFNULL(PayDate, NOW())) AS PayDay,
         YEAR(IFNULL(PayDate, NOW())) AS PayYear, MONTH(IFNULL(PayDate, NOW())) AS PayMonth
  FROM Member_Subject WHERE Code = p_Code AND Status = '종료' AND Uncollect <> 0;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_UNCOLLECT_D(p_Code VARCHAR(20), p_IsAdmin BIT, p_UserID VARCHAR(50))
BEGIN
  SELECT S.No, S.PriceDiv, IF(S.PriceDiv = 1, GREATEST(IFNULL(J.PriceNum, 0), 1), 1) AS PriceBase, S.Subject AS PriceTitle,
         S.Price, S.PriceNum, S.PayDate, DAY(S.PayDate) AS PayDay, YEAR(S.PayDate) AS PayYear, MONTH(S.PayDate) AS PayMonth,
         0 AS isPayedMonth
  FROM Member_Subject S LEFT JOIN Subject J ON J.Subject = S.Subject
  WHERE S.Code = p_Code AND S.Status = '정상'
    AND ((S.PriceDiv = 0 AND S.PayDate < DATE_ADD(CURDATE(), INTERVAL 1 DAY)) OR (S.PriceDiv = 1 AND S.PriceNum <= 0));
END//
-- Paying: A clears an ended course, B2 moves a monthly course's due date, C adds sessions, D keeps what is still owed.
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_PAYMENT_A(p_Idx INT)
BEGIN
  UPDATE Member_Subject SET Uncollect = 0 WHERE No = p_Idx;
END//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_PAYMENT_B2(p_Code VARCHAR(20), p_Subject VARCHAR(100), p_PayDate DATETIME)
BEGIN
  UPDATE Member_Subject SET PayDate = p_PayDate,
         Uncollect = IF(p_PayDate > NOW(), 0, GREATEST(Uncollect - Price, 0))
  WHERE Code = p_Code AND Subject = p_Subject AND Status = '정상';
END//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_PAYMENT_C(p_Code VARCHAR(20), p_Subject VARCHAR(100), p_PriceNum INT)
BEGIN
  UPDATE Member_Subject SET PriceNum = PriceNum + p_PriceNum, Uncollect = 0
  WHERE Code = p_Code AND Subject = p_Subject AND Status = '정상';
END//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_PAYMENT_D(p_Code VARCHAR(20), p_Uncollect INT, p_IsNewCollect BIT)
BEGIN
  UPDATE Member SET Uncollect = IF(p_IsNewCollect = 1, p_Uncollect, Uncollect + p_Uncollect) WHERE Code = p_Code;
END//
-- A book owed from before is paid: the row is marked and, when paid in full, the ledger gets the income.
CREATE PROCEDURE IF NOT EXISTS SP_SET_SUBJECT_BOOK_PAY2(p_Idx INT, p_BookPrice INT, p_PayStatus VARCHAR(20), p_PayDiv VARCHAR(20),
                                                        p_PayCard VARCHAR(50), p_PayDate DATETIME)
BEGIN
  UPDATE Member_BookLending SET BookPrice = p_BookPrice, PayStatus = p_PayStatus, PayDiv = p_PayDiv, PayCard = p_PayCard, PayDate = p_PayDate
  WHERE Idx = p_Idx;
  IF p_PayStatus = '완납' THEN
    INSERT INTO Income (Incomediv, Incometitle, Incomeprice, expenseprice, memo, regdate)
    SELECT '수입', CONCAT('교재 ', IFNULL(LendDiv, '판매')), p_BookPrice, 0, CONCAT(BookTitle, '(', Code, ')'), p_PayDate
    FROM Member_BookLending WHERE Idx = p_Idx;
  END IF;
END//
-- Deletes a book row (StockAddTF puts the copy back in stock); answers the rows deleted.
CREATE PROCEDURE IF NOT EXISTS SP_DELETE_Member_Book(p_Idx INT, p_StockAddTF BIT)
BEGIN
  IF p_StockAddTF = 1 THEN
    UPDATE Book SET b_stock = b_stock + 1 WHERE b_title = (SELECT BookTitle FROM Member_BookLending WHERE Idx = p_Idx);
  END IF;
  DELETE FROM Member_BookLending WHERE Idx = p_Idx;
  SELECT ROW_COUNT();
END//
-- One receipt line: a payment or a book, with the student.
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_PAYMENT(p_Idx INT)
BEGIN
  SELECT P.Code, M.Name, CONCAT(IF(M.BirthYear > 0, CONCAT(M.BirthYear, '/'), ''), IFNULL(M.BirthDay, '')) AS Birth,
         P.PayDate, P.PriceTitle, IFNULL(NULLIF(P.Subject, ''), P.PriceTitle) AS Subject, P.PayMonth,
         IFNULL(P.StartDate, '') AS StartDate, IFNULL(P.EndDate, '') AS EndDate, P.Payment
  FROM Member_Payment P JOIN Member M ON M.Code = P.Code WHERE P.No = p_Idx;
END//
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_BOOK_LEND(p_Idx INT)
BEGIN
  SELECT B.Code, M.Name, CONCAT(IF(M.BirthYear > 0, CONCAT(M.BirthYear, '/'), ''), IFNULL(M.BirthDay, '')) AS Birth,
         IFNULL(B.PayDate, B.RegDate) AS PayDate, B.BookTitle, B.BookPrice
  FROM Member_BookLending B JOIN Member M ON M.Code = B.Code WHERE B.Idx = p_Idx;
END//
-- The student register (frmMemberSearch): the filters of its panel; Birth as 'MM/dd' with BirthYear apart.
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Member_SearchList(p_Status VARCHAR(20), p_s_Group VARCHAR(50), p_subject VARCHAR(100),
  p_IsAdminTF BIT, p_UserID VARCHAR(50), p_teacher VARCHAR(50), p_class VARCHAR(50), p_level VARCHAR(50), p_student VARCHAR(50),
  p_SchoolName VARCHAR(100), p_schoolgrade VARCHAR(10), p_sex VARCHAR(10), p_chkRunDate BIT, p_RunDateFrom DATETIME, p_RunDateTo DATETIME,
  p_chkRegDate BIT, p_RegdateFrom DATETIME, p_regdateTo DATETIME, p_chkEndDate BIT, p_enddateFrom DATETIME, p_enddateTo DATETIME,
  p_SatrtKey VARCHAR(10), p_EndKey VARCHAR(10))
BEGIN
  -- The initial-letter buttons pass a consonant range (ㄱ..ㄴ): names from 가 up to (not incl.) 나.
  DECLARE v_i INT DEFAULT LOCATE(IFNULL(p_SatrtKey, ''), 'ㄱㄴㄷㄹㅁㅂㅅㅇㅈㅊㅋㅌㅍㅎ');
  DECLARE v_j INT DEFAULT LOCATE(IFNULL(p_EndKey, ''), 'ㄱㄴㄷㄹㅁㅂㅅㅇㅈㅊㅋㅌㅍㅎ');
  DECLARE v_from VARCHAR(10) DEFAULT IFNULL(p_SatrtKey, '');
  DECLARE v_to VARCHAR(10) DEFAULT IFNULL(p_EndKey, '');
  IF v_i > 0 AND v_from <> '' THEN SET v_from = SUBSTRING('가나다라마바사아자차카타파하', v_i, 1); END IF;
  IF v_j > 0 AND v_to <> '' THEN SET v_to = SUBSTRING('가나다라마바사아자차카타파하', v_j, 1);
  ELSEIF v_i > 0 AND v_from <> '' THEN SET v_to = '힣힣'; END IF;
  SELECT DISTINCT CAST(M.Code AS CHAR) AS Code, M.Name, IFNULL(M.BirthDay, '') AS Birth, M.BirthYear, IFNULL(M.Mobile1, '') AS Mobile1, IFNULL(M.Mobile2, '') AS Mobile2,
         IFNULL(M.Zip, '') AS Zip, IFNULL(M.Address1, '') AS Address1, IFNULL(M.Address2, '') AS Address2, M.RegDate, M.EndDate,
         M.Status, IFNULL(M.RegReason, '') AS RegReason, IFNULL(M.EndReason, '') AS EndReason, IFNULL(M.EMail, '') AS Email,
         IFNULL(M.Tel, '') AS Tel, IFNULL(M.Sex, '') AS Sex, IFNULL(M.Level, '') AS Level, IFNULL(M.SchoolName, '') AS SchoolName,
         CAST(IFNULL(NULLIF(M.SchoolGrade, ''), -1) AS SIGNED) AS SchoolGrade, IFNULL(M.Student, '') AS Student,
         IFNULL(M.Nickname, '') AS NickName, IFNULL(M.Jumin, '') AS Jumin,
         IFNULL(E.Etc1, '') AS Etc1, IFNULL(E.Etc2, '') AS Etc2, IFNULL(E.Etc3, '') AS Etc3
  FROM Member M
  LEFT JOIN Member_Subject S ON S.Code = M.Code
  LEFT JOIN Member_EtcInfo E ON E.Code = M.Code
  WHERE (p_Status = '' OR M.Status = p_Status OR (p_Status = '미납' AND S.Uncollect > 0 AND S.Status = '정상'))
    AND (p_s_Group = '' OR p_s_Group LIKE '전체%' OR p_s_Group = '수강그룹선택' OR S.s_group = p_s_Group)
    AND (p_subject = '' OR p_subject LIKE '전체%' OR S.Subject = p_subject)
    AND (p_teacher = '' OR S.Teacher = p_teacher) AND (p_class = '' OR S.Class = p_class)
    AND (p_level = '' OR M.Level = p_level) AND (p_student = '' OR M.Student = p_student)
    AND (p_SchoolName = '' OR M.SchoolName = p_SchoolName)
    AND (p_schoolgrade IS NULL OR p_schoolgrade = '' OR p_schoolgrade < '0' OR M.SchoolGrade = p_schoolgrade)
    AND (p_sex = '' OR M.Sex = p_sex)
    AND (p_chkRunDate = 0 OR (S.RegDate <= p_RunDateTo AND (S.EndDate IS NULL OR S.EndDate >= p_RunDateFrom)))
    AND (p_chkRegDate = 0 OR M.RegDate BETWEEN p_RegdateFrom AND p_regdateTo)
    AND (p_chkEndDate = 0 OR M.EndDate BETWEEN p_enddateFrom AND p_enddateTo)
    AND (v_from = '' OR M.Name >= v_from) AND (v_to = '' OR M.Name < v_to)
  ORDER BY M.Name, M.Code;
END//
-- Withdrawn students (frmOverMember): by course taken, leaving dates, reason and keyword.
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Member_For_OverMember(p_SubjectName VARCHAR(100), p_AllTF BIT, p_LastSubjectTF BIT,
  p_EndDateStart DATETIME, p_EndDateEnd DATETIME, p_EndReason VARCHAR(200), p_Keyword VARCHAR(100))
BEGIN
  SELECT CAST(M.Code AS CHAR) AS Code, M.Name, IFNULL(M.Sex, '') AS Sex, IFNULL(M.EndReason, '') AS EndReason, M.RegDate, M.EndDate, IFNULL(M.Tel, '') AS Tel,
         IFNULL(M.Mobile1, '') AS Mobile1, IFNULL(M.Mobile2, '') AS Mobile2, IFNULL(M.Nickname, '') AS NickName,
         IFNULL(M.Level, '') AS Level, IFNULL(M.EndMemo, '') AS EndMemo
  FROM Member M
  WHERE M.Status = '퇴교'
    AND (IFNULL(p_SubjectName, '') = '' OR EXISTS (SELECT 1 FROM Member_Subject S WHERE S.Code = M.Code AND S.Subject = p_SubjectName
         AND (p_LastSubjectTF = 0 OR S.No = (SELECT MAX(S2.No) FROM Member_Subject S2 WHERE S2.Code = M.Code))))
    AND (p_AllTF = 1 OR M.EndDate BETWEEN p_EndDateStart AND p_EndDateEnd)
    AND (IFNULL(p_EndReason, '') = '' OR M.EndReason = p_EndReason)
    AND (IFNULL(p_Keyword, '') = '' OR M.Name LIKE CONCAT('%', p_Keyword, '%') OR M.Mobile1 LIKE CONCAT('%', p_Keyword, '%')
         OR M.Mobile2 LIKE CONCAT('%', p_Keyword, '%'))
  ORDER BY M.EndDate DESC, M.Code;
END//

-- ==== settings, staff (v-rest) ====
-- A fingerprint registered in frmFingerReg (student M or staff U): saved again over the old one, or removed.
CREATE PROCEDURE IF NOT EXISTS SP_Insert_FingerPrints(p_IdentityNO INT, p_MemberDiv CHAR(1), p_FingerImage1 VARBINARY(1024), p_FingerImage2 VARBINARY(1024))
  REPLACE INTO FingerPrints (IdentityNO, MemberDiv, FingerImage1, FingerImage2, RegDate)
  VALUES (p_IdentityNO, p_MemberDiv, p_FingerImage1, p_FingerImage2, NOW())//
CREATE PROCEDURE IF NOT EXISTS SP_DELETE_FingerPrints(p_IdentityNO INT, p_MemberDiv CHAR(1))
  DELETE FROM FingerPrints WHERE IdentityNO = p_IdentityNO AND MemberDiv = p_MemberDiv//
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
-- A teacher's hand-over (frmUserConfig2GiveTake): the timetables, courses and students' courses chosen pass to the new teacher.
CREATE PROCEDURE IF NOT EXISTS SP_SET_USER_GiveAndTake(p_OldTeacher VARCHAR(50), p_NewTeacher VARCHAR(50), p_TimetableTF BIT,
  p_SubjectTF BIT, p_MemberSubjectTF BIT)
BEGIN
  IF p_TimetableTF = 1 THEN UPDATE Subject_Timetable SET d_teacher = p_NewTeacher WHERE d_teacher = p_OldTeacher; END IF;
  IF p_SubjectTF = 1 THEN UPDATE Subject SET Teacher = p_NewTeacher WHERE Teacher = p_OldTeacher; END IF;
  IF p_MemberSubjectTF = 1 THEN UPDATE Member_Subject SET Teacher = p_NewTeacher WHERE Teacher = p_OldTeacher; END IF;
  SELECT 1;
END//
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
-- Tables another section may have made first: the columns the settings screens use.
ALTER TABLE Level ADD COLUMN IF NOT EXISTS LevelDetail VARCHAR(200) NOT NULL DEFAULT ''//
ALTER TABLE Subject_Timetable MODIFY d_color VARCHAR(30) NOT NULL DEFAULT 'White'//
CREATE TABLE IF NOT EXISTS CreditCard (CardName VARCHAR(50) PRIMARY KEY, CardRate DECIMAL(5,2) NOT NULL DEFAULT 0)//
ALTER TABLE CreditCard ADD COLUMN IF NOT EXISTS Idx INT NOT NULL AUTO_INCREMENT UNIQUE, ADD COLUMN IF NOT EXISTS UseCount INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS OrderNumber INT NOT NULL DEFAULT 0//
UPDATE CreditCard SET OrderNumber = Idx WHERE OrderNumber = 0//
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
  UserID VARCHAR(50) NOT NULL, SubjectPermissionCode VARCHAR(20) NOT NULL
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
CREATE TABLE IF NOT EXISTS SupLesson (
  no INT AUTO_INCREMENT PRIMARY KEY,
  supdiv VARCHAR(10), subject VARCHAR(100), teacher VARCHAR(50), supdate DATETIME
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

-- ==== main menu screens: SMS, mail, phone book, accounting, attendance, statistics, tools, help ====
-- Work logs (frmBizLogAdd writes, frmBizLogAgree acknowledges, frmBizLogDetail and the main window's notice list read).
CREATE TABLE IF NOT EXISTS Users_BizLog (
  no INT AUTO_INCREMENT PRIMARY KEY,
  id VARCHAR(50) NOT NULL, bizdiv VARCHAR(20) NOT NULL DEFAULT '', bizid VARCHAR(50) NOT NULL DEFAULT '',
  bizdate DATETIME NULL, bizcontents TEXT NULL, bizplan TEXT NULL, bizrecogn VARCHAR(20) NULL,
  bizrecognid VARCHAR(50) NULL, bizfeedback TEXT NULL, BizFeedDate DATETIME NULL
)//
-- Mails sent to students (COMMONFUNCTION.SendMail records each through SP_SET_MAIL; the mail list shows the latest).
CREATE TABLE IF NOT EXISTS Member_Mail (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NULL, Email VARCHAR(100) NULL, m_Title VARCHAR(200) NULL,
  m_Attach VARCHAR(255) NULL, m_Main TEXT NULL, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MAIL(p_Code VARCHAR(20), p_Email VARCHAR(100), p_m_Title VARCHAR(200), p_m_Attach VARCHAR(255), p_m_Main TEXT)
BEGIN
  INSERT INTO Member_Mail(Code, Email, m_Title, m_Attach, m_Main) VALUES(p_Code, p_Email, p_m_Title, p_m_Attach, p_m_Main);
END//
-- Numbers that refused the academy's texts (frmSmsDeny); SMSSEND sends nothing to them.
CREATE TABLE IF NOT EXISTS SmsDeny (
  no INT AUTO_INCREMENT PRIMARY KEY, Phone VARCHAR(20) NOT NULL, Memo VARCHAR(200) NULL, RegDate DATETIME NULL, KEY IX_SmsDeny_Phone (Phone)
)//
-- What each permission group may do (frmPermission; the main window reads them at login into VARS.PERMIT_*).
ALTER TABLE Permission ADD COLUMN IF NOT EXISTS p_level INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS p_sms BIT NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS p_email BIT NOT NULL DEFAULT 1, ADD COLUMN IF NOT EXISTS p_excel BIT NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS p_print BIT NOT NULL DEFAULT 1, ADD COLUMN IF NOT EXISTS p_attend BIT NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS p_membermemo BIT NOT NULL DEFAULT 1, ADD COLUMN IF NOT EXISTS p_subjectmodify BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS p_memberpay BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS p_payment BIT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS p_paymodify BIT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS p_overmember BIT NOT NULL DEFAULT 0//
-- Monthly figures behind frmMStaMember's charts; SP_SET_MONTHLYDATA records a month from the students, Academy_Static
-- (daily SMS, payment in thousands, points) and the payments; the chart screen records the current month when it opens.
ALTER TABLE MonthlyData ADD COLUMN IF NOT EXISTS s_elementary INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS s_middle INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS s_high INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS s_univ INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS s_etc INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS s_0th INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS s_10th INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS s_20th INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS s_30th INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS s_40th INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS s_50higher INT NOT NULL DEFAULT 0//
CREATE OR REPLACE PROCEDURE SP_SET_MONTHLYDATA(p_Year INT, p_Month INT)
BEGIN
  DECLARE d1 DATETIME DEFAULT STR_TO_DATE(CONCAT(p_Year, '-', p_Month, '-01'), '%Y-%m-%d');
  DECLARE d2 DATETIME DEFAULT DATE_ADD(d1, INTERVAL 1 MONTH);
  REPLACE INTO MonthlyData(s_year, s_month, s_newmem, s_endmem, s_allmem, s_man, s_woman, s_elementary, s_middle, s_high, s_univ, s_etc,
    s_0th, s_10th, s_20th, s_30th, s_40th, s_50higher, a_point, a_sms, a_payment)
  SELECT p_Year, p_Month,
    (SELECT COUNT(*) FROM Member WHERE RegDate >= d1 AND RegDate < d2),
    (SELECT COUNT(*) FROM Member WHERE EndDate >= d1 AND EndDate < d2),
    COUNT(*), IFNULL(SUM(Sex = '남자'), 0), IFNULL(SUM(Sex = '여자'), 0),
    IFNULL(SUM(Student LIKE '초%'), 0), IFNULL(SUM(Student LIKE '중%'), 0), IFNULL(SUM(Student LIKE '고%'), 0),
    IFNULL(SUM(Student LIKE '대%'), 0),
    IFNULL(SUM(IFNULL(Student, '') NOT LIKE '초%' AND IFNULL(Student, '') NOT LIKE '중%' AND IFNULL(Student, '') NOT LIKE '고%' AND IFNULL(Student, '') NOT LIKE '대%'), 0),
    IFNULL(SUM(YEAR(d1) - YEAR(Birth) + 1 < 10), 0), IFNULL(SUM(YEAR(d1) - YEAR(Birth) + 1 BETWEEN 10 AND 19), 0),
    IFNULL(SUM(YEAR(d1) - YEAR(Birth) + 1 BETWEEN 20 AND 29), 0), IFNULL(SUM(YEAR(d1) - YEAR(Birth) + 1 BETWEEN 30 AND 39), 0),
    IFNULL(SUM(YEAR(d1) - YEAR(Birth) + 1 BETWEEN 40 AND 49), 0), IFNULL(SUM(Birth IS NULL OR YEAR(d1) - YEAR(Birth) + 1 >= 50), 0),
    (SELECT IFNULL(SUM(PointCount), 0) FROM Academy_Static WHERE StaticDate >= d1 AND StaticDate < d2),
    (SELECT IFNULL(SUM(SmsCount), 0) FROM Academy_Static WHERE StaticDate >= d1 AND StaticDate < d2),
    (SELECT IFNULL(SUM(Payment), 0) DIV 1000 FROM Member_Payment WHERE PayDate >= d1 AND PayDate < d2)
  FROM Member WHERE Status IN ('정상', '미납', '연기');
END//
-- The close-out's ledger (frmTodayTotal): the Income rows (IDiv I) and the students' payments (IDiv P; refunds as expense).
CREATE OR REPLACE VIEW VW_GET_INCOME AS
  SELECT I.No, '' AS Code, '' AS Name, I.Incomediv AS IncomeDiv, IFNULL(I.Incometitle, '') AS IncomeTitle, IFNULL(I.memo, '') AS IncomeDetail,
    I.Incomeprice AS IncomePrice, I.expenseprice AS ExpensePrice, '현금 결제' AS PayDiv, '' AS CardName, 0 AS CardRate,
    IFNULL(I.memo, '') AS Memo, I.regdate AS RegDate, 'I' AS IDiv, 0 AS CashReceiptTF, 0 AS CashTaxIdx
  FROM Income I
  UNION ALL
  SELECT P.No, P.Code, IFNULL(M.Name, ''), IF(P.Payment < 0, '지출', '수입'), P.PriceTitle, IFNULL(P.Subject, ''),
    GREATEST(P.Payment, 0), GREATEST(-P.Payment, 0), IFNULL(P.PayDiv, '현금 결제'), IFNULL(P.PayCard, ''),
    IFNULL((SELECT C.CardRate FROM CreditCard C WHERE C.CardName = P.PayCard LIMIT 1), 0),
    IFNULL(P.Promotion, ''), P.PayDate, 'P', IF(P.IsCashReceipt = 1, 1, 0), P.CashReceiptNum
  FROM Member_Payment P LEFT JOIN Member M ON M.Code = P.Code//
-- The default account titles the close-out totals by (수입: 수강료, 교재비, 교구비, 원서비; 지출: 운영, 세금, 급여, 식비, 환불).
INSERT INTO Income_AccountDiv(IncomeTF, AccountText, DefaultTF, OrderNumber)
  SELECT t.IncomeTF, t.AccountText, 1, t.OrderNumber FROM (
    SELECT 1 AS IncomeTF, '수강료' AS AccountText, 1 AS OrderNumber UNION ALL SELECT 1, '교재비', 2 UNION ALL SELECT 1, '교구비', 3
    UNION ALL SELECT 1, '원서비', 4 UNION ALL SELECT 1, '기타', 5 UNION ALL SELECT 0, '운영', 1 UNION ALL SELECT 0, '세금', 2
    UNION ALL SELECT 0, '급여', 3 UNION ALL SELECT 0, '식비', 4 UNION ALL SELECT 0, '환불', 5 UNION ALL SELECT 0, '기타', 6) t
  WHERE NOT EXISTS (SELECT 1 FROM Income_AccountDiv a WHERE a.IncomeTF = t.IncomeTF AND a.AccountText = t.AccountText)//
CREATE OR REPLACE VIEW VW_CASH_TAX AS SELECT idx AS Idx, IFNULL(DACOM_ERR_CODE, '') AS DACOM_ERR_CODE FROM Member_CashTax//
-- Per class on one day: students, students who joined that day, students who arrived.
CREATE OR REPLACE PROCEDURE SP_GET_STA_TOTAL(p_SDate DATETIME)
BEGIN
  SELECT S.Subject,
    (SELECT COUNT(*) FROM Member_Subject MS WHERE MS.Subject = S.Subject AND MS.Status IN ('정상', '연기')) AS MemberCount,
    (SELECT COUNT(*) FROM Member_Subject MS WHERE MS.Subject = S.Subject AND DATE(MS.RegDate) = DATE(p_SDate)) AS NewCount,
    (SELECT COUNT(DISTINCT A.Code) FROM Attend A JOIN Member_Subject MS ON MS.Code = A.Code
      WHERE MS.Subject = S.Subject AND MS.Status IN ('정상', '연기') AND A.AttendDiv = 0 AND DATE(A.Attend) = DATE(p_SDate)) AS AttendCount
  FROM Subject S ORDER BY S.Subject;
END//
-- CMS auto-debit (CMSFUNCTION, frmCmsManager, frmCmsRequestList, frmPayment): each student's account (StatusCode
-- D000 when in use) and the debit requests (StatusCode 0000 until the bank answers).
CREATE TABLE IF NOT EXISTS Member_CMS_Info (
  Code VARCHAR(20) NOT NULL PRIMARY KEY, BankCode VARCHAR(10) NULL, AccountNum VARCHAR(30) NULL, AccountOwner VARCHAR(50) NULL,
  StatusCode VARCHAR(10) NULL, CmsUncollect INT NOT NULL DEFAULT 0, RegDate DATETIME NULL
)//
CREATE TABLE IF NOT EXISTS Member_CMS_Request (
  Idx INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, StatusCode VARCHAR(10) NULL, ReqPrice INT NOT NULL DEFAULT 0,
  JobDate DATETIME NULL, JobCode CHAR(1) NULL, SerialNum INT NOT NULL DEFAULT 0, RealPrice INT NOT NULL DEFAULT 0,
  TaxPrice INT NOT NULL DEFAULT 0, RealDate DATETIME NULL, RegDate DATETIME NULL, KEY IX_Member_CMS_Request_Code (Code)
)//
-- Withdraws a request not yet sent to the bank (1), or -104 for one already sent.
CREATE OR REPLACE PROCEDURE SP_Delete_Member_Cms_Request(p_Idx INT, p_Code VARCHAR(20))
BEGIN
  DECLARE v_price INT DEFAULT NULL;
  SELECT ReqPrice INTO v_price FROM Member_CMS_Request WHERE Idx = p_Idx AND Code = p_Code AND StatusCode = '0000';
  IF v_price IS NULL THEN
    SELECT -104;
  ELSE
    DELETE FROM Member_CMS_Request WHERE Idx = p_Idx;
    UPDATE Member_CMS_Info SET CmsUncollect = GREATEST(CmsUncollect - v_price, 0) WHERE Code = p_Code;
    SELECT 1;
  END IF;
END//

-- ==== academy work, student lists, study menus ====
-- Advertising records (frmAdverAdd).
CREATE TABLE IF NOT EXISTS AcaAdver (
  Idx INT AUTO_INCREMENT PRIMARY KEY, AdverTitle VARCHAR(200) NOT NULL DEFAULT '', AdverDiv VARCHAR(50) NOT NULL DEFAULT '',
  AdverTarget VARCHAR(100) NOT NULL DEFAULT '', AdverPrice INT NOT NULL DEFAULT 0, AdverReport VARCHAR(500) NOT NULL DEFAULT '',
  Memo VARCHAR(500) NOT NULL DEFAULT '', RegDate DATETIME NULL
)//
-- Academy events and their photos (frmAcaEventPhotoAdd keeps AcaEvent_Photo rows of one EventIdx).
CREATE TABLE IF NOT EXISTS AcaEvent (
  Idx INT AUTO_INCREMENT PRIMARY KEY, EventTitle VARCHAR(200) NOT NULL, EventDate DATETIME NULL, EventEndDate DATETIME NULL,
  EventContents VARCHAR(2000) NOT NULL DEFAULT '', RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
CREATE TABLE IF NOT EXISTS AcaEvent_Photo (
  Idx INT AUTO_INCREMENT PRIMARY KEY, EventIdx INT NOT NULL, FileName VARCHAR(200) NOT NULL, WebFileName VARCHAR(200) NOT NULL
)//
-- The homepage box (frmHomepageManager): messages from students and parents, the academy's notes and posts.
CREATE TABLE IF NOT EXISTS Homepage_Message (
  Idx INT AUTO_INCREMENT PRIMARY KEY, MsgDiv VARCHAR(10) NOT NULL DEFAULT '받은쪽지', Code VARCHAR(20) NOT NULL DEFAULT '',
  SenderName VARCHAR(50) NOT NULL DEFAULT '', Phone VARCHAR(20) NOT NULL DEFAULT '', Title VARCHAR(200) NOT NULL DEFAULT '',
  Contents VARCHAR(2000) NOT NULL DEFAULT '', RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
-- A student's own online id (student id manager, online link list).
ALTER TABLE Member ADD COLUMN IF NOT EXISTS WebID VARCHAR(50) NULL, ADD COLUMN IF NOT EXISTS WebPwd VARCHAR(50) NULL//
-- A student's diary (frmMemberScheduleAdd, the weekly schedule list): one entry per student and day.
CREATE TABLE IF NOT EXISTS Member_Schedule (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, ScheduleDate DATETIME NOT NULL,
  ScheduleContents VARCHAR(1000) NOT NULL DEFAULT '', BackgroundColor VARCHAR(20) NOT NULL DEFAULT '', ImportantGrade INT NOT NULL DEFAULT 0
)//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_SCHEDULE(p_Code VARCHAR(20), p_ScheduleDate DATETIME, p_ScheduleContents VARCHAR(1000),
  p_BackgroundColor VARCHAR(20), p_ImportantGrade INT)
BEGIN
  DELETE FROM Member_Schedule WHERE Code = p_Code AND DATE(ScheduleDate) = DATE(p_ScheduleDate);
  INSERT INTO Member_Schedule(Code, ScheduleDate, ScheduleContents, BackgroundColor, ImportantGrade)
    VALUES(p_Code, p_ScheduleDate, p_ScheduleContents, p_BackgroundColor, p_ImportantGrade);
  SELECT 1;
END//
-- Level changes (frmMemberLevelUp writes one row per change).
CREATE TABLE IF NOT EXISTS Member_Level (
  no INT AUTO_INCREMENT PRIMARY KEY, code VARCHAR(20) NOT NULL, levelupdown VARCHAR(10) NOT NULL DEFAULT '',
  levelname VARCHAR(50) NOT NULL DEFAULT '', leveldate DATETIME NULL, levelreason VARCHAR(200) NOT NULL DEFAULT ''
)//
-- Homework and prizes of a student; supplementary lessons name the student too.
CREATE TABLE IF NOT EXISTS Member_Homework (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, Subject VARCHAR(100) NOT NULL DEFAULT '',
  HomeworkTitle VARCHAR(200) NOT NULL DEFAULT '', HomeworkDate DATETIME NULL, EndDate DATETIME NULL,
  DoneTF BIT NOT NULL DEFAULT 0, Memo VARCHAR(500) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS Member_Prize (
  no INT AUTO_INCREMENT PRIMARY KEY, Code VARCHAR(20) NOT NULL, PrizeTitle VARCHAR(200) NOT NULL DEFAULT '',
  PrizeDiv VARCHAR(50) NOT NULL DEFAULT '', PrizeDate DATETIME NULL, PrizeOrgan VARCHAR(100) NOT NULL DEFAULT '', Memo VARCHAR(500) NOT NULL DEFAULT ''
)//
CREATE TABLE IF NOT EXISTS SupLesson (
  no INT AUTO_INCREMENT PRIMARY KEY, supdiv VARCHAR(10), subject VARCHAR(100), teacher VARCHAR(50), supdate DATETIME
)//
ALTER TABLE SupLesson ADD COLUMN IF NOT EXISTS Code VARCHAR(20) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS supmemo VARCHAR(500) NOT NULL DEFAULT ''//
-- Counselling records (frmCounselAdd): one row read by its no; saving inserts (idx 0) or updates,
-- sets the student's next counselling reservation and answers a positive number.
CREATE PROCEDURE IF NOT EXISTS SP_SELECT_Member_Counsel(p_idx VARCHAR(20))
BEGIN
  SELECT c_div, c_how, c_teacher, regdate, IFNULL(c_counsel, '') AS c_counsel, IFNULL(c_result, '') AS c_result,
         c_important, c_isview, IFNULL(ViewMode, 'A') AS ViewMode, IFNULL(UserId, '') AS UserID
    FROM Member_Counsel WHERE no = p_idx;
END//
CREATE PROCEDURE IF NOT EXISTS SP_INSERT_Member_Counsel(p_code VARCHAR(20), p_idx INT, p_c_div VARCHAR(50), p_c_how VARCHAR(50),
  p_c_counsel TEXT, p_c_result TEXT, p_c_teacher VARCHAR(50), p_c_isview BIT, p_c_important INT, p_regdate DATETIME,
  p_counselreserve BIT, p_counseldate DATETIME, p_UserID VARCHAR(50), p_ViewMode VARCHAR(5))
BEGIN
  IF p_idx = 0 THEN
    INSERT INTO Member_Counsel(code, c_div, c_how, c_counsel, c_result, c_teacher, c_isview, c_important, regdate, ViewMode, UserId)
      VALUES(p_code, p_c_div, p_c_how, p_c_counsel, p_c_result, p_c_teacher, p_c_isview, p_c_important, p_regdate, p_ViewMode, p_UserID);
    SET p_idx = LAST_INSERT_ID();
  ELSE
    UPDATE Member_Counsel SET c_div = p_c_div, c_how = p_c_how, c_counsel = p_c_counsel, c_result = p_c_result, c_teacher = p_c_teacher,
           c_isview = p_c_isview, c_important = p_c_important, regdate = p_regdate, ViewMode = p_ViewMode WHERE no = p_idx;
  END IF;
  UPDATE Member SET CounselReserve = p_counselreserve, CounselDate = p_counseldate WHERE Code = p_code;
  SELECT p_idx;
END//
-- A student's certificate (frmLicense): read by its no, saved as a new row (Idx 0) or over that row.
CREATE PROCEDURE IF NOT EXISTS SP_GET_MEMBER_INFO_LICENSE(p_Idx INT)
BEGIN
  SELECT IFNULL(LicenseDiv, '') AS LicenseDiv, IFNULL(PubDecide, '') AS PubDecide, IFNULL(LicenseNum, '') AS LicenseNum,
         IFNULL(LicenseTitle, '') AS LicenseTitle, IFNULL(LicenseLevel, '') AS LicenseLevel, IFNULL(LicensePlace, '') AS LicensePlace,
         IFNULL(RegDate, NOW()) AS RegDate, IFNULL(TestDate, NOW()) AS TestDate, IFNULL(AnnDate, NOW()) AS AnnDate,
         IFNULL(PubDate, NOW()) AS PubDate, IFNULL(Memo, '') AS Memo, BonusPointLicense, BonusEveryPayment
    FROM Member_License WHERE no = p_Idx;
END//
CREATE PROCEDURE IF NOT EXISTS SP_SET_MEMBER_LICENSE(p_Idx INT, p_Code VARCHAR(20), p_Name VARCHAR(50), p_Jumin VARCHAR(20),
  p_LicenseDiv VARCHAR(50), p_LicenseTitle VARCHAR(100), p_LicenseLevel VARCHAR(50), p_LicenseNum VARCHAR(50),
  p_LicensePlace VARCHAR(100), p_PubDecide VARCHAR(20), p_RegDate DATETIME, p_TestDate DATETIME, p_AnnDate DATETIME,
  p_PubDate DATETIME, p_Memo VARCHAR(500), p_BonusPointLicense INT, p_BonusEveryPayment BIT)
BEGIN
  IF p_Idx = 0 THEN
    INSERT INTO Member_License(Code, Name, Jumin, LicenseDiv, LicenseTitle, LicenseLevel, LicenseNum, LicensePlace, PubDecide,
                               RegDate, TestDate, AnnDate, PubDate, Memo, BonusPointLicense, BonusEveryPayment)
      VALUES(p_Code, p_Name, p_Jumin, p_LicenseDiv, p_LicenseTitle, p_LicenseLevel, p_LicenseNum, p_LicensePlace, p_PubDecide,
             p_RegDate, p_TestDate, p_AnnDate, p_PubDate, p_Memo, p_BonusPointLicense, p_BonusEveryPayment);
  ELSE
    UPDATE Member_License SET Name = p_Name, Jumin = p_Jumin, LicenseDiv = p_LicenseDiv, LicenseTitle = p_LicenseTitle,
           LicenseLevel = p_LicenseLevel, LicenseNum = p_LicenseNum, LicensePlace = p_LicensePlace, PubDecide = p_PubDecide,
           RegDate = p_RegDate, TestDate = p_TestDate, AnnDate = p_AnnDate, PubDate = p_PubDate, Memo = p_Memo,
           BonusPointLicense = p_BonusPointLicense, BonusEveryPayment = p_BonusEveryPayment WHERE no = p_Idx;
  END IF;
END//

-- The subjects of an exam kind (score wizard step 2, frmScoreWizardSelectExample): how many are set, then each in order.
CREATE PROCEDURE IF NOT EXISTS SP_GET_EXAMSUBJECT(p_ExampleDiv VARCHAR(100))
BEGIN
  SELECT (IFNULL(subject1, '') <> '')+(IFNULL(subject2, '') <> '')+(IFNULL(subject3, '') <> '')+(IFNULL(subject4, '') <> '')+(IFNULL(subject5, '') <> '')+(IFNULL(subject6, '') <> '')+(IFNULL(subject7, '') <> '')+(IFNULL(subject8, '') <> '')+(IFNULL(subject9, '') <> '')+(IFNULL(subject10, '') <> '') AS SubjectCount,
         subject1 AS Subject1, subject2 AS Subject2, subject3 AS Subject3, subject4 AS Subject4, subject5 AS Subject5, subject6 AS Subject6, subject7 AS Subject7, subject8 AS Subject8, subject9 AS Subject9, subject10 AS Subject10, ClassDiv, ClassNum
    FROM Example WHERE ExampleName = p_ExampleDiv;
END//

DELIMITER ;
