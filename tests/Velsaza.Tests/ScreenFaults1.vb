Imports System.IO
Imports System.Reflection
Imports Velsaza

' Faults found by use in the screens (issue 24, items 1-7), each through the screen's own handlers. A dialog the
' screen opens modally is answered from Application.Idle, as a user would answer it.
Public Class ScreenFaults1
    Implements IDisposable

    Private ReadOnly OldPermission As Object
    Private ReadOnly OldHomepage As Object

    Public Sub New()
        Login() : CleanUp() : CleanUpMine()
        OldPermission = Sql("SELECT permission FROM Users WHERE id='teacher1'")
        OldHomepage = Sql("SELECT Homepage FROM Velsaza..Academy WHERE AdminCode='DemoAcademy'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("UPDATE Users SET permission=" & If(IsDBNull(OldPermission), "NULL", "'" & CStr(OldPermission) & "'") & " WHERE id='teacher1'; " &
            "UPDATE Velsaza..Academy SET Homepage='" & CStr(OldHomepage) & "' WHERE AdminCode='DemoAcademy'")
        Login() : CleanUp() : CleanUpMine()
    End Sub

    Private Sub CleanUpMine()
        Sql("DELETE FROM Member_Subject WHERE Code=" & Code & "; DELETE FROM Member_TimeTable WHERE Code=" & Code & "; " &
            "DELETE FROM Subject WHERE Subject='" & Tag & "'; DELETE FROM Subject_Timetable WHERE subject='" & Tag & "'; " &
            "DELETE FROM TimeTable WHERE timediv='" & Tag & "'; DELETE FROM SMS WHERE SmsDiv='" & Tag & "'; DELETE FROM Users_Attend WHERE AttendResult='" & Tag & "'")
    End Sub

    Private Shared Function Var(ByVal name As String) As FieldInfo
        Return App.GetType("Velsaza.VARS").GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    ''' <summary>Runs a handler that shows a dialog of type T modally; answer gets the dialog once it is up.</summary>
    Private Shared Sub WithDialog(Of T As Form)(ByVal target As Object, ByVal handler As String, ByVal answer As Action(Of T))
        Dim idle As EventHandler = Nothing
        idle = Sub(s, e)
                   Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                   If dlg Is Nothing OrElse Not dlg.Visible Then Exit Sub
                   RemoveHandler Application.Idle, idle
                   answer(dlg)
               End Sub
        AddHandler Application.Idle, idle
        Try
            Run(target, handler)
        Finally
            RemoveHandler Application.Idle, idle
        End Try
    End Sub

    <Fact>
    Public Sub StaffAttendanceIsListedAndManualEntryWithNoRowIsForTheLoggedInUser()
        Sql("INSERT INTO Users_Attend(Id, Attend, AttendDiv, AttendResult) VALUES('teacher1', GETDATE(), 0, '" & Tag & "')")
        Dim frm As New frmStaList
        frm.StaDiv = frmStaList.StaKind.UserAttend
        Run(frm, "frmStaList_Load")
        Assert.Contains(Ctl(Of ListView)(frm, "lvList").Items.Cast(Of ListViewItem)(), Function(i) i.SubItems(4).Text = Tag)
        Dim userId As String = Nothing
        WithDialog(Of frmUserAttendCheck)(frm, "btnAction_Click", Sub(d)
                                                                       userId = d.UserId
                                                                       d.DialogResult = DialogResult.Cancel
                                                                   End Sub)
        Assert.Equal("demoadmin", userId)
    End Sub

    <Fact>
    Public Sub RuleTimesAreRebuiltFromTheClassTimetable()
        AddStudent()
        Sql("INSERT INTO Subject(Subject, SubjectTime) VALUES('" & Tag & "', '" & Tag & "'); " &
            "INSERT INTO TimeTable(timediv, timeorder, timestart, timeend) VALUES('" & Tag & "', 0, '2000-01-01 14:00', '2000-01-01 15:30'); " &
            "INSERT INTO Subject_Timetable(subject, d_weekday, d_timetable) VALUES('" & Tag & "', '월요일', 1); " &
            "INSERT INTO Member_Subject(Code, Status, Subject) VALUES(" & Code & ", '정상', '" & Tag & "'); INSERT INTO Member_TimeTable(Code) VALUES(" & Code & ")")
        Dim frm As New frmStaList
        frm.StaDiv = frmStaList.StaKind.AttendRule
        Run(frm, "frmStaList_Load")
        Run(frm, "btnAction_Click")
        Assert.True(CBool(Sql("SELECT WeekMon FROM Member_TimeTable WHERE Code=" & Code)))
        Assert.Equal("14:00", CDate(Sql("SELECT StartMon FROM Member_TimeTable WHERE Code=" & Code)).ToString("HH:mm"))
    End Sub

    <Fact>
    Public Sub AutoMessageWithoutARowIsAddedWithItsSendTimeCode()
        Dim frm As New frmNewAutoSmsMessageEdit
        frm.SmsDiv = Tag
        Run(frm, "frmNewAutoSmsMessageEdit_Load")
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
        Sql("INSERT INTO Permission(p_name, p_level, p_sms, p_excel) VALUES('" & Tag & "', -1, 0, 1); UPDATE Users SET permission='" & Tag & "' WHERE id='teacher1'")
        Var("LOGIN_USER_ID").SetValue(Nothing, "teacher1")
        Run(New frmMainMDI, "LoadUserPermission")
        Assert.False(CBool(Var("PERMIT_SMS").GetValue(Nothing)))
        Assert.True(CBool(Var("PERMIT_EXCEL").GetValue(Nothing)))
        Assert.Equal(-1, CInt(Var("PERMIT_LEVEL").GetValue(Nothing)))
        Login()
        Run(New frmMainMDI, "LoadUserPermission")
        Assert.True(CBool(Var("PERMIT_SMS").GetValue(Nothing)))
    End Sub

    <Fact>
    Public Sub AcademyHomepageIsTheOneTheSettingsSave()
        Sql("UPDATE Velsaza..Academy SET Homepage='http://menu-tests.example/' WHERE AdminCode='DemoAcademy'")
        Run(New frmMainMDI, "LoadAcademyConfig")
        Assert.Equal("http://menu-tests.example/", CStr(Var("ACADEMY_HOMEPAGE").GetValue(Nothing)))
    End Sub

    <Fact>
    Public Sub DueListLooksAheadTheDaysTheComboNames()
        AddStudent()
        Sql("INSERT INTO Member_Subject(Code, Status, Subject, PayDate) VALUES(" & Code & ", '정상', '" & Tag & "', DATEADD(dd, 6, GETDATE()))")
        Dim frm As New frmMemberInfo2
        Ctl(Of ComboBox)(frm, "cboOptionDay").SelectedIndex = 2
        frm.GetType().GetField("FormLoadComplete", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, True)
        Run(frm, "UpdateMemberListAll")
        Assert.Contains(Ctl(Of ListView)(frm, "lvMember1").Items.Cast(Of ListViewItem)(), Function(i) i.Text = CStr(Code))
    End Sub

    <Fact>
    Public Sub RegisterMailButtonSendsTheProgramsMail()
        AddStudent("Email='scr1.student@example.test'")
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("MAIL_DIR"), "new")
        Dim frm As New frmMemberSearch
        Run(frm, "frmMemberSearch_Load")
        Ctl(Of ListView)(frm, "lvMember").Items.Cast(Of ListViewItem)().First(Function(i) i.Text = CStr(Code)).Checked = True
        WithDialog(Of frmSendMail)(frm, "ucEmailSend_Click", Sub(d)
                                                               Ctl(Of TextBox)(d, "txtMailSender").Text = "office@example.test"
                                                               Ctl(Of TextBox)(d, "txtMailTitle").Text = Tag
                                                               Run(d, "btnOK_Click")
                                                           End Sub)
        Assert.Contains(Directory.GetFiles(folder).Select(Function(f) File.ReadAllText(f)),
                        Function(t) t.Contains("Subject: " & Tag) AndAlso t.Contains("scr1.student@example.test"))
    End Sub
End Class
