Imports NControlLibrary

''' <summary>
''' 납부 한 건(Member_Payment.No = Idx)의 과목, 금액, 방법, 일자, 월분을 고친다.
''' </summary>
Public Class frmPaymentModify
    Public MemberCode As String = ""
    ''' <summary>
    ''' Member_Payment.No of the row to edit. The Load handler queries by it, so it must be set
    ''' before the form is shown.
    ''' </summary>
    Public Idx As Integer = 0

    Private Sub frmPaymentModify_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If no row matches, the loop body never runs and every control keeps its designer value.
        For Each r As DataRow In fnMemberTable("SELECT * FROM Member_Payment WHERE No=@No", "@No", Idx).Rows
            txtPriceTitle.Text = r("PriceTitle").ToString
            txtSubject.Text = r("Subject").ToString
            txtPayment.Text = NPASS.FormatComma(r("Payment"))
            cboPayDiv.Text = r("PayDiv").ToString
            txtPayCard.Text = r("PayCard").ToString
            dtpPayDate.Value = CDate(r("PayDate"))
            ' The month picker is moved only when PayYear is positive; Val on the value & "" turns
            ' a null into 0. A stored PayMonth of 0 is raised to 1, because New Date needs a month
            ' from 1 to 12.
            If Val(r("PayYear") & "") > 0 Then dtpPayMonth.Value = New Date(CInt(r("PayYear")), Math.Max(CInt(r("PayMonth")), 1), 1)
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only the amount is validated, and commas are removed for the numeric test.
        If Not IsNumeric(txtPayment.Text.Replace(",", "")) Then MsgBox("납부금액을 입력하세요.", MsgBoxStyle.Exclamation) : txtPayment.Focus() : Exit Sub
        ' PriceTitle is shown but not written back. PayCard is kept only when PayDiv is "카드 결제",
        ' so switching away from card clears the stored card. PayYear and PayMonth always come
        ' from dtpPayMonth, so a row that had no month gets one on save.
        fnMemberExec("UPDATE Member_Payment SET Subject=@Subject, Payment=@Payment, PayDiv=@PayDiv, PayCard=@PayCard, PayDate=@PayDate, " & _
                     "PayYear=@PayYear, PayMonth=@PayMonth WHERE No=@No", "@Subject", txtSubject.Text, "@Payment", NPASS.FormatInteger(txtPayment.Text), _
                     "@PayDiv", cboPayDiv.Text, "@PayCard", IIf(cboPayDiv.Text = "카드 결제", txtPayCard.Text, ""), "@PayDate", dtpPayDate.Value, _
                     "@PayYear", dtpPayMonth.Value.Year, "@PayMonth", dtpPayMonth.Value.Month, "@No", Idx)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
