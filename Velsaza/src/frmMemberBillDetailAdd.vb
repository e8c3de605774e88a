' A dialog for entering one bill detail item: a name, an amount and a division choice, where only
' the first choice enables the pay year, month and date range fields. OK sets the dialog result
' only once the name and amount pass their checks. The amount box goes through NPASS.FormatInteger
' on focus and NPASS.FormatComma on leave, and only key presses that could form a number reach it.
Imports NControlLibrary

Public Class frmMemberBillDetailAdd

    Private Sub frmMemberBillDetailAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Moving from -1 to 0 raises SelectedIndexChanged, so the period fields get their enabled
        ' state on load.
        If Me.cboOptionDiv.SelectedIndex = -1 Then Me.cboOptionDiv.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.txtOptionName.Text.Trim.Length = 0 Then
            MsgBox("항목명을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The field starts as "0", so an amount never typed is refused here, as is any text
        ' that is not a number.
        If Me.txtPrice.Text = "0" OrElse Not IsNumeric(Me.txtPrice.Text) Then
            MsgBox("청구금액을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' On a form shown modally, setting DialogResult closes it with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cboOptionDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOptionDiv.SelectedIndexChanged
        ' Any choice other than the first disables the year, month and date fields.
        If Me.cboOptionDiv.SelectedIndex = 0 Then
            Me.txtPayYear.Enabled = True
            Me.txtPayMonth.Enabled = True
            Me.dtpStartDate.Enabled = True
            Me.dtpEndDate.Enabled = True
        Else
            Me.txtPayYear.Enabled = False
            Me.txtPayMonth.Enabled = False
            Me.dtpStartDate.Enabled = False
            Me.dtpEndDate.Enabled = False
        End If
    End Sub

#Region " Restrict data entry to numeric data "
    Private Sub OnlyNumber(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayMonth.KeyPress, txtPayYear.KeyPress
        ' Backspace, Delete (127) and Enter pass through; any other non-digit is dropped by
        ' setting Handled.
        If e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = ChrW(127) Then
        ElseIf e.KeyChar = ChrW(Keys.Return) Then
        Else
            If Char.IsNumber(e.KeyChar) = False Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub OnlyNumber2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrice.KeyPress
        ' A minus sign is allowed in any position, so a misplaced one is caught only by the
        ' IsNumeric check on OK.
        If e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = ChrW(127) Or e.KeyChar = "-" Then
        ElseIf e.KeyChar = ChrW(Keys.Return) Then
        Else
            If Char.IsNumber(e.KeyChar) = False Then
                e.Handled = True
            End If
        End If
    End Sub
#End Region

    Private Sub txtPrice_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.GotFocus
        Me.txtPrice.Text = NPASS.FormatInteger(Me.txtPrice.Text)
    End Sub

    Private Sub txtPrice_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        Me.txtPrice.Text = NPASS.FormatComma(Me.txtPrice.Text)
    End Sub

End Class
