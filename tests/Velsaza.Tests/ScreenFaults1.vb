Imports System.IO
Imports System.Reflection
Imports Velsaza

' Faults found by use in the screens (사용자 설정's card box among them), each through the screen's own
' handlers. A dialog the screen opens modally is answered from Application.Idle, as a user would answer it.
Public Class ScreenFaults1
    Implements IDisposable

    ''' <summary>
    ''' OldPermission holds teacher1's permission column as the constructor read it, possibly
    ''' DBNull, so that Dispose can write it back after the permission-group test changes it.
    ''' </summary>
    Private ReadOnly OldPermission As Object
    ' The settings test's own academy (the settings save an academy's details whole), on the demo academy's database.
    Private Const HomeAcademy As String = "HomepageT"

    Public Sub New()
        ' CleanUpMine covers the tables only these tests write to, on top of the shared CleanUp.
        Login() : CleanUp() : CleanUpMine()
        OldPermission = Sql("SELECT permission FROM Users WHERE id='teacher1'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' DBNull is written back as SQL NULL and any other value quoted. The HomepageT row is
        ' removed too.
        Sql("UPDATE Users SET permission=" & If(IsDBNull(OldPermission), "NULL", "'" & CStr(OldPermission) & "'") & " WHERE id='teacher1'; " &
            "DELETE FROM Velsaza..Academy WHERE AdminCode='" & HomeAcademy & "'")
        ' Login runs again because tests here point ACADEMY_CODE or LOGIN_USER_ID elsewhere, and
        ' those statics outlive the test.
        Login() : CleanUp() : CleanUpMine()
    End Sub

    Private Sub CleanUpMine()
        Sql("DELETE FROM Member_Subject WHERE Code=" & Code & "; " &
            "DELETE FROM SMS WHERE SmsDiv='" & Tag & "'; DELETE FROM Users_Attend WHERE AttendResult='" & Tag & "'")
    End Sub

    ''' <summary>
    ''' Var reads a VARS static by name, public or not. An unknown name gives Nothing, so a typo
    ''' fails at GetValue or SetValue.
    ''' </summary>
    Private Shared Function Var(ByVal name As String) As FieldInfo
        Return App.GetType("Velsaza.VARS").GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    ' The dialog type being waited for, the method that answers it, and what an answer read.
    Private DialogType As Type
    ''' <summary>
    ''' These fields carry state from WithDialog to AnswerDialog, which Application.Idle calls with
    ''' only sender and e; UserId keeps what CancelAttendCheck read.
    ''' </summary>
    Private Answer As [Delegate]
    Private UserId As String

    ''' <summary>Runs a handler that shows a dialog of type T modally; answer gets the dialog once it is up.</summary>
    Private Sub WithDialog(Of T As Form)(ByVal target As Object, ByVal handler As String, ByVal answer As Action(Of T))
        DialogType = GetType(T) : Me.Answer = answer
        ' Idle fires while the modal dialog's message loop waits, so the answer runs even though
        ' Run blocks until the dialog closes.
        AddHandler Application.Idle, AddressOf AnswerDialog
        Try
            Run(target, handler)
        Finally
            ' Finally unhooks even if the dialog never appeared or the handler threw, so no later
            ' test gets answered. Removing a handler that AnswerDialog already removed does
            ' nothing.
            RemoveHandler Application.Idle, AddressOf AnswerDialog
        End Try
    End Sub

    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        For Each dlg As Form In Application.OpenForms
            If DialogType.IsInstanceOfType(dlg) Then
                ' A dialog that exists but is not yet shown ends this Idle call, and it is tried
                ' again on the next one.
                If Not dlg.Visible Then Exit Sub
                ' The handler unhooks itself before answering, so an answer that closes the dialog
                ' and pumps messages cannot run twice.
                RemoveHandler Application.Idle, AddressOf AnswerDialog
                Answer.DynamicInvoke(dlg)
                Exit Sub
            End If
        Next
    End Sub

    Private Sub CancelAttendCheck(ByVal d As frmUserAttendCheck)
        UserId = d.UserId
        d.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub CloseCardDialog(ByVal d As frmMemberCardModify)
        Ctl(Of Button)(d, "btnClose").PerformClick()
    End Sub

    <Fact>
    Public Sub StaffCardBoxShowsTheCardAfterTheCardDialog()
        Dim frm As New frmUserAdd2
        frm.ActionCode = 1 : frm.UserId = "teacher1"
        Run(frm, "frmUserAdd2_Load")
        WithDialog(Of frmMemberCardModify)(frm, "btnCardModify_Click", AddressOf CloseCardDialog)
        Assert.Equal("1000 0101", Ctl(Of TextBox)(frm, "txtEducard").Text)
    End Sub

    Private Sub CancelBulkAttend(ByVal d As frmMemberAttendCheck)
        d.DialogResult = DialogResult.Cancel
    End Sub

    <Fact>
    Public Sub CancelledBulkAttendanceIsNotLoggedAsDone()
        Dim frm As New frmMemberInfo
        ' The attendance tab is selected and a checked row is built by hand, with the student code
        ' in its sixth column, so the bulk handler has one student without loading the list.
        Ctl(Of TabControl)(frm, "tabList").SelectedTab = Ctl(Of TabPage)(frm, "tabAttendList")
        Dim item As ListViewItem = Ctl(Of ListView)(frm, "lvAttendList").Items.Add(Tag)
        item.SubItems.AddRange(New String() {"", "", "", "", CStr(Code)})
        item.Checked = True
        Dim count As String = "SELECT COUNT(*) FROM AddWorking WHERE Working='일괄 수동 출석 체크'"
        ' Earlier entries may exist, so the count is taken first; cancelling must leave it
        ' unchanged.
        Dim before As Integer = CInt(Sql(count))
        WithDialog(Of frmMemberAttendCheck)(frm, "ucMemberAttend_Click", AddressOf CancelBulkAttend)
        Assert.Equal(before, CInt(Sql(count)))
    End Sub

    <Fact>
    Public Sub CardCheckRefusesACardAnotherStudentUses()
        AddStudent("Jumin=''")
        ' The old DO_NOT_AUTH_CARD value is restored in Finally, so the change stays inside this
        ' test.
        Dim cardCheck As Object = Var("DO_NOT_AUTH_CARD").GetValue(Nothing)
        Var("DO_NOT_AUTH_CARD").SetValue(Nothing, True)
        Try
            Dim frm As New frmMemberCardModify
            frm.MemberCode = CStr(Code)
            Run(frm, "frmMemberCardModify_Load")
            ' 이서연's card.
            Ctl(Of TextBox)(frm, "txtEducard").Text = "1000 0002"
            ' One message box is expected, and EduCard must stay empty. ISNULL makes a NULL column
            ' read as empty too.
            Assert.Equal(1, Answered(frm, "btnOk_Click"))
            Assert.Equal("", Sql("SELECT ISNULL(EduCard, '') FROM Member WHERE Code=" & Code).ToString)
        Finally
            Var("DO_NOT_AUTH_CARD").SetValue(Nothing, cardCheck)
        End Try
    End Sub

    ''' <summary>
    ''' The subject is Tag, so Mails can find the sent mail by its Subject line.
    ''' </summary>
    Private Sub SendMail(ByVal d As frmSendMail)
        Ctl(Of TextBox)(d, "txtMailSender").Text = "office@example.test"
        Ctl(Of TextBox)(d, "txtMailTitle").Text = Tag
        Run(d, "btnOK_Click")
    End Sub

    <Fact>
    Public Sub StaffAttendanceIsListedAndManualEntryWithNoRowIsForTheLoggedInUser()
        ' A tagged Users_Attend row for teacher1 gives the list a row, looked for in column 4.
        Sql("INSERT INTO Users_Attend(Id, Attend, AttendDiv, AttendResult) VALUES('teacher1', GETDATE(), 0, '" & Tag & "')")
        Dim frm As New frmStaList
        frm.StaDiv = frmStaList.StaKind.UserAttend
        Run(frm, "frmStaList_Load")
        Assert.NotEmpty(ItemsWith(Ctl(Of ListView)(frm, "lvList").Items, 4, Tag))
        ' The check dialog is cancelled once its UserId is read, which is expected to be the
        ' logged-in demoadmin.
        WithDialog(Of frmUserAttendCheck)(frm, "btnAction_Click", AddressOf CancelAttendCheck)
        Assert.Equal("demoadmin", UserId)
    End Sub

    <Fact>
    Public Sub AutoMessageWithoutARowIsAddedWithItsSendTimeCode()
        Dim frm As New frmNewAutoSmsMessageEdit
        frm.SmsDiv = Tag
        Run(frm, "frmNewAutoSmsMessageEdit_Load")
        ' Index 3 is saved as SendTime 3, and reopening the form shows that index's text.
        Ctl(Of ComboBox)(frm, "cboSendTime").SelectedIndex = 3
        Ctl(Of TextBox)(frm, "txtSendText").Text = "[학생] 보강 " & Tag
        Run(frm, "btnOK_Click")
        Assert.Equal(3, CInt(Sql("SELECT SendTime FROM SMS WHERE SmsDiv='" & Tag & "'")))
        Dim again As New frmNewAutoSmsMessageEdit
        again.SmsDiv = Tag
        Run(again, "frmNewAutoSmsMessageEdit_Load")
        Assert.Equal("당일 오후 1시 발송", Ctl(Of ComboBox)(again, "cboSendTime").Text)
    End Sub

    <Fact>
    Public Sub StaffUserGetsTheFlagsOfTheirPermissionGroup()
        ' The group has level -1, SMS off and Excel on. teacher1 joins it and becomes
        ' LOGIN_USER_ID before LoadUserPermission reads the flags.
        Sql("INSERT INTO Permission(p_name, p_level, p_sms, p_excel) VALUES('" & Tag & "', -1, 0, 1); UPDATE Users SET permission='" & Tag & "' WHERE id='teacher1'")
        Var("LOGIN_USER_ID").SetValue(Nothing, "teacher1")
        Run(New frmMainMDI, "LoadUserPermission")
        Assert.False(CBool(Var("PERMIT_SMS").GetValue(Nothing)))
        Assert.True(CBool(Var("PERMIT_EXCEL").GetValue(Nothing)))
        Assert.Equal(-1, CInt(Var("PERMIT_LEVEL").GetValue(Nothing)))
        ' After Login, loading again turns PERMIT_SMS back on, so the flags are not carried over
        ' from the previous user.
        Login()
        Run(New frmMainMDI, "LoadUserPermission")
        Assert.True(CBool(Var("PERMIT_SMS").GetValue(Nothing)))
    End Sub

    <Fact>
    Public Sub AcademyHomepageIsTheOneTheSettingsSave()
        ' Saving the settings writes an academy's details whole, so a separate HomepageT row keeps
        ' DemoAcademy's row as it was.
        Sql("INSERT INTO Velsaza..Academy(AdminCode, ID, Aca_Name, tel, Status) VALUES('" & HomeAcademy & "', 'demoadmin', '" & Tag & "', '02-123-4567', 'B')")
        Var("ACADEMY_CODE").SetValue(Nothing, HomeAcademy)
        Var("IS_ADMIN_USER").SetValue(Nothing, True)
        ' LastAddress is cleared so the assertion sees only what this test's click opens.
        Global.InternetExplorer.Application.LastAddress = ""
        ' 환경 설정: the homepage typed in and saved (확인).
        Dim cfg As New frmAcaConfiguration
        Run(cfg, "frmAcaConfiguration_Load")
        Ctl(Of TextBox)(cfg, "txtHomepage").Text = "http://menu-tests.example/"
        Run(cfg, "btnOK_Click")
        Assert.Equal(DialogResult.OK, cfg.DialogResult)
        ' The main window as it starts, then 도움말 > 학원 홈페이지.
        Dim main As New frmMainMDI
        ' LoadAcademyConfig runs before the menu click, as at start-up, so the homepage comes from
        ' what was saved.
        Run(main, "LoadAcademyConfig")
        Run(main, "mnuAcaHP_Click")
        Assert.Equal("http://menu-tests.example/", Global.InternetExplorer.Application.LastAddress)
    End Sub

    <Fact>
    Public Sub HelpMenuOpensTheManual()
        Global.InternetExplorer.Application.LastAddress = ""
        ' 도움말 > 도움말 (F1).
        Run(New frmMainMDI, "mnuHelp_Click")
        Assert.Equal("http://manual.school-service.example/", Global.InternetExplorer.Application.LastAddress)
    End Sub

    <Fact>
    Public Sub DueListLooksAheadTheDaysTheComboNames()
        AddStudent()
        Sql("INSERT INTO Member_Subject(Code, Status, Subject, PayDate) VALUES(" & Code & ", '정상', '" & Tag & "', DATEADD(dd, 6, GETDATE()))")
        Dim frm As New frmMemberInfo2
        Ctl(Of ComboBox)(frm, "cboOptionDay").SelectedIndex = 2
        ' FormLoadComplete is forced true without running the load, so UpdateMemberListAll runs as
        ' it would after the form has loaded.
        frm.GetType().GetField("FormLoadComplete", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, True)
        Run(frm, "UpdateMemberListAll")
        Assert.NotEmpty(ItemsWith(Ctl(Of ListView)(frm, "lvMember1").Items, 0, CStr(Code)))
    End Sub

    <Fact>
    Public Sub RegisterMailButtonSendsTheProgramsMail()
        AddStudent("Email='scr1.student@example.test'")
        Dim frm As New frmMemberSearch
        Run(frm, "frmMemberSearch_Load")
        ' Index 0 throws if the test student is missing from the search list. Checking the student
        ' sends the mail to their address.
        ItemsWith(Ctl(Of ListView)(frm, "lvMember").Items, 0, CStr(Code))(0).Checked = True
        WithDialog(Of frmSendMail)(frm, "ucEmailSend_Click", AddressOf SendMail)
        Assert.NotEmpty(Mails("Subject: " & Tag, "scr1.student@example.test"))
    End Sub
End Class
