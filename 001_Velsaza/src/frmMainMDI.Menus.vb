''' <summary>
''' The main window's menu items for academy work, lessons, messages, accounting, attendance,
''' statistics and tools that open their screens (toolbar buttons and icons call the same handlers
''' with Nothing).
''' </summary>
Partial Public Class frmMainMDI

#Region " Academy work, lessons "
    Private Sub mnuSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSchedule.Click
        Try
            AddUniqueForm(Me, New frmScheduleManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuBizLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBizLog.Click
        Try
            AddUniqueForm(Me, New frmBizLogList)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuMemberTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberTable.Click
        Try
            AddUniqueForm(Me, New frmMemberTable)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuCounselManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCounselManager.Click
        Try
            AddUniqueForm(Me, New frmCounselManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuScoreManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScoreManage.Click
        Try
            AddUniqueForm(Me, New frmScoreManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

#Region " Messages "
    Private Sub mnuSmsListSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmsListSend.Click
        Try
            AddUniqueForm(Me, New frmSmsListSend)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuSmsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmsList.Click
        Try
            AddUniqueForm(Me, New frmSmsList)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuPhoneCIDList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPhoneCIDList.Click
        Try
            AddUniqueForm(Me, New frmPhoneBookList)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuPhoneBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPhoneBook.Click
        Try
            AddUniqueForm(Me, New frmPhoneBook)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

#Region " Accounting, attendance "
    Private Sub mnuStaUncollect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaUncollect.Click
        Try
            AddUniqueForm(Me, New frmStaUncollect)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuStaTimeAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaTimeAttend.Click
        Try
            AddUniqueForm(Me, New frmStaTimeAttend)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

End Class
