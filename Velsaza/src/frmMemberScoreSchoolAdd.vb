''' <summary>
''' 학교 성적 한 건 (Member_Example, ExampleDiv 0). ExampleCode가 있으면 그 행을 고친다.
''' </summary>
Public Class frmMemberScoreSchoolAdd
    Public MemberCode As String = ""
    ''' <summary>
    ''' 0 means a new row is inserted. A positive value is the no of the row to edit.
    ''' </summary>
    Public ExampleCode As Integer = 0

    Private Sub frmMemberScoreSchoolAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults to the first school entry when nothing is selected.
        If cboExampleSchool.SelectedIndex < 0 Then cboExampleSchool.SelectedIndex = 0
        If ExampleCode > 0 Then
            For Each r As DataRow In fnMemberTable("SELECT * FROM Member_Example WHERE no=@no", "@no", ExampleCode).Rows
                cboExampleSchool.Text = r("ExampleSchool").ToString
                txtExampleName.Text = r("ExampleName").ToString
                dtpExampleDate.Value = CDate(r("ExampleDate"))
                txtTotalScore.Text = r("TotalScore").ToString : txtAvgScore.Text = r("AvgScore").ToString
                txtGrade.Text = r("Grade").ToString : txtRanking.Text = r("Ranking").ToString : txtTotalMember.Text = r("TotalMember").ToString
            Next
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtExampleName.Text.Trim.Length = 0 Then MsgBox("시험명을 입력하세요.", MsgBoxStyle.Exclamation) : txtExampleName.Focus() : Exit Sub
        ' ExampleDiv 0 is passed for this form. The dialog closes with OK only when the save
        ' reports success.
        If fnSaveExample(MemberCode, ExampleCode, 0, cboExampleSchool.Text, txtExampleName.Text.Trim, dtpExampleDate.Value, txtTotalScore.Text, txtAvgScore.Text, _
                         txtGrade.Text, txtRanking.Text, txtTotalMember.Text) Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Member_Example 저장 (frmScoreDetail도 쓴다). 점수 칸은 숫자만 받는다.
    ''' </summary>
    Friend Shared Function fnSaveExample(ByVal Code As String, ByVal no As Integer, ByVal ExampleDiv As Integer, ByVal School As String, ByVal Name As String, _
                                         ByVal ExampleDate As Date, ByVal Total As String, ByVal Avg As String, ByVal Grade As String, _
                                         ByVal Ranking As String, ByVal TotalMember As String) As Boolean
        ' A blank value passes, but any other non-numeric text stops the save. Grade is free text
        ' and is not checked.
        For Each s As String In New String() {Total, Avg, Ranking, TotalMember}
            If s.Trim.Length > 0 AndAlso Not IsNumeric(s) Then MsgBox("점수와 등수는 숫자로 입력하세요.", MsgBoxStyle.Exclamation) : Return False
        Next
        ' Val turns blanks into 0, and Ranking and TotalMember are rounded to integers. For
        ' example, a TotalScore of "85.5" stays 85.5, while a ranking of "3.6" becomes 4. One
        ' array serves both statements, though each uses only some of its names.
        Dim pa() As Object = {"@Code", Code, "@ExampleDiv", ExampleDiv, "@ExampleSchool", School, "@ExampleName", Name, "@ExampleDate", ExampleDate.Date, _
                              "@TotalScore", Val(Total), "@AvgScore", Val(Avg), "@Grade", Grade, "@Ranking", CInt(Val(Ranking)), "@TotalMember", CInt(Val(TotalMember)), "@no", no}
        ' When no is 0 a row is inserted, and success requires at least one row to be written.
        If no = 0 Then
            Return fnMemberExec("INSERT INTO Member_Example(Code, ExampleDiv, ExampleSchool, ExampleName, ExampleDate, TotalScore, AvgScore, Grade, Ranking, TotalMember) " & _
                                "VALUES(@Code, @ExampleDiv, @ExampleSchool, @ExampleName, @ExampleDate, @TotalScore, @AvgScore, @Grade, @Ranking, @TotalMember)", pa) > 0
        End If
        ' Code and ExampleDiv are not changed on edit. The result counts as success even when no
        ' row matched, since zero affected rows is still >= 0.
        Return fnMemberExec("UPDATE Member_Example SET ExampleSchool=@ExampleSchool, ExampleName=@ExampleName, ExampleDate=@ExampleDate, TotalScore=@TotalScore, " & _
                            "AvgScore=@AvgScore, Grade=@Grade, Ranking=@Ranking, TotalMember=@TotalMember WHERE no=@no", pa) >= 0
    End Function
End Class
