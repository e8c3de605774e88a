-- The Emma database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `Emma`;
USE `Emma`;
DELIMITER //

-- ==== start, login and error reports (sql) ====
-- The SMS queue: each procedure below adds one message; the sending agent (not part of the suite) takes them from here.
CREATE TABLE em_tran (
  tran_pr BIGINT AUTO_INCREMENT PRIMARY KEY,
  tran_phone VARCHAR(20), tran_callback VARCHAR(20),
  tran_status CHAR(1) NOT NULL DEFAULT '1',
  tran_date DATETIME, tran_msg VARCHAR(4000),
  tran_etc1 VARCHAR(100), tran_etc2 VARCHAR(100), tran_etc3 VARCHAR(100),
  tran_etc4 VARCHAR(100), tran_etc5 VARCHAR(100), tran_etc6 VARCHAR(100),
  tran_type INT NOT NULL DEFAULT 0,
  tran_rslt CHAR(1),
  file_path1 VARCHAR(255),
  AdminCode VARCHAR(20),
  RegDate DATETIME DEFAULT CURRENT_TIMESTAMP
)//
CREATE TABLE TB_Sms_SpamKeyword (
  Idx INT AUTO_INCREMENT PRIMARY KEY,
  SpamKeyword VARCHAR(100) NOT NULL
)//
-- Velsaza and IxteTix (SMSSEND.SendSms): counts one message off the academy's remaining SMS and queues it; with
-- none left it raises an error and queues nothing (the callers count the send as failed).
CREATE PROCEDURE SP_SEND_SMS_FOR_VELSAZA2007(p_AdminCode VARCHAR(20), p_TR_PHONE VARCHAR(20), p_TR_CALLBACK VARCHAR(20),
  p_TR_MSG VARCHAR(4000), p_TR_SENDDATE DATETIME, p_TR_ETC1 VARCHAR(100), p_TR_ETC2 VARCHAR(100), p_TR_ETC3 VARCHAR(100),
  p_TR_ETC4 VARCHAR(100), p_TR_ETC5 VARCHAR(100), p_TR_ETC6 VARCHAR(100), p_MMS_TF BIT, p_FILE_PATH1 VARCHAR(255))
BEGIN
  UPDATE Velsaza.Academy SET SmsRemain = SmsRemain - 1 WHERE AdminCode = p_AdminCode AND SmsRemain >= 1;
  IF ROW_COUNT() = 0 THEN
    SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'SMS 잔여 건수가 없습니다.';
  END IF;
  INSERT INTO em_tran(tran_phone, tran_callback, tran_date, tran_msg, tran_etc1, tran_etc2, tran_etc3, tran_etc4, tran_etc5,
    tran_etc6, tran_type, file_path1, AdminCode)
  VALUES(p_TR_PHONE, p_TR_CALLBACK, IFNULL(p_TR_SENDDATE, NOW()), p_TR_MSG, p_TR_ETC1, p_TR_ETC2, p_TR_ETC3, p_TR_ETC4,
    p_TR_ETC5, p_TR_ETC6, IF(IFNULL(p_MMS_TF, 0) = 1, 1, 0), p_FILE_PATH1, p_AdminCode);
