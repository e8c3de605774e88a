''' <summary>
''' Records attendance by hand for students and records login and logout attendance for staff, using
''' the SQL Server tables Attend, Member_Subject and Users_Attend. For one student,
''' AttendCheckOneMember reads that day's existing records to warn about absences or a finished
''' arrival and leaving pair. It writes nothing itself: it presets frmMemberAttendCheck and hands it
''' the code and date. For many students, AttendCheckMultiMember takes one set of choices from the
''' same dialog and, for each checked list row, runs SP_SET_MEMBER_ATTEND2_2 and the chosen SMS
''' sends, then deducts sessions through UpdatePayDayAll. An attendance day starts at 04:00, so
''' activity after midnight belongs to the previous date.
''' </summary>
Module ATTENDCHECK
    ' 수강생 출입 수동 처리
    Public Sub AttendCheckOneMember(ByVal AttendCode As String, ByVal AttendDate As Date)
        ' The connection is opened inside the Try and closed in Finally, so the Exit Sub paths
        ' after the confirmation prompts still close it.
        Dim DBConnection As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim Sqlcmd As SqlClient.SqlCommand = DBConnection.CreateCommand

        ' rstCount is only a progress marker that goes into the error report, so a failure can be
        ' placed among the steps below.
        Dim rstCount As Integer = 0
        ' AttendCount stays 0 when an absence record is found, because the second count runs only
        ' in the Else branch, and the dialog is then preset as a fresh arrival.
        Dim AttendCount As Integer = 0
        ' CountTF records whether the member has an active count-based subject (PriceDiv=1), which
        ' decides whether the session-deduction dialog follows.
        Dim CountTF As Boolean = False

        Try
            DBConnection.Open()
            rstCount = 1

            Sqlcmd.CommandType = CommandType.Text
            ' Counts the day's records whose result is none of the four present or leave statuses,
            ' that is absence-type entries. CONVERT(CHAR(10), ..., 120) yields yyyy-mm-dd, so only
            ' the date of @Today is compared and its 04:00 time plays no part.
            Sqlcmd.CommandText = "SELECT COUNT(*) FROM Attend WHERE Code=@Code AND AttendResult " & _
                                    "NOT IN ('출석','지각','귀가','조퇴') AND CONVERT(CHAR(10), Attend, 120)=CONVERT(CHAR(10), @Today, 120) "
            rstCount = 2

            With Sqlcmd.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = AttendCode

                ' Before 04:00, a call for today's date is matched against the previous day. At
                ' 02:30 on the 10th with AttendDate the 10th, @Today becomes the 9th at 04:00 and
                ' records dated the 9th are counted. Other dates, and any call from 04:00 on, use
                ' AttendDate itself.
                If 4 <= Now.Hour Then
                    .Add("@Today", SqlDbType.DateTime).Value = AttendDate.ToShortDateString + " 04:00:00"
                Else
                    If AttendDate.ToShortDateString = Now.ToShortDateString Then
                        .Add("@Today", SqlDbType.DateTime).Value = AttendDate.AddDays(-1).ToShortDateString + " 04:00:00"
                    Else
                        .Add("@Today", SqlDbType.DateTime).Value = AttendDate.ToShortDateString + " 04:00:00"
                    End If
                End If
            End With
            rstCount = 3

            ' Answering No leaves before the dialog opens, and Finally still closes the
            ' connection.
            If Sqlcmd.ExecuteScalar() > 0 Then
                If MsgBox("결석 체크한 수강생입니다." & vbCrLf & "계속하시겠습니까? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                '출입 기록이 있는지 조회한다.
                Sqlcmd.CommandType = CommandType.Text
                ' Reuses the same parameters, so the day is matched the same way, but every record
                ' type on that date is counted.
                Sqlcmd.CommandText = "SELECT COUNT(*) FROM Attend WHERE Code=@Code AND CONVERT(CHAR(10), Attend, 120)=CONVERT(CHAR(10), @Today, 120) "
                rstCount = 4
                AttendCount = Sqlcmd.ExecuteScalar()

                ' Two or more records means arrival and leaving are both in. Exactly one record is
                ' treated as arrival only and is handled when the dialog is preset below.
                If 1 < AttendCount Then
                    If MsgBox("등원 및 귀가 체크한 수강생입니다." & vbCrLf & "계속하시겠습니까? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                rstCount = 5
            End If

            Sqlcmd.CommandType = CommandType.Text
            ' Only @Code is used here; @Today stays in the collection unused.
            Sqlcmd.CommandText = "SELECT COUNT(*) FROM Member_Subject WHERE Code=@Code AND Status='정상' AND PriceDiv=1 "
            If CInt(Sqlcmd.ExecuteScalar) > 0 Then
                CountTF = True
            Else
                CountTF = False
            End If

        Catch ex As Exception
            ' The error is reported but not rethrown, so the dialog below still opens with
            ' whatever AttendCount and CountTF held when the failure happened.
            ErrorReports("AttendCheckOneMember1(" & AttendCode & ")", ex.Message & "//" & rstCount & "//" & AttendCount, ex.StackTrace)
        Finally
            DBConnection.Close()
        End Try

        Try
            Dim dig As New frmMemberAttendCheck

            rstCount = 5

            dig.MemberCode = AttendCode
            dig.MemberAttendDate = AttendDate
            rstCount = 6

            ' With 0 records the form is preset for a new arrival. With 1 record, arrival, its
            ' time, its SMS and the absence option are locked and only leaving is offered. Any
            ' other count leaves the form's defaults.
            If AttendCount = 0 Then
                '등원 체크를 한적이 없는 경우
                dig.chkAttend.Checked = True
                dig.chkHome.Checked = False
                rstCount = 7
            ElseIf AttendCount = 1 Then
                '등원 체크를 한 경우
                dig.chkAttend.Checked = False
                dig.chkAttend.Enabled = False
                dig.dtpAttend.Enabled = False
                rstCount = 8
                'sms 문구 보내지 않도록
                dig.chkSmsAttend.Checked = False
                dig.chkSmsAttend.Enabled = False
                rstCount = 9
                dig.chkHome.Checked = True
                dig.chkNoAttend.Enabled = False
                rstCount = 10
            End If

            If dig.ShowDialog = DialogResult.OK Then
                ' The remind-count dialog's result is not used; the success message appears
                ' whenever the attendance dialog returned OK.
                If CountTF = True Then
                    Dim dig2 As New frmMemberAttendRemindCount(AttendCode, AttendDate)
                    If dig2.ShowDialog = DialogResult.OK Then
                    End If
                End If
                ShowMsg("수동 출입 처리 되었습니다.", 2)
            End If

        Catch ex As Exception
            ErrorReports("AttendCheckOneMember2(" & AttendCode & ")", ex.Message & "//" & rstCount & "//" & AttendCount, ex.StackTrace)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Reads the student code from the column headed 학생번호 or code. If several columns match, the
    ''' last one wins, and if none match, column 0 is used.
    ''' </summary>
    Public Sub AttendCheckMultiMember(ByVal lvAttendList As ListView, ByVal AttendDate As Date)
        Dim DBConnection As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim Sqlcmd As SqlClient.SqlCommand = DBConnection.CreateCommand

        Dim strMemberID As String = ""
        Dim ii As Integer = 0 ' real column 에 기입
        Dim CountTF As Boolean = False ' Count 에 따라서 횟수 차감( 출입 한 인원수 만큼 횟수 차감한다.)

        For col As Integer = 0 To lvAttendList.Columns.Count - 1
            Select Case lvAttendList.Columns(col).Text
                Case "학생번호", "code"
                    'real column 에 기입
                    ii = col
            End Select
        Next

        ' One dialog serves all selected students. AttendDate only seeds it; the dates written
        ' come from dtpDate.
        Dim AttendConfirm As New frmMemberAttendCheck
        AttendConfirm.MemberAttendDate = AttendDate

        Try
            If AttendConfirm.ShowDialog = DialogResult.OK Then
                DBConnection.Open()

                ' The parameter set is built once and reused for every row; only @Code changes
                ' inside the loop.
                Sqlcmd.CommandType = CommandType.StoredProcedure
                Sqlcmd.CommandText = "SP_SET_MEMBER_ATTEND2_2"

                With Sqlcmd.Parameters
                    .Clear()


                    .Add("@Code", SqlDbType.VarChar).Value = ""
                    ' Each time combines dtpDate's date with a picker's time of day: with dtpDate
                    ' on the 10th and dtpAttend at 15:20, @Attend becomes the 10th at 15:20.
                    ' @Today marks the 04:00 start of that attendance day.
                    .Add("@Today", SqlDbType.DateTime).Value = CDate(AttendConfirm.dtpDate.Value.ToShortDateString + " 04:00:00") ' 등하원 체크 할 날짜
                    'sp 에서 지각 계산하기위해서 @Absence 추가
                    .Add("@Absence", SqlDbType.DateTime).Value = CDate(AttendConfirm.dtpDate.Value.ToShortDateString + "  09:00:00") ' 등원 시각
                    .Add("@Attend", SqlDbType.DateTime).Value = CDate(AttendConfirm.dtpDate.Value.ToShortDateString + " " + AttendConfirm.dtpAttend.Value.ToShortTimeString) ' 등원 시각
                    .Add("@Home", SqlDbType.DateTime).Value = CDate(AttendConfirm.dtpDate.Value.ToShortDateString + " " + AttendConfirm.dtpHome.Value.ToShortTimeString) ' 하원 시각

                    ' The three result parameters are added only for checked options, so the
                    ' procedure receives only the ones that apply.
                    If AttendConfirm.chkNoAttend.Checked = True Then
                        .Add("@AbsenceResult", SqlDbType.VarChar).Value = AttendConfirm.txtNoAttendResult.Text
                    End If
                    If AttendConfirm.chkAttend.Checked = True Then
                        .Add("@AttendResult", SqlDbType.VarChar).Value = AttendConfirm.cboAttendResult.Text
                    End If
                    If AttendConfirm.chkHome.Checked = True Then
                        .Add("@HomeResult", SqlDbType.VarChar).Value = AttendConfirm.cboHomeResult.Text
                    End If

                End With

                '8) 모두 반영된 후 만약 선택하였다면 문자를 발송한다.
                For Each row As ListViewItem In lvAttendList.CheckedItems
                    ' An exception on any row jumps to the Catch, and later rows get neither their
                    ' record nor their messages.
                    strMemberID = row.SubItems(ii).Text

                    Sqlcmd.Parameters("@Code").Value = strMemberID
                    Sqlcmd.ExecuteNonQuery()
                    '1)자동 문자전송을 체크한 경우만 문자를 보낸다.
                    '1-1) 결석 체크한 경우
                    If AttendConfirm.chkNoAttend.Checked = True Then

                        ' AutoSendSms_NoAttend is tested for -1, while the other send helpers are
                        ' tested as Booleans; GenerateSMS(1) runs only on those results.
                        If AttendConfirm.chkNoAttend.Checked And AttendConfirm.chkSmsNoattend.Checked Then
                            If SMSSEND.AutoSendSms_NoAttend(strMemberID) = -1 Then
                                GenerateSMS(1)
                            End If
                        End If
                        If AttendConfirm.chkSchoolBusNotify.Checked Then
                            If SMSSEND.AutoSendSms_Bus(strMemberID) Then
                                GenerateSMS(1)
                            End If
                        End If
                    Else
                        ' Arrival and leaving messages are decided independently, and each needs
                        ' its SMS box both checked and enabled. Any arrival result other than 출석
                        ' sends the lateness message, and any leaving result other than 귀가 sends
                        ' the early-leave message.
                        If AttendConfirm.chkSmsAttend.Checked And AttendConfirm.chkSmsAttend.Enabled Then
                            '1-2-1) 등원 출석
                            If AttendConfirm.cboAttendResult.Text = "출석" Then
                                '출석 문자 발송
                                If SMSSEND.AutoSendSms_Attend(strMemberID, AttendConfirm.dtpAttend.Value) Then
                                    GenerateSMS(1)
                                End If
                            Else
                                '지각 문자 발송
                                If SMSSEND.AutoSendSms_Delay(strMemberID, AttendConfirm.dtpAttend.Value) Then
                                    GenerateSMS(1)
                                End If
                            End If
                        End If

                        If AttendConfirm.chkSmsHome.Checked And AttendConfirm.chkSmsHome.Enabled Then

                            '1-2-2) 하원 귀가
                            If AttendConfirm.cboHomeResult.Text = "귀가" Then
                                '귀가 문자 발송
                                If SMSSEND.AutoSendSms_Home(strMemberID, AttendConfirm.dtpHome.Value) Then
                                    GenerateSMS(1)
                                End If
                            Else
                                '조퇴 문자 발송
                                If SMSSEND.AutoSendSms_Early(strMemberID, AttendConfirm.dtpHome.Value) Then
                                    GenerateSMS(1)
                                End If
                            End If


                        End If
                    End If
                Next

                ' The command switches to text but keeps the procedure's parameters; the count
                ' query uses only @Code, which is set per row.
                Sqlcmd.CommandType = CommandType.Text
                Sqlcmd.CommandText = "SELECT COUNT(*) FROM Member_Subject WHERE Code=@Code AND Status='정상' AND PriceDiv=1 "
                ' dig2 holds the deduction dialog's answer. While it is Cancel, the dialog opens
                ' again for the next count-based member, so it stops appearing only after a
                ' non-Cancel answer.
                Dim dig2 As DialogResult = DialogResult.Cancel
                Dim cnt As Integer = 0
                Dim sname As String = ""
                Dim all As Boolean = False

                '9) 문자가 다 발송된 후 수강권 계산 (all sub 여부를 물어야만 한다.)
                For Each row As ListViewItem In lvAttendList.CheckedItems
                    strMemberID = row.SubItems(ii).Text

                    Sqlcmd.Parameters("@Code").Value = strMemberID
                    If CInt(Sqlcmd.ExecuteScalar) > 0 Then ' 횟수제 회원인 경우

                        If dig2 = DialogResult.Cancel Then ' 대화상자를 한번만 보여준다.
                            Dim diag As New frmMemberAttendRemindCount(strMemberID, AttendDate)
                            dig2 = diag.ShowDialog
                            ' The first answered dialog's choices carry over to every later
                            ' count-based member. If it picked subject index 0 and count index 2,
                            ' each such member gets UpdatePayDayAll(code, 2, name, True).
                            cnt = diag.cboCount.SelectedIndex
                            sname = diag.cboSubject.Text
                            If diag.cboSubject.SelectedIndex = 0 Then ' all subject tf
                                all = True
                            End If
                        End If

                        ' Only Yes deducts; any other non-Cancel answer skips deduction for the
                        ' rest of the list.
                        If dig2 = DialogResult.Yes Then
                            UpdatePayDayAll(strMemberID, cnt, sname, all)
                        End If

                    End If
                Next


            Else
                ' Cancelling the confirmation skips the completion message. Finally closes the
                ' never-opened connection, and the work log below is not written.
                Exit Sub
            End If

            ' This is reached only when the confirmation dialog is accepted.
            ShowMsg("출입체크 처리가 완료되었습니다.", 2)


        Catch ex As Exception
            ' Errors are reported and swallowed, so the work log entry below is still written
            ' after a failure.
            ErrorReports("AttendCheckMultiMember:1", ex.Message, ex.StackTrace)
        Finally
            DBConnection.Close()
        End Try

        fnAddWorking("일괄 수동 출석 체크")
    End Sub

    ''' <summary>
    ''' Subtracts Count from PriceNum of the member's active count-based subjects, either all of
    ''' them or only the one named SubjectName. It then calls UpdatePayDay for that member and logs
    ''' the deduction.
    ''' </summary>
    Private Sub UpdatePayDayAll(ByVal MemberCode As String, ByVal Count As Integer, ByVal SubjectName As String, ByVal AllSubjectTF As Boolean)
        Dim DBConnection As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim Sqlcmd As SqlClient.SqlCommand = DBConnection.CreateCommand

        Try
            DBConnection.Open()

            Sqlcmd.CommandType = CommandType.Text
            Sqlcmd.CommandText = "UPDATE Member_Subject SET PriceNum=PriceNum-@PriceCount WHERE Code=@Code AND Status='정상' AND PriceDiv=1 "

            If AllSubjectTF = False Then
                ' @SubjectName is always supplied below, but only this clause references it.
                Sqlcmd.CommandText &= "AND Subject=@SubjectName "
            End If

            With Sqlcmd.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@PriceCount", SqlDbType.Int).Value = Count
                .Add("@SubjectName", SqlDbType.VarChar).Value = SubjectName
            End With

            Sqlcmd.ExecuteNonQuery()

            ' Runs only if the UPDATE did not throw.
            UpdatePayDay(MemberCode)

            fnAddWorking("횟수 차감 (" & MemberCode & "/" & Count & "회)")

        Catch ex As Exception
            ErrorReports("UpdatePayDayAll", ex.Message, ex.StackTrace)

        Finally
            DBConnection.Close()
        End Try


    End Sub

    ''' <summary>
    ''' 로그인시 출근 처리 / 로그아웃시 퇴근 처리 (Users.a_in_check / a_out_check, set in 사용자 설정): the
    ''' logged-in staff user's arrival (AttendDiv 0) at login, once an attendance day (from 04:00), or leaving
    ''' (1) at logout and closing, in Users_Attend as the kiosk records it: 지각 after the arrival rule time
    ''' (a_in_rule), 조퇴 before the leaving one (a_out_rule), otherwise 출근 / 퇴근.
    ''' </summary>
    Public Sub AttendCheckLoginUser(ByVal AttendDiv As Integer)
        ' col is one of two fixed prefixes that select the _rule time and _check flag columns for
        ' arrival or leaving.
        Dim col As String = IIf(AttendDiv = 0, "a_in", "a_out")
        ' @Today is the start of the current attendance day. At 02:30 on the 10th, Now minus 4
        ' hours falls on the 9th, giving the 9th at 04:00; at 05:00 on the 10th it gives the 10th
        ' at 04:00. Arrivals counts this user's arrival rows since then.
        Dim dt As DataTable = fnMemberTable("SELECT ISNULL(" & col & "_rule, '') AS RuleTime, (SELECT COUNT(*) FROM Users_Attend WHERE Id=@id AND AttendDiv=0 AND Attend>=@Today) AS Arrivals " & _
                                            "FROM Users WHERE id=@id AND " & col & "_check=1", "@id", VARS.LOGIN_USER_ID, "@Today", Now.AddHours(-4).Date.AddHours(4))
        ' No row means the user is absent or the check flag for this direction is off. A second
        ' arrival in the same attendance day is skipped, while leaving rows are not limited.
        If dt.Rows.Count = 0 OrElse (AttendDiv = 0 AndAlso CInt(dt.Rows(0)("Arrivals")) > 0) Then Exit Sub

        Dim ruleTime As String = dt.Rows(0)("RuleTime").ToString
        Dim result As String = IIf(AttendDiv = 0, "출근", "퇴근")
        ' An empty or non-date rule keeps the plain result, and only time of day is compared. With
        ' a_in_rule at 09:00, a login at 09:01 records 지각; with a_out_rule at 18:00, a logout at
        ' 17:59 records 조퇴.
        If IsDate(ruleTime) AndAlso AttendDiv = 0 AndAlso Now.TimeOfDay > CDate(ruleTime).TimeOfDay Then result = "지각"
        If IsDate(ruleTime) AndAlso AttendDiv = 1 AndAlso Now.TimeOfDay < CDate(ruleTime).TimeOfDay Then result = "조퇴"
        ' Attend stores the actual current time, not the 04:00 day start.
        fnMemberExec("INSERT INTO Users_Attend(ID, Attend, AttendDiv, AttendResult) VALUES(@UserID, @Attend, @AttendDiv, @AttendResult) ", _
                     "@UserID", VARS.LOGIN_USER_ID, "@Attend", Now, "@AttendDiv", AttendDiv, "@AttendResult", result)
    End Sub

End Module
