''' <summary>
''' The main window's statistics and tools menus: when the academy asks for it (CHECK_PWD_STATIC,
''' CHECK_PWD_TOOL, set in frmAcaConfiguration) each item first asks the logged-in user's password;
''' and the SMS deny list SMSSEND consults.
''' </summary>
Partial Module COMMONFUNCTION

    Function CheckPwdStatic() As Boolean
        If Not VARS.CHECK_PWD_STATIC Then Return True
        Return AskLoginPassword("통계 메뉴 암호 확인")
    End Function

    Function CheckPwdTool() As Boolean
        If Not VARS.CHECK_PWD_TOOL Then Return True
        Return AskLoginPassword("도구 메뉴 암호 확인")
    End Function

    ''' <summary>True only when the typed password is the logged-in user's.</summary>
    Private Function AskLoginPassword(ByVal title As String) As Boolean
        Dim frm As New Form
        Dim lbl As New Label
        Dim txt As New TextBox
        Dim btnOK As New Button
        Dim btnCancel As New Button
        frm.Text = title
        frm.FormBorderStyle = FormBorderStyle.FixedDialog
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.MaximizeBox = False
        frm.MinimizeBox = False
        frm.ClientSize = New Size(280, 90)
        lbl.Text = "비밀번호"
        lbl.SetBounds(12, 16, 70, 20)
        txt.Name = "txtPwd"
        txt.PasswordChar = "*"c
        txt.SetBounds(88, 12, 180, 21)
        btnOK.Text = "확인"
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(112, 52, 75, 25)
        btnCancel.Text = "취소"
        btnCancel.DialogResult = DialogResult.Cancel
        btnCancel.SetBounds(193, 52, 75, 25)
        frm.Controls.AddRange(New Control() {lbl, txt, btnOK, btnCancel})
        frm.AcceptButton = btnOK
        frm.CancelButton = btnCancel
        If frm.ShowDialog() <> DialogResult.OK Then Return False
        If txt.Text = VARS.LOGIN_USER_PWD Then Return True
        MsgBox("비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
        Return False
    End Function

    ''' <summary>True when the number is on the academy's SMS deny list (SmsDeny, frmSmsDeny).</summary>
    Function IsSmsDenied(ByVal phone As String) As Boolean
        Dim conn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            cmd.CommandText = "SELECT COUNT(*) FROM SmsDeny WHERE Phone=@Phone"
            cmd.Parameters.Add("@Phone", SqlDbType.VarChar).Value = phone.Replace("-", "")
            Return CInt(cmd.ExecuteScalar) > 0
        Catch ex As Exception
            Return False
        Finally
            conn.Close()
        End Try
    End Function

End Module
