' 수강생업무 메뉴: 수강생 관리, 신규등록, 수강생 대장, 예정관리, 전체작업, 퇴원생 관리
Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

    Private Sub mnuMemberInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberInfo.Click
        Try
            ' A new frmMemberInfo is built on every click and passed to AddUniqueForm with Me as
            ' the first argument. An exception from the form's constructor or from AddUniqueForm
            ' is sent to ErrorReports with this window's caption.
            AddUniqueForm(Me, New frmMemberInfo)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuMemberAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberAdd.Click
        Try
            Dim frm As New frmMemberRegister
            ' ActionCode is set to 0 before the dialog opens. The register form is shown modally
            ' here, not as an MDI child.
            frm.ActionCode = 0
            ' Only an OK result passes the new MemberCode on to sbMemberDetailView. Any other
            ' result returns without further calls.
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' 열려 있는 수강생 관리 화면이 새 수강생을 보여 준다.
                sbMemberDetailView(Me, frm.MemberCode)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click
        Try
            AddUniqueForm(Me, New frmMemberSearch)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuMemberInfo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberInfo2.Click
        Try
            ' mnuMemberInfo2 opens frmMemberInfo2, but mnuMemberInfo3 opens frmMemberSearch2, so
            ' menu names and form names do not pair by number.
            AddUniqueForm(Me, New frmMemberInfo2)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuMemberInfo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberInfo3.Click
        Try
            AddUniqueForm(Me, New frmMemberSearch2)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuOverMember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOverMember.Click
        Try
            AddUniqueForm(Me, New frmOverMember)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

End Class
