' Loads and saves the settings dialog. The Load handler fills dtSkins and the skin list from the
' database, then sets every control from shared variables and from rk and srk. btnOK_Click checks
' the input and writes the fingerprint, skin-use and point settings to the database. It then
' writes the remaining settings through rk and copies them into the shared variables. The other
' handlers enable or disable dependent controls, keep random skin and individual skin from both
' being on, preview the selected skin, and store colour picks at once. btnOK_Click needs the Load
' handler to have run first, because it reads dtSkins rows by lstSkin.SelectedIndex.
Imports System.IO

Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form


#Region "프로그램설정 : btnOK_Click"
    ''' <summary>
    ''' Stops with a message on any failed check before anything is written. After the checks, the
    ''' database block and the settings block run one after the other. An error in the first block
    ''' is logged, but the second block still runs. The dialog closes with OK only when the second
    ''' block finishes without an exception.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The attend and home messages must hold more than whitespace, because Trim is applied
        ' before the empty test. The delay and birthday texts are not checked.
        If txtAttendText.Text.Trim = "" Then
            MsgBox("출입체크시 보여질 메세지를 입력하세요.", MsgBoxStyle.Exclamation)
            Return
        End If
        If txtHomeText.Text.Trim = "" Then
            MsgBox("귀가체크시 보여질 메세지를 입력하세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' Two readers on the same port are rejected only when both readers are enabled. A disabled
        ' reader may share a port with the other one.
        If cboCardPort.Text = cboCardPort2.Text And chkReader1.Checked And chkReader2.Checked Then
            MsgBox("똑같은 포트로 설정 할 수 없습니다.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' 개별 스킨 설정 사용시 파일명 체크
        If chkAcaSkin.Checked AndAlso Not File.Exists(txtAcaFile.Text) Then
            MsgBox("개별 스킨 설정시 입력된 파일명이 정확하지 않습니다.", MsgBoxStyle.Exclamation)
            txtAcaFile.Focus()
        End If

        ' Key type index 3 is the mobile phone number entry. The prompt warns that students can be
        ' duplicated, and answering No leaves without saving anything.
        If cboKeyType.SelectedIndex = 3 Then
            If MsgBox("휴대전화번호 입력 방식은 수강생 중복이 발생할 수 있으니 신중히 선택하시기 바랍니다." + vbCrLf + _
                "계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' Step1 records how far the settings block got. The Try:2 error report includes it, so a
        ' logged failure points to the group of settings being written, for example 21 for the
        ' reader ports.
        Dim Step1 As Integer = 0

        ' 지문 설정
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' 먼저 기존 스킨을 삭제하고 시작합니다.
            cmdSQL.CommandText = "DELETE FROM Velsaza..Skins_Use WHERE AdminCode=@AdminCode "
            With cmdSQL.Parameters
                ' The parameters are cleared only here. @AdminCode is added once, and each later
                ' statement in this block reuses it, while new parameters pile up on the same
                ' command.
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            End With
            cmdSQL.ExecuteNonQuery()
            ' 지문
            cmdSQL.CommandText = "UPDATE Velsaza..Academy_EtcInfo SET FingerSecurityLevel=@FingerSecurityLevel, FingerCenterFindTF=@FingerCenterFindTF WHERE AdminCode=@AdminCode "
            cmdSQL.Parameters.Add("@FingerSecurityLevel", SqlDbType.TinyInt).Value = nudFingerSecurityLevel.Value
            cmdSQL.Parameters.Add("@FingerCenterFindTF", SqlDbType.Bit).Value = chkFingerCenter.Checked
            cmdSQL.ExecuteNonQuery()
            ' The shared fingerprint values change only after the UPDATE has run, so a database
            ' failure leaves the old values in effect.
            FINGER_PRINT_SEQURITYLEVEL = nudFingerSecurityLevel.Value
            FINGER_PRINT_CENTERFIND_TF = chkFingerCenter.Checked
            ' 이제 다시 스킨을 선택합니다.
            If chkRandomSkin.Checked Then
                cmdSQL.CommandText = "INSERT INTO Velsaza..Skins_Use(AdminCode, skin_title) VALUES(@AdminCode, @SkinTitle) "
                ' Adds @SkinTitle once with a placeholder value. The loop then only swaps the
                ' value and runs the same INSERT once for each checked title.
                cmdSQL.Parameters.Add("@SkinTitle", SqlDbType.VarChar).Value = ""
                For Each sTitle As String In lstSkin.CheckedItems
                    cmdSQL.Parameters.Item("@SkinTitle").Value = sTitle
                    cmdSQL.ExecuteNonQuery()
                Next
            End If
            ' 포인트
            cmdSQL.CommandText = "UPDATE Velsaza..Academy_PayInfo SET PointAttend=@PointAttend, PointHome=@PointHome, PointDelay=@PointDelay, PointEarly=@PointEarly WHERE AdminCode=@AdminCode "
            With cmdSQL.Parameters
                ' Text that is not numeric is stored as 0. For example, "abc" in the attend box
                ' saves 0 points, while "15" saves 15.
                .Add("@PointAttend", SqlDbType.Int).Value = IIf(IsNumeric(txtPointAttend.Text), txtPointAttend.Text, 0)
                .Add("@PointHome", SqlDbType.Int).Value = IIf(IsNumeric(txtPointHome.Text), txtPointHome.Text, 0)
                .Add("@PointDelay", SqlDbType.Int).Value = IIf(IsNumeric(txtPointDelay.Text), txtPointDelay.Text, 0)
                .Add("@PointEarly", SqlDbType.Int).Value = IIf(IsNumeric(txtPointEarly.Text), txtPointEarly.Text, 0)
            End With
            cmdSQL.ExecuteNonQuery()
        Catch ex As Exception
            ' The error text also includes the attend and home point boxes as typed.
            ErrorReports(Me.Text & "Try:1", ex.Message & "/test/" & txtPointAttend.Text & "//" & txtPointHome.Text, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        Try
            Step1 = 1
            ' Turns the list position into minutes in Tag, for example index 3 gives 60. If no
            ' case matches, Tag keeps its earlier value. That value is saved as HomeTime and then
            ' converted with CShort.
            Select Case cboHomeTime.SelectedIndex
                Case 0 : cboHomeTime.Tag = 10
                Case 1 : cboHomeTime.Tag = 20
                Case 2 : cboHomeTime.Tag = 30
                Case 3 : cboHomeTime.Tag = 60
                Case 4 : cboHomeTime.Tag = 120
                Case 5 : cboHomeTime.Tag = 180
            End Select
            ' 지문DB 경로
            Step1 = 2
            ' The path is both written out and loaded into dbconnFingerDBServer, so the new value
            ' applies without a restart.
            rk.SetValue("FingerDBPath", txtFingerDBPath.Text)
            dbconnFingerDBServer = txtFingerDBPath.Text  ' 지문 DATABASE명 변수 적재

            ' 기본UI화면 사용 유무
            rk.SetValue("BasicMode", rdoAModeBasic.Checked)
            ' 글자
            Step1 = 3
            rk.SetValue("AttendText", txtAttendText.Text)
            rk.SetValue("DelayText", txtDelayText.Text)
            rk.SetValue("HomeText", txtHomeText.Text)
            rk.SetValue("BirthText", txtBirthText.Text)
            ' 귀가 기준시간
            Step1 = 4
            rk.SetValue("HomeTime", cboHomeTime.Tag)
            ' 타이틀 내용
            Step1 = 5
            rk.SetValue("AcaName", txtAcademyName.Text)
            rk.SetValue("AcaMind", txtMind.Text)
            rk.SetValue("Notice1", txtNotice1.Text)
            rk.SetValue("Notice2", txtNotice2.Text)
            ' 문자서비스
            Step1 = 6
            rk.SetValue("IsAlwaysSMS", chkAlwaysSMS.Checked)
            rk.SetValue("IsUncollectSMS", chkUncollectSMS.Checked)
            rk.SetValue("IsCheckPWD", chkCheckPWD.Checked)
            rk.SetValue("IsViewCardNumber", chkViewCardNumber.Checked)
            rk.SetValue("IsViewClass", chkViewClass.Checked)
            rk.SetValue("IsViewPoint", chkViewPoint.Checked)
            rk.SetValue("IsViewUncollect", chkViewUncollect.Checked)
            rk.SetValue("AUTO_BUTTON_VISIBLE_TF", chkAutoButtonVisibleTF.Checked)
            rk.SetValue("IsAbsolutePosition", chkAbsolutePosition.Checked)
            rk.SetValue("IS_ATTEND_WEEK_CHECK", chkIsAttnedWeekCheck.Checked)
            rk.SetValue("IsAlertWindowStatus", chkAlertWindowStatus.Checked)
            ' 스킨 설정
            Step1 = 7
            rk.SetValue("RandomSkin", chkRandomSkin.Checked)
            rk.SetValue("RandomSkinDelay", cboRandomSkinDelay.SelectedIndex)
            ' 개별 스킨 설정
            Step1 = 10
            rk.SetValue("AcaSkin", chkAcaSkin.Checked)
            rk.SetValue("AcaSkinFile", txtAcaFile.Text)
            ' 기본 스킨 설정
            Step1 = 11
            ' dtSkins rows and lstSkin items match one to one, because the Load handler adds one
            ' item per row in the same order. That lets the selected index pick the name and file
            ' row. With an empty list, the stored skin is left as it was.
            If lstSkin.Items.Count > 0 Then
                rk.SetValue("SkinsName", dtSkins.Rows(lstSkin.SelectedIndex).Item("name"))
                rk.SetValue("SkinsFile", dtSkins.Rows(lstSkin.SelectedIndex).Item("file"))
                SkinsName = dtSkins.Rows(lstSkin.SelectedIndex).Item("name")
                SkinsFile = dtSkins.Rows(lstSkin.SelectedIndex).Item("file")
            End If
            Step1 = 12
            rk.SetValue("SkinsViewPhoto", chkViewPhoto.Checked)
            rk.SetValue("SkinsViewLevel", chkViewLevel.Checked)
            SkinsViewPhoto = chkViewPhoto.Checked
            SkinsViewLevel = chkViewLevel.Checked
            rk.SetValue("CidSend", chkCID.Checked)
            ' 문자 서버
            rk.SetValue("SERVER_IP", txtCIDIP.Text)
            ' 시작 프로그램 설정
            Step1 = 13
            rk.SetValue("AutoLogin", chkAutoLogin.Checked)
            Step1 = 14
            ' Failures while changing srk are logged here and do not stop the rest of the save.
            ' Step1 reaches 15 only when this part succeeds.
            Try
                ' 시작 프로그램
                If chkAutoStart.Checked Then
                    ' With auto start on, the value is the full path of the program's executable
                    ' in the startup folder. With auto start off, the value is blanked and then
                    ' deleted.
                    srk.SetValue("Velsaza Attend Manager", Application.StartupPath & "\IxteTix.exe")
                Else
                    srk.SetValue("Velsaza Attend Manager", "")
                    srk.DeleteValue("Velsaza Attend Manager")
                End If
                Step1 = 15
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try
            ' 사운드 설정
            rk.SetValue("IsEffect", chkIsEffect.Checked)
            rk.SetValue("IsEffectUncollect", chkIsEffectUncollect.Checked)
            ' 예약형
            Step1 = 16
            rk.SetValue("IsReservePoint", chkIsReservePoint.Checked)
            IsReservePoint = chkIsReservePoint.Checked
            rk.SetValue("IsSubjectDay", chkIsSubjectDay.Checked)
            IsSubjectDay = chkIsSubjectDay.Checked
            ' 키보드 설정
            rk.SetValue("KeyboardPointTF", chkKeyboardPointTF.Checked)
            KeyboardPointTF = chkKeyboardPointTF.Checked

            ' 글자
            AttendText = txtAttendText.Text
            DelayText = txtDelayText.Text
            HomeText = txtHomeText.Text
            BirthText = txtBirthText.Text
            ' 귀가 기준시간
            Step1 = 17
            HomeTime = CShort(cboHomeTime.Tag)
            ' 문자서비스
            Step1 = 18
            IsAlwaysSMS = chkAlwaysSMS.Checked
            IsUncollectSMS = chkUncollectSMS.Checked
            IsCheckPWD = chkCheckPWD.Checked
            IsViewCardNumber = chkViewCardNumber.Checked
            IsAlertWindowStatus = chkAlertWindowStatus.Checked
            Step1 = 19
            IS_VIEW_CLASS = chkViewClass.Checked
            IS_VIEW_POINT = chkViewPoint.Checked
            IS_VIEW_UNCOLLECT = chkViewUncollect.Checked
            IS_ABSOLUTE_POSITION = chkAbsolutePosition.Checked
            IS_ATTEND_WEEK_CHECK = chkIsAttnedWeekCheck.Checked
            AUTO_BUTTON_VISIBLE_TF = chkAutoButtonVisibleTF.Checked
            ' 타이틀 내용
            Step1 = 20
            ACADEMY_NAME = txtAcademyName.Text
            AcaMind = txtMind.Text
            Notice1 = txtNotice1.Text
            Notice2 = txtNotice2.Text
            ' 포트 설정
            Step1 = 21
            ' Reader type is 0 when the reader is disabled, 1 when the first card-type radio is
            ' chosen, and 2 otherwise.
            AttendReaderType1 = IIf(chkReader1.Checked = False, 0, IIf(rdoCardType1.Checked, 1, 2))
            ' Ports are 1-based while list positions are 0-based. For example, position 2 saves
            ' port 3, and the Load handler subtracts 1 again and clamps the result to 0 to 14.
            AttendReaderPort1 = cboCardPort.SelectedIndex + 1
            AttendReaderType2 = IIf(chkReader2.Checked = False, 0, IIf(rdoCardType2.Checked, 1, 2))
            AttendReaderPort2 = cboCardPort2.SelectedIndex + 1
            AttendReaderUseTF3 = chkKeyboard.Checked
            KeyType = cboKeyType.SelectedIndex
            ' 기타 설정
            IsCheckAutoEnter = chkCheckAutoEnter.Checked
            IsCheckConfirm = chkCheckConfirm.Checked

            ' 알림 설정
            rk.SetValue("CardType1", AttendReaderType1)
            rk.SetValue("CardPort1", AttendReaderPort1)
            rk.SetValue("CardType2", AttendReaderType2)
            rk.SetValue("CardPort2", AttendReaderPort2)
            rk.SetValue("UseKeyboard", AttendReaderUseTF3)
            rk.SetValue("AutoEnter", IsCheckAutoEnter)
            rk.SetValue("CheckConfirm", IsCheckConfirm)
            rk.SetValue("KeyType", KeyType)

            ' SMS설정
            SmsTimeCheck = chkSmsTimeCheck.Checked
            ' Only the hour of each picker is kept, so 21:30 is saved as 21. The Load handler
            ' rebuilds the picker time as today plus that many hours.
            TimeBefore = dtpTimeBefore.Value.Hour
            TimeAfter = dtpTimeAfter.Value.Hour
            rk.SetValue("SmsTimeCheck", SmsTimeCheck)
            rk.SetValue("TimeBefore", TimeBefore)
            ' The key name TmieAfter is written as spelled. Whatever reads this value back must
            ' use the same spelling.
            rk.SetValue("TmieAfter", TimeAfter)

            ' SMS 다중예약 설정
            AttendRuleTimeCheck = chkAttendRuleTimeCheck.Checked
            ' Index 0 to 3 maps to 5, 10, 15 or 20 minutes. If no index matches, AttendRuleTime
            ' keeps its earlier value.
            Select Case cboAttendRuleTime.SelectedIndex
                Case 0 : AttendRuleTime = 5
                Case 1 : AttendRuleTime = 10
                Case 2 : AttendRuleTime = 15
                Case 3 : AttendRuleTime = 20
            End Select
            HomeRuleTimeCheck = chkHomeRuleTimeCheck.Checked
            Select Case cboHomeRuleTime.SelectedIndex
                Case 0 : HomeRuleTime = 5
                Case 1 : HomeRuleTime = 10
                Case 2 : HomeRuleTime = 15
                Case 3 : HomeRuleTime = 20
            End Select
            rk.SetValue("AttendRuleTimeCheck", AttendRuleTimeCheck)
            rk.SetValue("AttendRuleTime", AttendRuleTime)
            rk.SetValue("HomeRuleTimeCheck", HomeRuleTimeCheck)
            rk.SetValue("HomeRuleTime", HomeRuleTime)

            ' 스킨 설정
            Step1 = 23
            RandomSkin = chkRandomSkin.Checked
            RandomSkinDelay = cboRandomSkinDelay.SelectedIndex
            Step1 = 24
            ' Font size runs the other way round from the list: index 0 gives 7 and index 4 gives
            ' 3. The Load handler sends every size outside 4 to 7 to index 4.
            Select Case cboFontSize.SelectedIndex
                Case 0 : SkinsFontSize = 7
                Case 1 : SkinsFontSize = 6
                Case 2 : SkinsFontSize = 5
                Case 3 : SkinsFontSize = 4
                Case 4 : SkinsFontSize = 3
            End Select
            rk.SetValue("SkinFontSize", SkinsFontSize)
            ' 개별 스킨 설정
            AcaSkin = chkAcaSkin.Checked
            AcaSkinFile = txtAcaFile.Text

            ' 해상도
            IS_RESOLUTION = cboResolution.SelectedIndex
            ' The key name is written with a trailing space after IS_RESOLUTION. Whatever reads
            ' this value back must use the same key text.
            rk.SetValue("IS_RESOLUTION ", IS_RESOLUTION)


            ' 포인트 설정
            Step1 = 25
            ' The same numeric test as the database parameters above, so the shared points match
            ' what was just stored.
            Point_Attend = IIf(IsNumeric(txtPointAttend.Text), txtPointAttend.Text, 0)
            Point_Home = IIf(IsNumeric(txtPointHome.Text), txtPointHome.Text, 0)
            Point_Delay = IIf(IsNumeric(txtPointDelay.Text), txtPointDelay.Text, 0)
            Point_Early = IIf(IsNumeric(txtPointEarly.Text), txtPointEarly.Text, 0)
            ' 사운드 설정
            Step1 = 26
            IsEffect = chkIsEffect.Checked
            IsEffectUncollect = chkIsEffectUncollect.Checked
            ' MP3설정
            Step1 = 27
            rk.SetValue("AttendFile", txtAttendFile.Text)
            rk.SetValue("DelayFile", txtDelayFile.Text)
            rk.SetValue("HomeFile", txtHomeFile.Text)
            rk.SetValue("EarlyFile", txtEarlyFile.Text)
            Step1 = 28
            rk.SetValue("UnRegCardFile", txtUnRegCardFile.Text)
            rk.SetValue("ReCheckFile", txtReCheckFile.Text)
            rk.SetValue("DupliCheckFile", txtDupliCheckFile.Text)
            Step1 = 29
            AttendFile = txtAttendFile.Text
            DelayFile = txtDelayFile.Text
            HomeFile = txtHomeFile.Text
            EarlyFile = txtEarlyFile.Text
            Step1 = 30
            UnRegCardFile = txtUnRegCardFile.Text
            ReCheckFile = txtReCheckFile.Text
            DupliCheckFile = txtDupliCheckFile.Text
            Step1 = 31

            ' Setting DialogResult on the modal form closes it with OK. It is reached only if no
            ' exception happened in this block.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Step1 is added to the message to show where the save stopped.
            ErrorReports(Me.Text & "Try:2", ex.Message & "//" & Step1, ex.StackTrace)
        End Try

    End Sub
#End Region


#Region "프로그램설정 : frmConfig_Load"
    ''' <summary>
    ''' The reverse of btnOK_Click: fills every control from the database and the shared settings.
    ''' bLoad is set last, so the change handlers that ask or play a sound stay quiet meanwhile.
    ''' </summary>
    Private Sub frmConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 스킨 목록과 사용중인 스킨
        Try
            ' The skins table is loaded in idx order into dtSkins, and its names fill lstSkin.
            ' btnOK_Click and the preview handler rely on this shared row order.
            strConn.Open()
            cmdSQL.CommandText = "SELECT name, file FROM Velsaza..Skins ORDER BY idx "
            cmdSQL.Parameters.Clear()
            dtSkins = New DataTable
            dtSkins.Load(cmdSQL.ExecuteReader)
            lstSkin.Items.Clear()
            For Each row As DataRow In dtSkins.Rows
                lstSkin.Items.Add(row("name").ToString)
            Next
            cmdSQL.CommandText = "SELECT skin_title FROM Velsaza..Skins_Use WHERE AdminCode=@AdminCode "
            ' The parameters were cleared just before the first query, so @AdminCode is the only
            ' parameter for the skin-use query.
            cmdSQL.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            dr = cmdSQL.ExecuteReader
            While dr.Read
                ' Each title in use is matched against the list by text, and its box is ticked.
                ' Titles that are not in the skins table are ignored.
                Dim i As Integer = lstSkin.Items.IndexOf(dr("skin_title").ToString)
                If i >= 0 Then lstSkin.SetItemChecked(i, True)
            End While
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text & "Load:1", ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        Try
            ' btnOK reads dtSkins by lstSkin.SelectedIndex, so an entry must be selected.
            lstSkin.SelectedIndex = lstSkin.Items.IndexOf(SkinsName)
            If lstSkin.SelectedIndex < 0 AndAlso lstSkin.Items.Count > 0 Then lstSkin.SelectedIndex = 0
            ' 지문
            nudFingerSecurityLevel.Value = Math.Min(7, Math.Max(2, FINGER_PRINT_SEQURITYLEVEL))
            chkFingerCenter.Checked = FINGER_PRINT_CENTERFIND_TF
            txtFingerDBPath.Text = dbconnFingerDBServer
            ' 포인트
            txtPointAttend.Text = Point_Attend.ToString
            txtPointHome.Text = Point_Home.ToString
            txtPointDelay.Text = Point_Delay.ToString
            txtPointEarly.Text = Point_Early.ToString
            ' 글자
            txtAttendText.Text = AttendText
            txtDelayText.Text = DelayText
            txtHomeText.Text = HomeText
            txtBirthText.Text = BirthText
            txtPayText.Text = PayText
            txtAcademyName.Text = ACADEMY_NAME
            txtMind.Text = AcaMind
            txtNotice1.Text = Notice1
            txtNotice2.Text = Notice2
            ' 문자서비스, 화면 표시
            chkAlwaysSMS.Checked = IsAlwaysSMS
            chkUncollectSMS.Checked = IsUncollectSMS
            chkCheckPWD.Checked = IsCheckPWD
            chkViewCardNumber.Checked = IsViewCardNumber
            chkViewClass.Checked = IS_VIEW_CLASS
            chkViewPoint.Checked = IS_VIEW_POINT
            chkViewUncollect.Checked = IS_VIEW_UNCOLLECT
            chkAutoButtonVisibleTF.Checked = AUTO_BUTTON_VISIBLE_TF
            chkAbsolutePosition.Checked = IS_ABSOLUTE_POSITION
            chkIsAttnedWeekCheck.Checked = IS_ATTEND_WEEK_CHECK
            chkAlertWindowStatus.Checked = IsAlertWindowStatus
            chkViewPhoto.Checked = SkinsViewPhoto
            chkViewLevel.Checked = SkinsViewLevel
            ' 스킨
            chkRandomSkin.Checked = RandomSkin
            ' The delay list allows positions 0 to 2, so out-of-range stored values are pulled to
            ' the nearest end.
            cboRandomSkinDelay.SelectedIndex = Math.Min(2, Math.Max(0, RandomSkinDelay))
            chkAcaSkin.Checked = AcaSkin
            txtAcaFile.Text = AcaSkinFile
            cboRandomSkinDelay.Enabled = chkRandomSkin.Checked
            lblRandomSkinDelay2.Enabled = chkRandomSkin.Checked
            txtAcaFile.Enabled = chkAcaSkin.Checked
            btnAcaSkinFind.Enabled = chkAcaSkin.Checked
            Select Case SkinsFontSize
                Case 7 : cboFontSize.SelectedIndex = 0
                Case 6 : cboFontSize.SelectedIndex = 1
                Case 5 : cboFontSize.SelectedIndex = 2
                Case 4 : cboFontSize.SelectedIndex = 3
                Case Else : cboFontSize.SelectedIndex = 4
            End Select
            cboResolution.SelectedIndex = Math.Min(4, Math.Max(0, IS_RESOLUTION))
            ' Both font lists are filled from the installed fonts. If the saved font name is not
            ' installed, IndexOf gives -1 and nothing is selected.
            For Each family As FontFamily In New Drawing.Text.InstalledFontCollection().Families
                cboTitleFont.Items.Add(family.Name)
                cboNameFont.Items.Add(family.Name)
            Next
            cboTitleFont.SelectedIndex = cboTitleFont.Items.IndexOf(SkinsTitleFont)
            cboNameFont.SelectedIndex = cboNameFont.Items.IndexOf(SkinsNameFont)
            ' Colours are stored by name, and the same names are passed to Color.FromName here.
            ' The colour picker buttons write these same settings.
            colorTitle.BackColor = Color.FromName(SkinsTitleColor)
            lblTextAcaname.ForeColor = Color.FromName(SkinsTitleColor)
            colorBack.BackColor = Color.FromName(SkinsNameColor)
            lblTextName.ForeColor = Color.FromName(SkinsNameColor)
            lblTextAcaname.Text = ACADEMY_NAME
            ' CID, 시작
            chkCID.Checked = CID_SEND
            txtCIDIP.Text = MAIN.SERVER_IP
            txtCIDIP.Enabled = chkCID.Checked
            chkAutoLogin.Checked = CBool(rk.GetValue("AutoLogin", False))
            ' Auto start shows as on whenever srk has any value under this name, whatever that
            ' value is.
            chkAutoStart.Checked = srk.GetValue("Velsaza Attend Manager") IsNot Nothing
            ' 모드
            rdoAModeBasic.Checked = CBool(rk.GetValue("BasicMode", True))
            rdoAModeMini.Checked = Not rdoAModeBasic.Checked
            ' 리더기
            chkReader1.Checked = AttendReaderType1 > 0
            rdoCardType1.Checked = AttendReaderType1 = 1
            ' The stored port is made 0-based and clamped, so port 0 or a missing value selects
            ' the first port.
            cboCardPort.SelectedIndex = Math.Min(14, Math.Max(0, AttendReaderPort1 - 1))
            chkReader2.Checked = AttendReaderType2 > 0
            rdoCardType2.Checked = AttendReaderType2 = 1
            cboCardPort2.SelectedIndex = Math.Min(14, Math.Max(0, AttendReaderPort2 - 1))
            chkKeyboard.Checked = AttendReaderUseTF3
            pnlRederType1.Enabled = chkReader1.Checked
            pnlRederType2.Enabled = chkReader2.Checked
            pnlRederType3.Enabled = chkKeyboard.Checked
            cboKeyType.SelectedIndex = Math.Min(4, Math.Max(0, CInt(KeyType)))
            chkCheckAutoEnter.Checked = IsCheckAutoEnter
            chkCheckConfirm.Checked = IsCheckConfirm
            ' 시간
            Select Case HomeTime
                Case 10 : cboHomeTime.SelectedIndex = 0
                Case 20 : cboHomeTime.SelectedIndex = 1
                Case 60 : cboHomeTime.SelectedIndex = 3
                Case 120 : cboHomeTime.SelectedIndex = 4
                Case 180 : cboHomeTime.SelectedIndex = 5
                Case Else : cboHomeTime.SelectedIndex = 2
            End Select
            chkSmsTimeCheck.Checked = SmsTimeCheck
            ' Mod 24 keeps the hour inside the day. For example, a stored 25 shows as 1 o'clock
            ' today.
            dtpTimeBefore.Value = Today.AddHours(TimeBefore Mod 24)
            dtpTimeAfter.Value = Today.AddHours(TimeAfter Mod 24)
            dtpTimeBefore.Enabled = SmsTimeCheck
            dtpTimeAfter.Enabled = SmsTimeCheck
            chkAttendRuleTimeCheck.Checked = AttendRuleTimeCheck
            cboAttendRuleTime.SelectedIndex = RuleTimeIndex(AttendRuleTime)
            cboAttendRuleTime.Enabled = AttendRuleTimeCheck
            chkHomeRuleTimeCheck.Checked = HomeRuleTimeCheck
            cboHomeRuleTime.SelectedIndex = RuleTimeIndex(HomeRuleTime)
            cboHomeRuleTime.Enabled = HomeRuleTimeCheck
            ' 효과음
            chkIsEffect.Checked = IsEffect
            pnlEffect.Enabled = IsEffect
            chkIsEffectUncollect.Checked = IsEffectUncollect
            txtAttendFile.Text = AttendFile
            txtDelayFile.Text = DelayFile
            txtHomeFile.Text = HomeFile
            txtEarlyFile.Text = EarlyFile
            txtUnRegCardFile.Text = UnRegCardFile
            txtReCheckFile.Text = ReCheckFile
            txtDupliCheckFile.Text = DupliCheckFile
            ' 포인트 적립
            chkIsReservePoint.Checked = IsReservePoint
            chkIsSubjectDay.Checked = IsSubjectDay
            chkKeyboardPointTF.Checked = KeyboardPointTF
        Catch ex As Exception
            ErrorReports(Me.Text & "Load:2", ex.Message, ex.StackTrace)
        End Try

        bLoad = True
    End Sub

    ''' <summary>
    ''' btnOK maps the list index 0 to 3 to 5, 10, 15 or 20 minutes; this is that map read back.
    ''' </summary>
    Private Function RuleTimeIndex(ByVal minutes As Integer) As Integer
        Select Case minutes
            Case 10 : Return 1
            Case 15 : Return 2
            Case 20 : Return 3
            Case Else : Return 0
        End Select
    End Function
