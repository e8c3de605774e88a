Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text

''' <summary>
''' Main drives startup, and the module also keeps one TcpClient and its read buffer, shared by
''' InitSocketOpen, DoRead and SendData; InitSocketOpen must run before SendData can reach the
''' server.
''' </summary>
Module MAIN
    Public SERVER_IP As String = "192.168.1.10"
    Private Const READ_BUFFER_SIZE As Integer = 255
    Private Const PORT_NUM As Integer = 10000
    Dim client As TcpClient
    ''' <summary>
    ''' The array bound 255 gives 256 bytes, but each BeginRead asks for at most READ_BUFFER_SIZE,
    ''' so one read fills no more than 255 of them.
    ''' </summary>
    Dim readBuffer(READ_BUFFER_SIZE) As Byte

    ''' <summary>
    ''' Becomes True only after the connection is made, the first read is started and the login line
    ''' is sent; DoRead sets it False when the server closes the stream or a read fails.
    ''' </summary>
    Public SERVER_SOCKET_OPEN As Boolean = False

    ''' <summary>
    ''' Startup runs in a fixed order: single-instance check, argument scan, updater swap,
    ''' update-list check, optional hand-off to the updater, clock check, folder creation, registry
    ''' load, login, then the main form; the update list sets the database server before the clock
    ''' check makes the first database call.
    ''' </summary>
    Public Sub Main(ByVal args() As String)      'Main 프로시저 함수

        ' Cleared by a "-A" or "A" argument, which skips only the file comparison; the server
        ' status and address from the update list are still applied.
        Dim IsAutoUpdate As Boolean = True

        Dim updateList As New DataSet("ObjectList")   'XML 파일을 읽어오는 데이터셋
        Dim needToUpdate As Boolean = False   'XML 파일에 정의된 파일과 실제 폴더내 존재하는 파일을 체크하여 업데이트가 필요한지 확인
        ' GetProcessesByName includes this process, so an upper bound above 0 means at least one
        ' other process with the same name is running, and End stops this one at once.
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            MsgBox("프로그램이 이미 실행중입니다!", MsgBoxStyle.Exclamation)
            End
        End If

        If args.Length > 0 Then
            For Each s As String In args
                ' ToUpper makes the match case-insensitive, so "-a" also disables the update
                ' check.
                Select Case s.ToUpper
                    Case "-A", "A"
                        IsAutoUpdate = False
                End Select
            Next
        End If
        '구동 파일 정리
        Try
            ' A newer updater left in the Update folder replaces the one beside the program before
            ' anything else runs.
            If IO.File.Exists(Application.StartupPath & "\Update\AutoUpdater.exe") Then   '최신 버젼 파일 존재 확인
                Dim checkCount As Integer = 0
                Dim runningAutoUpdate As Process() = System.Diagnostics.Process.GetProcessesByName("AutoUpdater")

                If runningAutoUpdate.Length > 0 Then
                    ' Only the first AutoUpdater process found is killed; after WaitForExit's 5
                    ' seconds the loop polls up to five more times at 500 ms, about 7.5 seconds in
                    ' all.
                    runningAutoUpdate(0).Kill()
                    runningAutoUpdate(0).WaitForExit(5000)
                    While runningAutoUpdate(0).HasExited = False And checkCount < 5
                        System.Threading.Thread.Sleep(500)
                        checkCount += 1
                    End While
                End If
                ' File.Delete does nothing when the old file is absent; if it is still locked, the
                ' exception is reported as MAIN2 and the new file stays in Update for the next
                ' start.
                IO.File.Delete(Application.StartupPath & "\AutoUpdater.exe")
                IO.File.Move(Application.StartupPath & "\Update\AutoUpdater.exe", Application.StartupPath & "\AutoUpdater.exe")
            End If
        Catch ex As Exception
            ErrorReports("MAIN2", ex.Message, ex.StackTrace)
        End Try

        '자동업데이트 이후 로직 수행

        Try
            '업데이트 파일 체크

            updateList.ReadXml(DBCONN.rk_login.GetValue("UPDATE_XML", "http://www.vendor.example/AutoUpdate/Velsaza2007/UpdateList.xml").ToString)
            Dim serverStatus As Boolean = True

            ' Row 0 of the ServerConfig table carries the server switch; a False value shows a
            ' maintenance notice and ends the program before any database use.
            serverStatus = CType(updateList.Tables("ServerConfig").Rows(0).Item("ServerStatus"), Boolean)
            If Not serverStatus Then
                MsgBox("지금은 서버 점검중으로 스마트출결을 이용할 수 없습니다." & ControlChars.CrLf & "보다 자세한 사항은 노바소프트 홈페이지를 참고하시기 바랍니다.", MsgBoxStyle.Exclamation)
                End
            End If

            Dim ip, port As String
            ip = ""
            port = ""

            ip = updateList.Tables("ServerConfig").Rows(0).Item("SetIp").ToString
            port = updateList.Tables("ServerConfig").Rows(0).Item("SetPort").ToString

            ' SetIp and SetPort are joined with a comma, the form ConnectionString passes as Data
            ' Source; if reading the list fails before this point, the registry server stays in
            ' use.
            DBCONN.dbconnServer = ip & "," & port
            If IsAutoUpdate = True Then
                Dim ObjectName As String = ""
                Dim ObjectType As String = ""
                Dim ObjectSize As String = ""
                Dim Location As String = ""
                Dim Version As String = ""
                Dim LastMaketime As String = ""
                ' The loop stops at the first row that needs updating, so later rows are not
                ' inspected once needToUpdate is True.
                For Each dr As DataRow In updateList.Tables("UpdateList").Rows
                    ObjectName = dr("ObjectName").ToString
                    ObjectType = dr("ObjectType").ToString
                    ObjectSize = dr("ObjectSize").ToString
                    Location = dr("Location").ToString
                    Version = dr("Version").ToString
                    LastMaketime = dr("MakeDate").ToString
                    ' Rows of type "F" are never compared; each other row is looked up under the
                    ' program folder as Location\ObjectName.
                    If ObjectType <> "F" Then
                        Dim file As New System.IO.FileInfo(Application.StartupPath & "\" & Location & "\" & ObjectName)

                        Dim logfileDate As String = ""
                        Dim lastdate As New DateTime
                        Dim fileVersion As String = ""

                        ' A listed file that is missing locally always triggers the update.
                        If file.Exists = False Then
                            needToUpdate = True
                            Exit For
                        End If

                        fileVersion = System.Diagnostics.FileVersionInfo.GetVersionInfo(file.FullName).FileVersion
                        lastdate = file.LastWriteTime

                        If (IsNewerVersion(Version, fileVersion) And (ObjectType = "exe" Or ObjectType = "dll")) Or (CDate(LastMaketime) > lastdate And ObjectType <> "exe" And ObjectType <> "dll") Then
                            needToUpdate = True
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ' Any failure while reading or checking the list, including a missing table or column,
            ' keeps needToUpdate as set so far and is reported with the academy code from the
            ' registry.
            ErrorReports("XML 확인 실패(" & DBCONN.rk.GetValue("ACADEMY_CODE", "VelsazaGuest").ToString & ")", ex.Message, ex.StackTrace)
        End Try

        If needToUpdate Then
            Try
                If IO.File.Exists(Application.StartupPath & "\AutoUpdater.exe") Then
                    ' The updater is started with "-AM", and End stops this process right away;
                    ' without the updater file, only a notice is shown and startup continues with
                    ' the current files.
                    System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "AutoUpdater.exe"), "-AM")
                    End
                Else
                    MsgBox("자동 업데이트를 실행할 수 없습니다." & ControlChars.CrLf & "노바소프트 홈페이지에서 최신 버전을 다운로드 받아 새로 설치하시기 바랍니다.", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' When starting the updater fails, its file is deleted before the error is
                ' reported.
                If IO.File.Exists(Application.StartupPath & "\AutoUpdater.exe") Then
                    IO.File.Delete(Application.StartupPath & "\AutoUpdater.exe")
                End If
                ErrorReports("자동업데이트 파일 에러(" & DBCONN.rk.GetValue("ACADEMY_CODE", "VelsazaGuest").ToString & ")", ex.Message, ex.StackTrace)
            End Try
        End If

        '업데이트 파일 확인 끝
        If CheckingCurrentTime() = False Then Exit Sub
        ' Reached only when CheckingCurrentTime allowed startup; each folder under the program
        ' path is created only if absent, and a failure is reported without stopping startup.
        Try
            If Not IO.Directory.Exists(Application.StartupPath & "\tempimg") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\tempimg")
            End If
            If Not IO.Directory.Exists(Application.StartupPath & "\skins") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\skins")
            End If
            If Not IO.Directory.Exists(Application.StartupPath & "\photo") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\photo")
            End If
            If Not IO.Directory.Exists(Application.StartupPath & "\Update") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\Update")
            End If
            If Not IO.Directory.Exists(Application.StartupPath & "\data") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\data")
            End If

        Catch ex As Exception
            ErrorReports("MAIN5:디렉토리 생성 실패", ex.Message, ex.StackTrace)
        End Try

        Try
            ' Each setting is read from the rk key, with the given default when the value is
            ' absent; value names are matched exactly as written, so "TmieAfter" and
            ' "IS_RESOLUTION " with its trailing space must stay as they are to find stored
            ' values, and one exception here skips every setting after it.
            HomeText = DBCONN.rk.GetValue("HomeText", "안녕! 즐거운 하루되세요.").ToString
            DelayText = DBCONN.rk.GetValue("DelayText", "지각이에요. 좀더 일찍일찍 다니세요!").ToString
            BirthText = DBCONN.rk.GetValue("BirthText", "오늘은 기쁜날! 생일축하해요!").ToString
            PayText = DBCONN.rk.GetValue("PayText", "오늘은 수강료 납부일입니다.").ToString

            ACADEMY_NAME = DBCONN.rk.GetValue("AcaName", "-1").ToString
            AcaMind = DBCONN.rk.GetValue("AcaMind", "자기 일을 스스로 하는 명랑한 학생").ToString

            Notice1 = DBCONN.rk.GetValue("Notice1", "").ToString
            Notice2 = DBCONN.rk.GetValue("Notice2", "").ToString

            IsAlwaysSMS = CType(DBCONN.rk.GetValue("IsAlwaysSMS", False), Boolean)
            IsUncollectSMS = CType(DBCONN.rk.GetValue("IsUncollectSMS", False), Boolean)
            IsCheckPWD = CType(DBCONN.rk.GetValue("IsCheckPWD", False), Boolean)

            IsEffect = CType(DBCONN.rk.GetValue("IsEffect", True), Boolean)
            IsEffectUncollect = CType(DBCONN.rk.GetValue("IsEffectUncollect", False), Boolean)
            IsViewCardNumber = CType(DBCONN.rk.GetValue("IsViewCardNumber", False), Boolean)
            IsAlertWindowStatus = CType(DBCONN.rk.GetValue("IsAlertWindowStatus", False), Boolean)

            IS_VIEW_CLASS = CType(DBCONN.rk.GetValue("IsViewClass", True), Boolean)
            IS_VIEW_POINT = CType(DBCONN.rk.GetValue("IsViewPoint", True), Boolean)

            IS_VIEW_UNCOLLECT = CType(DBCONN.rk.GetValue("IsViewUncollect", False), Boolean)

            IS_ABSOLUTE_POSITION = CType(DBCONN.rk.GetValue("IsAbsolutePosition", False), Boolean)
            IS_ATTEND_WEEK_CHECK = CType(DBCONN.rk.GetValue("IS_ATTEND_WEEK_CHECK", False), Boolean)  '지문인식 조회 일자 범위: 출석부:true등하원:false
            AUTO_BUTTON_VISIBLE_TF = CType(DBCONN.rk.GetValue("AUTO_BUTTON_VISIBLE_TF", False), Boolean)  '지문인식 자동전환 버튼 보이게 할지설정 값. false시 출결부 클릭시 안보임.

            AttendFile = DBCONN.rk.GetValue("AttendFile", Application.StartupPath & "\data\attend.wav").ToString
            DelayFile = DBCONN.rk.GetValue("DelayFile", Application.StartupPath & "\data\attend.wav").ToString
            HomeFile = DBCONN.rk.GetValue("HomeFile", Application.StartupPath & "\data\home.wav").ToString
            EarlyFile = DBCONN.rk.GetValue("EarlyFile", Application.StartupPath & "\data\home.wav").ToString
            UnRegCardFile = DBCONN.rk.GetValue("UnRegCardFile", Application.StartupPath & "\data\ding.wav").ToString
            ReCheckFile = DBCONN.rk.GetValue("ReCheckFile", Application.StartupPath & "\data\ding.wav").ToString
            DupliCheckFile = DBCONN.rk.GetValue("DupliCheckFile", Application.StartupPath & "\data\ding.wav").ToString

            HomeTime = CType(DBCONN.rk.GetValue("HomeTime", 30), Short)

            RandomSkin = CType(DBCONN.rk.GetValue("RandomSkin", True), Boolean)
            RandomSkinDelay = CType(DBCONN.rk.GetValue("RandomSkinDelay", 1), Integer)
            AcaSkin = CType(DBCONN.rk.GetValue("AcaSkin", False), Boolean)
            AcaSkinFile = DBCONN.rk.GetValue("AcaSkinFile", "").ToString

            SkinsViewPhoto = CType(DBCONN.rk.GetValue("SkinsViewPhoto", True), Boolean)
            IS_RESOLUTION = CType(DBCONN.rk.GetValue("IS_RESOLUTION ", 0), Integer)

            ' A custom skin is turned off when its file no longer exists.
            If AcaSkin Then
                If Not IO.File.Exists(AcaSkinFile) Then
                    AcaSkin = False
                End If
            End If

            SkinsName = DBCONN.rk.GetValue("SkinsName", "스마트출결 기본스킨").ToString
            SkinsFile = DBCONN.rk.GetValue("SkinsFile", "esk_default.jpg").ToString
            SkinsTitleColor = DBCONN.rk.GetValue("SkinsTitleColor", "black").ToString
            SkinsTitleFont = DBCONN.rk.GetValue("SkinsTitleFont", "돋움").ToString
            SkinsNameColor = DBCONN.rk.GetValue("SkinsNameColor", "black").ToString
            SkinsNameFont = DBCONN.rk.GetValue("SkinsNameFont", "돋움").ToString
            SkinsFontSize = CType(DBCONN.rk.GetValue("SkinFontSize", 3), Integer)

            ' Migrates the older single-reader setting: a CardType of "True" or "False" becomes
            ' CardType1 1 or 0, CardPort is copied to CardPort1, and CardType is deleted so this
            ' runs only once.
            If CStr(DBCONN.rk.GetValue("CardType", "")) = "False" Or CStr(DBCONN.rk.GetValue("CardType", "")) = "True" Then
                DBCONN.rk.SetValue("CardType1", IIf(CStr(DBCONN.rk.GetValue("CardType", "True")) = "True", 1, 0))
                DBCONN.rk.SetValue("CardPort1", DBCONN.rk.GetValue("CardPort", 1))
                DBCONN.rk.DeleteValue("CardType")
            End If
            ' Two readers are configured; reader 2 defaults to type 0, and each port defaults to
            ' 1.
            AttendReaderType1 = CType(DBCONN.rk.GetValue("CardType1", 1), Short)
            AttendReaderPort1 = CType(DBCONN.rk.GetValue("CardPort1", 1), Short)

            AttendReaderType2 = CType(DBCONN.rk.GetValue("CardType2", 0), Short)
            AttendReaderPort2 = CType(DBCONN.rk.GetValue("CardPort2", 1), Short)

            AttendReaderUseTF3 = CType(DBCONN.rk.GetValue("UseKeyboard", False), Boolean)

            IsCheckAutoEnter = CType(DBCONN.rk.GetValue("AutoEnter", True), Boolean)
            IsCheckConfirm = CType(DBCONN.rk.GetValue("CheckConfirm", False), Boolean)
            KeyType = CType(DBCONN.rk.GetValue("KeyType", 0), Short)

            SmsTimeCheck = CType(DBCONN.rk.GetValue("SmsTimeCheck", False), Boolean)
            TimeBefore = CType(DBCONN.rk.GetValue("TimeBefore", 14), Integer)
            TimeAfter = CType(DBCONN.rk.GetValue("TmieAfter", 22), Integer)

            AttendRuleTimeCheck = CType(DBCONN.rk.GetValue("AttendRuleTimeCheck", False), Boolean)
            AttendRuleTime = CType(DBCONN.rk.GetValue("AttendRuleTime", 5), Integer)
            HomeRuleTimeCheck = CType(DBCONN.rk.GetValue("HomeRuleTimeCheck", False), Boolean)
            HomeRuleTime = CType(DBCONN.rk.GetValue("HomeRuleTime", 5), Integer)

            IsReservePoint = CType(DBCONN.rk.GetValue("IsReservePoint", True), Boolean)
            KeyboardPointTF = CType(DBCONN.rk.GetValue("KeyboardPointTF", False), Boolean)
            ' If the stored finger database path does not exist, both the registry value and the
            ' in-memory path go back to the default under data.
            DBCONN.dbconnFingerDBServer = CStr(DBCONN.rk.GetValue("FingerDBPath", ".\data\FingerDB.mdb"))

            If Not IO.File.Exists(DBCONN.dbconnFingerDBServer) Then
                DBCONN.rk.SetValue("FingerDBPath", ".\data\FingerDB.mdb")
                DBCONN.dbconnFingerDBServer = ".\data\FingerDB.mdb"
            End If
        Catch ex As Exception
            ErrorReports("MAIN4:레지스트리 로드 실패", ex.Message, ex.StackTrace)
        End Try
        Dim Login As New frmLogin

        Try
            ' Direct login needs at least two arguments and a first argument longer than three
            ' characters, so a lone "-A" or "A" is never taken as a user ID.
            If args.Length > 1 Then
                If args(0).Length > 3 Then
                    Login.DirectLogin = True
                    Login.txtUserID.Text = args(0)
                    Login.txtUserPwd.Text = args(1)
                End If
            End If
            ' Application.Run blocks until the chosen form closes; BasicMode True picks
            ' frmAttendCheck2 and False picks frmAttendCheckMini, while a cancelled login simply
            ' ends Main.
            If Login.ShowDialog = System.Windows.Forms.DialogResult.OK Then   '로그인이 성공적으로 수행되면
                ' Built after the login, which loads the academy name when none is stored.
                AttendText = DBCONN.rk.GetValue("AttendText", "안녕! 오늘도 " & ACADEMY_NAME & "에서 열심히 공부해요!").ToString
                If CType(DBCONN.rk.GetValue("BasicMode", True), Boolean) Then
                    Application.Run(New frmAttendCheck2)
                Else
                    Application.Run(New frmAttendCheckMini)
                End If
            End If
        Catch ex As Exception
            MsgBox("Main Error" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when startup may continue; a 6-minute gap between the server and local clocks
    ''' starts the checks, while a gap of 5 or less resets TIME_SICK_CHECK_TF to True and continues.
    ''' </summary>
    Private Function CheckingCurrentTime() As Boolean
        Dim sqlConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim sqlCommand As SqlClient.SqlCommand = sqlConnection.CreateCommand()
        Try
            sqlConnection.Open()
            sqlCommand.CommandText = "SELECT GETDATE()"
            Dim serverDate As DateTime = CDate(sqlCommand.ExecuteScalar)
            ' DateDiff counts the minute boundaries crossed, and Abs treats a fast local clock and
            ' a slow one alike.
            If Math.Abs(DateDiff(DateInterval.Minute, serverDate, Now)) > 5 Then
                ' With the notice turned off in the registry, a wrong clock is accepted silently
                ' and TIME_SINK_TF is left untouched.
                If Not CType(DBCONN.rk.GetValue("TIME_SICK_CHECK_TF", True), Boolean) Then   '시간 틀림 메세지 보이기 해제 상태가 선택상태면
                    Return True
                End If
                If MsgBox("현재 시간 설정에 문제가 있어 프로그램을 실행할 수 없습니다." & vbCrLf & "이 컴퓨터의 현재 시간을 서버 설정으로 변경 하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    '이부분 수정할때에 CurrentTimeChanger 쪽도 같이 수정해야합니다
                    DateString = serverDate.Year.ToString & "-" & serverDate.Month.ToString & "-" & serverDate.Day.ToString
                    ' Assigning DateString and TimeString sets the computer's clock to the
                    ' server's; the parts are not zero-padded, so 9:05:07 is written as "9:5:7".
                    TimeString = serverDate.Hour.ToString & ":" & serverDate.Minute.ToString & ":" & serverDate.Second.ToString
                    Return True
                Else
                    ' The flag is True here, since the False case returned above, so the continue
                    ' prompt is always shown on this path.
                    If CType(DBCONN.rk.GetValue("TIME_SICK_CHECK_TF", True), Boolean) Then   '시간 틀림 메세지 보이기 해제 상태가 선택상태면
                        '아무것도 메세지 보여주지않으면 선택은 되나 옵션에선 체크가 되어있지않아 RegeditFreame에선 해제로 인식하므로 디폴트값을 해제로 설정하여 체크유무 확인후 자동 세팅
                        If MsgBox("시간 설정이 다를 경우 일부 데이터가 잘못 저장될 수 있으며, " & vbCrLf & "SMS 전송등의 기능을 이용할 수 없습니다." & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                            ' Clearing TIME_SINK_TF makes SendSms refuse every message for this
                            ' run.
                            TIME_SINK_TF = False
                            ' Answering Yes stores False, so later starts with a wrong clock skip
                            ' all prompts; answering No stores True.
                            If MsgBox("다음부터 이 안내 메시지를 표시하지 않도록 하겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                                DBCONN.rk.SetValue("TIME_SICK_CHECK_TF", False)
                            Else
                                DBCONN.rk.SetValue("TIME_SICK_CHECK_TF", True)

                            End If
                            Return True
                        Else
                            ' Declining to continue returns False, and Main exits.
                            Return False
                        End If
                    End If
                End If
            Else
                DBCONN.rk.SetValue("TIME_SICK_CHECK_TF", True)   '기존 사용자는 시간 다르게 해서 사용했을 수 있으므로 안내 메시지 출력
                Return True
            End If
        Catch ex As Exception
            ' Any failure, including an unreachable server, is reported and returns False, so the
            ' program does not start without a database connection.
            ErrorReports("CheckingCurrentTime", ex.Message, ex.StackTrace)
            MsgBox("프로그램이 서버에 정상적으로 접속할 수 없습니다.", MsgBoxStyle.Critical)
            Return False
        Finally
            sqlConnection.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Compares as System.Version when both strings parse, so "1.10" is newer than "1.9"; otherwise
    ''' it falls back to a string comparison, in which "1.10" is not greater than "1.9".
    ''' </summary>
    Private Function IsNewerVersion(ByVal strNew As String, ByVal strOld As String) As Boolean
        Dim verNew As System.Version = Nothing
        Dim verOld As System.Version = Nothing
        If System.Version.TryParse(strNew, verNew) AndAlso System.Version.TryParse(strOld, verOld) Then
            Return verNew > verOld
        End If
        Return strNew > strOld
    End Function

    ''' <summary>
    ''' Connects to SERVER_IP on PORT_NUM and starts the first asynchronous read before logging in,
    ''' so the server's reply is caught; any failure shows a notice and leaves SERVER_SOCKET_OPEN
    ''' False.
    ''' </summary>
    Public Sub InitSocketOpen()
        Try
            client = New TcpClient(SERVER_IP, PORT_NUM)
            client.GetStream().BeginRead(readBuffer, 0, READ_BUFFER_SIZE, New AsyncCallback(AddressOf DoRead), Nothing)
            AttemptLogin()
            SERVER_SOCKET_OPEN = True
        Catch ex As Exception
            MsgBox("CID 서버가 활성화 되지않았거나 잘못된 서버 주소를 입력하였습니다.", MsgBoxStyle.Exclamation)
            SERVER_SOCKET_OPEN = False
        End Try

    End Sub

    ''' <summary>
    ''' Messages are "|"-separated with the command first; only ATT and REFUSE act, and every other
    ''' command is ignored.
    ''' </summary>
    Private Sub ProcessCommands(ByVal strMessage As String)
        Try
            Dim strSplitCommand() As String = strMessage.Split("|"c)

            Select Case strSplitCommand(0)
                Case "JOIN"

                Case "CHAT"

                Case "REFUSE"
                    ' A refused login is retried at once with a new time suffix.
                    AttemptLogin()

                Case "LISTUSERS"

                Case "ATT"
                    ' ATT carries six ";"-separated values in its second field, as in
                    ' "ATT|a;b;c;d;e;f"; fewer than six throws, and the error is reported after
                    ' the earlier slots were already written.
                    NEW_ATT_NUMBER(0) = strSplitCommand(1).ToString.Split(";"c)(0)
                    NEW_ATT_NUMBER(1) = strSplitCommand(1).ToString.Split(";"c)(1)
                    NEW_ATT_NUMBER(2) = strSplitCommand(1).ToString.Split(";"c)(2)
                    NEW_ATT_NUMBER(3) = strSplitCommand(1).ToString.Split(";"c)(3)
                    NEW_ATT_NUMBER(4) = strSplitCommand(1).ToString.Split(";"c)(4)
                    NEW_ATT_NUMBER(5) = strSplitCommand(1).ToString.Split(";"c)(5)
                    ' NEW_ATT is raised only after all six slots are filled.
                    NEW_ATT = True

                Case "BROAD"

                Case "TEL"

                Case Else
            End Select
        Catch ex As Exception
            ErrorReports("ProcessCommands", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Sub AttemptLogin()
        Dim rRemaining As New Random
        ' The login line ends in the 12-hour local time, so 14:05:09 gives
        ' "CONNECT|AttendManager020509".
        SendData("CONNECT|AttendManager" & Format(Now, "hhmmss"))
    End Sub

    ''' <summary>
    ''' Runs as the BeginRead callback, handles one message, then starts the next read, so one read
    ''' is pending at a time.
    ''' </summary>
    Private Sub DoRead(ByVal ar As IAsyncResult)
        Dim rcvd As Integer
        Dim sMessage As String

        Try
            ' EndRead returns the byte count, and 0 means the server closed the connection.
            rcvd = client.GetStream.EndRead(ar)  '수신된 메시지의 길이를 반환
            If rcvd < 1 Then   '길이가 1보다 작으면 종료한다.
                SERVER_SOCKET_OPEN = False
                client.Close()
                Exit Sub
            Else
                '수신된 메시지를 스트링으로 변환후 패킷을 구분하여 처리하는 함수로 이동한다.
                sMessage = Encoding.UTF8.GetString(readBuffer, 0, rcvd - 2)
                ' The last two received bytes are dropped before decoding, so a 12-byte ASCII read
                ' gives a 10-character message; each read is handled as one whole message.
                ProcessCommands(sMessage)   '패킷을 구분 처리하는 함수로 이동.
            End If
            '다음 메시지 수신을 다시 시작한다.
            client.GetStream.BeginRead(readBuffer, 0, READ_BUFFER_SIZE, New AsyncCallback(AddressOf DoRead), Nothing)
        Catch ex As Exception
            ' A failed read marks the socket closed and ends the read loop, since no new BeginRead
            ' is started.
            SERVER_SOCKET_OPEN = False
            client.Close()
            ErrorReports("DoRead", ex.Message, ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Each line ends with a carriage return only; the writer is flushed and left open, because
    ''' closing it would close the client's network stream, and any error, including no connection
    ''' yet, is silently dropped.
    ''' </summary>
    Public Sub SendData(ByVal data As String)
        Try
            Dim sw As New StreamWriter(client.GetStream)

            sw.Write(data & Chr(13))
            sw.Flush()
        Catch ex As Exception
        End Try

    End Sub

End Module
