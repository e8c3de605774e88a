Imports Velsaza

' The login (frmLogin) keeps the academy's billing status in force: F (suspended) and X (ended) are refused,
' B and C (fee overdue) warn and go on; the main window's Timer then re-checks the status. The test's own
' academy (LoginTest, with its administrator and an empty database of that name) takes each status in turn,
' so the demo academy stays B. The registry values the login writes are put back afterwards.
Public Class LoginTests
    Implements IDisposable

    Private ReadOnly Saved As Dictionary(Of String, Object) = SaveRegistry()

    Public Sub New()
        Dispose()
        Sql("INSERT INTO Velsaza..Admin(id, pw, name) VALUES('logintest', 'pw-1', '시험 원장'); " &
            "INSERT INTO Velsaza..Academy(AdminCode, ID, Aca_Name, Status) VALUES('LoginTest', 'logintest', '시험학원', 'A'); CREATE DATABASE LoginTest")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Login()
        Sql("DELETE FROM Velsaza..Admin WHERE id='logintest'; DELETE FROM Velsaza..Academy WHERE AdminCode='LoginTest'; " &
            "DELETE FROM Velsaza..SysLog WHERE AdminCode='LoginTest'; DROP DATABASE IF EXISTS LoginTest")
        RestoreRegistry(Saved)
    End Sub

    <Fact>
    Public Sub BillingStatusRefusesOrWarnsAndIsRechecked()
        For Each status As String In New String() {"F", "X", "B", "C"}
            Sql("UPDATE Velsaza..Academy SET Status='" & status & "' WHERE AdminCode='LoginTest'")
            Dim login As New frmLogin
            Ctl(Of TextBox)(login, "txtUserID").Text = "logintest"
            Ctl(Of TextBox)(login, "txtUserPwd").Text = "pw-1"
            ' The login's message boxes are answered as a user would.
            Dim messages As Integer = Answered(login, "btnLogin_Click")
            Dim goesOn As Boolean = status = "B" OrElse status = "C"
            Assert.True(messages = 1 AndAlso (login.DialogResult = DialogResult.OK) = goesOn,
                        "status " & status & ": " & messages & " message(s), DialogResult " & login.DialogResult.ToString)
        Next
        ' The main window's Timer re-checks the status of the academy logged in (ReturnAcademyCode), here
        ' suspended meanwhile.
        Sql("UPDATE Velsaza..Academy SET Status='F' WHERE AdminCode='LoginTest'")
        Assert.Equal("F", CStr(App.GetType("Velsaza.COMMONFUNCTION").GetMethod("ReturnAcademyCode").Invoke(Nothing, Nothing)))
    End Sub

    <Fact>
    Public Sub StaffLoginRecordsTheArrivalOnceADayAndLogoutTheLeaving()
        ' teacher1 with 로그인시 출근 처리 and 로그아웃시 퇴근 처리 (사용자 설정), arrival rule 00:00 and no leaving rule, logs in twice, then 로그아웃.
        Sql("UPDATE DemoAcademy..Users SET a_in_check=1, a_out_check=1, a_in_rule='00:00', a_out_rule=NULL WHERE id='teacher1'; DELETE FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")
        Try
            For i As Integer = 1 To 2
                Dim login As New frmLogin
                Ctl(Of TextBox)(login, "txtUserID").Text = "teacher1"
                Ctl(Of TextBox)(login, "txtUserPwd").Text = "1234"
                Answered(login, "btnLogin_Click")
                Assert.Equal(DialogResult.OK, login.DialogResult)
            Next
            Assert.Equal("지각", CStr(Sql("SELECT GROUP_CONCAT(AttendResult) FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")))
            Dim main As New frmMainMDI
            Dim handle As IntPtr = main.Handle
            Run(main, "mnuLogout_Click")
            Assert.Equal("지각,퇴근", CStr(Sql("SELECT GROUP_CONCAT(AttendResult ORDER BY AttendDiv) FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")))
        Finally
            Sql("UPDATE DemoAcademy..Users SET a_in_check=0, a_out_check=0, a_in_rule=NULL, a_out_rule=NULL WHERE id='teacher1'; DELETE FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")
        End Try
    End Sub
End Class
