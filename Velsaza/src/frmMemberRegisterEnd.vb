''' <summary>
''' 퇴원 처리: 수강생을 '퇴원'으로 두고 진행 중인 수강 과목을 모두 종료한다. 이미 퇴원한 수강생은
''' 퇴원일과 사유만 고친다.
''' </summary>
Public Class frmMemberRegisterEnd
    Public MemberCode As String = ""
    ''' <summary>
    ''' Load sets this from the member's status, and btnOK reads it to decide whether enrollments
    ''' are also closed.
    ''' </summary>
    Dim isEnded As Boolean = False

    Private Sub frmMemberRegisterEnd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        ' Reasons used before are offered again, and Contains skips any reason already in the
        ' list.
        For Each r As DataRow In fnMemberTable("SELECT DISTINCT EndReason FROM Member WHERE EndReason<>'' ORDER BY EndReason").Rows
            If Not cboEndReason.Items.Contains(r("EndReason").ToString) Then cboEndReason.Items.Add(r("EndReason").ToString)
        Next
        For Each r As DataRow In fnMemberTable("SELECT Name, Status, EndDate, EndReason, EndMemo FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
            ' Status '퇴교' marks a member who has already ended, so their date, reason and memo are
            ' shown for correction.
            isEnded = (r("Status").ToString = "퇴교")
            If isEnded Then
                If IsDate(r("EndDate")) Then dtpEndDate.Value = CDate(r("EndDate"))
                cboEndReason.Text = r("EndReason").ToString
                txtEndMemo.Text = r("EndMemo").ToString
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A reason is required before anything is written.
        If cboEndReason.Text.Trim.Length = 0 Then MsgBox("퇴원사유를 입력하세요.", MsgBoxStyle.Exclamation) : cboEndReason.Focus() : Exit Sub
        fnMemberExec("UPDATE Member SET Status='퇴교', EndDate=@EndDate, EndReason=@EndReason, EndMemo=@EndMemo WHERE Code=@Code", _
                     "@EndDate", dtpEndDate.Value.Date, "@EndReason", cboEndReason.Text.Trim, "@EndMemo", txtEndMemo.Text.Trim, "@Code", MemberCode)
        If Not isEnded Then
            ' This runs only on the first ending. Every enrollment with status '정상' or '연기'
            ' becomes '종료' with the same date, and the reason goes into its EndMemo.
            fnMemberExec("UPDATE Member_Subject SET Status='종료', EndDate=@EndDate, EndMemo=@EndMemo WHERE Code=@Code AND Status IN ('정상', '연기')", _
                         "@EndDate", dtpEndDate.Value.Date, "@EndMemo", cboEndReason.Text.Trim, "@Code", MemberCode)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
