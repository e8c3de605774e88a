' Renames a subject everywhere it is stored. The caller sets SubjectName, and the load handler
' copies it into both the source and target boxes. The OK handler then checks the new name, looks
' for an existing subject with that name, and rewrites the name in five tables in one batch. The
' form-level connection and command are shared across clicks, and the connection is opened and
' closed on each attempt. The byte-count label and the keypress filter track the same 80-byte
' limit that OK enforces.
Imports System.Data.SqlClient
Imports NFORMLIB
Imports NFORMLIB.Member
Imports NFORMLIB.Constants

Public Class frmSubjectNameModify
   Dim strConn As New SqlConnection(DBCONN.ConnectionString)
   Dim cmdSQL As SqlCommand = strConn.CreateCommand
   Dim dr As SqlDataReader

   ''' <summary>
   ''' Must be set before the form is shown, because Load reads it only once.
   ''' </summary>
   Public SubjectName As String = ""

   Private Sub frmSubjectRemove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Call fnAddWorking("[실행] " & Me.Text)

      txtSourceSubject.Text = SubjectName
      txtTargetSubject.Text = SubjectName
      txtTargetSubject.SelectAll()
   End Sub

   Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
      ' Length is measured in bytes of the system default encoding, not in characters. For
      ' example, 40 characters of two bytes each come to exactly 80 bytes and pass.
      If System.Text.Encoding.Default.GetByteCount(txtTargetSubject.Text) > 80 Then
         MsgBox("수업명의 길이가 너무 깁니다.", MsgBoxStyle.Information)
         Exit Sub
      End If

      If txtTargetSubject.Text.Length = 0 Then
         MsgBox("수업명을 입력하세요.", MsgBoxStyle.Exclamation)
         txtTargetSubject.Focus()
         Exit Sub
      ElseIf txtTargetSubject.Text.Trim = "전체 수강 과목" Then
         MsgBox("사용할 수 없는 수업명입니다.", MsgBoxStyle.Exclamation)
         txtTargetSubject.Text = ""
         txtTargetSubject.Focus()
         Exit Sub
      ElseIf String.Compare(txtSourceSubject.Text, txtTargetSubject.Text) = 0 Then
         MsgBox("수정전 수업명과 동일한 수업명입니다.", MsgBoxStyle.Exclamation)
         txtTargetSubject.Text = ""
         txtTargetSubject.Focus()
         Exit Sub
      ElseIf InStr(txtTargetSubject.Text, ";", CompareMethod.Text) > 0 Then
         MsgBox("수업명에 사용할 수 없는 문자 ';'가 있습니다.", MsgBoxStyle.Exclamation)
         txtTargetSubject.Text = ""
         txtTargetSubject.Focus()
         Exit Sub
      ElseIf InStr(txtTargetSubject.Text, ",", CompareMethod.Text) > 0 Then
         MsgBox("수업명에 사용할 수 없는 문자 ','가 있습니다.", MsgBoxStyle.Exclamation)
         txtTargetSubject.Text = ""
         txtTargetSubject.Focus()
         Exit Sub
      ElseIf InStr(txtTargetSubject.Text, "'", CompareMethod.Text) > 0 Then
         MsgBox("수업명에 사용할 수 없는 문자 '가 있습니다.", MsgBoxStyle.Exclamation)
         txtTargetSubject.Text = ""
         txtTargetSubject.Focus()
         Exit Sub
      ElseIf MsgBox("정말로 수업명을 변경하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
         Exit Sub
      End If

      Try
         btnOK.Enabled = False
         btnCancel.Enabled = False
         Cursor = Cursors.WaitCursor

         strConn.Open()

         ' Counts rows whose name equals the new name but not the old one, so a match means
         ' another subject already uses it.
         cmdSQL.CommandText = "SELECT COUNT(*) FROM Subject WHERE subject=@TargetSubject AND subject<>@SourceSubject "
         With cmdSQL.Parameters
            .Clear()
            .Add("@SourceSubject", SqlDbType.VarChar).Value = txtSourceSubject.Text
            .Add("@TargetSubject", SqlDbType.VarChar).Value = txtTargetSubject.Text
            .Add("@PermitSubject", SqlDbType.VarChar).Value = "%" & txtSourceSubject.Text & "%"
         End With

         If cmdSQL.ExecuteScalar > 0 Then
            MsgBox("'" & txtTargetSubject.Text & "'은(는) 이미 등록된 수업명입니다.", MsgBoxStyle.Exclamation)
            txtTargetSubject.Text = ""
            txtTargetSubject.Focus()
            ' Exit Sub inside Try still runs Finally, which closes the connection and re-enables
            ' the buttons.
            Exit Sub
         End If

         ' All five statements share the same two parameters, so Subject, SupLesson,
         ' Member_Subject, Member_Plan and Member_Payment switch to the new name together.
         cmdSQL.CommandText = "UPDATE Subject SET subject=@TargetSubject WHERE subject=@SourceSubject; "
         cmdSQL.CommandText &= "UPDATE SupLesson SET subject=@TargetSubject WHERE subject=@SourceSubject; "
         cmdSQL.CommandText &= "UPDATE Member_Subject SET subject=@TargetSubject WHERE subject=@SourceSubject; "
         cmdSQL.CommandText &= "UPDATE Member_Plan SET p_subject=@TargetSubject WHERE p_subject=@SourceSubject; "
         cmdSQL.CommandText &= "UPDATE Member_Payment SET subject=@TargetSubject WHERE subject=@SourceSubject; "

         ' Commit runs only after the whole batch succeeds. If the batch throws, Commit is skipped
         ' and the catch block reports the error.
         cmdSQL.Transaction = strConn.BeginTransaction()
         cmdSQL.ExecuteNonQuery()
         cmdSQL.Transaction.Commit()

         ShowMsg("수업명 수정이 완료되었습니다.", 2)

         ' Setting DialogResult closes the modal form and tells the caller the rename succeeded;
         ' after an error the form stays open.
         DialogResult = Windows.Forms.DialogResult.OK

      Catch ErrEx As Exception
         Call ErrorReports(Me.Text, ErrEx.Message, ErrEx.StackTrace)

      Finally
         strConn.Close()

         btnOK.Enabled = True
         btnCancel.Enabled = True
         Cursor = Cursors.Default

      End Try
   End Sub

   Private Sub txtTargetSubject_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTargetSubject.TextChanged
      ' Shows the live byte count, measured the same way as the check in the OK handler.
      txtSmsLength.Text = System.Text.Encoding.Default.GetByteCount(txtTargetSubject.Text).ToString & " / 80 Bytes"
   End Sub

   Private Sub txtTargetSubject_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTargetSubject.KeyPress
      ' Control keys such as Backspace are never blocked, so the user can still shorten a name
      ' that is too long.
      If System.Text.Encoding.Default.GetByteCount(txtTargetSubject.Text) > 80 And Not Char.IsControl(e.KeyChar) Then
         e.Handled = True
      End If
   End Sub
End Class
