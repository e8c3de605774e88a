Imports System.Data.SqlClient

''' <summary>
''' Last step of the score wizard: one score per student for the test, saved in Member_Example
''' (ExampleDiv 1, academy test) with each student's rank among those entered. Either MemberList
''' and the Example* details come from the new-test path, or ExampleIdx names an entered test.
''' </summary>
Public Class frmScoreWizardDataInput

    Public KeywordMemberDiv As String = ""
    Public KeywordSubjectGroup As String = ""
    Public KeywordSubject As String = ""
    Public KeywordTeacher As String = ""
    Public KeywordClass As String = ""
    Public KeywordLevel As String = ""
    Public KeywordStudentDiv As String = ""
    Public KeywordSchoolName As String = ""
    Public KeywordSchoolGrade As String = ""
    ''' <summary>
    ''' Stored in the ExampleSchool column on save. The Member_Example ExampleDiv column is always
    ''' written as 1.
    ''' </summary>
    Public ExampleDiv As String = ""
    Public ExampleFullName As String = ""
    Public ExampleDifficulty As Short = 3
    Public ExampleDate As Date = Today
    Public ExmapleMemberPublicTF As Boolean = True
    Public ExmapleAcademyPublicTF As Boolean = True
    Public ExampleMemo As String = ""
    ''' <summary>
    ''' Student codes as strings. They are read only when ExampleIdx is 0, to add one row with an
    ''' empty score per code.
    ''' </summary>
    Public MemberList As New ArrayList
    ''' <summary>
    ''' A value above 0 selects the entered-test path. The row with this no supplies the test name
    ''' and date, and every row sharing that pair is then loaded.
    ''' </summary>
    Public ExampleIdx As Integer = 0

    Private Sub frmScoreWizardDataInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvScore.Columns.Add("Code", "학생번호")
        dgvScore.Columns.Add("Name", "이름")
        dgvScore.Columns.Add("Score", "점수")
        ' Only the score column stays editable. btnSave reads cells by index 0, 1 and 2, so the
        ' column order added here must not change.
        dgvScore.Columns(0).ReadOnly = True
        dgvScore.Columns(1).ReadOnly = True
        ' These are the new-test defaults. For an entered test they are overwritten from the
        ' database just below.
        txtExampleName.Text = ExampleFullName
        dtpExampleDate.Value = ExampleDate
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            If ExampleIdx > 0 Then
                cmd.CommandText = "SELECT ExampleName, ExampleDate FROM Member_Example WHERE no=@no"
                cmd.Parameters.Add("@no", SqlDbType.Int).Value = ExampleIdx
                Dim dr As SqlDataReader = cmd.ExecuteReader
                If dr.Read Then
                    txtExampleName.Text = dr("ExampleName").ToString
                    ' A NULL date leaves the picker at ExampleDate, and the second query then
                    ' matches on that value.
                    If Not IsDBNull(dr("ExampleDate")) Then dtpExampleDate.Value = CDate(dr("ExampleDate"))
                End If
                dr.Close()
                ' A test is identified by its ExampleName and ExampleDate, not by no: each
                ' ExampleDiv 1 row with that pair is one student's score. The LEFT JOIN keeps rows
                ' whose Code has no Member row, which appear with a blank name.
                cmd.CommandText = "SELECT e.Code, m.Name, e.TotalScore FROM Member_Example e LEFT JOIN Member m ON m.Code=e.Code " & _
                    "WHERE e.ExampleDiv=1 AND e.ExampleName=@ExampleName AND e.ExampleDate=@ExampleDate ORDER BY m.Name"
                ' The parameters go on the same command, so @no from the first query is still in
                ' the collection; the new text does not reference it.
                cmd.Parameters.Add("@ExampleName", SqlDbType.VarChar).Value = txtExampleName.Text
                cmd.Parameters.Add("@ExampleDate", SqlDbType.DateTime).Value = dtpExampleDate.Value
                dr = cmd.ExecuteReader
                Do While dr.Read
                    dgvScore.Rows.Add(dr("Code").ToString, dr("Name").ToString, dr("TotalScore").ToString)
                Loop
                dr.Close()
            Else
                cmd.CommandText = "SELECT Name FROM Member WHERE Code=@Code"
                cmd.Parameters.Add("@Code", SqlDbType.VarChar)
                For Each code As String In MemberList
                    cmd.Parameters("@Code").Value = code
                    ' ExecuteScalar gives Nothing when no Member row has this code. Concatenating
                    ' with "" turns that into an empty name.
                    dgvScore.Rows.Add(code, CStr(cmd.ExecuteScalar & ""), "")
                Next
            End If
        Catch ex As Exception
            ' After an error the form stays open with whatever rows were added before the failure.
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtExampleName.Text.Trim = "" Then
            MsgBox("시험명을 입력하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Commits a cell that is still being edited, so its typed score is included.
        dgvScore.EndEdit()
        Dim scores As New List(Of KeyValuePair(Of String, Decimal))
        For Each row As DataGridViewRow In dgvScore.Rows
            ' Blank scores are skipped. Those students are not saved and do not count toward
            ' TotalMember or the ranks.
            Dim s As String = CStr(row.Cells(2).Value & "").Trim
            If s = "" Then Continue For
            ' The first non-numeric score aborts the whole save before any database change.
            If Not IsNumeric(s) Then
                MsgBox(row.Cells(1).Value & " 학생의 점수가 올바르지 않습니다.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            scores.Add(New KeyValuePair(Of String, Decimal)(CStr(row.Cells(0).Value), CDec(s)))
        Next
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' Each student's row is replaced rather than added. The DELETE removes any earlier row
            ' with the same code, name and date, so re-saving an entered test does not duplicate
            ' it. TotalScore and AvgScore both receive the score, and Grade is empty.
            cmd.CommandText = "DELETE FROM Member_Example WHERE ExampleDiv=1 AND Code=@Code AND ExampleName=@ExampleName AND ExampleDate=@ExampleDate; " & _
                "INSERT INTO Member_Example(Code, ExampleDiv, ExampleSchool, ExampleName, ExampleDate, TotalScore, AvgScore, Grade, Ranking, TotalMember) " & _
                "VALUES(@Code, 1, @ExampleSchool, @ExampleName, @ExampleDate, @Score, @Score, '', @Ranking, @TotalMember)"
            With cmd.Parameters
                .Add("@Code", SqlDbType.VarChar)
                .Add("@ExampleSchool", SqlDbType.VarChar).Value = ExampleDiv
                .Add("@ExampleName", SqlDbType.VarChar).Value = txtExampleName.Text.Trim
                .Add("@ExampleDate", SqlDbType.DateTime).Value = dtpExampleDate.Value.Date
                .Add("@Score", SqlDbType.Decimal)
                .Add("@Ranking", SqlDbType.Int)
                ' TotalMember is the number of non-blank scores and is the same for every row
                ' written.
                .Add("@TotalMember", SqlDbType.Int).Value = scores.Count
            End With
            ' Rank is 1 plus the count of strictly higher scores, so ties share a rank and the
            ' next rank skips. For example, scores 90, 85, 85 and 70 give ranks 1, 2, 2 and 4.
            For Each kv As KeyValuePair(Of String, Decimal) In scores
                Dim rank As Integer = 1
                For Each other As KeyValuePair(Of String, Decimal) In scores
                    If other.Value > kv.Value Then rank += 1
                Next
                cmd.Parameters("@Code").Value = kv.Key
                cmd.Parameters("@Score").Value = kv.Value
                cmd.Parameters("@Ranking").Value = rank
                ' Each statement commits on its own. If one fails, the catch reports it and the
                ' rows already written remain.
                cmd.ExecuteNonQuery()
            Next
            COMMONFUNCTION.fnAddWorking("성적 입력(" & txtExampleName.Text.Trim & ", " & scores.Count & "명)")
            MsgBox(scores.Count & "명의 성적이 저장되었습니다.", MsgBoxStyle.Information)
            Me.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub
End Class
