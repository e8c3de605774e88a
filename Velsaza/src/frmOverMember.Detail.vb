Imports NControlLibrary

' 퇴원생 관리: 달력 칸, 상세 초기화, SMS/교재 탭, 열 설정, 도구 단추와 메모
Partial Public Class frmOverMember
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 출석 달력 칸(0~6 요일 머리, 7~48 날짜)을 pnlContent 위에 만든다. InitCalendar가 채운다.
    ''' </summary>
    Private Sub GeneCalendar()
        ' Sunday comes first, so index 0 and index 6 get the red and blue header colours further
        ' down.
        Dim weekNames() As String = {"일", "월", "화", "수", "목", "금", "토"}
        ' Each column gets one seventh of the panel's client width. The value is floored at 10
        ' pixels so the cells never collapse when the panel is tiny.
        Dim w As Integer = Math.Max(pnlContent.ClientSize.Width \ 7, 10)
        ' The 20-pixel header row is taken off first, and the rest is split into six week rows,
        ' with a floor of 10 pixels.
        Dim h As Integer = Math.Max((pnlContent.ClientSize.Height - 20) \ 6, 10)
        ' There are 49 cells: indices 0 to 6 are the weekday header, and 7 to 48 are six weeks of
        ' seven days.
        For i As Integer = 0 To 48
            pnlDayContent(i) = New Panel
            pnlDayContent(i).Parent = pnlContent : pnlDayContent(i).BorderStyle = BorderStyle.FixedSingle
            pnlDayContent(i).BackColor = Color.White : pnlDayContent(i).Tag = i
            pnlDayContent(i).Anchor = AnchorStyles.Top Or AnchorStyles.Left
            ' For date cells, the column is i Mod 7 and the row is (i \ 7) - 1. For example, i =
            ' 15 lands in column 1, row 1, so it sits at x = w and y = 20 + h. Index 7 starts at y
            ' = 20, just under the header.
            If i < 7 Then pnlDayContent(i).SetBounds(i * w, 0, w, 20) Else pnlDayContent(i).SetBounds((i Mod 7) * w, 20 + ((i \ 7) - 1) * h, w, h)
            lblDay(i) = New Label
            ' The Tag on the panel, the day label and the attendance label holds the cell index,
            ' so a handler can find which cell was hit.
            lblDay(i).Parent = pnlDayContent(i) : lblDay(i).Dock = DockStyle.Top : lblDay(i).Height = 14 : lblDay(i).Tag = i
            picAttend(i) = New Label
            picAttend(i).Parent = pnlDayContent(i) : picAttend(i).Dock = DockStyle.Fill : picAttend(i).ImageList = imgAttendTextIcon
            picAttend(i).ImageAlign = ContentAlignment.MiddleCenter : picAttend(i).Tag = i
            ' ImageIndex -1 shows no icon until an attendance image is assigned to the cell.
            picAttend(i).ImageIndex = -1
            ' Header cells let the day label fill the whole cell and hide the attendance label, so
            ' only the weekday name shows.
            If i < 7 Then
                lblDay(i).Dock = DockStyle.Fill : lblDay(i).TextAlign = ContentAlignment.MiddleCenter
                lblDay(i).Text = weekNames(i) : lblDay(i).BackColor = Color.Gainsboro
                lblDay(i).ForeColor = IIf(i = 0, Color.Red, IIf(i = 6, Color.Blue, Color.Black))
                picAttend(i).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears every detail field, the photo, the map addresses, the memo flags and all six detail
    ''' lists. Callers blank MemberCode first, so nothing is tied to the old member afterwards.
    ''' </summary>
    Private Sub InitMemberDetail()
        For Each c As Control In New Control() {txtCode, txtName, txtLevel, txtJobDiv, txtBirth, txtEducard, txtJumin, txtTel, txtMobile, txtPMobile, _
                                                txtEmail, txtAddress, txtRegdate, txtEnddate, txtUncollect, txtEndmemo, txtMemo}
            c.Text = ""
        Next
        picMemberPhoto.Image = Nothing
        MapAddr1 = "" : MapAddr2 = ""
        ' The flags are reset after the text boxes are cleared. Clearing a memo box that has focus
        ' raises TextChanged and sets its flag, which would otherwise leave a pending save.
        isMemoChangedA = False : isMemoChangedB = False
        For Each lv As ListView In New ListView() {lvSubject, lvPayment, lvAttend, lvSMS, lvBook, lvCounsel}
            lv.Items.Clear()
        Next
    End Sub

    ''' <summary>
    ''' Fills the SMS tab with the month of dtpDate for the selected member. It does nothing when no
    ''' member is selected.
    ''' </summary>
    Private Sub UpdateMemberDetail_SMS()
        If MemberCode.Length = 0 Then Exit Sub
        ' SMS logs live in one table per month in the Emma database, named em_log_ plus the
        ' six-digit year and month of dtpDate.
        Dim strTable As String = "em_log_" & dtpDate.Value.ToString("yyyyMM")
        lvSMS.BeginUpdate()
        lvSMS.Items.Clear()
        ' The monthly table is looked up among the user tables in SYSOBJECTS before it is read.
        ' For a month with no log table the list simply stays empty.
        If fnMemberTable("SELECT COUNT(NAME) CNT FROM Emma..SYSOBJECTS WHERE TYPE = 'U' AND NAME = @Name", "@Name", strTable).Rows(0)(0) > 0 Then
            ' Only rows whose tran_etc1 matches this academy and whose tran_etc3 matches the
            ' member are read. Rows with tran_etc2 equal to '삭제' are dropped, and the newest come
            ' first.
            For Each r As DataRow In fnMemberTable("SELECT tran_date, tran_msg, tran_etc2, tran_rslt FROM Emma.." & strTable & _
                                                   " WHERE tran_etc1=@admincode AND tran_etc3=@code AND tran_etc2<>'삭제' ORDER BY tran_date DESC", _
                                                   "@admincode", VARS.ACADEMY_CODE, "@code", MemberCode).Rows
                ' A tran_rslt of "0" shows 성공 with image 0. Any other value, including an empty
                ' one, shows 실패 with image 1.
                With lvSMS.Items.Add(IIf(r("tran_rslt").ToString = "0", "성공", "실패"), IIf(r("tran_rslt").ToString = "0", 0, 1))
                    .SubItems.Add(r("tran_etc2").ToString)
                    .SubItems.Add(r("tran_msg").ToString)
                    ' A send time that is not a valid date leaves the time column blank instead of
                    ' failing.
                    .SubItems.Add(If(IsDate(r("tran_date")), CDate(r("tran_date")).ToString("yyyy-MM-dd HH:mm"), ""))
                End With
            Next
        End If
        lvSMS.EndUpdate()
    End Sub

    ''' <summary>
    ''' Reloads the book-lending tab for the selected member, newest registration first. It does
    ''' nothing when no member is selected.
    ''' </summary>
    Private Sub UpdateMemberDetail_Book()
        If MemberCode.Length = 0 Then Exit Sub
        lvBook.BeginUpdate()
        lvBook.Items.Clear()
        For Each r As DataRow In fnMemberTable("SELECT Idx, BookTitle, Status, BookPrice, PayStatus, PayDiv, RegDate, PayDate FROM Member_BookLending WHERE Code=@Code ORDER BY RegDate DESC", _
                                               "@Code", MemberCode).Rows
            With lvBook.Items.Add(r("BookTitle").ToString)
                .SubItems.Add(r("Status").ToString)
                .SubItems.Add(NPASS.FormatComma(r("BookPrice")))
                .SubItems.Add(r("PayStatus").ToString)
                .SubItems.Add(r("PayDiv").ToString)
                .SubItems.Add(If(IsDate(r("RegDate")), CDate(r("RegDate")).ToShortDateString, ""))
                ' The payment date is shown only when the date is valid and PayStatus is 완납. Any
                ' other status leaves the column blank even if a date is stored.
                .SubItems.Add(If(IsDate(r("PayDate")) And r("PayStatus").ToString = "완납", CDate(r("PayDate")).ToShortDateString, ""))
                ' Idx must stay the last subitem, at index 7. SelectedBookIdx reads it at index
                ' lvBook.Columns.Count, so the list needs exactly seven column headers.
                .SubItems.Add(r("Idx").ToString)
            End With
        Next
        lvBook.EndUpdate()
    End Sub

    ''' <summary>
    ''' 목록 열 보이기: ""는 저장된 설정을 읽어 적용하고, "close"는 지금 설정을 저장하며, 그 밖의
    ''' 값(메뉴 글자)은 그 열을 켜고 끈다.
    ''' </summary>
    Private Sub lfnListViewColumnSizeChange(ByVal strTarget As String)
        ' The three arrays are parallel: entry i of each refers to the same column. Index i also
        ' forms the registry value name OverMemberList_i, so reordering them mixes up saved
        ' settings.
        Dim menus() As MenuItem = {mnuIs01Code, mnuIs02Name, mnuIs03Dvi, mnuIs04RegDate, mnuIs05EndDate, mnuIs06Tel, mnuIs07Mobile1, mnuIs08Mobile2, mnuIs09Nickname, mnuIs10Level}
        Dim cols() As ColumnHeader = {ch01Code, ch02Name, ch03Div, ch04RegDate, ch05EndDate, ch06Tel, ch07MobileC, ch08MobileP, ch09NickName, ch10Grade}
        Dim widths() As Integer = {80, 70, 60, 85, 85, 100, 100, 100, 70, 60}
        For i As Integer = 0 To menus.Length - 1
            Select Case strTarget
                ' A missing registry value defaults to True, so on first use every column is
                ' shown.
                Case "" : menus(i).Checked = CBool(DBCONN.rk.GetValue("OverMemberList_" & i, True))
                Case "close" : DBCONN.rk.SetValue("OverMemberList_" & i, menus(i).Checked)
                ' Only the menu whose text equals strTarget is toggled. The others keep their
                ' state but still get their width reapplied.
                Case menus(i).Text : menus(i).Checked = Not menus(i).Checked
            End Select
            ' A width of 0 hides the column. Every call resets visible columns to the fixed
            ' widths, which undoes any manual resizing.
            cols(i).Width = IIf(menus(i).Checked, widths(i), 0)
        Next
    End Sub

    Private Sub mnuIs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuIs01Code.Click, mnuIs02Name.Click, mnuIs03Dvi.Click, _
        mnuIs04RegDate.Click, mnuIs05EndDate.Click, mnuIs06Tel.Click, mnuIs07Mobile1.Click, mnuIs08Mobile2.Click, mnuIs09Nickname.Click, mnuIs10Level.Click
        ' The clicked menu's text is the target, so each column menu toggles only its own column.
        lfnListViewColumnSizeChange(CType(sender, MenuItem).Text)
    End Sub

    Private Sub ucClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub

    Private Sub ucRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucRefresh.Click, cboSubjectList.SelectedIndexChanged, _
        chkEnddate.CheckedChanged
        ' The end-date range pickers are usable only while the end-date filter is checked.
        dtpEnddateStart.Enabled = chkEnddate.Checked
        dtpEnddateEnd.Enabled = chkEnddate.Checked
        ' The list reload is skipped while the form is not visible, for example when these events
        ' fire during setup.
        If Me.Visible Then UpdateMemberList(lvMember, 0)
    End Sub

    Private Sub ucExcelOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucExcelOutput.Click
        ChangeExcel2(lvMember, Me.Text)
    End Sub

    ''' <summary>
    ''' Shows a warning and returns False when no member is selected. Every tool action checks this
    ''' first.
    ''' </summary>
    Private Function CheckMember() As Boolean
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return False
        Return True
    End Function

    Private Sub ucCounsel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucCounsel.Click, lvCounsel.DoubleClick
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmCounselAdd
        frm.MemberCode = MemberCode
        ' A double-click on the counsel list opens the selected record, whose idx is in subitem 4.
        ' The button leaves idx unset and opens a blank form.
        If sender Is lvCounsel AndAlso lvCounsel.SelectedItems.Count > 0 Then frm.idx = CInt(lvCounsel.SelectedItems(0).SubItems(4).Text)
        ' The member details are reloaded only when the dialog returns OK.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberInfo()
    End Sub

    Private Sub ucMemberCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberCard.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmPrintForm
        frm.MemberCode = MemberCode
        frm.ShowDialog()
    End Sub

    Private Sub ucMemberModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberModify.Click
        If Not CheckMember() Then Exit Sub
        Dim f As New frmMemberRegister
        f.MemberCode = MemberCode
        f.ActionCode = 1
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberInfo()
    End Sub

    Private Sub ucMemberOverModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberOverModify.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmMemberRegisterEnd
        frm.MemberCode = MemberCode
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberInfo()
    End Sub

    Private Sub ucMemberRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberRemove.Click
        If Not CheckMember() Then Exit Sub
        If MsgBox("수강생 정보를 삭제 하시겠습니까?" & vbCrLf & "한번 삭제한 수강생 정보를 복구가 불가능합니다." & vbCrLf & " ※ 수납 자료도 함께 삭제 됩니다.", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' When MemberRemove returns False, the message says only withdrawn members can be deleted.
        If MemberRemove(MemberCode) Then
            ' The log entry is written before MemberCode is cleared, because it uses the code and
            ' the name still in txtName.
            fnAddWorking("수강생 삭제(" & MemberCode & "/" & txtName.Text & ")")
            ' The selection is dropped before the detail is cleared and the list reloaded. After
            ' that, CheckMember blocks any further action on the deleted member.
            MemberCode = ""
            InitMemberDetail()
            UpdateMemberList(lvMember, 0)
            GenerateStatic()
        Else
            MsgBox("퇴원생만 삭제 가능합니다", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' 미등록: 퇴원생을 다시 '미등록' 수강생으로 돌린다(과목은 재등록에서 넣는다).
    ''' </summary>
    Private Sub ucMemberUnReg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberUnReg.Click
        If Not CheckMember() Then Exit Sub
        If MsgBox(txtName.Text & " 학생을 미등록 수강생으로 돌리시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' Sets the status to 미등록 and clears EndDate. No subjects are touched here.
        fnMemberExec("UPDATE Member SET Status='미등록', EndDate=NULL WHERE Code=@Code", "@Code", MemberCode)
        fnAddWorking("퇴원생 미등록 처리(" & MemberCode & ")")
        MemberCode = ""
        InitMemberDetail()
        UpdateMemberList(lvMember, 0)
    End Sub

    Private Sub ucPaymentAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPaymentAdd.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmPayment
        frm.MemberCode = MemberCode
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberInfo()
    End Sub

    Private Sub ucPhoneCall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPhoneCall.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmPhoneCall
        frm.s_MemberCode = MemberCode
        ' The MDI parent becomes the dialog's owner rather than this child form.
        frm.Owner = Me.MdiParent
        frm.ShowDialog()
    End Sub

    Private Sub ucPhotoChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPhotoChange.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmPhotoTake
        frm.MemberCode = MemberCode
        ' The remove button is enabled for this call. A dialog result of Abort means the user
        ' asked to remove the photo.
        frm.btnRemove.Enabled = True
        Dim dr As DialogResult = frm.ShowDialog
        ' Photo rows are deleted only after Abort and a second Yes confirmation.
        If dr = DialogResult.Abort AndAlso MsgBox("수강생 사진을 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            fnMemberExec("DELETE FROM Member_Photo WHERE Code=@Code", "@Code", MemberCode)
        End If
        ' The member details are reloaded whatever the result, since the dialog may have saved a
        ' new photo.
        UpdateMemberInfo()
    End Sub

    Private Sub ucRefund_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucRefund.Click
        If Not CheckMember() Then Exit Sub
        ' Rows whose first column is 환불 or 교재비 cannot be refunded, so they are treated like having
        ' no selection.
        If lvPayment.SelectedItems.Count = 0 OrElse lvPayment.SelectedItems(0).Text = "환불" OrElse lvPayment.SelectedItems(0).Text = "교재비" Then
            MsgBox("환불할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Dim frm As New frmRefund
        ' The payment record's Idx is read from subitem 5 of the selected payment row.
        frm.Idx = CInt(lvPayment.SelectedItems(0).SubItems(5).Text)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberInfo()
    End Sub

    Private Sub ucSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucSMS.Click
        If Not CheckMember() Then Exit Sub
        SMSSEND.SendMemberCodeSms(MemberCode, txtName.Text, txtMobile.Text, txtPMobile.Text, Me.Text)
    End Sub

    Private Sub ucSmsDeny_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucSmsDeny.Click
        ' 수신설정: 이 수강생에게 보내는 자동 SMS를 받지 않음/받음으로 바꾼다.
        If Not CheckMember() Then Exit Sub
        ' ISNULL turns a stored NULL into 0, so an unset flag reads as "receiving allowed".
        Dim dt As DataTable = fnMemberTable("SELECT ISNULL(SmsDeny, 0) AS SmsDeny FROM Member WHERE Code=@Code", "@Code", MemberCode)
        ' If no member row is found, isDeny is False and the prompt offers to deny.
        Dim isDeny As Boolean = dt.Rows.Count > 0 AndAlso CBool(dt.Rows(0)("SmsDeny"))
        If MsgBox(txtName.Text & " 학생의 SMS 수신을 " & IIf(isDeny, "허용", "거부") & "하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' The stored flag is flipped from the value just read, so the prompt always offers the
        ' opposite of the current state.
        fnMemberExec("UPDATE Member SET SmsDeny=@Deny WHERE Code=@Code", "@Deny", Not isDeny, "@Code", MemberCode)
    End Sub

    Private Sub ucSubjectAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucSubjectAdd.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmMemberSubjectAdd
        frm.MemberCode = MemberCode
        ' The code and name boxes on the dialog are filled directly, besides the MemberCode
        ' property.
        frm.txtCode.Text = MemberCode
        frm.txtName.Text = txtName.Text
        ' After a successful re-registration the selection is cleared and the list reloaded, the
        ' same as after a deletion.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            fnAddWorking("재등록(" & MemberCode & "/" & txtName.Text & ")")
            MemberCode = ""
            InitMemberDetail()
            UpdateMemberList(lvMember, 0)
            GenerateStatic()
        End If
    End Sub

    Private Sub btnLevelUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLevelUp.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmMemberLevelUp
        frm.MemberCode = MemberCode
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberInfo()
    End Sub

    Private Sub btnUncollectModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUncollectModify.Click
        If Not CheckMember() Then Exit Sub
        Dim frm As New frmUncollectModify
        frm.MemberCode = MemberCode
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberInfo()
    End Sub

    Private Sub btnCardModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCardModify.Click
        If Not CheckMember() Then Exit Sub
        ' VARS.TMONEY_CARD decides which card dialog is used. Both get the same member code.
        If VARS.TMONEY_CARD Then
            Dim f As New frmMemberTMoneyCardModify
            f.MemberCode = MemberCode : f.txtCode.Text = MemberCode
            f.ShowDialog()
        Else
            Dim f As New frmMemberCardModify
            f.MemberCode = MemberCode : f.txtCode.Text = MemberCode
            f.ShowDialog()
        End If
        ' The member details are reloaded regardless of how the card dialog closed.
        UpdateMemberInfo()
    End Sub

    ''' <summary>
    ''' Returns 0 when no member or no book is selected. Callers treat 0 as "stop", so a record
    ''' whose Idx is 0 cannot be acted on.
    ''' </summary>
    Private Function SelectedBookIdx() As Integer
        If Not CheckMember() Then Return 0
        If lvBook.SelectedItems.Count = 0 Then MsgBox("교재를 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return 0
        Return CInt(lvBook.SelectedItems(0).SubItems(lvBook.Columns.Count).Text)
    End Function

    Private Sub btnBookModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookModify.Click, lvBook.DoubleClick
        Dim idx As Integer = SelectedBookIdx()
        If idx = 0 Then Exit Sub
        Dim frm As New frmBookLend
        frm.MemberCode = MemberCode
        frm.Idx = idx
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberDetail_Book()
    End Sub

    Private Sub btnBookRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookRemove.Click
        Dim idx As Integer = SelectedBookIdx()
        If idx = 0 Then Exit Sub
        ' Yes deletes and restores stock, No deletes and keeps stock as is, and Cancel does
        ' nothing.
        Dim ans As MsgBoxResult = MsgBox("선택한 교재 정보를 삭제하시겠습니까?" & vbCrLf & "[예] 재고를 되돌리고 삭제, [아니오] 재고는 그대로 두고 삭제", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
        If ans = MsgBoxResult.Cancel Then Exit Sub
        ' The second argument is True only for Yes. The list is reloaded only when the delete
        ' reports success.
        If MEMBERFUNCTION.fnMemberBookDel(idx, ans = MsgBoxResult.Yes) Then UpdateMemberDetail_Book()
    End Sub

    Private Sub btnBookReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBookReturn.Click, btnBookSendBack.Click
        Dim idx As Integer = SelectedBookIdx()
        If idx = 0 Then Exit Sub
        ' The return button writes 반납, and the send-back button writes 반품.
        Dim strStatus As String = IIf(sender Is btnBookReturn, "반납", "반품")
        If MsgBox("선택한 교재를 " & strStatus & " 처리하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' ReturnDate takes the database server's current time.
        fnMemberExec("UPDATE Member_BookLending SET Status=@Status, ReturnDate=GETDATE() WHERE Idx=@Idx", "@Status", strStatus, "@Idx", idx)
        ' Stock goes up by one for every Book row whose b_title equals the selected title. The
        ' title is read before the list is reloaded, while the row is still selected.
        fnMemberExec("UPDATE Book SET b_stock=b_stock+1 WHERE b_title=@Title", "@Title", lvBook.SelectedItems(0).Text)
        UpdateMemberDetail_Book()
    End Sub

    Private Sub lvBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvBook.SelectedIndexChanged
        ' The status sits in subitem 1. With nothing selected both buttons end up disabled.
        Dim strStatus As String = If(lvBook.SelectedItems.Count > 0, lvBook.SelectedItems(0).SubItems(1).Text, "")
        ' Only a 대여 row can be returned, and only a 판매 row can be sent back.
        btnBookReturn.Enabled = (strStatus = "대여")
        btnBookSendBack.Enabled = (strStatus = "판매")
    End Sub

    Private Sub btnSmsPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSmsPrev.Click, btnSmsNext.Click
        ' The view moves one month back or forward. AddMonths keeps the day where it can, so day
        ' 31 moved into a 30-day month becomes day 30. The SMS list is then reloaded from that
        ' month's table.
        dtpDate.Value = dtpDate.Value.AddMonths(IIf(sender Is btnSmsNext, 1, -1))
        UpdateMemberDetail_SMS()
    End Sub

    Private Sub lvSMS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSMS.DoubleClick
        If lvSMS.SelectedItems.Count = 0 Then Exit Sub
        ' The message box shows the full message text from subitem 2, with the send time from
        ' subitem 3 as its caption.
        MsgBox(lvSMS.SelectedItems(0).SubItems(2).Text, MsgBoxStyle.Information, lvSMS.SelectedItems(0).SubItems(3).Text)
    End Sub

#Region " 메모 / 퇴원 메모 "

    Private Sub txtMemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.TextChanged
        ' Only edits made while the box has focus mark the memo dirty. Text loaded by code into an
        ' unfocused box is not saved back.
        If txtMemo.Focused Then isMemoChangedA = True
    End Sub

    Private Sub txtEndmemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndmemo.TextChanged
        If txtEndmemo.Focused Then isMemoChangedB = True
    End Sub

    ''' <summary>
    ''' Leaving either memo box saves whichever memo is flagged as changed.
    ''' </summary>
    Private Sub Memo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.Leave, txtEndmemo.Leave
        SaveMemo()
    End Sub

    ''' <summary>
    ''' SuppressKeyPress keeps Ctrl+Enter from also inserting a line break into the memo.
    ''' </summary>
    Private Sub Memo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMemo.KeyDown, txtEndmemo.KeyDown
        ' Ctrl+Enter로 바로 저장한다.
        If e.Control AndAlso e.KeyCode = Keys.Enter Then SaveMemo() : e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Writes only the memos flagged as changed, then clears each flag so a repeated Leave or
    ''' Ctrl+Enter does not rewrite unchanged text.
    ''' </summary>
    Private Sub SaveMemo()
        ' With no member selected nothing is written, and any set flags stay set.
        If MemberCode.Length = 0 Then Exit Sub
        If isMemoChangedA Then
            fnMemberExec("UPDATE Member SET Memo=@Memo WHERE Code=@Code", "@Memo", txtMemo.Text, "@Code", MemberCode)
            isMemoChangedA = False
        End If
        If isMemoChangedB Then
            fnMemberExec("UPDATE Member SET EndMemo=@EndMemo WHERE Code=@Code", "@EndMemo", txtEndmemo.Text, "@Code", MemberCode)
            isMemoChangedB = False
        End If
    End Sub

#End Region

End Class
