-- The PJ_NgramServerDB database (MariaDB SQL for the SQL Server stand-in: see stubs/SqlServer).
-- Procedure parameters are named p_ + the SqlClient parameter name without @.
CREATE DATABASE IF NOT EXISTS `PJ_NgramServerDB`;
USE `PJ_NgramServerDB`;
DELIMITER //

-- ==== start, login and error reports (sql) ====

-- ==== libraries: ValreTra (lib) ====
-- Poll questions (ucPollItem): AnswerType A choices (AnswerCount of Answer1-5, EtcInputTF adds a written
-- answer), B written only; NextN is the question to go to after answer N (0 the next one).
CREATE TABLE IF NOT EXISTS Poll_Question (
  PollIdx INT NOT NULL, QuestionNumber INT NOT NULL, OrderNumber VARCHAR(10) NOT NULL, QuestionText TEXT NOT NULL,
  AnswerType CHAR(1) NOT NULL, AnswerCount INT NOT NULL DEFAULT 0,
  Answer1 VARCHAR(200) NOT NULL DEFAULT '', Answer2 VARCHAR(200) NOT NULL DEFAULT '', Answer3 VARCHAR(200) NOT NULL DEFAULT '',
  Answer4 VARCHAR(200) NOT NULL DEFAULT '', Answer5 VARCHAR(200) NOT NULL DEFAULT '',
  Next1 INT NOT NULL DEFAULT 0, Next2 INT NOT NULL DEFAULT 0, Next3 INT NOT NULL DEFAULT 0, Next4 INT NOT NULL DEFAULT 0,
  Next5 INT NOT NULL DEFAULT 0, Next6 INT NOT NULL DEFAULT 0, EtcInputTF TINYINT NOT NULL DEFAULT 0,
  PRIMARY KEY (PollIdx, QuestionNumber)
) DEFAULT CHARSET=utf8mb4//
CREATE OR REPLACE PROCEDURE SP_POLL_QUESTION_SELECT(p_PollIdx INT, p_QuestionNumber INT)
BEGIN
  SELECT OrderNumber, QuestionText, AnswerType, AnswerCount, Answer1, Answer2, Answer3, Answer4, Answer5,
         Next1, Next2, Next3, Next4, Next5, Next6, EtcInputTF
  FROM Poll_Question WHERE PollIdx = p_PollIdx AND QuestionNumber = p_QuestionNumber;
END//

-- ==== attendance kiosk (ixte) ====

-- ==== main window, board, FTP, phone (v-main) ====

-- ==== students, payments (v-member) ====

-- ==== settings, staff (v-rest) ====

DELIMITER ;
