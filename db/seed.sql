-- Demo data loaded after the schema (scripts/services.sh): one demo academy, DemoAcademy, with its
-- administrator and one staff login. Its billing status is B (fee overdue: the login warns) and it has no
-- SMS left; no paid status, coupon or key is shipped.
--   administrator login: demoadmin / demo1234      staff login: teacher1 / 1234
INSERT INTO Velsaza.Admin(id, pw, name) VALUES('demoadmin', 'demo1234', '데모 원장');
INSERT INTO Velsaza.Academy(AdminCode, ID, Aca_Name, aca_div, tel, zip, address1, address2, Status, SmsRemain)
  VALUES('DemoAcademy', 'demoadmin', '데모학원', '보습학원', '02-123-4567', '00000', '서울시 데모구 데모로 1', '2층', 'B', 0);
INSERT INTO Velsaza.Users_Used(UserID, AdminCode) VALUES('teacher1', 'DemoAcademy');
INSERT INTO DemoAcademy.Users(id, pw, name, status, teacherdiv) VALUES('teacher1', '1234', '김선생', '재직', '강사');
-- Demo students for the attendance kiosk (ixte): typed numbers are the resident number's last 7 digits
-- (KeyType 0), the card number (1: 8 digits, 2: last 4) or the parent's phone's last 8 digits (3: 이서연
-- and 이도윤 share 010-2222-0002, so that number asks which of them).
INSERT INTO DemoAcademy.Member(Code, Name, Status, Jumin, Mobile1, Mobile2, Educard, Realcard) VALUES
  ('02001', '김민준', '정상', '100101-3123456', '010-1111-0001', '010-2222-0001', '10000001', '90000001'),
  ('02002', '이서연', '정상', '110202-4234567', '010-1111-0002', '010-2222-0002', '10000002', '90000002'),
  ('02003', '이도윤', '미납', '130303-3345678', '010-1111-0003', '010-2222-0002', '10000003', '90000003');
