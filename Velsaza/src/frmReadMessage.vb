' Shows one stored note, picked by its row number, and marks it read when the logged-in user is
' its recipient. It also lets the user reply to the note or delete it. The caller must set idx
' before the form loads. The Load handler copies the sender and recipient fields from the row, and
' the reply and delete handlers reuse those fields. All database work shares one connection and
' one command object, so each use clears the parameters and closes the connection in a Finally
' block.
#Region " Imports "

Imports System.Data.SqlClient

#End Region

Public Class frmReadMessage

#Region " DB Connection String "

    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

#End Region

    ''' <summary>
    ''' Row number of the note. The read query, the read-mark update and both deletions all key on
    ''' this value.
    ''' </summary>
    Public idx As Integer = 0

    Public FromID As String = ""
    Public FromNickname As String = ""
    Public ToID As String = ""
    Public ToNickname As String = ""

    Private Sub frmSendMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts True so that a missing row can never trigger the read-mark update.
        Dim Is_Read As Boolean = True

        Try
            If strConn.State = ConnectionState.Closed Then strConn.Open()

            cmdSQL.CommandText = "SELECT to_id, to_nickname, from_id, from_nickname, b_message, b_read, regdate " & _
                                 "FROM Board_Message " & _
                                 "WHERE no=@idx "
            With cmdSQL.Parameters
                ' The command is shared with RemoveMemo, so clearing first leaves exactly one @idx
                ' parameter.
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    FromID = CStr(dr.Item("from_id"))
                    FromNickname = CStr(dr.Item("from_nickname"))
                    ToID = CStr(dr.Item("to_id"))
                    ToNickname = CStr(dr.Item("to_nickname"))

                    Me.Text = FromNickname & "님의 쪽지"
                    ' "HH" is a 24-hour clock, so 14:05 shows as 14:05.
                    Me.txtFromID.Text = FromNickname & "<" & FromID & "> (" & Format(CDate(dr.Item("regdate")), "yy-MM-dd HH:mm") & ")"
                    Me.txtToID.Text = ToNickname & "<" & ToID & ">"
                    Me.txtMemo.Text = CStr(dr.Item("b_message"))
                    Is_Read = CBool(dr.Item("b_read"))

                    ' When the current user wrote this note, there is nobody to reply to, so the
                    ' reply button is disabled.
                    If FromID = LOGIN_USER_ID Then
                        btnOK.Enabled = False
                    End If
                End While
            End If
            ' The reader must be closed before the same connection can run the UPDATE below.
            dr.Close()

            ' Only the recipient's first view sets b_read and stamps b_readdate. The UPDATE reuses
            ' the @idx parameter still attached to the command.
            If ToID = LOGIN_USER_ID AndAlso Is_Read = False Then
                cmdSQL.CommandText = "UPDATE Board_Message SET b_read=1, b_readdate=GETDATE() " & _
                                     "WHERE no=@idx "
                cmdSQL.ExecuteNonQuery()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call Reply()
    End Sub

    Private Sub Reply()

        Try
            Dim frm As New frmSendMessage

            ' The reply is addressed to the original sender, so the sender fields become the new
            ' recipient.
            frm.ToID = FromID
            frm.ToNickname = FromNickname

            frm.Show()
            Me.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            ' The recipient sets to_del. Anyone else viewing the note, such as its sender, sets
            ' from_del.
            If ToID = LOGIN_USER_ID Then
                Call RemoveMemo(idx, True)
            Else
                Call RemoveMemo(idx, False)
            End If

            Me.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the note on one side: the receiver's (asReceiver) or the sender's copy. The row goes
    ''' once both sides have deleted it.
    ''' </summary>
    Private Sub RemoveMemo(ByVal intIdx As Integer, ByVal asReceiver As Boolean)
        Try
            ' Answering No exits before the connection opens, but Finally still calls Close.
            If MsgBox("쪽지를 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            strConn.Open()
            ' Both statements run in one batch, so the flag is set before the DELETE checks it.
            ' For example, the receiver deleting first gives to_del=1 and from_del=0, and the row
            ' is kept. When the sender deletes later, both flags are 1 and the row is removed.
            cmdSQL.CommandText = IIf(asReceiver, "UPDATE Board_Message SET to_del=1 WHERE no=@idx ", "UPDATE Board_Message SET from_del=1 WHERE no=@idx ") & _
                                 "; DELETE FROM Board_Message WHERE no=@idx AND to_del=1 AND from_del=1 "
            With cmdSQL.Parameters
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = intIdx
            End With
            cmdSQL.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub
End Class
