' 수강생업무 메뉴의 현황 창: 주간일정, 시간표, 앨범, 포인트, 차량, 등급, 카드, 가족, 아이디

''' <summary>수강생 주간일정 (Member_Schedule): 이번 주 일정, frmMemberScheduleAdd로 쓰고 고친다.</summary>
Public Class frmMemberWeeklySchedule
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        Setup("수강생 주간일정", "SELECT S.no, S.ScheduleDate AS 일자, M.Code, M.Name AS 학생명, S.ScheduleContents AS 일정, S.ImportantGrade AS 중요도 " & _
              "FROM Member_Schedule S JOIN Member M ON S.Code=M.Code WHERE S.ScheduleDate>=@StartDate AND S.ScheduleDate<@EndDate " & _
              "AND (M.Name LIKE @Keyword OR S.ScheduleContents LIKE @Keyword) ORDER BY S.ScheduleDate, M.Name", True, True, _
              "DELETE FROM Member_Schedule WHERE no=@Idx")
        ' The default range is this week, Sunday to Saturday. DayOfWeek counts Sunday as 0, so on
        ' a Wednesday (3) the start goes back three days and the end is six days after that start.
        dtpStart.Value = Today.AddDays(-Today.DayOfWeek) : dtpEnd.Value = dtpStart.Value.AddDays(6)
    End Sub

    ''' <summary>
    ''' An empty code from PickMember means no student was chosen, so no dialog opens. Otherwise the
    ''' result is whether frmMemberScheduleAdd closed with OK.
    ''' </summary>
    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Dim frm As New frmMemberScheduleAdd
        frm.MemberCode = code : frm.ScheduleDate = Today
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    ''' <summary>
    ''' The editor gets the row's student code and date, not its no, so the entry is located by
    ''' those two values.
    ''' </summary>
    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmMemberScheduleAdd
        frm.MemberCode = r("Code").ToString : frm.ScheduleDate = CDate(r("일자"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>요일별 시간표 (Subject_Timetable): 고른 수업의 시간표는 frmTimetablePreview가 보여 준다.</summary>
Public Class frmTimetableList
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The ORDER BY CASE puts the weekday names in order Sunday 0 through Friday 5. Saturday,
        ' and any other text, falls into ELSE 6 and sorts last, then by period and subject.
        Setup("요일별 시간표", "SELECT no, d_weekday AS 요일, d_timetable AS 교시, subject AS 과목, d_subjectdetail AS 내용, d_class AS 강의실, " & _
              "d_teacher AS 선생님 FROM Subject_Timetable WHERE subject LIKE @Keyword OR d_teacher LIKE @Keyword OR d_weekday LIKE @Keyword " & _
              "ORDER BY CASE d_weekday WHEN '일요일' THEN 0 WHEN '월요일' THEN 1 WHEN '화요일' THEN 2 WHEN '수요일' THEN 3 WHEN '목요일' THEN 4 " & _
              "WHEN '금요일' THEN 5 ELSE 6 END, d_timetable, subject", False, True, "")
        ' The modify button is relabelled and the Add button taken off the toolbar, so rows here
        ' can be viewed but not added.
        btnModify.ButtonText = "시간표"
        pnlToolbar.Controls.Remove(btnAdd)
    End Sub

    ''' <summary>
    ''' This always returns False, whatever the preview dialog returns.
    ''' </summary>
    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmTimetablePreview
        frm.SubjectName = r("과목").ToString
        frm.ShowDialog(Me)
        Return False
    End Function
End Class

''' <summary>개인 시간표 (Member_TimeTable): 학생마다 요일별 시작~끝 시각.</summary>
Public Class frmTimetablePrivate
    Inherits frmAcademicsList

    ''' <summary>
    ''' Days and DayNames are parallel arrays. Index i ties a column suffix (WeekSun, StartSun,
    ''' EndSun) to its header, so both must keep the same Sunday-first order.
    ''' </summary>
    Shared ReadOnly Days() As String = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
    Shared ReadOnly DayNames() As String = {"일", "월", "화", "수", "목", "금", "토"}

    Public Sub New()
        MyBase.New()
        Setup("개인 시간표", "SELECT T.*, M.Name AS 학생명, M.Status FROM Member_TimeTable T JOIN Member M ON T.Code=M.Code " & _
              "WHERE M.Name LIKE @Keyword ORDER BY M.Name", False, False, "")
    End Sub

    ''' <summary>One row per student: 학생번호, 학생명, then each weekday's hours.</summary>
    Public Overrides Sub UpdateList()
        ' The keyword is trimmed and wrapped in % for a substring LIKE; for example, "kim" becomes
        ' "%kim%".
        ListTable = fnMemberTable(ListSQL, "@Keyword", "%" & txtKeyword.Text.Trim & "%")
        Dim shown As New DataTable
        ' Key and Code both receive the student code; the student name and the seven day columns
        ' follow.
        shown.Columns.Add("Key") : shown.Columns.Add("Code") : shown.Columns.Add("학생명")
        For Each d As String In DayNames
            shown.Columns.Add(d)
        Next
        For Each r As DataRow In ListTable.Rows
            Dim row As DataRow = shown.NewRow
            row("Key") = r("Code") : row("Code") = r("Code") : row("학생명") = r("학생명")
            For i As Integer = 0 To 6
                ' A day's cell is filled only when its Week flag is non-null and true. Otherwise
                ' the cell stays empty.
                If Not IsDBNull(r("Week" & Days(i))) AndAlso CBool(r("Week" & Days(i))) Then
                    ' With StartMon 14:00 and EndMon 16:30 the Monday cell reads "14:00~16:30". A
                    ' null start or end leaves that side blank, as in "~16:30".
                    row(DayNames(i)) = TimeText(r("Start" & Days(i))) & "~" & TimeText(r("End" & Days(i)))
                End If
            Next
            shown.Rows.Add(row)
        Next
        ShowTable(shown)
    End Sub

    Private Shared Function TimeText(ByVal v As Object) As String
        If IsDBNull(v) Then Return ""
        ' HH is the 24-hour clock, so 2:05 PM gives "14:05".
        Return CDate(v).ToString("HH:mm")
    End Function
