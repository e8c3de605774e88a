Imports System.Reflection
Imports Velsaza

' The sign-up wizard (frmRegister, which Velsaza.exe -REGISTER starts) through its own steps and handlers,
' its message boxes answered as a user would (MenuSupport.Answered); then the new administrator's login.
' The registry values the login writes are put back afterwards.
Public Class RegisterTests
    Implements IDisposable

    Private Const NewId As String = "regtest1"
    Private Const FailId As String = "regtest2"
    Private ReadOnly Saved As Dictionary(Of String, Object) = SaveRegistry()

    Public Sub New()
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Login()
        For Each id As String In New String() {NewId, FailId}
            Sql("DELETE FROM Velsaza..Academy_OrderInfo_Detail WHERE OrderIdx IN (SELECT OrderIdx FROM Velsaza..Academy_OrderInfo WHERE AdminCode='" & id & "'); " &
                "DELETE FROM Velsaza..Academy_OrderInfo WHERE AdminCode='" & id & "'; DELETE FROM Velsaza..Academy_AutoBanking WHERE AdminCode='" & id & "'; " &
                "DELETE FROM Velsaza..Admin WHERE id='" & id & "'; DELETE FROM Velsaza..Academy WHERE AdminCode='" & id & "'; " &
                "DELETE FROM Velsaza..SysLog WHERE AdminCode='" & id & "'; DROP DATABASE IF EXISTS " & id & "; DELETE FROM mysql.proc WHERE db='" & id & "'")
        Next
        Sql("ALTER TABLE Velsaza..Academy DROP CONSTRAINT IF EXISTS RegTestFail")
        RestoreRegistry(Saved)
    End Sub

    Private Shared Function StepNum(ByVal frm As frmRegister) As Integer
        Return CInt(GetType(frmRegister).GetField("FormStepNum", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
    End Function

    ''' <summary>The wizard through its first three steps, on step 4 with the contractor's details and the id typed.</summary>
    Private Function Wizard(ByVal id As String) As frmRegister
        Dim frm As New frmRegister
        Run(frm, "frmRegister_Load")
        Ctl(Of CheckBox)(frm, "chkAgreement").Checked = True : Run(frm, "btnNext_Click")
        Ctl(Of CheckBox)(frm, "chkCMSAgreement").Checked = True : Run(frm, "btnNext_Click")
        Ctl(Of TextBox)(frm, "txtAcademyName").Text = "등록시험학원" : Ctl(Of TextBox)(frm, "txtTel2").Text = "1111"
        Ctl(Of TextBox)(frm, "txtAddress1").Text = "서울 강남구 역삼동"
        Run(frm, "btnNext_Click")
        Ctl(Of TextBox)(frm, "txtName").Text = "김등록" : Ctl(Of TextBox)(frm, "txtJumin").Text = "800101-1234567"
        Ctl(Of TextBox)(frm, "txtMail").Text = "reg@example.com" : Ctl(Of TextBox)(frm, "txtMobile").Text = "010-1111-2222"
        Ctl(Of TextBox)(frm, "txtPwd").Text = "pw1234" : Ctl(Of TextBox)(frm, "txtRePwd").Text = "pw1234"
        Ctl(Of TextBox)(frm, "txtID").Text = id
        Return frm
    End Function

    <Fact>
    Public Sub WizardRegistersAnAcademyWithItsDefaultsRequestsAndAdministratorWhoLogsIn()
        Dim frm As frmRegister = Wizard(NewId)
        Assert.Equal(1, Answered(frm, "btnRealName_Click"))
        Assert.Equal(1, Answered(frm, "btnDuplicate_Click"))
        Ctl(Of TextBox)(frm, "txtSalesCode").Text = "SC1001"
        Assert.Equal(1, Answered(frm, "btnCheckSalesCode_Click"))
        ' Equipment: 500 cards (800,000), the reader that comes free with them, one fingerprint reader (165,000).
        Ctl(Of CheckBox)(frm, "chkIsRFcard").Checked = True : Ctl(Of CheckBox)(frm, "chkIsRFreader").Checked = True
        Ctl(Of CheckBox)(frm, "chkIsFinger").Checked = True
        Ctl(Of TextBox)(frm, "txtAutoAcount").Text = "123-45-6789" : Ctl(Of TextBox)(frm, "txtAutoName").Text = "김등록"
        Ctl(Of TextBox)(frm, "txtAutoNumber").Text = "800101"
        For i As Integer = 4 To 8
            Assert.Equal(0, Answered(frm, "btnNext_Click"))
        Next
        Assert.Equal(9, StepNum(frm))
        ' The completion text, with the id to log in with, fits its label.
        Dim done As Label = Ctl(Of Label)(frm, "lblWorking")
        Assert.True(done.Text.Contains(NewId) AndAlso TextRenderer.MeasureText(done.Text, done.Font).Width <= done.Width, done.Text)
        frm.Dispose()
        ' A new academy is in trial (N) with no SMS credit, its member limit from the first fee plan, the sales code and
        ' the name the real-name check confirmed.
        Assert.Equal("N|0|100|SC1001|김등록", Sql("SELECT CONCAT(Status, '|', SmsRemain, '|', MemberLimit, '|', SalesCode, '|', CompanyName) FROM Velsaza..Academy WHERE AdminCode='" & NewId & "'"))
        ' Its database has the default rows of a fresh per-academy schema, and no one's students.
        Dim defaults As String = "SELECT CONCAT((SELECT COUNT(*) FROM {0}..SMS), '|', (SELECT COUNT(*) FROM {0}..SMS_User), '|', (SELECT COUNT(*) FROM {0}..Permission), '|', " &
            "(SELECT COUNT(*) FROM {0}..CreditCard), '|', (SELECT COUNT(*) FROM {0}..Timetable_TimeDiv), '|', (SELECT COUNT(*) FROM {0}..Income_AccountDiv), '|', " &
            "(SELECT COUNT(*) FROM {0}..Aca_Board_Article_Header), '|', (SELECT COUNT(*) FROM {0}..Member))"
        Assert.Equal("8|3|3|6|7|11|1|0", Sql(String.Format(defaults, NewId)))
        ' The equipment and the auto-debit account are recorded as requests (status A), as 부가장비 신청 and 출금이체 신청 record them.
        Assert.Equal("AA:RF카드 500 800000,RF카드 리더기(무료) 1 0,지문인식기 1 165000", Sql("SELECT CONCAT(MIN(A.OrderStatus), MAX(A.OrderStatus), ':', " &
            "GROUP_CONCAT(CONCAT(B.GoodsTitle, ' ', B.GoodsAmount, ' ', B.GoodsPrice) ORDER BY B.GoodsTitle)) " &
            "FROM Velsaza..Academy_OrderInfo A JOIN Velsaza..Academy_OrderInfo_Detail B ON A.OrderIdx=B.OrderIdx WHERE A.AdminCode='" & NewId & "'"))
        Assert.Equal("경남은행|123-45-6789|김등록|800101", Sql("SELECT CONCAT(BankName, '|', AccountNum, '|', AccountName, '|', BirthNum) FROM Velsaza..Academy_AutoBanking WHERE AdminCode='" & NewId & "'"))
        ' The new administrator logs in to the new academy.
        Dim lg As New frmLogin
        Ctl(Of TextBox)(lg, "txtUserID").Text = NewId : Ctl(Of TextBox)(lg, "txtUserPwd").Text = "pw1234"
        Assert.Equal(0, Answered(lg, "btnLogin_Click"))
        Assert.Equal(DialogResult.OK, lg.DialogResult)
        Assert.Equal(NewId, App.GetType("Velsaza.VARS").GetField("ACADEMY_CODE").GetValue(Nothing))
    End Sub

    <Fact>
    Public Sub EachCardCountOfferedOnStep7IsPricedAsItsCount()
        Dim frm As New frmRegister
        Run(frm, "frmRegister_Load")
        Ctl(Of CheckBox)(frm, "chkIsRFcard").Checked = True
        Ctl(Of ComboBox)(frm, "cboCardNum").SelectedItem = "100장"
        Assert.Equal("200,000", Ctl(Of TextBox)(frm, "txtCardPrice").Text)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub IdNamingADatabaseIsRefusedAndAFailedRegistrationLeavesNothing()
        Dim frm As frmRegister = Wizard("velsazaguest")
        Assert.Equal(1, Answered(frm, "btnDuplicate_Click"))
        Assert.Equal(1, Answered(frm, "btnNext_Click"))
        Assert.Equal(4, StepNum(frm))
        ' A free id passes; a check that refuses its Academy row fails the registration after its database and Admin row are made.
        Ctl(Of TextBox)(frm, "txtID").Text = FailId
        Assert.Equal(1, Answered(frm, "btnDuplicate_Click"))
        Sql("ALTER TABLE Velsaza..Academy ADD CONSTRAINT RegTestFail CHECK (AdminCode <> '" & FailId & "')")
        For i As Integer = 4 To 7
            Run(frm, "btnNext_Click")
        Next
        Assert.Equal(1, Answered(frm, "btnNext_Click"))
        Assert.Equal(8, StepNum(frm))
        frm.Dispose()
        Assert.Equal("0|0|0", Sql("SELECT CONCAT((SELECT COUNT(*) FROM Velsaza..Admin WHERE id='" & FailId & "'), '|', (SELECT COUNT(*) FROM Velsaza..Academy WHERE ID='" & FailId & "'), '|', " &
            "(SELECT COUNT(*) FROM information_schema.schemata WHERE schema_name='" & FailId & "'))"))
    End Sub

    <Fact>
    Public Sub IdOutsideTheLibraryRuleIsRefusedAtTheDuplicateCheck()
        Dim frm As frmRegister = Wizard(FailId & " ")
        Assert.Equal(1, Answered(frm, "btnDuplicate_Click"))
        Assert.Equal(1, Answered(frm, "btnNext_Click"))
        Assert.Equal(4, StepNum(frm))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub RequestsFailingAfterTheAcademyIsMadeAreReportedAndTheRegistrationToldDone()
        Dim frm As frmRegister = Wizard(FailId)
        Assert.Equal(1, Answered(frm, "btnDuplicate_Click"))
        Ctl(Of TextBox)(frm, "txtAutoAcount").Text = "123-45-6789"
        For i As Integer = 4 To 7
            Run(frm, "btnNext_Click")
        Next
        Dim reports As Integer = CInt(Sql("SELECT COUNT(*) FROM Velsaza..ErrorReport WHERE Message LIKE '%RegTestRefused%'"))
        Sql("ALTER TABLE Velsaza..Academy_AutoBanking ADD CONSTRAINT RegTestRefused CHECK (AdminCode <> '" & FailId & "')")
        Try
            Assert.Equal(0, Answered(frm, "btnNext_Click"))
        Finally
            Sql("ALTER TABLE Velsaza..Academy_AutoBanking DROP CONSTRAINT RegTestRefused")
        End Try
        Assert.Equal(9, StepNum(frm))
        frm.Dispose()
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Velsaza..Admin WHERE id='" & FailId & "'")))
        Assert.Equal(reports + 1, CInt(Sql("SELECT COUNT(*) FROM Velsaza..ErrorReport WHERE Message LIKE '%RegTestRefused%'")))
    End Sub

End Class
