' Builds a grid of class-day attendance and tuition payment marks for each active member of the
' chosen subject, starting from the date picker. UpdateGridCulnum first turns the subject's
' timetable into class-day column headers. UpdateGrid then lists three rows per member and runs
' three more queries that place marks under those headers, using ColumnDate to turn header text
' back into dates. The connection, command and reader are form fields shared by every pass, so
' each pass opens the connection, clears and refills the parameters, and closes everything before
' the next pass starts. The previous and next buttons move the start date by a week and rebuild
' the whole grid.
Imports System.Data.SqlClient

Public Class frmStaMonthlyAttendPay
    ''' <summary>
    ''' One connection and one command serve every query on the form, so each query block opens
    ''' strConn and closes it in its Finally; opening a SqlConnection that is already open throws.
    ''' </summary>
    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' Shared reader that each pass closes before cmdSQL is executed again.
    ''' </summary>
    Dim dr As SqlDataReader

    Dim MemberCode As String = ""
    ''' <summary>
    ''' Bold font used only for the name cell in each member's middle row.
    ''' </summary>
    Dim LVFONTBOLD As New Font("굴림", 9, FontStyle.Bold)

    Private Sub frmStaMonthlyAttendPay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnAddWorking("[실행] " & Text)

        Call UpdateSubjectList(cboSubject, False)
        ' Starts the range ten days back; the first date header is the first class day on or after
        ' this date.
        dtpAttend.Value = Now.AddDays(-10)

        '엑셀 출력 어쌤 방지                    
        If PERMIT_EXCEL = False Then ucExcelOutput.Enabled = False

        Call UpdateGrid()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list: headers first, then members, then three marking passes (attendance,
    ''' paid tuition, scheduled payment). Every pass reads the header dates, so UpdateGridCulnum
    ''' must run before any of them. BeginUpdate here pairs with the EndUpdate at the end.
    ''' </summary>
    Private Sub UpdateGrid()
        Call UpdateGridCulnum()

        Dim weekdaycheck() As Boolean = {True, True, True, True, True, True, True}
        Dim K As Integer

        lvMember.BeginUpdate()
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            ' The condition on C sits in WHERE, so despite the outer join only members with a 정상
            ' enrollment in the selected subject appear, and only those whose own status is 정상 or
            ' 미납. DISTINCT keeps one entry per member when several enrollment rows match.
            cmdSQL.CommandText = "SELECT DISTINCT A.code, A.name, A.sex, A.status, A.tel, A.mobile1, A.mobile2, A.schoolname, A.schoolgrade " & _
                                    "FROM Member A " & _
                                            "LEFT OUTER JOIN Member_Subject C ON A.code=C.code " & _
                                    "WHERE (A.status='정상' OR A.status='미납') AND C.subject=@subject AND C.status='정상' " & _
                                    "ORDER BY A.code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@subject", SqlDbType.VarChar).Value = cboSubject.Text
            End With
            dr = cmdSQL.ExecuteReader

            lvMember.Items.Clear()

            ' Image index for the member's icon: even numbers for 남자, odd otherwise, stepping by
            ' two per status. Because the query admits only 정상 and 미납, listed members get 0 to 3;
            ' for example, a non-남자 미납 member gets 3.
            Dim LSTATUS As Integer = 0
            K = 0

            Dim I As Integer = 0
            Dim LVITEM As ListViewItem

            Dim LVBACKCOLOR As Color
            Dim LVFONT As New Font("굴림", 9)

            If dr.HasRows = True Then
                Do While dr.Read
                    I = I + 1
                    ' Alternates the background per member, not per row: the first member (I=1)
                    ' gets WhiteSmoke, the second White, and all three of a member's rows share
                    ' that color.
                    Select Case I Mod 2
                        Case 0 : LVBACKCOLOR = Color.White
                        Case 1 : LVBACKCOLOR = Color.WhiteSmoke
                    End Select

                    If dr("Sex") = "남자" Then
                        Select Case dr("Status").ToString
                            Case "정상" : LSTATUS = 0
                            Case "미납" : LSTATUS = 2
                            Case "연기" : LSTATUS = 4
                            Case Else : LSTATUS = 6
                        End Select
                    Else
                        Select Case dr("Status").ToString
                            Case "정상" : LSTATUS = 1
                            Case "미납" : LSTATUS = 3
                            Case "연기" : LSTATUS = 5
                            Case Else : LSTATUS = 7
                        End Select
                    End If

                    ' Each member takes three consecutive rows whose SubItems(3) label (출석, 등록,
                    ' 비고) tells the later passes which row to mark. Index 0 is the item text, so
                    ' indexes 1 to 3 are the first added cells. The loop then adds indexes 4 to 19
                    ' under the date headers, and index 20 repeats the code.
                    LVITEM = lvMember.Items.Add("")
                    With LVITEM
                        .UseItemStyleForSubItems = False
                        .BackColor = LVBACKCOLOR
                        .SubItems.Add(dr("code"), Color.Black, LVBACKCOLOR, LVFONT)
                        ' A phone value of five characters or fewer shows only the label.
                        .SubItems.Add("집:" & IIf(dr("tel").length > 5, dr("tel"), ""), Color.Black, LVBACKCOLOR, LVFONT)
                        .SubItems.Add("출석", Color.Gray, LVBACKCOLOR, LVFONT)
                        For J As Integer = 4 To 19
                            .SubItems.Add("", Color.Black, LVBACKCOLOR, LVFONT)
                        Next
                        .SubItems.Add(dr("code"), Color.Black, LVBACKCOLOR, LVFONT)
                    End With

                    ' Only this middle row carries the running member number and the status image.
                    LVITEM = lvMember.Items.Add(I.ToString, LSTATUS)
                    With LVITEM
                        .UseItemStyleForSubItems = False
                        .BackColor = LVBACKCOLOR
                        .SubItems.Add(dr("name"), Color.Black, LVBACKCOLOR, LVFONTBOLD)
                        .SubItems.Add("학생:" & IIf(dr("mobile1").length > 5, dr("mobile1"), ""), Color.Black, LVBACKCOLOR, LVFONT)
                        .SubItems.Add("등록", Color.Gray, LVBACKCOLOR, LVFONT)
                        For J As Integer = 4 To 19
                            .SubItems.Add("", Color.Black, LVBACKCOLOR, LVFONT)
                        Next
                        .SubItems.Add(dr("code"), Color.Black, LVBACKCOLOR, LVFONT)
                    End With

                    LVITEM = lvMember.Items.Add("")
                    With LVITEM
                        .UseItemStyleForSubItems = False
                        .BackColor = LVBACKCOLOR
                        ' schoolgrade is shown one higher, so a stored 2 displays as 3학년; a
                        ' negative value shows the school name alone.
                        .SubItems.Add(dr("schoolname") & IIf(dr("schoolgrade") >= 0, CStr(CInt(dr("schoolgrade")) + 1) & "학년", ""), Color.Black, LVBACKCOLOR, LVFONT)
                        .SubItems.Add("부모:" & IIf(dr("mobile2").length > 5, dr("mobile2"), ""), Color.Black, LVBACKCOLOR, LVFONT)

                        .SubItems.Add("비고", Color.Gray, LVBACKCOLOR, LVFONT)
                        For J As Integer = 4 To 19
                            .SubItems.Add("", Color.Black, LVBACKCOLOR, LVFONT)
                        Next
                        .SubItems.Add(dr("code"), Color.Black, LVBACKCOLOR, LVFONT)
                    End With

                Loop
            End If
            dr.Close()

        Catch ex As Exception
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
            lvMember.EndUpdate()
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        '출석 체크
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            ' Attendance pass: for each 출석 row, reads that member's attenddiv=0 records from the
            ' start date onward in date order. It marks 출석 as ○ and 지각 as △; any other result
            ' leaves the cell blank.
            cmdSQL.CommandText = "SELECT  A.code, A.attend, A.attendresult " & _
                                    "FROM Attend A " & _
                                    "WHERE A.attenddiv=0 AND A.code=@code AND A.attend>=@date " & _
                                    "ORDER BY A.code, A.attend "
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar)
                ' Truncating dtpAttend to midnight keeps records from earlier in the day on the
                ' start date itself.
                .Add("@date", SqlDbType.DateTime).Value = CDate(dtpAttend.Value.ToShortDateString)
            End With

            ' LI is the first column still open for the current member. Records arrive in date
            ' order, so each scan resumes after the last matched column instead of going back to
            ' column 4.
            Dim LI As Integer = 4
            For Each LVITEM As ListViewItem In lvMember.Items
                If LVITEM.SubItems(3).Text = "출석" Then
                    ' The 출석 row holds the member code in SubItems(1).
                    cmdSQL.Parameters("@code").Value = LVITEM.SubItems(1).Text
                    dr = cmdSQL.ExecuteReader

                    If dr.HasRows = True Then
                        Do While dr.Read
                            ' Walks the columns until the record's day is found or a later column
                            ' is reached. A record on a day that has no column reaches a later
                            ' column first and is not shown; the next record then resumes at LI.
                            For I As Integer = LI To 19
                                ' Headers hold only month/day, so ColumnDate supplies the year.
                                ' Comparing short date strings ignores the time of day.
                                If ColumnDate(I).ToShortDateString = CDate(dr("attend")).ToShortDateString Then
                                    If dr("attendresult") = "출석" Then
                                        LVITEM.SubItems.Item(I).Text = "○"
                                    ElseIf dr("attendresult") = "지각" Then
                                        LVITEM.SubItems.Item(I).Text = "△"
                                    End If

                                    LI = I + 1
                                Else
                                    If ColumnDate(I) > CDate(dr("attend")) Then Exit For
                                End If
                            Next
                        Loop
                        ' Reset for the next member; a member with no records never moved LI.
                        LI = 4
                    End If
                    dr.Close()
                End If
            Next
        Catch ex As Exception
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        '등록체크
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            ' Paid tuition pass: for each 수강료 payment in this subject, writes the first two
            ' characters of paydiv in blue on the member's 등록 row. That row is matched through the
            ' code kept in SubItems(20).
            cmdSQL.CommandText = "SELECT  A.code, A.paydate, A.paydiv " & _
                                    "FROM Member_Payment A " & _
                                    "WHERE A.pricetitle='수강료' AND A.code=@code AND A.paydate>=@date AND A.subject=@subject " & _
                                    "ORDER BY A.code, A.paydate "
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar)
                .Add("@subject", SqlDbType.VarChar).Value = cboSubject.Text
                .Add("@date", SqlDbType.DateTime).Value = CDate(dtpAttend.Value.ToShortDateString)
            End With

            Dim LI As Integer = 4
            For Each LVITEM As ListViewItem In lvMember.Items
                If LVITEM.SubItems(3).Text = "등록" Then
                    cmdSQL.Parameters("@code").Value = LVITEM.SubItems(20).Text
                    dr = cmdSQL.ExecuteReader

                    If dr.HasRows = True Then
                        Do While dr.Read
                            For I As Integer = LI To 19
                                ' From the second column on, a payment also counts if it falls
                                ' after the previous column's day and before this column's day, so
                                ' a payment on a non-class day shows under the next class day.
                                ' Example with columns 3/4 and 3/6 and a payment on 3/5: column 4
                                ' does not match and 3/4 is not later than 3/5, so the scan goes
                                ' on. At column 5, 3/4 < 3/5 < 3/6 places the mark there.
                                If I > 4 Then
                                    '월로 체크해야한다
                                    If ColumnDate(I).ToShortDateString = CDate(dr("paydate")).ToShortDateString Then
                                        LVITEM.SubItems.Item(I).Text = Mid(dr("paydiv"), 1, 2)
                                        LVITEM.SubItems.Item(I).ForeColor = Color.Blue
                                        LI = I + 1
                                    ElseIf ColumnDate(I - 1) < CDate(dr("paydate").ToShortDateString) And ColumnDate(I) > CDate(dr("paydate")) Then
                                        LVITEM.SubItems.Item(I).Text = Mid(dr("paydiv"), 1, 2)
                                        LVITEM.SubItems.Item(I).ForeColor = Color.Blue
                                        LI = I + 1
                                    ElseIf ColumnDate(I) > CDate(dr("paydate")) Then
                                        Exit For
                                    End If
                                Else
                                    If ColumnDate(I).ToShortDateString = CDate(dr("paydate")).ToShortDateString Then
                                        LVITEM.SubItems.Item(I).Text = Mid(dr("paydiv"), 1, 2)
                                        LVITEM.SubItems.Item(I).ForeColor = Color.Blue
                                        LI = I + 1
                                    ElseIf ColumnDate(I) > CDate(dr("paydate")) Then
                                        Exit For
                                    End If
                                End If
                            Next
                        Loop
                    End If
                    dr.Close()
                    ' Reset for the next member, whether or not this one had rows.
                    LI = 4
                End If
            Next
        Catch ex As Exception
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        '예정이면
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            ' Scheduled pass: reads the member's payment dates from Member_Subject and writes 예정
            ' in red, using the same placement rules as the paid pass. It runs last, so a
            ' scheduled date landing in a cell that already holds a payment mark replaces that
            ' mark.
            cmdSQL.CommandText = "SELECT  S.code, S.paydate " & _
                                      "FROM Member_Subject S  " & _
                                      "WHERE code=@code AND paydate>=@date AND subject=@subject " & _
                                      "ORDER BY code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar)
                .Add("@subject", SqlDbType.VarChar).Value = cboSubject.Text
                .Add("@date", SqlDbType.DateTime).Value = CDate(dtpAttend.Value.ToShortDateString)
            End With

            Dim LI As Integer = 4
            For Each LVITEM As ListViewItem In lvMember.Items
                If LVITEM.SubItems(3).Text = "등록" Then
                    cmdSQL.Parameters("@code").Value = LVITEM.SubItems(20).Text
                    dr = cmdSQL.ExecuteReader

                    If dr.HasRows = True Then
                        Do While dr.Read
                            For I As Integer = LI To 19
                                If I > 4 Then
                                    '월로 체크해야한다
                                    If ColumnDate(I).ToShortDateString = CDate(dr("paydate")).ToShortDateString Then
                                        LVITEM.SubItems.Item(I).Text = "예정"
                                        LVITEM.SubItems.Item(I).ForeColor = Color.Red
                                        LI = I + 1
                                    ElseIf ColumnDate(I - 1) < CDate(dr("paydate").ToShortDateString) And ColumnDate(I) > CDate(dr("paydate")) Then
                                        LVITEM.SubItems.Item(I).Text = "예정"
                                        LVITEM.SubItems.Item(I).ForeColor = Color.Red
                                        LI = I + 1
                                    ElseIf ColumnDate(I) > CDate(dr("paydate")) Then
                                        Exit For
                                    End If
                                Else
                                    If ColumnDate(I).ToShortDateString = CDate(dr("paydate")).ToShortDateString Then
                                        LVITEM.SubItems.Item(I).Text = "예정"
                                        LVITEM.SubItems.Item(I).ForeColor = Color.Red
                                        LI = I + 1
                                    ElseIf ColumnDate(I) > CDate(dr("paydate")) Then
                                        Exit For
                                    End If
                                End If
                            Next
                        Loop
                    End If
                    dr.Close()
                    LI = 4
                End If
            Next
        Catch ex As Exception
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
        ' Closes the BeginUpdate from the top of the method so the list repaints once with all
        ' marks in place.
        lvMember.EndUpdate()

    End Sub

    ''' <summary>
    ''' Fills the sixteen date headers (columns 4 to 19) with month/day text. UpdateGrid rebuilds
    ''' full dates from them through ColumnDate, so the format must stay month/day.
    ''' </summary>
    Private Sub UpdateGridCulnum()
        Dim weekdaycheck() As Boolean = {True, True, True, True, True, True, True}
        Dim K As Integer = 0

        Try
            Cursor = Cursors.WaitCursor

            strConn.Open()
            cmdSQL.CommandText = "SELECT d_weekday FROM Subject_Timetable WHERE subject=@subject "
            With cmdSQL.Parameters
                .Clear()
                .Add("@subject", SqlDbType.VarChar).Value = cboSubject.Text
            End With
            dr = cmdSQL.ExecuteReader

            If dr.HasRows = True Then
                ' The timetable has rows, so start from all False and turn on only the listed
                ' weekdays. Index 0 is Sunday, matching DayOfWeek's numbering used below; with no
                ' timetable rows every day stays a class day.
                weekdaycheck = New Boolean(6) {}
                Do While dr.Read
                    Select Case dr("d_weekday")
                        Case "일요일" : weekdaycheck(0) = True
                        Case "월요일" : weekdaycheck(1) = True
                        Case "화요일" : weekdaycheck(2) = True
                        Case "수요일" : weekdaycheck(3) = True
                        Case "목요일" : weekdaycheck(4) = True
                        Case "금요일" : weekdaycheck(5) = True
                        Case "토요일" : weekdaycheck(6) = True
                    End Select
                Loop
            End If
            dr.Close()

            Dim LI As Integer = 0
            Dim LIWeek As Integer = 0
            K = 0

            '무조건 4부터 시작.
            LI = 4
            ' Each header looks up to seven days past the running offset LIWeek for the next class
            ' day, then moves the offset just past it. Example: start on a Monday with Monday and
            ' Wednesday classes. Column 4 matches at K=0 and LIWeek becomes 1. Column 5 finds
            ' Wednesday at K=1 and LIWeek becomes 3. Column 6 checks Thursday through Sunday,
            ' finds Monday at K=4, and LIWeek becomes 8.
            Do
                K = 0
                Do
                    Select Case dtpAttend.Value.AddDays(LIWeek + K).DayOfWeek
                        Case DayOfWeek.Sunday
                            If weekdaycheck(0) = True Then
                                lvMember.Columns(LI).Text = dtpAttend.Value.AddDays(LIWeek + K).Month & "/" & dtpAttend.Value.AddDays(LIWeek + K).Day
                                GoTo EndFor
                            End If
                        Case DayOfWeek.Monday
                            If weekdaycheck(1) = True Then
                                lvMember.Columns(LI).Text = dtpAttend.Value.AddDays(LIWeek + K).Month & "/" & dtpAttend.Value.AddDays(LIWeek + K).Day
                                GoTo EndFor
                            End If
                        Case DayOfWeek.Tuesday
                            If weekdaycheck(2) = True Then
                                lvMember.Columns(LI).Text = dtpAttend.Value.AddDays(LIWeek + K).Month & "/" & dtpAttend.Value.AddDays(LIWeek + K).Day
                                GoTo EndFor
                            End If
                        Case DayOfWeek.Wednesday
                            If weekdaycheck(3) = True Then
                                lvMember.Columns(LI).Text = dtpAttend.Value.AddDays(LIWeek + K).Month & "/" & dtpAttend.Value.AddDays(LIWeek + K).Day
                                GoTo EndFor
                            End If
                        Case DayOfWeek.Thursday
                            If weekdaycheck(4) = True Then
                                lvMember.Columns(LI).Text = dtpAttend.Value.AddDays(LIWeek + K).Month & "/" & dtpAttend.Value.AddDays(LIWeek + K).Day
                                GoTo EndFor
                            End If
                        Case DayOfWeek.Friday
                            If weekdaycheck(5) = True Then
                                lvMember.Columns(LI).Text = dtpAttend.Value.AddDays(LIWeek + K).Month & "/" & dtpAttend.Value.AddDays(LIWeek + K).Day
                                GoTo EndFor
                            End If
                        Case DayOfWeek.Saturday
                            If weekdaycheck(6) = True Then
                                lvMember.Columns(LI).Text = dtpAttend.Value.AddDays(LIWeek + K).Month & "/" & dtpAttend.Value.AddDays(LIWeek + K).Day
                                GoTo EndFor
                            End If
                    End Select
                    ' If no weekday is enabled, K reaches 7, the header keeps its previous text,
                    ' and the offset advances by eight days.
                    K = K + 1
                Loop While K < 7
EndFor:
                LIWeek = LIWeek + (K + 1)
                LI = LI + 1
            Loop While LI < 20

        Catch ex As Exception
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Takes the year from dtpAttend and adds one when the header month is smaller than the start
    ''' month. So with a range starting 12/28, the header 1/3 is read as January of the following
    ''' year.
    ''' </summary>
    Private Function ColumnDate(ByVal I As Integer) As Date
        Dim P() As String = lvMember.Columns(I).Text.Split("/"c)
        Dim Y As Integer = dtpAttend.Value.Year
        If CInt(P(0)) < dtpAttend.Value.Month Then Y = Y + 1
        Return New Date(Y, CInt(P(0)), CInt(P(1)))
    End Function

    Private Sub ucRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucRefresh.Click
        Call UpdateGrid()
    End Sub

    Private Sub ucExcelOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucExcelOutput.Click
        Try
            ' Hands the list view, in its three-rows-per-member layout, to ChangeExcel2; any
            ' exception is caught and passed to ErrorReports.
            Call ChangeExcel2(lvMember, "code", Text)
        Catch ex As Exception
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Shifting by exactly seven days keeps the same weekday, so the headers move back by one
        ' week of class days. UpdateGrid recomputes the headers and every mark.
        dtpAttend.Value = dtpAttend.Value.AddDays(-7)
        Call UpdateGrid()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Same as the previous button, one week forward.
        dtpAttend.Value = dtpAttend.Value.AddDays(7)
        Call UpdateGrid()
    End Sub
End Class
