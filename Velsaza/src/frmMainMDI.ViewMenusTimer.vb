' Menu, status bar and timer handlers for the main MDI window, with a periodic tick that drives
' the window's timed jobs. View menu handlers toggle panels and save each choice through rk. Other
' menu handlers open child forms through AddUniqueForm or open web pages. Timer_Tick reads the
' wall clock on each tick and runs stages at specific minute and second marks: lock or logout,
' hourly automatic SMS, refreshes, scheduled shutdown, CID status, demo calls for guests, memo
' autosave and account status checks. SetCidIcon swaps the CID status icon for that tick.
#Region " Imports "

Imports NControlLibrary.NPASS
Imports System.Threading
Imports System.Data.SqlClient


#End Region


Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form


#Region " Fields "

#End Region


#Region " Events | Statistics Menu "

    Private Sub mnuStaAge_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles mnuStaAge.Click
        ' The statistics form opens only when CheckPwdStatic passes; otherwise the click does
        ' nothing.
        If CheckPwdStatic() = False Then Exit Sub

        Try
            Dim frm As New frmStaAge
            AddUniqueForm(Me, frm)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region " Events | View Menu "
    Private Sub mnuToolbar1_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuToolbar1.Click
        ' The three toolbar items work as a radio group; the stored value is 1 for the panel
        ' toolbar, 2 for the ToolBar control and 0 for none.
        rk.SetValue("ToolBox", 1)
        mnuToolbar1.Checked = True
        mnuToolbar2.Checked = False
        mnuToolbar3.Checked = False
        pnlToolbar.Visible = True
        ToolBar.Visible = False
    End Sub

    Private Sub mnuToolbar2_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuToolbar2.Click
        rk.SetValue("ToolBox", 2)
        mnuToolbar1.Checked = False
        mnuToolbar2.Checked = True
        mnuToolbar3.Checked = False
        pnlToolbar.Visible = False
        ToolBar.Visible = True
    End Sub

    Private Sub mnuToolbar3_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuToolbar3.Click
        rk.SetValue("ToolBox", 0)
        mnuToolbar1.Checked = False
        mnuToolbar2.Checked = False
        mnuToolbar3.Checked = True
        pnlToolbar.Visible = False
        ToolBar.Visible = False
    End Sub

    Private Sub mnuIsInfoWindow_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuIsInfoWindow.Click
        ' The handler flips the checkmark itself, so the saved setting, the menu state and the
        ' window's visibility stay in step.
        If mnuIsInfoWindow.Checked = True Then
            rk.SetValue("InfoWindow", False)
            mnuIsInfoWindow.Checked = False
            InfoWindow.Visible = False
        Else
            rk.SetValue("InfoWindow", True)
            mnuIsInfoWindow.Checked = True
            InfoWindow.Visible = True

            ' The info window is refreshed only when it is shown, so hiding it costs no refresh.
            RefreshInfoWin()
        End If
    End Sub
    Private Sub mnuIsStatus_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuIsStatus.Click
        If mnuIsStatus.Checked = True Then
            rk.SetValue("StatusBar", False)
            mnuIsStatus.Checked = False
            StatusBar.Visible = False
        Else
            rk.SetValue("StatusBar", True)
            mnuIsStatus.Checked = True
            StatusBar.Visible = True
        End If
    End Sub
    Private Sub mnuIsSMS_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles mnuIsSMS.Click
        If mnuIsSMS.Checked = True Then
            rk.SetValue("FastSMS", False)
            mnuIsSMS.Checked = False
            pnlFastSMS.Visible = False
        Else
            rk.SetValue("FastSMS", True)
            mnuIsSMS.Checked = True
            pnlFastSMS.Visible = True
        End If
    End Sub

#End Region


#Region " Events | Arrange Menu "

    Private Sub mnuArrangeA_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuArrangeA.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub mnuArrangeB_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuArrangeB.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub mnuArrangeC_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuArrangeC.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuArrangeD_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuArrangeD.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub
#End Region


#Region " Events | Status Bar "

    Private Sub StatusBar_PanelClick(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) _
                                     Handles StatusBar.PanelClick
        ' Panels are matched by reference, so clicks on any other panel are ignored.
        If e.StatusBarPanel Is sbpHelp Then

            Dim frm As New frmErrorReportList
            AddUniqueForm(Me, frm)

        ElseIf e.StatusBarPanel Is sbpSMS Then
            ' The SMS balance is refreshed before the recharge handler runs; that handler is
            ' called with Nothing for both arguments.
            sbpSMS.Text = "SMS : " & FormatComma(CStr(ReturnSMS())) & "건"
            Me.mnuSmsRecharge_Click(Nothing, Nothing)
        End If
    End Sub