End Class

''' <summary>수강생 앨범: 사진이 있는 재원생을 사진으로 보여 준다(두 번 누르면 학생 정보).</summary>
Public Class frmMemberAlbum
    Inherits frmAcademicsList

    ''' <summary>
    ''' One image list per window; it becomes lvList's large-icon list in the constructor.
    ''' </summary>
    Dim imgPhotos As New ImageList

    Public Sub New()
        MyBase.New()
        ' DISTINCT is needed because the join yields one row per photo, and a student with several
        ' photos would otherwise appear several times. Students whose status is 퇴교 are excluded.
        Setup("수강생 앨범", "SELECT DISTINCT M.No, M.Code, M.Name AS 학생명 FROM Member M JOIN Member_Photo P ON P.Code=M.Code " & _
              "WHERE M.Status<>'퇴교' AND M.Name LIKE @Keyword ORDER BY M.Name", False, False, "")
        ' Every photo is scaled to 72×96 pixels at 24-bit colour.
        imgPhotos.ImageSize = New Size(72, 96) : imgPhotos.ColorDepth = ColorDepth.Depth24Bit
        lvList.LargeImageList = imgPhotos
    End Sub

    Public Overrides Sub UpdateList()
        ' The base fills lvList first, and each item's Tag must hold its DataRow, since the loop
        ' casts it back.
        MyBase.UpdateList()
        ' Clearing the images restarts the indexes at 0, so they line up with the images added in
        ' this pass.
        imgPhotos.Images.Clear()
        lvList.View = View.LargeIcon
        For Each item As ListViewItem In lvList.Items
            Dim r As DataRow = CType(item.Tag, DataRow)
            Dim img As Image = ReturnMemberPhoto(r("Code").ToString)
            ' In this single-line If, both statements run only when a photo exists. Count − 1 is
            ' the index of the image just added; an item without a photo gets no ImageIndex.
            If img IsNot Nothing Then imgPhotos.Images.Add(img) : item.ImageIndex = imgPhotos.Images.Count - 1
            item.Text = r("학생명").ToString
        Next
    End Sub
End Class

