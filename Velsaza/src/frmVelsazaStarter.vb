''' <summary>
''' The splash MAIN shows while it checks for updates and the server clock, hidden before the login.
''' </summary>
Public Class frmVelsazaStarter

    Private Sub frmVelsazaStarter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTitle.Text = VARS.PROGRAM_TITLE
        lblMessage.Text = "Ver. " & Application.ProductVersion & "  프로그램을 시작하는 중입니다..."
        Me.Refresh()
    End Sub
End Class
