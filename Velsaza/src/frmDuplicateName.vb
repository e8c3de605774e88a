''' <summary>
''' 같은 이름(번호, 휴대폰)의 수강생이 여럿일 때 한 명을 고른다. cboSearchDiv 0 학생명, 1 학생번호, 2 휴대폰번호.
''' </summary>
Public Class frmDuplicateName
    ''' <summary>
    ''' Search text the caller sets before showing the dialog; when it is not empty, Load fills the
    ''' box with it and runs the search at once.
    ''' </summary>
    Public Keyword As String = ""
    ''' <summary>
    ''' Stays empty until OK. It then holds the chosen member's Code, so the caller should read it
    ''' only after DialogResult.OK.
    ''' </summary>
    Public MemberCode As String = ""

    Private Sub frmDuplicateName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults to name search when the designer left no choice, so SearchMember never sees
        ' index -1.
        If cboSearchDiv.SelectedIndex < 0 Then cboSearchDiv.SelectedIndex = 0
        txtKeyword.Text = Keyword
        If Keyword.Length > 0 Then SearchMember()
    End Sub

    Private Sub SearchMember()
        Dim strWhere As String
        Select Case cboSearchDiv.SelectedIndex
            Case 1 : strWhere = "Code LIKE @Keyword"
            Case 2 : strWhere = "(Mobile1 LIKE @Keyword OR Mobile2 LIKE @Keyword OR Tel LIKE @Keyword)"
            ' Case Else covers index 0 and any other value, so an unexpected index falls back to a
            ' name search.
            Case Else : strWhere = "Name LIKE @Keyword"
        End Select
        lvMember.BeginUpdate()
        lvMember.Items.Clear()
        ' The keyword is wrapped in % on both sides for a substring match. An empty box gives
        ' "%%", which lists every member whose searched column is not null.
        For Each r As DataRow In fnMemberTable("SELECT Code, Name, Status, Mobile1, Mobile2 FROM Member WHERE " & strWhere & " ORDER BY Name, Code", _
                                               "@Keyword", "%" & txtKeyword.Text.Trim & "%").Rows
            With lvMember.Items.Add(r("Code").ToString)
                .SubItems.Add(r("Name").ToString)
                .SubItems.Add(r("Status").ToString)
                .SubItems.Add(r("Mobile1").ToString)
                .SubItems.Add(r("Mobile2").ToString)
            End With
        Next
        lvMember.EndUpdate()
        ' Preselecting the first row lets OK pick it without a click.
        If lvMember.Items.Count > 0 Then lvMember.Items(0).Selected = True
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        SearchMember()
    End Sub

    Private Sub txtKeyword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeyword.KeyDown
        If e.KeyCode = Keys.Enter Then SearchMember() : e.SuppressKeyPress = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, lvMember.DoubleClick
        If lvMember.SelectedItems.Count = 0 Then MsgBox("수강생을 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        ' Item Text is column 0, which holds Code.
        MemberCode = lvMember.SelectedItems(0).Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
