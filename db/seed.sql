-- Demo data loaded after the schema (scripts/services.sh): one demo academy, DemoAcademy, with its
-- administrator and one staff login. Its billing status is B (fee overdue: the login warns) and it has no
-- SMS left; no paid status, coupon or key is shipped.
--   administrator login: demoadmin / demo1234      staff login: teacher1 / 1234
INSERT INTO Velsaza.Admin(id, pw, name) VALUES('demoadmin', 'demo1234', '데모 원장');
-- The company details as the sign-up (SP_SET_ACADEMY_REGISTER) stores them; the payment certificate prints them.
INSERT INTO Velsaza.Academy(AdminCode, ID, Aca_Name, aca_div, tel, zip, address1, address2, Status, SmsRemain,
  CompanyTitle, CompanyName, CompanyNum, CompanyCondition, CompanyItem, CompanyAddress)
  VALUES('DemoAcademy', 'demoadmin', '데모학원', '보습학원', '02-123-4567', '00000', '서울시 데모구 데모로 1', '2층', 'B', 0,
  '데모학원', '김데모', '123-45-67890', '서비스', '교육', '서울시 데모구 데모로 1 2층');
INSERT INTO Velsaza.Users_Used(UserID, AdminCode) VALUES('teacher1', 'DemoAcademy');
-- teacher1 as 사용자 설정 (frmUserAdd2) stores a staff user: every column it writes (tel "--" with no number, lunar
-- as its 양력/음력 text, its access card for the kiosk), and the Teacher row it adds for a working 선생님.
INSERT INTO DemoAcademy.Users(id, pw, name, status, permission, teacherdiv, Educard, Realcard, jumin, sex, birth, lunar, school, major,
  tel, mobile, email, zip, address1, address2, p_base, p_add1, p_add2, p_add3, p_add4, p_add5, p_bank, p_acount, a_in, a_in_check,
  a_out, a_out_check, regdate, enddate, SecretMemo, HomeSchoolShowTF, LastSchoolCode, AllSubjectTF)
  VALUES('teacher1', '1234', '김선생', '재직', '선생님', '선생님', '10000101', '90000101', '', '남', NULL, '양력', '', '', '--', '010-3333-0001', '', '', '', '',
  0, 0, 0, 0, 0, 0, '국민은행', '', NOW(), 0, NOW(), 0, '2026-03-02', NOW(), '', 0, 'F', 1);
INSERT INTO DemoAcademy.Teacher(name, major, mobile, islogin) VALUES('김선생', '', '010-3333-0001', 1);
-- The automatic SMS go out with the academy's phone as the sender number.
UPDATE DemoAcademy.SMS SET Sender = '02-123-4567';
UPDATE DemoAcademy.SMS_User SET Sender = '02-123-4567';
-- Demo students, stored as the student registration (frmMemberRegister: CallMemberRegisterData) stores them: every
-- column it writes, empty strings where it writes empty strings, SchoolGrade the grade's list index less one.
-- For the attendance kiosk (ixte) typed numbers are the resident number's last 7 digits (KeyType 0), the card
-- number (1: 8 digits, 2: last 4) or the parent's phone's last 8 digits (3: 이서연 and 이도윤 share 010-2222-0002,
-- so that number asks which of them).
INSERT INTO DemoAcademy.Member(Code, Status, Name, Jumin, NickName, Sex, BirthYear, BirthDay, Birth, Lunar, Tel, Mobile1, Mobile2,
  Mobile2Div, Job, Student, SchoolName, SchoolGrade, Graduate, EduCard, RealCard, Level, Email, Zip, Address1, Address2, Memo,
  RegReason, RegDate, Uncollect) VALUES
  ('02001', '정상', '김민준', '100101-3123456', '', '남자', 2010, '01/01', '2010-01-01', 0, '', '010-1111-0001', '010-2222-0001',
   '', '', '고등학생', '', 0, '', '10000001', '90000001', '', '', '', '', '', '', '', '2026-03-02', 0),
  ('02002', '정상', '이서연', '110202-4234567', '', '여자', 2011, '02/02', '2011-02-02', 0, '', '010-1111-0002', '010-2222-0002',
   '', '', '중학생', '', 2, '', '10000002', '90000002', '', '', '', '', '', '', '', '2026-03-02', 0),
  ('02003', '미납', '이도윤', '130303-3345678', '', '남자', 2013, '03/03', '2013-03-03', 0, '', '010-1111-0003', '010-2222-0002',
   '', '', '중학생', '', 0, '', '10000003', '90000003', '', '', '', '', '', '', '', '2026-03-02', 0);
INSERT INTO DemoAcademy.Member_EtcInfo(Code, Etc1, Etc2, Etc3) VALUES('02001', '', '', ''), ('02002', '', '', ''), ('02003', '', '', '');
INSERT INTO DemoAcademy.Member_TimeTable(Code) VALUES('02001'), ('02002'), ('02003');
-- One class (as 과목 설정 adds it), the three students enrolled in it as 수강 과목 등록 (frmMemberSubjectAdd) enrols
-- them: the next due date, and as unpaid the fee whose due date has come (이도윤, 미납). No payments are made.
INSERT INTO DemoAcademy.Subject(Subject, Class, Teacher, Price, SubjectTime, Status, s_group) VALUES('수학 기초반', '1강의실', '김선생', 150000, '사용안함', '진행', '');
INSERT INTO DemoAcademy.Member_Subject(Code, Status, Subject, SubjectIdx, Price, PriceNum, Teacher, Class, Uncollect, PayDate, RegDate,
  s_group, IsAutoPay, PriceDiv, SubjectMemo)
  SELECT m.Code, '정상', s.Subject, s.No, s.Price, s.PriceNum, s.Teacher, s.Class, IF(m.Status = '미납', s.Price, 0),
         IF(m.Status = '미납', CURDATE(), DATE_ADD(CURDATE(), INTERVAL 1 MONTH)), NOW(), s.s_group, s.IsAutoPay, s.PriceDiv, ''
    FROM DemoAcademy.Member m CROSS JOIN DemoAcademy.Subject s ORDER BY m.Code;
