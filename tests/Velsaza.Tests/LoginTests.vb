Imports Velsaza

' The login (frmLogin) keeps the academy's billing status in force: F (suspended) and X (ended) are refused,
' B and C (fee overdue) warn and go on; the main window's Timer then re-checks the status. The test's own
' academy (LoginTest, with its administrator and an empty database of that name) takes each status in turn,
' so the demo academy stays B. The registry values the login writes are put back afterwards.
Public Class LoginTests
    Implements IDisposable

    Private ReadOnly Rk As Microsoft.Win32.RegistryKey = CType(App.GetType("Velsaza.DBCONN").GetField("rk").GetValue(Nothing), Microsoft.Win32.RegistryKey)
    Private ReadOnly Saved As New Dictionary(Of String, Object)

    Public Sub New()
        For Each name As String In Rk.GetValueNames()
            Saved(name) = Rk.GetValue(name)
        Next
        Dispose()
        Sql("INSERT INTO Velsaza..Admin(id, pw, name) VALUES('logintest', 'pw-1', '시험 원장'); " &
            "INSERT INTO Velsaza..Academy(AdminCode, ID, Aca_Name, Status) VALUES('LoginTest', 'logintest', '시험학원', 'A'); CREATE DATABASE LoginTest")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Login()
        Sql("DELETE FROM Velsaza..Admin WHERE id='logintest'; DELETE FROM Velsaza..Academy WHERE AdminCode='LoginTest'; " &
            "DELETE FROM Velsaza..SysLog WHERE AdminCode='LoginTest'; DROP DATABASE IF EXISTS LoginTest")
        For Each name As String In Rk.GetValueNames()
            If Not Saved.ContainsKey(name) Then Rk.DeleteValue(name)
        Next
        For Each pair As KeyValuePair(Of String, Object) In Saved
            Rk.SetValue(pair.Key, pair.Value)
        Next
    End Sub

    Private Messages As Integer

    Private Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" Then Messages += 1 : f.Close()
        Next
    End Sub

    ''' <summary>The login (로그인) with the id and password; its message boxes are answered as a user would: counted and closed.</summary>
    Private Function SignIn(ByVal id As String, ByVal pw As String) As frmLogin
        Dim login As New frmLogin
        Ctl(Of TextBox)(login, "txtUserID").Text = id
        Ctl(Of TextBox)(login, "txtUserPwd").Text = pw
        Messages = 0
        Dim answer As New Timer
        answer.Interval = 200
        AddHandler answer.Tick, AddressOf AnswerMessageBox
        answer.Start()
        Try
            Run(login, "btnLogin_Click")
        Finally
            answer.Stop()
        End Try
        Return login
    End Function

    <Fact>
    Public Sub BillingStatusRefusesOrWarnsAndIsRechecked()
        For Each status As String In New String() {"F", "X", "B", "C"}
            Sql("UPDATE Velsaza..Academy SET Status='" & status & "' WHERE AdminCode='LoginTest'")
            Dim login As frmLogin = SignIn("logintest", "pw-1")
            Dim goesOn As Boolean = status = "B" OrElse status = "C"
            Assert.True(Messages = 1 AndAlso (login.DialogResult = DialogResult.OK) = goesOn,
                        "status " & status & ": " & Messages & " message(s), DialogResult " & login.DialogResult.ToString)
        Next
        ' The main window's Timer re-checks the status of the academy logged in (ReturnAcademyCode), here
        ' suspended meanwhile.
        Sql("UPDATE Velsaza..Academy SET Status='F' WHERE AdminCode='LoginTest'")
        Assert.Equal("F", CStr(App.GetType("Velsaza.COMMONFUNCTION").GetMethod("ReturnAcademyCode").Invoke(Nothing, Nothing)))
    End Sub

    <Fact>
    Public Sub StaffLoginRecordsTheArrivalOnceADayAndLogoutTheLeaving()
        ' teacher1 with 로그인시 출근 처리 and 로그아웃시 퇴근 처리 (사용자 설정), arrival rule 00:00, logs in twice, then 로그아웃.
        Sql("UPDATE DemoAcademy..Users SET a_in_check=1, a_out_check=1, a_in_rule='00:00' WHERE id='teacher1'; DELETE FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")
        Try
            Assert.Equal(DialogResult.OK, SignIn("teacher1", "1234").DialogResult)
            SignIn("teacher1", "1234")
            Assert.Equal("지각", CStr(Sql("SELECT GROUP_CONCAT(AttendResult) FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")))
            Dim main As New frmMainMDI
            Assert.NotEqual(IntPtr.Zero, main.Handle)
            Run(main, "mnuLogout_Click")
            Assert.Equal("지각,퇴근", CStr(Sql("SELECT GROUP_CONCAT(AttendResult ORDER BY AttendDiv) FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")))
        Finally
            Sql("UPDATE DemoAcademy..Users SET a_in_check=0, a_out_check=0, a_in_rule=NULL WHERE id='teacher1'; DELETE FROM DemoAcademy..Users_Attend WHERE Id='teacher1'")
        End Try
    End Sub
End Class
