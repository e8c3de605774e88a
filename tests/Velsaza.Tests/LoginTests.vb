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
End Class
