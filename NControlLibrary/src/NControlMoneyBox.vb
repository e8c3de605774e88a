''' <summary>
''' An amount of money in won: digits only, shown with thousands commas; MoneyValue is the number.
''' </summary>
Public Class NControlMoneyBox

    Public Property MoneyValue() As Integer
        Get
            Dim strDigits As String = txtMoney.Text.Replace(",", "")
            If strDigits.Length = 0 OrElse Not IsNumeric(strDigits) Then Return 0
            Return CInt(strDigits)
        End Get
        Set(ByVal value As Integer)
            txtMoney.Text = NPASS.FormatComma(value.ToString)
        End Set
    End Property

    Private Sub txtMoney_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMoney.KeyPress
        ' Digits and Backspace only.
        If Not Char.IsDigit(e.KeyChar) And AscW(e.KeyChar) <> 8 Then e.Handled = True
    End Sub

    Private Sub txtMoney_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMoney.TextChanged
        ' Re-format as the user types, keeping the caret the same distance from the end.
        Dim strFormatted As String = NPASS.FormatComma(MoneyValue.ToString)
        If txtMoney.Text <> strFormatted Then
            Dim intFromEnd As Integer = txtMoney.Text.Length - txtMoney.SelectionStart
            txtMoney.Text = strFormatted
            txtMoney.SelectionStart = Math.Max(0, strFormatted.Length - intFromEnd)
        End If
    End Sub
End Class
