Imports System.Reflection
Imports Velsaza

' Faults found by use: the student search's status filter, staff rule times that a save of the user
' kept, and the demo data and new students as the program stores them. Rows the tests add carry Tag or ScrT3.
Public Class ScreenFaults3
    Implements IDisposable

    ''' <summary>
    ''' The code of the student that the class-times test registers. Dispose removes its Member,
    ''' Member_EtcInfo, Member_Subject and Member_TimeTable rows.
    ''' </summary>
    Private Const NewCode As String = "99093"

    Public Sub New()
        Login() : Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
        ' Builds ", WeekSun=0, StartSun=NULL, EndSun=NULL, …" for all seven days. Substring(2)
        ' later drops the leading ", " so the SET list is valid.
        Dim reset As String = ""
        For Each d As String In New String() {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
            reset &= ", Week" & d & "=0, Start" & d & "=NULL, End" & d & "=NULL"
        Next
        ' Besides deleting the test rows, this puts shared demo data back: the timetables of
        ' 02001–02003 are cleared, 수학 기초반 returns to '사용안함' without Subject_Timetable rows, and
        ' teacher1's rule times become NULL.
        Sql("DELETE FROM Member_Subject WHERE Code IN ('" & Code & "', '" & NewCode & "'); DELETE FROM Member WHERE Code='" & NewCode & "'; " &
            "DELETE FROM Member_EtcInfo WHERE Code='" & NewCode & "'; DELETE FROM Member_TimeTable WHERE Code IN ('" & Code & "', '" & NewCode & "'); " &
            "DELETE FROM Subject WHERE Subject='" & Tag & "'; DELETE FROM Users WHERE id='ScrT3'; DELETE FROM Velsaza..Users_Used WHERE UserID='ScrT3'; " &
            "DELETE FROM Subject_Timetable WHERE subject='수학 기초반'; DELETE FROM TimeTable WHERE timediv='" & Tag & "'; " &
            "UPDATE Subject SET SubjectTime='사용안함' WHERE Subject='수학 기초반'; " &
            "UPDATE Member_TimeTable SET " & reset.Substring(2) & " WHERE Code IN ('02001', '02002', '02003'); UPDATE Users SET a_in_rule=NULL, a_out_rule=NULL WHERE id='teacher1'")
    End Sub

    ''' <summary>
    ''' Collects each row's Text, its first column, so that Assert.Contains can look for a student
    ''' code.
    ''' </summary>
    Private Shared Function Codes(ByVal lv As ListView) As List(Of String)
        Dim found As New List(Of String)
        For Each i As ListViewItem In lv.Items
            found.Add(i.Text)
        Next
        Return found
    End Function

    <Fact>
    Public Sub StudentSearchFiltersByTheChosenStatus()
        Dim frm As New frmMemberInfo
        Dim cbo As ComboBox = Ctl(Of ComboBox)(frm, "cboSearchMemberDiv")
        ' A shared method (Invoke with a Nothing target) fills the status filter. Its result is
        ' the starting filter under which both 02001 and 02003 are listed.
        App.GetType("Velsaza.COMMONFUNCTION").GetMethod("fnSetComboMemberStatus").Invoke(Nothing, New Object() {cbo, 1, True})
        ' The load handler is not run, so the form's isLoaded flag is set by hand before the
        ' search is called directly.
        frm.GetType().GetField("isLoaded", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, True)
        Run(frm, "UpdateMemberSearch")
        Assert.Contains("02001", Codes(Ctl(Of ListView)(frm, "lvSearch")))
        Assert.Contains("02003", Codes(Ctl(Of ListView)(frm, "lvSearch")))
        ' Index 0 is a status that 02001 has and 02003 lacks: after it is chosen, 02001 stays in
        ' the list and 02003 drops out.
        cbo.SelectedIndex = 0
        Run(frm, "UpdateMemberSearch")
        Assert.Contains("02001", Codes(Ctl(Of ListView)(frm, "lvSearch")))
        Assert.DoesNotContain("02003", Codes(Ctl(Of ListView)(frm, "lvSearch")))
    End Sub

    <Fact>
    Public Sub RuleTimesSurviveASaveOfTheStaffUser()
        Dim add As New frmUserAdd2
        Run(add, "frmUserAdd2_Load")
        Ctl(Of TextBox)(add, "txtName").Text = Tag
        Ctl(Of TextBox)(add, "txtID").Text = "ScrT3"
        Ctl(Of TextBox)(add, "txtPwd").Text = "pw12"
        Ctl(Of TextBox)(add, "txtRePwd").Text = "pw12"
        ' Creates staff user ScrT3 through the add screen, so that it appears in the rule-time
        ' list.
        Run(add, "btnOK_Click")

        Dim rule As New frmUserAttendRuleTime
        Run(rule, "GetList")
        Dim lv As ListView = Ctl(Of ListView)(rule, "lvList")
        Dim handle As IntPtr = lv.Handle ' the list's handle, which its items' selection needs
        For Each item As ListViewItem In lv.Items
            If item.Text = "ScrT3" Then item.Selected = True
        Next
        Ctl(Of CheckBox)(rule, "chkIn").Checked = True : Ctl(Of CheckBox)(rule, "chkOut").Checked = True
        ' 9 and 18.5 hours after midnight are 09:00 and 18:30, the texts expected below in columns
        ' 2 and 4.
        Ctl(Of DateTimePicker)(rule, "dtpIn").Value = Today.AddHours(9)
        Ctl(Of DateTimePicker)(rule, "dtpOut").Value = Today.AddHours(18.5)
        Run(rule, "btnSave_Click")

        Dim edit As New frmUserAdd2
        ' ActionCode 1 with UserId opens ScrT3 for editing. It is saved without changes, and the
        ' rule times set above must survive that save.
        edit.ActionCode = 1 : edit.UserId = "ScrT3"
        Run(edit, "frmUserAdd2_Load")
        Run(edit, "btnOK_Click")
        ' Reloads the same ListView, so lv and its handle stay valid for the lookup below.
        Run(rule, "GetList")
        Dim row As ListViewItem = ItemsWith(lv.Items, 0, "ScrT3")(0)
        Assert.Equal("09:00", row.SubItems(2).Text)
        Assert.Equal("18:30", row.SubItems(4).Text)
    End Sub

    <Fact>
    Public Sub StudentMovesIntoTheDemoClass()
        AddStudent()
        ' The source subject has an empty group, as frmSubjectAdd2 leaves it in ScreenFaults2.
        Sql("INSERT INTO Subject(Subject, Status, s_group) VALUES('" & Tag & "', '진행', ''); " &
            "INSERT INTO Member_Subject(Code, Status, Subject, PayDate) VALUES(" & Code & ", '정상', '" & Tag & "', GETDATE())")
        Dim frm As New frmMemberSubjectMove
        frm.MemberCode = CStr(Code)
        frm.SourceSubjectIdx = CInt(Sql("SELECT No FROM Member_Subject WHERE Code=" & Code))
        Run(frm, "frmMemberSubjectMove_Load")
        Ctl(Of ComboBox)(frm, "cboTargetSubject").SelectedItem = "수학 기초반"
        Answered(frm, "btnOK_Click", DialogResult.Yes)
        Assert.Equal("수학 기초반", CStr(Sql("SELECT Subject FROM Member_Subject WHERE Code=" & Code)))
    End Sub

    <Fact>
    Public Sub DemoStaffUserOpensAndSavesUnchanged()
        Dim frm As New frmUserAdd2
        ' The screen's own error reports (other test assemblies report at the same time).
        Dim count As String = "SELECT COUNT(*) FROM Velsaza..ErrorReport WHERE Sender='" & frm.Text & "'"
        ' The count is taken before the screen runs, so only reports raised by this test make it
        ' differ.
        Dim reports As Integer = CInt(Sql(count))
        ' Snapshot for the Finally block. SQL Server's CONCAT turns NULL into an empty string, so
        ' a NULL field is written back as ''.
        Dim before As Object = Sql("SELECT CONCAT(a_in, '|', a_out, '|', enddate) FROM Users WHERE id='teacher1'")
        Try
            frm.ActionCode = 1 : frm.UserId = "teacher1"
            Run(frm, "frmUserAdd2_Load")
            Run(frm, "btnOK_Click")
            Assert.Equal(reports, CInt(Sql(count)))
            ' The demo values teacher1 carries must come back unchanged after an unedited save.
            Assert.Equal("선생님|010-3333-0001", CStr(Sql("SELECT CONCAT(teacherdiv, '|', mobile) FROM Users WHERE id='teacher1'")))
            ' 음력 chosen and saved opens as 음력 again.
            Ctl(Of ComboBox)(frm, "cboLunar").Text = "음력"
            Run(frm, "btnOK_Click")
            Dim again As New frmUserAdd2
            again.ActionCode = 1 : again.UserId = "teacher1"
            Run(again, "frmUserAdd2_Load")
            Assert.Equal("음력", Ctl(Of ComboBox)(again, "cboLunar").Text)
        Finally
            ' lunar is reset unconditionally, because the test saves it as 음력.
            Sql("UPDATE Users SET lunar='양력' WHERE id='teacher1'")
            If Not IsDBNull(before) Then
                ' The three parts come back in CONCAT order: a_in, a_out, enddate.
                Dim v() As String = CStr(before).Split("|"c)
                Sql("UPDATE Users SET a_in='" & v(0) & "', a_out='" & v(1) & "', enddate='" & v(2) & "' WHERE id='teacher1'")
            End If
        End Try
    End Sub

    <Fact>
    Public Sub ClassTimesReachDemoAndNewlyRegisteredStudents()
        Dim register As MethodInfo = App.GetType("Velsaza.COMMONFUNCTION").GetMethod("CallMemberRegisterData")
        ' Registers NewCode through the program's own registration routine, which must report
        ' success. A student added this way is then expected to receive class times, like the demo
        ' student.
        Assert.True(CBool(register.Invoke(Nothing, New Object() {NewCode, "정상", Tag, "", "", "남자", 0, "", "양력", "", "010-7171-0093", "", "",
                                                               "", "", "", -1, "", "", "", "", "", "", "", "", "", "", Now, "", "", "", False})))
        ' Enrolls the new student in 수학 기초반 and gives that subject the Tag timetable: one Monday
        ' period, 14:00–15:30.
        Sql("INSERT INTO Member_Subject(Code, Status, Subject) VALUES('" & NewCode & "', '정상', '수학 기초반'); " &
            "INSERT INTO TimeTable(timediv, timeorder, timestart, timeend) VALUES('" & Tag & "', 0, '1900-01-01 14:00', '1900-01-01 15:30'); " &
            "UPDATE Subject SET SubjectTime='" & Tag & "' WHERE Subject='수학 기초반'; " &
            "INSERT INTO Subject_Timetable(subject, d_weekday, d_timetable) VALUES('수학 기초반', '월요일', 1)")
        Dim frm As New frmStaList
        frm.StaDiv = frmStaList.StaKind.AttendRule
        Run(frm, "frmStaList_Load")
        ' With the AttendRule kind loaded, the action pushes class times into Member_TimeTable.
        Run(frm, "btnAction_Click")
        For Each c As String In New String() {"02001", NewCode}
            Assert.True(CBool(Sql("SELECT WeekMon FROM Member_TimeTable WHERE Code='" & c & "'")))
            ' StartMon is a datetime, so only its HH:mm is compared.
            Assert.Equal("14:00", CDate(Sql("SELECT StartMon FROM Member_TimeTable WHERE Code='" & c & "'")).ToString("HH:mm"))
        Next
    End Sub

    <Fact>
    Public Sub RuleScreenSavesOnlyTheTimesItsBoxesKeep()
        ' 사용자 규정 시간: teacher1 with 출근 확인 ticked at 08:30 and 퇴근 확인 clear is measured on arrival only, and
        ' 로그인시 출근 처리 / 로그아웃시 퇴근 처리 (a_in_check / a_out_check) stay as 사용자 설정 saved them.
        Dim rule As New frmUserAttendRuleTime
        Run(rule, "GetList")
        ' Reading Handle creates the list's window; selecting an item needs it.
        Dim handle As IntPtr = Ctl(Of ListView)(rule, "lvList").Handle
        ItemsWith(Ctl(Of ListView)(rule, "lvList").Items, 0, "teacher1")(0).Selected = True
        Ctl(Of CheckBox)(rule, "chkIn").Checked = True
        Ctl(Of DateTimePicker)(rule, "dtpIn").Value = Today.AddHours(8.5)
        Ctl(Of CheckBox)(rule, "chkOut").Checked = False
        Run(rule, "btnSave_Click")
        ' "08:30||0" means the in rule is 08:30 and the out rule is empty because chkOut is clear
        ' (CONCAT makes NULL empty). The 0 means both check flags are non-NULL and zero, since a
        ' NULL in the sum would print nothing.
        Assert.Equal("08:30||0", CStr(Sql("SELECT CONCAT(a_in_rule, '|', a_out_rule, '|', a_in_check + a_out_check) FROM Users WHERE id='teacher1'")))
    End Sub
End Class
