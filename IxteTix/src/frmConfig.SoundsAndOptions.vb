Imports System.IO
Imports System.Threading
Imports IxteTix.SOUND
Imports IxteTix.COMMONFUNCTION
Imports IxteTix.DBCONN
Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form

    '' 사운드 관련 필드

    Private Sub btnFingerDBFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFingerDBFind.Click
        '' 파일 선택창 생성
        Dim dlg As New OpenFileDialog
        ' Only a file named exactly FingerDB.mdb appears in the dialog.
        dlg.Filter = "FingerDB File|FingerDB.mdb"

        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtFingerDBPath.Text = dlg.FileName
        End If
    End Sub

    ''' <summary>
    ''' WaveOpen is shared by every sound picker and the skin picker. The skin picker sets its
    ''' Filter and restores the previous Filter once its dialog closes.
    ''' </summary>
    Private Sub btnAttendFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendFind.Click
        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtAttendFile.Text = WaveOpen.FileName
        End If
    End Sub

    Private Sub btnHomeFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomeFind.Click
        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtHomeFile.Text = WaveOpen.FileName
        End If
    End Sub

    Private Sub btnDelayFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelayFind.Click
        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtDelayFile.Text = WaveOpen.FileName
        End If
    End Sub

    Private Sub btnEarlyFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEarlyFind.Click
        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtEarlyFile.Text = WaveOpen.FileName
        End If
    End Sub

    Private Sub btnUnRegCardFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnRegCardFind.Click
        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtUnRegCardFile.Text = WaveOpen.FileName
        End If
    End Sub

    Private Sub btnReCheckFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReCheckFind.Click
        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtReCheckFile.Text = WaveOpen.FileName
        End If
    End Sub

    Private Sub btnDupliCheckFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDupliCheckFind.Click
        '' ok 클릭시 파일경로와 파일명을 파일 패스 텍스트 박스에 기입
        If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtDupliCheckFile.Text = WaveOpen.FileName
        End If
    End Sub

#Region " 사운드 파일 재생 테스트 부분"
    '' 테스트 버튼 클릭시 해당 wav파일을 출력
    Private Sub PlayFile(ByVal FileName As String)
        ' A missing or empty path returns silently. While a sound is playing, the new thread is
        ' created but never started, so a second click is dropped rather than queued.
        Try
            sSoundPath = FileName

            If Not File.Exists(sSoundPath) Then
                Exit Sub
            End If

            Dim SoundThread As New Thread(New ThreadStart(AddressOf SoundOut))  ' 스레드 선언
            ' A background thread does not keep the process alive if the application exits during
            ' playback.
            SoundThread.IsBackground = True ''해제시
            SoundThread.Name = "sound"  '' 스레드의 이름

            If soundOn = False Then '' 재생중인 소리가 없으면 콜한다
                SoundThread.Start()  '' 스레드 스타트
            End If

        Catch ex As Exception '' 에러 발생시 에러로그 출력
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnAttendPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendPlay.Click
        '' 출석 체크 변수에 저장된 경로대로 사운드 파일을 출력
        PlayFile(txtAttendFile.Text)
    End Sub

    Private Sub btnHomePlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomePlay.Click
        '' 하원 변수에 저장된 경로대로 사운드 파일을 출력
        PlayFile(txtHomeFile.Text)
    End Sub

    Private Sub btnDelayPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelayPlay.Click
        '' 지각 변수에 저장된 경로대로 사운드 파일을 출력
        PlayFile(txtDelayFile.Text)
    End Sub

    Private Sub btnEarlyPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEarlyPlay.Click
        '' 조퇴 변수에 저장된 경로대로 사운드 파일을 출력
        PlayFile(txtEarlyFile.Text)
    End Sub

    Private Sub btnUnRegCardPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnRegCardPlay.Click
        '' 등록되지 이 카드는 지하철, 버스 ~~ 변수에 저장된 경로대로 사운드 파일을 출력
        PlayFile(txtUnRegCardFile.Text)
    End Sub

    Private Sub btnReCheckPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReCheckPlay.Click
        '' 재출석 변수에 저장된 경로대로 사운드 파일을 출력
        PlayFile(txtReCheckFile.Text)
    End Sub

    Private Sub btnDupliCheckPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDupliCheckPlay.Click
        '' 출석 중복 체크 변수에 저장된 경로대로 사운드 파일을 출력
        PlayFile(txtDupliCheckFile.Text)
    End Sub

    Private Sub chkIsEffectUncollect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsEffectUncollect.CheckedChanged
        '' 메시지 음량 테스트 체크박스 변경시에 현제 설정된 볼륨으로 테스트 사운드 출력
        If chkIsEffectUncollect.Checked And bLoad Then  '' 상태 변경시에 폼로드가 완료됏을 경우에만 사운드 출력
            ' The test file is looked up under the data folder beside the executable, not the
            ' current directory.
            PlayFile(Application.StartupPath & "\data\attendUncollect.wav")
        End If
    End Sub