#End Region


#Region "스킨주변색 : lstSkin_SelectedIndexChanged"
    Private Sub lstSkin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSkin.SelectedIndexChanged
        Try
            ' The old image is kept so it can be disposed once a different one is shown. If no new
            ' image loads, it is still on display and is left alone.
            Dim oldImage As Image = picPreviewSkin.Image
            If chkAcaSkin.Checked Then
                ' With individual skin on, the preview comes from the typed path. A missing file
                ' raises an exception, which is logged below.
                picPreviewSkin.Image = Image.FromFile(txtAcaFile.Text)
            Else
                ' The skin file is found under the Skins folder next to the program, using the
                ' same dtSkins row order as lstSkin. If the file is missing, the current preview
                ' stays.
                If File.Exists(Application.StartupPath & "\Skins\" & dtSkins.Rows(lstSkin.SelectedIndex).Item("File")) Then
                    ' Read through File, which follows the backslash path on every system.
                    picPreviewSkin.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Application.StartupPath & "\Skins\" & dtSkins.Rows(lstSkin.SelectedIndex).Item("File"))))
                End If
            End If
            If oldImage IsNot Nothing AndAlso oldImage IsNot picPreviewSkin.Image Then oldImage.Dispose()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "임의 변경 : chkRandomSkin_CheckedChanged"
    Private Sub chkRandomSkin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRandomSkin.CheckedChanged
        Try
            ' Turning random skin on also turns individual skin off. That fires
            ' chkAcaSkin_CheckedChanged, which only disables its own controls because its box is
            ' now cleared, so the two handlers do not call each other back and forth.
            If chkRandomSkin.Checked Then
                cboRandomSkinDelay.Enabled = True
                lblRandomSkinDelay2.Enabled = True
                chkAcaSkin.Checked = False
            Else
                cboRandomSkinDelay.Enabled = False
                lblRandomSkinDelay2.Enabled = False
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "개별 스킨설정 CheckedChanged : chkAcaSkin_CheckedChanged"
    Private Sub chkAcaSkin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcaSkin.CheckedChanged
        Try
            ' The mirror of chkRandomSkin_CheckedChanged: turning individual skin on clears random
            ' skin, and btnOK_Click saves only one of them as on.
            If chkAcaSkin.Checked Then
                txtAcaFile.Enabled = True
                btnAcaSkinFind.Enabled = True
                chkRandomSkin.Checked = False
            Else
                txtAcaFile.Enabled = False
                btnAcaSkinFind.Enabled = False
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "DateTimePicker :  dtpTimeAfter_ValueChanged"
    Private Sub dtpTimeAfter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTimeAfter.ValueChanged
        Try
            ' Hours 0 to 3 are shown with the next-day prefix, so an end time after midnight reads
            ' as the following day.
            If dtpTimeAfter.Value.Hour < 4 Then
                dtpTimeAfter.CustomFormat = "익일 tt HH시"
            Else
                dtpTimeAfter.CustomFormat = "tt HH시"
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "가능 체크2 : chkReader1_CheckedChanged"
    Private Sub chkReader1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReader1.CheckedChanged
        Try
            ' Checked is read late-bound from sender, so this works only while the handler is
            ' attached to a control that has a Checked property.
            pnlRederType1.Enabled = sender.Checked
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "가능 체크2 : chkReader2_CheckedChanged"
    Private Sub chkReader2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReader2.CheckedChanged
        Try
            pnlRederType2.Enabled = sender.Checked
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "키보드 설정 : chkKeyboard_CheckedChanged"
    Private Sub chkKeyboard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKeyboard.CheckedChanged
        Try
            pnlRederType3.Enabled = sender.Checked
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "체크 1: chkIsEffect_CheckedChanged"
    Private Sub chkIsEffect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsEffect.CheckedChanged
        Try
            If chkIsEffect.Checked Then
                pnlEffect.Enabled = True
            Else
                pnlEffect.Enabled = False
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "체크2: chkCID_CheckedChanged"
    Private Sub chkCID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCID.CheckedChanged
        Try
            If chkCID.Checked Then
                txtCIDIP.Enabled = True
            Else
                txtCIDIP.Enabled = False
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


    ' 글자 색상 : 타이틀
#Region "색상선택: 타이틀 :     btnPrintColorPickTitle_Click"
    Private Sub btnPrintColorPickTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintColorPickTitle.Click
        Try

            ' 색상 변경
            Dim frm As New frmColorPicker
            ' The chosen colour name is stored through rk and the shared variable as soon as it is
            ' picked. Closing the settings dialog without OK does not undo it.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblTextAcaname.ForeColor = Color.FromName(frm.returnColor)
                colorTitle.BackColor = Color.FromName(frm.returnColor)
                rk.SetValue("SkinsTitleColor", frm.returnColor)
                SkinsTitleColor = frm.returnColor
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "색상선택: 뒤쪽문구 :     btnPrintColorPickBack_Click"
    Private Sub btnPrintColorPickBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintColorPickBack.Click
        Try

            ' 색상 변경
            Dim frm As New frmColorPicker
            ' Same as the title colour, for the name text: it is stored immediately, independent
            ' of btnOK_Click.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                lblTextName.ForeColor = Color.FromName(frm.returnColor)
                colorBack.BackColor = Color.FromName(frm.returnColor)
                rk.SetValue("SkinsNameColor", frm.returnColor)
                SkinsNameColor = frm.returnColor
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region


#Region "버튼 : btnPortConfirm_Click"
    Private Sub btnPortConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPortConfirm.Click
        Try
            ' Opens the Windows Device Manager console, which lists serial ports by number for
            ' choosing cboCardPort and cboCardPort2.
            Process.Start("devmgmt.msc")
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

End Class
