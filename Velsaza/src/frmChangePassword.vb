Imports System.Data.SqlClient
Public Class frmChangePassword
    Inherits System.Windows.Forms.Form


#Region "DB:: 연결 설정/종료"
    ''' <summary>
    ''' Shared by every OK click; the connection is opened in the click handler and closed in its
    ''' Finally block.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
#End Region

    Private Sub frmChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call COMMONFUNCTION.fnAddWorking("[실행] 비밀번호 변경")
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' 비밀번호 Check

        If txtOldPwd.Text.Length = 0 Then
            MsgBox("비밀번호를 입력하세요.", MsgBoxStyle.Exclamation)
            Me.txtOldPwd.Focus()
            Exit Sub
        End If
        If txtNewPwd.Text.Length = 0 Then
            MsgBox("변경할 비밀번호를 입력하세요.", MsgBoxStyle.Exclamation)
            Me.txtNewPwd.Focus()
            Exit Sub
        End If
        If txtNewPwd2.Text.Length = 0 Then
            MsgBox("변경할 비밀번호 확인을 입력하세요.", MsgBoxStyle.Exclamation)
            Me.txtNewPwd2.Focus()
            Exit Sub
        End If
        If txtNewPwd.Text.Length < 6 Then
            MsgBox("변경할 비밀번호는 6자 이상 입력하여야 합니다.", MsgBoxStyle.Exclamation)
            Me.txtNewPwd.Focus()
            Exit Sub
        End If
        ' String.Compare returns 0 for equal strings, which converts to False, so any difference,
        ' including case, enters this branch.
        If String.Compare(txtNewPwd.Text, txtNewPwd2.Text) Then
            MsgBox("두개의 비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            Me.txtNewPwd.Text = ""
            Me.txtNewPwd2.Text = ""
            Me.txtNewPwd.Focus()
            Exit Sub
        End If

        ' Change Password

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandText = "SELECT COUNT(*) FROM Velsaza..Admin WHERE id=@id AND pw=@oldpw "
                With .Parameters
                    ' The command is reused for both queries, so earlier parameters must be
                    ' cleared first.
                    .Clear()
                    .Add("@id", SqlDbType.VarChar).Value = txtID.Text
                    .Add("@oldpw", SqlDbType.VarChar).Value = txtOldPwd.Text
                End With
                ' A count of 0 means no row matches the id and old password; Exit Sub still runs
                ' Finally, and DialogResult is not set to OK.
                If .ExecuteScalar = 0 Then
                    MsgBox("비밀번호가 틀렸습니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' The update filters by id only, relying on the old-password check above.
                .CommandText = "UPDATE Velsaza..Admin SET pw=@pw WHERE id=@id "
                With .Parameters
                    .Clear()
                    .Add("@id", SqlDbType.VarChar).Value = txtID.Text
                    .Add("@pw", SqlDbType.VarChar).Value = txtNewPwd.Text
                End With
                .ExecuteNonQuery()

                ' When the form is shown with ShowDialog, this closes it and returns OK to the
                ' caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End With
        Catch ex As Exception
            ' DialogResult is not set to OK on this path, so the caller does not see a successful
            ' change.
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Exit Sub
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


End Class
