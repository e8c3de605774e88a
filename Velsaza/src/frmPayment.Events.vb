Imports NControlLibrary
Imports NControlLibrary.NPASS

' 수납: 현금영수증, 납부일/CMS 출금일, 목록 선택, 금액 칸
Partial Public Class frmPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 현금영수증을 켜면 발행 정보(식별번호, 거래 일시, 알림 SMS)를 받는다. 취소하면 다시 끈다.
    ''' </summary>
    Private Sub chkCashReceipt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCashReceipt.CheckedChanged
        ' Unticking clears every receipt value, so nothing from an earlier issue stays behind.
        If chkCashReceipt.Checked = False Then
            CashTaxIdentity = "" : AccountDate = "" : AccountTime = "" : CashTaxSms = False
            Exit Sub
        End If
        Dim frm As New frmCashReceiptAdd
        frm.MemberCode = MemberCode
        ' Cancelling unticks the box, which runs this handler again and clears the values through
        ' the branch above. The time is kept without separators, so 9:05:07 PM becomes "210507".
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            CashTaxIdentity = frm.cboCheckNumber.Text
            AccountDate = frm.dtpAccountDate.Value.ToString("yyyyMMdd")
            AccountTime = frm.dtpAccountTime.Value.ToString("HHmmss")
            CashTaxSms = frm.chkSmsAlert.Checked
        Else
            chkCashReceipt.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' CMS 출금일은 출금 가능한 날로 맞춘다(btnOK가 다른 날을 거절한다).
    ''' </summary>
    Private Sub dtpCmsPayDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpCmsPayDate.ValueChanged
        ' When the picked day is not a withdrawal day, the picker moves to the day fnCreateJobDate
        ' returns, which raises this event once more for the new value.
        Dim dtJob As Date = CMSFUNCTION.fnCreateJobDate(dtpCmsPayDate.Value, False)
        If dtJob.Date <> dtpCmsPayDate.Value.Date Then dtpCmsPayDate.Value = dtJob
    End Sub

    Private Sub dtpPaydate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPaydate.ValueChanged
        ' With CMS, the withdrawal date follows the payment date, moved by fnCreateJobDate.
        isDateChange = True
        If IS_CMS Then dtpCmsPayDate.Value = CMSFUNCTION.fnCreateJobDate(dtpPaydate.Value, False)
    End Sub

    Private Sub lvUncollect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvUncollect.SelectedIndexChanged
        UpdateListMoney()
    End Sub

    ''' <summary>
    ''' 두 번 누른 줄의 금액을 고친다(할인 금액으로 남는다).
    ''' </summary>
    Private Sub lvUncollect_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvUncollect.DoubleClick
        If lvUncollect.SelectedItems.Count = 0 Then Exit Sub
        Dim itm As ListViewItem = lvUncollect.SelectedItems(0)
        ' Empty input, which Cancel also gives, leaves the row unchanged.
        Dim strValue As String = InputBox("납부할 금액을 입력하세요.", itm.SubItems(1).Text, NPASS.FormatInteger(itm.SubItems(3).Text))
        If strValue.Length = 0 Then Exit Sub
        If Not IsNumeric(strValue.Replace(",", "")) Then MsgBox("금액을 숫자로 입력하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim newValue As Integer = CInt(strValue.Replace(",", ""))
        itm.SubItems(3).Text = NPASS.FormatComma(newValue)
        ' Cell 12 keeps the cut from the plain amount in cell 11: 100,000 entered as 80,000 gives
        ' "20000" here and "80,000" in cell 3. The row is ticked so UpdateListMoney counts the new
        ' amount.
        itm.SubItems(12).Text = (CInt(Val(itm.SubItems(11).Text)) - newValue).ToString
        itm.SubItems(10).Text = "0"
        itm.Checked = True
        UpdateListMoney()
    End Sub

    ''' <summary>
    ''' Control characters are let through so Backspace still works; commas cannot be typed, and the
    ''' Leave handler adds them.
    ''' </summary>
    Private Sub txtPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        txtPriceBook.KeyPress, txtPriceEtc.KeyPress, txtPriceExam.KeyPress, txtPriceSubject.KeyPress, txtPriceTool.KeyPress, txtUncollect.KeyPress
        ' 숫자와 지우기만 받는다.
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub

    Private Sub txtPriceSubject_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceSubject.GotFocus, txtPriceBook.GotFocus
        ' Shows the number without commas while it is edited.
        CType(sender, TextBox).Text = FormatInteger(CType(sender, TextBox).Text)
    End Sub

    Private Sub txtPriceSubject_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceSubject.Leave, txtPriceBook.Leave
        ' Commas come back on leaving, and the totals are recomputed from the new value.
        CType(sender, TextBox).Text = FormatComma(CType(sender, TextBox).Text)
        UpdateMoney()
    End Sub

    Private Sub btnHelpPageView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelpPageView.Click
        fnViewWebPage("http://vendor-soft.example/web/faq/view_faq")
    End Sub

End Class
