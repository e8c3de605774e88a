''' <summary>
''' 퇴원 처리: 수강생을 '퇴원'으로 두고 진행 중인 수강 과목을 모두 종료한다. 이미 퇴원한 수강생은
''' 퇴원일과 사유만 고친다.
''' </summary>
Public Class frmMemberRegisterEnd
    Public MemberCode As String = ""
    Dim isEnded As Boolean = False

    Private Sub frmMemberRegisterEnd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        For Each r As DataRow In fnMemberTable("SELECT Name, Status, EndDate, EndMemo FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
            isEnded = (r("Status").ToString = "퇴원")
            If isEnded Then
                If IsDate(r("EndDate")) Then dtpEndDate.Value = CDate(r("EndDate"))
                Dim memo() As String = r("EndMemo").ToString.Split(New String() {" / "}, 2, StringSplitOptions.None)
                cboEndReason.Text = memo(0)
                If memo.Length > 1 Then txtEndMemo.Text = memo(1)
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboEndReason.Text.Trim.Length = 0 Then MsgBox("퇴원사유를 입력하세요.", MsgBoxStyle.Exclamation) : cboEndReason.Focus() : Exit Sub
        Dim strMemo As String = cboEndReason.Text.Trim & IIf(txtEndMemo.Text.Trim.Length > 0, " / " & txtEndMemo.Text.Trim, "")
        fnMemberExec("UPDATE Member SET Status='퇴원', EndDate=@EndDate, EndMemo=@EndMemo WHERE Code=@Code", _
                     "@EndDate", dtpEndDate.Value.Date, "@EndMemo", strMemo, "@Code", MemberCode)
        If Not isEnded Then
            fnMemberExec("UPDATE Member_Subject SET Status='종료', EndDate=@EndDate, EndMemo=@EndMemo WHERE Code=@Code AND Status IN ('정상', '연기')", _
                         "@EndDate", dtpEndDate.Value.Date, "@EndMemo", cboEndReason.Text.Trim, "@Code", MemberCode)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
