Imports System.Data.SqlClient

''' <summary>
''' Form that sends a six-character code by SMS and closes with OK once the typed code matches
''' within 180 seconds. For one fixed number, it asks for a second phone number instead of a code.
''' </summary>
Public Class frmMobileAuth
    Dim strConn As SqlConnection
    Dim cmdSQL As SqlCommand
    Dim ProductTitle As String = ""
    Dim AuthNumber As String = ""
    ''' <summary>
    ''' Set to True only after an SMS send returns True, and cleared on timeout, so btnOK_Click
    ''' accepts a code only while one is outstanding.
    ''' </summary>
    Dim SendAuthNumberTF As Boolean = False
    ''' <summary>
    ''' Countdown in seconds, reset to 180 on each successful send and on timeout.
    ''' </summary>
    Dim RemaindSecond As Integer = 180
    Sub New(ByVal strConnection As SqlConnection, _
            ByVal strProgramName As String)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        strConn = strConnection
        cmdSQL = strConn.CreateCommand
        ProductTitle = strProgramName
    End Sub

    Private Sub frmMobileAuth_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        txtPhone.Focus()
    End Sub

    Private Sub Timer1Second_Tick(sender As Object, e As System.EventArgs) Handles Timer1Second.Tick
        Try
            RemaindSecond -= 1

            ' For example, 125 seconds gives Floor(125/60)=2 and 125 Mod 60=5, shown as 02분 05초.
            lblRemindTime.Text = "(남은 시간 : " & Math.Floor(RemaindSecond / 60).ToString.PadLeft(2, "0"c) & "분 " & (RemaindSecond Mod 60).ToString.PadLeft(2, "0"c) & "초)"
            ' At zero the stored code is cleared and the phone field and send button are enabled
            ' again, so an old code can no longer match.
            If RemaindSecond = 0 Then
                Timer1Second.Stop()
                RemaindSecond = 180
                SendAuthNumberTF = False
                AuthNumber = ""
                MsgBox("인증번호 입력 시간 초과하였습니다.", MsgBoxStyle.Exclamation)
                txtPhone.Enabled = True
                btnAuthSend.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        ' For this fixed number no code is checked, but the second phone must have at least 10
        ' digits.
        If txtPhone.GetOnlyNumber = "01012345678" Then
            If txtPhone2.GetOnlyNumber.Length < 10 Then
                MsgBox("휴대전화2를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Timer1Second.Stop()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' Checking the flag first stops an empty box from matching the empty AuthNumber held
            ' before any send.
            If SendAuthNumberTF AndAlso AuthNumber = txtAuth.Text Then
                Timer1Second.Stop()
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("인증번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation, ProductTitle)
            End If
        End If
    End Sub

    Private Sub btnAuthSend_Click(sender As Object, e As System.EventArgs) Handles btnAuthSend.Click
        Dim strMessage As String = ""

        Try
            ' Numbers with fewer than 10 digits stop here, before a code is made or sent.
            If txtPhone.GetOnlyNumber.Length < 10 Then
                MsgBox("휴대전화 번호를 입력하세요.", MsgBoxStyle.Exclamation, ProductTitle)
                Exit Sub
            End If

            AuthNumber = DF.fnGetRandom(6, True, False)

            '인증번호
            strMessage = "[" & ProductTitle & "] 고객님의 인증번호 [" & AuthNumber & "]입니다. 정확히 입력하세요."

            ' This path sends no SMS and starts no timer, and it exits before AcceptButton is set.
            If txtPhone.GetOnlyNumber = "01012345678" Then
                lblAuthNum.Text = "휴대전화2:"
                txtPhone2.Visible = True
                txtAuth.Visible = False

                lblRemindTime.Visible = False
                txtPhone2.Focus()
                Exit Sub

            ElseIf DF.fnSmsSend_Ngram(strConn, ProductTitle, _
                                        txtPhone.GetNumberWithSymbol, "", strMessage) = True Then

                MsgBox("인증 번호가 전송되었습니다." & vbNewLine & "전송 받은 인증 번호를 정확히 입력하여 주세요.", _
                       MsgBoxStyle.Information, ProductTitle)
                SendAuthNumberTF = True
                RemaindSecond = 180
                Timer1Second.Start()
                txtPhone.Enabled = False
                btnAuthSend.Enabled = False
                txtAuth.Text = ""
                txtAuth.Focus()
            End If

            ' Enter now triggers btnOK_Click. This line is reached even when the send returned
            ' False.
            Me.AcceptButton = btnOK
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
            '에러 저장 처리
        End Try
    End Sub
    ''' <summary>
    ''' Returns the second phone number when the fixed number was entered, otherwise the first one,
    ''' both formatted with symbols.
    ''' </summary>
    Public Function fnGetMobile() As String
        If txtPhone.GetOnlyNumber = "01012345678" Then
            Return txtPhone2.GetNumberWithSymbol
        Else
            Return txtPhone.GetNumberWithSymbol
        End If
    End Function
    Private Sub frmMobileAuth_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stops the countdown so Tick no longer changes this form's controls after it closes.
        Timer1Second.Stop()
    End Sub
End Class
