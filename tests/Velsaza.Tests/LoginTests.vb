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

    <Fact>
    Public Sub BillingStatusRefusesOrWarnsAndIsRechecked()
        For Each status As String In New String() {"F", "X", "B", "C"}
            Sql("UPDATE Velsaza..Academy SET Status='" & status & "' WHERE AdminCode='LoginTest'")
            Dim login As New frmLogin
            Ctl(Of TextBox)(login, "txtUserID").Text = "logintest"
            Ctl(Of TextBox)(login, "txtUserPwd").Text = "pw-1"
            ' The login's message boxes are answered as a user would: counted and closed.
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
            Dim goesOn As Boolean = status = "B" OrElse status = "C"
            Assert.True(Messages = 1 AndAlso (login.DialogResult = DialogResult.OK) = goesOn,
                        "status " & status & ": " & Messages & " message(s), DialogResult " & login.DialogResult.ToString)
        Next
        ' The main window's Timer re-checks the status of the academy logged in (ReturnAcademyCode), here
        ' suspended meanwhile.
        Sql("UPDATE Velsaza..Academy SET Status='F' WHERE AdminCode='LoginTest'")
        Assert.Equal("F", CStr(App.GetType("Velsaza.COMMONFUNCTION").GetMethod("ReturnAcademyCode").Invoke(Nothing, Nothing)))
    End Sub
End Class