#End Region


#Region " Events | Help Menu "
    Private Sub mnuErrorReport_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles mnuErrorReport.Click
        Try
            Dim frm As New frmErrorReportList
            AddUniqueForm(Me, frm)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub mnuUpdateInfo_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles mnuUpdateInfo.Click
        Try
            Dim frm As New frmUpdateInfo
            AddUniqueForm(Me, frm)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub mnuHelp_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles mnuHelp.Click
        fnViewWebPage("http://manual.school-service.example/")
    End Sub

    Private Sub mnuFaq_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles mnuFaq.Click
        fnViewWebPage("http://vendor-soft.example/web/faq/view_faq")
    End Sub

    Private Sub mnuService_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles mnuService.Click
        fnViewWebPage("http://vendor-soft.example/web/qna/view_qna")
    End Sub

    Private Sub mnuTalnemexHP_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs)
        fnViewWebPage("http://www.vendor-corp.example")
    End Sub

    Private Sub mnuVelsazaHP_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles mnuVelsazaHP.Click
        fnViewWebPage("http://www.product-home.example")
    End Sub

    Private Sub mnuECreditUrl_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles mnuECreditUrl.Click
        fnViewWebPage("http://ecredit.lgdacom.net")
    End Sub

    Private Sub mnuAcaHP_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles mnuAcaHP.Click
        ' Guest users get the fixed vendor page, because ACADEMY_HOMEPAGE is only used for
        ' signed-in academies.
        If IS_GUEST_USER Then
            fnViewWebPage("http://vendor-soft.example")
        Else
            fnViewWebPage(ACADEMY_HOMEPAGE)
        End If

    End Sub

    Private Sub mnuEdu3000Home_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles mnuEdu3000Home.Click

        fnViewWebPage("http://vendor-soft.example")
    End Sub

    Private Sub mnuTalnemexBlog_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles mnuTalnemexBlog.Click
        fnViewWebPage("http://blog.naver.com/vendorcorp")
    End Sub

    Private Sub mnuInfo_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles mnuInfo.Click

        ' Using disposes the About dialog once ShowDialog returns.
        Using frm As New frmInfo
            frm.ShowDialog()
        End Using
    End Sub

