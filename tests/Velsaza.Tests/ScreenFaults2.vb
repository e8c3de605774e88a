Imports System.Reflection
Imports Velsaza

' Screens mended after use: equipment order price, the saved-message and class-move dialogs,
' the update notes list, the timetable bulk change (the staff rule times are in Settings.vb's staff account test).
' Rows the tests add carry Tag.
Public Class ScreenFaults2
    Implements IDisposable

    ''' <summary>
    ''' Calls Dispose right after Login so that rows left by an earlier, interrupted run are removed
    ''' before the test starts; xUnit builds a new instance for each test, so this runs before every
    ''' test.
    ''' </summary>
    Public Sub New()
        Login() : Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
        ' Each DELETE matches a marker the tests write: the order detail with GoodsAmount 71, the
        ' saved message whose text is Tag, subjects named 'ScrT…', timetable periods of division
        ' 'ScrT', the student's subject and timetable rows by Code, and update notes titled Tag.
        ' Member_Subject compares Code unquoted while Member_TimeTable quotes it, as the tests
        ' insert them.
        Sql("DELETE FROM Velsaza..Academy_OrderInfo_Detail WHERE GoodsAmount=71; DELETE FROM SavedMessage WHERE s_message='" & Tag & "'; DELETE FROM Subject WHERE Subject LIKE 'ScrT%'; " &
            "DELETE FROM Subject_Timetable WHERE subject='ScrT1'; DELETE FROM TimeTable WHERE timediv='ScrT'; DELETE FROM Member_Subject WHERE Code=" & Code & "; " &
            "DELETE FROM Member_TimeTable WHERE Code='" & Code & "'; DELETE FROM VelsazaSolution..Program_UpdateInfo WHERE JobTitle='" & Tag & "'")
    End Sub

    ''' <summary>A private handler of frmConfigItemAdd, which the order and subject dialogs inherit.</summary>
    Private Shared Sub RunBase(ByVal dlg As frmConfigItemAdd, ByVal name As String)
        ' The handler is looked up on frmConfigItemAdd, not on dlg.GetType(), because GetMethod
        ' with NonPublic does not return private methods declared on a base type. Nothing as
        ' sender and EventArgs.Empty stand in for a raised event.
        GetType(frmConfigItemAdd).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, New Object() {Nothing, EventArgs.Empty})
    End Sub

    Private Shared Function Box(ByVal dlg As frmConfigItemAdd, ByVal column As String) As Control
        ' Uses the same base-type lookup for the private Box function, which takes a column name.
        ' The result is cast to Control so that callers can set Text or cast it further.
        Return CType(GetType(frmConfigItemAdd).GetMethod("Box", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg, New Object() {column}), Control)
    End Function

    <Fact>
    Public Sub EquipmentOrderIsPricedFromTheVendorList()
        Dim dlg As New frmCardOrder
        ' The load handler runs before any Box lookup, as the Load event would when the dialog is
        ' shown.
        RunBase(dlg, "frmConfigItemAdd_Load")
        CType(Box(dlg, "GoodsTitle"), ComboBox).SelectedItem = "지문인식기"
        Box(dlg, "GoodsAmount").Text = "71"
        RunBase(dlg, "btnOK_Click")
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        ' 71 units at 165000 each give an expected GoodsPrice of 11,715,000. The amount 71 is also
        ' the marker that finds the row.
        Assert.Equal(71 * 165000, CInt(Sql("SELECT GoodsPrice FROM Velsaza..Academy_OrderInfo_Detail WHERE GoodsAmount=71")))
        ' Removes the order header, which Dispose does not delete. It must run while the detail
        ' row still exists, because the subquery reaches the header through that row.
        Sql("DELETE FROM Velsaza..Academy_OrderInfo WHERE OrderIdx=(SELECT OrderIdx FROM Velsaza..Academy_OrderInfo_Detail WHERE GoodsAmount=71)")
    End Sub

    <Fact>
    Public Sub SavedMessageDialogSavesItsTemplate()
        Dim dlg As New frmSavedMessageAdd
        ' Index 0 of the division box is expected to be stored as '문자메시지' in s_div, as asserted
        ' below.
        Ctl(Of ComboBox)(dlg, "cboSavedDiv").SelectedIndex = 0
        Ctl(Of TextBox)(dlg, "txtSavedMessage").Text = Tag
        Run(dlg, "btnOK_Click")
        Assert.Equal("문자메시지", CStr(Sql("SELECT s_div FROM SavedMessage WHERE s_message='" & Tag & "'")))
    End Sub

    <Fact>
    Public Sub ClassMoveOffersASubjectAddedInItsDialog()
        AddStudent()
        ' The source subject ScrT1 and the student's enrollment in it with status '정상'.
        Sql("INSERT INTO Subject(Subject, Status) VALUES('ScrT1', '진행')")
        Sql("INSERT INTO Member_Subject(Code, Status, Subject, PayDate) VALUES(" & Code & ", '정상', 'ScrT1', GETDATE())")
        Dim add As New frmSubjectAdd2
        RunBase(add, "frmConfigItemAdd_Load")
        Box(add, "Subject").Text = "ScrT2"
        RunBase(add, "btnOK_Click")
        ' 반 이동 saves the target subject's group as text.
        Assert.Equal("", Sql("SELECT s_group FROM Subject WHERE Subject='ScrT2'"))

        Dim frm As New frmMemberSubjectMove
        frm.MemberCode = CStr(Code)
        ' The student has only this one Member_Subject row, so its No is the source. CInt throws
        ' if the scalar is Nothing.
        frm.SourceSubjectIdx = CInt(Sql("SELECT No FROM Member_Subject WHERE Code=" & Code))
        Run(frm, "frmMemberSubjectMove_Load")
        Assert.Equal("ScrT1", Ctl(Of Label)(frm, "txtSubjectName").Text)
        Assert.True(Ctl(Of ComboBox)(frm, "cboTargetSubject").Items.Contains("ScrT2"))
    End Sub

    <Fact>
    Public Sub UpdateNotesFirstListThePickersRange()
        Dim frm As New frmUpdateInfo
        Dim uc As ValreTra.ucUpdateList = Ctl(Of ValreTra.ucUpdateList)(frm, "ucList")
        ' The note is dated three months back, and ProgramName is taken from the control's own
        ' fnSetProgramName so that the list's program filter matches it. The first load's range
        ' must reach that far for the note to be found.
        Sql("INSERT INTO VelsazaSolution..Program_UpdateInfo(ProgramName, ProgramNameHan, FormNameHan, JobDiv, JobTitle, JobContents, UserName, RegDate) " &
            "VALUES('" & uc.fnSetProgramName & "', '프로그램', '창이름', 'U', '" & Tag & "', '', 'dev', DATEADD(mm, -3, GETDATE()))")
        ' The list loads (and queries) before the form's Load.
        GetType(ValreTra.ucUpdateList).GetMethod("ucUpdateList_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(uc, New Object() {Nothing, EventArgs.Empty})
        Dim found As ListViewItem = Nothing
        For Each item As ListViewItem In Ctl(Of ListView)(uc, "lvUpdateList").Items
            ' AndAlso binds tighter than OrElse, so Count > 3 guards only the SubItems(3) check.
            ' The loop keeps the last match.
            If item.SubItems(2).Text = Tag OrElse item.SubItems.Count > 3 AndAlso item.SubItems(3).Text = Tag Then found = item
        Next
        Assert.NotNull(found)
        ' 프로그램, 구분, 창, 제목, 등록일자, 담당자
        Assert.Equal("창이름", found.SubItems(2).Text)
        ' Column 5 is 담당자, which holds UserName 'dev'.
        Assert.Equal("dev", found.SubItems(5).Text)
    End Sub

    <Fact>
    Public Sub TimetableChangeCountsTheTimetablesChanged()
        AddStudent()
        ' A single period, order 0, from 14:00 to 15:00. Only the time matters, and 1900-01-01 is
        ' SQL Server's base date for datetime.
        Sql("INSERT INTO TimeTable(timediv, timeorder, timestart, timeend) VALUES('ScrT', 0, '1900-01-01 14:00', '1900-01-01 15:00')")
        Sql("INSERT INTO Subject(Subject, SubjectTime) VALUES('ScrT1', 'ScrT')")
        Sql("INSERT INTO Subject_Timetable(subject, d_weekday, d_timetable) VALUES('ScrT1', '월요일', 1)")
        Sql("INSERT INTO Member_Subject(Code, Status, Subject) VALUES(" & Code & ", '정상', 'ScrT1')")
        ' The student's timetable row starts with only Code set, so the WeekMon asserted below
        ' comes from Apply.
        Sql("INSERT INTO Member_TimeTable(Code) VALUES('" & Code & "')")
        Dim frm As New frmToolMove
        ' The kind of move is set before the load handler runs.
        frm.MoveDiv = frmToolMove.MoveKind.TimetableMove
        Run(frm, "frmToolMove_Load")
        Ctl(Of ComboBox)(frm, "cboFrom").Text = "ScrT1"
        ' The first Apply changes one timetable and ticks Monday, because ScrT1 meets on 월요일
        ' period 1. A second Apply finds nothing left to change and returns 0, so the count covers
        ' only timetables that actually changed.
        Assert.Equal(1, CInt(Run(frm, "Apply")))
        Assert.True(CBool(Sql("SELECT WeekMon FROM Member_TimeTable WHERE Code='" & Code & "'")))
        Assert.Equal(0, CInt(Run(frm, "Apply")))
    End Sub
End Class
