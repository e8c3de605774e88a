-- Demo data loaded after the schema (scripts/services.sh): one demo academy, DemoAcademy, with its
-- administrator and one staff login. Its billing status is B (fee overdue: the login warns) and it has no
-- SMS left; no paid status, coupon or key is shipped.
--   administrator login: demoadmin / demo1234      staff login: teacher1 / 1234
INSERT INTO Velsaza.Admin(id, pw, name) VALUES('demoadmin', 'demo1234', '데모 원장');
INSERT INTO Velsaza.Academy(AdminCode, ID, Aca_Name, aca_div, tel, zip, address1, address2, Status, SmsRemain)
  VALUES('DemoAcademy', 'demoadmin', '데모학원', '보습학원', '02-123-4567', '00000', '서울시 데모구 데모로 1', '2층', 'B', 0);
INSERT INTO Velsaza.Users_Used(UserID, AdminCode) VALUES('teacher1', 'DemoAcademy');
INSERT INTO DemoAcademy.Users(id, pw, name, status, teacherdiv) VALUES('teacher1', '1234', '김선생', '재직', '강사');
