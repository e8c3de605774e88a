-- The PJ_TalnemexServerDB database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `PJ_TalnemexServerDB`;
USE `PJ_TalnemexServerDB`;
DELIMITER //

-- ==== start, login and error reports (sql) ====

-- ==== libraries: ValreTra (lib) ====
-- Notices (DF_NOTICE.fnNewNoticeCheck): the newest notice for the program (or for all, TargetProgram '')
-- that the user has not been shown yet; showing it records the user.
CREATE TABLE IF NOT EXISTS Talnemex_Notice (
  NoticeIdx INT AUTO_INCREMENT PRIMARY KEY, TargetProgram VARCHAR(50) NOT NULL DEFAULT '',
  NoticeTitle VARCHAR(200) NOT NULL, NoticeContents TEXT NOT NULL, NoticeUrl VARCHAR(500) NOT NULL DEFAULT '',
  UseTF TINYINT NOT NULL DEFAULT 1, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
) DEFAULT CHARSET=utf8mb4//
CREATE TABLE IF NOT EXISTS Talnemex_NoticeRead (
  NoticeIdx INT NOT NULL, UserID VARCHAR(50) NOT NULL, ReadDate DATETIME DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (NoticeIdx, UserID)
) DEFAULT CHARSET=utf8mb4//
CREATE OR REPLACE PROCEDURE SP_TALNEMEX_NOTICE_SELECT_NEWCHECK(p_TargetProgram VARCHAR(50), p_UserID VARCHAR(50))
BEGIN
  DECLARE v_Idx INT DEFAULT NULL;
  SELECT n.NoticeIdx INTO v_Idx FROM Talnemex_Notice n
  WHERE n.UseTF = 1 AND (n.TargetProgram = '' OR n.TargetProgram = p_TargetProgram)
    AND NOT EXISTS (SELECT 1 FROM Talnemex_NoticeRead r WHERE r.NoticeIdx = n.NoticeIdx AND r.UserID = p_UserID)
  ORDER BY n.NoticeIdx DESC LIMIT 1;
  IF v_Idx IS NOT NULL THEN
    INSERT IGNORE INTO Talnemex_NoticeRead (NoticeIdx, UserID) VALUES (v_Idx, p_UserID);
  END IF;
  SELECT NoticeIdx, NoticeTitle, NoticeContents, NoticeUrl, RegDate FROM Talnemex_Notice WHERE NoticeIdx = v_Idx;
END//

-- Polls (DF_POLL, frmPollStart, frmPollUserInfoAdd, frmPollContents); the questions are in PJ_NgramServerDB.
CREATE TABLE IF NOT EXISTS Poll (
  PollIdx INT AUTO_INCREMENT PRIMARY KEY, TargetProgram VARCHAR(50) NOT NULL DEFAULT '', PollTitle VARCHAR(200) NOT NULL,
  QuestionCount INT NOT NULL, StartDate DATETIME NOT NULL, EndDate DATETIME NOT NULL,
  PollContents TEXT NOT NULL, PollProduct TEXT NOT NULL
) DEFAULT CHARSET=utf8mb4//
CREATE TABLE IF NOT EXISTS Poll_UserDeny (
  PollIdx INT NOT NULL, UserID VARCHAR(50) NOT NULL, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP, PRIMARY KEY (PollIdx, UserID)
) DEFAULT CHARSET=utf8mb4//
CREATE TABLE IF NOT EXISTS Poll_UserAnswer (
  UserIdx INT AUTO_INCREMENT PRIMARY KEY, PollIdx INT NOT NULL, UserID VARCHAR(50) NOT NULL, UserName VARCHAR(50) NOT NULL,
  UserMobile VARCHAR(20) NOT NULL, UserSex VARCHAR(2) NOT NULL, UserAge VARCHAR(3) NOT NULL, Zip VARCHAR(7) NOT NULL,
  Address1 VARCHAR(200) NOT NULL, Address2 VARCHAR(200) NOT NULL, RegDate DATETIME DEFAULT CURRENT_TIMESTAMP, KEY (PollIdx, UserID)
) DEFAULT CHARSET=utf8mb4//
CREATE TABLE IF NOT EXISTS Poll_QuestionAnswer (
  Idx INT AUTO_INCREMENT PRIMARY KEY, PollIdx INT NOT NULL, UserIdx INT NOT NULL, QuestionNumber INT NOT NULL,
  AnswerNumber INT NOT NULL, AnswerText TEXT NOT NULL, KEY (PollIdx, UserIdx)
) DEFAULT CHARSET=utf8mb4//
-- The open poll for the program that the user neither refused nor answered.
CREATE OR REPLACE PROCEDURE SP_POLL_SELECT_NEWCHECK(p_TargetProgram VARCHAR(50), p_UserID VARCHAR(50))
BEGIN
  SELECT p.PollIdx FROM Poll p
  WHERE NOW() BETWEEN p.StartDate AND p.EndDate AND (p.TargetProgram = '' OR p.TargetProgram = p_TargetProgram)
    AND NOT EXISTS (SELECT 1 FROM Poll_UserDeny d WHERE d.PollIdx = p.PollIdx AND d.UserID = p_UserID)
    AND NOT EXISTS (SELECT 1 FROM Poll_UserAnswer a WHERE a.PollIdx = p.PollIdx AND a.UserID = p_UserID)
  ORDER BY p.PollIdx DESC LIMIT 1;
