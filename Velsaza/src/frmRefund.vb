Imports NControlLibrary

''' <summary>
''' 환불: 납부(Idx)에 대해 '환불' 행을 음수 금액으로 남긴다. IsEditMode 1이면 Idx가 환불 행이고
''' 그 금액, 방법, 일자, 사유를 고친다.
''' </summary>
Public Class frmRefund
    Public Idx As Integer = 0
    Public IsEditMode As Integer = 0
    Dim MemberCode As String = ""
    ''' <summary>
    ''' Filled only in new-refund mode and used by btnOK as the upper limit. In edit mode it stays
    ''' 0.
    ''' </summary>
    Dim PaidAmount As Integer = 0

    Private Sub frmRefund_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboPayDiv.SelectedIndex = 0
        For Each r As DataRow In fnMemberTable("SELECT * FROM Member_Payment WHERE No=@No", "@No", Idx).Rows
            MemberCode = r("Code").ToString
            If IsEditMode = 1 Then
                txtSubject.Text = r("RefundSubject").ToString
                ' Refund rows store negative amounts, so Abs shows them positive. btnOK negates
                ' the amount again before saving.
                txtRefund.Text = NPASS.FormatComma(Math.Abs(CInt(r("Payment"))))
                cboPayDiv.Text = r("PayDiv").ToString
                dtpRefundDate.Value = CDate(r("PayDate"))
                txtMemo.Text = r("Promotion").ToString
            Else
                ' When Subject is empty, PriceTitle is shown instead.
                txtSubject.Text = IIf(r("Subject").ToString.Length > 0, r("Subject").ToString, r("PriceTitle").ToString)
                PaidAmount = CInt(r("Payment"))
                txtPayment.Text = NPASS.FormatComma(PaidAmount)
                ' The refund amount starts as the full paid amount.
                txtRefund.Text = txtPayment.Text
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Commas are stripped before IsNumeric, and an amount of zero or less is refused.
        If Not IsNumeric(txtRefund.Text.Replace(",", "")) OrElse NPASS.FormatInteger(txtRefund.Text) <= 0 Then
            MsgBox("환불금액을 입력하세요.", MsgBoxStyle.Exclamation) : txtRefund.Focus() : Exit Sub
        End If
        Dim refund As Integer = NPASS.FormatInteger(txtRefund.Text)
        ' The limit is checked only for new refunds. An edited refund can be any positive amount.
        If IsEditMode <> 1 AndAlso refund > PaidAmount Then MsgBox("환불금액이 납부금액보다 많습니다.", MsgBoxStyle.Exclamation) : txtRefund.Focus() : Exit Sub
        If IsEditMode = 1 Then
            fnMemberExec("UPDATE Member_Payment SET Payment=@Payment, PayDiv=@PayDiv, PayDate=@PayDate, Promotion=@Memo WHERE No=@No", _
                         "@Payment", -refund, "@PayDiv", cboPayDiv.Text, "@PayDate", dtpRefundDate.Value, "@Memo", txtMemo.Text, "@No", Idx)
        Else
            ' INSERT…SELECT copies Code, Jumin and SubjectIdx from the paid row and stores that
            ' row's No as RefundIdx, which ties the refund to its payment. PriceTitle is fixed to
            ' 환불 and the amount goes in negative, so refunding 30,000 stores -30,000. If No
            ' matches no row, nothing is inserted, yet the form still logs and returns OK.
            fnMemberExec("INSERT INTO Member_Payment(Code, Jumin, PriceTitle, Subject, RefundSubject, RefundIdx, PayDiv, PayCard, Payment, PayYear, PayMonth, PayDate, " & _
                         "StartDate, EndDate, Promotion, CmsIdx, IsCashReceipt, CashReceiptNum, SubjectIdx, UserID, RegDate) " & _
                         "SELECT Code, Jumin, '환불', '', @RefundSubject, No, @PayDiv, '', @Payment, YEAR(@PayDate), MONTH(@PayDate), @PayDate, '', '', @Memo, 0, 0, 0, SubjectIdx, @UserID, GETDATE() " & _
                         "FROM Member_Payment WHERE No=@No", "@RefundSubject", txtSubject.Text, "@PayDiv", cboPayDiv.Text, "@Payment", -refund, _
                         "@PayDate", dtpRefundDate.Value, "@Memo", txtMemo.Text, "@UserID", VARS.LOGIN_USER_ID, "@No", Idx)
            fnAddWorking("환불(" & MemberCode & "/" & refund & "원)")
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
