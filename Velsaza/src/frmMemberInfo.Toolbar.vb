' Runs the toolbar actions and a few control events of the member detail form. Most member actions
' first check that a member is selected (MemberCode is non-empty). They then open a modal dialog
' for that member and, on OK, reload the list on the active tab, the detail panes and the
' statistics. Photo deletion uses the shared connection and command objects directly, then deletes
' the photo file under the application folder. The focus handlers swap AcceptButton and KeyPreview
' so that Enter runs the search that belongs to the focused box.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' btnSearch1 is made the Enter-key target while txtCode has focus, and btnSearch2 while
    ''' txtName has focus; neither is set anywhere else in this code.
    ''' </summary>
    Friend WithEvents btnSearch1 As System.Windows.Forms.Button
    Friend WithEvents btnSearch2 As System.Windows.Forms.Button

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 퇴원
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucMemberEnd_Click(sender As Object, e As EventArgs) Handles ucMemberEnd.Click

        ' An empty MemberCode means no member is selected, so the action stops with a warning
        ' instead of opening the withdrawal dialog with no member.
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmMemberRegisterEnd
            frm.MemberCode = MemberCode
            ' Nothing is reloaded unless the dialog returns OK, so cancelling leaves the lists and
            ' panes as they were.
            If frm.ShowDialog = DialogResult.OK Then
                ShowMsg(txtName.Text & "학생이 퇴원 처리되었습니다.", 2)

                ' Only the list on the visible tab is reloaded; the search tab is re-run only when
                ' there is a keyword to search with, and any other tab is skipped.
                Select Case tabList.SelectedTab.Name
                    Case "tabMemberList"
                        UpdateMemberList()
                    Case "tabSearch"
                        If txtKeyword.Text.Length > 0 Then UpdateMemberSearch()
                    Case "tabAttendList"
                        UpdateMemberAttendList()
                End Select

                ' The member info, detail panes and statistics are reloaded after the list,
                ' whichever tab is active, so they show the new withdrawn status.
                UpdateMemberInfo()
                UpdateMemberDetail()
                GenerateStatic()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 퇴원생 삭제
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucMemberRemove_Click(sender As Object, e As EventArgs) Handles ucMemberRemove.Click

        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The user must confirm, because deletion cannot be undone and the message warns that
        ' payment records go with it; answering No leaves everything unchanged.
        If MsgBox("수강생 정보를 삭제 하시겠습니까?" & vbCrLf & _
                    "한번 삭제한 수강생 정보를 복구가 불가능합니다." & vbCrLf & vbCrLf & _
                    " ※ 수납 자료도 함께 삭제 됩니다." & vbCrLf & vbCrLf & _
                    "[예]를 선택하면 수강생 정보를 삭제합니다." & vbCrLf & _
                    "[아니오]를 선택하면 삭제를 취소합니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            ' A False result from MemberRemove is reported to the user as the member not being
            ' withdrawn, and an error report is logged with the member code as detail.
            If MemberRemove(MemberCode) Then
                ShowMsg(txtName.Text & " 학생의 정보가 삭제되었습니다.", 2)
                ' The work log is written before MemberCode is cleared, because the log text uses
                ' the code.
                fnAddWorking("수강생 삭제(" & MemberCode & "/" & txtName.Text & ")")
                ' Clearing MemberCode removes the selection, so later toolbar actions hit their
                ' empty-code check until another member is chosen.
                MemberCode = ""

                Select Case tabList.SelectedTab.Name
                    Case "tabMemberList"
                        UpdateMemberList()
                    Case "tabSearch"
                        If txtKeyword.Text.Length > 0 Then UpdateMemberSearch()
                    Case "tabAttendList"
                        UpdateMemberAttendList()
                End Select

                InitMemberDetail()
                GenerateStatic()
                Exit Sub
            Else
                MsgBox("퇴원생만 삭제 가능합니다", MsgBoxStyle.Information)
                ErrorReports(Me.Text, "삭제오류", MemberCode)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상태 - 출입기록
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucMemberAttend_Click(sender As Object, e As EventArgs) Handles ucMemberAttend.Click

        ' Attendance is stamped with the current time unless CurrentIndex is above zero, in which
        ' case the date chosen in dtpAttendDate is used.
        Dim AttendDate As DateTime = Now
        If CurrentIndex > 0 Then
            AttendDate = dtpAttendDate.Value
        End If

        If tabList.SelectedTab.Name = "tabAttendList" Then

            ' On the attendance tab, checked rows take priority: every checked member is processed
            ' in one call and the selected member is ignored. The single selected member is used
            ' only when nothing is checked.
            If lvAttendList.CheckedItems.Count > 0 Then
                AttendCheckMultiMember(lvAttendList, AttendDate)
            Else
                If MemberCode.Length = 0 Then
                    MsgBox("출입 처리할 수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                Try
                    AttendCheckOneMember(MemberCode, AttendDate)
                Catch ex As Exception
                    ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                End Try
            End If

            ' The attendance list is reloaded after either path, even when the single-member call
            ' failed and was reported, but not when the no-selection check exits early.
            UpdateMemberAttendList()
        Else
            ' On every other tab only the selected member is recorded, and the detail pane is
            ' reloaded to show the new entry.
            If MemberCode.Length = 0 Then
                MsgBox("출입 처리할 수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Try
                AttendCheckOneMember(MemberCode, AttendDate)
                UpdateMemberDetail()
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try
        End If

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 과목등록
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucSubjectAdd_Click(sender As Object, e As EventArgs) Handles ucSubjectAdd.Click

        ' Passes the same sender and arguments to the existing button handler, so the toolbar
        ' button behaves exactly like that button.
        btnSubjectRegister_Click(sender, e)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 수납등록
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucPaymentAdd_Click(sender As Object, e As EventArgs) Handles ucPaymentAdd.Click

        ' Shares its behaviour with the payment button by calling its handler directly.
        btnPayment_Click(sender, e)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 상담등록
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucCounsel_Click(sender As Object, e As EventArgs) Handles ucCounsel.Click

        ' Shares its behaviour with the counsel-add button by calling its handler directly.
        btnCounselAdd_Click(sender, e)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 전화걸기
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucPhoneCall_Click(sender As Object, e As EventArgs) Handles ucPhoneCall.Click

        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmPhoneCall
            frm.s_MemberCode = MemberCode
            ' The phone dialog is owned by the MDI parent window, not by this child form.
            frm.Owner = Me.MdiParent
            frm.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 문자보내기
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucSMS_Click(sender As Object, e As EventArgs) Handles ucSMS.Click

        ' The member-list and search tabs send to the selected member, passing the member's mobile
        ' number and the value held in txtPMobile.Tag. The attendance tab sends to the attendance
        ' list view instead, and any other tab does nothing. There is no selection check here.
        Select Case tabList.SelectedTab.Name
            Case "tabMemberList"
                SendMemberCodeSms(MemberCode, txtName.Text, txtMobile.Text, txtPMobile.Tag, Me.Text)
            Case "tabSearch"
                SendMemberCodeSms(MemberCode, txtName.Text, txtMobile.Text, txtPMobile.Tag, Me.Text)
            Case "tabAttendList"
                SendListSms(Me.lvAttendList, Me.Text)
        End Select

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 사진 변경
    '
    '------------------------------------------------------------------------------------------------------------------------------

    Private Sub ucPhotoChange_Click(sender As Object, e As EventArgs) Handles ucPhotoChange.Click

        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            ' The picture box is cleared before the dialog opens, and UpdateMemberInfo runs after
            ' the dialog for every result, including cancel.
            picMemberPhoto.Image = Nothing

            Dim frm As New frmPhotoTake
            frm.MemberCode = MemberCode
            ' The photo dialog's remove button is enabled, and an Abort result from the dialog is
            ' taken as a request to remove the photo.
            frm.btnRemove.Enabled = True
            Dim dr As DialogResult = frm.ShowDialog
            If dr = DialogResult.OK Then
                '작업로그 - 사진변경
                fnAddWorking("수강생 사진 변경(" & MemberCode & ")")
            ElseIf dr = DialogResult.Abort Then
                ' Removal is done in two separate steps, the database row and then the file. Each
                ' has its own Try, so a failed query still lets the file deletion run, and the
                ' deletion log entry is written either way.
                If MsgBox("수강생 사진을 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    Try
                        Me.Cursor = Cursors.WaitCursor
                        ' The shared connection is opened here, and the Finally closes it and
                        ' restores the cursor even when the query throws.
                        strConn.Open()

                        ' The command is shared, so its parameters are cleared before @Code is
                        ' added; otherwise parameters left from earlier uses would still be
                        ' attached.
                        cmdSQL.CommandType = CommandType.Text
                        cmdSQL.CommandText = "DELETE FROM Member_Photo WHERE Code=@Code"
                        With cmdSQL.Parameters
                            .Clear()
                            .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                        End With
                        cmdSQL.ExecuteNonQuery()

                    Catch ex As Exception
                        ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                    Finally
                        strConn.Close()
                        Me.Cursor = Cursors.Default
                    End Try

                    Try
                        Me.Cursor = Cursors.WaitCursor

                        ' The file name is built from the startup folder and the member code; for
                        ' example, code M001 gives the startup folder followed by \photo\M001.jpg.
                        Dim fs As String = Application.StartupPath & "\photo\" & MemberCode & ".jpg"
                        If File.Exists(fs) Then
                            ' Access-denied and I/O errors during deletion are swallowed without a
                            ' report; only other exception types reach ErrorReports.
                            Try
                                File.Delete(fs)
                            Catch e1 As UnauthorizedAccessException
                            Catch e2 As IOException
                            Catch ex As Exception
                                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                            End Try
                        End If
                    Catch ex As Exception
                        ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                    Finally
                        Me.Cursor = Cursors.Default
                    End Try

                    '작업로그 - 사진삭제
                    fnAddWorking("수강생 사진 삭제(" & MemberCode & ")")
                End If
            End If

            ' Runs after every dialog result, so the info pane is reloaded whether the photo was
            ' changed, removed or the dialog was cancelled.
            UpdateMemberInfo()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 포인트 입력
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucPoint_Click(sender As Object, e As EventArgs) Handles ucPoint.Click

        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmMemberPointAdd
            frm.MemberCode = MemberCode
            ' The point dialog opens with its first category preselected and PrivateInput set to
            ' True; the info and detail panes are reloaded only when it returns OK.
            frm.cboPointDiv.SelectedIndex = 0
            frm.PrivateInput = True
            If frm.ShowDialog() = DialogResult.OK Then
                ShowMsg("포인트 정보가 입력 되었습니다.", 2)
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   수강생 상세정보 - 수강생증
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucMemberCard_Click(sender As Object, e As EventArgs) Handles ucMemberCard.Click

        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim frm As New frmPrintForm
            frm.MemberCode = MemberCode
            frm.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   학원 홈페이지
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucAcaHP_Click(sender As Object, e As EventArgs) Handles ucAcaHP.Click

        Try
            ' Opens Internet Explorer through late-bound COM automation and navigates it before
            ' making the window visible. Guest users are sent to a fixed address in place of
            ' ACADEMY_HOMEPAGE, and any COM failure is reported.
            Dim strHomePage As String = ACADEMY_HOMEPAGE
            Dim objXmlHTTP
            objXmlHTTP = CreateObject("InternetExplorer.Application")
            If IS_GUEST_USER = True Then
                strHomePage = "http://www.vendor.example"
            End If
            objXmlHTTP.Navigate2(strHomePage)
            objXmlHTTP.Visible = True
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   닫기
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub ucClose_Click(sender As Object, e As EventArgs) Handles ucClose.Click

        Me.Close()

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   아래쪽 컨트롤 영역의 크기 조정
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmMemberInfo_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        Try
            ' The splitter panel is kept at least 200 pixels shorter than the member list panel.
            ' For example, with a list height of 600 and a splitter height of 450, the splitter is
            ' set to 400 and its width to 256.
            If Me.pnlSplitter.Height > (pnlMemberList.Height - 200) Then Me.pnlSplitter.Size = New System.Drawing.Size(256, pnlMemberList.Height - 200)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

        ' The status bar panel width gets its own Try, so a failure in the splitter adjustment
        ' above does not stop this width from tracking the member list panel.
        Try
            StatusBarPanel1.Width = pnlMemberList.Size.Width
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   스플릿터 이동에 따른 처리
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub Splitter_SplitterMoved(sender As Object, e As System.Windows.Forms.SplitterEventArgs) Handles Splitter.SplitterMoved

        ' The panel height is saved only when a move is finished, not while dragging, under the
        ' name MainSplitter.
        rk.SetValue("MainSplitter", pnlSplitter.Size.Height)

    End Sub

    Private Sub Splitter_MouseEnter(sender As Object, e As EventArgs) Handles Splitter.MouseEnter
        ' The splitter turns red while the mouse is over it and goes back to the system control
        ' colour on leave.
        Splitter.BackColor = Color.Red
    End Sub

    Private Sub Splitter_MouseLeave(sender As Object, e As EventArgs) Handles Splitter.MouseLeave
        Splitter.BackColor = Drawing.SystemColors.Control
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '
    '   키입력에 따른 처리
    '
    '------------------------------------------------------------------------------------------------------------------------------
    Private Sub txtKeyword_GotFocus(sender As Object, e As EventArgs) Handles txtKeyword.GotFocus
        ' While the keyword box has focus, Enter clicks btnKeywordSearch. Leaving the box clears
        ' AcceptButton so Enter does nothing form-wide. KeyPreview is left unchanged for this box,
        ' unlike the other boxes.
        Me.AcceptButton = btnKeywordSearch
    End Sub

    Private Sub txtKeyword_Leave(sender As Object, e As EventArgs) Handles txtKeyword.Leave
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtCode_GotFocus(sender As Object, e As EventArgs) Handles txtCode.GotFocus
        ' Turning KeyPreview off stops the form from seeing keystrokes before the code box does;
        ' the Leave handler turns it back on and drops the Enter target.
        Me.KeyPreview = False
        Me.AcceptButton = btnSearch1
    End Sub

    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode.Leave
        Me.KeyPreview = True
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtName_GotFocus(sender As Object, e As EventArgs) Handles txtName.GotFocus
        ' Same scheme as the code box, except that Enter in the name box clicks btnSearch2.
        Me.KeyPreview = False
        Me.AcceptButton = btnSearch2
    End Sub

    Private Sub txtName_Leave(sender As Object, e As EventArgs) Handles txtName.Leave
        Me.KeyPreview = True
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtPaymentKeyword_GotFocus(sender As Object, e As EventArgs) Handles txtPaymentKeyword.GotFocus
        ' Same scheme for the payment search box, with Enter clicking btnPaymentSearch.
        Me.KeyPreview = False
        Me.AcceptButton = btnPaymentSearch
    End Sub

    Private Sub txtPaymentKeyword_Leave(sender As Object, e As EventArgs) Handles txtPaymentKeyword.Leave
        Me.KeyPreview = True
        Me.AcceptButton = Nothing
    End Sub

    ''' <summary>
    ''' A single handler serves every column-display menu item. It toggles the clicked item's check
    ''' mark and passes the item's caption to CSMenuChange, so renaming a caption changes what
    ''' CSMenuChange receives.
    ''' </summary>
    Private Sub CSmenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuIsSubject.Click, mnuIsTel2.Click, mnuIsMobile1.Click, mnuIsMobile2.Click, mnuIsPaydate.Click, mnuIsNickname.Click, _
                                                                                   mnuIsClass.Click, mnuIsTeacher.Click, mnuIsLevel.Click, mnuIsGrade.Click, _
                                                                                   mnuIsRegDate.Click, mnuIsSubjectAddInfo.Click, mnuEtcInfo1.Click, mnuEtcInfo2.Click, mnuEtcInfo3.Click
        ' The check state is toggled through late binding before CSMenuChange is called, so
        ' CSMenuChange runs after the new state is set.
        If sender.checked = True Then
            sender.checked = False
        Else
            sender.checked = True
        End If
        CSMenuChange(CType(sender, MenuItem).Text)
    End Sub
End Class
