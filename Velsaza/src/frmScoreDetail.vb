''' <summary>
''' 학원 시험 성적 한 건 (Member_Example, ExampleDiv 1): ExampleIdx의 성적을 보고 고친다.
''' </summary>
Public Class frmScoreDetail
    Public MemberCode As String = ""
    Public ExampleIdx As Integer = 0

    Private Sub frmScoreDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the single Member_Example row whose no equals ExampleIdx; if no row matches, the
        ' loop body never runs and every field keeps its designer value.
        For Each r As DataRow In fnMemberTable("SELECT * FROM Member_Example WHERE no=@no", "@no", ExampleIdx).Rows
            txtExampleName.Text = r("ExampleName").ToString
            dtpExampleDate.Value = CDate(r("ExampleDate"))
            txtTotalScore.Text = r("TotalScore").ToString : txtAvgScore.Text = r("AvgScore").ToString
            txtGrade.Text = r("Grade").ToString : txtRanking.Text = r("Ranking").ToString : txtTotalMember.Text = r("TotalMember").ToString
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtExampleName.Text.Trim.Length = 0 Then MsgBox("시험명을 입력하세요.", MsgBoxStyle.Exclamation) : txtExampleName.Focus() : Exit Sub
        ' Saves through frmMemberScoreSchoolAdd.fnSaveExample with division 1, an empty fourth
        ' argument and the score boxes as raw text. The dialog returns OK only when that call
        ' returns True, so a failed save leaves the form open.
        If frmMemberScoreSchoolAdd.fnSaveExample(MemberCode, ExampleIdx, 1, "", txtExampleName.Text.Trim, dtpExampleDate.Value, txtTotalScore.Text, txtAvgScore.Text, _
                                                 txtGrade.Text, txtRanking.Text, txtTotalMember.Text) Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
