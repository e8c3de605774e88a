Imports System.Data.SqlClient

''' <summary>
''' Writes a note to a staff member (Board_Message). ToID / ToNickname preset the receiver (a
''' reply from frmReadMessage); otherwise the receiver is chosen from the academy's users.
''' </summary>
Public Class frmSendMessage
    ''' <summary>
    ''' When set, ToID picks the receiver on load. ToNickname is used only if that ID is not among
    ''' the listed users.
    ''' </summary>
    Public ToID As String = ""
    Public ToNickname As String = ""

    Private Sub frmSendMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' Lists every user except the one logged in. Each item carries id as CodeData and name
            ' as CodeData2, which btnOK stores as to_id and to_nickname.
            cmd.CommandText = "SELECT id, name FROM Users WHERE id<>@id ORDER BY name"
            cmd.Parameters.Add("@id", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
            Using dr As SqlDataReader = cmd.ExecuteReader
                While dr.Read
                    cboTo.Items.Add(New VARS.clsMyList(dr("name").ToString & "(" & dr("id").ToString & ")", dr("id").ToString, dr("name").ToString))
                End While
            End Using
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            conn.Close()
        End Try
        If ToID.Length > 0 Then
            Dim found As Boolean = False
            For i As Integer = 0 To cboTo.Items.Count - 1
                ' The loop does not stop at a match, so if ids repeat, the last matching item
                ' stays selected.
                If CType(cboTo.Items(i), VARS.clsMyList).CodeData = ToID Then cboTo.SelectedIndex = i : found = True
            Next
            ' A receiver missing from the list, such as the logged-in user whom the query
            ' excludes, is added as an extra item and selected. Items.Add returns the new item's
            ' index.
            If Not found Then cboTo.SelectedIndex = cboTo.Items.Add(New VARS.clsMyList(ToNickname & "(" & ToID & ")", ToID, ToNickname))
        ElseIf cboTo.Items.Count > 0 Then
            ' Without a preset, the first user by name is selected. An empty list leaves nothing
            ' selected, and btnOK then refuses to send.
            cboTo.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboTo.SelectedItem Is Nothing Then
            MsgBox("받는 사람을 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If txtMessage.Text.Trim.Length = 0 Then
            MsgBox("보낼 내용을 입력하세요.", MsgBoxStyle.Exclamation) : txtMessage.Focus() : Exit Sub
        End If
        Dim target As VARS.clsMyList = CType(cboTo.SelectedItem, VARS.clsMyList)
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' b_read starts at 0 and regdate takes the database server's clock.
            cmd.CommandText = "INSERT INTO Board_Message(to_id, to_nickname, from_id, from_nickname, b_message, b_read, regdate) " & _
                              "VALUES(@to_id, @to_nickname, @from_id, @from_nickname, @b_message, 0, GETDATE())"
            With cmd.Parameters
                .Add("@to_id", SqlDbType.VarChar).Value = target.CodeData
                .Add("@to_nickname", SqlDbType.VarChar).Value = target.CodeData2
                .Add("@from_id", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@from_nickname", SqlDbType.VarChar).Value = VARS.LOGIN_USER_NAME
                ' The message is stored untrimmed; Trim is used only for the emptiness check.
                .Add("@b_message", SqlDbType.VarChar).Value = txtMessage.Text
            End With
            cmd.ExecuteNonQuery()
            COMMONFUNCTION.fnAddWorking("쪽지 보내기(" & target.CodeData & ")")
            COMMONFUNCTION.ShowMsg("쪽지를 보냈습니다.", MsgStyle.Success)
            ' OK tells the caller the note was saved. On an error the catch runs instead and the
            ' form stays open.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            conn.Close()
        End Try
    End Sub
End Class
