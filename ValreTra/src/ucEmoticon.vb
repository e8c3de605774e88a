''' <summary>
''' Shows a titled message and raises SmsSelect with the message text when the title box is clicked;
''' both properties read and write the text boxes directly.
''' </summary>
Public Class ucEmoticon
    Public Event SmsSelect(ByVal MsgText As String)
    Private Sub txtTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.Click
        RaiseEvent SmsSelect(Me.txtSms.Text)
    End Sub

    Public Property fnGetMessage() As String
        Get
            Return Me.txtSms.Text
        End Get
        Set(ByVal Value As String)
            Me.txtSms.Text = Value
        End Set
    End Property
    Public Property fnGetTitle() As String
        Get
            Return Me.txtTitle.Text
        End Get
        Set(ByVal Value As String)
            Me.txtTitle.Text = Value
        End Set
    End Property
End Class
