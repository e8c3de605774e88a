' 학원업무, 수강생업무(현황), 학업관리 메뉴: 각 항목이 여는 창 (frmAcademics.*.vb, frmLicenseManager, frmHomepageManager, frmBookManagerGroup)
Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each handler in this part builds a new form object and passes it to AddUniqueForm with this
    ''' main window as the first argument. The form's constructor therefore runs on every click,
    ''' before AddUniqueForm is reached.
    ''' </summary>
    Private Sub mnuAdverManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdverManager.Click
        ' The Try covers the constructor as well as AddUniqueForm. A form that throws while being
        ' built or shown is passed to ErrorReports with this window's title, message and stack
        ' trace, and the menu stays usable.
        Try
            AddUniqueForm(Me, New frmAdverManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuAcaEventManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAcaEventManager.Click
        Try
            ' Same pattern as the handler above. Nothing is stored, so the main window keeps no
            ' reference of its own to the new form.
            AddUniqueForm(Me, New frmAcaEventManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuHomeschool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHomeschool.Click
        Try
            AddUniqueForm(Me, New frmHomeschoolManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuHomepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHomepage.Click
        Try
            ' frmHomepageManager is built fresh on each click. Any state it needs must come from
            ' its own constructor or load code, because nothing is set on it here.
            AddUniqueForm(Me, New frmHomepageManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuMemberWeeklySchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberWeeklySchedule.Click
        Try
            AddUniqueForm(Me, New frmMemberWeeklySchedule)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuTimetable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTimetable.Click
        Try
            ' The timetable list and the private timetable below are separate form types with
            ' separate menu items; neither handler passes anything to the other.
            AddUniqueForm(Me, New frmTimetableList)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuTimetablePrivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTimetablePrivate.Click
        Try
            AddUniqueForm(Me, New frmTimetablePrivate)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuMemberAlbum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberAlbum.Click
        Try
            AddUniqueForm(Me, New frmMemberAlbum)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuPointSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPointSearch.Click
        Try
            ' As with the other handlers, an exception is only reported and the click ends there;
            ' nothing is retried.
            AddUniqueForm(Me, New frmPointSearch)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuCarSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCarSearch.Click
        Try
            AddUniqueForm(Me, New frmCarSearch)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuLevelManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLevelManager.Click
        Try
            AddUniqueForm(Me, New frmLevelManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuEducardRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEducardRegister.Click
        Try
            AddUniqueForm(Me, New frmEducardRegister)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuFamilyManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFamilyManager.Click
        Try
            ' No property is set between New and AddUniqueForm, unlike the caller-ID code, which
            ' sets MemberCode first.
            AddUniqueForm(Me, New frmFamilyManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuMemberIDManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMemberIDManager.Click
        Try
            AddUniqueForm(Me, New frmMemberIDManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuSubjectPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubjectPlan.Click
        Try
            AddUniqueForm(Me, New frmSubjectPlanManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuSupLesson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSupLesson.Click
        Try
            AddUniqueForm(Me, New frmSupLessonManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuHomework_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHomework.Click
        Try
            AddUniqueForm(Me, New frmHomeworkManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuLicenseManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLicenseManager.Click
        Try
            AddUniqueForm(Me, New frmLicenseManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuScoreInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScoreInput.Click
        ' Opens no form directly and has no Try of its own. Whatever this menu item does happens
        ' inside CallScoreWizard, including any handling of its own failures.
        CallScoreWizard()
    End Sub

    Private Sub mnuScorePersonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScorePersonal.Click
        Try
            AddUniqueForm(Me, New frmScorePersonal)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuScoreRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScoreRank.Click
        Try
            AddUniqueForm(Me, New frmScoreRank)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuScoreSchoolManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScoreSchoolManager.Click
        Try
            ' frmScoreSchoolManager and frmScoreSchoolManager2 are distinct form types. Each has
            ' its own menu item, and each click builds its own instance.
            AddUniqueForm(Me, New frmScoreSchoolManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuScoreSchoolManager2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScoreSchoolManager2.Click
        Try
            AddUniqueForm(Me, New frmScoreSchoolManager2)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuBookManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookManager.Click
        Try
            ' Errors from this form are reported under the main window's title, not the new
            ' form's, because Me here is the main window.
            AddUniqueForm(Me, New frmBookManagerGroup)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuBookSellManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookSellManager.Click
        Try
            AddUniqueForm(Me, New frmBookSellManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuBookButManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookButManager.Click
        Try
            ' The menu item is named mnuBookButManager but opens frmBookBuyManager. Renaming
            ' either one means updating the Handles clause or the New expression as well.
            AddUniqueForm(Me, New frmBookBuyManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuPrizeManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrizeManager.Click
        Try
            ' The last of the menu handlers here. Each one follows the same build, pass to
            ' AddUniqueForm and report-on-failure steps, so a new menu item can copy this one.
            AddUniqueForm(Me, New frmPrizeManager)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

End Class
