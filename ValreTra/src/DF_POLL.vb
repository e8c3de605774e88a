' Looks up the newest poll that a user should see in a given program and can show it through a
' chain of three modal dialogs: start, user info, then question contents. fnNewPollCheck runs a
' stored procedure to get a poll index and calls fnCallPoll only when asked to run the poll and
' the index is positive. fnCallPoll opens each dialog only after the previous one returns OK. If
' the user entered their info but did not finish the questions, it shows a warning and deletes the
' answers saved so far. Exceptions are passed to DF.fnErrorReportNcontrol and not rethrown, so
' callers always get a return value.
Imports System.Data.SqlClient

Public NotInheritable Class DF_POLL
    Public Shared Function fnNewPollCheck(ByVal strProgram As String, ByVal strUserId As String) As Integer
        ' Check-only overload: it never opens the poll, and it passes True for the address flag.
        Return fnNewPollCheck(strProgram, strUserId, False, True)
    End Function

    Public Shared Function fnNewPollCheck(ByVal strProgram As String, ByVal strUserId As String, _
                                          ByVal blnPollRunTF As Boolean, ByVal blnAddressTF As Boolean) As Integer
        Dim dt As New DataTable
        Dim intPollIdx As Integer = 0
        Try
            Dim strSp As String = "PJ_TalnemexServerDB..SP_POLL_SELECT_NEWCHECK"
            Dim parameters() As SqlParameter = {New SqlParameter("@TargetProgram", strProgram), _
                                                 New SqlParameter("@UserID", strUserId)}
            dt = DBCONN.fnGetExecProcSelect(strSp, parameters)

            ' When several rows come back, the loop leaves the last row's PollIdx in place. With
            ' no rows the result stays 0, which callers read as "no poll".
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    intPollIdx = dr.Item("PollIdx")
                Next
            End If

            ' The poll is shown only when the caller asked for it and a real index was found.
            If blnPollRunTF And intPollIdx > 0 Then fnCallPoll(intPollIdx, strUserId, blnAddressTF)

        Catch ex As Exception
            ' The method still returns whatever index was set before the failure, so a failure
            ' inside fnCallPoll can still return a positive index.
            DF.fnErrorReportNcontrol("DF_POLL:fnNewPollCheck", ex)
        End Try

        Return intPollIdx
    End Function


    Public Shared Sub fnCallPoll(ByVal intPollIdx As Integer, ByVal strUserID As String)
        ' This overload always asks for the address on the user info dialog.
        fnCallPoll(intPollIdx, strUserID, True)
    End Sub

    Public Shared Sub fnCallPoll(ByVal intPollIdx As Integer, ByVal strUserID As String, _
                                 ByVal blnAddressTF As Boolean)
        Dim frmPollStartObj As frmPollStart
        Dim intUserIdx As Integer
        Dim blnPollUserInfo As Boolean
        Dim blnCommunications As Boolean
        Dim frmPollUserInfoAddObj As frmPollUserInfoAdd
        Dim frmPollContentsObj As frmPollContents
        Try
            ' An index of zero or less means there is no poll, so no dialog is opened.
            If intPollIdx <= 0 Then Exit Sub
            intUserIdx = 0
            blnPollUserInfo = False
            blnCommunications = False

            frmPollStartObj = New frmPollStart(intPollIdx, strUserID)
            If frmPollStartObj.ShowDialog = DialogResult.OK Then

                frmPollUserInfoAddObj = New frmPollUserInfoAdd(intPollIdx, strUserID, blnAddressTF)
                If frmPollUserInfoAddObj.ShowDialog = DialogResult.OK Then
                    blnPollUserInfo = True
                    ' This user index keys the answers that frmPollContents inserts, and it also
                    ' keys the cleanup below.
                    intUserIdx = frmPollUserInfoAddObj.fnGetUserIdx

                    frmPollContentsObj = New frmPollContents(intPollIdx, intUserIdx)
                    If frmPollContentsObj.ShowDialog = DialogResult.OK Then
                        blnCommunications = True
                    End If
                End If
            End If

            ' Cleanup runs only when the info step succeeded but the contents dialog closed
            ' without OK. Cancelling at the start or info step leaves nothing to delete.
            If blnPollUserInfo And Not blnCommunications Then
                MsgBox("설문 조사가 완료되지 않았습니다.", MsgBoxStyle.Exclamation)

                Dim strSp As String = "PJ_TalnemexServerDB..SP_POLL_QUESTION_ANSWER_DELETE"
                Dim parameters() As SqlParameter = {New SqlParameter("@PollIdx", intPollIdx), _
                                                     New SqlParameter("@UserIdx", intUserIdx)}
                ' This removes the partial answers for this poll and user pair. The scalar result
                ' is ignored.
                DBCONN.fnGetExecProcScalar(strSp, parameters)

            End If


        Catch ex As Exception
            DF.fnErrorReportNcontrol("DF_POLL:fnCallPoll", ex)
        End Try
    End Sub

End Class
