''' <summary>
''' The lock screen (mnuLock, or the idle lock): OK only with the logged-in user's password, which
''' closes it with DialogResult.OK; the other button ends the program.
''' </summary>
Public Class frmLockWindow

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPwd.Text = VARS.LOGIN_USER_PWD Then
            COMMONFUNCTION.fnAddWorking("잠금 해제")
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox("비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            txtPwd.Text = ""
            txtPwd.Focus()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.DialogResult = DialogResult.Abort
        Application.Exit()
    End Sub

    Private Sub frmLockWindow_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only the password (or ending the program) leaves the lock.
        If Me.DialogResult <> DialogResult.OK AndAlso Me.DialogResult <> DialogResult.Abort Then e.Cancel = True
    End Sub
End Class
