Imports NControlLibrary

''' <summary>
''' 출입 카드 보증금 납부: Member.EduregDeposit에 넣고 입출금 내역(Income)에 수입으로 남긴다.
''' </summary>
Public Class frmMemberCardDepositPay
    ''' <summary>
    ''' Student whose deposit is set. The name looked up on load is shown and also goes into the
    ''' income memo.
    ''' </summary>
    Public MemberCode As String = ""

    Private Sub frmMemberCardDepositPay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        For Each r As DataRow In fnMemberTable("SELECT Name FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
        Next
        cboPayDiv.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Rejects text that is not numeric once commas are removed, and amounts of zero or less.
        ' "30,000" passes as 30000; "0" or "abc" is refused.
        If Not IsNumeric(txtDeposit.Text.Replace(",", "")) OrElse NPASS.FormatInteger(txtDeposit.Text) <= 0 Then
            MsgBox("보증금을 입력하세요.", MsgBoxStyle.Exclamation) : txtDeposit.Focus() : Exit Sub
        End If
        Dim deposit As Integer = NPASS.FormatInteger(txtDeposit.Text)
        ' Overwrites the stored deposit with this amount rather than adding to it.
        fnMemberExec("UPDATE Member SET EduregDeposit=@Deposit WHERE Code=@Code", "@Deposit", deposit, "@Code", MemberCode)
        ' Also records an income row for the same amount. The memo carries name, code and pay
        ' method, dated by dtpPayDate.
        fnMemberExec("INSERT INTO Income(Incomediv, Incometitle, Incomeprice, expenseprice, memo, regdate) VALUES('수입', '보증금 납부', @Price, 0, @Memo, @RegDate)", _
                     "@Price", deposit, "@Memo", txtName.Text & "(" & MemberCode & ")학생의 보증금 납부(" & cboPayDiv.Text & ")", "@RegDate", dtpPayDate.Value)
        ' OK is set only after both statements have been issued.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
