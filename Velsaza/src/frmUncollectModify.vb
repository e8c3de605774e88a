Imports NControlLibrary

''' <summary>
''' 수강생의 (과목 밖) 미납금(Member.Uncollect)을 고친다. 수납 화면에는 '미납금' 행으로 나온다.
''' </summary>
Public Class frmUncollectModify
    ''' <summary>
    ''' The caller sets this before showing the form, since Load reads it.
    ''' </summary>
    Public MemberCode As String = ""
    ''' <summary>
    ''' Holds the stored value so the log can show the old and new amounts.
    ''' </summary>
    Dim OldUncollect As Integer = 0

    Private Sub frmUncollectModify_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        ' A NULL Uncollect loads as 0. If no member matches, the fields stay blank and
        ' OldUncollect stays 0.
        For Each r As DataRow In fnMemberTable("SELECT Name, ISNULL(Uncollect, 0) AS Uncollect FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
            OldUncollect = CInt(r("Uncollect"))
            txtUncollect.Text = NPASS.FormatComma(OldUncollect)
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Commas are stripped before the number check, so the displayed form "12,000" is accepted.
        If Not IsNumeric(txtUncollect.Text.Replace(",", "")) Then MsgBox("미납금을 숫자로 입력하세요.", MsgBoxStyle.Exclamation) : txtUncollect.Focus() : Exit Sub
        Dim newValue As Integer = NPASS.FormatInteger(txtUncollect.Text)
        fnMemberExec("UPDATE Member SET Uncollect=@Uncollect WHERE Code=@Code", "@Uncollect", newValue, "@Code", MemberCode)
        ' The memo only goes into the work log and is not stored on the member.
        fnAddWorking("미납금 수정(" & MemberCode & "/" & OldUncollect & "→" & newValue & "/" & txtMemo.Text & ")")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
