Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Ports
Imports Suprema

''' <summary>
''' The attendance screen (basic mode: a full-screen display with the skin, the academy name, the
''' guidance texts, class and points). A number typed on the keyboard (by KeyType), a card number
''' from a serial reader or the CID link, or a fingerprint finds a student (Member) or a staff user
''' (Users); each check records an arrival or a leaving in Attend (Users_Attend for staff), adds
''' the points and queues the SMS through SMSSEND.
''' </summary>
Public Class frmAttendCheck2

    ''' <summary>What one check found and recorded; handed to ShowAttendResult.</summary>
    Public Class AttendInfo
        ''' <summary>
        ''' Kind starts as CHECK_ERROR. CheckPerson copies the caller's kind into it, then sets it
        ''' back to CHECK_ERROR for duplicates, time-rule refusals and database errors, so a
        ''' returned AttendInfo shows whether anything was recorded.
        ''' </summary>
        Public Kind As Integer = CHECK_ERROR
        Public Code As String = ""
        Public Name As String = ""
        Public Level As String = ""
        Public Number As String = ""
        ''' <summary>
        ''' 0 is an arrival and 1 a leaving. CheckPerson picks 1 only when the latest record of the
        ''' attendance day is an arrival.
        ''' </summary>
        Public AttendDiv As Integer = 0
        Public Result As String = ""
        Public Message As String = ""
        ''' <summary>
        ''' The default Now is taken when the object is built. CheckPerson sets it once more, and
        ''' that single value is then used for the day start, the inserted row, the point record and
        ''' the staff SMS, so they all agree.
        ''' </summary>
        Public AttendTime As Date = Now
        ''' <summary>
        ''' Holds the points AddAttendPoint actually added. It is 0 when none were due, when the
        ''' stored procedure failed, or for staff. ShowAttendResult hides the points label at 0.
        ''' </summary>
        Public Point As Integer = 0
        Public SmsSent As Boolean = False
        ''' <summary>
        ''' True when the student's Status reads 미납. It can stop the SMS (IsUncollectSMS), add an
        ''' extra sound (IsEffectUncollect) and turn the name red (IS_VIEW_UNCOLLECT).
        ''' </summary>
        Public Uncollect As Boolean = False
        Public ClassText As String = ""
    End Class

    ''' <summary>
    ''' Only ports that opened without error are added here. CloseReaders can then close exactly
    ''' those before settings are reapplied and when the form closes.
    ''' </summary>
    Private readers As New List(Of SerialPort)
    ''' <summary>
    ''' Keeps the first entry while IsCheckConfirm waits for the second one. An empty string means
    ''' no first entry is waiting.
    ''' </summary>
    Private pendingNumber As String = ""
    ''' <summary>
    ''' tmrClock ticks left before the button panel hides again. Screen_Click sets it, and 0 means
    ''' no countdown is running.
    ''' </summary>
    Private buttonSeconds As Integer = 0
    ''' <summary>
    ''' Grows by one each tmrSkin tick and is only ever used modulo the count of ticked skins. It
    ''' stays a valid position even when that count changes between ticks.
    ''' </summary>
    Private skinIndex As Integer = 0

    ''' <summary>
    ''' Created by InitFinger and uninitialised when the form closes. m_Scanner and m_Matcher stay
    ''' Nothing when no scanner is found, and tmrFinger is then never started, so its tick never
    ''' touches them.
    ''' </summary>
    Private m_ScannerManager As UFScannerManager
    Private m_Scanner As UFScanner
    Private m_Matcher As UFMatcher

#Region "Form"
    Private Sub frmAttendCheck2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplySettings()
        OpenReaders()
        InitFinger()
        ' The clock label is filled at once so it is not blank until the first tick.
        tmrClock.Start()
        lblClock.Text = Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    Private Sub frmAttendCheck2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtInput.Focus()
    End Sub

    Private Sub frmAttendCheck2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The capture timer stops before the scanner manager is uninitialised, so no tick can
        ' start a capture on a released scanner.
        tmrFinger.Stop()
        CloseReaders()
        Try
            ' A failure in Uninit is swallowed so closing still reaches the DISCONNECT message
            ' below.
            If m_ScannerManager IsNot Nothing Then m_ScannerManager.Uninit()
        Catch ex As Exception
        End Try
        ' The CID link is told this screen is leaving, but only while its socket is open.
        If MAIN.SERVER_SOCKET_OPEN Then MAIN.SendData("DISCONNECT")
    End Sub

    ''' <summary>
    ''' Reads the shared settings into the screen: sizes, skin, fonts, colours, texts, buttons and
    ''' the keyboard box. Called at load and after frmConfig saves.
    ''' </summary>
    Protected Overridable Sub ApplySettings()
        Me.Text = PROGRAM_TITLE
        ' IS_RESOLUTION values 1 to 4 pick fixed window sizes. Any other value, including 0, gives
        ' 1024x768.
        Select Case IS_RESOLUTION
            Case 1 : Me.Size = New Size(1152, 864)
            Case 2 : Me.Size = New Size(1280, 1024)
            Case 3 : Me.Size = New Size(1024, 600)
            Case 4 : Me.Size = New Size(800, 480)
            Case Else : Me.Size = New Size(1024, 768)
        End Select
        Me.Location = New Point(0, 0)
        ApplySkin()

        lblTitle.Text = ACADEMY_NAME
        lblTitle.Font = MakeFont(SkinsTitleFont, 28, FontStyle.Bold)
        lblTitle.ForeColor = Color.FromName(SkinsTitleColor)
        lblClock.ForeColor = lblTitle.ForeColor
        ' The name font grows with the setting. For example, SkinsFontSize 3 gives 24 points.
        lblName.Font = MakeFont(SkinsNameFont, SkinsFontSize * 8, FontStyle.Bold)
        lblName.ForeColor = Color.FromName(SkinsNameColor)
        lblMind.Text = AcaMind
        lblNotice1.Text = Notice1
        lblNotice2.Text = Notice2
        picPhoto.Visible = SkinsViewPhoto
        lblClass.Visible = IS_VIEW_CLASS
        lblPoint.Visible = IS_VIEW_POINT
        lblCardNumber.Visible = IsViewCardNumber
        ' With AUTO_BUTTON_VISIBLE_TF the buttons start hidden, and only a click on the screen
        ' (Screen_Click) brings them back.
        pnlButtons.Visible = Not AUTO_BUTTON_VISIBLE_TF

        ' When keyboard input is off, the text box is disabled and accepts nothing. Cards, the CID
        ' link and fingerprints still reach CheckNumber by their own paths.
        txtInput.Enabled = AttendReaderUseTF3
        If AttendReaderUseTF3 Then
            lblInputHelp.Text = KeyTypeText() & " 입력 후 Enter"
        Else
            lblInputHelp.Text = "키보드 입력을 사용하지 않습니다."
        End If
    End Sub

    ''' <summary>
    ''' The background: the academy's own skin file when set, else the chosen skin from the Skins
    ''' folder (with random skins, the next of the ticked ones each RandomSkinDelay period).
    ''' </summary>
    Protected Overridable Sub ApplySkin()
        Dim file As String = ""
        ' The academy's own skin wins only when it is switched on and its file exists. Otherwise
        ' the Skins folder is used.
        If AcaSkin AndAlso IO.File.Exists(AcaSkinFile) Then
            file = AcaSkinFile
        Else
            Dim name As String = SkinsFile
            If RandomSkin Then
                Dim files As List(Of String) = UsedSkinFiles()
                ' For example, three ticked skins with skinIndex 7 gives files(1). When no skins
                ' are ticked, or the query fails and returns an empty list, SkinsFile stays.
                If files.Count > 0 Then name = files(skinIndex Mod files.Count)
            End If
            file = Application.StartupPath & "\Skins\" & name
        End If
        Try
            If IO.File.Exists(file) Then
                ' The image is built from an in-memory copy of the bytes rather than from the file
                ' path, so the skin file is not held open while it is shown. A missing file leaves
                ' the current background unchanged.
                Me.BackgroundImage = Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(file)))
            End If
        Catch ex As Exception
            ErrorReports(Me.Name & ":ApplySkin", ex.Message, ex.StackTrace)
        End Try
        ' The timer is always stopped first, so each call restarts the full interval. It runs
        ' again only for random skins without an academy skin.
        tmrSkin.Stop()
        If RandomSkin AndAlso Not AcaSkin Then
            Select Case RandomSkinDelay
                ' The interval is in milliseconds. RandomSkinDelay 1 gives 30 minutes (1,800,000
                ' ms), 2 gives an hour, and any other value gives 10 minutes.
                Case 1 : tmrSkin.Interval = 30 * 60000
                Case 2 : tmrSkin.Interval = 60 * 60000
                Case Else : tmrSkin.Interval = 10 * 60000
            End Select
            tmrSkin.Start()
        End If
    End Sub

    ''' <summary>
    ''' Returns the file names of the skins ticked for this academy, in the Skins table's idx order.
    ''' On a database error it returns whatever was read, often an empty list, and the error is
    ''' reported.
    ''' </summary>
    Private Function UsedSkinFiles() As List(Of String)
        Dim files As New List(Of String)
        Dim cn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = cn.CreateCommand
        Try
            cn.Open()
            ' The tables are named through the Velsaza database by three-part name, whatever
            ' database the connection string opens.
            cmd.CommandText = "SELECT A.file FROM Velsaza..Skins A INNER JOIN Velsaza..Skins_Use B ON A.name = B.skin_title WHERE B.AdminCode=@AdminCode ORDER BY A.idx "
            cmd.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            Dim rd As SqlDataReader = cmd.ExecuteReader
            While rd.Read
                files.Add(rd(0).ToString)
            End While
            rd.Close()
        Catch ex As Exception
            ErrorReports(Me.Name & ":UsedSkinFiles", ex.Message, ex.StackTrace)
        Finally
            cn.Close()
        End Try
        Return files
    End Function

    ''' <summary>
    ''' A font family that cannot be created, for example one not installed, falls back to the
    ''' generic sans-serif family at the same size and style.
    ''' </summary>
    Private Function MakeFont(ByVal family As String, ByVal size As Single, ByVal style As FontStyle) As Font
        Try
            Return New Font(family, size, style)
        Catch ex As Exception
            Return New Font(FontFamily.GenericSansSerif, size, style)
        End Try
    End Function

    Private Sub tmrSkin_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSkin.Tick
        ' Moving to the next position before ApplySkin makes it load the next ticked skin and
        ' restart the timer.
        skinIndex += 1
        ApplySkin()
    End Sub

    Private Sub tmrClock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClock.Tick
        lblClock.Text = Now.ToString("yyyy-MM-dd HH:mm:ss")
        ' ATT|number;... from the CID link: field 0 is a card number read at the CID manager.
        If NEW_ATT Then
            ' The flag is cleared before the check runs, so the next tick does not handle the same
            ' CID number again.
            NEW_ATT = False
            CheckNumber(NEW_ATT_NUMBER(0).Trim, HOWTO_RFCARD)
        End If
        ' The countdown runs only while positive, so the panel hides once, when it reaches exactly
        ' 0.
        If AUTO_BUTTON_VISIBLE_TF AndAlso buttonSeconds > 0 Then
            buttonSeconds -= 1
            If buttonSeconds = 0 Then pnlButtons.Visible = False
        End If
    End Sub

    ''' <summary>With hidden buttons, a click on the screen shows them for 5 seconds.</summary>
    Private Sub Screen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, pnlShow.Click, pnlTop.Click, lblTitle.Click
        ' When buttons are always visible, a click only returns focus to the input box.
        If AUTO_BUTTON_VISIBLE_TF Then
            pnlButtons.Visible = True
            buttonSeconds = 10
        End If
        txtInput.Focus()
    End Sub

    Private Sub tmrClear_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClear.Tick
        ' Stopping at once makes the clear happen a single time per result. ShowAttendResult and
        ' ShowRefused start the timer again.
        tmrClear.Stop()
        lblName.Text = ""
        lblResult.Text = ""
        lblMessage.Text = ""
        lblClass.Text = ""
        lblPoint.Text = ""
        lblCardNumber.Text = ""
        picPhoto.Image = Nothing
    End Sub
#End Region

#Region "Buttons"
    Private Function ConfirmPassword() As Boolean
        Dim dlg As New frmConfirmPwd
        ' Only an OK result counts as confirmed, so closing or cancelling the dialog is treated
        ' like a wrong password.
        Return dlg.ShowDialog(Me) = DialogResult.OK
    End Function

    Private Sub btnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfig.Click
        If Not ConfirmPassword() Then
            ShowStatus("비밀번호가 일치하지 않습니다.")
            Return
        End If
        ' The mode is read from the registry before the dialog opens, so a change saved by
        ' frmConfig can be detected afterwards.
        Dim basicMode As Boolean = CBool(DBCONN.rk.GetValue("BasicMode", True))
        Dim frm As New frmConfig
        If frm.ShowDialog(Me) = DialogResult.OK Then
            ' Readers are closed before the new settings and reopened after. A changed COM port or
            ' reader type then takes effect without a restart, and the old port is released first.
            CloseReaders()
            ApplySettings()
            OpenReaders()
            ' The mode is compared with the saved value. Only a real change brings up the restart
            ' notice.
            If basicMode <> CBool(DBCONN.rk.GetValue("BasicMode", True)) Then
                MsgBox("모드 변경은 프로그램을 재시작 하여야 적용됩니다.", MsgBoxStyle.Information)
            End If
            ShowStatus("설정을 저장하였습니다.")
        End If
        txtInput.Focus()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Without IsCheckPWD, exit needs no password. AndAlso keeps the dialog from opening at all
        ' in that case.
        If IsCheckPWD AndAlso Not ConfirmPassword() Then
            ShowStatus("비밀번호가 일치하지 않습니다.")
            Return
        End If
        Me.Close()
    End Sub

    Protected Sub ShowStatus(ByVal text As String)
        lblStatus.Text = Now.ToString("HH:mm:ss") & "  " & text
    End Sub
#End Region

#Region "Keyboard"
    ''' <summary>How many digits the chosen KeyType takes.</summary>
    Public Shared Function KeyTypeLength(ByVal type As Integer) As Integer
        ' FindPerson also calls this with type 4 for card sources, which falls in Case Else and
        ' gives 8.
        Select Case type
            Case 0 : Return 7   ' 주민등록번호 뒷자리
            Case 2 : Return 4   ' 마그네틱카드 4자리
            Case Else : Return 8 ' 마그네틱카드, 부모님 휴대전화, RF카드
        End Select
    End Function

    Private Function KeyTypeText() As String
        Select Case KeyType
            Case 0 : Return "주민등록번호 뒷자리(7자리)"
            Case 1 : Return "카드 번호(8자리)"
            Case 2 : Return "카드 번호(4자리)"
            Case 3 : Return "부모님 휴대전화 번호(8자리)"
            Case Else : Return "RF카드 번호(8자리)"
        End Select
    End Function

    Private Sub txtInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInput.KeyPress
        ' Enter submits and is swallowed. Every key other than a digit or Backspace is dropped, so
        ' the box holds digits only.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            SubmitInput()
        ElseIf e.KeyChar <> ChrW(8) AndAlso Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtInput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        ' 자동 입력: the number is taken as soon as it has the KeyType's length.
        If IsCheckAutoEnter AndAlso txtInput.Text.Length = KeyTypeLength(KeyType) Then SubmitInput()
    End Sub

    Private Sub SubmitInput()
        Dim number As String = txtInput.Text.Trim
        ' The box is emptied before any checks, so it is ready for the next entry even when this
        ' one is refused.
        txtInput.Text = ""
        If number.Length = 0 Then Return
        ' 입력 확인: the same number must be typed twice, like a password.
        If IsCheckConfirm Then
            If pendingNumber.Length = 0 Then
                pendingNumber = number
                ShowStatus("확인을 위해 한번 더 입력하여 주세요.")
                PlayEffect(ReCheckFile)
                Return
            End If
            Dim first As String = pendingNumber
            ' Cleared on both match and mismatch. For example, 1234567 then 1234568 is refused,
            ' and the next entry starts over as a new first entry.
            pendingNumber = ""
            If first <> number Then
                ShowStatus("입력한 번호가 서로 다릅니다. 다시 입력하여 주세요.")
                PlayEffect(UnRegCardFile)
                Return
            End If
        End If
        ' A typed number that passes confirmation goes through the same lookup as card numbers,
        ' marked as a keyboard entry.
        CheckNumber(number, HOWTO_KEYBOARD)
        txtInput.Focus()
    End Sub
#End Region

#Region "Card readers"
    Private Sub OpenReaders()
        OpenReader(AttendReaderType1, AttendReaderPort1)
        OpenReader(AttendReaderType2, AttendReaderPort2)
    End Sub

    Private Sub OpenReader(ByVal type As Short, ByVal port As Short)
        ' Only reader type 1 is opened here as a serial port. Other types open nothing in this
        ' form.
        If type <> 1 Then Return
        ' For example, port 3 opens "COM3" at 9600 baud, no parity, 8 data bits, one stop bit.
        Dim sp As New SerialPort("COM" & port, 9600, Parity.None, 8, StopBits.One)
        Try
            ' ReadLine in Reader_DataReceived returns once a CR arrives.
            sp.NewLine = vbCr
            AddHandler sp.DataReceived, AddressOf Reader_DataReceived
            sp.Open()
            ' Added only after Open succeeds, so CloseReaders never handles a port that failed to
            ' open.
            readers.Add(sp)
        Catch ex As Exception
            ShowStatus("인식장치(COM" & port & ")를 열 수 없습니다.")
        End Try
    End Sub

    Private Sub CloseReaders()
        ' Each Close is guarded on its own, so one failing port does not stop the others from
        ' closing. The list is then emptied so OpenReaders starts fresh.
        For Each sp As SerialPort In readers
            Try
                sp.Close()
            Catch ex As Exception
            End Try
        Next
        readers.Clear()
    End Sub

    ''' <summary>A reader sends the card number as digits ending in CR or LF.</summary>
    Private Sub Reader_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        Try
            ' DataReceived is raised on a serial-port thread. BeginInvoke hands the card number to
            ' CheckNumber on the form's thread, where the labels and database calls run.
            Dim sp As SerialPort = DirectCast(sender, SerialPort)
            ' With NewLine set to CR, a reader sending "123" CR LF "456" CR LF yields "123" and
            ' then LF "456". Removing LF and trimming gives "456".
            Dim line As String = sp.ReadLine().Replace(vbLf, "").Trim
            If line.Length > 0 Then Me.BeginInvoke(New Action(Of String, Integer)(AddressOf CheckNumber), line, HOWTO_RFCARD)
        Catch ex As Exception
            ErrorReports(Me.Name & ":Reader_DataReceived", ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Fingerprint"
    Private Sub InitFinger()
        Try
            m_ScannerManager = New UFScannerManager(Me)
            ' Fingerprint use needs a successful Init and at least one scanner. Otherwise the
            ' method returns quietly and tmrFinger stays stopped.
            If m_ScannerManager.Init() <> UFS_STATUS.UFS_OK OrElse m_ScannerManager.Scanners.Count = 0 Then Return
            ' Only the first connected scanner is used.
            m_Scanner = m_ScannerManager.Scanners(0)
            m_Scanner.Timeout = 100
            m_Scanner.DetectCore = FINGER_PRINT_CENTERFIND_TF
            m_Matcher = New UFMatcher()
            ' The matcher's security level comes from the FINGER_PRINT_SEQURITYLEVEL setting.
            m_Matcher.SecurityLevel = FINGER_PRINT_SEQURITYLEVEL
            tmrFinger.Start()
            ShowStatus("지문 인식기가 연결되었습니다.")
        Catch ex As Exception
            ErrorReports(Me.Name & ":InitFinger", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub tmrFinger_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFinger.Tick
        ' The timer is stopped while capturing and matching so ticks cannot overlap. The Finally
        ' block restarts it even after an error.
        tmrFinger.Stop()
        Try
            m_Scanner.ClearCaptureImageBuffer()
            ' A capture that does not return OK is ignored silently. Only a captured image whose
            ' template cannot be extracted asks for the finger again.
            If m_Scanner.CaptureSingleImage() = UFS_STATUS.UFS_OK Then
                Dim template(384) As Byte
                Dim size As Integer = 0
                Dim quality As Integer = 0
                If m_Scanner.Extract(template, size, quality) = UFS_STATUS.UFS_OK Then
                    CheckFinger(template, size)
                Else
                    ShowStatus("지문을 다시 올려 주세요.")
                    PlayEffect(UnRegCardFile)
                End If
            End If
        Catch ex As Exception
            ErrorReports(Me.Name & ":tmrFinger", ex.Message, ex.StackTrace)
        Finally
            tmrFinger.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Compares the template with the two registered for each student and staff user
    ''' (FingerPrints, written by the main program's fingerprint registration).
    ''' </summary>
    Private Sub CheckFinger(ByVal template() As Byte, ByVal size As Integer)
        ' -1 means no match has been found yet. The While condition stops reading further rows
        ' once a match sets it.
        Dim identityNo As Integer = -1
        Dim memberDiv As String = ""
        Dim cn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = cn.CreateCommand
        Try
            cn.Open()
            ' Every registered fingerprint row is read and verified one by one in this process,
            ' for both students and staff.
            cmd.CommandText = "SELECT IdentityNO, MemberDiv, FingerImage1, FingerImage2 FROM FingerPrints "
            Dim rd As SqlDataReader = cmd.ExecuteReader
            While rd.Read AndAlso identityNo < 0
                For Each col As String In New String() {"FingerImage1", "FingerImage2"}
                    ' An empty slot (NULL) is skipped, so a person with one registered finger can
                    ' still match on the other.
                    If IsDBNull(rd(col)) Then Continue For
                    Dim stored() As Byte = CType(rd(col), Byte())
                    Dim ok As Boolean = False
                    ' Verify reports success of the call through its status and the match itself
                    ' through ok. Both must hold.
                    If m_Matcher.Verify(template, size, stored, stored.Length, ok) = UFS_STATUS.UFS_OK AndAlso ok Then
                        identityNo = CInt(rd("IdentityNO"))
                        memberDiv = rd("MemberDiv").ToString.Trim
                        Exit For
                    End If
                Next
            End While
            rd.Close()
            If identityNo >= 0 Then
                ' MemberDiv "U" looks up a staff user in Users. Any other value looks up a student
                ' in Member, using the same no.
                If memberDiv = "U" Then
                    cmd.CommandText = "SELECT Id, Name FROM Users WHERE no=@no "
                Else
                    cmd.CommandText = "SELECT Code, Name FROM Member WHERE no=@no "
                End If
                cmd.Parameters.Add("@no", SqlDbType.Int).Value = identityNo
                rd = cmd.ExecuteReader
                If rd.Read Then
                    Dim code As String = rd(0).ToString
                    ' The reader and connection are closed before CheckPerson, which opens its own
                    ' connection. The Finally block closes it again, which SqlConnection allows.
                    rd.Close()
                    cn.Close()
                    ' There is no card number for a fingerprint, so the number is empty and the
                    ' screen shows none.
                    CheckPerson(IIf(memberDiv = "U", CHECK_USER, CHECK_MEMBER), code, "", HOWTO_FINGER)
                    Return
                End If
                rd.Close()
            End If
        Catch ex As Exception
            ErrorReports(Me.Name & ":CheckFinger", ex.Message, ex.StackTrace)
        Finally
            cn.Close()
        End Try
        ' Reached when no template matched, the matched no has no Member or Users row, or a
        ' database error was reported.
        ShowStatus("등록되지 않은 지문입니다.")
        PlayEffect(UnRegCardFile)
    End Sub
#End Region

#Region "Finding the person"
    ''' <summary>
    ''' Finds who a number belongs to and checks them in or out. Typed numbers follow KeyType;
    ''' card readers and the CID link give a card number.
    ''' </summary>
    Public Sub CheckNumber(ByVal number As String, ByVal how As Integer)
        Dim code As String = ""
        ' FindPerson fills code by reference. It may open frmMemberSelect before returning.
        Dim kind As Integer = FindPerson(number, how, code)
        If kind = CHECK_ERROR Then
            ShowStatus("등록되지 않은 번호입니다. (" & number & ")")
            ' An unknown number is shown on the screen and nothing is written to the database.
            ShowRefused(number)
            PlayEffect(UnRegCardFile)
            Return
        End If
        CheckPerson(kind, code, number, how)
    End Sub

    ''' <summary>
    ''' Returns CHECK_MEMBER or CHECK_USER with the student code or staff id in code, or CHECK_ERROR
    ''' when nobody (or, for a card, more than one) matches. Several students matching a resident or
    ''' phone number are offered in frmMemberSelect.
    ''' </summary>
    Public Function FindPerson(ByVal number As String, ByVal how As Integer, ByRef code As String) As Integer
        Dim memberSql As String
        Dim userSql As String = ""
        ' Card readers and the CID link always use type 4 (card numbers), whatever KeyType is set
        ' for typing.
        Dim type As Integer = IIf(how = HOWTO_KEYBOARD, KeyType, 4)
        Select Case type
            Case 0
                memberSql = "SELECT Code FROM Member WHERE RIGHT(Jumin, 7) = @Number "
            Case 1
                memberSql = "SELECT Code FROM Member WHERE EduCard = @Number "
                userSql = "SELECT Id FROM Users WHERE EduCard = @Number "
            Case 2
                memberSql = "SELECT Code FROM Member WHERE RIGHT(EduCard, 4) = @Number "
                userSql = "SELECT Id FROM Users WHERE RIGHT(EduCard, 4) = @Number "
            Case 3
                ' For example, Mobile2 "010-1234-5678" (13 characters, over 10) loses its dashes
                ' to "01012345678". Its last 8 digits "12345678" are then compared.
                memberSql = "SELECT Code FROM Member WHERE LEN(Mobile2) > 10 AND RIGHT(REPLACE(Mobile2, '-', ''), 8) = @Number "
            Case Else
                memberSql = "SELECT Code FROM Member WHERE RealCard = @Number OR EduCard = @Number "
                userSql = "SELECT Id FROM Users WHERE RealCard = @Number OR EduCard = @Number "
        End Select
        ' The length rule applies to typed numbers only. For example, KeyType 2 with "12345" is
        ' refused before any query, while card numbers of any length go on.
        If number.Length <> KeyTypeLength(type) AndAlso how = HOWTO_KEYBOARD Then Return CHECK_ERROR

        ' Students are searched first, so a number that matches one student never reaches the
        ' staff query.
        Dim found As List(Of String) = ReadCodes(memberSql, number)
        If found.Count = 1 Then
            code = found(0)
            Return CHECK_MEMBER
        ElseIf found.Count > 1 Then
            ' A list to pick from is offered only for resident and phone numbers. Several students
            ' on one card number end as CHECK_ERROR, and Users is not searched.
            If type = 0 OrElse type = 3 Then
                Dim dlg As New frmMemberSelect
                dlg.JuminOrPhoneTF = (type = 0)
                dlg.UserTypeNumber = number
                If dlg.ShowDialog(Me) = DialogResult.OK AndAlso dlg.SelectedMemberCode.Length > 0 Then
                    code = dlg.SelectedMemberCode
                    Return CHECK_MEMBER
                End If
            End If
            Return CHECK_ERROR
        End If
        ' Types 0 and 3 have no staff query, so those numbers can only find students.
        If userSql.Length > 0 Then
            found = ReadCodes(userSql, number)
            ' Staff are found only on exactly one match. Several users with the same card give
            ' CHECK_ERROR.
            If found.Count = 1 Then
                code = found(0)
                Return CHECK_USER
            End If
        End If
        Return CHECK_ERROR
    End Function

    Private Function ReadCodes(ByVal sql As String, ByVal number As String) As List(Of String)
        Dim codes As New List(Of String)
        Dim cn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = cn.CreateCommand
        Try
            cn.Open()
            cmd.CommandText = sql
            cmd.Parameters.Add("@Number", SqlDbType.VarChar).Value = number
            Dim rd As SqlDataReader = cmd.ExecuteReader
            While rd.Read
                codes.Add(rd(0).ToString)
            End While
            rd.Close()
        Catch ex As Exception
            ErrorReports(Me.Name & ":ReadCodes", ex.Message, ex.StackTrace)
        Finally
            cn.Close()
        End Try
        Return codes
    End Function
#End Region

#Region "Checking in and out"
    ''' <summary>The attendance day starts at HomeClock (04:00): before that it is still yesterday.</summary>
    Public Shared Function AttendDayStart(ByVal time As Date) As Date
        Dim day As Date = time.Date
        ' With HomeClock 4, a check at 02:30 on the 10th gives the 9th at 04:00, and a check at
        ' 09:00 on the 10th gives the 10th at 04:00.
        If time.Hour < HomeClock Then day = day.AddDays(-1)
        Return day.AddHours(HomeClock)
    End Function

    ''' <summary>
    ''' Decides and records the check. The first check of the day, or one after a leaving, is an
    ''' arrival (지각 after today's start time); one after an arrival is a leaving (조퇴 before
    ''' today's end time). A check within HomeTime minutes of the last one is a duplicate and
    ''' records nothing.
    ''' </summary>
    Public Function CheckPerson(ByVal kind As Integer, ByVal code As String, ByVal number As String, ByVal how As Integer) As AttendInfo
        Dim info As New AttendInfo
        info.Kind = kind
        info.Code = code
        info.Number = number
        info.AttendTime = Now
        ' The day start bounds which records count as today. It also sets the timetable weekday,
        ' the pay date and the birthday, so a check at 01:00 belongs to the previous day.
        Dim dayStart As Date = AttendDayStart(info.AttendTime)
        ' Both names depend only on the kind, which keeps students in Attend by Code and staff in
        ' Users_Attend by Id.
        Dim table As String = IIf(kind = CHECK_USER, "Users_Attend", "Attend")
        Dim keyCol As String = IIf(kind = CHECK_USER, "Id", "Code")
        ' Left at its default date and read only when lastDiv shows a record was found today.
        Dim lastTime As Date = Nothing
        ' -1 means no record today, so the check becomes an arrival and the duplicate test is
        ' skipped.
        Dim lastDiv As Integer = -1
        ' The number of today's records of the same kind as this check. 0 marks the day's first
        ' arrival or first leaving, which drives session deduction and the SMS.
        Dim sameDivToday As Integer = 0
        Dim startTime As Object = Nothing
        Dim endTime As Object = Nothing
        Dim birthday As Boolean = False

        Dim cn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = cn.CreateCommand
        Try
            cn.Open()
            ' Both parameters are added once and shared by every later command run on this cmd,
            ' including the INSERT and UPDATE.
            cmd.Parameters.Add("@Code", SqlDbType.VarChar).Value = code
            cmd.Parameters.Add("@Today", SqlDbType.DateTime).Value = dayStart
            If kind = CHECK_USER Then
                ' Staff have no level or status. Their lunar text is turned into 1 or 0 so both
                ' queries give IsBirthday the same kind of Lunar value.
                cmd.CommandText = "SELECT Name, '' AS Level, '' AS Status, Birth, CASE WHEN Lunar='음력' THEN 1 ELSE 0 END AS Lunar FROM Users WHERE Id=@Code "
            Else
                cmd.CommandText = "SELECT Name, ISNULL(Level, '') AS Level, ISNULL(Status, '') AS Status, Birth, Lunar FROM Member WHERE Code=@Code "
            End If
            Dim rd As SqlDataReader = cmd.ExecuteReader
            If rd.Read Then
                info.Name = rd("Name").ToString
                info.Level = rd("Level").ToString
                info.Uncollect = rd("Status").ToString = "미납"
                ' A NULL Lunar is taken as a solar birthday.
                birthday = IsBirthday(rd("Birth"), Not IsDBNull(rd("Lunar")) AndAlso CBool(rd("Lunar")), dayStart)
            End If
            rd.Close()

            ' The rows are ordered by time, so lastTime and lastDiv end up holding the latest
            ' record of the attendance day.
            cmd.CommandText = "SELECT Attend, AttendDiv FROM " & table & " WHERE " & keyCol & "=@Code AND Attend>=@Today ORDER BY Attend "
            rd = cmd.ExecuteReader
            Dim divs As New List(Of Integer)
            While rd.Read
                lastTime = CDate(rd("Attend"))
                lastDiv = CInt(rd("AttendDiv"))
                divs.Add(lastDiv)
            End While
            rd.Close()
            ' For example, today's records of arrival then leaving give lastDiv 1, so this check
            ' is a new arrival (0). No records at all also give an arrival.
            info.AttendDiv = IIf(lastDiv = 0, 1, 0)
            ' For example, a second arrival after records 0 and 1 gives sameDivToday 1. That means
            ' no session deduction, and no SMS unless IsAlwaysSMS is set.
            For Each d As Integer In divs
                If d = info.AttendDiv Then sameDivToday += 1
            Next

            If kind = CHECK_MEMBER Then
                ' Today's start and end from the member's weekly timetable, e.g. StartMon/EndMon.
                Dim day As String = dayStart.DayOfWeek.ToString.Substring(0, 3)
                cmd.CommandText = "SELECT Start" & day & " AS StartTime, End" & day & " AS EndTime FROM Member_TimeTable WHERE Code=@Code "
            Else
                ' Staff: the set arrival and leaving times (사용자 규정 시간); an empty one is not measured.
                cmd.CommandText = "SELECT NULLIF(a_in_rule, '') AS StartTime, NULLIF(a_out_rule, '') AS EndTime FROM Users WHERE Id=@Code "
            End If
            rd = cmd.ExecuteReader
            If rd.Read Then
                ' A NULL start or end stays Nothing, and the late, early-leave and
                ' too-early/too-late rules that need it are then skipped.
                If Not IsDBNull(rd("StartTime")) Then startTime = CDate(rd("StartTime"))
                If Not IsDBNull(rd("EndTime")) Then endTime = CDate(rd("EndTime"))
            End If
            rd.Close()
        Catch ex As Exception
            ErrorReports(Me.Name & ":CheckPerson(" & code & ")", ex.Message, ex.StackTrace)
            ' This Try has no Finally, so the connection is closed here before returning. Nothing
            ' is recorded and no sound or status is shown.
            cn.Close()
            info.Kind = CHECK_ERROR
            Return info
        End Try

        ' 강의실 표시 and 수강료 납부일: the classes the student attends and whether a fee falls due today
        ' (neither is shown when they cannot be read).
        Dim payday As Boolean = False
        If kind = CHECK_MEMBER Then
            Try
                cmd.CommandText = "SELECT Subject, PayDate FROM Member_Subject WHERE Code=@Code AND Status='정상' "
                Dim rd As SqlDataReader = cmd.ExecuteReader
                Dim subjects As New List(Of String)
                While rd.Read
                    subjects.Add(rd("Subject").ToString)
                    ' Any one current class whose PayDate falls on the attendance day's date marks
                    ' today as a pay day.
                    If Not IsDBNull(rd("PayDate")) AndAlso CDate(rd("PayDate")).Date = dayStart.Date Then payday = True
                End While
                rd.Close()
                ' For example, two current classes show as "수학, 영어". Class names are collected
                ' even when IS_VIEW_CLASS is off, because the same loop finds the pay day.
                If IS_VIEW_CLASS Then info.ClassText = String.Join(", ", subjects.ToArray)
            Catch ex As Exception
                ErrorReports(Me.Name & ":CheckPerson(" & code & ")", ex.Message, ex.StackTrace)
            End Try
        End If

        Try
            ' 중복 체크
            If lastDiv >= 0 AndAlso DateDiff(DateInterval.Minute, lastTime, info.AttendTime) < HomeTime Then
                info.Kind = CHECK_ERROR
                ' The text names the latest record's kind, not this check's, for example "이미 등원"
                ' when the student has just arrived.
                info.Result = IIf(lastDiv = 0, "이미 등원", "이미 귀가")
                ShowStatus(info.Name & " : " & info.Result & " 처리되었습니다. (" & lastTime.ToString("HH:mm") & ")")
                PlayEffect(DupliCheckFile)
                Return info
            End If

            Dim nowTime As TimeSpan = info.AttendTime.TimeOfDay
            If info.AttendDiv = 0 Then
                ' Students only. For example, start 15:00 with AttendRuleTime 30 refuses any
                ' arrival before 14:30, and nothing is recorded.
                If kind = CHECK_MEMBER AndAlso startTime IsNot Nothing AndAlso AttendRuleTimeCheck AndAlso nowTime < CDate(startTime).TimeOfDay.Subtract(TimeSpan.FromMinutes(AttendRuleTime)) Then
                    info.Kind = CHECK_ERROR
                    ShowStatus(info.Name & " : 등원 시간(" & CDate(startTime).ToString("HH:mm") & ")보다 너무 일찍 체크하였습니다.")
                    PlayEffect(UnRegCardFile)
                    Return info
                End If
                ' Any time past the start is late. For example, 15:00:30 against a 15:00 start is
                ' 지각, and this applies to staff as well.
                If startTime IsNot Nothing AndAlso nowTime > CDate(startTime).TimeOfDay Then
                    info.Result = "지각"
                ElseIf kind = CHECK_USER Then
                    info.Result = "출근"
                Else
                    info.Result = "출석"
                End If
            Else
                ' Students only. For example, end 18:00 with HomeRuleTime 60 refuses a leaving
                ' after 19:00.
                If kind = CHECK_MEMBER AndAlso endTime IsNot Nothing AndAlso HomeRuleTimeCheck AndAlso nowTime > CDate(endTime).TimeOfDay.Add(TimeSpan.FromMinutes(HomeRuleTime)) Then
                    info.Kind = CHECK_ERROR
                    ShowStatus(info.Name & " : 귀가 시간(" & CDate(endTime).ToString("HH:mm") & ")보다 너무 늦게 체크하였습니다.")
                    PlayEffect(UnRegCardFile)
                    Return info
                End If
                If endTime IsNot Nothing AndAlso nowTime < CDate(endTime).TimeOfDay Then
                    info.Result = "조퇴"
                ElseIf kind = CHECK_USER Then
                    info.Result = "퇴근"
                Else
                    info.Result = "귀가"
                End If
            End If

            ' One row per check. The time, kind and result text are the same values later shown,
            ' scored and sent by SMS.
            cmd.CommandText = "INSERT INTO " & table & "(" & keyCol & ", Attend, AttendDiv, AttendResult) VALUES(@Code, @Attend, @AttendDiv, @AttendResult) "
            ' These are added to the shared collection, so @Code from the first query is still
            ' bound for the INSERT.
            cmd.Parameters.Add("@Attend", SqlDbType.DateTime).Value = info.AttendTime
            cmd.Parameters.Add("@AttendDiv", SqlDbType.Int).Value = info.AttendDiv
            cmd.Parameters.Add("@AttendResult", SqlDbType.VarChar).Value = info.Result
            cmd.ExecuteNonQuery()

            ' 횟수 차감: the day's first arrival takes one session off each pay-per-session class, on a
            ' class day, or on any day with IS_ATTEND_WEEK_CHECK.
            If kind = CHECK_MEMBER AndAlso info.AttendDiv = 0 AndAlso sameDivToday = 0 AndAlso (startTime IsNot Nothing OrElse IS_ATTEND_WEEK_CHECK) Then
                Try
                    ' Only current pay-per-session classes (PriceDiv 1) with sessions left are
                    ' reduced, so PriceNum does not go below zero. A failure here is reported but
                    ' keeps the attendance row.
                    cmd.CommandText = "UPDATE Member_Subject SET PriceNum=PriceNum-1 WHERE Code=@Code AND Status='정상' AND PriceDiv=1 AND PriceNum>0 "
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ErrorReports(Me.Name & ":CheckPerson:PriceNum(" & code & ")", ex.Message, ex.StackTrace)
                End Try
            End If
        Catch ex As Exception
            ErrorReports(Me.Name & ":CheckPerson:Insert(" & code & ")", ex.Message, ex.StackTrace)
            ' The connection is closed by the Finally block. No points, SMS or sound follow a
            ' failed INSERT.
            info.Kind = CHECK_ERROR
            Return info
        Finally
            cn.Close()
        End Try

        Select Case info.Result
            Case "출석", "출근" : info.Message = AttendText
            Case "지각" : info.Message = DelayText
            Case Else : info.Message = HomeText
        End Select
        ' Pay-day text replaces the result text, and birthday text replaces both. Both apply on
        ' arrivals only.
        If payday AndAlso info.AttendDiv = 0 Then info.Message = PayText
        If birthday AndAlso info.AttendDiv = 0 Then info.Message = BirthText
        If kind = CHECK_MEMBER Then
            ' Points go to students only. A known start time for today is what counts as a class
            ' day.
            info.Point = AddAttendPoint(info, how, startTime IsNot Nothing)
        End If
        ' 문자: the first arrival or leaving of the day, or every check with IsAlwaysSMS.
        If (sameDivToday = 0 OrElse IsAlwaysSMS) AndAlso Not (IsUncollectSMS AndAlso info.Uncollect) Then
            info.SmsSent = SendAttendSms(info)
        End If

        Select Case info.Result
            Case "출석", "출근" : PlayEffect(AttendFile)
            Case "지각" : PlayEffect(DelayFile)
            Case "조퇴" : PlayEffect(EarlyFile)
            Case Else : PlayEffect(HomeFile)
        End Select
        ' The extra unpaid-fee sound is a fixed file under the program's data folder.
        If IsEffectUncollect AndAlso info.Uncollect Then PlayEffect(Application.StartupPath & "\data\attendUncollect.wav")

        ShowStatus(info.Name & " : " & info.Result & " (" & info.AttendTime.ToString("HH:mm") & ")")
        ' Subclasses can override how the result is shown, since this call is Overridable.
        ShowAttendResult(info)
        Return info
    End Function

    ''' <summary>The birth month and day fall on the day (on its lunar date for a lunar birthday).</summary>
    Public Shared Function IsBirthday(ByVal birth As Object, ByVal lunar As Boolean, ByVal day As Date) As Boolean
        ' A missing birth date means no birthday.
        If birth Is Nothing OrElse IsDBNull(birth) Then Return False
        Dim monthDay As String = day.ToString("MM-dd")
        ' For a lunar birthday, the part of sol2lun's result after its first five characters is
        ' compared with the stored birth's "MM-dd".
        If lunar Then monthDay = sol2lun(day.Year, day.Month, day.Day).Substring(5)
        Return CDate(birth).ToString("MM-dd") = monthDay
    End Function

    Private Function SendAttendSms(ByVal info As AttendInfo) As Boolean
        ' Staff get the staff messages whether on time or not (지각 and 조퇴 included).
        If info.Kind = CHECK_USER Then
            ' Staff SMS is chosen by arrival or leaving only, with the check time passed along.
            If info.AttendDiv = 0 Then Return SMSSEND.AutoSendSms_User_Attend(info.Code, info.AttendTime)
            Return SMSSEND.AutoSendSms_User_Home(info.Code, info.AttendTime)
        End If
        ' Students get a message matching the result. A result outside these four sends nothing
        ' and reports False.
        Select Case info.Result
            Case "출석" : Return SMSSEND.AutoSendSms_Attend(info.Code)
            Case "지각" : Return SMSSEND.AutoSendSms_Delay(info.Code, info.AttendTime)
            Case "귀가" : Return SMSSEND.AutoSendSms_Home(info.Code)
            Case "조퇴" : Return SMSSEND.AutoSendSms_Early(info.Code, info.AttendTime)
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Adds the points set for the result, none for a typed number with KeyboardPointTF, for a
    ''' pick from a list with IsReservePoint, or on a day without class with IsSubjectDay.
    ''' </summary>
    Private Function AddAttendPoint(ByVal info As AttendInfo, ByVal how As Integer, ByVal classDay As Boolean) As Integer
        Dim point As Integer
        Select Case info.Result
            Case "출석" : point = Point_Attend
            Case "지각" : point = Point_Delay
            Case "조퇴" : point = Point_Early
            Case Else : point = Point_Home
        End Select
        ' A result with 0 points set, or a guest user, adds nothing and skips the database.
        If point = 0 OrElse IS_GUEST_USER Then Return 0
        If how = HOWTO_KEYBOARD AndAlso KeyboardPointTF Then Return 0
        If how = HOWTO_BYSEARCH AndAlso IsReservePoint Then Return 0
        ' With IsSubjectDay, points are given only on days the timetable has a start time.
        If IsSubjectDay AndAlso Not classDay Then Return 0
        Dim cn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = cn.CreateCommand
        Try
            cn.Open()
            ' SP_SET_POINT2 records the points under the result's reason, for example "지각 포인트",
            ' with the login user and the check time.
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_SET_POINT2"
            With cmd.Parameters
                .Add("@Code", SqlDbType.VarChar).Value = info.Code
                .Add("@Reserve", SqlDbType.VarChar).Value = info.Result & " 포인트"
                .Add("@RePoint", SqlDbType.Int).Value = point
                .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
                .Add("@RegDate", SqlDbType.DateTime).Value = info.AttendTime
            End With
            cmd.ExecuteNonQuery()
            ' The points are reported only after the procedure ran. On an error 0 is returned, so
            ' the screen does not show points that were not saved.
            Return point
        Catch ex As Exception
            ErrorReports(Me.Name & ":AddAttendPoint", ex.Message, ex.StackTrace)
            Return 0
        Finally
            cn.Close()
        End Try
    End Function
#End Region

#Region "Showing"
    ''' <summary>Basic mode shows the result on the screen for a few seconds.</summary>
    Protected Overridable Sub ShowAttendResult(ByVal info As AttendInfo)
        ' Stop then Start restarts the clear countdown. A new result therefore stays up the full
        ' interval even if an earlier one was still showing.
        tmrClear.Stop()
        ' With SkinsViewLevel and a non-empty level, the name shows as "Name (Level)".
        lblName.Text = info.Name & IIf(SkinsViewLevel AndAlso info.Level.Length > 0, " (" & info.Level & ")", "")
        lblResult.Text = info.Result & "  " & info.AttendTime.ToString("HH시 mm분")
        lblMessage.Text = info.Message
        lblClass.Text = info.ClassText
        ' The format gives "+10" for 10 and "-5" for -5. At 0 the label is left empty.
        lblPoint.Text = IIf(info.Point <> 0, "포인트 " & info.Point.ToString("+#;-#"), "")
        lblCardNumber.Text = info.Number
        lblName.ForeColor = IIf(IS_VIEW_UNCOLLECT AndAlso info.Uncollect, Color.Red, Color.FromName(SkinsNameColor))
        ' The photo is loaded by the student code or staff id.
        If SkinsViewPhoto Then picPhoto.Image = ReturnMemberPhoto(info.Code)
        tmrClear.Start()
    End Sub

    Protected Overridable Sub ShowRefused(ByVal number As String)
        tmrClear.Stop()
        lblName.Text = ""
        lblResult.Text = "등록되지 않은 번호입니다."
        lblMessage.Text = ""
        ' The refused number stays visible until tmrClear clears the screen.
        lblCardNumber.Text = number
        picPhoto.Image = Nothing
        tmrClear.Start()
    End Sub

    ''' <summary>Plays a wav file when effects are on; a machine without sound just stays quiet.</summary>
    Protected Sub PlayEffect(ByVal file As String)
        ' Nothing plays when effects are off, no file is named, or the file does not exist.
        If Not IsEffect OrElse String.IsNullOrEmpty(file) OrElse Not IO.File.Exists(file) Then Return
        Try
            ' SND_ASYNC returns at once so the screen is not held up. SND_NODEFAULT stops the
            ' system default sound from playing when the file cannot be played. A machine with no
            ' wave device skips the call.
            If IsSoundSupported() Then PlaySound(file, 0, SND_ASYNC Or SND_FILENAME Or SND_NODEFAULT)
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
