' Builds a member's monthly attendance view and handles the form's subject, payment, receipt,
' photo, map and search actions. InitCalendar fills a six-week grid of day cells and the lvAttend
' list from the Attend table for the month in dtpAttendDate, and the previous and next buttons
' move that date and rebuild both. All database work goes through the shared strConn, cmdSQL and
' dr fields: each action opens the connection, clears and re-adds parameters, and closes it in a
' Finally block. Subject and payment actions check that a member and a row are selected, act on
' the row key held in a sub item, and then refresh through UpdateMemberInfo and, for subject
' changes, UpdateMemberList.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop


Partial Public Class frmOverMember
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the year and month of dtpAttendDate are used, so any day within the month gives the
    ''' same result. Cells 7 to 48 form six rows of seven, and i Mod 7 gives the weekday column with
    ''' Sunday at 0.
    ''' </summary>
    Private Sub InitCalendar()
        Dim strDate As DateTime
        Dim i As Integer, k As Integer, attday As Integer
        Dim state As Object

        ' Every cell is blanked and uncoloured before the month is laid out, so cells left over
        ' from a longer or differently aligned month show nothing.
        For i = 7 To 48
            lblDay(i).Text = ""
            picAttend(i).ImageIndex = -1
            Select Case i Mod 7
                ' Column 0 is Sunday and is drawn red, and column 6 is Saturday and is drawn blue,
                ' because index 7 starts the first row.
                Case 0 : lblDay(i).ForeColor = Color.Red
                Case 6 : lblDay(i).ForeColor = Color.Blue
                Case Else : lblDay(i).ForeColor = Color.Black
            End Select
        Next

        k = 1
        attday = dtpAttendDate.Value.DaysInMonth(dtpAttendDate.Value.Year, dtpAttendDate.Value.Month)
        ' The first day goes in the cell whose column is its weekday. For a month starting on a
        ' Wednesday, Weekday returns 4, so i = 4 - 1 + 7 = 10, and 10 Mod 7 = 3 is the Wednesday
        ' column.
        i = Weekday(CDate(dtpAttendDate.Value.Year & "-" & dtpAttendDate.Value.Month & "-1"), FirstDayOfWeek.Sunday) - 1 + 7
        For k = 1 To attday
            strDate = Convert.ToDateTime(dtpAttendDate.Value.Year & "-" & dtpAttendDate.Value.Month & "-" & k)
            lblDay(i).Text = k
            ' Each filled cell's panel, label and picture get the cell index as their Tag, so a
            ' handler can tell which cell was used.
            pnlDayContent(i).Tag = i
            lblDay(i).Tag = i
            picAttend(i).Tag = i
            picAttend(i).ImageIndex = -1
            ' Only today's cell is tinted light cyan, and every other day in the month is reset to
            ' white.
            If strDate.Date = Now.Date Then
                pnlDayContent(i).BackColor = Color.LightCyan
            Else
                pnlDayContent(i).BackColor = Color.White
            End If
            i += 1
        Next

        ' This offset is one less than the cell index of day 1, so day d maps to cell d + i. In
        ' the Wednesday example i = 9, and day 1 lands in cell 10.
        i = Weekday(CDate(dtpAttendDate.Value.Year & "-" & dtpAttendDate.Value.Month & "-1"), FirstDayOfWeek.Sunday) - 2 + 7
        Try
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' ISNULL makes a row with no result count as '출석', so it gets the first picture.
            cmdSQL.CommandText = "SELECT DAY(Attend) Day, ISNULL(AttendResult, '출석') AttendResult " & _
                                 "FROM Attend " & _
                                 "WHERE Code=@Code AND YEAR(Attend)=@Year AND MONTH(Attend)=@Month "
            With cmdSQL.Parameters
                .Clear()
                ' The month is matched with separate year and month parameters, so rows from the
                ' same month of other years are excluded.
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Year", SqlDbType.Int).Value = dtpAttendDate.Value.Year
                .Add("@Month", SqlDbType.Int).Value = dtpAttendDate.Value.Month
            End With
            dr = cmdSQL.ExecuteReader
            k = 0

            If dr.HasRows Then
                Do While dr.Read
                    state = dr("AttendResult")
                    ' A day can have several rows. '출석'/'귀가' and '지각' only mark a cell that is
                    ' still blank, so the first of them to arrive wins. '조퇴' and any other result
                    ' always overwrite the cell, so they win over those marks.
                    If state = "출석" Or state = "귀가" Then
                        If picAttend(dr("Day") + i).ImageIndex = -1 Then
                            picAttend(dr("Day") + i).ImageIndex = 0
                            k += 1
                        End If
                    ElseIf state = "지각" Then
                        If picAttend(dr("Day") + i).ImageIndex = -1 Then
                            picAttend(dr("Day") + i).ImageIndex = 1
                            k += 1
                        End If
                    ElseIf state = "조퇴" Then
                        picAttend(dr("Day") + i).ImageIndex = 2
                    Else
                        picAttend(dr("Day") + i).ImageIndex = 3
                    End If
                    k += 1
                Loop
            End If
            dr.Close()

            cmdSQL.CommandType = CommandType.Text
            ' The list query matches months by comparing the first seven characters of style 120
            ' ('yyyy-mm') on both sides. Newest rows come first, so each day's rows appear
            ' together.
            cmdSQL.CommandText = "SELECT No, DAY(Attend) AttDay, Attend, AttendDiv, AttendResult " & _
                                 "FROM Attend " & _
                                 "WHERE Code=@Code AND CONVERT(CHAR(7), Attend, 120)=CONVERT(CHAR(7), @AttendDate, 120) " & _
                                 "ORDER BY Attend DESC "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@AttendDate", SqlDbType.DateTime).Value = dtpAttendDate.Value
            End With
            dr = cmdSQL.ExecuteReader

            ' BeginUpdate and EndUpdate stop the list repainting once per added row.
            lvAttend.BeginUpdate()
            lvAttend.Items.Clear()

            ' lastDay starts at 0, which no day number equals, so the first row always starts a
            ' new colour band.
            Dim stateIndex As Integer = 0, lastDay As Int16 = 0, chkTimeline As Boolean = False
            Dim stateColor As Color = Color.WhiteSmoke
            If dr.HasRows Then
                Do While dr.Read
                    state = dr("attendresult").ToString
                    If state = "출석" Or state = "지각" Then
                        ' The list image index sorts results into three groups. '출석'/'지각' use 0,
                        ' '귀가'/'조퇴' use 1, and anything else uses 2.
                        stateIndex = 0
                    ElseIf state = "귀가" Or state = "조퇴" Then
                        stateIndex = 1
                    Else
                        stateIndex = 2
                    End If
                    With lvAttend.Items.Add(dr("AttDay").ToString.PadLeft(2, "0") & "일", stateIndex)
                        ' This must be False, or the item's style would replace the per-sub-item
                        ' colours and fonts set below.
                        .UseItemStyleForSubItems = False
                        ' The band colour flips only when the day changes, so all rows of one day
                        ' share a colour. For rows on days 15, 15 and 12, both 15s get WhiteSmoke
                        ' and 12 gets White.
                        If CInt(dr("AttDay")) <> lastDay Then
                            If chkTimeline = False Then
                                chkTimeline = True
                                stateColor = Color.WhiteSmoke
                            Else
                                chkTimeline = False
                                stateColor = Color.White
                            End If
                        End If
                        .BackColor = stateColor
                        state = dr("AttendResult").ToString
                        If state = "출석" Or state = "지각" Then
                            .SubItems.Add(CDate(dr("Attend")).ToLongTimeString, Color.Black, stateColor, New Font("굴림", 9))
                            .SubItems.Add(dr("AttendResult"), Color.Green, stateColor, New Font("굴림", 9))
                        ElseIf state = "귀가" Or state = "조퇴" Then
                            .SubItems.Add(CDate(dr("Attend")).ToLongTimeString, Color.Black, stateColor, New Font("굴림", 9))
                            .SubItems.Add(dr("AttendResult"), Color.Blue, stateColor, New Font("굴림", 9))
                        Else
                            ' Results outside the four known values show '-' in place of a time,
                            ' with the result text in red.
                            .SubItems.Add("-", Color.Black, stateColor, New Font("굴림", 9))
                            .SubItems.Add(dr("AttendResult").ToString, Color.Red, stateColor, New Font("굴림", 9))
                        End If
                        ' The Attend row key is stored as the last sub item.
                        .SubItems.Add(dr("No"))
                        lastDay = CInt(dr("AttDay"))
                    End With
                Loop
            End If

            dr.Close()

            lvAttend.EndUpdate()



        Catch ex As Exception
            ' Any failure in either query is reported with the form title, and the Finally block
            ' still closes the connection and restores the cursor.
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub UpdateCalendar(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub UpdateCalendar_Clear(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub rdoView1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoView1.CheckedChanged
        ' The radio button switches between the calendar panel and the attendance list. Only one
        ' of the two is visible at a time.
        If rdoView1.Checked Then
            pnlContent.Visible = True
            lvAttend.Visible = False
        Else
            pnlContent.Visible = False
            lvAttend.Visible = True
        End If
    End Sub

    Private Sub btnAttendPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendPrev.Click
        ' AddMonths keeps the day where it can and clamps it otherwise, so March 31 becomes the
        ' last day of February. The calendar only uses the year and month, so the day does not
        ' matter.
        dtpAttendDate.Value = dtpAttendDate.Value.AddMonths(-1)
        Call InitCalendar()
    End Sub

    Private Sub btnAttendNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendNext.Click
        dtpAttendDate.Value = dtpAttendDate.Value.AddMonths(1)
        Call InitCalendar()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call UpdateMemberList(lvMember, 0)
    End Sub

    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        ' Enter runs the search only while the keyword box has focus, and leaving the box clears
        ' the default button again.
        AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.Leave
        AcceptButton = Nothing
    End Sub

    Private Sub btnViewMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewMap.Click
        ' The two stored address parts are passed to the map dialog, and the dialog is shown
        ' modally.
        Try
            Dim frm As New frmViewMap
            frm.strAddress1 = MapAddr1
            frm.strAddress2 = MapAddr2
            frm.ShowDialog()
        Catch ex As Exception
            ' The member code is added to the error title so the report shows whose address
            ' failed.
            Call COMMONFUNCTION.ErrorReports(Me.Text & "(" & Me.MemberCode & ")", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub picMemberPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMemberPhoto.Click
        ' The viewer opens only when a member is loaded and a photo is shown, and it opens without
        ' blocking this form.
        If Me.MemberCode.Length = 0 Then Exit Sub
        If picMemberPhoto.Image Is Nothing Then Exit Sub

        Try
            Dim frm As New frmPhotoView
            frm.MemberCode = Me.MemberCode
            frm.Show()

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Private Sub btnSubjectChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectChange.Click
        If Me.MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvSubject.SelectedItems.Count = 0 Then
            MsgBox("변경할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The permission check comes after the selection messages and exits without any message.
        If VARS.PERMIT_LEVEL < 1 Then Exit Sub

        ' Sub item 5 of the selected subject row holds the row key, and that key is what the
        ' dialogs and the delete use.
        Dim idx As Integer = lvSubject.SelectedItems(0).SubItems(5).Text

        Try
            Dim frm As New frmMemberSubjectModify
            frm.Idx = idx
            frm.txtName.Text = txtName.Text
            ' Both the member list and the member details are refreshed only when the dialog
            ' returns OK.
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                UpdateMemberList(lvMember, 0)
                UpdateMemberInfo()
            End If
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnSubjectEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectEnd.Click
        Call SubjectEnd()
    End Sub

    Private Sub lvSubject_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSubject.DoubleClick
        Call SubjectEnd()
    End Sub

    ''' <summary>
    ''' SubjectEnd is shared by the end button and a double-click on the subject list, so both paths
    ''' apply the same checks.
    ''' </summary>
    Private Sub SubjectEnd()
        If Me.MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lvSubject.SelectedItems.Count = 0 Then
            MsgBox("종료 정보를 수정할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If VARS.PERMIT_LEVEL < 1 Then Exit Sub

        Dim idx As Integer = lvSubject.SelectedItems(0).SubItems(5).Text

        Dim frm As frmMemberSubjectEnd
        Try
            frm = New frmMemberSubjectEnd
            frm.MemberCode = Me.MemberCode
            frm.idx = idx
            ' On OK the change is shown to the user, logged with the member code and name, and the
            ' member details are reloaded.
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call COMMONFUNCTION.ShowMsg("수강 종료 정보가 수정되었습니다.", 2)
                Call COMMONFUNCTION.fnAddWorking("수강 종료 정보 수정" & "(" & Me.MemberCode & "/" & txtName.Text & ")")
                Call UpdateMemberInfo()
            End If

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Private Sub btnSubjectRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectRemove.Click
        If Me.MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Me.lvSubject.SelectedItems.Count = 0 Then
            MsgBox("삭제할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The order of checks is member, selection, confirmation, then guest mode, so a guest is
        ' stopped only after confirming.
        If MsgBox("선택하신 수강 과목을 삭제 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        If VARS.IS_GUEST_USER = True Then
            MsgBox("수강 정보 삭제는 [손님 접속] 모드에서 이용할 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.Text
            ' The delete is limited to both the member code and the row key, so a key that belongs
            ' to another member removes nothing.
            cmdSQL.CommandText = "DELETE FROM Member_Subject WHERE Code=@Code AND no=@Idx "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Idx", SqlDbType.Int).Value = Me.lvSubject.SelectedItems(0).SubItems(5).Text
            End With
            cmdSQL.ExecuteNonQuery()

            cmdSQL.CommandType = CommandType.Text
            ' The @Code parameter from the delete is still set and is reused here. When no subject
            ' with status '정상' remains, the member's own status is set to '미등록'.
            cmdSQL.CommandText = "SELECT COUNT(subject) FROM Member_Subject WHERE Code=@Code AND Status='정상' "
            If CInt(cmdSQL.ExecuteScalar) = 0 Then
                cmdSQL.CommandText = "UPDATE Member SET Status='미등록' WHERE Code=@Code"
                cmdSQL.ExecuteNonQuery()
            End If
            Call COMMONFUNCTION.ShowMsg("수강 등록 정보가 삭제 되었습니다.", 2)
            Call COMMONFUNCTION.fnAddWorking("수강과목 삭제" & "(" & Me.MemberCode & "/" & txtName.Text & ")")

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)

        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' Both refreshes run after the Finally block, so the lists are reloaded even when the
        ' delete failed.
        Call UpdateMemberInfo()
        Call UpdateMemberList(Me.lvMember, 0)
    End Sub

    Private Sub btnSubjectExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectExcel.Click
        ' The subject list and a title made from '수업정보_' and the member name are passed to
        ' COMMONFUNCTION.ChangeExcel2.
        Call COMMONFUNCTION.ChangeExcel2(lvSubject, "수업정보_" & txtName.Text)
    End Sub

    Private Sub lvPayment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPayment.DoubleClick
        Call PaymentModify()
    End Sub

    Private Sub btnPayModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayModify.Click
        Call PaymentModify()
    End Sub

    ''' <summary>
    ''' The first sub item of the selected row picks the editor: '환불' opens the refund form in edit
    ''' mode, '교재비' opens the book lending form, and any other value opens the payment form. All
    ''' three get the key from sub item 5.
    ''' </summary>
    Private Sub PaymentModify()
        ' Without the payment-modify permission the method exits before any message, and
        ' double-clicks do nothing.
        If VARS.PERMIT_PAYMODIFY = False Then Exit Sub

        If Me.MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Me.lvPayment.SelectedItems.Count = 0 Then
            MsgBox("수정할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim Idx As Integer = Me.lvPayment.SelectedItems(0).SubItems(5).Text

        Try
            If Me.lvPayment.SelectedItems(0).SubItems(0).Text = "환불" Then
                Dim frm As New frmRefund
                frm.Idx = Idx
                frm.IsEditMode = 1
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call UpdateMemberInfo()
                    Call COMMONFUNCTION.fnAddWorking("환불 정보 수정" & "(" & Me.MemberCode & ")")
                End If
            ElseIf Me.lvPayment.SelectedItems(0).SubItems(0).Text = "교재비" Then
                Dim frm As New frmBookLend
                frm.MemberCode = Me.MemberCode
                frm.Idx = Idx
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call UpdateMemberInfo()
                End If
            Else
                Dim frm As New frmPaymentModify
                frm.MemberCode = Me.MemberCode
                frm.Idx = Idx
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call UpdateMemberInfo()
                    Call COMMONFUNCTION.fnAddWorking("결제 정보 수정" & "(" & Me.MemberCode & ")")
                End If
            End If

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnPayRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayRemove.Click
        If Me.MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Me.lvPayment.SelectedItems.Count = 0 Then
            MsgBox("삭제할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The confirmation text warns that deleting payment rows leaves the subject's payment
        ' dates unchanged.
        If MsgBox("정말로 결제 정보를 삭제하시겠습니까?" & vbCrLf & "결제 정보를 삭제하여도 수강 과목의 납부 일자는 변경되지 않습니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            ' The table is chosen again for each selected row, and its key is deleted from the
            ' table that matches that row.
            If Me.lvPayment.SelectedItems(0).SubItems(0).Text = "교재비" Then
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = "DELETE FROM Member_BookLending WHERE Idx=@Idx"
            Else
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = "DELETE FROM Member_Payment WHERE No=@Idx"
            End If
            With cmdSQL.Parameters
                .Clear()
                ' The parameter is added without a value, and each pass of the loop below sets it.
                .Add("@Idx", SqlDbType.Int)
            End With

            Dim item As ListViewItem
            ' Every selected row is deleted, not only the first one. Rows are deleted one at a
            ' time, so if one delete throws, the loop stops with the earlier rows already gone,
            ' and the error is reported.
            For Each item In Me.lvPayment.SelectedItems
                If item.SubItems(0).Text = "교재비" Then
                    cmdSQL.CommandText = "DELETE FROM Member_BookLending WHERE Idx=@Idx"
                Else
                    cmdSQL.CommandText = "DELETE FROM Member_Payment WHERE No=@Idx"
                End If
                cmdSQL.Parameters("@Idx").Value = item.SubItems(5).Text
                cmdSQL.ExecuteNonQuery()
            Next
            Call COMMONFUNCTION.ShowMsg("결제 정보가 삭제 되었습니다.", 2)
            Call COMMONFUNCTION.fnAddWorking("수강생 결제 정보 삭제" & "(" & Me.MemberCode & "/" & txtName.Text & ")")

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)

        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' The member details are reloaded even if a delete failed, so the list shows which rows
        ' remain.
        Call UpdateMemberInfo()
    End Sub

    Private Sub btnReceiptYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceiptYear.Click
        If Me.MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The yearly certificate form needs only the member code and does not depend on the
            ' selected rows.
            Dim frm As New frmPaymentCeritfi
            frm.MemberCode = Me.MemberCode
            frm.ShowDialog()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceipt.Click
        If Me.MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Me.lvPayment.SelectedItems.Count = 0 Then
            MsgBox("인쇄할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Dim Idx As String = ""
            Dim Div As String
            Dim item As ListViewItem
            ' The keys of all selected rows are joined with ';', and book-fee rows are marked with
            ' a leading '-'. For a payment key 12 and a book key 7 the string becomes '12;-7;',
            ' and after trimming it is '12;-7'.
            For Each item In Me.lvPayment.SelectedItems
                Div = item.SubItems(0).Text
                If Div = "교재비" Then
                    ' The key is read from the sub item at index Columns.Count, one past the last
                    ' column, so each row must carry one more sub item than there are columns.
                    Idx = Idx & "-" & item.SubItems(Me.lvPayment.Columns.Count).Text & ";"
                Else
                    Idx = Idx & item.SubItems(Me.lvPayment.Columns.Count).Text & ";"
                End If
            Next
            Idx = Idx.TrimEnd(";")
            ' The member code and the joined key string are passed to
            ' PRINT_RECEIPT.PrintDocumentReceipt as they are.
            Call Velsaza.PRINT_RECEIPT.PrintDocumentReceipt(Me.MemberCode, Idx)

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

End Class
