Imports System.Drawing.Printing

' 수강생 대장: 검색 조건, 목록 선택, 도구 단추
Partial Public Class frmMemberSearch
    Inherits System.Windows.Forms.Form

    Private ReadOnly Property CurrentList() As ListView
        Get
            Return IIf(rdoViewDiv2.Checked, lvMemberExt, lvMember)
        End Get
    End Property

    ''' <summary>
    ''' Index 4 is also the status whose reason column UpdateGrid2 fills with EndReason instead of
    ''' RegReason, so the header text and the column contents change on the same index.
    ''' </summary>
    Private Sub cboMemberDiv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMemberDiv.SelectedIndexChanged
        ' 퇴원 수강생(4)은 퇴원사유, 나머지는 등록사유를 보인다.
        chReason.Text = IIf(cboMemberDiv.SelectedIndex = 4, "퇴원사유", "등록사유")
        UpdateGrid()
    End Sub

    ''' <summary>
    ''' One handler serves every filter combo box, the tab control and the refresh button. Any
    ''' change in them reloads the grid, and no sender is inspected.
    ''' </summary>
    Private Sub Filter_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSubjectGroup.SelectedIndexChanged, cboSubjectList.SelectedIndexChanged, _
        cboTeacher.SelectedIndexChanged, cboClass.SelectedIndexChanged, cboLevel.SelectedIndexChanged, cboSchool.SelectedIndexChanged, _
        cboSimpleStudent.SelectedIndexChanged, cboSimpleGrade.SelectedIndexChanged, cboSex.SelectedIndexChanged, tbExt.SelectedIndexChanged, _
        cboEndSubject.SelectedIndexChanged, cboEndMemberDiv.SelectedIndexChanged, ucRefresh.Click
        UpdateGrid()
    End Sub

    Private Sub chkDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRegDate.CheckedChanged, chkEndDate.CheckedChanged, _
        chkRunDate.CheckedChanged, chkEndRegDate.CheckedChanged, chkEndEndDate.CheckedChanged
        ' All five date pairs are recomputed from their check boxes whichever box fired, so each
        ' pair of pickers is enabled exactly when its box is checked.
        dtpRegdateFrom.Enabled = chkRegDate.Checked : dtpRegdateTo.Enabled = chkRegDate.Checked
        dtpEnddateFrom.Enabled = chkEndDate.Checked : dtpEnddateTo.Enabled = chkEndDate.Checked
        dtpRunDateFrom.Enabled = chkRunDate.Checked : dtpRunDateTo.Enabled = chkRunDate.Checked
        dtpEndRegDateFrom.Enabled = chkEndRegDate.Checked : dtpEndRegDateTo.Enabled = chkEndRegDate.Checked
        dtpEndEndDateFrom.Enabled = chkEndEndDate.Checked : dtpEndEndDateTo.Enabled = chkEndEndDate.Checked
        UpdateGrid()
    End Sub

    ''' <summary>
    ''' Both radios fire when the choice moves, and each run sets both lists from the current state.
    ''' Exactly one list ends up visible, and CurrentList follows the same radio.
    ''' </summary>
    Private Sub rdoViewDiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoViewDiv1.CheckedChanged, rdoViewDiv2.CheckedChanged
        lvMember.Visible = rdoViewDiv1.Checked
        lvMemberExt.Visible = rdoViewDiv2.Checked
    End Sub

    Private Sub lvMember_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMember.SelectedIndexChanged, lvMemberExt.SelectedIndexChanged, _
        lvMember.ItemChecked, lvMemberExt.ItemChecked
        ' UpdateGrid2 sets BeginUpdate while it clears and refills both lists, so selection and
        ' check events raised during loading are ignored here.
        If BeginUpdate Then Exit Sub
        Dim lv As ListView = CType(sender, ListView)
        If lv.SelectedItems.Count > 0 Then
            ' With no selected row the previous MemberCode, MemberName and MemberEmail are kept.
            ' The email column differs by list: subitem 8 in lvMember (code, name, birth, two
            ' mobiles, address, regdate, enddate, email) and subitem 14 in lvMemberExt.
            MemberCode = lv.SelectedItems(0).SubItems(0).Text
            MemberName = lv.SelectedItems(0).SubItems(1).Text
            MemberEmail = lv.SelectedItems(0).SubItems(IIf(lv Is lvMember, 8, 14)).Text
        End If
        ' Only the checked rows of the list that raised the event are counted.
        StatusBarPanel3.Text = "선택 인원 : " & lv.CheckedItems.Count & "명"
    End Sub

    Private Sub lvMember_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMember.DoubleClick, lvMemberExt.DoubleClick
        ' Nothing opens until some row has set MemberCode.
        If MemberCode.Length = 0 Then Exit Sub
        sbMemberDetailView(Me.MdiParent, MemberCode, -1)
    End Sub

    Private Sub mnuNameSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNameSearch.Click
        ' 이름으로 찾아 그 줄을 고른다.
        Dim strName As String = InputBox("찾을 학생명을 입력하세요.", "이름 검색").Trim
        If strName.Length = 0 Then Exit Sub
        ' The first row whose name column contains the text is taken. For example, searching "민"
        ' selects the first name that has 민 anywhere in it, in the visible list only.
        For Each itm As ListViewItem In CurrentList.Items
            If itm.SubItems(1).Text.Contains(strName) Then
                ' The old selection is cleared first, so only the found row ends up selected.
                CurrentList.SelectedItems.Clear()
                itm.Selected = True : itm.EnsureVisible() : CurrentList.Focus()
                Exit Sub
            End If
        Next
        MsgBox("일치하는 학생이 없습니다.", MsgBoxStyle.Information)
    End Sub

    Private Function CheckMember() As Boolean
        ' MemberCode is empty until a row is selected and again after a member is removed, so
        ' every per-member button goes through this check.
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return False
        Return True
    End Function

    Private Sub ucMemberAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberAdd.Click
        Dim f As New frmMemberRegister
        ' ActionCode 0 opens the register form with no MemberCode. The modify button below passes
        ' 1 together with the selected code.
        f.ActionCode = 0
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateGrid()
    End Sub

    Private Sub ucMemberModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberModify.Click
        If Not CheckMember() Then Exit Sub
        Dim f As New frmMemberRegister
        f.ActionCode = 1
        f.MemberCode = MemberCode
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateGrid()
    End Sub

    Private Sub ucMemberEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberEnd.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmMemberRegisterEnd
        frm.MemberCode = MemberCode
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The log entry, GenerateStatic and the grid reload run only when the end dialog
            ' returns OK.
            fnAddWorking("퇴원 처리(" & MemberCode & "/" & MemberName & ")")
            GenerateStatic()
            UpdateGrid()
        End If
    End Sub

    Private Sub ucMemberRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberRemove.Click
        If Not CheckMember() Then Exit Sub
        If MsgBox(MemberName & " 학생의 정보를 삭제 하시겠습니까?" & vbCrLf & " ※ 수납 자료도 함께 삭제 됩니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' A False result from MemberRemove is always reported as the member not yet having ended,
        ' and nothing is logged or reloaded.
        If MemberRemove(MemberCode) Then
            fnAddWorking("수강생 삭제(" & MemberCode & "/" & MemberName & ")")
            ' The deleted member's code is cleared so later buttons demand a fresh selection
            ' rather than acting on a removed row.
            MemberCode = ""
            GenerateStatic()
            UpdateGrid()
        Else
            MsgBox("퇴원생만 삭제 가능합니다", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub ucPaymentAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPaymentAdd.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmPayment
        frm.MemberCode = MemberCode
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateGrid()
    End Sub

    Private Sub ucSubjectAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucSubjectAdd.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmMemberSubjectAdd
        frm.MemberCode = MemberCode
        ' The dialog receives the code both as its MemberCode property and in its text boxes,
        ' together with the name.
        frm.txtCode.Text = MemberCode
        frm.txtName.Text = MemberName
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            GenerateStatic()
            UpdateGrid()
        End If
    End Sub

    Private Sub ucSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucSMS.Click
        SMSSEND.SendListSms(CurrentList, Me.Text)
    End Sub

    Private Sub ucEmailSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucEmailSend.Click
        SendListEmail(CurrentList)
    End Sub

    Private Sub ucPhoneCall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPhoneCall.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmPhoneCall
        frm.s_MemberCode = MemberCode
        frm.Owner = Me.MdiParent
        frm.ShowDialog()
    End Sub

    Private Sub ucExcelOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucExcelOutput.Click
        ChangeExcel2(CurrentList, Me.Text)
    End Sub

    Private Sub ucPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPreview.Click
        ' Empty lists are not sent to clsListViewPrint.
        If CurrentList.Items.Count = 0 Then Exit Sub
        Dim prn As New clsListViewPrint(Me.Text, Now.ToString("yyyy-MM-dd"), Now.ToString("yyyy-MM-dd HH:mm"), True, "", CurrentList)
        prn.sbPrintDocument()
    End Sub

    Private Sub ucPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPrint.Click
        If CurrentList.Items.Count = 0 Then Exit Sub
        Dim prn As New clsListViewPrint(Me.Text, Now.ToString("yyyy-MM-dd"), Now.ToString("yyyy-MM-dd HH:mm"), True, "", CurrentList)
        prn.sbPriceDocumnetDirect()
    End Sub

    ''' <summary>
    ''' DM 발송: 체크한(없으면 모든) 수강생의 주소 라벨을 한 장에 3열 x 8행으로 인쇄한다.
    ''' </summary>
    Private Sub ucDirectMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucDirectMail.Click
        ' Labels always come from lvMember, whichever list is visible. There, subitem 5 is the
        ' joined zip and address and subitem 1 is the name.
        Dim items As New List(Of ListViewItem)
        For Each itm As ListViewItem In lvMember.CheckedItems : items.Add(itm) : Next
        If items.Count = 0 Then
            For Each itm As ListViewItem In lvMember.Items : items.Add(itm) : Next
        End If
        If items.Count = 0 Then Exit Sub
        Dim pd As New PrintDocument
        pd.DocumentName = "DM 주소 라벨"
        ' DMItems and DMIndex are form state shared with pdDM_PrintPage, which advances DMIndex
        ' across pages.
        DMItems = items : DMIndex = 0
        AddHandler pd.PrintPage, AddressOf pdDM_PrintPage
        Dim dlg As New PrintPreviewDialog
        dlg.Document = pd
        ' Rendering the preview runs pdDM_PrintPage and leaves DMIndex at the end of the list, so
        ' it is reset before printing or the printout would be blank.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then DMIndex = 0 : pd.Print()
    End Sub

    Private DMItems As List(Of ListViewItem)
    Private DMIndex As Integer = 0

    Private Sub pdDM_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ev.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' Each page holds up to 24 labels, filled row by row across 3 columns.
        For n As Integer = 0 To 23
            If DMIndex >= DMItems.Count Then Exit For
            ' For example, n = 4 gives column 1 and row 1, so x = 8 + 66 = 74 mm and y = 10 + 34 =
            ' 44 mm.
            Dim x As Single = 8 + (n Mod 3) * 66, y As Single = 10 + (n \ 3) * 34
            ' The address wraps inside a 62 by 20 mm box, and the name line is drawn just below it
            ' at y + 20.
            fnDrawString(ev.Graphics, DMItems(DMIndex).SubItems(5).Text, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, New RectangleF(x, y, 62, 20))
            fnDrawString(ev.Graphics, DMItems(DMIndex).SubItems(1).Text & " 학부모님 귀하", VARS.PRINT_TABLE_TITLE_FONT, Brushes.Black, x, y + 20)
            DMIndex += 1
        Next
        ' For 50 items the pages carry 24, 24 and 2 labels, and HasMorePages turns False after the
        ' third.
        ev.HasMorePages = DMIndex < DMItems.Count
    End Sub

    Private Sub ucClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub

End Class
