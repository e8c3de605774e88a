' A poll control that shows one question loaded from a stored procedure and reads back the user's
' answer. fnSetPollQuestion fills in the question, answer captions and branch targets, and resets
' any previous selection. Afterwards, fnGetValidPass, fnGetSelectNumber, fnGetSelectText and
' fnGetNextQuestion read the radio buttons and text box so a caller can check the answer, store it
' and choose the next question. Type "A" questions offer up to five choices plus an optional extra
' choice with text, while type "B" questions take only free text.
Option Explicit On
Public Class ucPollItem

    Private Sub ucPollItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Slots 1 to 6 line up with the values of fnGetSelectNumber: Next1 to Next5 for the five
    ''' choices and Next6 for the extra choice. Slot 0 is never set.
    ''' </summary>
    Private intNextQuestion(6) As Integer
    Private dt As New DataTable

    ''' <summary>
    ''' Clears every selection and the text before filling, so an answer from the previous question
    ''' never carries over. Errors go to DF.fnErrorReportNcontrol and the cursor is restored either
    ''' way. If no row comes back, the old question text stays on screen.
    ''' </summary>
    Public Sub fnSetPollQuestion(ByVal intPollIdx As Integer, ByVal intQuestionNumber As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor

            dt = DBCONN.fnGetExecProcSelect("PJ_NgramServerDB..SP_POLL_QUESTION_SELECT", _
                New SqlClient.SqlParameter("@PollIdx", intPollIdx), _
                New SqlClient.SqlParameter("@QuestionNumber", intQuestionNumber))

            '20141127 기타 입력 버그 수정
            rdoAnswer1.Checked = False
            rdoAnswer2.Checked = False
            rdoAnswer3.Checked = False
            rdoAnswer4.Checked = False
            rdoAnswer5.Checked = False
            rdoAnswerEtc.Checked = False
            txtAnswerText.Text = ""

            If dt.Rows.Count > 0 Then
                ' If more than one row is returned, each row overwrites the last, so the final row
                ' wins.
                For Each dr As DataRow In dt.Rows
                    txtPollNumber.Text = CStr(dr.Item("OrderNumber"))
                    txtPollQuestion.Text = CStr(dr.Item("QuestionText"))
                    If dr.Item("AnswerType") = "A" Then
                        pnlAnswers.Enabled = True
                        ' rdoAnswerEtc was unchecked above, so this starts the text box disabled
                        ' until the extra choice is picked.
                        txtAnswerText.Enabled = rdoAnswerEtc.Checked
                        pnlAnswerText.Location = New Point(pnlAnswerText.Location.X, 88)
                        pnlAnswerText.Size = New Size(pnlAnswerText.Size.Width, 56)
                        ' For example, an AnswerCount of 3 shows choices 1 to 3 and hides 4 and 5.
                        rdoAnswer1.Visible = dr.Item("AnswerCount") > 0
                        rdoAnswer2.Visible = dr.Item("AnswerCount") > 1
                        rdoAnswer3.Visible = dr.Item("AnswerCount") > 2
                        rdoAnswer4.Visible = dr.Item("AnswerCount") > 3
                        rdoAnswer5.Visible = dr.Item("AnswerCount") > 4
                    ElseIf dr.Item("AnswerType") = "B" Then
                        pnlAnswers.Enabled = False
                        txtAnswerText.Enabled = True

                        ' With the choices unused, the text panel moves up and grows taller to
                        ' fill their space.
                        pnlAnswerText.Location = New Point(8, 56)
                        pnlAnswerText.Size = New Size(pnlAnswerText.Size.Width, 88)
                    End If

                    ' Captions and branch targets are set for both types, even for hidden choices.
                    rdoAnswer1.Text = CStr(dr.Item("Answer1"))
                    rdoAnswer2.Text = CStr(dr.Item("Answer2"))
                    rdoAnswer3.Text = CStr(dr.Item("Answer3"))
                    rdoAnswer4.Text = CStr(dr.Item("Answer4"))
                    rdoAnswer5.Text = CStr(dr.Item("Answer5"))
                    rdoAnswerEtc.Enabled = CBool(dr.Item("EtcInputTF"))

                    intNextQuestion(1) = CInt(dr.Item("Next1"))
                    intNextQuestion(2) = CInt(dr.Item("Next2"))
                    intNextQuestion(3) = CInt(dr.Item("Next3"))
                    intNextQuestion(4) = CInt(dr.Item("Next4"))
                    intNextQuestion(5) = CInt(dr.Item("Next5"))
                    intNextQuestion(6) = CInt(dr.Item("Next6"))
                Next
            End If
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Type A needs a choice, and the extra choice also needs text. Type B needs text. Only an
    ''' empty string fails, so text of spaces passes.
    ''' </summary>
    Public Function fnGetValidPass() As Boolean
        fnGetValidPass = True

        If pnlAnswers.Enabled Then
            If fnGetSelectNumber() = 0 Then
                fnGetValidPass = False
            ElseIf fnGetSelectNumber() = 6 Then
                If fnGetSelectText.Length = 0 Then
                    fnGetValidPass = False
                End If
            End If
        Else
            If fnGetSelectText.Length = 0 Then
                fnGetValidPass = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns 1 to 5 for the choices, 6 for the extra choice and 0 when none is checked.
    ''' </summary>
    Public Function fnGetSelectNumber() As Integer
        fnGetSelectNumber = 0

        If rdoAnswer1.Checked Then
            fnGetSelectNumber = 1
        ElseIf rdoAnswer2.Checked Then
            fnGetSelectNumber = 2
        ElseIf rdoAnswer3.Checked Then
            fnGetSelectNumber = 3
        ElseIf rdoAnswer4.Checked Then
            fnGetSelectNumber = 4
        ElseIf rdoAnswer5.Checked Then
            fnGetSelectNumber = 5
        ElseIf rdoAnswerEtc.Checked Then
            fnGetSelectNumber = 6
        End If
    End Function

    Public Function fnGetSelectText() As String
        fnGetSelectText = ""

        ' Gives "" while the box is disabled, so text left from an unchecked extra choice is
        ' ignored.
        fnGetSelectText = CStr(IIf(txtAnswerText.Enabled, txtAnswerText.Text, ""))
    End Function

    ''' <summary>
    ''' Gives 0 when no button is checked.
    ''' </summary>
    Public Function fnGetNextQuestion() As Integer
        fnGetNextQuestion = 0

        If rdoAnswer1.Checked Then
            fnGetNextQuestion = intNextQuestion(1)
        ElseIf rdoAnswer2.Checked Then
            fnGetNextQuestion = intNextQuestion(2)
        ElseIf rdoAnswer3.Checked Then
            fnGetNextQuestion = intNextQuestion(3)
        ElseIf rdoAnswer4.Checked Then
            fnGetNextQuestion = intNextQuestion(4)
        ElseIf rdoAnswer5.Checked Then
            fnGetNextQuestion = intNextQuestion(5)
        ElseIf rdoAnswerEtc.Checked Then
            fnGetNextQuestion = intNextQuestion(6)
        End If
    End Function


    ''' <summary>
    ''' Keeps the text box usable only while the extra choice is selected.
    ''' </summary>
    Private Sub rdoAnswerEtc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAnswerEtc.CheckedChanged
        txtAnswerText.Enabled = rdoAnswerEtc.Checked
    End Sub
End Class
