' Starts the main window and ends its session, and handles its own events while it runs. Load
' reads the saved layout from the registry, then the user's permissions, then the academy's
' settings. Only then does it fill the status bar, open the chosen start windows and start the
' timers, so those steps see ACADEMY_TEL, the SMS templates and the PERMIT_* flags already set.
' TimerCID_Tick polls the NEW_CALL and NEW_ATT flags that the caller-ID link leaves in shared
' variables. The info-panel loaders and AutoNotifySchedule each open their own short-lived
' connection. They collect what they need before any window or SMS is acted on.
Imports System.Data.SqlClient
Imports System.Threading

''' <summary>
''' The main window's own events: start-up (saved layout, the user's permissions and the academy's
''' settings into VARS, start windows, timers, the caller-ID link), closing, the caller-ID timer,
''' the quick-SMS panel, lock, exit reservation, logout and exit, and the info panel's loaders.
''' </summary>
Partial Public Class frmMainMDI

    ''' <summary>Set by mnuLogout_Click: MAIN shows the login again after this window closes.</summary>
    Public IsLogout As Boolean = False

#Region " Load / Closing "
    ''' <summary>
    ''' Runs once per login. The steps run in order inside one Try, so an exception part-way skips
    ''' everything after it, including starting the timers and opening the start windows.
    ''' </summary>
    Private Sub frmMainMDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Text = PROGRAM_TITLE & " - " & ACADEMY_NAME & " [" & LOGIN_USER_NAME & "]"

            '화면 구성 (저장된 설정)
            Select Case CInt(rk.GetValue("ToolBox", 1))
                ' Reuses the toolbar menu handlers with Nothing arguments, so the saved ToolBox
                ' value (default 1) lays out the toolbar exactly as a menu click would; any stored
                ' value other than 1 or 2 falls to the third layout.
                Case 1 : mnuToolbar1_Click(Nothing, Nothing)
                Case 2 : mnuToolbar2_Click(Nothing, Nothing)
                Case Else : mnuToolbar3_Click(Nothing, Nothing)
            End Select
            ' Each of the three panels has a registry flag that defaults to True when absent. The
            ' menu check mark is set first and the visibility copies it, so the two never disagree
            ' after start-up.
            mnuIsInfoWindow.Checked = CBool(rk.GetValue("InfoWindow", True))
            InfoWindow.Visible = mnuIsInfoWindow.Checked
            mnuIsStatus.Checked = CBool(rk.GetValue("StatusBar", True))
            StatusBar.Visible = mnuIsStatus.Checked
            mnuIsSMS.Checked = CBool(rk.GetValue("FastSMS", True))
            pnlFastSMS.Visible = mnuIsSMS.Checked
            ApplyInfoWindowSettings()

            '배경화면
            If IS_BACKGROUND_VIEW AndAlso BACKGROUND_FILENAME.Length > 0 AndAlso IO.File.Exists(BACKGROUND_FILENAME) Then
                ' The MDI area of a Windows Forms MDI parent is a separate MdiClient control, so
                ' the background goes on that control rather than on the form itself; nothing
                ' happens unless the option is on, a file name is set and the file exists.
                For Each c As Control In Me.Controls
                    If TypeOf c Is MdiClient Then
                        c.BackgroundImage = Image.FromFile(BACKGROUND_FILENAME)
                        c.BackgroundImageLayout = ImageLayout.Stretch
                    End If
                Next
            End If

            '사용자 권한, 학원 설정
            LoadUserPermission()
            ' Must run before the status bar and the quick-SMS sender box below, because they read
            ' ACADEMY_TEL, which this sets; ReadSmsTemplate also falls back to ACADEMY_TEL when a
            ' template has no sender.
            LoadAcademyConfig()

            '상태표시줄
            StatusBarPanel1.Text = ACADEMY_NAME & " : " & LOGIN_USER_NAME & "(" & LOGIN_USER_ID & ")"
            StatusBarPanel2.Text = Now.ToShortDateString & "   " & Now.ToShortTimeString
            StatusBarPanel3.Text = "Ver. " & Application.ProductVersion
            sbpSMS.Text = "SMS : " & NControlLibrary.NPASS.FormatComma(CStr(ReturnSMS())) & "건"
            ' Index 0 puts the quick-SMS panel in typed-number mode through
            ' cboMemberDiv_SelectedIndexChanged. The dashes are stripped from the sender number,
            ' as they are from every number entered in that panel.
            cboMemberDiv.SelectedIndex = 0
            txtSender.Text = ACADEMY_TEL.Replace("-", "")

            '시작 창
            If IS_START_MEMBER Then mnuMemberInfo_Click(Nothing, Nothing)
            If IS_START_OVERCOME Then mnuOverMember_Click(Nothing, Nothing)
            If IS_START_TABLE Then mnuMemberTable_Click(Nothing, Nothing)
            If IS_START_JOBLOG Then mnuBizLog_Click(Nothing, Nothing)
            If IS_START_SCHEDULE Then mnuSchedule_Click(Nothing, Nothing)
            If IS_START_BOARD Then mnuAcaBoard_Click(Nothing, Nothing)

            ' The general Timer ticks once a second. TimerCID polls twice a second but is only
            ' switched on when caller-ID is configured (IS_CID > 0) and SERVER_SOCKET_OPEN is true
            ' once InitSocketOpen has run.
            Timer.Interval = 1000
            Timer.Enabled = True
            TimerCID.Interval = 500

            ' CID Socket 접속
            If IS_CID > 0 Then InitSocketOpen()
            If IS_CID > 0 AndAlso SERVER_SOCKET_OPEN Then TimerCID.Enabled = True

            ' The unread notes open as separate windows, and only after the start windows, so they
            ' appear on top of them.
            RefreshInfoWin()
            ShowUnreadNotes()
            fnAddWorking("프로그램 시작")
        Catch ex As Exception
            ErrorReports(Me.Text & ":Load", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub frmMainMDI_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The exit reservation and the lock screen end the program through Application.Exit: no question then.
        If Not IsLogout AndAlso e.CloseReason <> CloseReason.ApplicationExitCall Then
            ' A refused confirmation cancels the close before any saving, so the timers, memo and
            ' splitters are left untouched.
            If fnMessageBox(MessageType.MsgClose, "") = False Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        Try
            ' The timers are stopped first so that no tick runs against a window that is being
            ' torn down. After that the memo and splitter sizes are saved, and the user's leave is
            ' recorded.
            Timer.Enabled = False
            TimerCID.Enabled = False
            MemoSave()
            SaveSplitter()
            ' 로그아웃시 퇴근 처리: a logout and the program's closing both come here.
            AttendCheckLoginUser(1)
        Catch ex As Exception
            ' A failure while saving is only reported; the close itself is not cancelled.
            ErrorReports(Me.Text & ":Closing", ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>The user's permissions and subject scope (IS_ADMIN_USER, PERMIT_*, VAR_IS_ALLSUBJECT).</summary>
    Private Sub LoadUserPermission()
        ' Uses its own connection rather than a shared one, and closes it in Finally whether or
        ' not the queries succeed.
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            cmd.CommandText = "SELECT ID FROM Velsaza..Academy WHERE AdminCode=@AdminCode"
            cmd.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            Dim id As Object = cmd.ExecuteScalar
            ' When the academy row is missing or its ID is NULL, ADMIN_ID keeps whatever value it
            ' already had.
            If id IsNot Nothing AndAlso Not IsDBNull(id) Then ADMIN_ID = CStr(id)
            IS_GUEST_USER = (ACADEMY_CODE = "VelsazaGuest")
            IS_ADMIN_USER = (LOGIN_USER_ID = ADMIN_ID)

            ' The academy's administrator (and the guest academy) may do everything; a staff user what the group
            ' named in Users.permission may (도구 > 권한 설정), and only look when that group is not there.
            PERMIT_LEVEL = 2
            ' Every flag is first set to full rights. The administrator and the guest academy keep
            ' them, and a staff user whose Users row is not found keeps them too, because the
            ' reader then returns no row.
            VAR_IS_ALLSUBJECT = True
            PERMIT_SMS = True : PERMIT_EMAIL = True : PERMIT_EXCEL = True : PERMIT_PRINT = True
            PERMIT_ATTEND = True : PERMIT_MEMBERMEMO = True : PERMIT_SUBJECTMODIFY = True : PERMIT_MEMBERPAY = True
            PERMIT_PAYMENT = True : PERMIT_PAYMODIFY = True : PERMIT_OVERMEMBER = True
            If Not (IS_ADMIN_USER Or IS_GUEST_USER) Then
                ' LEFT JOIN, so a user whose permission group no longer exists still returns a
                ' row, with the Permission columns NULL.
                cmd.CommandText = "SELECT U.AllSubjectTF, P.* FROM Users U LEFT JOIN Permission P ON P.p_name=U.permission WHERE U.id=@id"
                ' The command still carries @AdminCode from the first query, so it is cleared
                ' before @id is added.
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@id", SqlDbType.VarChar).Value = LOGIN_USER_ID
                Using dr As SqlDataReader = cmd.ExecuteReader
                    If dr.Read Then
                        ' g is false when the group is missing. PERMIT_LEVEL then becomes -1 and
                        ' every PERMIT_* flag false through the short-circuiting AndAlso, so the
                        ' NULL columns are never converted. For example, a group with p_sms=1 and
                        ' p_excel=0 gives PERMIT_SMS True and PERMIT_EXCEL False.
                        Dim g As Boolean = Not IsDBNull(dr("p_name"))
                        PERMIT_LEVEL = IIf(g, dr("p_level"), -1)
                        ' A NULL AllSubjectTF counts as False, which limits the user to their own
                        ' subjects.
                        VAR_IS_ALLSUBJECT = CBool(IIf(IsDBNull(dr("AllSubjectTF")), False, dr("AllSubjectTF")))
                        PERMIT_SMS = g AndAlso CBool(dr("p_sms")) : PERMIT_EMAIL = g AndAlso CBool(dr("p_email"))
                        PERMIT_EXCEL = g AndAlso CBool(dr("p_excel")) : PERMIT_PRINT = g AndAlso CBool(dr("p_print"))
                        PERMIT_ATTEND = g AndAlso CBool(dr("p_attend")) : PERMIT_MEMBERMEMO = g AndAlso CBool(dr("p_membermemo"))
                        PERMIT_SUBJECTMODIFY = g AndAlso CBool(dr("p_subjectmodify")) : PERMIT_MEMBERPAY = g AndAlso CBool(dr("p_memberpay"))
                        PERMIT_PAYMENT = g AndAlso CBool(dr("p_payment")) : PERMIT_PAYMODIFY = g AndAlso CBool(dr("p_paymodify"))
                        PERMIT_OVERMEMBER = g AndAlso CBool(dr("p_overmember"))
                    End If
                End Using
            End If
        Catch ex As Exception
            ErrorReports(Me.Text & ":LoadUserPermission", ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>The academy's settings: telephone, homepage, extra field titles, receipt images and the SMS templates.</summary>
    Private Sub LoadAcademyConfig()
        ' The first Try loads the academy row and both SMS template lists. The second loads the
        ' receipt images, so a failure in one does not stop the other.
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            cmd.CommandText = "SELECT A.tel, A.EtcTitle1, A.EtcTitle2, A.EtcTitle3, ISNULL(A.Homepage, '') homepage FROM Velsaza..Academy A WHERE A.AdminCode=@AdminCode"
            cmd.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            Using dr As SqlDataReader = cmd.ExecuteReader
                If dr.Read Then
                    ' DBNull.ToString gives an empty string, so a NULL tel or EtcTitle becomes ""
                    ' rather than failing.
                    ACADEMY_TEL = dr("tel").ToString
                    ACADEMY_HOMEPAGE = dr("homepage").ToString
                    ETC_TITLE1 = dr("EtcTitle1").ToString : ETC_TITLE2 = dr("EtcTitle2").ToString : ETC_TITLE3 = dr("EtcTitle3").ToString
                End If
            End Using

            'SMS 설정 (SMS(0)은 비어 있는 사용 안 함 항목)
            SMS(0).SMSSendDiv = "" : SMS(0).SMSUserOrNot = True
            ' Slot 0 of both template arrays is reserved as the empty "not used" entry, so real
            ' templates fill slots from 1 upward.
            SMS_USER(0).SMSSendDiv = "" : SMS_USER(0).SMSUserOrNot = True
            cmd.Parameters.Clear()
            ' The parameters are cleared and the type switched to a stored procedure, so
            ' SP_GET_SMSCFG is called with no arguments.
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_GET_SMSCFG"
            Dim i As Short = 1
            Using dr As SqlDataReader = cmd.ExecuteReader
                ' Rows beyond SMS_MAX_LIMIT are ignored. Each row lands in the next slot, so the
                ' third row goes to SMS(3).
                While dr.Read AndAlso i <= SMS_MAX_LIMIT
                    ReadSmsTemplate(dr, SMS(i))
                    ' Each known SmsDiv records its slot in an SMSINDEX_* variable. For example, a
                    ' third row with SmsDiv "귀가" sets SMSINDEX_HOME = 3. A div that appears twice
                    ' keeps the later slot, and a div that never appears leaves its index
                    ' unchanged.
                    Select Case SMS(i).SMSSendDiv
                        Case "등원" : SMSINDEX_ATTEND = i
                        Case "지각" : SMSINDEX_DELAY = i
                        Case "귀가" : SMSINDEX_HOME = i
                        Case "조퇴" : SMSINDEX_EARLY = i
                        Case "결석" : SMSINDEX_NOATTEND = i
                        Case "신규등록" : SMSINDEX_MEMBERADD = i
                        Case "퇴원" : SMSINDEX_END = i
                        Case "안부" : SMSINDEX_SAFETY = i
                        Case "수납" : SMSINDEX_PAYMENT = i
                        Case "수강등록" : SMSINDEX_SUBJECTADD = i
                        Case "수강종료" : SMSINDEX_SUBJECTEND = i
                        Case "보강" : SMSINDEX_SUPLESSON = i
                        Case "과제" : SMSINDEX_HOMEWORK = i
                        Case "교재" : SMSINDEX_BOOK = i
                        Case "기념일" : SMSINDEX_BIRTHDAY = i
                        Case "휴무일" : SMSINDEX_HOLIDAY = i
                        Case "현금영수증" : SMSINDEX_CASHTAX = i
                        Case "납부일" : SMSINDEX_PAYDATE = i
                        Case "납부일-3" : SMSINDEX_PAYDATEBEFORE3 = i
                        Case "납부일-5" : SMSINDEX_PAYDATEBEFORE5 = i
                        Case "납부일3" : SMSINDEX_PAYDATE3 = i
                        Case "납부일5" : SMSINDEX_PAYDATE5 = i
                        Case "에듀포인트 적립" : SMSINDEX_POINTADD = i
                        Case "시험 성적 입력" : SMSINDEX_SCOREADD = i
                        Case "운행" : SMSINDEX_BUS = i
                    End Select
                    i += 1S
                End While
            End Using
            ' The same command and type are reused for the user-level templates. i restarts at 1
            ' so they fill SMS_USER from slot 1.
            cmd.CommandText = "SP_GET_SMSCFG_USER"
            i = 1
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read AndAlso i <= SMS_MAX_LIMIT
                    ReadSmsTemplate(dr, SMS_USER(i))
                    Select Case SMS_USER(i).SMSSendDiv
                        ' The user templates are keyed by one-letter codes A, B and C rather than
                        ' by Korean names.
                        Case "A" : SMSINDEX_USER_ATTEND = i
                        Case "B" : SMSINDEX_USER_HOME = i
                        Case "C" : SMSINDEX_USER_BIRTHDAY = i
                    End Select
                    i += 1S
                End While
            End Using
        Catch ex As Exception
            ErrorReports(Me.Text & ":LoadAcademyConfig", ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try

        Try
            ' The first block's Finally closed the connection, so it is reopened here. The
            ' parameters are rebuilt because the SMS calls left none.
            conn.Open()
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            '영수증 로고, 직인
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "Velsaza..SP_GET_PRINT_RECEIPT"
            Using dr As SqlDataReader = cmd.ExecuteReader
                If dr.Read Then
                    Dim logo As String = IO.Path.Combine(Application.StartupPath, "data", "ReceiptLogo.jpg")
                    Dim dojang As String = IO.Path.Combine(Application.StartupPath, "data", "ReceiptDojang.jpg")
                    ' An image is loaded only when its print flag is set and the file exists under
                    ' data in the start-up folder. Otherwise PRINT_RECEIPT_LOGO_IMAGE or
                    ' PRINT_RECEIPT_DOJANG_IMAGE keeps its previous value.
                    If CBool(dr("PrintOrNotLogo")) AndAlso IO.File.Exists(logo) Then PRINT_RECEIPT_LOGO_IMAGE = Image.FromFile(logo)
                    If CBool(dr("PrintOrNotDojang")) AndAlso IO.File.Exists(dojang) Then PRINT_RECEIPT_DOJANG_IMAGE = Image.FromFile(dojang)
                End If
            End Using

        Catch ex As Exception
            ErrorReports(Me.Text & ":LoadAcademyConfig", ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Passing the array element ByRef means the fields are written into the SMS or SMS_USER slot
    ''' itself.
    ''' </summary>
    Private Sub ReadSmsTemplate(ByVal dr As SqlDataReader, ByRef item As SMS_LIST)
        item.SMSSendDiv = CStr(dr("SmsDiv"))
        item.SMSUserOrNot = CBool(dr("IsUse"))
        item.SMSSendTimeOpt = CShort(dr("SendTime"))
        item.SMSReceiveNumber = CShort(dr("SendReceive"))
        item.SMSSendText = CStr(dr("SendText"))
        item.SMSSenderNumber = CStr(dr("Sender"))
        ' A template with an empty sender uses the academy's telephone. This depends on
        ' ACADEMY_TEL having been read earlier in LoadAcademyConfig.
        If item.SMSSenderNumber.Length = 0 Then item.SMSSenderNumber = ACADEMY_TEL
    End Sub

    ''' <summary>The info panel's sections: open or folded (OpenWin*) and their heights (InfoWin*).</summary>
    Public Sub ApplyInfoWindowSettings()
        ' The five arrays are parallel: index i names the same section in each. Reordering one
        ' array without the others would mix up panels, icons and registry keys.
        Dim panels() As Panel = {pnlInfoSchedule, pnlInfoNotice, pnlInfoMember, pnlInfoNews, pnlInfoMemo}
        Dim folders() As Label = {FolderToday, FolderNotice, FolderMember, FolderNews, FolderMemo}
        Dim splitters() As Splitter = {Splitter1, Splitter2, Splitter3, Splitter4, Splitter5}
        Dim names() As String = {"Today", "Notice", "Member", "News", "Memo"}
        Dim heights(4) As Integer
        For i As Integer = 0 To 4
            heights(i) = CInt(rk.GetValue("InfoWin" & names(i), panels(i).Height))
            ' A stored height is never allowed below 48. For example, InfoWinNotice=30 becomes 48.
            If heights(i) < 48 Then heights(i) = 48
            Dim isOpen As Boolean = CBool(rk.GetValue("OpenWin" & names(i), True))
            folders(i).ImageIndex = IIf(isOpen, 1, 0)
            splitters(i).Visible = isOpen
            ' A folded section shrinks to 24 and hides its splitter, but heights(i) still holds
            ' the open height. HeightNotice and the others keep that value, so unfolding can
            ' restore it.
            panels(i).Height = IIf(isOpen, heights(i), 24)
            Select Case i
                Case 0 : IsFolderToday = isOpen
                Case 1 : IsFolderNotice = isOpen
                Case 2 : IsFolderMember = isOpen
                Case 3 : IsFolderNews = isOpen
                Case 4 : IsFolderMemo = isOpen
            End Select
        Next
        HeightToday = heights(0) : HeightNotice = heights(1) : HeightMember = heights(2) : HeightNews = heights(3) : HeightMemo = heights(4)
    End Sub
#End Region

#Region " 발신자 표시 (CID) "
    ''' <summary>
    ''' Takes the call or attendance the caller-ID link (MAIN's TEL / ATT lines) left in VARS: a
    ''' student's call ("m") opens the student window or the pop-up as CALL_STUDENT says, another
    ''' number ("c", a PhoneBook_List row) the call notes or the pop-up as CALL_UNKNOWN says; an
    ''' attendance opens the student window or frmMemberAlert as ATT_STUDENT says.
    ''' </summary>
    Private Sub TimerCID_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCID.Tick
        Try
            If NEW_CALL Then
                ' The flag is cleared before the call is handled, so a failure while opening a
                ' window does not repeat on the next tick.
                NEW_CALL = False
                ' NEW_CALL_NUMBER holds the kind ("m" for a student), the code or index, the name
                ' and the number. For example, ("c", "17", …) with NEW_CALL_UNKNOWN False goes to
                ' the frmPhoneAlert pop-up.
                Dim isMember As Boolean = (NEW_CALL_NUMBER(0) = "m")
                If (isMember AndAlso NEW_CALL_STUDENT) OrElse (Not isMember AndAlso NEW_CALL_UNKNOWN) Then
                    If isMember Then
                        Dim frm As New frmMemberInfo
                        frm.MemberCode = NEW_CALL_NUMBER(1)
                        AddUniqueForm(Me, frm, True)
                    Else
                        Dim frm As New frmCallingAdd
                        ' For a number that is not a student's, the second field must be numeric;
                        ' CInt turns it into frmCallingAdd's idx.
                        frm.idx = CInt(NEW_CALL_NUMBER(1))
                        AddUniqueForm(Me, frm, True)
                    End If
                Else
                    Dim alert As New frmPhoneAlert
                    alert.MemberDiv = NEW_CALL_NUMBER(0)
                    alert.MemberCode = NEW_CALL_NUMBER(1)
                    alert.MemberName = NEW_CALL_NUMBER(2)
                    alert.MemberPhoneNumber = NEW_CALL_NUMBER(3)
                    alert.lblMemberName.Text = NEW_CALL_NUMBER(2)
                    alert.lblPhoneNumber.Text = NEW_CALL_NUMBER(3)
                    ShowCornerPopup(alert)
                End If
            End If

            If NEW_ATT Then
                NEW_ATT = False
                ' 0 opens the student window and 1 shows the pop-up. Any other value shows
                ' nothing, but the attendance list is still refreshed below.
                Select Case NEW_ATT_STUDENT
                    Case 0
                        Dim frm As New frmMemberInfo
                        frm.MemberCode = NEW_ATT_NUMBER(0)
                        AddUniqueForm(Me, frm, True)
                    Case 1
                        Dim alert As New frmMemberAlert
                        alert.MemberCode = NEW_ATT_NUMBER(0)
                        alert.lblMemberName.Text = NEW_ATT_NUMBER(1)
                        ShowCornerPopup(alert)
                End Select
                RefreshInfoWinAttend()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text & ":TimerCID", ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Shows a fading pop-up at the screen's lower right, owned by this window.</summary>
    Private Sub ShowCornerPopup(ByVal popup As Form)
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        popup.StartPosition = FormStartPosition.Manual
        ' The pop-up sits 8 pixels from the right and bottom of the primary screen's working area,
        ' which leaves out the taskbar. For example, a 1920×1040 working area and a 300×150 pop-up
        ' give (1612, 882).
        popup.Location = New Point(area.Right - popup.Width - 8, area.Bottom - popup.Height - 8)
        ' Making this window the owner keeps the pop-up above the main window and ties its
        ' lifetime to it.
        popup.Owner = Me
        popup.Show()
        ' The pop-up's own Timer is started only after Show.
        If TypeOf popup Is frmPhoneAlert Then DirectCast(popup, frmPhoneAlert).Timer.Enabled = True
        If TypeOf popup Is frmMemberAlert Then DirectCast(popup, frmMemberAlert).Timer.Enabled = True
    End Sub
#End Region

#Region " 빠른 SMS "
    Private Sub cboMemberDiv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMemberDiv.SelectedIndexChanged
        ' 0: a typed number; otherwise a group of students, sent to the parent or the student.
        Dim isPhone As Boolean = (cboMemberDiv.SelectedIndex = 0)
        txtPhoneNumber.Visible = isPhone
        btnPhoneBook.Visible = isPhone
        rdoMember1.Visible = Not isPhone
        rdoMember2.Visible = Not isPhone
    End Sub

    ''' <summary>Lists the phone book (Phonebook) under the button; the chosen number goes into the number box.</summary>
    Private Sub btnPhoneBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPhoneBook.Click
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Dim menu As New ContextMenu
        Try
            conn.Open()
            cmd.CommandText = "SELECT p_Office, p_phone FROM Phonebook ORDER BY p_Office"
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read
                    ' The displayed text pairs the office with the number, but the Tag keeps only
                    ' the number. PhoneBookItem_Click reads the Tag and strips its dashes.
                    Dim phone As String = dr("p_phone").ToString
                    Dim item As New MenuItem(dr("p_Office").ToString & "  " & phone)
                    item.Tag = phone
                    AddHandler item.Click, AddressOf PhoneBookItem_Click
                    menu.MenuItems.Add(item)
                End While
            End Using
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
        ' A disabled placeholder is shown when the list is empty. This includes a failed query,
        ' because the menu is shown after the error report.
        If menu.MenuItems.Count = 0 Then menu.MenuItems.Add("(전화번호부가 비어 있습니다)").Enabled = False
        ' The menu opens just below the button, at a y offset equal to the button's height.
        menu.Show(btnPhoneBook, New Point(0, btnPhoneBook.Height))
    End Sub

    Private Sub PhoneBookItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        txtPhoneNumber.Text = CType(sender, MenuItem).Tag.ToString.Replace("-", "")
    End Sub

    ''' <summary>Puts one number into the quick-SMS panel (SMSSEND.SendMemberCodeSms).</summary>
    Public Sub ShowFastSms(ByVal phone As String, ByVal name As String)
        ' A hidden panel is opened through its menu handler, so the check mark and the panel stay
        ' in step.
        If mnuIsSMS.Checked = False Then mnuIsSMS_Click(Nothing, Nothing)
        ' Setting index 0 switches the panel to typed-number mode before the number is written in.
        cboMemberDiv.SelectedIndex = 0
        txtPhoneNumber.Text = phone.Replace("-", "")
        StatusBarPanel1.Text = name & " 학생에게 보낼 메시지를 입력하세요."
        txtMessage.Focus()
    End Sub
#End Region

#Region " 잠금 / 예약종료 / 로그아웃 / 종료 "
    Private Sub mnuLock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLock.Click
        WindowLocking()
    End Sub

    Private Sub mnuExitReserve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExitReserve.Click
        Dim frm As New frmExitReserve
        frm.chkReserve.Checked = SHUTDOWN_VELSAZA
        frm.chkSystem.Checked = SHUTDOWN_SYSTEM
        ' The saved time is put into the picker only when a reservation is active. Otherwise the
        ' picker keeps its own default.
        If SHUTDOWN_VELSAZA Then frm.dtpTime.Value = Today.AddHours(SHUTDOWN_HOUR).AddMinutes(SHUTDOWN_MINUTE)
        If frm.ShowDialog(Me) = DialogResult.OK Then
            SHUTDOWN_VELSAZA = frm.chkReserve.Checked
            ' System shutdown only counts with a reservation, so unchecking the reservation also
            ' clears it. The hour and minute are stored either way.
            SHUTDOWN_SYSTEM = frm.chkReserve.Checked AndAlso frm.chkSystem.Checked
            SHUTDOWN_HOUR = frm.dtpTime.Value.Hour
            SHUTDOWN_MINUTE = frm.dtpTime.Value.Minute
            StatusBarPanel1.Text = IIf(SHUTDOWN_VELSAZA, "예약 종료 : " & frm.dtpTime.Value.ToString("HH:mm"), "예약 종료 취소")
        End If
    End Sub

    Private Sub mnuLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLogout.Click
        fnAddWorking("로그아웃")
        ' IsLogout is set before Close, so the closing handler asks no question. The leave is
        ' still recorded there.
        IsLogout = True
        Me.Close()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Goes through frmMainMDI_Closing, so the user is asked to confirm.
        Me.Close()
    End Sub
#End Region

#Region " 게시판 "
    Private Sub mnuAcaBoard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAcaBoard.Click
        Try
            Dim frm As New frmAcademyBoard
            AddUniqueForm(Me, frm)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

#Region " 정보창 / Timer 보조 "
    ''' <summary>
    ''' Reloads the info panel (runs on RefreshInfoWin's thread): the date, today's schedules and
    ''' notices (lvToday: title, time, "B" for a board notice or the schedule's no, the post's
    ''' index), work-log items waiting for this user (lvNotice), attendance, news and the memo.
    ''' </summary>
    Private Sub RefreshInfoWinReal()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            lblInfoToday.Text = Today.ToString("yyyy년 MM월 dd일 dddd")
            conn.Open()

            lvToday.BeginUpdate()
            lvToday.Items.Clear()
            ' CONVERT style 120 gives yyyy-mm-dd in the first 10 characters, so any time on
            ' today's date matches. A schedule shows if it is public or the user's own.
            cmd.CommandText = "SELECT no, sch_title, sch_date FROM Schedule WHERE sch_div<>'메모' " &
                              "AND CONVERT(CHAR(10), sch_date, 120)=CONVERT(CHAR(10), GETDATE(), 120) AND (idopen=1 OR id=@id) ORDER BY sch_date"
            cmd.Parameters.Add("@id", SqlDbType.VarChar).Value = LOGIN_USER_ID
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read
                    With lvToday.Items.Add(dr("sch_title").ToString, 0)
                        .SubItems.Add(CDate(dr("sch_date")).ToString("HH:mm"))
                        .SubItems.Add(dr("no").ToString)
                    End With
                End While
            End Using
            ' @id from the first query stays on the command and is unused here. @From is midnight
            ' seven days ago, so notices from the last seven whole days show.
            cmd.CommandText = "SELECT ArticleIdx, ArticleTitle, RegDate FROM Aca_Board_Article WHERE NotifyTF=1 AND RegDate>=@From ORDER BY ArticleIdx DESC"
            cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = Today.AddDays(-7)
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read
                    With lvToday.Items.Add(dr("ArticleTitle").ToString, 1)
                        .SubItems.Add(CDate(dr("RegDate")).ToString("MM-dd"))
                        .SubItems.Add("B")
                        .SubItems.Add(dr("ArticleIdx").ToString)
                    End With
                End While
            End Using
            lvToday.EndUpdate()
            FolderToday.Text = " 오늘의 일정(" & lvToday.Items.Count & ")"

            lvNotice.BeginUpdate()
            lvNotice.Items.Clear()
            ' Reuses @id from the schedule query. A NULL bizrecogn counts as 미수신 (unread).
            cmd.CommandText = "SELECT no, bizcontents FROM Users_BizLog WHERE bizid=@id AND ISNULL(bizrecogn, '미수신')='미수신' ORDER BY no DESC"
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read
                    With lvNotice.Items.Add(dr("bizcontents").ToString, 0)
                        .SubItems.Add(dr("no").ToString)
                    End With
                End While
            End Using
            lvNotice.EndUpdate()
            FolderNotice.Text = " 업무 알림(" & lvNotice.Items.Count & ")"
        Catch ex As Exception
            ErrorReports(Me.Text & ":RefreshInfoWinReal", ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try

        ' These run outside the Try, so they happen even if the lists failed to load.
        RefreshInfoWinAttend()
        ' The memo is reloaded only when it has no unsaved edits, so typing in it is not
        ' overwritten.
        If Not MemoChanged Then RefreshInfoWinMemo()
        UpdateScheduleInfo()

        ' The refresh icon and cursors are restored last, whether the loads succeeded or not.
        iconRefresh.Enabled = True
        iconRefresh.Cursor = Cursors.Default : InfoWindow.Cursor = Cursors.Default
    End Sub

    ''' <summary>Opens the notes (Board_Message) this user has not read yet, newest first.</summary>
    Private Sub ShowUnreadNotes()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Dim notes As New List(Of Integer)
        Try
            conn.Open()
            ' At most the five newest unread notes that the recipient has not deleted.
            cmd.CommandText = "SELECT TOP 5 no FROM Board_Message WHERE to_id=@id AND b_read=0 AND to_del=0 ORDER BY no DESC"
            cmd.Parameters.Add("@id", SqlDbType.VarChar).Value = LOGIN_USER_ID
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read
                    notes.Add(CInt(dr("no")))
                End While
            End Using
        Catch ex As Exception
            ErrorReports(Me.Text & ":ShowUnreadNotes", ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
        ' Windows open only after the reader and connection are closed. Each is modeless and owned
        ' by the main window.
        For Each no As Integer In notes
            Dim frm As New frmReadMessage
            frm.idx = no
            frm.Show(Me)
        Next
    End Sub

    ''' <summary>Marks the schedule icon when the schedule holds entries for today (IsScheduleNew).</summary>
    Private Sub UpdateScheduleInfo()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' Uses the same today and visibility filter as lvToday's schedule query, so the icon
            ' matches the list.
            cmd.CommandText = "SELECT COUNT(*) FROM Schedule WHERE sch_div<>'메모' AND CONVERT(CHAR(10), sch_date, 120)=CONVERT(CHAR(10), GETDATE(), 120) AND (idopen=1 OR id=@id)"
            cmd.Parameters.Add("@id", SqlDbType.VarChar).Value = LOGIN_USER_ID
            IsScheduleNew = CInt(cmd.ExecuteScalar) > 0
            iconMenuSchedule.Image = IIf(IsScheduleNew, imgIcon.Images(14), imgIcon.Images(5))
        Catch ex As Exception
            ErrorReports(Me.Text & ":UpdateScheduleInfo", ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' At a schedule's alert time (sch_date minus sch_alert minutes, on the minute) shows it, and
    ''' sends it by SMS to sch_phone when sch_issms is set.
    ''' </summary>
    Private Sub AutoNotifySchedule()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Dim due As New List(Of String())
        Try
            conn.Open()
            cmd.CommandText = "SELECT sch_title, sch_contents, sch_date, sch_alert, sch_issms, sch_phone FROM Schedule " &
                              "WHERE sch_div<>'메모' AND sch_alert>0 AND sch_date>=@Now AND (idopen=1 OR id=@id)"
            ' Now with its seconds taken off, so a schedule due within the current minute is still
            ' selected.
            cmd.Parameters.Add("@Now", SqlDbType.DateTime).Value = Now.AddSeconds(-Now.Second)
            cmd.Parameters.Add("@id", SqlDbType.VarChar).Value = LOGIN_USER_ID
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read
                    Dim alertAt As Date = CDate(dr("sch_date")).AddMinutes(-CInt(dr("sch_alert")))
                    ' The alert fires when the alert time and the clock agree to the minute. For
                    ' example, sch_date 14:30 with sch_alert 10 gives alertAt 14:20, which matches
                    ' while the clock reads 14:20.
                    If alertAt.ToString("yyyyMMddHHmm") = Now.ToString("yyyyMMddHHmm") Then
                        ' The sch_issms flag is stored as the text "True" or "False" and read back
                        ' with CBool when sending.
                        due.Add(New String() {dr("sch_title").ToString, dr("sch_contents").ToString, CDate(dr("sch_date")).ToString("HH:mm"),
                                              CStr(CBool(dr("sch_issms"))), dr("sch_phone").ToString})
                    End If
                End While
            End Using
        Catch ex As Exception
            ErrorReports(Me.Text & ":AutoNotifySchedule", ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
        For Each s As String() In due
            ' GenerateSMS(1) is called only when SendSms returns True. The notice is shown whether
            ' or not an SMS was sent.
            If CBool(s(3)) AndAlso SMSSEND.SendSms(s(4), ACADEMY_TEL, "[일정 " & s(2) & "] " & s(0), "일정알림", "") Then COMMONFUNCTION.GenerateSMS(1)
            ShowMsg("[일정 알림 " & s(2) & "]" & vbCrLf & s(0) & vbCrLf & s(1), 10)
        Next
    End Sub
#End Region

End Class
