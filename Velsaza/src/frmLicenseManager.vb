''' <summary>
''' 모든 수강생의 자격증 목록 (학생명/종목 검색, 합격만 보기, 엑셀)
''' </summary>
Public Class frmLicenseManager

    Private Sub frmLicenseManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateList()
    End Sub

    Private Sub UpdateList()
        ' The inner join keeps only licenses whose Code matches a member. The keyword matches
        ' either the student name or the license title.
        Dim strSQL As String = "SELECT A.no, A.Code, B.Name, A.LicenseDiv, A.LicenseTitle, A.LicenseLevel, A.PubDecide, A.RegDate, A.TestDate, A.AnnDate " & _
                               "FROM Member_License A JOIN Member B ON A.Code=B.Code WHERE (B.Name LIKE @Keyword OR A.LicenseTitle LIKE @Keyword) "
        ' Appended before ORDER BY, so the clause order stays valid.
        If chkOnlyPass.Checked Then strSQL &= "AND A.PubDecide='합격' "
        strSQL &= "ORDER BY A.RegDate DESC"
        lvLicense.BeginUpdate()
        lvLicense.Items.Clear()
        ' The keyword is wrapped in % for a substring match; an empty box lists every joined row.
        For Each r As DataRow In fnMemberTable(strSQL, "@Keyword", "%" & txtKeyword.Text.Trim & "%").Rows
            With lvLicense.Items.Add(r("Code").ToString)
                .SubItems.Add(r("Name").ToString)
                .SubItems.Add(r("LicenseDiv").ToString)
                ' Title and level are joined with a space. Trim drops the trailing space when the
                ' level is empty.
                .SubItems.Add((r("LicenseTitle").ToString & " " & r("LicenseLevel").ToString).Trim)
                .SubItems.Add(r("PubDecide").ToString)
                For Each c As String In New String() {"RegDate", "TestDate", "AnnDate"}
                    ' Each of the three date columns shows the short date, or a blank when the
                    ' value is not a date, such as a null.
                    .SubItems.Add(If(IsDate(r(c)), CDate(r(c)).ToShortDateString, ""))
                Next
            End With
        Next
        lvLicense.EndUpdate()
    End Sub

    ''' <summary>
    ''' Ticking the checkbox re-queries at once, just as the search button does.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click, chkOnlyPass.CheckedChanged
        UpdateList()
    End Sub

    Private Sub txtKeyword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeyword.KeyDown
        If e.KeyCode = Keys.Enter Then UpdateList()
    End Sub

    Private Sub lvLicense_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLicense.DoubleClick
        If lvLicense.SelectedItems.Count = 0 Then Exit Sub
        ' Item Text is the Code column, which identifies the member to open.
        sbMemberDetailView(Me.MdiParent, lvLicense.SelectedItems(0).Text)
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the list as shown, titled with the form caption.
        ChangeExcel2(lvLicense, Me.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
