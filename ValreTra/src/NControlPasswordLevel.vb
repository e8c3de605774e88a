' Rates the text of the TextBox assigned through SetTextBox as one of four levels, shown as an
' image index on lblSafetyHelp. The WithEvents field reruns the rating on each TextChanged.
Imports System.Text.RegularExpressions

Public Class NControlPasswordLevel
    Private WithEvents TargetTextBox As TextBox

    Property SetTextBox() As TextBox
        Get
            Return TargetTextBox
        End Get
        Set(ByVal objTextBox As TextBox)
            TargetTextBox = objTextBox
        End Set
    End Property

    Private Sub TargetTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TargetTextBox.TextChanged
        Call PasswordSafetyLevel()
    End Sub

    Private Sub PasswordSafetyLevel()
        If TargetTextBox.Text.Length = 0 Then
            lblSafetyHelp.ImageIndex = 0
        ElseIf TargetTextBox.Text.Length < 7 Then
            lblSafetyHelp.ImageIndex = 1
        Else
            ' At 7 or more characters, level 3 needs both a digit and a non-word character, e.g.
            ' "abcdefg1" gets 2 and "abcdef1!" gets 3.
            If Regex.IsMatch(TargetTextBox.Text, "[\d]") And Regex.IsMatch(TargetTextBox.Text, "[\W]") Then
                lblSafetyHelp.ImageIndex = 3
            Else
                lblSafetyHelp.ImageIndex = 2
            End If
        End If
    End Sub

End Class