END//
-- ValreTra (DF.fnSmsSend_Talnemex): queues one message, now or at TR_SENDDATE. For an academy it is counted off
-- as above (none left: an error, nothing queued); with no academy code (the mobile check's message) nothing is counted.
CREATE PROCEDURE SP_SEND_SMS_FOR_TALNEMEX(p_AdminCode VARCHAR(20), p_TR_PHONE VARCHAR(20), p_TR_CALLBACK VARCHAR(20),
  p_TR_MSG VARCHAR(4000), p_ReserveTF BIT, p_TR_SENDDATE DATETIME, p_TR_ETC1 VARCHAR(100), p_TR_ETC2 VARCHAR(100),
  p_TR_ETC3 VARCHAR(100), p_TR_ETC4 VARCHAR(100), p_TR_ETC5 VARCHAR(100), p_TR_ETC6 VARCHAR(100))
BEGIN
  IF TRIM(IFNULL(p_AdminCode, '')) <> '' THEN
    UPDATE Velsaza.Academy SET SmsRemain = SmsRemain - 1 WHERE AdminCode = TRIM(p_AdminCode) AND SmsRemain >= 1;
    IF ROW_COUNT() = 0 THEN
      SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'SMS 잔여 건수가 없습니다.';
    END IF;
  END IF;
  INSERT INTO em_tran(tran_phone, tran_callback, tran_date, tran_msg, tran_etc1, tran_etc2, tran_etc3, tran_etc4, tran_etc5,
    tran_etc6, AdminCode)
  VALUES(p_TR_PHONE, p_TR_CALLBACK, IF(IFNULL(p_ReserveTF, 0) = 1, p_TR_SENDDATE, NOW()), p_TR_MSG, p_TR_ETC1, p_TR_ETC2,
    p_TR_ETC3, p_TR_ETC4, p_TR_ETC5, p_TR_ETC6, TRIM(p_AdminCode));
END//

-- ==== libraries: ValreTra (lib) ====

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====
-- A student's messages of one month on the student screen (frmMemberInfo's SMS tab). The current gateway's log
-- (msg_result_yyyymm) is the queue itself: em_tran rows of the academy (AdminCode) and student (TR_ETC4) in that month;
-- TR_RSLTSTAT 100 sent, 0 waiting, 1 failed. TranResultTF keeps only messages with a result.
CREATE PROCEDURE IF NOT EXISTS SP_SMS_LOG_SELECT_TEST(p_AdminCode VARCHAR(20), p_LogTable VARCHAR(50), p_MemberCode VARCHAR(100),
  p_TranResultTF BIT)
BEGIN
  SELECT tran_pr AS TR_NUM, tran_date AS TR_SENDDATE, tran_phone AS TR_PHONE, tran_msg AS TR_MSG, IFNULL(tran_etc3, '') AS TR_ETC3,
         CASE WHEN tran_rslt IS NULL THEN 0 WHEN tran_rslt = '0' THEN 100 ELSE 1 END AS TR_RSLTSTAT,
         CASE WHEN tran_rslt IS NULL THEN '전송 대기' WHEN tran_rslt = '0' THEN '전송 성공' ELSE '전송 실패' END AS ResultMsg,
         NULL AS MsgDelete
    FROM em_tran
   WHERE AdminCode = p_AdminCode AND tran_etc4 = p_MemberCode AND DATE_FORMAT(tran_date, '%Y%m') = RIGHT(p_LogTable, 6)
     AND (IFNULL(p_TranResultTF, 0) = 0 OR tran_rslt IS NOT NULL)
   ORDER BY tran_date DESC;
END//
-- The earlier gateway's log (SC_LOG_yyyymm, TR_RSLTSTAT 6 sent, TR_MSGTYPE D deleted): no message of this queue goes
-- through it, so it lists none.
CREATE PROCEDURE IF NOT EXISTS SP_EMMA_SC_LOG_SELECT(p_AdminCode VARCHAR(20), p_LogTable VARCHAR(50), p_MemberCode VARCHAR(100),
  p_TranResultTF BIT)
BEGIN
  SELECT tran_pr AS TR_NUM, tran_date AS TR_SENDDATE, tran_phone AS TR_PHONE, tran_msg AS TR_MSG, IFNULL(tran_etc3, '') AS TR_ETC3,
         6 AS TR_RSLTSTAT, '' AS TR_MSGTYPE
    FROM em_tran WHERE 1 = 0;
END//

-- ==== settings, staff (v-rest) ====

-- ==== main menu screens: SMS, mail, phone book, accounting, attendance, statistics, tools, help ====

DELIMITER ;
