''' <summary>
''' 과목의 강의 계획(Subject_Plan)을 본다.
''' </summary>
Public Class frmMemberSubjectPlan
    Public SubjectName As String = ""

    Private Sub frmMemberSubjectPlan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSubject.Text = SubjectName
        ' Plan rows come back in no order. Term and division are joined and trimmed, so a blank
        ' division leaves no trailing space.
        For Each r As DataRow In fnMemberTable("SELECT p_term, p_termdiv, p_title, p_detail, p_book, p_bookpage FROM Subject_Plan WHERE p_subject=@Subject ORDER BY no", _
                                               "@Subject", SubjectName).Rows
            With lvPlan.Items.Add((r("p_term").ToString & " " & r("p_termdiv").ToString).Trim)
                .SubItems.Add(r("p_title").ToString)
                ' Line breaks in the detail become spaces so that each plan stays on one list row.
                .SubItems.Add(r("p_detail").ToString.Replace(vbCrLf, " "))
                .SubItems.Add((r("p_book").ToString & " " & r("p_bookpage").ToString).Trim)
            End With
        Next
    End Sub
End Class