''' <summary>포인트 현황 (Member_Point): 학생별 적립 합계와 마지막 적립일.</summary>
Public Class frmPointSearch
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The inner join leaves out students with no Member_Point rows. Each student shows the sum
        ' of RePoint, the number of point rows and the latest RegDate, with the highest sum first.
        Setup("포인트 현황", "SELECT M.No, M.Code, M.Name AS 학생명, M.Status AS 상태, M.Level AS 등급, SUM(P.RePoint) AS 포인트, " & _
              "COUNT(*) AS 건수, MAX(P.RegDate) AS 최근일자 FROM Member M JOIN Member_Point P ON P.Code=M.Code " & _
              "WHERE M.Name LIKE @Keyword GROUP BY M.No, M.Code, M.Name, M.Status, M.Level ORDER BY SUM(P.RePoint) DESC", False, False, "")
    End Sub
End Class

''' <summary>차량 이용 현황 (Member_Car): frmMemberCarAdd로 고친다.</summary>
Public Class frmCarSearch
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' Students whose status is 퇴교 are left out. The keyword matches the student name, the car
        ' name or the place, and rows sort by car and then by time.
        Setup("차량 이용 현황", "SELECT C.no, C.CarName AS 차량, C.CarDiv AS 구분, C.CarWeekday AS 요일, C.CarTime AS 시간, C.CarPlace AS 장소, M.Code, " & _
              "M.Name AS 학생명, M.Mobile2 AS 부모님휴대폰, C.Memo AS 메모 FROM Member_Car C JOIN Member M ON C.Code=M.Code " & _
              "WHERE M.Status<>'퇴교' AND (M.Name LIKE @Keyword OR C.CarName LIKE @Keyword OR C.CarPlace LIKE @Keyword) " & _
              "ORDER BY C.CarName, C.CarTime", False, True, "DELETE FROM Member_Car WHERE no=@Idx")
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Dim frm As New frmMemberCarAdd
        frm.MemberCode = code
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmMemberCarAdd
        ' The row's no goes to the editor as Idx, along with the student code.
        frm.MemberCode = r("Code").ToString : frm.Idx = CInt(r("no"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>등급 변동 현황 (Member_Level, frmMemberLevelUp이 쓴다).</summary>
Public Class frmLevelManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        Setup("등급 변동 현황", "SELECT L.no, L.leveldate AS 일자, M.Code, M.Name AS 학생명, L.levelupdown AS 변동, L.levelname AS 등급, " & _
              "L.levelreason AS 사유 FROM Member_Level L JOIN Member M ON L.code=M.Code WHERE L.leveldate>=@StartDate AND L.leveldate<@EndDate " & _
              "AND M.Name LIKE @Keyword ORDER BY L.leveldate DESC", True, False, "")
        ' The default range runs from 1 January to 31 December of the current year.
        dtpStart.Value = New Date(Today.Year, 1, 1) : dtpEnd.Value = New Date(Today.Year, 12, 31)
    End Sub
End Class

''' <summary>카드 등록 현황: 출결 카드가 등록된 학생 (Member.Educard).</summary>
Public Class frmEducardRegister
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' ISNULL turns a null Educard into an empty string, so rows with no card number fail the
        ' test and are not listed.
        Setup("카드 등록 현황", "SELECT No, Code, Name AS 학생명, Status AS 상태, Educard AS 카드번호, Realcard AS 실제카드, EduregDate AS 등록일, " & _
              "EduregNum AS 발급횟수, EduregDeposit AS 보증금 FROM Member WHERE ISNULL(Educard, '')<>'' " & _
              "AND (Name LIKE @Keyword OR Educard LIKE @Keyword) ORDER BY EduregDate DESC", False, False, "")
    End Sub
End Class

''' <summary>가족 등록 현황 (Member_Family): frmFamilyMemberAdd로 쓰고 고친다.</summary>
Public Class frmFamilyManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        Setup("가족 등록 현황", "SELECT F.no, M.Code, M.Name AS 학생명, F.f_realation AS 관계, F.f_name AS 이름, F.f_mobile AS 휴대폰, F.f_job AS 직업, " & _
              "M.Status AS 상태 FROM Member_Family F JOIN Member M ON F.Code=M.Code WHERE M.Name LIKE @Keyword OR F.f_name LIKE @Keyword " & _
              "ORDER BY M.Name", False, True, "DELETE FROM Member_Family WHERE no=@Idx")
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Dim frm As New frmFamilyMemberAdd
        frm.MemberCode = code
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmFamilyMemberAdd
        ' For an edit the editor gets both the student code and the family row's no (idx).
        frm.MemberCode = r("Code").ToString : frm.idx = CInt(r("no"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>수강생 아이디 관리: 학생마다 온라인 아이디와 비밀번호 (Member.WebID/WebPwd).</summary>
Public Class frmMemberIDManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' Students whose status is 퇴교 are left out, and the keyword also searches WebID.
        Setup("수강생 아이디 관리", "SELECT No, Code, Name AS 학생명, Status AS 상태, WebID AS 아이디, Mobile1 AS 학생휴대폰 FROM Member " & _
              "WHERE Status<>'퇴교' AND (Name LIKE @Keyword OR WebID LIKE @Keyword) ORDER BY Name", False, True, "")
        ' Add is removed, so only the id fields of existing Member rows are edited.
        pnlToolbar.Controls.Remove(btnAdd)
    End Sub

    ''' <summary>The id and password of one student (Member row by No); an id another student holds is refused.</summary>
    Public Shared Function NewIDEditor() As frmConfigItemAdd
        Return New frmMemberIDEditor
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        ' The Member row's No is the key EditWith hands to the id editor.
        Return EditWith(NewIDEditor(), CInt(r("No")))
    End Function
End Class

Public Class frmMemberIDEditor
    Inherits frmConfigItemAdd

    Public Sub New()
        ' The arguments are the title, the table Member, the key column No and one
        ' semicolon-separated spec each for WebID and WebPwd.
        MyBase.New("수강생 아이디", "Member", "No", "WebID;아이디;T;1", "WebPwd;비밀번호;T;1")
    End Sub

    Protected Overrides Function CheckValues() As Boolean
        ' The query counts other Member rows (No <> the edited row's Idx) that already hold the
        ' trimmed id. For example, No 12 saving an id that No 30 holds finds one row and is
        ' refused, while No 12 keeping its own id finds none.
        If fnMemberTable("SELECT No FROM Member WHERE WebID=@WebID AND No<>@No", "@WebID", Box("WebID").Text.Trim, "@No", Idx).Rows.Count > 0 Then
            MsgBox("이미 사용 중인 아이디입니다.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' No other Member row holds the id, so the values pass.
        Return True
    End Function
End Class
