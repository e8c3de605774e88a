''' <summary>
''' The small notice window behind DF.fnShowMsg and the programs' ShowMsg: one shared instance is
''' shown with a message and hides itself after AutoClose seconds (0 keeps it up until Hide).
''' </summary>
Public Class frmMessageBox

    Enum MessageList
        MsgNewAdd
        MsgSave
        MsgModify
        MsgRemove
        MsgElse = 10
    End Enum

    Dim intAutoClose As Integer = 0
    Dim intElapsed As Integer = 0
    Dim enMessageType As MessageList = MessageList.MsgElse

    Public Property AutoClose() As Integer
        Get
            Return intAutoClose
        End Get
        Set(ByVal value As Integer)
            intAutoClose = value
            intElapsed = 0
            tmrAutoClose.Enabled = Me.Visible AndAlso value > 0
        End Set
    End Property

    ''' <summary>
    ''' The four fixed types write their own text; MsgElse leaves txtMessage as the caller set it.
    ''' </summary>
    Public Property MessageType() As MessageList
        Get
            Return enMessageType
        End Get
        Set(ByVal value As MessageList)
            enMessageType = value
            Select Case value
                Case MessageList.MsgNewAdd
                    txtMessage.Text = "새로 등록되었습니다."
                Case MessageList.MsgSave
                    txtMessage.Text = "저장되었습니다."
                Case MessageList.MsgModify
                    txtMessage.Text = "수정되었습니다."
                Case MessageList.MsgRemove
                    txtMessage.Text = "삭제되었습니다."
            End Select
        End Set
    End Property

    Private Sub frmMessageBox_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        tmrAutoClose.Stop()
        intElapsed = 0
        If Me.Visible AndAlso intAutoClose > 0 Then tmrAutoClose.Start()
    End Sub

    Private Sub tmrAutoClose_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAutoClose.Tick
        intElapsed += 1
        If intElapsed >= intAutoClose Then Me.Hide()
    End Sub

    ''' <summary>
    ''' Closing by the title bar only hides the window, so the shared instance can be shown again.
    ''' </summary>
    Private Sub frmMessageBox_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
