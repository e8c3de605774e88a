' 수강생 상세: 등록/수정, 교재, 상담, 가족, 연기, 수납 조회, SMS 탭의 단추들
Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes ActionCode 0 to the register dialog. On OK, MemberCode is replaced with the code the
    ''' dialog returns before the list, info and detail refreshes run. Cancelling leaves the current
    ''' member and screens as they were.
    ''' </summary>
    Private Sub ucMemberAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberAdd.Click
        Dim f As New frmMemberRegister
        f.ActionCode = 0
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            MemberCode = f.MemberCode
            UpdateMemberList()
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If
    End Sub

    Private Sub ucMemberModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberModify.Click
        MemberInfoModify()
    End Sub

    Private Sub btnMemoSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMemoSave.Click
        MemoSave()
    End Sub

    ''' <summary>
    ''' VARS.TMONEY_CARD decides which card dialog opens. Each dialog gets the code twice: in its
    ''' MemberCode property and in its txtCode box. Member info is refreshed however the dialog was
    ''' closed, including on cancel.
    ''' </summary>
    Private Sub btnCardModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCardModify.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim dr As DialogResult
        If VARS.TMONEY_CARD Then
            Dim f As New frmMemberTMoneyCardModify
            f.MemberCode = MemberCode : f.txtCode.Text = MemberCode
            dr = f.ShowDialog
        Else
            Dim f As New frmMemberCardModify
            f.MemberCode = MemberCode : f.txtCode.Text = MemberCode
            dr = f.ShowDialog
        End If
        UpdateMemberInfo()
    End Sub

