' Handles the member form's list views and context menus. Column menus show or hide list columns
' by setting each width to a fixed value or 0, and store each choice through rk.SetValue.
' Double-clicks on the member, search, attendance, subject and call lists open modal or MDI editor
' forms. Most editors take MemberCode as it currently stands on the form and, when they return OK,
' refresh the form through UpdateMemberInfo and often UpdateMemberDetail. Memo saving and
' attendance deletion run parameterized SQL, restore the cursor in Finally and report exceptions
' through ErrorReports instead of rethrowing them.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form


    '********************** ADD 수강생/작업자 목록 제어 ********************8
#Region "MemberMenu"
    '목록 메뉴 설정
    Private Sub CSMenuChange(ByVal strTarget As String)

        ' Each block serves one menu item. When strTarget equals that item's Text, or is empty,
        ' the column width follows the item's Checked state and the state is stored under a
        ' MemberList_ key, so an empty string re-applies and re-saves all nineteen columns.
        ' Example: strTarget = mnuIsSex.Text with the item checked gives chSex.Width = 60 and
        ' stores True under MemberList_SEX; unchecked gives width 0, which hides the column while
        ' keeping it in the list.
        If strTarget = mnuIsCode.Text Or strTarget = "" Then
            ' Matching is by menu caption, so changing an item's Text changes which strTarget
            ' reaches this block; IIf returns Object, which Option Strict Off converts to the
            ' width implicitly.
            chCode.Width = IIf(mnuIsCode.Checked, 80, 0)
            rk.SetValue("MemberList_CODE", mnuIsCode.Checked)
        End If

        If strTarget = mnuIsName.Text Or strTarget = "" Then
            chName.Width = IIf(mnuIsName.Checked, 80, 0)
            rk.SetValue("MemberList_NAME", mnuIsName.Checked)
        End If

        If strTarget = mnuIsNickname.Text Or strTarget = "" Then
            chNickname.Width = IIf(mnuIsNickname.Checked, 100, 0)
            rk.SetValue("MemberList_NICKNAME", mnuIsNickname.Checked)
        End If

        If strTarget = mnuIsSubject.Text Or strTarget = "" Then
            chMemberSubject.Width = IIf(mnuIsSubject.Checked, 120, 0)
            rk.SetValue("MemberList_SUBJECT", mnuIsSubject.Checked)
        End If

        If strTarget = mnuIsTeacher.Text Or strTarget = "" Then
            chTeacher.Width = IIf(mnuIsTeacher.Checked, 80, 0)
            rk.SetValue("MemberList_TEACHER", mnuIsTeacher.Checked)
        End If

        If strTarget = mnuIsClass.Text Or strTarget = "" Then
            chClass.Width = IIf(mnuIsClass.Checked, 100, 0)
            rk.SetValue("MemberList_CLASS", mnuIsClass.Checked)
        End If

        If strTarget = mnuIsSex.Text Or strTarget = "" Then
            chSex.Width = IIf(mnuIsSex.Checked, 60, 0)
            rk.SetValue("MemberList_SEX", mnuIsSex.Checked)
        End If

        If strTarget = mnuIsTel2.Text Or strTarget = "" Then
            ' The telephone column is driven by mnuIsTel2 but stored as MemberList_TEL, so the
            ' menu name and key differ here.
            chTel.Width = IIf(mnuIsTel2.Checked, 100, 0)
            rk.SetValue("MemberList_TEL", mnuIsTel2.Checked)
        End If

        If strTarget = mnuIsMobile1.Text Or strTarget = "" Then
            chMobile1.Width = IIf(mnuIsMobile1.Checked, 100, 0)
            rk.SetValue("MemberList_MOBILE1", mnuIsMobile1.Checked)
        End If

        If strTarget = mnuIsMobile2.Text Or strTarget = "" Then
            chMobile2.Width = IIf(mnuIsMobile2.Checked, 100, 0)
            rk.SetValue("MemberList_MOBILE2", mnuIsMobile2.Checked)
        End If

        If strTarget = mnuIsLevel.Text Or strTarget = "" Then
            chLevel.Width = IIf(mnuIsLevel.Checked, 80, 0)
            rk.SetValue("MemberList_LEVEL", mnuIsLevel.Checked)
        End If

        If strTarget = mnuIsSchool.Text Or strTarget = "" Then
            chSchool.Width = IIf(mnuIsSchool.Checked, 100, 0)
            rk.SetValue("MemberList_SCHOOL", mnuIsSchool.Checked)
        End If

        If strTarget = mnuIsGrade.Text Or strTarget = "" Then
            chGrade.Width = IIf(mnuIsGrade.Checked, 50, 0)
            rk.SetValue("MemberList_GRADE", mnuIsGrade.Checked)
        End If

        If strTarget = mnuIsPaydate.Text Or strTarget = "" Then
            chPayDate.Width = IIf(mnuIsPaydate.Checked, 70, 0)
            rk.SetValue("MemberList_PAYDATE", mnuIsPaydate.Checked)
        End If

        If strTarget = mnuIsRegDate.Text Or strTarget = "" Then
            chRegDate.Width = IIf(mnuIsRegDate.Checked, 70, 0)
            rk.SetValue("MemberList_REGDATE", mnuIsRegDate.Checked)
        End If

        If strTarget = mnuIsSubjectAddInfo.Text Or strTarget = "" Then
            chSubjectAddinfo.Width = IIf(mnuIsSubjectAddInfo.Checked, 100, 0)
            rk.SetValue("MemberList_SUBJECTADDINFO", mnuIsSubjectAddInfo.Checked)
        End If

        If strTarget = mnuEtcInfo1.Text Or strTarget = "" Then
            chEtcInfo1.Width = IIf(mnuEtcInfo1.Checked, 80, 0)
            rk.SetValue("MemberList_ETCINFO1", mnuEtcInfo1.Checked)
        End If

        If strTarget = mnuEtcInfo2.Text Or strTarget = "" Then
            chEtcInfo2.Width = IIf(mnuEtcInfo2.Checked, 80, 0)
            rk.SetValue("MemberList_ETCINFO2", mnuEtcInfo2.Checked)
        End If

        If strTarget = mnuEtcInfo3.Text Or strTarget = "" Then
            chEtcInfo3.Width = IIf(mnuEtcInfo3.Checked, 80, 0)
            rk.SetValue("MemberList_ETCINFO3", mnuEtcInfo3.Checked)
        End If

    End Sub

    '작업자 출결 항목설정
    Private Sub CSmenuAttend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cmLvSelectName.Click, cmLvSelectTime.Click, cmLvSelectAttend.Click, cmLvSelectHome.Click, cmLvSelectEndTime.Click
        ' sender is late-bound under Option Strict Off; the handler flips the clicked item's
        ' checked property itself, then rebuilds all five attendance columns from the current menu
        ' states, not just the one clicked.
        If sender.checked = True Then
            sender.checked = False
        Else
            sender.checked = True
        End If
        CSMenuChangeAttend()
    End Sub

    Private Sub CSMenuChangeAttend()

        ' Each of the five menu states maps to a fixed width (90 for name, 50 for the others) or
        ' 0, and the same Boolean is written under a MemberAttendList_ key, so calling this with
        ' no change simply re-saves the current states.
        If cmLvSelectName.Checked = True Then
            chAttendName.Width = 90
            rk.SetValue("MemberAttendList_Name", True)
        Else
            chAttendName.Width = 0
            rk.SetValue("MemberAttendList_Name", False)
        End If

        If cmLvSelectAttend.Checked = True Then
            chAttendAttend.Width = 50
            rk.SetValue("MemberAttendList_Attend", True)
        Else
            chAttendAttend.Width = 0
            rk.SetValue("MemberAttendList_Attend", False)
        End If

        If cmLvSelectHome.Checked = True Then
            chAttendHome.Width = 50
            rk.SetValue("MemberAttendList_Home", True)
        Else
            chAttendHome.Width = 0
            rk.SetValue("MemberAttendList_Home", False)
        End If

        If cmLvSelectTime.Checked = True Then
            chAttendTime.Width = 50
            rk.SetValue("MemberAttendList_Time", True)
        Else
            chAttendTime.Width = 0
            rk.SetValue("MemberAttendList_Time", False)
        End If

        If cmLvSelectEndTime.Checked = True Then
            chAttendEndTime.Width = 50
            rk.SetValue("MemberAttendList_EndTime", True)
        Else
            chAttendEndTime.Width = 0
            rk.SetValue("MemberAttendList_EndTime", False)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' All three list double-clicks open the same editor, which acts on MemberCode as already held
    ''' by the form rather than reading the double-clicked row.
    ''' </summary>
    Private Sub lvMember_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMember.DoubleClick
        Call MemberInfoModify()
    End Sub

    Private Sub lvSearch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSearch.DoubleClick
        Call MemberInfoModify()
    End Sub

    Private Sub lvAttendList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAttendList.DoubleClick
        Call MemberInfoModify()
    End Sub

    '수강생 정보 수정
    Private Sub MemberInfoModify()
        ' An empty MemberCode means no member is selected, so the register dialog is never opened
        ' without a code.
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        Try
            Dim f As frmMemberRegister = New frmMemberRegister
            f.MemberCode = MemberCode
            f.ActionCode = 1
            ' The form is modal; only an OK result triggers the message and both refreshes, so
            ' cancelling leaves the lists untouched.
            If f.ShowDialog = DialogResult.OK Then
                Call ShowMsg("수강생 정보가 수정되었습니다.", 2)
                Call UpdateMemberInfo()
                Call UpdateMemberDetail()
            End If
        Catch ex As Exception
            ' Exceptions from building or showing the dialog are reported, not rethrown, so the
            ' main form stays open.
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    'ADD 수정하기
    Private Sub lstSubject_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lstSubject.DoubleClick

        ' Nothing happens before the form has finished loading, for permission levels below 1, or
        ' when no row is selected.
        If isLoaded = False Then Return
        If PERMIT_LEVEL < 1 Then Return

        If lstSubject.SelectedItems.Count = 0 Then Return

        ' Column 1 of the selected row holds the entry kind and column 2 its index; the kinds 수업
        ' (class), 등급 (level), 차량 (vehicle) and 일정 (schedule) each open a different editor, and
        ' any other kind is ignored.
        If lstSubject.SelectedItems(0).SubItems(1).Text = "수업" Then

            ' For a class whose column 3 reads 종료 (ended), the end-reason editor opens instead of
            ' the class editor; on OK only a work-log entry is added and the lists are not
            ' refreshed.
            If lstSubject.SelectedItems(0).SubItems(3).Text = "종료" Then
                '수강종료사유 수정
                Try
                    Dim f As frmMemberSubjectEnd = New frmMemberSubjectEnd
                    f.MemberCode = MemberCode
                    f.idx = lstSubject.SelectedItems(0).SubItems(2).Text
                    If f.ShowDialog = DialogResult.OK Then
                        Call fnAddWorking("수강종료 사유 수정(" + MemberCode + "/" + txtName.Text + ")")
                    End If
                Catch ex As Exception
                    ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                End Try
            Else
                Try
                    Dim f As frmMemberSubjectModify = New frmMemberSubjectModify
                    f.Idx = lstSubject.SelectedItems(0).SubItems(2).Text
                    f.txtName.Text = txtName.Text
                    If f.ShowDialog = DialogResult.OK Then

                        Call UpdateMemberInfo()
                        Call UpdateMemberDetail()
                    End If
                Catch ex As Exception
                    ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                End Try
            End If

        ElseIf lstSubject.SelectedItems(0).SubItems(1).Text = "등급" Then
            ' The level entry reuses the level-up button handler, passing Nothing for both sender
            ' and arguments.
            Call btnLevelUp_Click(Nothing, Nothing)

        ElseIf lstSubject.SelectedItems(0).SubItems(1).Text = "차량" Then

            Try
                ' The vehicle editor receives the member code twice, as a property and in its
                ' txtCode box, plus the selected index so it edits that existing record.
                Dim f As frmMemberCarAdd = New frmMemberCarAdd
                f.MemberCode = MemberCode
                f.Idx = lstSubject.SelectedItems(0).SubItems(2).Text
                f.txtCode.Text = MemberCode
                f.txtName.Text = txtName.Text
                If f.ShowDialog = DialogResult.OK Then
                    Call ShowMsg("차량 이용 정보가 수정 되었습니다.", 2)
                    Call fnAddWorking("수강생 차량 이용 정보 수정(" + MemberCode + "/" + txtName.Text + ")")
                    Call UpdateMemberInfo()
                    Call UpdateMemberDetail()
                End If
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try

        ElseIf lstSubject.SelectedItems(0).SubItems(1).Text = "일정" Then

            Try
                ' This branch does not pass the selected row's index; it opens the schedule form
                ' for the member with the current time as its date.
                Dim f As frmMemberScheduleAdd = New frmMemberScheduleAdd
                f.MemberCode = MemberCode
                f.ScheduleDate = Now
                If f.ShowDialog = DialogResult.OK Then
                    Call UpdateMemberInfo()
                    Call UpdateMemberDetail()
                End If
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try

        End If


    End Sub

    Private Sub lvCidList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCidList.DoubleClick

        If lvCidList.SelectedItems.Count = 0 Then Return

        Try
            Dim f As frmCallingAdd = New frmCallingAdd
            ' Column 4 of the call-list row carries the index. The form is shown modeless as a
            ' child of this form's MDI parent, so this method returns at once and no refresh
            ' follows its closing.
            f.idx = lvCidList.SelectedItems(0).SubItems(4).Text
            f.MemberCode = MemberCode
            f.recentView = False
            f.MdiParent = Me.MdiParent
            f.Show()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    '메모 저장
    Private Sub MemoSave()
        ' The connection here is local. Whether the update succeeds or fails, Finally closes it,
        ' restores the cursor and returns the memo box to read-only view with the button caption
        ' reset to 수정 (modify) and a white background.
        Dim strConn As New SqlClient.SqlConnection(ConnectionString)
        Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.Text
            ' Only the Memo column of the row whose Code equals MemberCode changes; the parameters
            ' are cleared first so the command carries just these two.
            cmdSQL.CommandText = "UPDATE Member SET Memo=@Memo WHERE Code=@Code "

            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Memo", SqlDbType.VarChar).Value = txtMemo.Text
            End With

            cmdSQL.ExecuteNonQuery()
            MsgBox("사용자 메모가 수정되었습니다.", MsgBoxStyle.Information)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' The cleanup has its own Try so that a failure there is also reported instead of
            ' escaping the Finally block.
            Try
                strConn.Close()
                Me.Cursor = Cursors.Default

                txtMemo.ReadOnly = True
                btnMemoModify.Text = "수정"
                txtMemo.BackColor = Color.White
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try
        End Try
    End Sub

    Private Sub cmSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmSelectAll.Click
        Dim lvi As ListViewItem
        ' These three menu handlers set, clear or invert Checked on every row of lvAttendList.
        For Each lvi In lvAttendList.Items
            lvi.Checked = True
        Next
    End Sub

    Private Sub cmUnselectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmUnselectAll.Click
        Dim lvi As ListViewItem
        For Each lvi In lvAttendList.Items
            lvi.Checked = False
        Next
    End Sub

    Private Sub cmInvertAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmInvertAll.Click
        Dim lvi As ListViewItem
        For Each lvi In lvAttendList.Items
            lvi.Checked = Not lvi.Checked
        Next
    End Sub

    Private Sub lvAttendList_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvAttendList.ItemCheck
        ' The new state is forced to the opposite of the current one, so each check event toggles
        ' the row whatever value was proposed.
        Select Case e.CurrentValue
            Case CheckState.Checked
                e.NewValue = CheckState.Unchecked
            Case CheckState.Unchecked
                e.NewValue = CheckState.Checked
        End Select
    End Sub

    '출결 정보 삭제
    Private Sub btnAttendRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttendRemove.Click

        Dim idx As Integer

        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        ' With rdoView1 checked, the deletion covers the whole day picked in dtpAttendDate and
        ' needs only confirmation; otherwise a row of lvAttend must be selected, and its column 4
        ' gives the record number.
        If rdoView1.Checked = True Then

            If MsgBox("정말로 출결 정보를 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Return
        Else

            If lvAttend.SelectedItems.Count = 0 Then
                MsgBox("삭제할 출결 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation)
                Return
            Else
                If MsgBox("정말로 출결 정보를 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Return
            End If

            idx = lvAttend.SelectedItems(0).SubItems(4).Text

        End If

        Dim dblOneDate As Date

        Try
            Me.Cursor = Cursors.WaitCursor
            ' strConn, cmdSQL and dr are not declared in this method; the connection is opened
            ' here and closed in Finally within the same call.
            strConn.Open()

            If rdoView1.Checked = True Then

                With cmdSQL
                    .CommandType = CommandType.Text
                    ' CONVERT(CHAR(10), x, 120) keeps only the yyyy-mm-dd part, so every
                    ' attendance row of the member on that calendar day is removed whatever its
                    ' time; rows at 09:00 and 18:30 on the picked date both go.
                    .CommandText = "DELETE FROM Attend WHERE code=@code AND CONVERT(CHAR(10), attend, 120)=CONVERT(CHAR(10), @attend, 120) "
                    With .Parameters
                        .Clear()
                        .Add("@code", SqlDbType.VarChar).Value = MemberCode
                        .Add("@attend", SqlDbType.DateTime).Value = dtpAttendDate.Value
                    End With
                    .ExecuteNonQuery()


                    ' The same parameters are reused to reset SupAttend to 0 and clear
                    ' LessonComment on the member's supplementary lessons dated that day, keeping
                    ' them in step with the deleted attendance.
                    .CommandText = "UPDATE A SET SupAttend=0 , LessonComment=NULL FROM Member_SupLesson A JOIN SupLesson B ON A.SupIndex=B.No WHERE A.Code=@Code AND CONVERT(CHAR(10), SupDate, 120)=CONVERT(CHAR(10), @attend, 120) "

                    .ExecuteNonQuery()
                End With

            Else

                ' Assigning Nothing to a Date gives Date.MinValue, which later stands for no date
                ' found.
                dblOneDate = Nothing

                With cmdSQL
                    .CommandType = CommandType.Text
                    ' The date is read only when the record has attenddiv 0; the delete below runs
                    ' regardless.
                    .CommandText = "SELECT attend FROM Attend WHERE no = @no AND attenddiv = 0"
                    With .Parameters
                        .Clear()
                        .Add("@no", SqlDbType.Int).Value = idx
                    End With

                    dr = .ExecuteReader
                    If dr.HasRows = True AndAlso dr.Read Then
                        dblOneDate = dr.Item("attend")
                    End If
                    dr.Close()

                    .CommandText = "DELETE FROM Attend WHERE no=@no "
                    .ExecuteNonQuery()

                    ' Worked case: if record 57 has attenddiv 1, the SELECT returns no row,
                    ' dblOneDate stays MinValue, record 57 is deleted and no supplementary lesson
                    ' is reset; with attenddiv 0, its date feeds the same day-level reset as the
                    ' whole-day path.
                    If dblOneDate <> Date.MinValue Then
                        .CommandText = "UPDATE A SET SupAttend=0 , LessonComment=NULL FROM Member_SupLesson A JOIN SupLesson B ON A.SupIndex=B.No WHERE A.Code=@Code AND CONVERT(CHAR(10), SupDate, 120)=CONVERT(CHAR(10), @attend, 120) "

                        ' The parameters are rebuilt because the previous set held only @no.
                        With .Parameters
                            .Clear()
                            .Add("@code", SqlDbType.VarChar).Value = MemberCode
                            .Add("@attend", SqlDbType.DateTime).Value = dblOneDate
                        End With
                        .ExecuteNonQuery()
                    End If
                End With

            End If

            Call ShowMsg("출결 정보가 삭제 되었습니다.", 2)

            Call fnAddWorking("수강생 출결 정보 삭제(" + MemberCode + "/" + txtName.Text + ")")

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' This call sits after Finally, so the detail view refreshes whether the deletion
        ' succeeded or raised an error; the early returns above skip it.
        Call UpdateMemberDetail()

    End Sub

    '수강료 미납신청 수정
    Private Sub btnUncollectModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUncollectModify.Click
        ' After an OK result only UpdateMemberInfo runs; the detail view is not refreshed here.
        If MemberCode.Length = 0 Then
            MsgBox("미납금을 수정할 수강생을 선택하세요.", MsgBoxStyle.Exclamation)
            Return
        End If
        Try
            Dim f As frmUncollectModify = New frmUncollectModify
            f.MemberCode = MemberCode
            If f.ShowDialog = DialogResult.OK Then
                Call UpdateMemberInfo()
                Call ShowMsg("미납금 정보가 수정되었습니다.", 2)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnPointDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPointDetail.Click
        If MemberCode.Length = 0 Then
            MsgBox("포인트를 수정할 수강생을 선택하세요.", MsgBoxStyle.Exclamation)
            Return
        End If

        Try
            Dim f As frmPrivatePointDepositList = New frmPrivatePointDepositList
            f.MemberCode = MemberCode
            ' On OK, the point list refreshes the member info without showing a message.
            If f.ShowDialog = DialogResult.OK Then
                Call UpdateMemberInfo()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub rdoEtcView1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoEtcView1.CheckedChanged, _
     rdoEtcView2.CheckedChanged
        ' Both radio buttons feed this handler, so it runs for the one being cleared and the one
        ' being set; each run reads rdoEtcView1 and shows either lstSubject or pnlEtcField, never
        ' both.
        If rdoEtcView1.Checked = True Then
            lstSubject.Visible = True
            pnlEtcField.Visible = False
        Else
            lstSubject.Visible = False
            pnlEtcField.Visible = True
        End If
    End Sub

End Class
