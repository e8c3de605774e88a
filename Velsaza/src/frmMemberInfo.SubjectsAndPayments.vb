' Handles the member form's subject and payment actions: resolving a search keyword to one member,
' opening dialogs that register, change, move, end or remove subjects, and viewing, editing,
' refunding or deleting payment rows. Most handlers first require a selected member in MemberCode
' and, where a row is needed, a selection in lvSubject or lvPayment, then open a modal dialog and
' refresh only when it returns OK. Direct database work goes through the shared strConn, cmdSQL
' and dr fields, so each use opens the connection, clears and rebuilds the parameters, and closes
' the connection in a Finally block. After changes the handlers call the UpdateMember… refreshers,
' and some also log the action with fnAddWorking and call GenerateStatic.
Imports System.Data.SqlClient

Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves a keyword to a single MemberCode: True once MemberCode is set, either from a sole
    ''' match or through the duplicate-name dialog, and False when nothing matches or the dialog is
    ''' cancelled. Only the first row's SearchCount is examined, because every Case returns.
    ''' </summary>
    Private Function SearchMember(ByVal Keyword As String, ByVal SearchDiv As Integer) As Boolean
        ' An empty keyword warns and returns Nothing, which a Boolean result reads as False.
        If Keyword.Length = 0 Then MsgBox("검색어를 입력하세요.", MsgBoxStyle.Exclamation, Nothing) : Return Nothing
        Dim nResult As Integer = 0, sName As String = ""

        tabList.SelectedIndex = 0

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_SEARCH_MEMBER"

            With cmdSQL.Parameters
                .Clear()
                ' @Keyword is wrapped in % wildcards and @KeywordCode is zero-padded to five
                ' characters. For example, keyword "12" sends "%12%" and "00012", while a keyword
                ' of five or more characters is sent unpadded.
                .Add("@Keyword", SqlDbType.VarChar).Value = "%" & Keyword & "%"
                .Add("@KeywordCode", SqlDbType.VarChar).Value = Keyword.PadLeft(5, "0"c)
                .Add("@SearchDiv", SqlDbType.Int).Value = SearchDiv
                .Add("@AdminUser", SqlDbType.Bit).Value = VARS.IS_ADMIN_USER
                .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
            End With

            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    ' SearchCount picks the outcome: 0 reports no match, 1 takes Code directly,
                    ' and any larger count lets the user choose in frmDuplicateName.
                    Select Case CInt(dr.Item("SearchCount"))
                        Case 0
                            MsgBox("일치하는 검색 결과가 없습니다.", MsgBoxStyle.Information, Nothing) : Return False
                        Case 1
                            Me.MemberCode = dr.Item("Code").ToString() : Return True
                        Case Else
                            Dim frm As New frmDuplicateName
                            frm.cboSearchDiv.SelectedIndex = 0
                            ' The dialog starts on its first search division with the same
                            ' keyword, and only its OK result copies its MemberCode back to this
                            ' form.
                            frm.Keyword = Keyword

                            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                MemberCode = frm.MemberCode : Return True
                            Else
                                Return False
                            End If
                    End Select
                End While
            End If

            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' This runs even when a Case returns from inside the loop, so the shared connection is
            ' closed and the cursor restored on every path out of the method.
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub picMemberPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMemberPhoto.Click
        ' A click does nothing unless a member is selected and a photo is actually shown.
        If MemberCode.Length = 0 Then Exit Sub
        If picMemberPhoto.Image Is Nothing Then Exit Sub

        Try
            Dim frm As New frmPhotoView
            frm.MemberCode = MemberCode
            ' The viewer opens non-modally, so this handler returns at once and refreshes nothing.
            frm.Show()
        Catch ex As Exception
            ErrorReports(Me.Text & "(" & MemberCode & ")", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnLevelUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLevelUp.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        Try
            Dim frm As New frmMemberLevelUp
            frm.MemberCode = MemberCode
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Only an OK result from the level dialog leads to the message, the work-log entry
                ' and the member info refresh.
                ShowMsg("등급 변경이 완료되었습니다.", 2)
                fnAddWorking("등급 변경(" & txtName.Text & ")")
                UpdateMemberInfo()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text & "(" & MemberCode & ")", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnViewMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewMap.Click
        Try
            Dim frm As New frmViewMap
            frm.strAddress1 = MapAddr1
            frm.strAddress2 = MapAddr2
            frm.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text & "(" & MemberCode & ")", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnSubjectRegister_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubjectRegister.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        End If

        Dim frm As New frmMemberSubjectAdd
        frm.MemberCode = MemberCode
        frm.txtCode.Text = MemberCode
        frm.txtName.Text = txtName.Text

        Dim Result As New DialogResult

        Result = frm.ShowDialog

        If Result = System.Windows.Forms.DialogResult.OK Then
            ' Right after a successful registration, the payment dialog opens only when
            ' PERMIT_LEVEL is above 1 and ACADEMY_VERSION equals that exact value. Its result only
            ' decides whether the success message shows; the refresh below runs either way.
            If PERMIT_LEVEL > 1 And ACADEMY_VERSION = "에듀그램" Then
                Dim frm2 As New frmPayment
                frm2.MemberCode = MemberCode
                If frm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then ShowMsg("정상적으로 납부 처리되었습니다.", 2)
            End If

            ' The refresh follows the active tab. The search tab re-runs the search only when a
            ' keyword is present and then reloads info and detail. Any other tab name refreshes no
            ' list, but GenerateStatic still runs.
            Dim tabName As String = tabList.SelectedTab.Name
            Select Case tabName
                Case "tabMemberList"
                    UpdateMemberList()
                Case "tabSearch"
                    If txtKeyword.Text.Length > 0 Then UpdateMemberSearch()
                    UpdateMemberInfo()
                    UpdateMemberDetail()
                Case "tabAttendList"
                    UpdateMemberAttendList()
            End Select

            GenerateStatic()
        End If

    End Sub

    Private Sub lvSubject_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSubject.DoubleClick
        Dim idx As Integer = CInt(lvSubject.SelectedItems(0).Tag)

        ' A double-click on an ended row edits its end information, and a double-click on any
        ' other row opens the normal subject change.
        If lvSubject.SelectedItems(0).SubItems(0).Text = "종료" Then SubjectOverModify() : Exit Sub
        SubjectModify()
    End Sub

    Private Sub btnSubjectChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectChange.Click
        ' Ignores clicks until isLoaded is set.
        If isLoaded = False Then Exit Sub

        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvSubject.SelectedItems.Count = 0 Then MsgBox("변경할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        SubjectModify()
    End Sub

    ''' <summary>
    ''' Opens the subject change dialog for the selected row. It reads SelectedItems(0) without
    ''' checking, so callers must make sure a row is selected.
    ''' </summary>
    Private Sub SubjectModify()
        ' Users with PERMIT_LEVEL below 1 are turned away without any message.
        If PERMIT_LEVEL < 1 Then Exit Sub

        ' The row's Tag holds the subject record number that the dialogs and the DELETE below use
        ' as the index.
        Dim idx As Integer = CInt(lvSubject.SelectedItems(0).Tag)

        Try
            Dim frm As New frmMemberSubjectModify
            frm.Idx = idx
            frm.txtName.Text = txtName.Text
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the end data of an already ended subject through the same frmMemberSubjectEnd dialog
    ''' that btnSubjectEnd_Click uses to end one. It shows a message, logs and refreshes only on OK.
    ''' </summary>
    Private Sub SubjectOverModify()
        If PERMIT_LEVEL < 1 Then Exit Sub

        Dim idx As Integer
        idx = CInt(lvSubject.SelectedItems(0).Tag)
        Try
            Dim frm As New frmMemberSubjectEnd
            frm.MemberCode = MemberCode
            frm.idx = idx
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ShowMsg("수강 종료 정보가 수정되었습니다.", 2)
                fnAddWorking("수강 종료 정보 수정(" & MemberCode & "/" & txtName.Text & ")")
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnSubjectMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectMove.Click
        If isLoaded = False Then Exit Sub

        If PERMIT_LEVEL < 1 Then Exit Sub

        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvSubject.SelectedItems.Count = 0 Then MsgBox("변경할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        ' Ended subjects cannot be moved to another class, so the move dialog is reached only for
        ' active rows.
        If lvSubject.SelectedItems(0).SubItems(0).Text = "종료" Then MsgBox("종료된 수강 과목은 반이동을 할 수 없습니다.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        Dim idx As Integer = CInt(lvSubject.SelectedItems(0).Tag)

        Try
            Dim frm As New frmMemberSubjectMove
            frm.SourceSubjectIdx = idx
            frm.txtName.Text = txtName.Text
            frm.MemberCode = MemberCode
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnSubjectEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectEnd.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvSubject.SelectedItems.Count = 0 Then MsgBox("종료할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        ' Only an active row asks for confirmation. An ended row skips the question and goes to
        ' SubjectOverModify at the first line inside the Try.
        If Not lvSubject.SelectedItems(0).SubItems(0).Text = "종료" Then
            If MsgBox("선택하신 수강 과목을 종료 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.No Then Exit Sub
        End If

        Try

            If lvSubject.SelectedItems(0).SubItems(0).Text = "종료" Then SubjectOverModify() : Exit Sub

            Dim frm As New frmMemberSubjectEnd
            frm.MemberCode = MemberCode
            frm.idx = CInt(lvSubject.SelectedItems(0).Tag)

            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' SubItems(1) supplies the subject name. SMS generation runs only when
                ' AutoSendSms_SubjectEnd returns True for this member and subject.
                Dim sendsms As Boolean = AutoSendSms_SubjectEnd(MemberCode, lvSubject.SelectedItems(0).SubItems(1).Text)
                If sendsms Then
                    GenerateSMS(1)
                End If

                fnAddWorking("수강과목 종료(" & MemberCode & "/" & txtName.Text & ")")

                UpdateMemberInfo()
                UpdateMemberDetail()
                ' After ending a subject, the member list is reloaded along with info and detail,
                ' and then GenerateStatic runs.
                UpdateMemberList()

                GenerateStatic()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnSubjectRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectRemove.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvSubject.SelectedItems.Count = 0 Then MsgBox("삭제할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        If MsgBox("선택하신 수강 과목을 삭제 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.No Then Exit Sub

        ' The guest check comes after the confirmation, so a guest is asked first and then
        ' refused.
        If VARS.IS_GUEST_USER Then MsgBox("수강 정보 삭제는 [손님 접속] 모드에서 이용할 수 없습니다.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.Text
            ' Filtering on both the member code and the row number deletes the subject only if it
            ' belongs to the current member.
            cmdSQL.CommandText = "DELETE FROM Member_Subject WHERE Code=@Code AND no=@Idx "

            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Idx", SqlDbType.Int).Value = lvSubject.SelectedItems(0).Tag
            End With
            cmdSQL.ExecuteNonQuery()

            cmdSQL.CommandType = CommandType.Text
            ' The parameters are not cleared, so @Code is reused for the count and the update. For
            ' example, removing one of two active subjects leaves a count of 1 and the member
            ' status unchanged, while removing the last one gives 0 and sets the status.
            cmdSQL.CommandText = "SELECT COUNT(subject) FROM Member_Subject WHERE Code=@Code AND Status='정상' "
            If CInt(cmdSQL.ExecuteScalar) = 0 Then
                cmdSQL.CommandText = "UPDATE Member SET Status='미등록' WHERE Code=@Code"
                cmdSQL.ExecuteNonQuery()
            End If

            ShowMsg("수강 등록 정보가 삭제 되었습니다.", 2)
            fnAddWorking("수강과목 삭제(" & MemberCode & "/" & txtName.Text & ")")
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' These refreshes sit outside the Try, so they run even after a database error.
        UpdateMemberInfo()
        UpdateMemberDetail()
        UpdateMemberList()
    End Sub

    Private Sub btnTimeTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendHomeTime.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        Try
            Dim frm As New frmTimeTableAdd
            frm.MemberCode = MemberCode
            frm.ActionCode = 1
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                fnAddWorking("시간표 변경(" & MemberCode & "/" & txtName.Text & ")")
                ' After the timetable dialog returns OK, the pay day is recalculated for this
                ' member through UpdatePayDay.
                UpdatePayDay(MemberCode)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnSubjectPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectPlan.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvSubject.SelectedItems.Count = 0 Then MsgBox("강의계획을 확인할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        Try
            Dim frm As New frmMemberSubjectPlan
            frm.SubjectName = lvSubject.SelectedItems(0).SubItems(1).Text
            frm.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnTimetablePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimetablePreview.Click
        ' Only a selected row is required here, not a selected member, and the dialog's result
        ' triggers nothing.
        If lvSubject.SelectedItems.Count = 0 Then MsgBox("시간표를 확인할 수업을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        Try
            Dim frm As New frmTimetablePreview
            frm.SubjectName = lvSubject.SelectedItems(0).SubItems(1).Text
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        Try
            Dim frm As New frmPayment
            frm.MemberCode = MemberCode
            If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ShowMsg("정상적으로 납부 처리되었습니다.", 2)

                ' Uses the same tab-dependent refresh as subject registration, but without
                ' GenerateStatic.
                Dim tabName As String = tabList.SelectedTab.Name
                Select Case tabName
                    Case "tabMemberList"
                        UpdateMemberList()
                    Case "tabSearch"
                        If txtKeyword.Text.Length > 0 Then UpdateMemberSearch()
                        UpdateMemberInfo()
                        UpdateMemberDetail()
                    Case "tabAttendList"
                        UpdateMemberAttendList()
                End Select
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub lvPayment_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvPayment.DoubleClick
        ' Delegates to the modify handler, so double-clicks go through the same permission and
        ' selection checks.
        btnPayModify_Click(sender, e)
    End Sub

    Private Sub btnPayModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayModify.Click
        ' Without PERMIT_PAYMODIFY the handler exits silently.
        If PERMIT_PAYMODIFY = False Then Exit Sub

        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvPayment.SelectedItems.Count = 0 Then MsgBox("수정할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        ' The record number sits in the subitem whose index equals the column count, one past the
        ' displayed columns. With 6 columns, for example, it is SubItems(6).
        Dim idx As Integer = CInt(lvPayment.SelectedItems(0).SubItems(lvPayment.Columns.Count).Text)

        Try
            ' The row's first column picks the editor: refund rows reopen frmRefund in edit mode,
            ' book-fee rows open frmBookLend, and all other rows open frmPaymentModify.
            If lvPayment.SelectedItems(0).SubItems(0).Text = "환불" Then
                Dim frm As New frmRefund
                frm.Idx = idx
                frm.IsEditMode = 1
                If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    UpdateMemberDetail()
                    fnAddWorking("환불 정보 수정(" & MemberCode & ")")
                Else
                    Exit Sub
                End If

            ElseIf lvPayment.SelectedItems(0).SubItems(0).Text = "교재비" Then
                Dim frm As New frmBookLend
                frm.MemberCode = MemberCode
                frm.Idx = idx
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    UpdateMemberDetail()
                Else
                    Exit Sub
                End If

            Else
                Dim frm As New frmPaymentModify
                frm.MemberCode = MemberCode
                frm.Idx = idx
                If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    UpdateMemberDetail()
                    fnAddWorking("결제 정보 수정(" & MemberCode & ")")
                Else
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnPayRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayRemove.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        ElseIf lvPayment.SelectedItems.Count = 0 Then
            MsgBox("삭제할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        ElseIf MsgBox("정말로 결제 정보를 삭제하시겠습니까?" & vbCrLf & "결제 정보를 삭제하여도 수강 과목의 납부 일자는 변경되지 않습니다.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing) = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            ' Each selected row's type decides the table for that row. Book fees
            ' are keyed by Idx and payments by No.
            If lvPayment.SelectedItems(0).SubItems(0).Text = "교재비" Then
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = "DELETE FROM Member_BookLending WHERE Idx=@Idx"
            Else
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = "DELETE FROM Member_Payment WHERE No=@Idx"
            End If
            With cmdSQL.Parameters
                .Clear()
                ' The parameter is declared once without a value and refilled for each selected
                ' row.
                .Add("@Idx", SqlDbType.Int)
            End With
            ' Several rows can be deleted at once. For example, selecting one book-fee row and one
            ' payment row issues one DELETE against each table with the same command object.
            For Each item As ListViewItem In lvPayment.SelectedItems
                If item.SubItems(0).Text = "교재비" Then
                    cmdSQL.CommandText = "DELETE FROM Member_BookLending WHERE Idx=@Idx"
                Else
                    cmdSQL.CommandText = "DELETE FROM Member_Payment WHERE No=@Idx"
                End If
                ' The text from the hidden column is assigned to the Int parameter, and SqlClient
                ' converts it when the command executes.
                cmdSQL.Parameters("@Idx").Value = item.SubItems(lvPayment.Columns.Count).Text
                cmdSQL.ExecuteNonQuery()
            Next

            ShowMsg("결제 정보가 삭제 되었습니다.", 2)
            fnAddWorking("수강생 결제 정보 삭제(" & MemberCode & "/" & txtName.Text & ")")
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' The detail refresh runs after the Finally block, whether or not the deletes succeeded.
        UpdateMemberDetail()
    End Sub

    Private Sub btnPayExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayExcel.Click
        ' Passes the payment list and a title built from the member's name to ChangeExcel2.
        ChangeExcel2(lvPayment, "결제정보_" & txtName.Text)
    End Sub

    Private Sub btnPaymentRefund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaymentRefund.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvPayment.SelectedItems.Count = 0 Then MsgBox("환불할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        ' Refund rows and book-fee rows cannot be refunded, and they get the same prompt as having
        ' no selection.
        If lvPayment.SelectedItems(0).SubItems(0).Text = "환불" Then MsgBox("환불할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub
        If lvPayment.SelectedItems(0).SubItems(0).Text = "교재비" Then MsgBox("환불할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation, Nothing) : Exit Sub

        Try
            Dim frm As New frmRefund
            ' The refund form receives the payment record number from the hidden subitem, and
            ' IsEditMode is not set, unlike the refund-edit path in btnPayModify_Click.
            frm.Idx = CInt(lvPayment.SelectedItems(0).SubItems(lvPayment.Columns.Count).Text)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

End Class
