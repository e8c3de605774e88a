''' <summary>
''' Authenticates a user against the server database, then loads that user's academy settings into
''' shared globals before closing with an OK result. Login tries the admin check (LoginAdmin) first
''' and falls back to the per-academy user check (LoginChecking); either path fills ACADEMY_CODE,
''' ACADEMY_STATUS and the user fields that the status switch, clock check and UpdateLog then read.
''' Every database method shares one connection, one command and one reader field, opening the
''' connection on entry and closing it in Finally, so the calls must run one after another.
''' LoginError and pbStep manage the loading panel and progress bar around these steps.
''' </summary>
Public Class frmLogin

#Region "DB 파라미터 생성"
    ''' <summary>
    ''' Shared by every query method; each one opens it and closes it in its own Finally block.
    ''' </summary>
    Dim strConn As New SqlClient.SqlConnection( _
                                      DBCONN.ConnectionString)
    ''' <summary>
    ''' One command object is reused throughout, so each step must reset CommandType, CommandText
    ''' and parameters it depends on; a step that does not clear Parameters runs with the previous
    ''' step's parameters.
    ''' </summary>
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' Reassigned by each query; only some paths close it before the connection closes.
    ''' </summary>
    Dim dr As SqlClient.SqlDataReader
#End Region

    Dim _Status As String
    ''' <summary>
    ''' Set by the caller before the form loads, or forced on by the AutoLogin registry value, to
    ''' log in without a button click.
    ''' </summary>
    Public DirectLogin As Boolean

    ''' <summary>
    ''' The saved ID and password fill the boxes only when they are still empty, so values placed
    ''' there by the caller take priority over the registry.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblVersion.Text = "Ver. " & Application.ProductVersion
        chkIsIDsave.Checked = DBCONN.rk.GetValue("LOGIN_ID_SAVE", False)
        If chkIsIDsave.Checked = True AndAlso txtUserID.Text.Length = 0 Then
            txtUserID.Text = DBCONN.rk.GetValue("LOGIN_ID", "")
        End If
        chkIsPwdSave.Checked = DBCONN.rk.GetValue("LOGIN_PW_SAVE", False)
        If chkIsPwdSave.Checked = True AndAlso txtUserPwd.Text.Length = 0 Then
            txtUserPwd.Text = DBCONN.rk.GetValue("LOGIN_PW", "")
        End If

        ' CBool accepts the stored value whether the registry returns it as a string or a Boolean.
        If CBool(DBCONN.rk.GetValue("AutoLogin", False)) = True Then DirectLogin = True

        ' Login runs inside Load here; on success it sets DialogResult, which closes the form when
        ' it is shown as a dialog.
        If DirectLogin = True Then
            Login()
        End If
    End Sub

    ''' <summary>
    ''' Puts the caret on the first empty field, or on the login button when both are filled.
    ''' </summary>
    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If txtUserID.Text.Length = 0 Then
            txtUserID.Focus()
        ElseIf txtUserPwd.Text.Length = 0 Then
            txtUserPwd.Focus()
        Else
            btnLogin.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shared by both text boxes, so the button is enabled only while ID and password are both
    ''' non-empty.
    ''' </summary>
    Private Sub txtUser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserID.TextChanged, txtUserPwd.TextChanged
        If txtUserID.Text.Length > 0 And txtUserPwd.Text.Length > 0 Then
            btnLogin.Enabled = True
        Else
            btnLogin.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when the box becomes checked; unchecking needs no answer, and
    ''' answering No reverts the check.
    ''' </summary>
    Private Sub chkIsPwdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkIsPwdSave.Click
        If chkIsPwdSave.Checked = True Then
            Select Case MsgBox("비밀번호를 저장하시겠습니까?" & vbCrLf & "단, 게임방, 학원등 공공장소에서 이용시 개인정보가 " & "유출될 수 있으니 조심하여 주십시오.", _
                               MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Nothing)
                Case MsgBoxResult.No
                    chkIsPwdSave.Checked = False
                Case Else
            End Select
        End If
    End Sub

    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Login()
    End Sub

    ''' <summary>
    ''' Runs the whole login on the UI thread; the panel is disabled and the loading panel repainted
    ''' first because no messages are pumped until the method returns.
    ''' </summary>
    Private Sub Login()
        pnlLogin.Enabled = False
        pnlLoading.Visible = True
        pnlLoading.Refresh()
        Me.Cursor = Cursors.WaitCursor

        'IP Address 구하기
        Dim ip As System.Net.IPAddress
        Dim myHostName As System.Net.IPHostEntry

        Dim hostName As String
        hostName = System.Net.Dns.GetHostName()

        ' Each address in the list overwrites hostName, so the last entry is what gets logged;
        ' with an empty list hostName keeps the machine name.
        myHostName = System.Net.Dns.GetHostByName(hostName)
        For Each ip In myHostName.AddressList
            hostName = ip.ToString()
        Next

        '숫자 체크 ============================================================
        If LoginAdmin() = False Then
            ' Reached only when the admin check fails, so a user is looked up by academy only if
            ' not found as an admin.
            If LoginChecking() = False Then
                MsgBox("잘못된 이용자 아이디이거나 비밀번호입니다.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                LoginError()
                Exit Sub
            End If
        End If

        '회원 체크 ========================================================
        Select Case ACADEMY_STATUS
            ' Statuses B, C, N and Q continue after an optional message, F and X abort through
            ' LoginError, and any status not listed continues silently.
            Case "A" ' 정상이용증
                '진행
            Case "B" ' 1달 경과
                MsgBox("이용요금 납부일이 지났습니다." & vbCrLf & _
                               "elvetia 서비스의 정상 이용을 위하여 빠른 납부 확인 부탁드립니다.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)

            Case "C" ' 2달- 접근가능
                MsgBox("이용요금 납부일이 지났습니다." & vbCrLf & _
                                      "elvetia 서비스의 정상 이용을 위하여 빠른 납부 확인 부탁드립니다.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            Case "F"
                MsgBox("이용요금 장기연체로 인하여 직권해지 되었습니다." & vbCrLf & _
                       "elvetia 서비스의 정상 이용을 위하여 빠른 납부 확인 부탁드립니다.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                LoginError()
                Exit Sub
            Case "N" ' 무료시범 이용 사용권 
            Case "Q"
                MsgBox("elvetia 이용 종료 신청중입니다.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Case "X" ' 정상 해지
                MsgBox("정상 해지 이용 종료 되었습니다." & vbCrLf & _
                       "elvetia 서비스를 이용할 수 없습니다.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                LoginError()
                Exit Sub
        End Select

        ' Fresh connection and command replace the ones used by the login checks, so later steps
        ' start with no leftover parameters and the database named in the connection string rather
        ' than the one LoginChecking switched to.
        strConn = New SqlClient.SqlConnection(DBCONN.ConnectionString)
        cmdSQL = New SqlClient.SqlCommand("", strConn)

        '시간 체크 ============================================================
        If CheckingCurrentTime() = False Then Exit Sub

        'Log 저장 =============================================================
        WritingSystemLog(ACADEMY_CODE, LOGIN_USER_ID, hostName)
        ' Runs only after the clock check passes, so settings are loaded only for a login that
        ' will complete.
        UpdateLog()
        'Login Setting 생성 ============================================================
        If chkIsIDsave.Checked = True Then
            ' Saved-credential values are written only after every check has passed, so a failed
            ' attempt leaves the registry unchanged.
            DBCONN.rk.SetValue("LOGIN_ID_SAVE", True)
            DBCONN.rk.SetValue("LOGIN_ID", txtUserID.Text)
        Else
            DBCONN.rk.SetValue("LOGIN_ID_SAVE", False)
            DBCONN.rk.SetValue("LOGIN_ID", "")
        End If

        If chkIsPwdSave.Checked = True Then
            DBCONN.rk.SetValue("LOGIN_PW_SAVE", True)
            DBCONN.rk.SetValue("LOGIN_PW", txtUserPwd.Text)
        Else
            DBCONN.rk.SetValue("LOGIN_PW_SAVE", False)
            DBCONN.rk.SetValue("LOGIN_PW", "")
        End If

        'Socket 서버 시작 =====================================================
        Try
            ' A failure to read these values or open the socket is logged and does not stop the
            ' login.
            CID_SEND = DBCONN.rk.GetValue("CidSend", False)
            ' Without a stored address the CID connection targets the local machine.
            MAIN.SERVER_IP = DBCONN.rk.GetValue("SERVER_IP", "127.0.0.1")
            If CID_SEND = True Then
                pbStep("CID 서버에 접속합니다.")
                MAIN.InitSocketOpen()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try


        'MDI 부모폼 띄우기
        pbStep("로그인을 준비합니다.")
        ' Forces the bar to full regardless of how many pbStep calls ran on this path.
        pbLogin.Value = pbLogin.Maximum
        ' Setting DialogResult closes the modal form and hands OK back to the caller.
        DialogResult = Windows.Forms.DialogResult.OK

        Me.Cursor = Cursors.Default
        pnlLogin.Enabled = True
    End Sub

    ''' <summary>
    ''' Skips authentication entirely; the guest code becomes both the academy code and the database
    ''' name used by UpdateLog.
    ''' </summary>
    Private Sub btnGuest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuest.Click
        pnlLogin.Enabled = False
        pnlLoading.Visible = True
        pnlLoading.Refresh()

        IS_GUEST_USER = True
        ACADEMY_CODE = "VelsazaGuest"
        ACADEMY_NAME = "elvetia"
        DBCONN.dbconnName = "VelsazaGuest"
        UpdateLog()

        'MDI 부모폼 띄우기
        DialogResult = Windows.Forms.DialogResult.OK

        pnlLogin.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns True to continue login and False after the form has been reset; the server's
    ''' GETDATE() is the reference clock.
    ''' </summary>
    Private Function CheckingCurrentTime() As Boolean
        Try
            strConn.Open()
            Dim st As String = "SELECT GETDATE()"
            cmdSQL.CommandText = st
            Dim DateBase As Date = cmdSQL.ExecuteScalar()
            ' Whole minutes from server time to local time: server 10:00 and local 10:07 give 7,
            ' local 9:53 gives -7, and Abs makes both exceed the 5-minute limit.
            Dim mins As Long = DateDiff(DateInterval.Minute, DateBase, Now)

            If Math.Abs(mins) > 5 Then
                ' A stored False means the user earlier chose to silence this warning, so any skew
                ' is accepted without asking.
                If CBool(DBCONN.rk.GetValue("TIME_SICK_CHECK_TF", True)) = False Then
                    Return True
                End If
                If MsgBox("현재 시간 설정에 문제가 있어 프로그램을 실행할 수 없습니다." & vbCrLf & _
                          "이 컴퓨터의 현재 시간을 서버 설정으로 변경 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' DateString and TimeString set the computer's clock; parts are not
                    ' zero-padded, so month 3 is written as 3.
                    DateString = DateBase.Year.ToString & "-" & _
                                 DateBase.Month.ToString & "-" & _
                                 DateBase.Day.ToString
                    TimeString = DateBase.Hour.ToString & ":" & _
                                 DateBase.Minute.ToString & ":" & _
                                 DateBase.Second.ToString

                    Return True
                End If
                If CBool(DBCONN.rk.GetValue("TIME_SICK_CHECK_TF", True)) = True Then
                    If MsgBox("시간 설정이 다를 경우 일부 데이터가 잘못 저장될 수 있으며, " & vbCrLf & _
                              "SMS 전송등의 기능을 이용할 수 없습니다." & vbCrLf & vbCrLf & _
                              "그래도 계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Records that the clock is known to be out of sync for the rest of the
                        ' session.
                        TIME_SINK_TF = False
                        If MsgBox("다음부터 이 안내 메시지를 표시하지 않도록 하겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            DBCONN.rk.SetValue("TIME_SICK_CHECK_TF", False)
                        Else
                            DBCONN.rk.SetValue("TIME_SICK_CHECK_TF", True)
                        End If

                        Return True
                    Else
                        ' Same reset as LoginError except the error path's message; the caller
                        ' then exits without showing a second message.
                        pbLogin.Value = 0
                        Me.Cursor = Cursors.Default
                        pnlLoading.Visible = False
                        pnlLogin.Enabled = True
                        txtUserID.Text = ""
                        txtUserPwd.Text = ""
                        txtUserID.Focus()
                        Return False
                    End If
                Else
                    Exit Function
                End If
            Else
                ' Once the clocks agree again the warning is re-enabled, so a later skew prompts
                ' again even if it was silenced before.
                DBCONN.rk.SetValue("TIME_SICK_CHECK_TF", True)
                Return True
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            ' Any failure here, including no server connection, is treated as a connection problem
            ' and ends the login.
            MsgBox("프로그램이 서버에 정상적으로 접속할 수 없습니다.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
            LoginError()
            Return False
        Finally
            strConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the credentials match an admin and the membership count is exactly 1;
    ''' on success it fills ACADEMY_CODE, ACADEMY_STATUS and the login user fields.
    ''' </summary>
    Private Function LoginAdmin() As Boolean
        Try
            strConn.Open()

            '숫자 체크 ============================================================'
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_GET_LOGIN_A"
            Dim pmCount As SqlClient.SqlParameterCollection = cmdSQL.Parameters
            pmCount.Clear()
            With pmCount
                .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                .Add("@Pwd", SqlDbType.VarChar).Value = txtUserPwd.Text
            End With
            ' The first procedure returns a match count for ID and password; 0 means no admin
            ' match.
            If cmdSQL.ExecuteScalar = 0 Then
                Return False
            End If
            '이용자명 가져오기 =========================================================================='
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_GET_LOGIN_B"
            Dim pmName As SqlClient.SqlParameterCollection = cmdSQL.Parameters
            pmName.Clear()
            With pmName
                .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
            End With
            ' Assigned before the membership check, so these keep the typed values even when this
            ' function then returns False.
            LOGIN_USER_ID = txtUserID.Text
            LOGIN_USER_PWD = txtUserPwd.Text
            LOGIN_USER_NAME = cmdSQL.ExecuteScalar()

            '회원 체크 ===========================================================================
            cmdSQL.CommandType = CommandType.StoredProcedure
            ' Parameters are not cleared, so this procedure receives the @UserID left from the
            ' previous call.
            cmdSQL.CommandText = "Velsaza..SP_GET_LOGIN_C"
            Dim iCheckCount As Integer = cmdSQL.ExecuteScalar
            If iCheckCount = 1 Then
                '정상 접속 
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "Velsaza..SP_GET_LOGIN_D"
                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    Do While dr.Read
                        pbStep("관리자 정보 로딩중입니다.")
                        ACADEMY_CODE = dr("AdminCode")
                        ' ACADEMY_NAME is replaced only while it still holds "-1", so a name set
                        ' earlier is kept.
                        If ACADEMY_NAME = "-1" Then
                            ACADEMY_NAME = dr("aca_name")
                        End If

                        ACADEMY_STATUS = dr("Status")
                        DBCONN.dbconnName = ACADEMY_CODE
                        ' Stored so that LoginChecking can fall back to this academy code the next
                        ' time it runs.
                        DBCONN.rk.SetValue("ACADEMY_CODE", ACADEMY_CODE)
                    Loop
                End If
            Else
                '회원 아님.
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Finds the user's academy code in the central database, then verifies the password inside
    ''' that academy's own database.
    ''' </summary>
    Private Function LoginChecking() As Boolean

        ' Registry value is the fallback when the lookup finds no row; the guest code is the
        ' default when nothing was saved.
        ACADEMY_CODE = DBCONN.rk.GetValue("ACADEMY_CODE", "VelsazaGuest").ToString

        Try
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_GET_USERLOGIN_A "
            Dim pmACAID As SqlClient.SqlParameterCollection = cmdSQL.Parameters
            pmACAID.Clear()
            With pmACAID
                .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    ' With several rows the last AdminCode read wins.
                    ACADEMY_CODE = dr("AdminCode")
                Loop
            End If
            dr.Close()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
        End Try

        '인 경우 비정상 접근
        If ACADEMY_CODE = "VelsazaGuest" Then Return False

        Try

            strConn.Open()
            ' Switches the shared connection to the academy's database, so the unqualified
            ' procedure names below resolve there.
            strConn.ChangeDatabase(ACADEMY_CODE)

            '4. 존재하는 ID 인지 체크
            '    1) 존재하는 ID 라면 비밀번호 일치 여부 체크

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_USERLOGIN_B"
            Dim pmCount As SqlClient.SqlParameterCollection = cmdSQL.Parameters
            pmCount.Clear()
            With pmCount
                .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                .Add("@Pwd", SqlDbType.VarChar).Value = txtUserPwd.Text
            End With

            '===========================================================================================
            '-4. User 이름 가져오기
            '===========================================================================================
            If cmdSQL.ExecuteScalar = 0 Then
                ' A zero count from the password check rejects the login before any user data is
                ' read.
                Return False

            Else
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_GET_USERLOGIN_C"
                Dim pmG As SqlClient.SqlParameterCollection = cmdSQL.Parameters
                pmG.Clear()
                With pmG
                    .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                End With

                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    Do While dr.Read()
                        LOGIN_USER_NAME = dr("Name")
                    Loop
                End If
                dr.Close()

                LOGIN_USER_ID = txtUserID.Text
                LOGIN_USER_PWD = txtUserPwd.Text

                '===========================================================================================
                '-6. 학원 이름 & 지문 인식 민감도 가져오기
                '===========================================================================================
                cmdSQL.CommandType = CommandType.StoredProcedure
                ' Database-qualified name reaches the central database even though the connection
                ' was switched to the academy database.
                cmdSQL.CommandText = "Velsaza..SP_GET_USERLOGIN_E"
                cmdSQL.Parameters.Clear()
                cmdSQL.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    Do While dr.Read
                        DBCONN.dbconnName = ACADEMY_CODE
                        If ACADEMY_NAME = "-1" Then
                            ACADEMY_NAME = dr("Aca_Name")
                        End If

                        ACADEMY_STATUS = dr("Status")

                        FINGER_PRINT_SEQURITYLEVEL = dr("FingerSecurityLevel")
                        FINGER_PRINT_CENTERFIND_TF = dr("FingerCenterFindTF")
                    Loop
                    ' Success here depends on the academy row existing; valid credentials with no
                    ' academy row still return False.
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Saves the client version and loads finger, point and SMS settings into globals; failures are
    ''' logged and do not stop the login.
    ''' </summary>
    Private Sub UpdateLog()
        Try
            strConn.Open()
            Dim pmU1 As SqlClient.SqlParameterCollection = cmdSQL.Parameters
            pmU1.Clear()
            With pmU1
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                .Add("@Version", SqlDbType.VarChar).Value = Application.ProductVersion
            End With
            '===========================================================================================
            '-7. 버전 정보 저장
            '===========================================================================================
            If Not LOGIN_USER_ID = "Admin" Then
                pbStep("버전 정보를 저장합니다.")
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "Velsaza..SP_SET_MANAGEDINFO"
                cmdSQL.ExecuteNonQuery()
            End If

            '===========================================================================================
            '-8. 기본 프로그램 설정을 가져온다.
            '===========================================================================================
            Dim pmU As SqlClient.SqlParameterCollection = cmdSQL.Parameters
            pmU.Clear()
            With pmU
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            End With

            pbStep("기본 프로그램 설정 로딩중입니다.")
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_GET_USERLOGIN_E"

            ' Same query LoginChecking runs; repeated here so admin and guest logins also receive
            ' the finger settings.
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    FINGER_PRINT_SEQURITYLEVEL = dr("FingerSecurityLevel")
                    FINGER_PRINT_CENTERFIND_TF = dr("FingerCenterFindTF")
                Loop
            End If
            dr.Close()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_GET_POINT "
            ' No Clear before this call, so the procedure receives the @AdminCode parameter added
            ' for the previous query.
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    Point_Attend = dr("PointAttend")
                    Point_Home = dr("PointHome")
                    Point_Delay = dr("PointDelay")
                    Point_Early = dr("PointEarly")
                Loop
            End If
            dr.Close()

            pbStep("SMS 설정 정보 로딩중입니다.")
            '===========================================================================================
            '-9. SMS 설정 정보 로딩
            '===========================================================================================
            strConn.ChangeDatabase(ACADEMY_CODE)
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_SMSCFG"
            cmdSQL.Parameters.Clear()

            dr = cmdSQL.ExecuteReader
            Dim iRecCount As Integer = 1
            ' Slot 0 is a blank default and rows fill from 1; each row's category index records
            ' its slot, so rows 등원 then 지각 give SmsIndex_Attend = 1 and SmsIndex_Delay = 2.
            Sms(0).smsdiv = ""
            Sms(0).isuse = True
            Sms(0).sendtime = 0
            Sms(0).sendreceive = 0
            Sms(0).sendtext = ""
            Sms(0).sender = ""
            If dr.HasRows Then
                Do While dr.Read
                    ' A duplicated category keeps the later slot, and a missing one leaves its
                    ' index at its previous value.
                    Select Case dr("SmsDiv")
                        Case "등원"
                            SmsIndex_Attend = iRecCount
                        Case "지각"
                            SmsIndex_Delay = iRecCount
                        Case "귀가"
                            SmsIndex_Home = iRecCount
                        Case "조퇴"
                            SmsIndex_Early = iRecCount
                        Case "운행"
                            SmsIndex_Bus = iRecCount
                    End Select
                    Sms(iRecCount).smsdiv = dr("SmsDiv")
                    Sms(iRecCount).isuse = dr("IsUse")
                    Sms(iRecCount).sendtime = dr("SendTime")
                    Sms(iRecCount).sendreceive = dr("SendReceive")
                    Sms(iRecCount).sendtext = dr("SendText")
                    Sms(iRecCount).sender = dr("Sender")

                    iRecCount += 1

                Loop
            End If
            dr.Close()

            ' User-defined SMS settings follow the same layout: blank slot 0, rows from 1,
            ' category letters A, B and C mapped to their slots.
            SMS_USER(0).smsdiv = ""
            SMS_USER(0).isuse = True
            SMS_USER(0).sendtime = 0
            SMS_USER(0).sendreceive = 0
            SMS_USER(0).sendtext = ""
            SMS_USER(0).sender = ""

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_SMSCFG_USER"
            cmdSQL.Parameters.Clear()

            dr = cmdSQL.ExecuteReader
            iRecCount = 1

            If dr.HasRows Then
                Do While dr.Read
                    Select Case dr("SmsDiv")
                        Case "A"
                            SMSINDEX_USER_ATTEND = iRecCount
                        Case "B"
                            SMSINDEX_USER_HOME = iRecCount
                        Case "C"
                            SMSINDEX_USER_BIRTHDAY = iRecCount
                    End Select
                    SMS_USER(iRecCount).smsdiv = dr("SmsDiv")
                    SMS_USER(iRecCount).isuse = dr("IsUse")
                    SMS_USER(iRecCount).sendtime = dr("SendTime")
                    SMS_USER(iRecCount).sendreceive = dr("SendReceive")
                    SMS_USER(iRecCount).sendtext = dr("SendText")
                    SMS_USER(iRecCount).sender = dr("Sender")
                    iRecCount += 1
                Loop
            End If
            dr.Close()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

#Region "pbStep"
    ''' <summary>
    ''' Refresh repaints the label at once because the calling work runs on the UI thread and would
    ''' otherwise delay painting until it finishes.
    ''' </summary>
    Private Sub pbStep(ByVal _text As String)
        pbLogin.PerformStep()
        lblLoadMsg.Text = _text
        lblLoadMsg.Refresh()
    End Sub
#End Region

#Region "LoginError"
    ''' <summary>
    ''' Restores the form for another attempt: clears both boxes, hides the loading panel and
    ''' re-enables input.
    ''' </summary>
    Private Sub LoginError()
        '실패시에는 아래를 실행한다.
        pbLogin.Value = 0

        pnlLoading.Visible = False
        pnlLogin.Enabled = True
        txtUserID.Text = ""
        txtUserPwd.Text = ""
        txtUserID.Focus()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
