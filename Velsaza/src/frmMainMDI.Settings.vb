Partial Class frmMainMDI

    ''' <summary>Academy settings (menu, toolbar tag 10); the icon menu calls this with Nothing.</summary>
    Private Sub mnuConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfig.Click
        Try
            Dim frm As New frmAcaConfiguration
            ' ShowDialog blocks until the dialog closes and uses the main form as its owner, so
            ' these two windows are modal, unlike the menus below that go through AddUniqueForm.
            frm.ShowDialog(Me)
        Catch ex As Exception
            ' Any failure, including one thrown by the form's constructor inside the Try, is
            ' reported here and not rethrown, so the toolbar and icon callers carry on.
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>SMS credit request; the status bar's SMS panel calls this with Nothing.</summary>
    Private Sub mnuSmsRecharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmsRecharge.Click
        Try
            Dim frm As New frmSmsRecharge
            frm.ShowDialog(Me)
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuUserAutoSmsConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserAutoSmsConfig.Click
        ' Each click builds a new form instance before AddUniqueForm receives it, and there is no
        ' Try here, so a constructor exception is not caught in this handler.
        AddUniqueForm(Me, New frmUserSmsConfig)
    End Sub

    Private Sub mnuTaxList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTaxList.Click
        AddUniqueForm(Me, New frmTaxPubList)
    End Sub

    Private Sub mnuTodayTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTodayTotal.Click
        AddUniqueForm(Me, New frmTodayTotal)
    End Sub

    Private Sub mnuMStaMember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaMember.Click
        ' This menu passes 0 to OpenMStaMember instead of building a form and handing it to
        ' AddUniqueForm.
        OpenMStaMember(0)
    End Sub

    Private Sub mnuStaAttendPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaAttendPay.Click
        AddUniqueForm(Me, New frmStaMonthlyAttendPay)
    End Sub
End Class
