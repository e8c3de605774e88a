''' <summary>
''' The mail to a list (MAILSEND.SendListEmail): sender, title, attachment and text, and whether
''' students or parents get a text about it. OK only closes; SendListEmail sends.
''' </summary>
Public Class frmSendMail

    Private Sub frmSendMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
    End Sub

    Private Sub btnAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttach.Click
        Dim dlg As New OpenFileDialog
        If dlg.ShowDialog = DialogResult.OK Then txtMailAttach.Text = dlg.FileName
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtMailSender.Text.Trim = "" Then
            MsgBox("보내는 사람의 e-메일을 입력하세요.", MsgBoxStyle.Exclamation)
            txtMailSender.Focus()
            Exit Sub
        End If
        If txtMailTitle.Text.Trim = "" Then
            MsgBox("제목을 입력하세요.", MsgBoxStyle.Exclamation)
            txtMailTitle.Focus()
            Exit Sub
        End If
        If txtMailAttach.Text <> "" AndAlso Not System.IO.File.Exists(txtMailAttach.Text) Then
            MsgBox("첨부 파일이 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
