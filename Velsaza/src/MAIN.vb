Imports System.IO
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text

Module MAIN

    ''' <summary>
    ''' The one connection shared by InitSocketOpen, DoRead and SendData. It stays Nothing until
    ''' InitSocketOpen succeeds, and SendData drops its own errors, so sends made before then fail
    ''' without any message.
    ''' </summary>
    Dim client As TcpClient
    ''' <summary>
    ''' Declared with upper bound READ_BUFFER_SIZE, so it holds 256 bytes, while each BeginRead asks
    ''' for at most 255. DoRead decodes from this same buffer, so only one read may be outstanding
    ''' at a time.
    ''' </summary>
    Dim readBuffer(READ_BUFFER_SIZE) As Byte
    Const READ_BUFFER_SIZE As Integer = 255
    ''' <summary>
    ''' TCP port of the message server that InitSocketOpen connects to. It is also the default for
    ''' the second discount button setting below, giving 10000.
    ''' </summary>
    Const PORT_NUM As Integer = 10000

#Region "메인"

    <STAThread()>
    Public Sub Main(ByVal args As String())

        Application.EnableVisualStyles()
        Application.DoEvents()
        ' Turns off the WinForms check that throws when a control is used from a thread other than
        ' the one that created it.
        Control.CheckForIllegalCrossThreadCalls = False

        ' The starter window is shown at once and kept responsive with DoEvents while the update
        ' and settings checks below run on this thread. It is hidden just before registration or
        ' login.
        Dim fStarter As New frmVelsazaStarter
        fStarter.Show()
        Application.DoEvents()
        fStarter.Cursor = Cursors.WaitCursor

        Dim UpdateCheckTF As Boolean = True
        Dim RegisterTF As Boolean = False
        ' Arguments match without regard to case, with or without a leading dash. A skips only the
        ' file comparison, so server settings are still read. REGISTER opens sign-up before login,
        ' and any other argument is ignored.
        If args.Length > 0 Then
            For Each arg In args
                Select Case arg.ToUpper
                    Case "-A", "A"
                        UpdateCheckTF = False
                    Case "-REGISTER", "REGISTER"
                        RegisterTF = True
                    Case Else
                End Select
            Next
        End If

        Dim fLogin As frmLogin
        Dim ds As New DataSet("ObjectList")

        ' GetProcessesByName includes this process, so an upper bound above 0 means at least two
        ' processes named Velsaza, and this one ends immediately.
        If UBound(Process.GetProcessesByName("Velsaza")) > 0 Then
            End
        End If

        '자동 업데이트 파일 교체
        Try
            ' A new updater downloaded into Update is swapped in before anything else. A running
            ' updater is killed and waited on, for up to 5 seconds plus five 500 ms polls, so that
            ' its file can be replaced.
            If (File.Exists(Application.StartupPath & "\Update\AutoUpdater.exe")) Then

                Dim iRetry As Integer = 0

                Dim aps As Process() = Process.GetProcessesByName("AutoUpdater")
                If aps.Length > 0 Then
                    aps(0).Kill()
                    aps(0).WaitForExit(5000)
                    While aps(0).HasExited = False And iRetry < 5
                        Thread.Sleep(500)
                        iRetry += 1
                    End While
                End If

                ' File.Delete raises no error when the target is absent, so the move also works
                ' when no updater exists yet. Any failure here is logged and startup continues.
                File.Delete(Application.StartupPath & "\AutoUpdater.exe")
                File.Move(Application.StartupPath & "\Update\AutoUpdater.exe", Application.StartupPath & "\AutoUpdater.exe")
            End If
        Catch ex As Exception
            ErrorReports("MAIN2", ex.Message, ex.StackTrace)
        End Try


        '업데이트 체크
        Dim bFileUpdateCheck As Boolean = False
        Try

            Dim xrs As New System.Xml.XmlReaderSettings()
            ' The update list is read with DTD processing prohibited. Its location comes from the
            ' UPDATE_XML value in rk, with a built-in default.
            xrs.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            Using xr As System.Xml.XmlReader = System.Xml.XmlReader.Create(rk.GetValue("UPDATE_XML", "http://update-server.example/AutoUpdate/Velsaza2007/UpdateList.xml").ToString, xrs)
                ds.ReadXml(xr)
            End Using

            Dim bServerStatus As Boolean = True
            ' The first ServerConfig row decides whether the service is open; false shows the
            ' maintenance notice and ends the program. A missing table or row throws into the
            ' Catch below, which skips the remaining update checks.
            bServerStatus = CBool(ds.Tables("ServerConfig").Rows(0).Item("ServerStatus"))
            If bServerStatus = False Then
                MsgBox("지금은 서버 점검중으로 에듀그램을 이용할 수 없습니다." & vbNewLine _
                        & "보다 자세한 사항은 누리솔루션 홈페이지를 참고하시기 바랍니다.", MsgBoxStyle.Exclamation)
                End
            End If

            Dim sDbServerIP As String = ""
            Dim sDbPort As String = ""

            sDbServerIP = ds.Tables("ServerConfig").Rows(0).Item("SetIp").ToString
            sDbPort = ds.Tables("ServerConfig").Rows(0).Item("SetPort").ToString


            ' Host and port are joined with a comma, the form the SQL Server client uses for an
            ' explicit port. For example, host db1 and port 1433 give "db1,1433".
            dbconnServer = sDbServerIP & "," & sDbPort

            If UpdateCheckTF Then
                Dim sUpdateObjectName As String = ""
                Dim sUpdateObjectType As String = ""
                Dim sUpdateObjectSize As String = ""
                Dim sUpdateLocation As String = ""
                Dim sUpdateVersion As String = ""
                Dim sUpdateMakeDate As String = ""

                ' Rows are scanned in order, and the first one that needs an update stops the
                ' scan. Objects of type F are skipped, and a file missing locally always counts as
                ' needing an update.
                For Each r As DataRow In ds.Tables("UpdateList").Rows
                    sUpdateObjectName = r("ObjectName").ToString
                    sUpdateObjectType = r("ObjectType").ToString
                    sUpdateObjectSize = r("ObjectSize").ToString
                    sUpdateLocation = r("Location").ToString
                    sUpdateVersion = r("Version").ToString
                    sUpdateMakeDate = r("MakeDate").ToString

                    If sUpdateObjectType = "F" Then Continue For

                    Dim fi As New System.IO.FileInfo(Application.StartupPath & "\" & sUpdateLocation & "\" & sUpdateObjectName)


                    Dim sLocalFileSize As String = ""
                    Dim sLocalVersion As String = ""
                    Dim sLocalMakeDate As DateTime
                    If fi.Exists = False Then
                        bFileUpdateCheck = True
                        Exit For
                    Else
                        sLocalVersion = FileVersionInfo.GetVersionInfo(fi.FullName).FileVersion
                        sLocalMakeDate = fi.LastWriteTime
                        ' exe and dll files compare file versions through IsNewerVersion, while
                        ' other types compare MakeDate with the local last write time. And and Or
                        ' evaluate both sides, so CDate runs for every row, and an unreadable
                        ' MakeDate ends the whole check in the Catch without an update.
                        If (IsNewerVersion(sUpdateVersion, sLocalVersion) And (sUpdateObjectType = "exe" Or sUpdateObjectType = "dll")) _
                            Or (CDate(sUpdateMakeDate) > sLocalMakeDate And sUpdateObjectType <> "exe" And sUpdateObjectType <> "dll") Then
                            bFileUpdateCheck = True
                            Exit For
                        End If

                    End If
                Next

            End If

        Catch ex As Exception
            ' Failures are logged under the ACADEMY_CODE value, or VelsazaGuest when it is absent,
            ' and startup goes on without an update.
            ErrorReports("XML 확인 실패(" & rk.GetValue("ACADEMY_CODE", "VelsazaGuest").ToString & ")", ex.Message, ex.StackTrace)
        End Try

        If bFileUpdateCheck = True Then
            Try
                ' Starting the updater ends this program so the updater can replace its files.
                ' Without the updater the user is told to reinstall, and startup continues.
                If System.IO.File.Exists(Application.StartupPath & "\AutoUpdater.exe") Then
                    System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "AutoUpdater.exe"))
                    End
                Else
                    MsgBox("자동 업데이트를 실행할 수 없습니다." & vbNewLine & "누리솔루션 홈페이지에서 최신 버전을 다운로드 받아 새로 설치하시기 바랍니다.", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' A failed launch deletes the updater in the startup folder, so the next start can
                ' launch an updater only if a new copy has arrived in Update.
                If System.IO.File.Exists(Application.StartupPath & "\AutoUpdater.exe") Then
                    System.IO.File.Delete(Application.StartupPath & "\AutoUpdater.exe")
                End If
                ErrorReports("자동업데이트 파일 에러(" & rk.GetValue("ACADEMY_CODE", "VelsazaGuest").ToString & ")", ex.Message, ex.StackTrace)
            End Try
        End If

        '서버 시간 체크
        If CheckingCurrentTime() = False Then
            End
        End If

        ' i records which block of settings was being read. It is appended to the error text after
        ' "//" when reading fails, e.g. "//4" for the server settings block.
        Dim i As Integer = 0

        Try

            '변수 로드
            i = 1
            dbconnName = ACADEMY_CODE
            PROGRAM_SKIN = rk.GetValue("ACADIV", "").ToString
            '==============================================================================
            i = 2
            '프로그램 옵션
            IS_START_LAST = rk.GetValue("StartLast", True) '시작 키값 없을때 확인
            ' Each GetValue call supplies the default that is used when the value is absent from
            ' rk.
            IS_START_MEMBER = rk.GetValue("StartMember", True)
            IS_START_OVERCOME = rk.GetValue("StartOvercome", False)
            IS_START_TABLE = rk.GetValue("StartMemberTable", False)
            IS_START_JOBLOG = rk.GetValue("StartJobLog", False)
            IS_START_SCHEDULE = rk.GetValue("StartSchedule", False)
            IS_START_BOARD = rk.GetValue("StartBoard", False)
            '==============================================================================
            i = 3
            IS_AUTO_SMS_PC = rk.GetValue("AutoSmsPc", False)
            IS_AUTO_SMS_EFFECT = rk.GetValue("AutoSmsEffect", True)
            IS_BACKGROUND_VIEW = rk.GetValue("UseBackground", True)
            BACKGROUND_FILENAME = rk.GetValue("UseBackgroundFile", "").ToString

            IS_MEMBERSUM_HIDDEN = rk.GetValue("MemberSumHidden", False)
            '==============================================================================
            i = 4
            IS_CID = rk.GetValue("IS_CID", 0)
            SERVER_IP = rk.GetValue("SERVER_IP", "127.0.0.1").ToString
            AUTO_SERVER_IP_TF = rk.GetValue("AUTO_SERVER_IP_TF", True)
            i = 5
            ' A stored value of 2 is treated the same as 1.
            If IS_CID = 2 Then IS_CID = 1

            i = 6
            '상담기록 기본값 설정
            NEW_CALL_STUDENT = rk.GetValue("CALL_STUDENT", True)
            NEW_CALL_UNKNOWN = rk.GetValue("CALL_UNKNOWN", True)
            NEW_CALL_ADD = rk.GetValue("CALL_ADD", 0)

            ' ATT_STUDENT may hold a boolean or a number. True becomes 1 and False becomes 2, any
            ' other value is used as stored, and 1 is used when it is absent.
            If rk.GetValue("ATT_STUDENT", 1).ToString = "True" Then
                NEW_ATT_STUDENT = 1
            ElseIf rk.GetValue("ATT_STUDENT", 1).ToString = "False" Then
                NEW_ATT_STUDENT = 2
            Else
                NEW_ATT_STUDENT = rk.GetValue("ATT_STUDENT", 1)
            End If
            '==============================================================================
            i = 7
            ' With the defaults the two discount buttons are 10 and 10000 (PORT_NUM). A stored -1
            ' becomes 0.
            DISCOUNT_BUTTON_1 = rk.GetValue("DISCOUNT_BUTTON_1 ", 10)
            DISCOUNT_BUTTON_2 = rk.GetValue("DISCOUNT_BUTTON_2 ", PORT_NUM)
            DISCOUNT_CUT_1 = rk.GetValue("DISCOUNT_CUT_1", False)
            DISCOUNT_CUT_2 = rk.GetValue("DISCOUNT_CUT_2", False)
            If DISCOUNT_BUTTON_1 = -1 Then
                DISCOUNT_BUTTON_1 = 0
            End If
            If DISCOUNT_BUTTON_2 = -1 Then
                DISCOUNT_BUTTON_2 = 0
            End If
            '==============================================================================

            IS_LOCK_WINDOW = rk.GetValue("LockWindow", False)
            IS_AUTO_LOGOUT = rk.GetValue("AutoLogout", False)
            LOCK_LIMIT_MINUTES = rk.GetValue("LockMinutes", 10)

            i = 8
            '기타 설정
            ETC_PHOTO_VIEW = rk.GetValue("PhotoView", 0)

            '인쇄 옵션
            PRINT_MARGIN = rk.GetValue("PRINT_MARGIN", False)
            PRINT_MARGIN_TOP = rk.GetValue("PRINT_MARGIN_TOP", 10)
            PRINT_MARGIN_LEFT = rk.GetValue("PRINT_MARGIN_LEFT", 18)
            '==============================================================================
            i = 9
            PRINT_HORIZON = rk.GetValue("PRINT_HORIZON", False)
            PRINT_HORIZON_TOP = rk.GetValue("PRINT_HORIZON_TOP", 10)
            PRINT_HORIZON_LEFT = rk.GetValue("PRINT_HORIZON_LEFT", 18)
            '==============================================================================
            i = 10
            PRINT_RECEIPT_DIV1 = rk.GetValue("PRINT_RECEIPT_DIV1 ", True)
            PRINT_RECEIPT_DIV2 = rk.GetValue("PRINT_RECEIPT_DIV2 ", True)
            PRINT_RECEIPT_DIV3 = rk.GetValue("PRINT_RECEIPT_DIV3 ", False)
            frmAcaConfiguration.LoadOptions() : frmPrintDetailConfig.LoadOptions()
            ' 지문 등록은 지문 인식기가 있을 때
            Dim fingerScanners As New Suprema.UFScannerManager(Nothing)
            ' Fingerprint enrolment is enabled only when the scanner manager initialises with
            ' UFS_OK and finds at least one scanner. AndAlso skips reading the scanner count when
            ' Init fails.
            FINGER_PRINT = fingerScanners.Init() = Suprema.UFS_STATUS.UFS_OK AndAlso fingerScanners.Scanners.Count > 0

            ' A fingerprint database path whose file does not exist is reset to the relative
            ' default, and that default is written back to rkAM.
            dbconnFingerDBServer = rkAM.GetValue("FingerDBPath", ".\data\FingerDB.mdb")
            If System.IO.File.Exists(dbconnFingerDBServer) = False Then
                rkAM.SetValue("FingerDBPath", ".\data\FingerDB.mdb")
                dbconnFingerDBServer = ".\data\FingerDB.mdb"
            End If
        Catch ex As Exception
            ErrorReports("MAIN4:레지스트리 로드 실패", ex.Message & "//" & i, ex.StackTrace)
        End Try


        '기본 필요한 디렉토리 생성
        Try
            ' Working folders under the startup path are created when absent. CreateDirectory also
            ' creates missing parent folders, and any failure is only logged.
            If Not Directory.Exists(Application.StartupPath & "\tempimg") Then Directory.CreateDirectory(Application.StartupPath & "\tempimg")
            If Not Directory.Exists(Application.StartupPath & "\skins") Then Directory.CreateDirectory(Application.StartupPath & "\skins")
            If Not Directory.Exists(Application.StartupPath & "\photo") Then Directory.CreateDirectory(Application.StartupPath & "\photo")
            If Not Directory.Exists(Application.StartupPath & "\Update") Then Directory.CreateDirectory(Application.StartupPath & "\Update")
            If Not Directory.Exists(Application.StartupPath & "\data") Then Directory.CreateDirectory(Application.StartupPath & "\data")
            If Not Directory.Exists(Application.StartupPath & "\driver") Then Directory.CreateDirectory(Application.StartupPath & "\driver")
            If Not Directory.Exists(Application.StartupPath & "\driver\2000_xp") Then Directory.CreateDirectory(Application.StartupPath & "\driver\2000_xp")
            If Not Directory.Exists(Application.StartupPath & "\driver\98_me") Then Directory.CreateDirectory(Application.StartupPath & "\driver\98_me")
        Catch ex As Exception
            ErrorReports("MAIN5:디렉토리 생성 실패", ex.Message, ex.StackTrace)
        End Try

        fStarter.Cursor = Cursors.Default
        fStarter.Hide()

        ' A new academy without an account signs up first (Velsaza.exe -REGISTER), then logs in.
        If RegisterTF Then
            ' Registration runs as a modal dialog and its result is not checked, so login follows
            ' whether or not sign-up completed.
            Dim fRegister As New frmRegister
            fRegister.ShowDialog()
        End If

        ' A logout (frmMainMDI.IsLogout) shows the login again.
        Dim isLogout As Boolean = False
        Do
            ' A fresh login form is created on each pass. Automatic login is offered only when
            ' IS_AUTO_LOGIN is set and never on the pass right after a logout.
            fLogin = New frmLogin()
            fLogin.AutoLogin = rk.GetValue("IS_AUTO_LOGIN", False) And Not isLogout

            ' Cancelling the login sets isLogout to False, which ends the loop and with it Main.
            If fLogin.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Dim fMain As New frmMainMDI()
                ' Run, not ShowDialog: under Mono the windows a modal main window opens without ShowDialog
                ' (notes, call pop-ups) take no clicks.
                Application.Run(fMain)
                ' Read after Run returns, once the main window has closed; True sends the user
                ' back to the login form.
                isLogout = fMain.IsLogout


                ' The message server is told DISCONNECT before the session ends, and the open flag
                ' is cleared.
                If SERVER_SOCKET_OPEN Then
                    SendData("DISCONNECT")
                    SERVER_SOCKET_OPEN = False
                End If

                fnAddWorking("프로그램 종료")
            Else
                isLogout = False
            End If
        Loop While isLogout

    End Sub

    Private Function IsNewerVersion(ByVal strNew As String, ByVal strOld As String) As Boolean
        Dim verNew As Version = Nothing
        Dim verOld As Version = Nothing
        If Version.TryParse(strNew, verNew) AndAlso Version.TryParse(strOld, verOld) Then
            Return verNew > verOld
        End If
        Return strNew > strOld
    End Function

    ''' <summary>
    ''' Returns whether startup may continue, after comparing this PC's clock with the database
    ''' server's GETDATE().
    ''' </summary>
    Private Function CheckingCurrentTime() As Boolean

        Dim dbconn As New SqlClient.SqlConnection(ConnectionString)
        Dim cmd As SqlClient.SqlCommand = dbconn.CreateCommand
        Try
            dbconn.Open()
            cmd.CommandText = "SELECT GETDATE()"
            Dim sDbCurrentTime As DateTime = cmd.ExecuteScalar
            ' DateDiff counts minute boundaries crossed, and Math.Abs ignores the direction. A
            ' clock 6 minutes ahead or behind gives 6 and starts the prompts, while a gap of 5 or
            ' less passes.
            If Math.Abs(DateDiff(DateInterval.Minute, sDbCurrentTime, Now)) > 5 Then
                ' When the prompt was turned off on an earlier start, the mismatch is accepted
                ' without asking.
                If CBool(rk.GetValue("TIME_SICK_CHECK_TF", True)) = False Then Return True

                Dim knp As MsgBoxResult = MsgBox("현재 시간 설정에 문제가 있어 프로그램을 실행할 수 없습니다." & vbNewLine & _
                                    "이 컴퓨터의 현재 시간을 서버 설정으로 변경 하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                If knp = MsgBoxResult.Yes Then
                    ' Yes sets the system date and time to the server's values. If setting them
                    ' throws, the Catch below reports it and startup stops.
                    DateString = sDbCurrentTime.Year.ToString & "-" & sDbCurrentTime.Month.ToString & "-" & sDbCurrentTime.Day.ToString
                    TimeString = sDbCurrentTime.Hour.ToString & ":" & sDbCurrentTime.Minute.ToString & ":" & sDbCurrentTime.Second.ToString
                    Return True
                Else
                    If CBool(rk.GetValue("TIME_SICK_CHECK_TF", True)) = False Then Exit Function

                    knp = MsgBox("시간 설정이 다를 경우 일부 데이터가 잘못 저장될 수 있으며, " & vbNewLine & _
                                "SMS 전송등의 기능을 이용할 수 없습니다." & vbNewLine & vbNewLine & _
                                "그래도 계속하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                    ' Continuing with a wrong clock clears TIME_SINK_TF. The next question decides
                    ' whether this prompt appears on later starts.
                    If knp = MsgBoxResult.Yes Then
                        TIME_SINK_TF = False
                        Dim knp2 As MsgBoxResult = MsgBox("다음부터 이 안내 메시지를 표시하지 않도록 하겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                        If knp2 = MsgBoxResult.Yes Then
                            rk.SetValue("TIME_SICK_CHECK_TF", False)
                        Else
                            rk.SetValue("TIME_SICK_CHECK_TF", True)
                        End If
                        Return True
                    Else
                        Return False
                    End If
                End If
            Else
                ' A matching clock turns the prompt back on, so a later mismatch asks again.
                rk.SetValue("TIME_SICK_CHECK_TF", True)
                Return True
            End If
        Catch ex As Exception
            ' Any failure to connect or to run the query is reported and stops startup.
            ErrorReports("CheckingCurrentTime", ex.Message, ex.StackTrace)
            MsgBox("프로그램이 서버에 정상적으로 접속할 수 없습니다.", MsgBoxStyle.Critical)
            Return False
        Finally
            dbconn.Close()
        End Try
    End Function

#End Region

#Region "채팅"

    '소켓 오픈
    Public Sub InitSocketOpen()
        Try
            ' Connects synchronously to SERVER_IP on PORT_NUM, starts the first asynchronous read,
            ' then sends CONNECT. The open flag is set only when all three steps succeed.
            client = New TcpClient(SERVER_IP, PORT_NUM)

            client.GetStream().BeginRead(readBuffer, 0, READ_BUFFER_SIZE, AddressOf DoRead, Nothing)
            AttemptLogin()
            SERVER_SOCKET_OPEN = True
        Catch ex As Exception
            SERVER_SOCKET_OPEN = False
        End Try
    End Sub

    Public Sub AttemptLogin()
        Dim n As New Random
        ' The CONNECT name is the login id, then the time as hhmmss on the 12-hour clock, then a
        ' random number from 0 to 98. For example, id kim at 14:05:09 gives kim020509 followed by
        ' a number such as 42.
        SendData("CONNECT|" & LOGIN_USER_ID & Format(Now, "hhmmss") & n.Next(0, 99).ToString)
    End Sub

    '메시지 파서
    Private Sub ProcessCommands(ByVal strMessage As String)
        Try
            ' Messages are fields separated by |. Only ATT, TEL and REFUSE lead to any action;
            ' every other command, known or not, is ignored.
            Dim commands() As String = strMessage.Split("|")


            Select Case commands(0)
                Case "JOIN"
                    Return
                Case "CHAT"
                    Return
                Case "REFUSE"
                    ' A refused name is retried with a new time and random suffix.
                    Call AttemptLogin()
                    Return
                Case "LISTUSERS"
                    Return
                Case "BROAD"
                    Return
                Case "ATT"
                    ' ATT and TEL carry four values separated by ;, e.g. "TEL|a;b;c;d". The values
                    ' are copied into the shared arrays and a flag is raised for whatever polls
                    ' it. With fewer than four values, an exception follows after some values have
                    ' been written, and it is only logged.
                    NEW_ATT_NUMBER(0) = commands(1).ToString.Split(";")(0)
                    NEW_ATT_NUMBER(1) = commands(1).ToString.Split(";")(1)
                    NEW_ATT_NUMBER(2) = commands(1).ToString.Split(";")(2)
                    NEW_ATT_NUMBER(3) = commands(1).ToString.Split(";")(3)
                    NEW_ATT = True
                    Return
                Case "TEL"
                    NEW_CALL_NUMBER(0) = commands(1).ToString.Split(";")(0)
                    NEW_CALL_NUMBER(1) = commands(1).ToString.Split(";")(1)
                    NEW_CALL_NUMBER(2) = commands(1).ToString.Split(";")(2)
                    NEW_CALL_NUMBER(3) = commands(1).ToString.Split(";")(3)
                    NEW_CALL = True
            End Select
        Catch ex As Exception
            ErrorReports("ProcessCommands", ex.Message, ex.StackTrace)
        End Try
    End Sub

    'TCP 어싱크로너서
    Private Sub DoRead(ByVal ar As IAsyncResult)
        Try
            ' EndRead returns 0 once the server closes the connection. Returning at that point,
            ' without calling BeginRead, ends the read loop.
            Dim msgLength As Integer = client.GetStream.EndRead(ar)

            If msgLength < 1 Then Return

            ' The last two bytes of each read are dropped before UTF-8 decoding, and each read is
            ' handled as exactly one message.
            Dim message As String = Encoding.UTF8.GetString(readBuffer, 0, msgLength - 2)

            ProcessCommands(message)

            ' The next read starts only after the message has been handled, so readBuffer is never
            ' overwritten while it is being parsed.
            client.GetStream.BeginRead(readBuffer, 0, READ_BUFFER_SIZE, AddressOf DoRead, Nothing)
        Catch ex As Exception
            ' Any read failure marks the socket as closed and stops reading.
            SERVER_SOCKET_OPEN = False
            ErrorReports("DoRead", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Sub SendData(ByVal data As String)
        Try
            ' A new writer is made for each call and flushed but not disposed, since disposing a
            ' StreamWriter closes the network stream beneath it. Each message ends with a carriage
            ' return, and send errors are dropped without notice.
            Dim writer As New StreamWriter(client.GetStream)
            writer.Write(data & Chr(13))
            writer.Flush()
        Catch ex As Exception

        End Try

    End Sub

#End Region

End Module