#End Region

    Private Sub btnAcaSkinFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcaSkinFind.Click
        '' 출입 매니져에 표시될 배경화면 경로를 텍스트 박스에 기입
        Dim sPrevFilter As String = WaveOpen.Filter
        Try
            ''이미지 파일 필터 (bmp 제외)
            WaveOpen.Filter = "Images Files(*.jpg; *.gif)|*.jpg; *.gif"

            '' OK 클릭시 텍스트박스에 파일 경로 설정후, 이미지 미리보기
            If WaveOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.txtAcaFile.Text = WaveOpen.FileName
                ' Image.FromFile keeps the file open while the image is alive. A file that is not
                ' a valid image throws and is logged below.
                Dim oldImage As Image = Me.picPreviewSkin.Image
                Me.picPreviewSkin.Image = Image.FromFile(txtAcaFile.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            WaveOpen.Filter = sPrevFilter
        End Try
    End Sub

    Private Sub cboTitleFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitleFont.SelectedIndexChanged
        ''출입 매니져 글꼴 설정 콤보박스 변경을 체크하여 출입 매니져의 글꼴 변경
        Try
            ' This handler is not gated by bLoad, so a selection set during load also writes the
            ' registry and the shared setting. The label is updated first, so if the registry
            ' write fails, SkinsTitleFont keeps its old value.
            Me.lblTextAcaname.Font = New Font(cboTitleFont.Text, 14) '' 폰트 설정

            rk.SetValue("SkinsTitleFont", cboTitleFont.Text)
            SkinsTitleFont = cboTitleFont.Text

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub cboNameFont_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNameFont.SelectedIndexChanged
        ''출입 매니져 글꼴 설정 콤보박스 변경을 체크하여 출입 매니져의 글꼴 변경
        Try
            ' Same order as the title font, at 18 points: label, then registry, then
            ' SkinsNameFont.
            Me.lblTextName.Font = New Font(cboNameFont.Text, 18) '' 폰트 설정

            rk.SetValue("SkinsNameFont", cboNameFont.Text)
            SkinsNameFont = cboNameFont.Text
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

#Region " 사운드 파일 재생부분 "
    ''' <summary>사운드 출력 함수</summary>
    Public Sub SoundOut()
        ' Runs on the "sound" thread started by PlayFile. Exceptions are logged here because
        ' nothing else catches them on that thread.
        Try
            HasSound = IsSoundSupported()    '' 사운드 장치가 존재하는지 확인하는 변수
            If HasSound = True Then     '' 장치 존재하면
                soundOn = True          '' 재생중
                Call PlaySound(sSoundPath, 0, &H20002)    '' 사운드 출력
            Else  '' 사운드 카드가 없거나 뭔가 이유로 사운드 장치 객체를 생성 안했으면 삑 소리 출력
                Dim i As Integer
                ' 0 To 3 is inclusive, so four beeps stand in when no sound device is found.
                For i = 0 To 3
                    Beep()
                Next
            End If
            ' Cleared once PlaySound returns or the beeps end, which lets PlayFile start the next
            ' test sound.
            soundOn = False
        Catch ex As Exception      '' 예외발생시
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)  '' 로그 작성
        End Try
    End Sub
#End Region

    Private Sub OnlyNumber1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPointHome.KeyPress, txtPointAttend.KeyPress
        ' ChrW(8) is backspace and ChrW(127) is delete. Char.IsNumber also accepts non-ASCII
        ' numerals such as fullwidth digits, so these fields can receive more than 0 to 9.
        If e.KeyChar = ChrW(8) Or e.KeyChar = ChrW(127) Then
            ' 백스페이스와 델리트 키는 허용
        ElseIf Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub OnlyNumber2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPointEarly.KeyPress, txtPointDelay.KeyPress
        ' Same rule as OnlyNumber1 plus '-', which is accepted at any position, not only as the
        ' first character.
        If e.KeyChar = ChrW(8) Or e.KeyChar = ChrW(127) Or e.KeyChar = "-" Then
            ' 백스페이스와 델리트 키는 허용
            ' 마이너스 부호는 허용
        ElseIf Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub nudSecurityLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFingerSecurityLevel.ValueChanged
        ''지문인식기의 지문 인식 오류율 보안레벨에 따른 설명 출력
        Select Case Me.nudFingerSecurityLevel.Value
            Case 1
                Me.lblFingerSecurity.Text = "지문인식 오류발생율 : 1% 미만"
            Case 2
                Me.lblFingerSecurity.Text = "지문인식 오류발생율 : 0.1% 미만"
            Case 3
                Me.lblFingerSecurity.Text = "지문인식 오류발생율 : 0.01% 미만"
            Case 4
                Me.lblFingerSecurity.Text = "지문인식 오류발생율 : 0.001% 미만"
            Case 5
                Me.lblFingerSecurity.Text = "지문인식 오류발생율 : 0.0001% 미만"
            Case 6
                Me.lblFingerSecurity.Text = "지문인식 오류발생율 : 0.00001% 미만"
            Case 7
                Me.lblFingerSecurity.Text = "지문인식 오류발생율 : 0.000001% 미만"
        End Select
    End Sub

    Private Sub chkSmsTimeCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSmsTimeCheck.CheckedChanged
        ''등원문자 지정시간 checkbox check 상태에 따른 datetimepicker enable 설정
        Me.dtpTimeBefore.Enabled = Me.chkSmsTimeCheck.Checked
        Me.dtpTimeAfter.Enabled = Me.chkSmsTimeCheck.Checked
    End Sub

    Private Sub chkAttendRuleTimeCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttendRuleTimeCheck.CheckedChanged
        ''출석 문자 전송 시간 체크하기 체크시 콤보박스 enable
        Me.cboAttendRuleTime.Enabled = Me.chkAttendRuleTimeCheck.Checked
    End Sub

    Private Sub chkHomeRuleTimeCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHomeRuleTimeCheck.CheckedChanged
        ''하원 문자 전송 시간 체크하기 체크시 콤보박스 enable
        Me.cboHomeRuleTime.Enabled = Me.chkHomeRuleTimeCheck.Checked
    End Sub

    Private Sub chkAutoButtonVisibleTF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoButtonVisibleTF.CheckedChanged
        ''자동으로 버튼 화면 숨기기 체크하기 체크시 메시지 표시
        If Me.bLoad Then
            ' The warning appears only for a user change after load, not when a saved setting is
            ' restored.
            If Me.chkAutoButtonVisibleTF.Checked = True Then
                MsgBox("출입 매니져 하단 버튼이 나타나지 않도록 설정합니다." & vbCrLf & "(화면을 마우스로 클릭하면 5초간 표시가 됩니다.)", MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

End Class
