Public Class frmConfirmPwd
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Seconds left before the dialog closes itself. Each 1000 ms Timer tick takes one off, so 5
    ''' gives five seconds.
    ''' </summary>
    Public LimitTime As Integer = 5

    Private Sub frmConfirmPwd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtID.Text = LOGIN_USER_ID   ''비밀번호 확인시 창에 ID 출력
        Timer.Start()  '' 타이머 시작

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ''비밀번호 확인버튼 클릭시 입력된 비밀번호와 로그인된 계정의 비밀번호 일치확인 후 설정창에 전송
        If Me.txtPwd.Text = LOGIN_USER_PWD Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' A wrong password returns Cancel, the same result as a timeout or the close button.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ''타이머 해제
        LimitTime -= 1  '' 리미트 타임 변수에 1빼서 대입한다
        Me.lblMent.Text = "이 창은 " & LimitTime.ToString() & "초 후에 자동으로 닫힙니다."  '' 멘트 수정
        If LimitTime = 0 Then       '' 리미트 타임이 0이 됐을때 창닫기

            ' Setting DialogResult closes the modal dialog.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel '' 다이얼로그 클로즈
        End If
    End Sub

End Class
