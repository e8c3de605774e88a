''' <summary>
''' Shows a pop-up call alert that waits on a timer, then fades out and closes itself. Clicking the
''' form, member name, phone number or photo opens a detail form as an MDI child of the alert's
''' owner. That form is a member info form searched by the number when MemberDiv is "m", otherwise a
''' call-entry form. The caller must set Owner to an MDI parent and fill the public fields first,
''' since ShowForm reads them directly.
''' </summary>
Public Class frmPhoneAlert
    '회원이 있을 경우 => m
    Public MemberDiv As String = ""
    Public MemberCode As String = ""
    Public MemberName As String = ""
    Public MemberPhoneNumber As String = ""
    ''' <summary>
    ''' Tick counter: for the first 100 ticks the form only counts up, then it starts fading.
    ''' </summary>
    Private _status As Integer = 0

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Select Case _status
            Case Is < 100
                _status += 1
            Case 100
                ' Each tick after the wait lowers opacity by 0.05, so a fully opaque form needs
                ' about 20 more ticks to reach 0.
                Me.Opacity -= 0.05
        End Select

        If Me.Opacity = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub ShowForm()
        Try
            '자녀 발신번호 사진
            If MemberDiv = "m" Then
                Dim frmN = New frmMemberInfo()
                Try
                    ' Keeps one instance of the target form type open by closing the first
                    ' matching MDI child before the new one is shown.
                    For Each frm As Form In Me.Owner.MdiChildren
                        If frm.[GetType]() Is frmN.[GetType]() Then
                            frm.Close()
                            Exit For
                        End If
                    Next

                    Me.Owner.WindowState = FormWindowState.Maximized
                    frmN.MemberCode = MemberCode
                    frmN.MdiParent = Me.Owner
                    frmN.tabList.SelectedIndex = 1
                    ' The keyword is the third hyphen-separated part, e.g. "010-1234-5678" gives
                    ' "5678"; fewer than two hyphens throws, and the inner catch reports it.
                    frmN.txtKeyword.Text = MemberPhoneNumber.Split("-"c)(2)
                    frmN.UpdateMemberSearch()

                    frmN.Show()
                Catch ex As Exception
                    COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
                End Try
            Else
                '일반전화
                Dim frmN = New frmCallingAdd()
                Try
                    For Each frm As Form In Me.Owner.MdiChildren
                        If frm.[GetType]() Is frmN.[GetType]() Then
                            frm.Close()
                            Exit For
                        End If
                    Next

                    Me.Owner.WindowState = FormWindowState.Maximized
                    ' idx comes from the second element of NEW_CALL_NUMBER through CInt.
                    frmN.idx = CInt(NEW_CALL_NUMBER(1))
                    frmN.MdiParent = Me.Owner
                    frmN.Show()
                Catch ex As Exception
                    COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
                End Try

            End If
            ' The alert closes after either branch, even when opening the detail form failed and
            ' was reported.
            Me.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub frmPhoneAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ShowForm()
    End Sub

    Private Sub lnkDetail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ShowForm()
    End Sub

    Private Sub lblMemberName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMemberName.Click
        ShowForm()
    End Sub

    Private Sub lblPhoneNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPhoneNumber.Click
        ShowForm()
    End Sub

    Private Sub picMemberPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMemberPhoto.Click
        ShowForm()
    End Sub

    Private Sub frmPhoneAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' Closes at once, skipping the fade.
        Me.Close()
    End Sub

End Class
