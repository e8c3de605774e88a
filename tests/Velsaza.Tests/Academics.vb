Imports System.Data.SqlClient
Imports System.Reflection
Imports Velsaza

' The list windows of the academy-work, student and study menus (frmAcademics.*.vb) with the dialogs they
' open, against the demo academy (DemoAcademy). Each test removes what it adds.
Public Class AcademicsTests
    Implements IDisposable

    ''' <summary>
    ''' The program's assembly, reached through a type the tests reference; every reflection lookup
    ''' in this class starts here, so the tests can reach the program's modules and non-public
    ''' members by name.
    ''' </summary>
    Private Shared ReadOnly App As [Assembly] = GetType(frmMainMDI).Assembly
    ''' <summary>
    ''' Marker written into a text column of each row a test inserts. Dispose deletes by it, so rows
    ''' left behind by an earlier run that stopped midway are removed as well.
    ''' </summary>
    Private Const Tag As String = "Academics.Tests"

    ''' <summary>
    ''' Writes a static field, public or not, of the type named "Velsaza." plus the module name. An
    ''' unknown field name makes GetField return Nothing, and the test then fails with a
    ''' NullReferenceException on SetValue.
    ''' </summary>
    Private Shared Sub SetVar(ByVal moduleName As String, ByVal name As String, ByVal value As Object)
        App.GetType("Velsaza." & moduleName).GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, value)
    End Sub

    ''' <summary>
    ''' Connects with the program's own DBCONN.ConnectionString (the parameterless overload), so it
    ''' reaches the database that the fields set in New select. ExecuteScalar returns the first
    ''' column of the first row, or Nothing when the batch returns no rows.
    ''' </summary>
    Private Shared Function Sql(ByVal text As String) As Object
        Dim cs As String = CStr(App.GetType("Velsaza.DBCONN").GetMethod("ConnectionString", Type.EmptyTypes).Invoke(Nothing, Nothing))
        Using cn As New SqlConnection(cs)
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Calls a private instance event handler as if its event had fired, with a Nothing sender and
    ''' EventArgs.Empty. The handler must take exactly two parameters, and an exception it throws
    ''' comes back wrapped in a TargetInvocationException.
    ''' </summary>
    Private Shared Sub Run(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' VB exposes WithEvents controls as properties, so the property is tried first. The field
    ''' lookup is the fallback for other members.
    ''' </summary>
    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        Dim prop As PropertyInfo = target.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If prop IsNot Nothing Then Return prop.GetValue(target)
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.FlattenHierarchy).GetValue(target)
    End Function

    ''' <summary>The shown rows of a list window after its query ran.</summary>
    Private Shared Function Rows(ByVal frm As frmAcademicsList) As DataRowCollection
        ' UpdateList reruns the window's query. ListTable is looked up on frmAcademicsList itself,
        ' because GetField on the derived window's type does not return the base class's private
        ' fields.
        frm.UpdateList()
        Return CType(GetType(frmAcademicsList).GetField("ListTable", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DataTable).Rows
    End Function

    ''' <summary>
    ''' xUnit builds a new instance for each test. The program's globals are pointed at the demo
    ''' academy and user before the first Sql call, and Dispose then clears any tagged rows an
    ''' earlier run left.
    ''' </summary>
    Public Sub New()
        SetVar("VARS", "ACADEMY_CODE", "DemoAcademy")
        SetVar("DBCONN", "dbconnName", "DemoAcademy")
        SetVar("VARS", "LOGIN_USER_ID", "demoadmin")
        SetVar("VARS", "LOGIN_USER_NAME", "데모 원장")
        Dispose()
    End Sub

    ''' <summary>
    ''' A single batch deletes by Tag in each table these tests write to. Member rows are kept and
    ''' only their WebID is reset, since the linking test changes an existing student.
    ''' Member_Schedule is matched with LIKE because the diary test writes Tag followed by " 1" and
    ''' " 2".
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM Schedule WHERE sch_title='" & Tag & "'; DELETE FROM Member_Counsel WHERE c_counsel='" & Tag & "'; " &
            "DELETE FROM Member_Example WHERE ExampleName='" & Tag & "'; DELETE FROM Homepage_Message WHERE Title='" & Tag & "'; " &
            "DELETE FROM Users_BizLog WHERE bizcontents='" & Tag & "'; DELETE FROM Users WHERE id='" & Tag & "'; DELETE FROM Member_License WHERE LicenseTitle='" & Tag & "'; " &
            "DELETE FROM Member_Schedule WHERE ScheduleContents LIKE '" & Tag & "%'; UPDATE Member SET WebID=NULL WHERE WebID='" & Tag & "'")
    End Sub

    <Fact>
    Public Sub ScheduleListShowsOpenScheduleAndRemovesIt()
        Sql("INSERT INTO Schedule(sch_div, sch_title, sch_date, id, idopen) VALUES('일정', '" & Tag & "', GETDATE(), 'teacher1', 1)")
        Dim frm As New frmScheduleManager
        ' Assert.Single fails unless exactly one shown row carries Tag in its title column.
        Dim r As DataRow = Assert.Single(RowsWith(Rows(frm), "제목", Tag))
        Assert.Equal("teacher1", r("작성자").ToString)
        ' DeleteRow is looked up on the window's base type and invoked with the listed row. The
        ' count that follows checks that the row is gone from the table, not just from the list.
        frm.GetType().BaseType.GetMethod("DeleteRow", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {r})
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Schedule WHERE sch_title='" & Tag & "'")))
    End Sub

    <Fact>
    Public Sub OrderedWorkIsAcknowledgedByItsReceiver()
        Sql("INSERT INTO Users_BizLog(id, bizdiv, bizid, bizdate, bizcontents, bizrecogn) VALUES('teacher1', '업무 지시', 'demoadmin', GETDATE(), '" & Tag & "', '미수신')")
        ' The receiver's dialog finds the entry by the "no" key taken from the listed row.
        Dim r As DataRow = Assert.Single(RowsWith(Rows(New frmBizLogList), "업무내용", Tag))
        Dim agree As New frmBizLogAgree
        agree.idx = CInt(r("no"))
        ' Load runs before OK, as it would when the dialog is shown.
        Run(agree, "frmBizLogAdd_Load")
        Run(agree, "btnOK_Click")
        ' A new list window queries again, so the row reflects what OK stored, and its
        ' acknowledgement column must no longer hold the inserted value.
        r = Assert.Single(RowsWith(Rows(New frmBizLogList), "업무내용", Tag))
        Assert.NotEqual("미수신", r("확인").ToString)
    End Sub

    <Fact>
    Public Sub EditedPassedOnWorkGoesToEveryCheckedUser()
        ' A second active user, so that two receivers can be checked.
        Sql("INSERT INTO Users(id, pw, name, status) VALUES('" & Tag & "', '1', '" & Tag & "', '재직')")
        Sql("INSERT INTO Users_BizLog(id, bizdiv, bizid, bizdate, bizcontents, bizplan, bizrecogn) VALUES('demoadmin', '업무 전달', 'teacher1', GETDATE(), '" & Tag & "', '', '미수신')")
        Dim frm As New frmBizLogAdd
        ' The dialog gets the stored entry's key and ActionCode 1 before Load runs.
        frm.idx = CInt(Sql("SELECT no FROM Users_BizLog WHERE bizcontents='" & Tag & "'")) : frm.ActionCode = 1
        Run(frm, "frmBizLogAdd_Load")
        ' The user picker is a member form of the dialog. It is never shown, so its Load is run by
        ' hand.
        Dim users As Form = CType(Member(frm, "frmBizLogUserSelect"), Form)
        Run(users, "frmBizLogUserSelect_Load")
        For Each item As ListViewItem In CType(Member(users, "lvUser"), ListView).Items
            ' Exactly teacher1 and the Tag user end up checked; every other item is unchecked.
            item.Checked = item.Text = "teacher1" OrElse item.Text = Tag
        Next
        Run(frm, "btnOK_Click")
        ' One row per checked receiver: the original receiver's row must not be duplicated, and
        ' the added user gets exactly one row.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Users_BizLog WHERE bizcontents='" & Tag & "' AND bizid='teacher1'")))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Users_BizLog WHERE bizcontents='" & Tag & "' AND bizid='" & Tag & "'")))
    End Sub

    <Fact>
    Public Sub CounselWrittenInItsDialogShowsInTheCounselList()
        Dim frm As New frmCounselAdd
        ' The counsel is written for student 02001; the list row must show that student's name.
        frm.MemberCode = "02001"
        Run(frm, "frmCounselAdd_Load")
        CType(Member(frm, "txtCounsel"), TextBox).Text = Tag
        Run(frm, "btnOK_Click")
        Dim r As DataRow = Assert.Single(RowsWith(Rows(New frmCounselManager), "상담내용", Tag))
        Assert.Equal("김민준", r("학생명").ToString)
    End Sub

    <Fact>
    Public Sub ScoreRankOrdersAnExamsStudents()
        ' Two results for one exam, 70 for 02001 and 95 for 02002. The first tagged row must be
        ' the 95-point student, ranked 1, and the 70-point student is ranked 2.
        Sql("INSERT INTO Member_Example(Code, ExampleDiv, ExampleName, ExampleDate, TotalScore) VALUES('02001', 1, '" & Tag & "', GETDATE(), 70), " &
            "('02002', 1, '" & Tag & "', GETDATE(), 95)")
        Dim ranked As List(Of DataRow) = RowsWith(Rows(New frmScoreRank), "시험", Tag)
        Assert.Equal("이서연", ranked(0)("학생명").ToString)
        Assert.Equal(1, CInt(ranked(0)("석차")))
        Assert.Equal(2, CInt(ranked(1)("석차")))
    End Sub

    <Fact>
    Public Sub LicenseIsSavedAndReadBack()
        Dim frm As New frmLicense
        frm.MemberCode = "02002"
        Run(frm, "frmLicense_Load")
        ' The combo's Text is set directly, so a title that is not among its items is still saved.
        CType(Member(frm, "cboLicenseTitle"), ComboBox).Text = Tag
        Run(frm, "btnOK_Click")
        Assert.Equal("02002", CStr(Sql("SELECT Code FROM Member_License WHERE LicenseTitle='" & Tag & "'")))
    End Sub

    <Fact>
    Public Sub HomepageBoxListsTheMonthsMessages()
        ' One received message from student 02003, dated today.
        Sql("INSERT INTO Homepage_Message(MsgDiv, Code, SenderName, Title, Contents, RegDate) VALUES('받은쪽지', '02003', '이도윤', '" & Tag & "', '상담 요청', GETDATE())")
        Dim frm As New frmHomepageManager
        Run(frm, "frmHomepageManager_Load")
        Dim lv As ListView = CType(Member(frm, "lvSubjectCounsel"), ListView)
        ' Items whose column 4 holds Tag, narrowed to those whose column 2 holds the sender.
        Assert.NotEmpty(ItemsWith(ItemsWith(lv.Items, 4, Tag), 2, "이도윤"))
    End Sub
    <Fact>
    Public Sub StudentDiaryKeepsOneEntryPerDayInTheWeeklyList()
        ' Two entries for the same student and the same day, saved in order.
        For Each text As String In New String() {Tag & " 1", Tag & " 2"}
            Dim frm As New frmMemberScheduleAdd
            frm.MemberCode = "02002" : frm.ScheduleDate = Today
            Run(frm, "frmMemberScheduleAdd_Load")
            CType(Member(frm, "txtScheduleContents"), TextBox).Text = text
            Run(frm, "btnOK_Click")
        Next
        Dim mine As New List(Of DataRow)
        For Each x As DataRow In Rows(New frmMemberWeeklySchedule)
            ' Both entries start with Tag, so the list must hold exactly one of them, the one with
            ' the later text.
            If x("일정").ToString.StartsWith(Tag) Then mine.Add(x)
        Next
        Assert.Equal(1, mine.Count)
        Assert.Equal(Tag & " 2", mine(0)("일정").ToString)
    End Sub

    <Fact>
    Public Sub StudentDiaryEntryDeletedIsNotSavedAgain()
        Dim frm As New frmMemberScheduleAdd
        frm.MemberCode = "02002" : frm.ScheduleDate = Today
        Run(frm, "frmMemberScheduleAdd_Load")
        CType(Member(frm, "txtScheduleContents"), TextBox).Text = Tag
        Run(frm, "btnOK_Click")
        ' The removal is confirmed with Yes. The OK that follows must not write the removed entry
        ' back to the table.
        Answered(frm, "btnRemoveSchedule_Click", DialogResult.Yes)
        Answered(frm, "btnOK_Click")
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Member_Schedule WHERE ScheduleContents='" & Tag & "'")))
    End Sub

    <Fact>
    Public Sub LinkedStudentShowsInTheOnlineListUntilUnlinked()
        ' Links student 2003 to Tag as its web ID; Dispose resets the link.
        Sql("UPDATE Member SET WebID='" & Tag & "' WHERE Code=2003")
        Dim frm As New frmHomeschoolManager
        Dim r As DataRow = Assert.Single(RowsWith(Rows(frm), "아이디", Tag))
        Assert.Equal("이도윤", r("학생명").ToString)
        frm.GetType().BaseType.GetMethod("DeleteRow", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, New Object() {r})
        ' After DeleteRow the student is no longer in the requeried list.
        Assert.Empty(RowsWith(Rows(frm), "학생명", "이도윤"))
    End Sub
End Class
