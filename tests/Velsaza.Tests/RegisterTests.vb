Imports System.Data.SqlClient
Imports System.Reflection
Imports Velsaza

' Issue 25: the sign-up wizard (frmRegister, which Velsaza.exe -REGISTER starts) through its own steps and handlers.
Public Class RegisterTests
    Implements IDisposable

    Private Const NewId As String = "regtest1"

    Private Shared Function Sql(ByVal text As String) As Object
        Dim cs As String = CStr(GetType(frmRegister).Assembly.GetType("Velsaza.DBCONN").GetMethod("ConnectionString", Type.EmptyTypes).Invoke(Nothing, Nothing))
        Using cn As New SqlConnection(cs)
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    Private Shared Function Ctl(ByVal frm As frmRegister, ByVal name As String) As Control
        Return CType(GetType(frmRegister).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Control)
    End Function

    Private Shared Sub Run(ByVal frm As frmRegister, ByVal name As String)
        GetType(frmRegister).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {Nothing, EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM Velsaza..Admin WHERE id='" & NewId & "'; DELETE FROM Velsaza..Academy WHERE AdminCode='" & NewId & "'; DROP DATABASE IF EXISTS " & NewId)
    End Sub

    <Fact>
    Public Sub WizardRegistersAnAcademyInTrialWithItsAdministratorAndDatabase()
        Dim frm As New frmRegister
        Run(frm, "frmRegister_Load")
        CType(Ctl(frm, "chkAgreement"), CheckBox).Checked = True : Run(frm, "btnNext_Click")
        CType(Ctl(frm, "chkCMSAgreement"), CheckBox).Checked = True : Run(frm, "btnNext_Click")
        Ctl(frm, "txtAcademyName").Text = "등록시험학원" : Ctl(frm, "txtTel2").Text = "1111" : Ctl(frm, "txtAddress1").Text = "서울 강남구 역삼동"
        Run(frm, "btnNext_Click")
        Ctl(frm, "txtName").Text = "김등록" : Ctl(frm, "txtID").Text = NewId : Ctl(frm, "txtMail").Text = "reg@example.com"
        Ctl(frm, "txtPwd").Text = "pw1234" : Ctl(frm, "txtRePwd").Text = "pw1234" : Ctl(frm, "txtMobile").Text = "010-1111-2222"
        ' What the id check (btnDuplicate, which answers in a message box) leaves for a free id.
        GetType(frmRegister).GetField("IsValidID", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, True)
        For i As Integer = 4 To 8
            Run(frm, "btnNext_Click")
        Next
        Assert.Equal(9, GetType(frmRegister).GetField("FormStepNum", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
        Assert.Equal("pw1234", Sql("SELECT pw FROM Velsaza..Admin WHERE id='" & NewId & "'"))
        ' A new academy is in trial (N) with no SMS credit, its member limit from the first fee plan, and its own database.
        Assert.Equal("N|0|100", Sql("SELECT CONCAT(Status, '|', SmsRemain, '|', MemberLimit) FROM Velsaza..Academy WHERE AdminCode='" & NewId & "'"))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM " & NewId & "..Member")))
        frm.Dispose()
    End Sub

End Class