#End Region

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick

        ' iNum records the last stage reached, and the outer catch appends it to the error message
        ' to show which stage failed.
        Dim iNum As Integer = 0
        Try
            If (IS_LOCK_WINDOW Or IS_AUTO_LOGOUT) Then
                If (Me.Visible = True) Then
                    ' The counter goes up once per tick, and only while the main window is
                    ' visible, so time spent minimized or hidden does not count toward the lock.
                    LOCK_CURRENT_MINUTES = LOCK_CURRENT_MINUTES + 1
                End If

                ' The limit is multiplied by 60, so the counter is compared in tick units. With
                ' LOCK_LIMIT_MINUTES = 10 the action fires on tick 600. Equality means it fires
                ' only on the tick where the count reaches the limit.
                If (LOCK_CURRENT_MINUTES = LOCK_LIMIT_MINUTES * 60) Then
                    If (IS_LOCK_WINDOW = True) Then WindowLocking()
                    ' When both options are on, the window is locked first and then logout runs.
                    If (IS_AUTO_LOGOUT = True) Then mnuLogout_Click(Nothing, Nothing)
                End If
            End If

            iNum = 1
            ' 날짜 변경, 날짜확인은 여기서 실시해야한다.
            StatusBarPanel2.Text = Now.ToShortDateString & "   " & Now.ToShortTimeString

            '분이 00분 이면서 초가 00초 이면 SMS 확인 및 처리
            Try
                ' This inner Try means a failure in automatic SMS is reported under its own label,
                ' and the later stages still run on the same tick.
                If IS_AUTO_SMS_PC AndAlso IS_GUEST_USER = False Then
                    ' The block runs only on a tick that falls in second 0 of minute 0, so it runs
                    ' at most once each hour.
                    If Now.Minute = 0 And Now.Second = 0 Then
                        Dim iCnt As Integer

                        iCnt = 0

                        StatusBarPanel1.Text = "자동 발신 SMS 준비중입니다...."

                        ' The hour selects which automatic message types to send. At 05 the member
                        ' records are updated and nothing is sent. Hours not listed leave iCnt at
                        ' 0.
                        Select Case Now.Hour
                            Case 5
                                MEMBERSTATUS.UpdateMemberUncollect()
                                MEMBERSTATUS.UpdateMemberStatus()

                            Case 10
                                iCnt = AutoSendSms(1, 0)
                            Case 11
                                iCnt = AutoSendSms(2, 0)
                                ' The running count is passed into the second call. At 11:00, if
                                ' type 2 returns 4, AutoSendSms(10, 4) returns the combined total,
                                ' which is shown and charged below.
                                iCnt = AutoSendSms(10, iCnt)
                            Case 13
                                iCnt = AutoSendSms(3, 0)
                                iCnt = AutoSendSms(11, iCnt)
                            Case 15
                                iCnt = AutoSendSms(4, 0)
                                iCnt = AutoSendSms(12, iCnt)
                            Case 17
                                iCnt = AutoSendSms(5, 0)
                                iCnt = AutoSendSms(13, iCnt)
                            Case 19
                                iCnt = AutoSendSms(6, 0)
                                iCnt = AutoSendSms(7, iCnt)
                            Case 21
                                iCnt = AutoSendSms(8, 0)
                            Case 22
                                iCnt = AutoSendSms(9, 0)
                        End Select

                        StatusBarPanel1.Text = iCnt & "건의 SMS가 자동 전송되었습니다."
                        If (iCnt > 0) Then
                            ' GenerateSMS runs only when at least one message was sent.
                            GenerateSMS(iCnt)
                        End If

                        ' The balance is re-read after sending, even when nothing was sent.
                        sbpSMS.Text = "SMS : " & FormatComma(CStr(ReturnSMS())) & "건"
                    End If

                End If
            Catch ex As Exception
                ErrorReports("TimeTick:AutoSms", ex.Message, ex.StackTrace)
            End Try


            iNum = 2
            '분이 5분 단위 로테이션 초가 00초 이면
            If Now.Minute Mod 5 = 0 And Now.Second = 0 Then
                ' Attendance in the info window refreshes at second 0 of every fifth minute, for
                ' example 10:05:00 and 10:10:00.
                RefreshInfoWinAttend()
            End If


            iNum = 3
            '분이 30분 단위로 Update
            If Now.Minute Mod 30 = 0 And Now.Second = 0 Then
                sbpSMS.Text = "SMS : " & FormatComma(CStr(ReturnSMS())) & "건"
                ' Every half hour the SMS balance and the schedule are refreshed, and the CID
                ' socket is reopened if it has dropped.
                UpdateScheduleInfo()

                If IS_CID > 0 AndAlso SERVER_SOCKET_OPEN = False Then
                    ' CID Socket 접속
                    InitSocketOpen()
                End If
            End If

            iNum = 4
            ' All work in this block runs once per minute, on a tick that falls in second 0.
            If Now.Second = 0 Then
                If SHUTDOWN_VELSAZA = True Then
                    ' The scheduled exit matches hour and minute exactly. The user sees a message
                    ' first, the operating system is optionally told to shut down at once, and
                    ' then the application exits.
                    If SHUTDOWN_HOUR = Now.Hour And SHUTDOWN_MINUTE = Now.Minute Then
                        ShowMsg("에듀그램 예약 종료중입니다.", -1)

                        If SHUTDOWN_SYSTEM Then Process.Start("shutdown", "-s -t 0")

                        Application.Exit()
                    End If
                End If

                AutoNotifySchedule()

                ' CID 서버 접속 상태에 따른 아이콘 설정
                Dim currentAssem As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly

                ' The icon, tooltip and TimerCID all follow SERVER_SOCKET_OPEN, so the CID timer
                ' runs only while the socket is connected.
                If IS_CID > 0 And SERVER_SOCKET_OPEN = True Then
                    SetCidIcon(currentAssem, "Velsaza.connect.ico")
                    StatusBarPanel5.ToolTipText = "CID 서버 접속중"
                    TimerCID.Enabled = True
                Else
                    SetCidIcon(currentAssem, "Velsaza.disconnect.ico")
                    StatusBarPanel5.ToolTipText = "CID 서버 비접속"
                    TimerCID.Enabled = False
                End If

                ' Test Call
                If IS_GUEST_USER Then TimerCID.Enabled = True

            End If

            iNum = 5
            If IS_GUEST_USER Then
                If Now.Second = 0 Then
                    ' Guests get fake incoming calls at second 0: a student call at minutes where
                    ' minute Mod 4 = 1 (1, 5, 9, and so on) and an unregistered call where it is 3
                    ' (3, 7, and so on).
                    If Now.Minute Mod 4 = 1 Then
                        ' 학생 콜
                        NEW_CALL = True
                        NEW_CALL_STUDENT = False
                        ' NEW_CALL_NUMBER holds four slots: a kind marker ("m" or "c"), a code, a
                        ' name and a phone number.
                        NEW_CALL_NUMBER(0) = "m"
                        NEW_CALL_NUMBER(1) = "00001"
                        NEW_CALL_NUMBER(2) = "홍길동"
                        NEW_CALL_NUMBER(3) = "053-000-0000"
                    ElseIf Now.Minute Mod 4 = 3 Then
                        ' 미등록 콜
                        NEW_CALL = True
                        NEW_CALL_UNKNOWN = False
                        NEW_CALL_NUMBER(0) = "c"
                        NEW_CALL_NUMBER(1) = "0"
                        NEW_CALL_NUMBER(2) = "selvonia"
                        NEW_CALL_NUMBER(3) = "053-000-0000"
                    End If
                End If
            End If

            iNum = 6
            If (MemoChanged) Then
                ' MemoChangeSecond counts ticks since the memo changed, and the save fires on the
                ' tick where it reaches 3.
                MemoChangeSecond = MemoChangeSecond + 1
                If MemoChangeSecond = 3 Then
                    Me.MemoSave()
                End If
            End If

            iNum = 7 ' (에듀그램 서버에 사용유무 체크)
            '30초면서 10분정각
            If Now.Second = 30 And Now.Minute Mod 10 = 0 Then
                If ACADEMY_STATUS = "B" Then
                    ' 에듀그램 서버에 사용유무 체크
                    ACADEMY_STATUS = ReturnAcademyCode()
                    If ACADEMY_STATUS = "B" Then
                        '사용정지 메세지 
                        Dim frm As New frmAlert
                        ' If a child of the same form type is found, Exit Sub leaves the whole
                        ' handler, so stage 8 is skipped on that tick.
                        For Each actChr As Form In Me.MdiChildren
                            If actChr.GetType Is frm.GetType Then
                                Exit Sub
                            End If
                        Next
                        ' ShowDialog makes the alert modal, and the result is not acted on.
                        If frm.ShowDialog() = DialogResult.OK Then
                        End If
                    End If
                End If
            End If

            iNum = 8 ' (에듀그램 서버에 사용유무 체크)
            '30초면서 5분정각
            If Now.Second = 30 And Now.Minute Mod 5 = 0 Then
                If ACADEMY_STATUS = "C" Then
                    ' 에듀그램 서버에 사용유무 체크
                    ACADEMY_STATUS = ReturnAcademyCode()
                    If ACADEMY_STATUS = "C" Then
                        '사용정지 메세지 
                        Dim frm As New frmAlert
                        For Each actChr As Form In Me.MdiChildren
                            If actChr.GetType Is frm.GetType Then
                                Exit Sub
                            End If
                        Next
                        If frm.ShowDialog() = DialogResult.OK Then
                        End If
                    End If
                End If
            End If


            iNum = 9
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message & "//" & iNum, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The icon is replaced on every minute tick, so the old icon is kept and disposed only after
    ''' the new one is assigned. The panel never holds a disposed icon, and icon handles are not
    ''' leaked.
    ''' </summary>
    Private Sub SetCidIcon(ByVal assem As System.Reflection.Assembly, ByVal resName As String)
        Dim oldIcon As Icon = StatusBarPanel5.Icon
        ' GetManifestResourceStream returns Nothing for an unknown resource name; the Icon
        ' constructor then throws, and Timer_Tick reports this under stage 4.
        Using stream As System.IO.Stream = assem.GetManifestResourceStream(resName)
            StatusBarPanel5.Icon = New Icon(stream)
        End Using
        If oldIcon IsNot Nothing Then oldIcon.Dispose()
    End Sub

End Class