#Region " 수강 과목 / 수납 "

    Private Sub chkIsViewSubject_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsViewSubject.CheckedChanged
        UpdateMemberDetail()
    End Sub

    ''' <summary>
    ''' Only a selected row whose first column reads exactly "종료" disables the move button. With
    ''' nothing selected the expression is Not False, so the button stays enabled.
    ''' </summary>
    Private Sub lvSubject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSubject.SelectedIndexChanged
        ' 종료된 과목은 반이동을 할 수 없다.
        btnSubjectMove.Enabled = Not (lvSubject.SelectedItems.Count > 0 AndAlso lvSubject.SelectedItems(0).Text = "종료")
    End Sub

    ''' <summary>
    ''' The search button, both date pickers and all five price checkboxes share this handler.
    ''' Changing a date or ticking a box reloads the detail at once, without waiting for the search
    ''' button.
    ''' </summary>
    Private Sub PaymentFilter_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaymentSearch.Click, _
        dtpPayStart.ValueChanged, dtpPayEnd.ValueChanged, chkViewPrice.CheckedChanged, chkViewBookPrice.CheckedChanged, _
        chkViewExamPrice.CheckedChanged, chkViewToolPrice.CheckedChanged, chkViewEtcPrice.CheckedChanged
        UpdateMemberDetail()
    End Sub

#End Region

#Region " 교재 "

    ''' <summary>
    ''' The record Idx is read from the subitem at position Columns.Count, one past the last column
    ''' header. For example, with 5 columns it reads SubItems(5). When no member or no row is
    ''' selected, a warning is shown and 0 is returned, and every caller treats 0 as a signal to
    ''' stop. CInt throws if that subitem's text is not numeric.
    ''' </summary>
    Private Function SelectedBookIdx() As Integer
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return 0
        If lvBook.SelectedItems.Count = 0 Then MsgBox("교재를 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return 0
        Return CInt(lvBook.SelectedItems(0).SubItems(lvBook.Columns.Count).Text)
    End Function

    ''' <summary>
    ''' Idx is set to 0 here, while the modify handler passes the selected row's Idx. The detail
    ''' reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub btnBookSell_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookSell.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim frm As New frmBookLend
        frm.MemberCode = MemberCode
        frm.Idx = 0
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberDetail()
    End Sub

    ''' <summary>
    ''' Double-clicking a book row takes the same path as the modify button.
    ''' </summary>
    Private Sub btnBookModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookModify.Click, lvBook.DoubleClick
        Dim idx As Integer = SelectedBookIdx()
        If idx = 0 Then Exit Sub
        Dim frm As New frmBookLend
        frm.MemberCode = MemberCode
        frm.Idx = idx
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberDetail()
    End Sub

    Private Sub btnBookRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookRemove.Click
        Dim idx As Integer = SelectedBookIdx()
        If idx = 0 Then Exit Sub
        ' Both Yes and No delete the record. The answer only picks the Boolean passed to
        ' fnMemberBookDel, which is True for Yes and False for No. Cancel is the only way out.
        Dim ans As MsgBoxResult = MsgBox("선택한 교재 정보를 삭제하시겠습니까?" & vbCrLf & "[예] 재고를 되돌리고 삭제, [아니오] 재고는 그대로 두고 삭제", _
                                         MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
        If ans = MsgBoxResult.Cancel Then Exit Sub
        If MEMBERFUNCTION.fnMemberBookDel(idx, ans = MsgBoxResult.Yes) Then
            ' The log reads the selected row's title before UpdateMemberDetail reloads the list,
            ' while the row is still selected.
            fnAddWorking("교재 삭제(" & MemberCode & "/" & lvBook.SelectedItems(0).Text & ")")
            UpdateMemberDetail()
        End If
    End Sub

    ''' <summary>
    ''' 반납(대여한 교재를 돌려받음)과 반품(판매한 교재를 돌려받고 재고에 더함)
    ''' </summary>
    Private Sub btnBookReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookReturn.Click, btnBookSendBack.Click
        ' The return and send-back buttons share this handler. The sender decides whether the
        ' status written is "반납" or "반품".
        Dim idx As Integer = SelectedBookIdx()
        If idx = 0 Then Exit Sub
        Dim strStatus As String = IIf(sender Is btnBookReturn, "반납", "반품")
        If MsgBox("선택한 교재를 " & strStatus & " 처리하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' The lending row is updated by its Idx. Then b_stock is raised by one on every Book row
        ' whose b_title equals the selected row's first column. The stock step runs for both
        ' statuses.
        fnMemberExec("UPDATE Member_BookLending SET Status=@Status, ReturnDate=GETDATE() WHERE Idx=@Idx", "@Status", strStatus, "@Idx", idx)
        fnMemberExec("UPDATE Book SET b_stock=b_stock+1 WHERE b_title=@Title", "@Title", lvBook.SelectedItems(0).Text)
        ' The log and refresh come after both updates because the refresh reloads lvBook and the
        ' title is read from the current selection.
        fnAddWorking("교재 " & strStatus & "(" & MemberCode & "/" & lvBook.SelectedItems(0).Text & ")")
        UpdateMemberDetail()
    End Sub

    ''' <summary>
    ''' Column 1 holds the lending status. Each button is enabled only on an exact text match, and
    ''' an empty selection yields "", which disables both.
    ''' </summary>
    Private Sub lvBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvBook.SelectedIndexChanged
        ' 반납은 대여 중인 교재만, 반품은 판매한 교재만
        Dim strStatus As String = If(lvBook.SelectedItems.Count > 0, lvBook.SelectedItems(0).SubItems(1).Text, "")
        btnBookReturn.Enabled = (strStatus = "대여")
        btnBookSendBack.Enabled = (strStatus = "판매")
    End Sub

    Private Sub btnBookExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookExcel.Click
        ' The export title combines the form caption with the member name in brackets.
        ChangeExcel2(lvBook, Me.Text & "(" & txtName.Text & ") 교재")
    End Sub

#End Region

#Region " SMS "

    ''' <summary>
    ''' AddMonths clamps the day to the target month, so the 31st of March becomes the last day of
    ''' February. Only the SMS tab is reloaded.
    ''' </summary>
    Private Sub btnSmsPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSmsPrev.Click
        dtpDate.Value = dtpDate.Value.AddMonths(-1)
        UpdateMemberDetail_SMS()
    End Sub

    ''' <summary>
    ''' Same clamping going forward: the 31st of January becomes the end of February.
    ''' </summary>
    Private Sub btnSmsNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSmsNext.Click
        dtpDate.Value = dtpDate.Value.AddMonths(1)
        UpdateMemberDetail_SMS()
    End Sub

#End Region

#Region " 상담 "

    ''' <summary>
    ''' On OK, the add is logged with code and name, and only the counsel list is refreshed, not the
    ''' whole detail.
    ''' </summary>
    Private Sub btnCounselAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCounselAdd.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim frm As New frmCounselAdd
        frm.MemberCode = MemberCode
        frm.idx = 0
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnAddWorking("상담 등록(" & MemberCode & "/" & txtName.Text & ")")
            UpdateMemberDetail_Counsel()
        End If
    End Sub

    ''' <summary>
    ''' The counsel record number is read from SubItems(5) of the selected row. Double-clicking a
    ''' row opens the same dialog.
    ''' </summary>
    Private Sub btnCounselModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCounselModify.Click, lvCounsel.DoubleClick
        If lvCounsel.SelectedItems.Count = 0 Then MsgBox("상담 내역을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim frm As New frmCounselAdd
        frm.MemberCode = MemberCode
        frm.idx = CInt(lvCounsel.SelectedItems(0).SubItems(5).Text)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberDetail_Counsel()
    End Sub

    Private Sub btnCounselRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCounselRemove.Click
        If lvCounsel.SelectedItems.Count = 0 Then MsgBox("상담 내역을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        If MsgBox("선택한 상담 내역을 삭제하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' The row is deleted by the number in SubItems(5) as soon as the user confirms. No
        ' work-log entry is written here, unlike the add path.
        fnMemberExec("DELETE FROM Member_Counsel WHERE no=@idx", "@idx", CInt(lvCounsel.SelectedItems(0).SubItems(5).Text))
        UpdateMemberDetail_Counsel()
    End Sub

    Private Sub btnCounselPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCounselPrint.Click
        If lvCounsel.Items.Count = 0 Then MsgBox("출력할 상담 내역이 없습니다.", MsgBoxStyle.Exclamation) : Exit Sub
        ' The printout is titled with the member's name and code as a subtitle and today's short
        ' date. The remaining arguments are passed as shown.
        Dim prt As New clsListViewPrint("상담 내역", txtName.Text & "(" & MemberCode & ")", Now.ToShortDateString, False, "", lvCounsel)
        prt.sbPrintDocument()
    End Sub

    ''' <summary>
    ''' The radio button switches between the counsel list and lvCidList, so exactly one of the two
    ''' is visible. The full detail then reloads.
    ''' </summary>
    Private Sub rdoViewCounsel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoViewCounsel.CheckedChanged
        lvCounsel.Visible = rdoViewCounsel.Checked
        lvCidList.Visible = Not rdoViewCounsel.Checked
        UpdateMemberDetail()
    End Sub

#End Region

#Region " 가족 / 연기 "

    ''' <summary>
    ''' Unlike the modify path, idx is not set before the dialog opens.
    ''' </summary>
    Private Sub btnFamilyAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFamilyAdd.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim frm As New frmFamilyMemberAdd
        frm.MemberCode = MemberCode
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberDetail()
    End Sub

    Private Sub btnFamilyModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFamilyModify.Click, lvFamily.DoubleClick
        If lvFamily.SelectedItems.Count = 0 Then MsgBox("가족 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim frm As New frmFamilyMemberAdd
        frm.MemberCode = MemberCode
        ' The family record number is taken from SubItems(6) of the selected row.
        frm.idx = CInt(lvFamily.SelectedItems(0).SubItems(6).Text)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberDetail()
    End Sub

    Private Sub btnFamilyRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFamilyRemove.Click
        If lvFamily.SelectedItems.Count = 0 Then MsgBox("가족 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        If MsgBox("선택한 가족 정보를 삭제하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' The family row is deleted by the number in SubItems(6). The full detail refresh follows.
        fnMemberExec("DELETE FROM Member_Family WHERE no=@idx", "@idx", CInt(lvFamily.SelectedItems(0).SubItems(6).Text))
        UpdateMemberDetail()
    End Sub

    ''' <summary>
    ''' 연기/연장 기록만 지운다(납부일은 되돌리지 않는다; 되돌리려면 연기 취소).
    ''' </summary>
    Private Sub btnExpireDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExpireDelete.Click
        ' The expire record number sits in SubItems(8). Only the Member_Expire row is deleted, and
        ' no payment dates are touched.
        If lvExpire.SelectedItems.Count = 0 Then MsgBox("삭제할 연기 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        If MsgBox("선택한 연기 정보를 삭제하시겠습니까?" & vbCrLf & "(납부일은 바뀌지 않습니다.)", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        fnMemberExec("DELETE FROM Member_Expire WHERE No=@Idx", "@Idx", CInt(lvExpire.SelectedItems(0).SubItems(8).Text))
        UpdateMemberDetail()
    End Sub

#End Region

End Class
