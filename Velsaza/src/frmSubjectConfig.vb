''' <summary>
''' The academy's classes (Subject): add or edit through frmSubjectAdd2, remove one nobody takes,
''' and see its timetable (frmTimetablePreview).
''' </summary>
Public Class frmSubjectConfig

    Private Sub frmSubjectConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        GetList()
    End Sub

    ''' <summary>
    ''' Each subject's count includes only Member_Subject rows with status 정상 or 연기; other statuses
    ''' do not raise it.
    ''' </summary>
    Private Sub GetList()
        lvList.BeginUpdate()
        lvList.Items.Clear()
        For Each r As DataRow In fnMemberTable("SELECT s.Subject, ISNULL(s.Teacher, '') AS Teacher, ISNULL(s.Class, '') AS Class, ISNULL(s.SubjectTime, '') AS SubjectTime, " & _
            "(SELECT COUNT(*) FROM Member_Subject m WHERE m.Subject=s.Subject AND m.Status IN ('정상', '연기')) AS cnt FROM Subject s ORDER BY s.Subject").Rows
            Dim item As New ListViewItem(r("Subject").ToString)
            item.SubItems.Add(r("Teacher").ToString)
            item.SubItems.Add(r("Class").ToString)
            item.SubItems.Add(r("SubjectTime").ToString)
            ' Column 4 holds the count that btnRemove_Click parses to decide whether deletion is
            ' allowed.
            item.SubItems.Add(r("cnt").ToString)
            lvList.Items.Add(item)
        Next
        lvList.EndUpdate()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frm As New frmSubjectAdd2
        frm.ActionCode = 0
        ' The list is reloaded only when the dialog returns OK.
        If frm.ShowDialog = DialogResult.OK Then GetList()
    End Sub

    ''' <summary>
    ''' The button and a double-click both open the edit dialog, which loads the subject by its
    ''' name.
    ''' </summary>
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click, lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmSubjectAdd2
        frm.ActionCode = 1
        frm.SubjectName = lvList.SelectedItems(0).Text
        If frm.ShowDialog = DialogResult.OK Then GetList()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        ' The count comes from the last GetList, not a fresh query; only 정상 or 연기 students block
        ' the delete.
        If CInt(lvList.SelectedItems(0).SubItems(4).Text) > 0 Then
            MsgBox("수강생이 있는 수업은 삭제할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim subject As String = lvList.SelectedItems(0).Text
        If MsgBox(subject & " 수업을 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        ' Deletes every Subject row with that name.
        fnMemberExec("DELETE FROM Subject WHERE Subject=@Subject", "@Subject", subject)
        COMMONFUNCTION.fnAddWorking("수업 삭제(" & subject & ")")
        GetList()
    End Sub

    Private Sub btnTimetable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimetable.Click
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmTimetablePreview
        ' The preview is keyed by subject name, the text of the selected item.
        frm.SubjectName = lvList.SelectedItems(0).Text
        frm.ShowDialog()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
