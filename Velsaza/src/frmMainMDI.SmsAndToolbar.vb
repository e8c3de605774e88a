' Quick-send SMS panel, toolbar and icon-menu routing, icon hover images, screen locking and a
' background refresh starter for the main MDI form. A send builds a recipient list in lvFastSMS,
' either from a typed number or from a Member query filtered by cboMemberDiv, then sends to each
' row through SMSSEND.SendSms. The split flag SmsSplit that each send uses is set earlier by
' txtMessage_Leave, once the message exceeds 80 bytes. AcceptButton is pointed at the send button
' while the message box has focus and cleared when it loses focus. Toolbar buttons and icon labels
' both forward to the mnu* handlers.
Option Explicit On
Imports NControlLibrary
Imports System.Data.SqlClient
Imports System.Windows.Forms.ImageList
Imports System.Threading
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO.Ports
Imports System.Math
Imports System.Data
Imports System.Runtime.Serialization.Formatters
Imports System.Text
Imports System.Security.AccessControl
Imports Microsoft.Win32
Imports System.Management
Imports System.Drawing.Printing

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

#Region "SMS SECTION"
    ''' <summary>
    ''' Validates in a fixed order: the phone number is checked only in direct-entry mode (index 0),
    ''' then the message must be non-empty, then it is spam-checked. Each failure warns, focuses the
    ''' field and exits before any database work.
    ''' </summary>
    Private Sub btnSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendSMS.Click
        '' 멤버필터
        If Me.cboMemberDiv.SelectedIndex = 0 Then
            If Me.txtPhoneNumber.Text.Length = 0 Then
                MsgBox("휴대폰 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Me.txtPhoneNumber.Focus()
                Exit Sub
            End If
        End If
        If Me.txtMessage.Text.Length = 0 Then
            MsgBox("전송할 메시지를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtMessage.Focus()
            Exit Sub
        End If

        '' 스팸체크
        Dim spamStr As String = COMMONFUNCTION.IsSpamCheck(Me.txtMessage.Text)
        If spamStr.Length > 0 Then
            MsgBox("스팸으로 의심되는 문자열이 있어 전송할 수 없습니다." & vbNewLine & _
                   "SMS 메시지의 내용 중 '" & spamStr & "'를(을) 수정하여 주시기 바랍니다.", MsgBoxStyle.Exclamation)
            Me.txtMessage.Focus()
            Exit Sub
        End If

        ' The connection is created for both paths but only opened in the member branch, so a
        ' direct-number send never touches the database.
        Dim dbConn As New SqlConnection(Velsaza.DBCONN.ConnectionString) : Dim dbCmd As SqlCommand = dbConn.CreateCommand : Dim dbRd As SqlDataReader

        ' lvFastSMS is the recipient buffer, with columns code, name, mobile1 and mobile2. It is
        ' cleared first so rows from an earlier send are not sent again.
        lvFastSMS.Items.Clear()
        If cboMemberDiv.SelectedIndex = 0 Then
            ' Direct entry adds a row with empty code and name and the typed number in both phone
            ' columns, so it is sent to whichever phone radio button is checked. The empty name
            ' means the [학생] placeholder is left unreplaced.
            With lvFastSMS.Items.Add("")
                .SubItems.Add("")
                .SubItems.Add(Me.txtPhoneNumber.Text)
                .SubItems.Add(Me.txtPhoneNumber.Text)
            End With
        Else
            '' 멤버조회
            Try
                Me.Cursor = Cursors.WaitCursor
                ' The base query has no WHERE clause. Index 1 excludes '퇴교', 2 keeps only '미납' and
                ' 3 keeps only '퇴교'. Any index above 3 leaves the query unfiltered and selects
                ' every member.
                dbConn.Open() : dbCmd.CommandType = CommandType.Text : dbCmd.CommandText = "SELECT code, name, mobile1, mobile2 FROM Member "

                Select Case Me.cboMemberDiv.SelectedIndex
                    Case 1 : dbCmd.CommandText &= "WHERE status<>'퇴교' "
                    Case 2 : dbCmd.CommandText &= "WHERE status='미납' "
                    Case 3 : dbCmd.CommandText &= "WHERE status='퇴교' "
                End Select
                dbRd = dbCmd.ExecuteReader

                If dbRd.HasRows Then
                    While dbRd.Read
                        With lvFastSMS.Items.Add(dbRd.Item("code"))
                            .SubItems.Add(dbRd.Item("name").ToString)
                            .SubItems.Add(dbRd.Item("mobile1").ToString)
                            .SubItems.Add(dbRd.Item("mobile2").ToString)
                        End With
                    End While
                End If
                dbRd.Close()
            Catch ex As Exception
                ' On any failure, rows already added are discarded, so the empty-list check below
                ' stops the send.
                lvFastSMS.Items.Clear()
                COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                dbConn.Close() : Me.Cursor = Cursors.Default
            End Try

            ' No matching members, or a failed query, ends the handler without a message to the
            ' user.
            If lvFastSMS.Items.Count = 0 Then
                Exit Sub
            End If

            ' The prompt names the first row and counts the rest; for example, 25 rows shows the
            ' first student's name followed by "외 24명".
            If MsgBox(lvFastSMS.Items(0).SubItems(1).Text & "학생 외 " & lvFastSMS.Items.Count - 1 & "명에게 전송합니다." & vbNewLine & _
                      "SMS 전송을 계속 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbNo Then
                Exit Sub
            End If
        End If

        Dim sCode As String
        Dim mName As String
        Dim sPhone1 As String : Dim sPhone2 As String
        Dim sData As String
        Dim li As Integer : Dim le As Integer
        Dim lvL As ListViewItem

        ' le counts successful sends and li counts failed ones; both feed the result message.
        le = 0 : li = 0

        Try
            ' Compares the remaining SMS balance with the row count. For example, a balance of 10
            ' with 12 rows asks the user, who may still go on. Every row is then attempted.
            If COMMONFUNCTION.ReturnSMS() < lvFastSMS.Items.Count Then
                If MsgBox("전송 가능한 SMS보다 더 많은 학생을 선택하였습니다." & vbNewLine & _
                          "일부 수강생은 전송이 안될 수 있습니다." & vbNewLine & _
                          "계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbNo Then
                    ' Exiting here still runs the Finally block, so declining clears the typed
                    ' message and refreshes the balance.
                    Exit Sub
                End If
            End If

            '' SMS 발송
            sData = Me.txtMessage.Text

            For Each lvL In lvFastSMS.Items
                ' sData is reloaded from the textbox for each row. After a replace, the previous
                ' recipient's text no longer contains [학생], so the next name could not be
                ' substituted. With "[학생] 결석" and name 김민수, that row sends "김민수 결석".
                sData = Me.txtMessage.Text
                '' 읽어들일 값 분류
                sCode = lvL.SubItems(0).Text : mName = lvL.SubItems(1).Text
                If mName.Length > 0 Then
                    sData = sData.Replace("[학생]", mName)
                End If
                sPhone1 = lvL.SubItems(2).Text : sPhone2 = lvL.SubItems(3).Text

                ' When rdoMember2 is checked the row's mobile1 column is used; otherwise mobile2
                ' is used. Both sends pass the member code and the current SmsSplit flag.
                If rdoMember2.Checked Then
                    If SMSSEND.SendSms(sPhone1, Me.txtSender.Text, sData, "수동발신", sCode, SmsSplit) Then
                        le = le + 1
                    Else
                        li = li + 1
                    End If
                Else
                    If SMSSEND.SendSms(sPhone2, Me.txtSender.Text, sData, "수동발신", sCode, SmsSplit) Then
                        le = le + 1
                    Else
                        li = li + 1
                    End If
                End If
            Next
            ' Reports the totals. For example, 20 rows with 2 failed sends shows 18 sent and 2
            ' errors.
            COMMONFUNCTION.ShowMsg(le & "건의 메세지가 발신 되었습니다.(오류:" & li & "건)", 2)
            ' GenerateSMS receives only the success count, and is skipped when nothing was sent.
            If le > 0 Then
                COMMONFUNCTION.GenerateSMS(le)
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' Runs on success, on error and on the early exit above. Clearing the message also
            ' fires txtMessage_TextChanged, which resets the byte counter.
            Me.sbpSMS.Text = "SMS : " & NPASS.FormatComma(COMMONFUNCTION.ReturnSMS) & "건"
            Me.txtMessage.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Only an OK result replaces the message; cancelling keeps the current text.
    ''' </summary>
    Private Sub btnSavedMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavedMessage.Click
        Try
            Dim ff As New frmSmsSavedMessage
            If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.txtMessage.Text = ff.SelectedMessage
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub txtMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        Try
            ' Bytes are counted with Encoding.Default, the system ANSI code page. Under a
            ' double-byte Korean code page each Hangul character counts 2 bytes, so 10 Hangul plus
            ' 5 digits shows "25 / 80 Bytes".
            Me.txtSmsLength.Text = System.Text.Encoding.Default.GetByteCount(txtMessage.Text).ToString & " / 80 Bytes"
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the phone and sender boxes. Backspace and character 127 are allowed, and Enter is
    ''' passed through unhandled so AcceptButton can still act. Every other key is swallowed unless
    ''' Char.IsNumber accepts it, so hyphens cannot be typed and a number such as 01012345678 must
    ''' be entered as digits only.
    ''' </summary>
    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhoneNumber.KeyPress, txtSender.KeyPress
        If e.KeyChar = Chr(Keys.Back) Or e.KeyChar = Chr(127) Then
            '허용
        ElseIf e.KeyChar = Chr(Keys.Enter) Then

        Else
            If Char.IsNumber(e.KeyChar) = False Then e.Handled = True
        End If
    End Sub

    Private Sub txtMessage_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.GotFocus
        ' While the message box has focus, Enter triggers btnSendSMS through AcceptButton;
        ' txtMessage_Leave removes this again.
        Me.AcceptButton = Me.btnSendSMS
    End Sub

    Private Sub txtMessage_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.Leave
        Try
            ' Over 80 bytes, the user is asked whether to split, but only while the byte counter
            ' is visible. If it is hidden, SmsSplit keeps its previous value. At 80 bytes or
            ' fewer, splitting is always turned off; for example, 81 bytes with Yes sets it to
            ' True for the next send.
            If CInt(System.Text.Encoding.Default.GetByteCount(txtMessage.Text).ToString) > 80 Then
                If Me.txtSmsLength.Visible Then
                    If MsgBox("메시지의 내용이 80Bytes를 넘었습니다." & vbNewLine & _
                          "SMS를 2건으로 분리하여 전송을 하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then
                        SmsSplit = True
                    Else
                        SmsSplit = False
                    End If
                End If
            Else
                SmsSplit = False
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
        ' Placed outside the Try so AcceptButton is released even when the byte check fails.
        Me.AcceptButton = Nothing
    End Sub
#End Region
#Region "MENU BUTTON"

    ''' <summary>
    ''' Tag is compared against the integers 0 to 14, and any other tag does nothing. The menu
    ''' handlers receive Nothing for sender and e, so any of them that reads those arguments gets
    ''' Nothing on this path.
    ''' </summary>
    Private Sub ToolBar_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar.ButtonClick
        Select Case e.Button.Tag
            Case 0
                Call StartAttendManger()
            Case 1
                Call mnuMemberInfo_Click(Nothing, Nothing)
            Case 2
                Call mnuMemberInfo2_Click(Nothing, Nothing)
            Case 3
                Call mnuMemberTable_Click(Nothing, Nothing)
            Case 4
                Call mnuSchedule_Click(Nothing, Nothing)
            Case 5
                Call mnuScoreManage_Click(Nothing, Nothing)
            Case 6
                Call mnuCounselManager_Click(Nothing, Nothing)
            Case 7
                Call mnuSmsListSend_Click(Nothing, Nothing)
            Case 8
                Call mnuSmsList_Click(Nothing, Nothing)
            Case 9
                Call mnuPhoneCIDList_Click(Nothing, Nothing)
            Case 10
                Call mnuConfig_Click(Nothing, Nothing)
            Case 11
                Call mnuLogout_Click(Nothing, Nothing)
            Case 12
                Call mnuExit_Click(Nothing, Nothing)
            Case 13
                Call mnuStaTimeAttend_Click(Nothing, Nothing)
            Case 14
                Call mnuStaUncollect_Click(Nothing, Nothing)
        End Select
    End Sub

    Private Sub iconMenuAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuAttend.Click
        Call StartAttendManger()
    End Sub

    ''' <summary>
    ''' Launches IxteTix.exe from the application folder. For the "Admin" login no arguments are
    ''' passed; for every other user the ID and password are passed as two space-separated
    ''' command-line arguments. A launch failure, such as a missing file, goes to ErrorReports.
    ''' </summary>
    Private Sub StartAttendManger()
        Try
            '' 출결창 열어주는 곳
            If VARS.LOGIN_USER_ID = "Admin" Then
                System.Diagnostics.Process.Start(Application.StartupPath & "\IxteTix.exe")
            Else
                System.Diagnostics.Process.Start(Application.StartupPath & "\IxteTix.exe", VARS.LOGIN_USER_ID & " " & VARS.LOGIN_USER_PWD)
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Icon handlers forward the real sender and e, unlike the toolbar path, which passes Nothing.
    ''' </summary>
    Private Sub iconMenuMemInfo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuMemInfo1.Click
        Call mnuMemberInfo_Click(sender, e)
    End Sub

    Private Sub iconMenuMemInfo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuMemInfo2.Click
        Call mnuMemberInfo2_Click(sender, e)
    End Sub

    Private Sub iconMenuTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuTable.Click
        Call mnuMemberTable_Click(sender, e)
    End Sub

    Private Sub iconMenuSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSchedule.Click
        Call mnuSchedule_Click(sender, e)
    End Sub

    Private Sub iconMenuScoreManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuScoreManager.Click
        Call mnuScoreManage_Click(sender, e)
    End Sub

    Private Sub iconCounselManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconCounselManager.Click
        Call mnuCounselManager_Click(sender, e)
    End Sub

    Private Sub iconMenuSMSListSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSMSListSend.Click
        Call mnuSmsListSend_Click(sender, e)
    End Sub

    Private Sub iconMenuSMSList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSMSList.Click
        Call mnuSmsList_Click(sender, e)
    End Sub

    Private Sub iconMenuCID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuCID.Click
        Call mnuPhoneCIDList_Click(sender, e)
    End Sub

    Private Sub iconMenuAttendList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuAttendList.Click
        Call mnuStaTimeAttend_Click(sender, e)
    End Sub

    Private Sub iconMenuUncollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuUncollect.Click
        Call mnuStaUncollect_Click(sender, e)
    End Sub

    Private Sub iconMenuConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuConfig.Click
        Call mnuConfig_Click(sender, e)
    End Sub

    Private Sub iconMenuLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuLogOff.Click
        Call mnuLogout_Click(sender, e)
    End Sub

    Private Sub iconMenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuExit.Click
        Call mnuExit_Click(sender, e)
    End Sub
#Region "MOUSE OVER MENU HIGHLIGHT"
    ''' <summary>
    ''' Each icon uses the same index in imgIconOver and imgIcon: MouseEnter shows the hover image
    ''' and MouseLeave restores the normal one. Here, index 0 is the attendance icon, 1 is the SMS
    ''' list send icon and 2 to 4 are the member and table icons.
    ''' </summary>
    Private Sub iconMenuAttend_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuAttend.MouseEnter
        Me.iconMenuAttend.Image = Me.imgIconOver.Images(0)
    End Sub
    Private Sub iconMenuAttend_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuAttend.MouseLeave
        Me.iconMenuAttend.Image = Me.imgIcon.Images(0)
    End Sub
    Private Sub iconMenuMemInfo1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuMemInfo1.MouseEnter
        Me.iconMenuMemInfo1.Image = Me.imgIconOver.Images(2)
    End Sub
    Private Sub iconMenuMemInfo1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuMemInfo1.MouseLeave
        Me.iconMenuMemInfo1.Image = Me.imgIcon.Images(2)
    End Sub
    Private Sub iconMenuMemInfo2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuMemInfo2.MouseEnter
        Me.iconMenuMemInfo2.Image = Me.imgIconOver.Images(3)
    End Sub
    Private Sub iconMenuMemInfo2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuMemInfo2.MouseLeave
        Me.iconMenuMemInfo2.Image = Me.imgIcon.Images(3)
    End Sub
    Private Sub iconMenuTable_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuTable.MouseEnter
        Me.iconMenuTable.Image = Me.imgIconOver.Images(4)
    End Sub
    Private Sub iconMenuTable_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuTable.MouseLeave
        Me.iconMenuTable.Image = Me.imgIcon.Images(4)
    End Sub
    ''' <summary>
    ''' Schedule uses index 5 normally and 14 when IsScheduleNew is set. Enter and leave test the
    ''' same flag so the icon keeps its variant in both states.
    ''' </summary>
    Private Sub iconMenuSchedule_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSchedule.MouseEnter
        If Me.IsScheduleNew = False Then
            Me.iconMenuSchedule.Image = Me.imgIconOver.Images(5)
        Else
            Me.iconMenuSchedule.Image = Me.imgIconOver.Images(14)
        End If
    End Sub
    Private Sub iconMenuSchedule_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSchedule.MouseLeave
        If Me.IsScheduleNew = False Then
            Me.iconMenuSchedule.Image = Me.imgIcon.Images(5)
        Else
            Me.iconMenuSchedule.Image = Me.imgIcon.Images(14)
        End If
    End Sub
    Private Sub iconMenuScoreManager_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuScoreManager.MouseEnter
        Me.iconMenuScoreManager.Image = Me.imgIconOver.Images(6)
    End Sub
    Private Sub iconMenuScoreManager_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuScoreManager.MouseLeave
        Me.iconMenuScoreManager.Image = Me.imgIcon.Images(6)
    End Sub
    ''' <summary>
    ''' Counsel follows the same pattern as schedule, with index 7 normally and 15 when IsCounselNew
    ''' is set.
    ''' </summary>
    Private Sub iconCounselManager_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconCounselManager.MouseEnter
        If Me.IsCounselNew = False Then
            Me.iconCounselManager.Image = Me.imgIconOver.Images(7)
        Else
            Me.iconCounselManager.Image = Me.imgIconOver.Images(15)
        End If
    End Sub
    Private Sub iconCounselManager_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconCounselManager.MouseLeave
        If Me.IsCounselNew = False Then
            Me.iconCounselManager.Image = Me.imgIcon.Images(7)
        Else
            Me.iconCounselManager.Image = Me.imgIcon.Images(15)
        End If
    End Sub
    Private Sub iconMenuSMSListSend_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSMSListSend.MouseEnter
        Me.iconMenuSMSListSend.Image = Me.imgIconOver.Images(1)
    End Sub
    Private Sub iconMenuSMSListSend_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSMSListSend.MouseLeave
        Me.iconMenuSMSListSend.Image = Me.imgIcon.Images(1)
    End Sub
    Private Sub iconMenuSMSList_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSMSList.MouseEnter
        Me.iconMenuSMSList.Image = Me.imgIconOver.Images(8)
    End Sub
    Private Sub iconMenuSMSList_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuSMSList.MouseLeave
        Me.iconMenuSMSList.Image = Me.imgIcon.Images(8)
    End Sub
    Private Sub iconMenuCID_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuCID.MouseEnter
        Me.iconMenuCID.Image = Me.imgIconOver.Images(9)
    End Sub
    Private Sub iconMenuCID_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuCID.MouseLeave
        Me.iconMenuCID.Image = Me.imgIcon.Images(9)
    End Sub

    ''' <summary>
    ''' Attendance list and uncollected icons use indices 16 and 17; config, logoff and exit use 10
    ''' to 12.
    ''' </summary>
    Private Sub iconMenuAttendList_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuAttendList.MouseEnter
        Me.iconMenuAttendList.Image = Me.imgIconOver.Images(16)
    End Sub
    Private Sub iconMenuAttendList_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuAttendList.MouseLeave
        Me.iconMenuAttendList.Image = Me.imgIcon.Images(16)
    End Sub
    Private Sub iconMenuUncollect_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuUncollect.MouseEnter
        Me.iconMenuUncollect.Image = Me.imgIconOver.Images(17)
    End Sub
    Private Sub iconMenuUncollect_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuUncollect.MouseLeave
        Me.iconMenuUncollect.Image = Me.imgIcon.Images(17)
    End Sub

    Private Sub iconMenuConfig_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuConfig.MouseEnter
        Me.iconMenuConfig.Image = Me.imgIconOver.Images(10)
    End Sub
    Private Sub iconMenuConfig_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuConfig.MouseLeave
        Me.iconMenuConfig.Image = Me.imgIcon.Images(10)
    End Sub
    Private Sub iconMenuLogOff_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuLogOff.MouseEnter
        Me.iconMenuLogOff.Image = Me.imgIconOver.Images(11)
    End Sub
    Private Sub iconMenuLogOff_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuLogOff.MouseLeave
        Me.iconMenuLogOff.Image = Me.imgIcon.Images(11)
    End Sub
    Private Sub iconMenuExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuExit.MouseEnter
        Me.iconMenuExit.Image = Me.imgIconOver.Images(12)
    End Sub
    Private Sub iconMenuExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iconMenuExit.MouseLeave
        Me.iconMenuExit.Image = Me.imgIcon.Images(12)
    End Sub
#End Region
#End Region

#Region "LOCK WINDOW"
    ''' <summary>
    ''' Guest users are never locked. For everyone else the idle counter is reset, the main form is
    ''' hidden and the lock dialog opens modally with the user ID filled in. Only an OK result shows
    ''' the form again; any other result leaves it hidden.
    ''' </summary>
    Private Sub WindowLocking()
        If VARS.IS_GUEST_USER = True Then Exit Sub

        Try
            VARS.LOCK_CURRENT_MINUTES = 0
            Dim ff As New frmLockWindow
            Me.Visible = False
            ff.txtID.Text = VARS.LOGIN_USER_ID
            If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Show()
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Any mouse movement over the form's own surface resets the lock idle counter to zero.
    ''' Movement over child controls does not raise this form event.
    ''' </summary>
    Private Sub frmMainMDI_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        VARS.LOCK_CURRENT_MINUTES = 0
    End Sub
#End Region
#Region "G > 9 FUNCTION"

    ''' <summary>
    ''' Sets wait cursors and runs RefreshInfoWinReal on a new background thread stored in gt,
    ''' replacing any earlier reference. IsBackground keeps the thread from holding the process open
    ''' on exit. The wait cursors are not reset in this method.
    ''' </summary>
    Private Sub RefreshInfoWin()
        iconRefresh.Cursor = Cursors.WaitCursor : InfoWindow.Cursor = Cursors.WaitCursor
        gt = New Threading.Thread(AddressOf RefreshInfoWinReal) : gt.Name = "RefreshInfoWin" : gt.IsBackground = True : gt.Start()
    End Sub

#End Region

End Class
