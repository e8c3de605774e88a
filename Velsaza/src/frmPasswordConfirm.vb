Imports System.Data.SqlClient

''' <summary>
''' Asks a secret board post's password: OK only when it matches the post's (Aca_Board_Article).
''' </summary>
Public Class frmPasswordConfirm
    Private intArticleIdx As Integer

    Public Sub New(ByVal ArticleIdx As Integer)
        InitializeComponent()
        intArticleIdx = ArticleIdx
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Dim isMatch As Boolean = False
        Try
            conn.Open()
            cmd.CommandText = "SELECT COUNT(*) FROM Aca_Board_Article WHERE ArticleIdx=@ArticleIdx AND Password=@Password"
            cmd.Parameters.Add("@ArticleIdx", SqlDbType.Int).Value = intArticleIdx
            cmd.Parameters.Add("@Password", SqlDbType.VarChar).Value = txtPassword.Text
            ' A match means at least one row has both this index and the typed password; if the
            ' query fails, isMatch stays False, so the error report is followed by the mismatch
            ' message.
            isMatch = CInt(cmd.ExecuteScalar) > 0
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            conn.Close()
        End Try
        ' On a match, DialogResult OK closes the modal dialog; otherwise it stays open with the
        ' field cleared and focused for another try.
        If isMatch Then
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox("비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub
End Class
