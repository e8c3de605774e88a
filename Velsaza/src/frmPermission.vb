''' <summary>
''' The staff permission groups (Permission: p_name and what it may do); a user's Users.permission
''' names one, and the main window loads its flags into VARS.PERMIT_* at login.
''' </summary>
Public Class frmPermission

    ''' <summary>
    ''' Flags and FlagBoxes must keep the same order and length: entry i names the Permission column
    ''' that checkbox i shows and saves.
    ''' </summary>
    ReadOnly Flags() As String = {"p_sms", "p_email", "p_excel", "p_print", "p_attend", "p_membermemo", "p_subjectmodify", "p_memberpay", "p_payment", "p_paymodify", "p_overmember"}

    Private Function FlagBoxes() As CheckBox()
        Return New CheckBox() {chkSms, chkEmail, chkExcel, chkPrint, chkAttend, chkMemberMemo, chkSubjectModify, chkMemberPay, chkPayment, chkPayModify, chkOverMember}
    End Function

    Private Sub frmPermission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index - 1 is the level (VARS.PERMIT_LEVEL).
        cboLevel.Items.AddRange(New Object() {"조회만", "추가", "추가/수정/삭제", "전체"})
        GetList()
    End Sub

    Private Sub GetList()
        lstPermission.Items.Clear()
        For Each r As DataRow In fnMemberTable("SELECT p_name FROM Permission ORDER BY p_name").Rows
            lstPermission.Items.Add(r("p_name").ToString)
        Next
        ' Selecting the first item raises SelectedIndexChanged, which fills the level and
        ' checkboxes for that group.
        If lstPermission.Items.Count > 0 Then lstPermission.SelectedIndex = 0
    End Sub

    Private Sub lstPermission_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPermission.SelectedIndexChanged
        If lstPermission.SelectedIndex < 0 Then Exit Sub
        ' lstPermission.Text is the selected p_name, used as the key for load, delete and save.
        Dim dt As DataTable = fnMemberTable("SELECT * FROM Permission WHERE p_name=@p_name", "@p_name", lstPermission.Text)
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        ' Maps the stored level back with +1 and clamps it to 0..3. A stored 5 shows as "전체" and
        ' -4 as "조회만", and the next save writes the clamped value.
        cboLevel.SelectedIndex = Math.Max(0, Math.Min(3, CInt(r("p_level")) + 1))
        Dim boxes() As CheckBox = FlagBoxes()
        For i As Integer = 0 To Flags.Length - 1
            boxes(i).Checked = CBool(r(Flags(i)))
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtName.Text.Trim = "" Then Exit Sub
        ' Only p_name is inserted, so the level and flags start with whatever defaults the table
        ' gives. A blank or whitespace-only name is ignored.
        fnMemberExec("INSERT INTO Permission(p_name) VALUES(@p_name)", "@p_name", txtName.Text.Trim)
        txtName.Text = ""
        GetList()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstPermission.SelectedIndex < 0 Then Exit Sub
        ' This form does not delete a group that any Users.permission still names.
        If fnMemberTable("SELECT id FROM Users WHERE permission=@p_name", "@p_name", lstPermission.Text).Rows.Count > 0 Then
            MsgBox("이 권한을 쓰는 사용자가 있어 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        fnMemberExec("DELETE FROM Permission WHERE p_name=@p_name", "@p_name", lstPermission.Text)
        GetList()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If lstPermission.SelectedIndex < 0 Then Exit Sub
        Dim sql As String = "UPDATE Permission SET p_level=@p_level"
        Dim pa As New List(Of Object)
        pa.Add("@p_level") : pa.Add(cboLevel.SelectedIndex - 1)
        Dim boxes() As CheckBox = FlagBoxes()
        For i As Integer = 0 To Flags.Length - 1
            ' Column names come from the fixed Flags array and values go in as parameters. The
            ' finished text reads "UPDATE Permission SET p_level=@p_level, p_sms=@p_sms, …
            ' p_overmember=@p_overmember WHERE p_name=@p_name".
            sql &= ", " & Flags(i) & "=@" & Flags(i)
            pa.Add("@" & Flags(i)) : pa.Add(boxes(i).Checked)
        Next
        ' pa alternates name and value, the same pairing the other fnMemberExec calls pass inline.
        pa.Add("@p_name") : pa.Add(lstPermission.Text)
        ' The work log and success message appear only when fnMemberExec returns zero or more. A
        ' negative return shows nothing here.
        If fnMemberExec(sql & " WHERE p_name=@p_name", pa.ToArray) >= 0 Then
            COMMONFUNCTION.fnAddWorking("권한 설정(" & lstPermission.Text & ")")
            COMMONFUNCTION.ShowMsg("저장되었습니다.", MsgStyle.Success)
        End If
    End Sub
End Class
