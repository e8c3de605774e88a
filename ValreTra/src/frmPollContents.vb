' Walks the user through a poll one question at a time in a modal dialog, saving each answer as it
' goes. Load reads the poll title and question count, then shows question 1 in UcPollItem1. Each
' OK click validates the answer, inserts it under the current question number, and then moves
' either to the branch target that the item control reports or to the next number. When the number
' passes the question count, the dialog closes with OK, which DF_POLL.fnCallPoll treats as a
' finished poll.
Imports System.Data.SqlClient

Public Class frmPollContents
    Inherits frm0ShowDialog

    Private intPollIdx As Integer = 0
    Private intUserIdx As Integer = 0

    ''' <summary>
    ''' intCurrentNum is the 1-based number of the question on screen. intMaxNum is the question
    ''' count read from SP_POLL_SELECT.
    ''' </summary>
    Private intCurrentNum As Integer = 0
    Private intMaxNum As Integer = 0

    Private dt As New DataTable

    Public Sub New(ByVal InPollIdx As Integer, ByVal InUserIdx As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intPollIdx = InPollIdx
        intUserIdx = InUserIdx
    End Sub

    Private Sub frmPollContents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateInfo_Poll()

        ' This must come after UpdateInfo_Poll, because that method resets the counter to 0.
        intCurrentNum = 1
        txtCurrentInfo.Text = "(" + intCurrentNum.ToString + " / " + intMaxNum.ToString + ")"
        UpdateInfo_Question()
    End Sub

    Private Sub UpdateInfo_Poll()
        Try
            Me.Cursor = Cursors.WaitCursor()

            Dim strSp As String = "PJ_TalnemexServerDB..SP_POLL_SELECT"
            Dim parameters() As SqlParameter = {New SqlParameter("@PollIdx", intPollIdx)}
            dt = DBCONN.fnGetExecProcSelect(strSp, parameters)

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    txtPollTitle.Text = dr.Item("PollTitle")

                    intCurrentNum = 0
                    ' If the poll row is missing, intMaxNum stays 0 and the title is left
                    ' unchanged.
                    intMaxNum = dr.Item("QuestionCount")
                Next
            End If

        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default()
        End Try
    End Sub

    Private Sub UpdateInfo_Question()
        UcPollItem1.fnSetPollQuestion(intPollIdx, intCurrentNum)
    End Sub


    ''' <summary>
    ''' Any insert error is reported and swallowed, so btnOK_Click moves to the next question either
    ''' way.
    ''' </summary>
    Private Sub fnAnswerInsert()
        Try
            Me.Cursor = Cursors.WaitCursor()

            Dim strSp As String = "PJ_TalnemexServerDB..SP_POLL_QUESTION_ANSWER_INSERT"
            Dim parameters() As SqlParameter = {New SqlParameter("@PollIdx", intPollIdx), _
                                                 New SqlParameter("@UserIdx", intUserIdx), _
                                                 New SqlParameter("@QuestionNumber", intCurrentNum), _
                                                 New SqlParameter("@AnswerNumber", UcPollItem1.fnGetSelectNumber), _
                                                 New SqlParameter("@AnswerText", UcPollItem1.fnGetSelectText)}
            DBCONN.fnGetExecProcScalar(strSp, parameters)

        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' No answer is saved and the question does not change until the item control accepts the
        ' input.
        If Not UcPollItem1.fnGetValidPass() Then
            MsgBox("설문의 응답을 작성하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        fnAnswerInsert()

        Try
            Dim intNextNum As Integer
            intNextNum = UcPollItem1.fnGetNextQuestion
            ' A next-question value of 0 means no branch. For example, on question 3, a value of 0
            ' moves to question 4, while a value of 5 jumps straight to question 5.
            If intNextNum = 0 Then
                intCurrentNum += 1
            Else
                intCurrentNum = intNextNum
            End If

            txtCurrentInfo.Text = "(" + intCurrentNum.ToString + " / " + intMaxNum.ToString + ")"

            ' For example, with 5 questions, moving to 6 ends the poll. A branch target larger
            ' than the count also ends it.
            If intCurrentNum <= intMaxNum Then
                UpdateInfo_Question()
            Else
                MsgBox("모든 설문 조사가 완료되었습니다. 대단히 감사합니다.", MsgBoxStyle.Information)
                ' Setting DialogResult closes the modal dialog and reports completion to the
                ' caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        End Try
    End Sub
End Class
