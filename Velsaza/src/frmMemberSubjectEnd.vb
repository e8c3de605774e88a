''' <summary>
''' 수강 과목 종료(idx: Member_Subject.No). 이미 종료된 과목은 종료일과 사유만 고친다.
''' 진행 중인 과목이 남지 않으면 수강생을 '미등록'으로 둔다.
''' </summary>
Public Class frmMemberSubjectEnd
    Public MemberCode As String = ""
    Public idx As Integer = 0
    ''' <summary>
    ''' Records whether the enrolment was already '종료' when loaded. btnOK uses it to skip the
    ''' student status check.
    ''' </summary>
    Dim isEnded As Boolean = False

    Private Sub frmMemberSubjectEnd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the form from the row whose No equals idx. If no row matches, every control keeps
        ' its default.
        For Each r As DataRow In fnMemberTable("SELECT Subject, Status, EndDate, EndMemo FROM Member_Subject WHERE No=@No", "@No", idx).Rows
            txtSubject.Text = r("Subject").ToString
            isEnded = (r("Status").ToString = "종료")
            If isEnded Then
                If IsDate(r("EndDate")) Then dtpEndDate.Value = CDate(r("EndDate"))
                cboEndMemo.Text = r("EndMemo").ToString
                ' For an enrolment that was already ended, the checkbox is disabled. Its state as
                ' loaded then decides whether Uncollect is reset.
                chkUncollectInit.Enabled = False
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' ", Uncollect=0" is appended to the SQL only when the checkbox is checked.
        fnMemberExec("UPDATE Member_Subject SET Status='종료', EndDate=@EndDate, EndMemo=@EndMemo" & IIf(chkUncollectInit.Checked, ", Uncollect=0", "") & " WHERE No=@No", _
                     "@EndDate", dtpEndDate.Value.Date, "@EndMemo", cboEndMemo.Text, "@No", idx)
        If Not isEnded Then
            ' Runs only when this form newly ends an enrolment. The student is changed only if
            ' currently '정상' and no '정상' enrolment remains.
            fnMemberExec("UPDATE Member SET Status='미등록' WHERE Code=@Code AND Status='정상' " & _
                         "AND NOT EXISTS (SELECT 1 FROM Member_Subject WHERE Code=@Code AND Status='정상')", "@Code", MemberCode)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
