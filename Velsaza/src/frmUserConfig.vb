''' <summary>
''' The staff accounts (Users): add or edit through frmUserAdd2, mark as left, and hand a
''' teacher's students and classes over through frmUserConfig2GiveTake.
''' </summary>
Public Class frmUserConfig

    Private Sub frmUserConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Records in the work log that this form was opened.
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        GetList()
    End Sub

    Private Sub GetList()
        ' BeginUpdate and EndUpdate keep the list from redrawing once for each added row.
        lvList.BeginUpdate()
        lvList.Items.Clear()
        ' @All is 1 when chkEnd is ticked, so staff marked '퇴직' are listed too. Otherwise only
        ' rows whose status is not '퇴직' appear, and a null status counts as not retired.
        For Each r As DataRow In fnMemberTable("SELECT no, id, ISNULL(name, '') AS name, ISNULL(permission, '') AS permission, ISNULL(teacherdiv, '') AS teacherdiv, " & _
            "ISNULL(mobile, '') AS mobile, ISNULL(status, '') AS status, ISNULL(a_in_rule, '') AS a_in, ISNULL(a_out_rule, '') AS a_out FROM Users " & _
            "WHERE @All=1 OR ISNULL(status, '')<>'퇴직' ORDER BY name", "@All", IIf(chkEnd.Checked, 1, 0)).Rows
            Dim item As New ListViewItem(r("id").ToString)
            ' This array fixes the order of the columns after id. Reordering it moves the data
            ' under the wrong headers.
            For Each c As String In New String() {"name", "permission", "teacherdiv", "mobile", "status", "a_in", "a_out"}
                item.SubItems.Add(r(c).ToString)
            Next
            ' The Tag holds the row key no. btnModify_Click passes it to frmUserAdd2 as idx,
            ' together with the id from the first column.
            item.Tag = CInt(r("no"))
            lvList.Items.Add(item)
        Next
        lvList.EndUpdate()
    End Sub

    Private Sub chkEnd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnd.CheckedChanged
        GetList()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frm As New frmUserAdd2
        frm.ActionCode = 0
        ' The list is reloaded only when the dialog closes with OK.
        If frm.ShowDialog = DialogResult.OK Then GetList()
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click, lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmUserAdd2
        frm.ActionCode = 1
        frm.idx = CInt(lvList.SelectedItems(0).Tag)
        frm.UserId = lvList.SelectedItems(0).Text
        If frm.ShowDialog = DialogResult.OK Then GetList()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim id As String = lvList.SelectedItems(0).Text
        ' The admin account and the signed-in user cannot be marked as left.
        If id = VARS.ADMIN_ID Or id = VARS.LOGIN_USER_ID Then
            MsgBox("관리자와 로그인한 사용자는 퇴직 처리할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox(id & " 사용자를 퇴직 처리하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        ' Marking someone as left keeps their row. It sets status to '퇴직' and enddate to the
        ' server's current time, so GetList hides the row unless chkEnd is ticked.
        fnMemberExec("UPDATE Users SET status='퇴직', enddate=GETDATE() WHERE id=@id", "@id", id)
        COMMONFUNCTION.fnAddWorking("사용자 퇴직(" & id & ")")
        GetList()
    End Sub

    Private Sub btnGiveTake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiveTake.Click
        Dim frm As New frmUserConfig2GiveTake
        ' After a handover the list is reloaded only when the dialog returns OK.
        If frm.ShowDialog = DialogResult.OK Then GetList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
