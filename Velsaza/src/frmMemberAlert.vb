''' <summary>
''' A timed popup alert: each timer tick first counts up to 100 while the form stays fully visible,
''' then lowers its opacity until it closes itself. Clicking the form, photo, name label or any view
''' icon opens a member info window as an MDI child of the alert's owner for MemberCode, replacing
''' any open one, and closes the alert.
''' </summary>
Public Class frmMemberAlert

    ''' <summary>
    ''' Tick counter that delays fading: below 100 it only increments, and at 100 each tick removes
    ''' 0.05 opacity.
    ''' </summary>
    Private _status As Integer = 0
    ''' <summary>
    ''' Set this before the user can click, since it is handed to the member info window.
    ''' </summary>
    Public MemberCode As String

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        Select Case _status
            Case Is < 100
                _status = _status + 1

            Case 100
                Me.Opacity = Me.Opacity - 0.05
        End Select
        ' Ends the fade by closing the form once opacity reaches zero.
        If Me.Opacity = 0 Then Me.Close()

    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Guards against repeated clicks opening more than one member info window.
    ''' </summary>
    Private isShowFrom As Boolean = False
    Private Sub ShowForm()
        If isShowFrom Then Return
        isShowFrom = True

        Try

            Dim frmNewChild As New frmMemberInfo

            Try
                Dim frmChild As Form
                ' Requires Owner to be set; if it is Nothing, the failure is reported by the inner
                ' handler.
                For Each frmChild In Me.Owner.MdiChildren
                    If frmChild.GetType Is frmNewChild.GetType Then
                        frmChild.Close()
                        Exit For
                    End If
                Next
                Me.Owner.WindowState = FormWindowState.Maximized

                frmNewChild.MemberCode = MemberCode
                frmNewChild.MdiParent = Me.Owner

                frmNewChild.Show()
            Catch ex As Exception
                COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try
            ' The alert closes even when opening failed, because the inner handler only reports
            ' the error.
            Me.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Private Sub frmMemberAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ShowForm()
    End Sub


    Private Sub frmMemberAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub picMemberPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMemberPhoto.Click
        ShowForm()
    End Sub

    Private Sub picViewAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picViewAttend.Click
        ShowForm()
    End Sub

    Private Sub picViewPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picViewPoint.Click
        ShowForm()
    End Sub

    Private Sub picViewSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picViewSms.Click
        ShowForm()
    End Sub

    Private Sub lblMemberName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMemberName.Click
        ShowForm()
    End Sub
End Class