END//
CREATE OR REPLACE PROCEDURE SP_POLL_SELECT(p_PollIdx INT)
BEGIN
  SELECT PollTitle, QuestionCount, StartDate, EndDate, PollContents, PollProduct FROM Poll WHERE PollIdx = p_PollIdx;
END//
CREATE OR REPLACE PROCEDURE SP_POLL_USER_DENY_INSERT(p_PollIdx INT, p_UserID VARCHAR(50))
BEGIN
  INSERT IGNORE INTO Poll_UserDeny (PollIdx, UserID) VALUES (p_PollIdx, p_UserID);
  SELECT ROW_COUNT();
END//
CREATE OR REPLACE PROCEDURE SP_POLL_USER_ANSWER_INSERT(p_PollIdx INT, p_UserID VARCHAR(50), p_UserName VARCHAR(50),
  p_UserMobile VARCHAR(20), p_UserSex VARCHAR(2), p_UserAge VARCHAR(3), p_Zip VARCHAR(7), p_Address1 VARCHAR(200), p_Address2 VARCHAR(200))
BEGIN
  INSERT INTO Poll_UserAnswer (PollIdx, UserID, UserName, UserMobile, UserSex, UserAge, Zip, Address1, Address2)
  VALUES (p_PollIdx, p_UserID, p_UserName, p_UserMobile, p_UserSex, p_UserAge, p_Zip, p_Address1, p_Address2);
  SELECT LAST_INSERT_ID();
END//
CREATE OR REPLACE PROCEDURE SP_POLL_QUESTION_ANSWER_INSERT(p_PollIdx INT, p_UserIdx INT, p_QuestionNumber INT, p_AnswerNumber INT, p_AnswerText TEXT)
BEGIN
  INSERT INTO Poll_QuestionAnswer (PollIdx, UserIdx, QuestionNumber, AnswerNumber, AnswerText)
  VALUES (p_PollIdx, p_UserIdx, p_QuestionNumber, p_AnswerNumber, IFNULL(p_AnswerText, ''));
  SELECT LAST_INSERT_ID();
END//
-- An unfinished poll: its answers and the user's entry go, so the poll is offered again.
CREATE OR REPLACE PROCEDURE SP_POLL_QUESTION_ANSWER_DELETE(p_PollIdx INT, p_UserIdx INT)
BEGIN
  DELETE FROM Poll_QuestionAnswer WHERE PollIdx = p_PollIdx AND UserIdx = p_UserIdx;
  DELETE FROM Poll_UserAnswer WHERE PollIdx = p_PollIdx AND UserIdx = p_UserIdx;
  SELECT ROW_COUNT();
END//

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
