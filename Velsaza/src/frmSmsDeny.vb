''' <summary>
''' Numbers that refused the academy's texts (SmsDeny): SMSSEND queues nothing to them.
''' </summary>
Public Class frmSmsDeny

    Private Sub frmSmsDeny_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        GetList()
    End Sub

    Private Sub GetList()
        lvList.Items.Clear()
        ' Newest entries come first. no is kept in Tag so Remove can delete by key.
        For Each r As DataRow In fnMemberTable("SELECT no, Phone, ISNULL(Memo, '') AS Memo, RegDate FROM SmsDeny ORDER BY RegDate DESC").Rows
            Dim item As New ListViewItem(r("Phone").ToString)
            item.SubItems.Add(r("Memo").ToString)
            item.SubItems.Add(CDate(r("RegDate")).ToString("yyyy-MM-dd HH:mm"))
            item.Tag = r("no")
            lvList.Items.Add(item)
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Dashes and surrounding spaces are removed before the length check, and anything shorter
        ' than 6 characters is refused. For example, "02-123-4567" becomes "021234567", which has
        ' 9 characters and is accepted.
        Dim phone As String = txtPhone.Text.Replace("-", "").Trim
        If phone.Length < 6 Then
            MsgBox("번호를 입력하세요.", MsgBoxStyle.Exclamation)
            txtPhone.Focus()
            Exit Sub
        End If
        fnMemberExec("INSERT INTO SmsDeny(Phone, Memo, RegDate) VALUES(@Phone, @Memo, GETDATE())", "@Phone", phone, "@Memo", txtMemo.Text.Trim)
        ' The inputs are cleared and the list reloaded only after the insert call returns.
        txtPhone.Text = "" : txtMemo.Text = ""
        GetList()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        ' Each selected row is deleted by its no, one statement per row, and the list reloads once
        ' afterwards.
        For Each item As ListViewItem In lvList.SelectedItems
            fnMemberExec("DELETE FROM SmsDeny WHERE no=@no", "@no", item.Tag)
        Next
        GetList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
