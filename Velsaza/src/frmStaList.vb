''' <summary>
''' The main menu's list statistics (registrations, re-registrations, points, staff work, areas,
''' reasons, schools, daily payments, attendance, staff attendance, SMS credit, cash receipts,
''' students' e-mail, fee plans): StaDiv, set before showing, picks the list; each runs one query over the
''' chosen period (and name keyword) and can be saved to Excel.
''' </summary>
Public Class frmStaList

    ''' <summary>
    ''' Every kind has its own branch in frmStaList_Load and GetTable except MailList, which reaches
    ''' the Case Else branch in both. btnAction_Click names MailList explicitly.
    ''' </summary>
    Public Enum StaKind
        NewMember
        ReNew
        Point
        Usage
        Area
        RegReason
        School
        PaymentDaily
        AttendDaily
        AttendMonthly
        AttendPersonal
        UserAttend
        SmsRecharge
        CashReceipt
        MailList
        FeeInfo
        AttendRule
    End Enum

    ''' <summary>
    ''' Read in Load, so the caller must set it before the form is shown. Left unset, the form shows
    ''' new registrations.
    ''' </summary>
    Public StaDiv As StaKind = StaKind.NewMember

    ''' <summary>Column of the count for the grouped lists, whose last column gets each row's share.</summary>
    Dim RatioColumn As Integer = -1
    ''' <summary>Column summed in the bottom line (-1: only the row count).</summary>
    Dim SumColumn As Integer = -1

    Private Sub frmStaList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cols() As String
        dtpEnd.Value = Today
        ' The default period is the last month up to today. Several kinds below move the start to
        ' a year ago, to today or to the first of the month.
        dtpStart.Value = Today.AddMonths(-1)
        Select Case StaDiv
            Case StaKind.NewMember
                Me.Text = "신규등록 현황" : cols = New String() {"등록일", "학생번호", "이름", "성별", "학교", "학년", "등록 동기", "학부모폰"}
            Case StaKind.ReNew
                Me.Text = "재등록 현황" : cols = New String() {"납부일", "학생번호", "이름", "과목", "금액"} : SumColumn = 4
            Case StaKind.Point
                Me.Text = "포인트 사용 현황" : cols = New String() {"일자", "학생번호", "이름", "내용", "포인트", "처리자"} : SumColumn = 4
            Case StaKind.Usage
                Me.Text = "계정별 작업 현황" : cols = New String() {"아이디", "이름", "작업 수", "처음", "마지막"} : SumColumn = 2
            Case StaKind.Area
                ' For the grouped lists the last header, 비율(%), has no query column. GetList
                ' appends that cell from the count in RatioColumn.
                Me.Text = "지역별 등록 현황" : cols = New String() {"지역", "인원", "비율(%)"} : RatioColumn = 1 : dtpStart.Value = Today.AddYears(-1)
            Case StaKind.RegReason
                Me.Text = "동기별 등록 현황" : cols = New String() {"등록 동기", "인원", "비율(%)"} : RatioColumn = 1 : dtpStart.Value = Today.AddYears(-1)
            Case StaKind.School
                Me.Text = "학교별 등록 현황" : cols = New String() {"학교", "학년", "인원", "비율(%)"} : RatioColumn = 2 : dtpStart.Value = Today.AddYears(-1)
            Case StaKind.PaymentDaily
                Me.Text = "일별 수납 현황" : cols = New String() {"일자", "건수", "금액"} : SumColumn = 2
            Case StaKind.AttendDaily
                Me.Text = "일별 출결 현황" : cols = New String() {"일자", "학생번호", "이름", "등원", "하원", "결과"} : dtpStart.Value = Today
            Case StaKind.AttendMonthly
                Me.Text = "월별 출결 현황-전체" : cols = New String() {"학생번호", "이름", "출석일수", "지각", "조퇴"} : dtpStart.Value = New Date(Today.Year, Today.Month, 1)
            Case StaKind.AttendPersonal
                Me.Text = "월별 출결 현황-개인" : cols = New String() {"일시", "학생번호", "이름", "구분", "결과"} : dtpStart.Value = New Date(Today.Year, Today.Month, 1)
            Case StaKind.UserAttend
                Me.Text = "사용자 근태 현황" : cols = New String() {"일시", "아이디", "이름", "구분", "결과"}
                btnAction.Text = "수동 근태 처리" : btnAction.Visible = True
            Case StaKind.SmsRecharge
                Me.Text = "SMS 충전 내역" : cols = New String() {"신청일", "건수", "결제 방법", "상태"} : SumColumn = 1 : dtpStart.Value = Today.AddYears(-1)
                btnAction.Text = "SMS 충전 신청" : btnAction.Visible = True
            Case StaKind.CashReceipt
                Me.Text = "현금 영수증 조회" : cols = New String() {"발행일", "학생번호", "이름", "확인 번호", "금액", "거래일", "품목", "결과", "처리자"} : SumColumn = 4
            Case StaKind.AttendRule
                Me.Text = "규정 출입 시간" : cols = New String() {"학생번호", "이름", "월", "화", "수", "목", "금", "토", "일"}
                ' The period pickers are disabled because this kind's query has no date condition.
                dtpStart.Enabled = False : dtpEnd.Enabled = False
                btnAction.Text = "수업 시간표로 갱신" : btnAction.Visible = True
            Case StaKind.FeeInfo
                Me.Text = "요금 정보" : cols = New String() {"요금제", "학생 수", "기본료", "SMS 단가"}
                dtpStart.Enabled = False : dtpEnd.Enabled = False
            Case Else
                Me.Text = "이메일 발송 현황" : cols = New String() {"학생번호", "학생명", "이메일", "학생휴대폰", "부모님휴대폰", "최근 발송", "최근 제목"}
                ' Check boxes are turned on only for this list, whose action button passes the
                ' ListView to MAILSEND.SendListEmail.
                lvList.CheckBoxes = True
                btnAction.Text = "e-메일 보내기" : btnAction.Visible = True
        End Select
        For Each c As String In cols
            ' Headers longer than four characters get width 120, the others 90.
            lvList.Columns.Add(c, IIf(c.Length > 4, 120, 90))
        Next
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        GetList()
    End Sub

    Private Function GetTable() As DataTable
        ' Name/value pairs for fnMemberTable. The end moves to the next midnight and is compared
        ' with <, so the whole last day counts: an end on the 10th takes rows before the 11th
        ' 00:00. The keyword is wrapped in %, so an empty one matches every name.
        Dim p() As Object = {"@StartDate", dtpStart.Value.Date, "@EndDate", dtpEnd.Value.Date.AddDays(1), "@kw", "%" & txtKeyword.Text.Trim & "%"}
        Select Case StaDiv
            Case StaKind.NewMember
                Return fnMemberTable("SELECT RegDate, Code, Name, ISNULL(Sex, '') AS Sex, ISNULL(SchoolName, '') AS SchoolName, ISNULL(SchoolGrade, '') AS SchoolGrade, " & _
                    "ISNULL(RegReason, '') AS RegReason, ISNULL(Mobile2, '') AS Mobile2 FROM Member " & _
                    "WHERE RegDate>=@StartDate AND RegDate<@EndDate AND Name LIKE @kw ORDER BY RegDate", p)
            Case StaKind.ReNew
                ' A payment counts as a re-registration when the student had paid before it.
                Return fnMemberTable("SELECT p.PayDate, p.Code, m.Name, ISNULL(p.Subject, '') AS Subject, p.Payment FROM Member_Payment p JOIN Member m ON m.Code=p.Code " & _
                    "WHERE p.PayDate>=@StartDate AND p.PayDate<@EndDate AND m.Name LIKE @kw AND p.Payment>0 " & _
                    "AND EXISTS (SELECT 1 FROM Member_Payment q WHERE q.Code=p.Code AND q.PayDate<p.PayDate AND q.Payment>0) ORDER BY p.PayDate", p)
            Case StaKind.Point
                Return fnMemberTable("SELECT p.RegDate, p.Code, ISNULL(m.Name, '') AS Name, ISNULL(p.Reserve, '') AS Reserve, p.RePoint, ISNULL(p.UserID, '') AS UserID " & _
                    "FROM Member_Point p LEFT JOIN Member m ON m.Code=p.Code WHERE p.RegDate>=@StartDate AND p.RegDate<@EndDate AND ISNULL(m.Name, '') LIKE @kw ORDER BY p.RegDate", p)
            Case StaKind.Usage
                ' Groups AddWorking by account and name. The count and the first and last times
                ' cover only the period, busiest account first.
                Return fnMemberTable("SELECT UserID, ISNULL(Name, '') AS Name, COUNT(*) AS cnt, MIN(RegDate) AS FirstDate, MAX(RegDate) AS LastDate FROM AddWorking " & _
                    "WHERE RegDate>=@StartDate AND RegDate<@EndDate AND ISNULL(Name, '') LIKE @kw GROUP BY UserID, Name ORDER BY COUNT(*) DESC", p)
            Case StaKind.Area
                ' The area is the first two words of the address, e.g. "서울 강남구".
                Dim dt As New DataTable
                dt.Columns.Add("Area") : dt.Columns.Add("cnt", GetType(Integer))
                Dim counts As New Dictionary(Of String, Integer)
                ' The query only fetches addresses; the grouping and the sort by count happen in
                ' memory below.
                For Each r As DataRow In fnMemberTable("SELECT ISNULL(Address1, '') AS Address1 FROM Member WHERE RegDate>=@StartDate AND RegDate<@EndDate AND Name LIKE @kw", p).Rows
                    Dim w() As String = r("Address1").ToString.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    ' A one-word address stays one word. A blank or all-space address is counted
                    ' under (미입력).
                    Dim area As String = IIf(w.Length = 0, "(미입력)", String.Join(" ", w, 0, Math.Min(2, w.Length)))
                    If counts.ContainsKey(area) Then counts(area) += 1 Else counts.Add(area, 1)
                Next
                For Each kv As KeyValuePair(Of String, Integer) In counts
                    dt.Rows.Add(kv.Key, kv.Value)
                Next
                dt.DefaultView.Sort = "cnt DESC"
                ' DefaultView.ToTable returns a new table in the view's sort order, so GetList
                ' receives the largest area first.
                Return dt.DefaultView.ToTable
            Case StaKind.RegReason
                ' ISNULL in both SELECT and GROUP BY puts all missing reasons into one blank
                ' group.
                Return fnMemberTable("SELECT ISNULL(RegReason, '') AS RegReason, COUNT(*) AS cnt FROM Member WHERE RegDate>=@StartDate AND RegDate<@EndDate AND Name LIKE @kw " & _
                    "GROUP BY ISNULL(RegReason, '') ORDER BY COUNT(*) DESC", p)
            Case StaKind.School
                Return fnMemberTable("SELECT ISNULL(SchoolName, '') AS SchoolName, ISNULL(SchoolGrade, '') AS SchoolGrade, COUNT(*) AS cnt FROM Member " & _
                    "WHERE RegDate>=@StartDate AND RegDate<@EndDate AND Name LIKE @kw GROUP BY ISNULL(SchoolName, ''), ISNULL(SchoolGrade, '') ORDER BY COUNT(*) DESC", p)
            Case StaKind.PaymentDaily
                ' Style 120 yields yyyy-mm-dd, so payments group per calendar day and sort
                ' correctly as text. This query does not use the keyword.
                Return fnMemberTable("SELECT CONVERT(CHAR(10), PayDate, 120) AS d, COUNT(*) AS cnt, SUM(Payment) AS total FROM Member_Payment " & _
                    "WHERE PayDate>=@StartDate AND PayDate<@EndDate GROUP BY CONVERT(CHAR(10), PayDate, 120) ORDER BY CONVERT(CHAR(10), PayDate, 120)", p)
            Case StaKind.AttendDaily
                ' One row per student per day. InTime is the earliest arrival (AttendDiv 0) and
                ' OutTime the latest leaving (AttendDiv 1), both as HH:mm. Result is the largest
                ' result text of that day.
                Return fnMemberTable("SELECT CONVERT(CHAR(10), a.Attend, 120) AS d, a.Code, ISNULL(m.Name, '') AS Name, " & _
                    "MIN(CASE WHEN a.AttendDiv=0 THEN CONVERT(CHAR(5), a.Attend, 108) ELSE NULL END) AS InTime, " & _
                    "MAX(CASE WHEN a.AttendDiv=1 THEN CONVERT(CHAR(5), a.Attend, 108) ELSE NULL END) AS OutTime, MAX(ISNULL(a.AttendResult, '')) AS Result " & _
                    "FROM Attend a LEFT JOIN Member m ON m.Code=a.Code WHERE a.Attend>=@StartDate AND a.Attend<@EndDate AND ISNULL(m.Name, '') LIKE @kw " & _
                    "GROUP BY CONVERT(CHAR(10), a.Attend, 120), a.Code, m.Name ORDER BY CONVERT(CHAR(10), a.Attend, 120), m.Name", p)
            Case StaKind.AttendMonthly
                ' Days counts distinct dates with at least one arrival, so two arrivals on one day
                ' count once. 지각 and 조퇴 are counted per record.
                Return fnMemberTable("SELECT a.Code, ISNULL(m.Name, '') AS Name, COUNT(DISTINCT CASE WHEN a.AttendDiv=0 THEN CONVERT(CHAR(10), a.Attend, 120) ELSE NULL END) AS Days, " & _
                    "SUM(CASE WHEN a.AttendResult='지각' THEN 1 ELSE 0 END) AS Late, SUM(CASE WHEN a.AttendResult='조퇴' THEN 1 ELSE 0 END) AS EarlyLeave " & _
                    "FROM Attend a LEFT JOIN Member m ON m.Code=a.Code WHERE a.Attend>=@StartDate AND a.Attend<@EndDate AND ISNULL(m.Name, '') LIKE @kw " & _
                    "GROUP BY a.Code, m.Name ORDER BY m.Name", p)
            Case StaKind.AttendPersonal
                ' Without a keyword nothing is queried; GetList then shows an empty list and a
                ' prompt.
                If txtKeyword.Text.Trim = "" Then Return Nothing
                ' p(1), p(3) and p(5) are the values of the shared pairs. The keyword also matches
                ' the student code exactly, so typing a student number finds that student.
                Return fnMemberTable("SELECT a.Attend, a.Code, ISNULL(m.Name, '') AS Name, CASE WHEN a.AttendDiv=0 THEN '등원' ELSE '하원' END AS Div, ISNULL(a.AttendResult, '') AS Result " & _
                    "FROM Attend a LEFT JOIN Member m ON m.Code=a.Code WHERE a.Attend>=@StartDate AND a.Attend<@EndDate " & _
                    "AND (ISNULL(m.Name, '') LIKE @kw OR a.Code=@Code) ORDER BY a.Attend", "@StartDate", p(1), "@EndDate", p(3), "@kw", p(5), "@Code", txtKeyword.Text.Trim)
            Case StaKind.UserAttend
                ' The keyword is matched against both the user's name and the ID.
                Return fnMemberTable("SELECT a.Attend, a.Id, ISNULL(u.name, '') AS Name, CASE WHEN a.AttendDiv=0 THEN '출근' ELSE '퇴근' END AS Div, ISNULL(a.AttendResult, '') AS Result " & _
                    "FROM Users_Attend a LEFT JOIN Users u ON u.id=a.Id WHERE a.Attend>=@StartDate AND a.Attend<@EndDate AND (ISNULL(u.name, '') LIKE @kw OR a.Id LIKE @kw) ORDER BY a.Attend", p)
            Case StaKind.SmsRecharge
                ' Shows only this academy's requests (AdminCode). A and B appear as 신청 and 충전완료,
                ' and any other status as stored. The keyword is not used.
                Return fnMemberTable("SELECT RegDate, SmsAmount, ISNULL(PayMethod, '') AS PayMethod, CASE Status WHEN 'A' THEN '신청' WHEN 'B' THEN '충전완료' ELSE Status END AS Status " & _
                    "FROM Velsaza..Academy_SmsCharge WHERE AdminCode=@AdminCode AND RegDate>=@StartDate AND RegDate<@EndDate ORDER BY RegDate DESC", _
                    "@AdminCode", VARS.ACADEMY_CODE, "@StartDate", p(1), "@EndDate", p(3))
            Case StaKind.CashReceipt
                Return fnMemberTable("SELECT c.RegDate, c.Code, ISNULL(m.Name, '') AS Name, ISNULL(c.IDENTITY_CHECK, '') AS IdentityCheck, c.Price, ISNULL(c.AccountDate, '') AS AccountDate, " & _
                    "ISNULL(c.ItemName, '') AS ItemName, ISNULL(c.DACOM_ERR_CODE, '') AS Result, ISNULL(c.UserID, '') AS UserID " & _
                    "FROM Member_CashTax c LEFT JOIN Member m ON m.Code=c.Code WHERE c.RegDate>=@StartDate AND c.RegDate<@EndDate AND ISNULL(m.Name, '') LIKE @kw ORDER BY c.RegDate DESC", p)
            Case StaKind.AttendRule
                ' Each student's weekly arrival and leaving times (Member_TimeTable), e.g. "14:00-17:30".
                Dim days() As String = {"Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"}
                Dim dt As New DataTable
                dt.Columns.Add("Code") : dt.Columns.Add("Name")
                ' Day columns are named Mon to Sun to match the Week, Start and End column
                ' suffixes of Member_TimeTable read below.
                For Each d As String In days
                    dt.Columns.Add(d)
                Next
                ' Only students in 정상, 미납 or 연기 are included; the period is not applied.
                For Each r As DataRow In fnMemberTable("SELECT t.*, ISNULL(m.Name, '') AS Name FROM Member_TimeTable t JOIN Member m ON m.Code=t.Code " & _
                    "WHERE m.Status IN ('정상', '미납', '연기') AND m.Name LIKE @kw ORDER BY m.Name", p).Rows
                    Dim row As DataRow = dt.NewRow
                    row("Code") = r("Code") : row("Name") = r("Name")
                    For Each d As String In days
                        ' A day gets a time only when its Week flag is set and both times exist.
                        ' Otherwise the cell stays DBNull, which GetList shows as blank.
                        If Not IsDBNull(r("Week" & d)) AndAlso CBool(r("Week" & d)) AndAlso Not IsDBNull(r("Start" & d)) AndAlso Not IsDBNull(r("End" & d)) Then
                            row(d) = CDate(r("Start" & d)).ToString("HH:mm") & "-" & CDate(r("End" & d)).ToString("HH:mm")
                        End If
                    Next
                    dt.Rows.Add(row)
                Next
                Return dt
            Case StaKind.FeeInfo
                ' Lists the fee plans in PriceCode order; neither the period nor the keyword
                ' applies.
                Return fnMemberTable("SELECT PriceTitle, MemberLimit, BasePrice, SmsPrice FROM Velsaza..Talnemex_FeePolicy ORDER BY PriceCode")
            ' LastTitle takes the largest title among the mails sent at exactly the latest time in
            ' the period. If two mails share that moment, only one title shows.
            Case Else
                ' Students with an e-mail address; the last mail sent in the period beside each.
                Return fnMemberTable("SELECT m.Code, m.Name, m.EMail, ISNULL(m.Mobile1, '') AS Mobile1, ISNULL(m.Mobile2, '') AS Mobile2, " & _
                    "(SELECT MAX(RegDate) FROM Member_Mail x WHERE x.Code=m.Code AND x.RegDate>=@StartDate AND x.RegDate<@EndDate) AS LastDate, " & _
                    "ISNULL((SELECT MAX(m_Title) FROM Member_Mail x WHERE x.Code=m.Code AND x.RegDate=(SELECT MAX(y.RegDate) FROM Member_Mail y WHERE y.Code=m.Code AND y.RegDate>=@StartDate AND y.RegDate<@EndDate)), '') AS LastTitle " & _
                    "FROM Member m WHERE ISNULL(m.EMail, '')<>'' AND m.Name LIKE @kw ORDER BY m.Name", p)
        End Select
    End Function

    Private Sub GetList()
        ' Stays Nothing when GetTable returns Nothing, and the list is then left empty.
        Dim dt As DataTable = Nothing
        Try
            Cursor = Cursors.WaitCursor
            ' The cursor is restored in Finally even if the query throws; the exception still
            ' leaves this method.
            dt = GetTable()
        Finally
            Cursor = Cursors.Default
        End Try
        lvList.BeginUpdate()
        lvList.Items.Clear()
        Dim total As Long = 0
        If dt IsNot Nothing Then
            For Each r As DataRow In dt.Rows
                Dim item As ListViewItem = Nothing
                ' Every table column becomes a cell in order, the first one as the item text. The
                ' table's columns must therefore line up with the headers set in Load.
                For i As Integer = 0 To dt.Columns.Count - 1
                    Dim s As String
                    If IsDBNull(r(i)) Then
                        s = ""
                    ElseIf TypeOf r(i) Is Date Then
                        Dim d As Date = CDate(r(i))
                        ' Dates at midnight show only the day; any other time keeps hours and
                        ' minutes.
                        s = IIf(d.TimeOfDay.Ticks = 0, d.ToString("yyyy-MM-dd"), d.ToString("yyyy-MM-dd HH:mm"))
                    Else
                        s = r(i).ToString
                    End If
                    If item Is Nothing Then item = New ListViewItem(s) Else item.SubItems.Add(s)
                Next
                lvList.Items.Add(item)
                ' Only numeric cells of SumColumn are added, so blank or text cells contribute
                ' nothing. For example, ReNew sums its payment amounts.
                If SumColumn >= 0 AndAlso IsNumeric(r(SumColumn)) Then total += CLng(r(SumColumn))
                ' For the grouped lists, total becomes the number of people over all rows, which
                ' is the base for each share.
                If RatioColumn >= 0 Then total += CLng(r(RatioColumn))
            Next
        End If
        If RatioColumn >= 0 Then
            For Each item As ListViewItem In lvList.Items
                ' Appended as the last cell under 비율(%); for example, 12 of 48 gives 25.0.
                ' Math.Max keeps a zero total from being a divisor.
                item.SubItems.Add(Format(CLng(item.SubItems(RatioColumn).Text) * 100 / Math.Max(total, 1), "0.0"))
            Next
        End If
        lvList.EndUpdate()
        lblTotal.Text = "  " & lvList.Items.Count & "건"
        ' The total is shown with thousands separators, and only for lists with a sum or ratio
        ' column.
        If SumColumn >= 0 Or RatioColumn >= 0 Then lblTotal.Text &= ", 합계 " & NControlLibrary.NPASS.FormatComma(CStr(total))
        ' Replaces the count for AttendPersonal when there is no keyword, because GetTable
        ' returned Nothing.
        If StaDiv = StaKind.AttendPersonal AndAlso txtKeyword.Text.Trim = "" Then lblTotal.Text = "  학생 이름이나 번호를 입력하세요."
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub txtKeyword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeyword.KeyDown
        ' Pressing Enter runs the same search as the button.
        If e.KeyCode = Keys.Enter Then GetList()
    End Sub

    Private Sub btnAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAction.Click
        Select Case StaDiv
            Case StaKind.UserAttend
                Dim frm As New frmUserAttendCheck
                ' Sub-item 1 is the 아이디 column. With no row selected, the logged-in user is used.
                frm.UserId = If(lvList.SelectedItems.Count > 0, lvList.SelectedItems(0).SubItems(1).Text, VARS.LOGIN_USER_ID)
                If frm.ShowDialog = DialogResult.OK Then GetList()
            Case StaKind.SmsRecharge
                Dim frm As New frmSmsRecharge
                ' The list reloads however the dialog closes, so a new request shows at once.
                frm.ShowDialog()
                GetList()
            Case StaKind.AttendRule
                ' Each class's students get their weekly times from the class timetable, as 시간표 일괄 변경 does.
                For Each r As DataRow In fnMemberTable("SELECT Subject FROM Subject").Rows
                    FNUpdaetMemberTimetable(r("Subject").ToString, "")
                Next
                GetList()
            Case StaKind.MailList
                ' Passes the ListView itself, with its check boxes, then reloads so the
                ' latest-mail columns refresh.
                MAILSEND.SendListEmail(lvList)
                GetList()
        End Select
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        ' Lists with a student number column open that student.
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        ' Finds the column by its header text, so the student code is found wherever it sits.
        ' Lists without 학생번호 ignore the double-click.
        For i As Integer = 0 To lvList.Columns.Count - 1
            If lvList.Columns(i).Text = "학생번호" Then
                Dim frm As New frmMemberInfo
                frm.MemberCode = lvList.SelectedItems(0).SubItems(i).Text
                COMMONFUNCTION.AddUniqueForm(Me.MdiParent, frm)
                Exit Sub
            End If
        Next
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the ListView as displayed, including formatted dates and the appended ratio
        ' column.
        COMMONFUNCTION.fnExcelOutput(lvList, Me.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
