''' <summary>
''' The main window's menu items for academy work, lessons, messages, accounting, attendance,
''' statistics and tools that open their screens (toolbar buttons and icons call the same handlers
''' with Nothing).
''' </summary>
Partial Public Class frmMainMDI

#Region " Academy work, lessons "
    Private Sub mnuSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSchedule.Click
        Try
            ' Each handler in this region builds a new form and passes it to AddUniqueForm inside
            ' a Try. An exception from the constructor or from AddUniqueForm goes to ErrorReports
            ' with the window caption instead of leaving the click event.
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
            ' mnuPhoneCIDList opens frmPhoneBookList, while mnuPhoneBook opens frmPhoneBook.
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
            ' The uncollected-fee and time-attendance screens open with no password check. Most
            ' statistics lists further down call CheckPwdStatic first.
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

Partial Public Class frmMainMDI

#Region " Messages, accounting, attendance, statistics, tools "
    ''' <summary>Opens a frmStaList on one list; statistics lists ask CheckPwdStatic first.</summary>
    Private Sub OpenStaList(ByVal kind As frmStaList.StaKind)
        ' OpenStaList makes no password check of its own. Each caller that needs one calls
        ' CheckPwdStatic or CheckPwdTool first and calls this method only when that returns True.
        Try
            ' At most one frmStaList per StaKind is reused. The first MDI child whose StaDiv
            ' equals kind is activated and the method returns. A list of another kind still opens
            ' a second frmStaList: with an AttendDaily list open, mnuStaDaily brings it forward,
            ' while mnuStaMonthly opens a new window.
            For Each f As Form In Me.MdiChildren
                If TypeOf f Is frmStaList AndAlso CType(f, frmStaList).StaDiv = kind Then
                    f.Activate()
                    Exit Sub
                End If
            Next
            Dim frm As New frmStaList
            ' StaDiv is set before MdiParent and Show, so the list kind is already in place when
            ' the form's Load runs on first display.
            frm.StaDiv = kind
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Opens (or brings up) frmMStaMember on one of its chart entries.</summary>
    Private Sub OpenMStaMember(ByVal index As Integer)
        ' The password check sits before the Try, so a False result returns before any window is
        ' searched or created. Every chart entry routed through here is guarded by CheckPwdStatic.
        If CheckPwdStatic() = False Then Exit Sub
        Try
            ' Unlike OpenStaList, any open frmMStaMember is reused, whatever entry it shows. Its
            ' cboDiv.SelectedIndex is switched to index and the form is activated. For example,
            ' with entry 2 open, mnuMStaPoint moves that same window to entry 6.
            For Each f As Form In Me.MdiChildren
                If TypeOf f Is frmMStaMember Then
                    CType(f, frmMStaMember).cboDiv.SelectedIndex = index
                    f.Activate()
                    Exit Sub
                End If
            Next
            Dim frm As New frmMStaMember
            ' The combo index is set before AddUniqueForm is called. An index outside the combo's
            ' item range throws, and the Catch below reports it.
            frm.cboDiv.SelectedIndex = index
            AddUniqueForm(Me, frm)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowToolMove(ByVal kind As frmToolMove.MoveKind)
        ' Every tool-move screen is guarded by CheckPwdTool and shown modally. MoveDiv gets the
        ' kind before ShowDialog. There is no Try here or in the four callers, so an exception
        ' from this dialog is not passed to ErrorReports.
        If CheckPwdTool() = False Then Exit Sub
        Dim frm As New frmToolMove
        frm.MoveDiv = kind
        frm.ShowDialog()
    End Sub

    Private Sub mnuSmsList2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmsList2.Click
        ' This item and mnuSmsList share one handler, so both open frmSmsList in the same way,
        ' inside that handler's Try.
        mnuSmsList_Click(sender, e)
    End Sub

    Private Sub mnuSmsDeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmsDeny.Click
        ' This handler has no Try, like several short handlers below it. An exception from the
        ' form or from AddUniqueForm leaves the click event without reaching ErrorReports.
        AddUniqueForm(Me, New frmSmsDeny)
    End Sub

    Private Sub mnuSmsRechargeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSmsRechargeList.Click
        ' SMS recharge history and the mail list both open as frmStaList kinds and need no
        ' password.
        OpenStaList(frmStaList.StaKind.SmsRecharge)
    End Sub

    Private Sub mnuAutoSmsConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutoSmsConfig.Click
        AddUniqueForm(Me, New frmNewAutoSmsConfig)
    End Sub

    Private Sub mnuMobileAddressBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMobileAddressBook.Click
        AddUniqueForm(Me, New frmMobileAddressBook)
    End Sub

    Private Sub mnuMailList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMailList.Click
        OpenStaList(frmStaList.StaKind.MailList)
    End Sub

    Private Sub mnuDMList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDMList.Click
        Try
            ' frmAcaDMAdd opens as a modal dialog with no MdiParent, so a new one is made on every
            ' click and none is looked up for reuse.
            Dim frm As New frmAcaDMAdd
            frm.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuStaPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaPayment.Click
        ' Daily payments open without CheckPwdStatic. New members, renewals, points, usage, area,
        ' registration reasons and schools each call it first.
        OpenStaList(frmStaList.StaKind.PaymentDaily)
    End Sub

    Private Sub mnuStaPaymentPredict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaPaymentPredict.Click
        Try
            Dim frm As New frmSatPrePrice
            frm.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuCashReceiptAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashReceiptAdd.Click
        Try
            ' A student must be chosen first. The search dialog gets the caption 학생 검색 (student
            ' search), and any result other than OK returns before frmCashReceiptAdd is created.
            Dim frmFind As New frmDuplicateName
            frmFind.Text = "학생 검색"
            If frmFind.ShowDialog <> DialogResult.OK Then Exit Sub
            Dim frm As New frmCashReceiptAdd
            ' The MemberCode chosen in the search dialog is copied to the receipt form before that
            ' form is shown.
            frm.MemberCode = frmFind.MemberCode
            frm.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub mnuCashReceiptList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashReceiptList.Click
        OpenStaList(frmStaList.StaKind.CashReceipt)
    End Sub

    Private Sub mnuStaDaily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaDaily.Click
        ' The three attendance lists (daily, monthly and personal) open with no password check.
        OpenStaList(frmStaList.StaKind.AttendDaily)
    End Sub

    Private Sub mnuStaMonthly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaMonthly.Click
        OpenStaList(frmStaList.StaKind.AttendMonthly)
    End Sub

    Private Sub mnuStaMonthlyB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaMonthlyB.Click
        OpenStaList(frmStaList.StaKind.AttendPersonal)
    End Sub

    Private Sub mnuStaNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaNew.Click
        ' CheckPwdStatic is evaluated first, and OpenStaList runs only when it returns True.
        ' Nothing else happens on False.
        If CheckPwdStatic() Then OpenStaList(frmStaList.StaKind.NewMember)
    End Sub

    Private Sub mnuStaReNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaReNew.Click
        If CheckPwdStatic() Then OpenStaList(frmStaList.StaKind.ReNew)
    End Sub

    Private Sub mnuStaPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaPoint.Click
        If CheckPwdStatic() Then OpenStaList(frmStaList.StaKind.Point)
    End Sub

    Private Sub mnuStaUsage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaUsage.Click
        If CheckPwdStatic() Then OpenStaList(frmStaList.StaKind.Usage)
    End Sub

    Private Sub mnuStaArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaArea.Click
        If CheckPwdStatic() Then OpenStaList(frmStaList.StaKind.Area)
    End Sub

    Private Sub mnuRegreasonList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegreasonList.Click
        If CheckPwdStatic() Then OpenStaList(frmStaList.StaKind.RegReason)
    End Sub

    Private Sub mnuStaSchool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaSchool.Click
        If CheckPwdStatic() Then OpenStaList(frmStaList.StaKind.School)
    End Sub

    Private Sub mnuMStaMemberRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaMemberRate.Click
        ' The chart entries passed by these handlers are 2, 3, 4, 6, 7, 9 and 10. No handler here
        ' passes 0, 1, 5 or 8.
        OpenMStaMember(2)
    End Sub

    Private Sub mnuMStaMemberRate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaMemberRate2.Click
        OpenMStaMember(3)
    End Sub

    Private Sub mnuMStaMemberRate3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaMemberRate3.Click
        OpenMStaMember(4)
    End Sub

    Private Sub mnuMStaPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaPoint.Click
        OpenMStaMember(6)
    End Sub

    Private Sub mnuMStaSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaSms.Click
        OpenMStaMember(7)
    End Sub

    Private Sub mnuMStaPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaPayment.Click
        OpenMStaMember(9)
    End Sub

    Private Sub mnuMStaIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMStaIncome.Click
        OpenMStaMember(10)
    End Sub

    Private Sub mnuSubjectConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubjectConfig.Click
        ' Subject and user setup open as MDI children through AddUniqueForm, but only after
        ' CheckPwdTool returns True.
        If CheckPwdTool() Then AddUniqueForm(Me, New frmSubjectConfig)
    End Sub

    Private Sub mnuUserConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserConfig.Click
        If CheckPwdTool() Then AddUniqueForm(Me, New frmUserConfig)
    End Sub

    Private Sub mnuUserAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserAttend.Click
        ' The staff attendance list is gated by CheckPwdTool, not CheckPwdStatic, before
        ' OpenStaList runs.
        If CheckPwdTool() Then OpenStaList(frmStaList.StaKind.UserAttend)
    End Sub

    Private Sub mnuUserAttendRuleTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserAttendRuleTime.Click
        If CheckPwdTool() Then
            ' Attendance rule times, and permissions below, open as modal dialogs after
            ' CheckPwdTool. A new form is built on every click.
            Dim frm As New frmUserAttendRuleTime
            frm.ShowDialog()
        End If
    End Sub

    Private Sub mnuPermission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPermission.Click
        If CheckPwdTool() Then
            Dim frm As New frmPermission
            frm.ShowDialog()
        End If
    End Sub

    Private Sub mnuToolSubjectMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolSubjectMove.Click
        ' The four tool-move items differ only in the MoveKind they hand to ShowToolMove, which
        ' does the password check for all of them.
        ShowToolMove(frmToolMove.MoveKind.SubjectMove)
    End Sub

    Private Sub mnuToolGradeMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolGradeMove.Click
        ShowToolMove(frmToolMove.MoveKind.GradeMove)
    End Sub

    Private Sub mnuToolPayDateMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolPayDateMove.Click
        ShowToolMove(frmToolMove.MoveKind.PayDateMove)
    End Sub

    Private Sub mnuToolTimetableMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolTimetableMove.Click
        ShowToolMove(frmToolMove.MoveKind.TimetableMove)
    End Sub

    Private Sub mnuServiceBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServiceBill.Click
        ' The tax bill list, the fee list (StaKind.FeeInfo) and the card order list are each gated
        ' by CheckPwdTool.
        If CheckPwdTool() Then AddUniqueForm(Me, New frmTaxPubList)
    End Sub

    Private Sub mnuPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPayment.Click
        If CheckPwdTool() Then OpenStaList(frmStaList.StaKind.FeeInfo)
    End Sub

    Private Sub mnuEducard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEducard.Click
        If CheckPwdTool() Then AddUniqueForm(Me, New frmCardOrderList)
    End Sub
#End Region

End Class

Partial Public Class frmMainMDI
    Private Sub mnuAttendRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttendRules.Click
        ' Attendance rules open as a frmStaList kind with no password check.
        OpenStaList(frmStaList.StaKind.AttendRule)
    End Sub
End Class

Partial Public Class frmMainMDI
    Private Sub mnuCMSManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCMSManager.Click
        ' The CMS manager and the CMS request list open through AddUniqueForm with no password
        ' check and no Try.
        AddUniqueForm(Me, New frmCmsManager)
    End Sub

    Private Sub mnuCMSRequestList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCMSRequestList.Click
        AddUniqueForm(Me, New frmCmsRequestList)
    End Sub
End Class
