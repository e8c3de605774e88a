''' <summary>
''' A class's students (Member_Subject) and, through frmTimetablePreview, its timetable.
''' </summary>
Public Class frmMemberTable

    Private Sub frmMemberTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Records in the work log that this window was opened.
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        For Each r As DataRow In fnMemberTable("SELECT Subject FROM Subject ORDER BY Subject").Rows
            cboSubject.Items.Add(r("Subject").ToString)
        Next
        ' Setting index 0 raises SelectedIndexChanged, which loads the first subject's students.
        ' An empty Subject table leaves the list empty.
        If cboSubject.Items.Count > 0 Then cboSubject.SelectedIndex = 0
    End Sub

    Private Sub cboSubject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSubject.SelectedIndexChanged
        ' BeginUpdate and EndUpdate suppress redrawing while the list is cleared and refilled.
        lvList.BeginUpdate()
        lvList.Items.Clear()
        ' The LEFT JOIN keeps enrolments whose Code has no Member row; these show an empty name.
        ' Only '정상' and '연기' enrolments are listed.
        For Each r As DataRow In fnMemberTable("SELECT s.Code, ISNULL(m.Name, '') AS Name, s.Status, ISNULL(s.Teacher, '') AS Teacher, ISNULL(s.Class, '') AS Class " & _
            "FROM Member_Subject s LEFT JOIN Member m ON m.Code=s.Code WHERE s.Subject=@Subject AND s.Status IN ('정상', '연기') ORDER BY m.Name", _
            "@Subject", cboSubject.Text).Rows
            Dim item As New ListViewItem(r("Code").ToString)
            item.SubItems.Add(r("Name").ToString)
            item.SubItems.Add(r("Status").ToString)
            item.SubItems.Add(r("Teacher").ToString)
            item.SubItems.Add(r("Class").ToString)
            lvList.Items.Add(item)
        Next
        lvList.EndUpdate()
    End Sub

    Private Sub btnTimetable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimetable.Click
        ' No timetable opens until a subject is chosen.
        If cboSubject.Text = "" Then Exit Sub
        Dim frm As New frmTimetablePreview
        frm.SubjectName = cboSubject.Text
        frm.ShowDialog()
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmMemberInfo
        ' The first column holds the member code, as filled in cboSubject_SelectedIndexChanged.
        frm.MemberCode = lvList.SelectedItems(0).Text
        ' The new form is handed to AddUniqueForm together with this window's MDI parent.
        COMMONFUNCTION.AddUniqueForm(Me.MdiParent, frm)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
