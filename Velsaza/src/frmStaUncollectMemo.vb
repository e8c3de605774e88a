''' <summary>
''' 미납 수강생에 대한 메모(독촉 기록) 목록과 추가(Member_UncollectMemo).
''' </summary>
Public Class frmStaUncollectMemo
    ''' <summary>
    ''' Member whose memos are shown and added; set only through the constructor and used by every
    ''' query here.
    ''' </summary>
    Dim MemberCode As String = ""

    Public Sub New(ByVal strMemberCode As String)
        InitializeComponent()
        MemberCode = strMemberCode
    End Sub

    Private Sub frmStaUncollectMemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        ' If no Member row matches, the loop never runs and txtName stays empty.
        For Each r As DataRow In fnMemberTable("SELECT Name FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
        Next
        UpdateList()
    End Sub

    Private Sub UpdateList()
        lvMemo.Items.Clear()
        ' Newest first, so a memo just added appears at the top after UpdateList.
        For Each r As DataRow In fnMemberTable("SELECT RegDate, Memo, UserID FROM Member_UncollectMemo WHERE Code=@Code ORDER BY RegDate DESC", "@Code", MemberCode).Rows
            With lvMemo.Items.Add(CDate(r("RegDate")).ToShortDateString)
                .SubItems.Add(r("Memo").ToString)
                .SubItems.Add(r("UserID").ToString)
            End With
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' A blank or whitespace-only memo is refused before any insert, and the trimmed text is
        ' what gets stored.
        If txtMemo.Text.Trim.Length = 0 Then MsgBox("메모를 입력하세요.", MsgBoxStyle.Exclamation) : txtMemo.Focus() : Exit Sub
        ' The date comes from the server's GETDATE and the author from the logged-in user, not
        ' from the form.
        fnMemberExec("INSERT INTO Member_UncollectMemo(Code, Memo, UserID, RegDate) VALUES(@Code, @Memo, @UserID, GETDATE())", _
                     "@Code", MemberCode, "@Memo", txtMemo.Text.Trim, "@UserID", VARS.LOGIN_USER_ID)
        txtMemo.Text = ""
        ' The box is cleared and the list reloaded, so the new memo shows at once.
        UpdateList()
    End Sub
End Class
