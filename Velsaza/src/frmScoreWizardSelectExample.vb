' Lets the user choose an exam type, see its subjects and set the exam's name, date, difficulty,
' visibility and memo, then hands these back through public fields. Load fills the exam-type list
' from the Example table and selects the first entry, which raises the selection handler. That
' handler calls SP_GET_EXAMSUBJECT to list the subjects and build a default full name. Both
' handlers share one connection, command and reader, and each opens and closes the connection
' itself. Next copies the controls into the fields and returns OK, so the caller should read the
' fields only after an OK result.
Option Strict On
Imports System
Imports System.Data.SqlClient
Public Class frmScoreWizardSelectExample
    ''' <summary>
    ''' Shared by both handlers; each handler sets the command type and text it needs, because the
    ''' other handler leaves its own settings behind.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    Public ExampleDiv As String = "" '학생 시험 종류
    Public ExmapleFullName As String = "" '시험 전체 이름
    Public ExampleDate As Date '시험 일자
    ''' <summary>
    ''' Keeps this default of 3 until Next overwrites it.
    ''' </summary>
    Public ExmapleDifficulty As Short = 3 '시험 난이도
    Public ExmapleMemberPublicTF As Boolean = True ' 온라인 공개 여부
    Public ExmapleAcademyPublicTF As Boolean = True ' 학원내 공개 여부
    Public ExampleMemo As String = "" ' 메모

    Private Sub frmScoreWizardSelectExample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT ExampleName FROM Example "
            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                While dr.Read()
                    cboExampleDiv.Items.Add(dr.Item(0))
                End While
            Else
                MsgBox("설정된 시험 종류가 없습니다." & vbNewLine & "성적 입력을 위해서 시험 종류를 미리 설정하여야 합니다.", MsgBoxStyle.Exclamation)
                Me.DialogResult = DialogResult.Cancel
                ' Leaves before SelectedIndex is set, so no subject query runs; Finally still
                ' closes the connection and restores the cursor.
                Exit Sub
            End If
            dr.Close()

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Me.DialogResult = DialogResult.Cancel
            Exit Sub
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' Selecting index 0 raises SelectedIndexChanged, which opens the shared connection again;
        ' this is safe here because Finally has already closed it.
        cboExampleDiv.SelectedIndex = 0
        dtpScoreDate.Value = Now()
    End Sub

    Private Sub cboExampleDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboExampleDiv.SelectedIndexChanged
        Dim i As Integer
        lvExample.BeginUpdate()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_EXAMSUBJECT"
            With cmdSQL.Parameters
                ' The command is reused, so old parameters must be cleared first or the name would
                ' be added twice.
                .Clear()
                .Add("@ExampleDiv", SqlDbType.VarChar).Value = cboExampleDiv.Text
            End With
            dr = cmdSQL.ExecuteReader

            lvExample.Items.Clear()
            i = 0

            If dr.HasRows = True Then
                While dr.Read
                    ' Reads columns Subject1 through SubjectN; a SubjectCount of 3 adds Subject1,
                    ' Subject2 and Subject3, each with image index 0.
                    For i = 1 To CInt(dr.Item("SubjectCount"))
                        lvExample.Items.Add(dr.Item("Subject" & i.ToString).ToString, 0)
                    Next
                    ' Each row overwrites the name, so the last row wins; the final Trim removes
                    ' the leading space when ClassDiv is empty.
                    txtMainExampleName.Text = ("" & dr.Item("ClassDiv").ToString.Trim & " " _
                                              & dr.Item("ClassNum").ToString.Trim & " " _
                                              & dtpScoreDate.Value.Year & "년 " _
                                              & dtpScoreDate.Value.Month & "월 " _
                                              & cboExampleDiv.Text & "").Trim
                End While
            End If

            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            lvExample.EndUpdate()
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ExampleDiv = cboExampleDiv.Text
        ExmapleFullName = txtMainExampleName.Text
        ExampleDate = dtpScoreDate.Value()
        ' Option Strict requires this explicit narrowing to Short.
        ExmapleDifficulty = CShort(svExampleDifficulty.Value)
        ExmapleAcademyPublicTF = chkPublicAcademy.Checked
        ExmapleMemberPublicTF = chkPublicMember.Checked
        ExampleMemo = txtMemo.Text
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
