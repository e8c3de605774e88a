''' <summary>
''' Hands one teacher's work over to another. On load the form fills both teacher lists. On OK it
''' checks the choices and runs a stored procedure with the two names and three checkbox flags. On
''' success it logs the handover and closes with an OK result.
''' </summary>
Public Class frmUserConfig2GiveTake

    Private Sub frmUserConfig2GiveTake_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnSetComboTeacher(Me.cboOldTeacher)
        Call fnSetComboCopyString(Me.cboOldTeacher, Me.cboNewTeacher)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The check compares the displayed text, so choosing the same name in both boxes is
        ' refused before any database work.
        If Me.cboNewTeacher.Text = Me.cboOldTeacher.Text Then
            MsgBox("인수자와 인계자가 같습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' At least one of the three items must be ticked, or the procedure would run with every
        ' flag false.
        If Not Me.chkMemberSubject.Checked And Not Me.chkTimeTable.Checked And Not Me.chkSubject.Checked Then
            MsgBox("변경할 항목을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If lfnSave() Then
            MsgBox("인수인계가 완료 되었습니다.", MsgBoxStyle.Information)
            ' The log entry records the direction as old then new, for example "A->B".
            fnAddWorking(Me.Text, Me.cboOldTeacher.Text & "->" & Me.cboNewTeacher.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("인수인계 처리에 실패하였습니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Function lfnSave() As Boolean
        lfnSave = False
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SET_USER_GiveAndTake"
            With cmdSQL.Parameters
                .Clear()
                .Add("@OldTeacher", SqlDbType.VarChar).Value = Me.cboOldTeacher.Text
                .Add("@NewTeacher", SqlDbType.VarChar).Value = Me.cboNewTeacher.Text
                .Add("@TimetableTF", SqlDbType.Bit).Value = Me.chkTimeTable.Checked
                .Add("@SubjectTF", SqlDbType.Bit).Value = Me.chkSubject.Checked
                .Add("@MemberSubjectTF", SqlDbType.Bit).Value = Me.chkMemberSubject.Checked
            End With
            ' Success needs the procedure's first returned value to be greater than zero. Any
            ' exception goes to Catch and leaves the result False.
            If cmdSQL.ExecuteScalar > 0 Then lfnSave = True
        Catch ex As Exception
            lfnSave = False
            Call ErrorReports(Me.Text, ex)
        Finally
            ' Finally closes the shared connection and restores the cursor whether the call
            ' succeeded or threw.
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Function


End Class
