Imports System.Data.SqlClient

''' <summary>
''' Picks the students who sat the test: filters by school, grade and subject; MemberList holds
''' the checked students' codes, the Keyword* fields the filters used.
''' </summary>
Public Class frmScoreWizardSelectMember

    ''' <summary>
    ''' btnNext fills only KeywordSchoolName, KeywordSchoolGrade and KeywordSubject. The other
    ''' Keyword* fields keep whatever the caller set.
    ''' </summary>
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
    ''' Rebuilt on each accepted Next, holding the Code text of every checked row.
    ''' </summary>
    Public MemberList As New ArrayList

    Private Sub frmScoreWizardSelectMember_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        ' The empty first entry means no subject filter; GetList treats an empty @Subject as
        ' matching every student.
        cboSubject.Items.Add("")
        Try
            conn.Open()
            ' Subjects come from enrolments with status 정상 or 연기, the same statuses GetList uses
            ' when filtering by subject.
            cmd.CommandText = "SELECT DISTINCT Subject FROM Member_Subject WHERE Status IN ('정상', '연기') ORDER BY Subject"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            Do While dr.Read
                cboSubject.Items.Add(dr("Subject").ToString)
            Loop
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
        ' Runs even if loading subjects failed, so the student list still appears.
        GetList()
    End Sub

    Private Sub GetList()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' Lists students with status 정상, 미납 or 연기. NULL school fields compare as empty, so an
            ' empty search box, which becomes "%%", still matches them.
            cmd.CommandText = "SELECT Code, Name, ISNULL(SchoolName, '') AS SchoolName, ISNULL(SchoolGrade, '') AS SchoolGrade FROM Member " & _
                "WHERE Status IN ('정상', '미납', '연기') AND ISNULL(SchoolName, '') LIKE @SchoolName AND ISNULL(SchoolGrade, '') LIKE @SchoolGrade " & _
                "AND (@Subject='' OR Code IN (SELECT Code FROM Member_Subject WHERE Subject=@Subject AND Status IN ('정상', '연기'))) ORDER BY Name"
            With cmd.Parameters
                ' The text is wrapped in % for a contains match, so a % or _ typed by the user
                ' acts as a wildcard.
                .Add("@SchoolName", SqlDbType.VarChar).Value = "%" & txtSchoolName.Text.Trim & "%"
                .Add("@SchoolGrade", SqlDbType.VarChar).Value = "%" & txtSchoolGrade.Text.Trim & "%"
                ' The combo text is passed as typed, so a subject that is not in the list matches
                ' no enrolment and returns no students.
                .Add("@Subject", SqlDbType.VarChar).Value = cboSubject.Text
            End With
            Dim dr As SqlDataReader = cmd.ExecuteReader
            ' Clearing happens only after the query succeeds, so a failed query leaves the
            ' previous list. Checks on earlier rows are lost on every refresh.
            lvMember.Items.Clear()
            Do While dr.Read
                Dim item As New ListViewItem(dr("Code").ToString)
                item.SubItems.Add(dr("Name").ToString)
                item.SubItems.Add(dr("SchoolName").ToString)
                item.SubItems.Add(dr("SchoolGrade").ToString)
                lvMember.Items.Add(item)
            Loop
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        For Each item As ListViewItem In lvMember.Items
            ' Only the rows present now are changed. Rows brought in by a later search start
            ' unchecked whatever chkAll shows.
            item.Checked = chkAll.Checked
        Next
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' At least one checked student is required before the wizard moves on.
        If lvMember.CheckedItems.Count = 0 Then
            MsgBox("성적을 입력할 학생을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        MemberList.Clear()
        For Each item As ListViewItem In lvMember.CheckedItems
            MemberList.Add(item.Text)
        Next
        ' The recorded filters are the current box text, which can differ from the search that
        ' built the list if the boxes were edited afterwards.
        KeywordSchoolName = txtSchoolName.Text.Trim
        KeywordSchoolGrade = txtSchoolGrade.Text.Trim
        KeywordSubject = cboSubject.Text
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
