''' <summary>
''' A one-value input dialog: New(caption, initial text, multi-line, maximum length). OK only with
''' some text; GetMessage holds what was typed.
''' </summary>
Public Class frmInputBox

    Public Sub New(ByVal strCaption As String, ByVal strText As String, ByVal blnMultiLine As Boolean, ByVal intMaxLength As Integer)
        InitializeComponent()
        Me.Text = strCaption
        ' The caption is reused in the prompt, followed by the Korean object particle.
        lblCaption.Text = strCaption & "을(를) 입력하세요."
        txtInput.MaxLength = intMaxLength
        txtInput.Text = strText
        If blnMultiLine Then
            txtInput.Multiline = True
            txtInput.Height = 80
            ' Without an AcceptButton, Enter adds a new line instead of pressing OK.
            Me.AcceptButton = Nothing
            ' Moves the buttons and the form down 59 pixels to make room for the 80-pixel box.
            btnOK.Top += 59 : btnCancel.Top += 59 : Me.Height += 59
        End If
    End Sub

    Public ReadOnly Property GetMessage() As String
        Get
            ' The value is trimmed, so input made only of spaces counts as empty and OK refuses
            ' it.
            Return txtInput.Text.Trim
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If GetMessage.Length = 0 Then
            MsgBox(Me.Text & "을(를) 입력하세요.", MsgBoxStyle.Exclamation)
            txtInput.Focus()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
