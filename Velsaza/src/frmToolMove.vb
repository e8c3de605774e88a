''' <summary>
''' The tools menu's bulk changes: students of one class into another (SubjectMove), one school
''' grade into another (GradeMove), a class's payment due dates by some days (PayDateMove), and a
''' class's students' weekly timetables rebuilt from the class timetable (TimetableMove).
''' </summary>
Public Class frmToolMove

    Public Enum MoveKind
        SubjectMove
        GradeMove
        PayDateMove
        TimetableMove
    End Enum

    ''' <summary>
    ''' Callers set this before the form is shown, because both Load and Apply branch on it; if it
    ''' is left unset, the form runs as SubjectMove.
    ''' </summary>
    Public MoveDiv As MoveKind = MoveKind.SubjectMove

    Private Sub frmToolMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubjectMove, PayDateMove and TimetableMove fill both lists from the Subject table; only
        ' GradeMove replaces the query with the distinct non-empty grades found in Member.
        Dim sql As String = "SELECT Subject FROM Subject ORDER BY Subject"
        Select Case MoveDiv
            Case MoveKind.SubjectMove
                Me.Text = "수강과목 일괄 변경(반 이동)" : lblFrom.Text = "이전 수업" : lblTo.Text = "새 수업"
                lblInfo.Text = "이전 수업을 듣는 모든 학생(정상, 연기)을 새 수업으로 옮깁니다."
            Case MoveKind.GradeMove
                Me.Text = "학년 일괄 이동" : lblFrom.Text = "현재 학년" : lblTo.Text = "새 학년"
                lblInfo.Text = "현재 학년인 모든 학생(정상, 미납, 연기)의 학년을 새 학년으로 바꿉니다."
                sql = "SELECT DISTINCT SchoolGrade FROM Member WHERE ISNULL(SchoolGrade, '')<>'' ORDER BY SchoolGrade"
            Case MoveKind.PayDateMove
                Me.Text = "납부일자 일괄 변경" : lblFrom.Text = "수업" : lblTo.Text = "이동 일수"
                lblInfo.Text = "수업을 듣는 학생(정상, 연기)의 다음 납부일을 입력한 일수만큼 옮깁니다. (앞당기려면 음수)"
                ' Hiding cboTo also turns off the target checks in btnOK_Click, which test
                ' cboTo.Visible, so PayDateMove needs only a class and a day count.
                cboTo.Visible = False : nudDays.Visible = True
            Case MoveKind.TimetableMove
                Me.Text = "시간표 일괄 변경" : lblFrom.Text = "수업"
                lblInfo.Text = "수업을 듣는 학생의 주간 시간표를 지금의 수업 시간표로 다시 만듭니다."
                lblTo.Visible = False : cboTo.Visible = False
        End Select
        ' Both combos get the same list, even when cboTo is hidden.
        For Each r As DataRow In fnMemberTable(sql).Rows
            cboFrom.Items.Add(r(0).ToString)
            cboTo.Items.Add(r(0).ToString)
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The source is always required, and the target only while it is shown. Or evaluates both
        ' sides, which does no harm here.
        If cboFrom.Text.Trim = "" Or (cboTo.Visible And cboTo.Text.Trim = "") Then
            MsgBox("변경할 항목을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The texts are compared untrimmed, so values that differ only by surrounding spaces pass
        ' this check.
        If cboTo.Visible AndAlso cboFrom.Text = cboTo.Text Then
            MsgBox("변경 전과 변경 후가 같습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox(Me.Text & "을(를) 실행하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        ' A negative count means the change failed; the log entry and the result below are skipped
        ' in that case.
        Dim n As Integer = Apply()
        If n < 0 Then
            MsgBox("변경하지 못했습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' For example, moving class A to B with 3 rows gives the log text "수강과목 일괄 변경(반 이동)(A->B,
        ' 3건)". PayDateMove and TimetableMove log no arrow part.
        COMMONFUNCTION.fnAddWorking(Me.Text & "(" & cboFrom.Text & IIf(cboTo.Visible, "->" & cboTo.Text, "") & ", " & n & "건)")
        MsgBox(n & "건이 변경되었습니다.", MsgBoxStyle.Information)
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Makes the change; returns the rows changed, or -1 when it failed.</summary>
    Friend Function Apply() As Integer
        Dim n As Integer = 0
        Select Case MoveDiv
            Case MoveKind.SubjectMove
                ' Only enrolments in status 정상 or 연기 move. The target is trimmed and the source is
                ' not. Students' timetables are rebuilt for the new class only when at least one
                ' row moved.
                n = fnMemberExec("UPDATE Member_Subject SET Subject=@To WHERE Subject=@From AND Status IN ('정상', '연기')", "@To", cboTo.Text.Trim, "@From", cboFrom.Text)
                If n > 0 Then FNUpdaetMemberTimetable(cboTo.Text.Trim, "")
            Case MoveKind.GradeMove
                ' Unlike the other moves, GradeMove also includes 미납 members.
                n = fnMemberExec("UPDATE Member SET SchoolGrade=@To WHERE SchoolGrade=@From AND Status IN ('정상', '미납', '연기')", "@To", cboTo.Text.Trim, "@From", cboFrom.Text)
            Case MoveKind.PayDateMove
                ' DATEADD shifts each due date by the signed day count, so 5 moves a due date five
                ' days later and -5 moves it five days earlier. Rows with no PayDate are skipped.
                n = fnMemberExec("UPDATE Member_Subject SET PayDate=DATEADD(dd, @Days, PayDate) WHERE Subject=@From AND Status IN ('정상', '연기') AND PayDate IS NOT NULL", _
                                 "@Days", CInt(nudDays.Value), "@From", cboFrom.Text)
            Case MoveKind.TimetableMove
                ' The texts are taken before and after the rebuild, and the count is the number of
                ' timetables whose text differs afterwards.
                Dim before() As String = TimetableTexts(cboFrom.Text)
                If Not FNUpdaetMemberTimetable(cboFrom.Text, "") Then Return -1
                Dim after() As String = TimetableTexts(cboFrom.Text)
                For i As Integer = 0 To after.Length - 1
                    ' Both arrays are ordered by Code and compared by position. Entries past the
                    ' end of the old array count as changes, so 2 before and 3 after counts at
                    ' least the third.
                    If i >= before.Length OrElse after(i) <> before(i) Then n += 1
                Next
        End Select
        Return n
    End Function

    ''' <summary>Each weekly timetable of the class's students as text (days held and their times), by Code.</summary>
    Private Function TimetableTexts(ByVal sSubject As String) As String()
        ' Only students in status 정상 are read here.
        Dim dt As DataTable = fnMemberTable("SELECT * FROM Member_TimeTable WHERE Code IN (SELECT Code FROM Member_Subject WHERE Subject=@From AND Status='정상') ORDER BY Code", "@From", sSubject)
        ' The array is sized to the row count, so an empty result gives a zero-length array and no
        ' changes are counted.
        Dim texts(dt.Rows.Count - 1) As String
        For i As Integer = 0 To dt.Rows.Count - 1
            texts(i) = dt.Rows(i)("Code").ToString
            For Each d As String In New String() {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
                ' Each day whose Week flag is True appends the day and its times. For example, a
                ' student with Mon and Wed set becomes "code Mon15:00-16:00 Wed15:00-16:00". A
                ' False or DBNull flag adds nothing.
                If dt.Rows(i)("Week" & d).Equals(True) Then texts(i) &= " " & d & Format(dt.Rows(i)("Start" & d), "HH:mm") & "-" & Format(dt.Rows(i)("End" & d), "HH:mm")
            Next
        Next
        Return texts
    End Function
End Class
