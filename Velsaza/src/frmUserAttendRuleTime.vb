''' <summary>
''' Each staff member's set arrival and leaving times (Users.a_in_rule/a_out_rule), which staff attendance is
''' measured against; a time whose box (출근 확인/퇴근 확인) is cleared is saved empty and not measured.
''' </summary>
Public Class frmUserAttendRuleTime

    Private Sub frmUserAttendRuleTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetList()
    End Sub

    Private Sub GetList()
        lvList.Items.Clear()
        ' Retired staff (status '퇴직') are left out. Null columns come back as empty strings, so
        ' the checks below compare against "" and never see DBNull.
        For Each r As DataRow In fnMemberTable("SELECT id, ISNULL(name, '') AS name, ISNULL(a_in_rule, '') AS a_in, ISNULL(a_out_rule, '') AS a_out " & _
            "FROM Users WHERE ISNULL(status, '')<>'퇴직' ORDER BY name").Rows
            Dim item As New ListViewItem(r("id").ToString)
            item.SubItems.Add(r("name").ToString)
            item.SubItems.Add(r("a_in").ToString)
            ' "예" marks a row that has a set arrival time (column 5 does the same for leaving).
            ' lvList_SelectedIndexChanged reads these two columns to tick the boxes, so a row with
            ' no set time loads unchecked.
            item.SubItems.Add(IIf(r("a_in").ToString <> "", "예", ""))
            item.SubItems.Add(r("a_out").ToString)
            item.SubItems.Add(IIf(r("a_out").ToString <> "", "예", ""))
            lvList.Items.Add(item)
        Next
    End Sub

    Private Sub lvList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        With lvList.SelectedItems(0)
            ' A stored time such as "08:30" is parsed on a fixed date, and only its time of day is
            ' added to today. An empty time shows 09:00 (18:00 for leaving) in the picker.
            dtpIn.Value = Today.Add(IIf(IsDate(.SubItems(2).Text), CDate("1900-01-01 " & .SubItems(2).Text).TimeOfDay, New TimeSpan(9, 0, 0)))
            dtpOut.Value = Today.Add(IIf(IsDate(.SubItems(4).Text), CDate("1900-01-01 " & .SubItems(4).Text).TimeOfDay, New TimeSpan(18, 0, 0)))
            chkIn.Checked = .SubItems(3).Text <> ""
            chkOut.Checked = .SubItems(5).Text <> ""
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If lvList.SelectedItems.Count = 0 Then
            MsgBox("사용자를 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim id As String = lvList.SelectedItems(0).Text
        ' A ticked box saves the picker time as "HH:mm", for example 17:30. A cleared box saves
        ' "", which the list then shows with no "예".
        fnMemberExec("UPDATE Users SET a_in_rule=@a_in, a_out_rule=@a_out WHERE id=@id", _
                     "@a_in", IIf(chkIn.Checked, dtpIn.Value.ToString("HH:mm"), ""), "@a_out", IIf(chkOut.Checked, dtpOut.Value.ToString("HH:mm"), ""), "@id", id)
        ' Reloading clears the selection, so this loop reselects the saved row by id. That fires
        ' SelectedIndexChanged again and reloads the pickers from the saved values.
        GetList()
        For Each item As ListViewItem In lvList.Items
            If item.Text = id Then item.Selected = True
        Next
    End Sub
End Class
