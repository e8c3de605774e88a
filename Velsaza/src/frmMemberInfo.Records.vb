' Handles the button and list-view events of the member screen for payment receipts, licenses,
' school scores, vehicle use and postponement (expire/extend) records. Each handler first requires
' a non-empty MemberCode. It then either opens a dialog, passing MemberCode and a row key read
' from a hidden subitem of the selected list row, and refreshes on DialogResult.OK, or it runs SQL
' directly through the form-wide strConn and cmdSQL. Because that connection and command are
' shared, every database handler opens the connection, clears parameters before adding its own,
' and closes the connection in Finally. Cancelling a postponement runs two statements inside one
' transaction. Errors go to ErrorReports with the form title, message and stack trace.
Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents lvLicense As System.Windows.Forms.ListView
    Friend WithEvents lvCar As System.Windows.Forms.ListView
    Friend WithEvents lvExpire As System.Windows.Forms.ListView


    Private Sub btnReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceipt.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If lvPayment.SelectedItems.Count = 0 Then
            MsgBox("인쇄할 결제 정보를 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        Try
            Dim strPayDate As String = ""
            Dim strMemo As String = ""
            ' Builds one semicolon-separated key string from every selected payment row, in
            ' SelectedItems order.
            For Each itm As ListViewItem In lvPayment.SelectedItems
                Select Case itm.SubItems(0).Text
                    Case "교재비"
                        ' SubItems(Columns.Count) is the subitem one past the last column header,
                        ' which holds a value the list does not display. With 6 columns this reads
                        ' SubItems(6). Rows whose first cell is "교재비" get a leading "-", so the
                        ' receipt printer can tell that kind of row apart from the others.
                        strMemo &= "-" & itm.SubItems(lvPayment.Columns.Count).Text & ";"
                    Case Else
                        strMemo &= itm.SubItems(lvPayment.Columns.Count).Text & ";"
                End Select
            Next
            ' Worked example: selecting a "교재비" row with hidden value 15 and another row with
            ' value 22 gives "-15;22;", which is trimmed here to "-15;22". The selection check
            ' above guarantees at least one entry.
            strMemo = strMemo.TrimEnd(";")

            PRINT_RECEIPT.PrintDocumentReceipt(MemberCode, strMemo)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub
    Private Sub btnReceiptYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceiptYear.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        Try
            ' The certificate dialog only receives the member code, and nothing on this form is
            ' refreshed when it closes.
            Dim tfm As New frmPaymentCeritfi
            tfm.MemberCode = MemberCode
            tfm.ShowDialog()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

#Region "Member License Info"
    Private Sub btnLicenseManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseManager.Click
        Try
            Dim tfm As New frmLicenseManager
            ' This handler does not check MemberCode; the manager form is opened through
            ' AddUniqueForm on the parent form instead of as a modal dialog.
            COMMONFUNCTION.AddUniqueForm(Me.ParentForm, tfm)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnLicenseRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseRegister.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        Try
            Dim tfm As New frmLicense
            tfm.MemberCode = MemberCode

            ' UpdateMemberInfo and UpdateMemberDetail are called only when the dialog reports OK,
            ' so a cancelled registration leaves the lists as they were.
            If tfm.ShowDialog = Windows.Forms.DialogResult.OK Then
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub btnLicenseModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseModify.Click
        LicenseModify()
    End Sub
    Private Sub lvLicense_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLicense.DoubleClick
        LicenseModify()
    End Sub
    ''' <summary>
    ''' Shared by the modify button and the list double-click. Unlike registration, it sets Idx from
    ''' hidden column 7 of the selected row, and that is what tells frmLicense to work on an
    ''' existing record.
    ''' </summary>
    Private Sub LicenseModify()
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        ' An empty selection exits silently here, while most other handlers show a message.
        If lvLicense.SelectedItems.Count = 0 Then Exit Sub

        Try
            Dim tfm As New frmLicense
            tfm.MemberCode = MemberCode
            tfm.Idx = lvLicense.SelectedItems(0).SubItems(7).Text

            If tfm.ShowDialog = Windows.Forms.DialogResult.OK Then
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnLicenseRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseRemove.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If lvLicense.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("선택하신 자격증을 삭제 하시겠습니까?", vbYesNo + vbQuestion) = vbNo Then Exit Sub

        Try
            ' The wait cursor is restored in Finally, so a failed delete does not leave it stuck.
            Me.Cursor = Cursors.WaitCursor

            ' Finally closes the connection even when the DELETE throws, so the next handler that
            ' calls Open on the shared connection starts from a closed state.
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "DELETE FROM Member_License WHERE no=@idx "
            ' cmdSQL is shared across handlers, so parameters left over from an earlier command
            ' must be removed before @idx is added.
            cmdSQL.Parameters.Clear()
            ' Column 7 of the license list carries the Member_License row number used as the
            ' delete key.
            cmdSQL.Parameters.Add("@idx", SqlDbType.Int).Value = lvLicense.SelectedItems(0).SubItems(7).Text
            cmdSQL.ExecuteNonQuery()

            ShowMsg("자격증 정보가 삭제 되었습니다.", 2)
            ' The work-log entry records the member code and name, and it is written only after
            ' ExecuteNonQuery returns without throwing.
            fnAddWorking("수강생 자격증 삭제(" & MemberCode & "/" & txtName.Text & ")")
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' The refresh sits after the Try block, so it runs whether or not the delete
        ' succeeded.

        UpdateMemberInfo()
        UpdateMemberDetail()
    End Sub

#End Region

#Region "Member ExampleScore Info"
    ''' <summary>
    ''' Switches the score panel between the school-year view and the monthly view. Modify and
    ''' remove are enabled only in the school-year view, the date picker format changes to match,
    ''' and the list is reloaded.
    ''' </summary>
    Private Sub rdoViewExampleSchool_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoViewExampleSchool.CheckedChanged
        If rdoViewExampleSchool.Checked Then
            btnScoreExampleModify.Enabled = True
            btnScoreExampleRemove.Enabled = True
            dtpScoreDate.CustomFormat = "yyyy학년도"
        Else
            btnScoreExampleModify.Enabled = False
            btnScoreExampleRemove.Enabled = False
            dtpScoreDate.CustomFormat = "yyyy년 MM월"
        End If

        UpdateMemberDetail_ExampleScore()
    End Sub
    ''' <summary>
    ''' The step follows the view mode: one year in the school-year view, one month otherwise.
    ''' AddMonths(-1) from month 1 gives month 12 of the previous year.
    ''' </summary>
    Private Sub btnScorePrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScorePrev.Click
        If rdoViewExampleSchool.Checked Then
            dtpScoreDate.Value = dtpScoreDate.Value.AddYears(-1)
        Else
            dtpScoreDate.Value = dtpScoreDate.Value.AddMonths(-1)
        End If
        UpdateMemberDetail_ExampleScore()
    End Sub
    Private Sub btnScoreNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreNext.Click
        If rdoViewExampleSchool.Checked Then
            dtpScoreDate.Value = dtpScoreDate.Value.AddYears(1)
        Else
            dtpScoreDate.Value = dtpScoreDate.Value.AddMonths(1)
        End If
        UpdateMemberDetail_ExampleScore()
    End Sub
    Private Sub btnScoreExampleAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreExampleAdd.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If
        Try
            Dim tfm As New frmMemberScoreSchoolAdd
            tfm.MemberCode = MemberCode
            ' Preselects the school level in the add dialog from the student division text:
            ' elementary, middle or high school map to index 0, 1 or 2. Any other text leaves the
            ' combo as the dialog set it.
            Select Case txtStudentDiv.Text
                Case "초등학생"
                    tfm.cboExampleSchool.SelectedIndex = 0

                Case "중학생"
                    tfm.cboExampleSchool.SelectedIndex = 1

                Case "고등학생"
                    tfm.cboExampleSchool.SelectedIndex = 2

            End Select

            If tfm.ShowDialog = Windows.Forms.DialogResult.OK Then
                UpdateMemberDetail_ExampleScore()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub btnScoreExampleModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreExampleModify.Click
        ScoreExampleModify()
    End Sub

    Private Sub lvExampleSchool_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExampleSchool.DoubleClick
        ScoreExampleModify()
    End Sub

    ''' <summary>
    ''' Double-clicking reaches this method even in the monthly view, where the modify button is
    ''' disabled. In that case it opens frmScoreDetail with ExampleIdx instead of the school-score
    ''' form. Both paths take the key from hidden column 7.
    ''' </summary>
    Private Sub ScoreExampleModify()
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If lvExampleSchool.SelectedItems.Count = 0 Then Exit Sub

        Try
            If rdoViewExampleSchool.Checked Then
                Dim tfm As New frmMemberScoreSchoolAdd
                tfm.MemberCode = MemberCode
                tfm.ExampleCode = lvExampleSchool.SelectedItems(0).SubItems(7).Text
                If tfm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    UpdateMemberDetail_ExampleScore()
                End If
            Else
                Dim tfm As New frmScoreDetail
                tfm.MemberCode = MemberCode
                tfm.ExampleIdx = lvExampleSchool.SelectedItems(0).SubItems(7).Text
                If tfm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    UpdateMemberDetail_ExampleScore()
                End If
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Private Sub btnScoreExampleRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScoreExampleRemove.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        ' The remove button is enabled only in the school-year view, so this deletes
        ' Member_Example rows selected from that view.
        If lvExampleSchool.SelectedItems.Count = 0 Then
            MsgBox("삭제할 내신성적을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If MsgBox("내신 성적을 정말로 삭제하시겠습니까?", vbYesNo + vbQuestion) = vbNo Then Exit Sub

        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "DELETE FROM Member_Example WHERE no=@ExampleCode "
            With cmdSQL.Parameters
                .Clear()
                ' The hidden column 7 value is passed as an Int parameter matched against
                ' Member_Example.no.
                .Add("@ExampleCode", SqlDbType.Int).Value = lvExampleSchool.SelectedItems(0).SubItems(7).Text
            End With
            cmdSQL.ExecuteNonQuery()

            ShowMsg("성적이 삭제되었습니다.", 2)

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        ' The score list is reloaded after the Try block, so it is redrawn whether the delete
        ' succeeded or failed.
        UpdateMemberDetail_ExampleScore()
    End Sub
#End Region

#Region "Member Car Info"
    Private Sub btnCarRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarRegister.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        Try
            Dim tfm As New frmMemberCarAdd
            tfm.MemberCode = MemberCode
            ' The car dialog receives the member code as a property and also shows the code and
            ' name in its text boxes.
            tfm.txtCode.Text = MemberCode
            tfm.txtName.Text = txtName.Text

            If tfm.ShowDialog() = DialogResult.OK Then
                ShowMsg("차량 이용 정보가 입력되었습니다.", 2)
                fnAddWorking("수강생 차량 이용 정보 등록(" & MemberCode & "/" & txtName.Text & ")")
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub lvCar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCar.DoubleClick
        ' Double-click reuses the modify handler, so the permission gate and the selection checks
        ' below apply to it as well.
        btnCarModify_Click(sender, e)
    End Sub
    Private Sub btnCarModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarModify.Click
        ' Users with PERMIT_LEVEL below 1 are turned away with no message. Car modification is the
        ' only action in this file with this gate.
        If VARS.PERMIT_LEVEL < 1 Then Exit Sub
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If lvCar.SelectedItems.Count = 0 Then
            MsgBox("수정할 차량 정보를 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        ' The car list keeps its row key in hidden column 6, while the license, score and expire
        ' lists use columns 7 and 8.
        Dim intIdx As Integer = lvCar.SelectedItems(0).SubItems(6).Text

        Try
            Dim tfm As New frmMemberCarAdd
            tfm.MemberCode = MemberCode
            tfm.Idx = intIdx
            tfm.txtCode.Text = MemberCode
            tfm.txtName.Text = txtName.Text

            If tfm.ShowDialog() = DialogResult.OK Then
                ShowMsg("차량 이용 정보가 수정되었습니다.", 2)
                fnAddWorking("수강생 차량 이용 정보 수정(" & MemberCode & "/" & txtName.Text & ")")
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub btnCarRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarRemove.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If lvCar.SelectedItems.Count = 0 Then
            MsgBox("삭제할 차량 정보를 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If MsgBox("선택하신 차량 정보를 삭제 하시겠습니까?", vbYesNo + vbQuestion) = vbNo Then Exit Sub
        ' The key is read only after the user confirms, and it is reused below as the @idx value
        ' for Member_Car.no.
        Dim intIdx As Integer = lvCar.SelectedItems(0).SubItems(6).Text

        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "DELETE FROM Member_Car WHERE no=@idx "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@idx", SqlDbType.VarChar).Value = intIdx
            cmdSQL.ExecuteNonQuery()

            ShowMsg("차량 이용 정보가 삭제 되었습니다.", 2)
            fnAddWorking("수강생 차량 이용 정보 삭제(" & MemberCode & "/" & txtName.Text & ")")

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        ' UpdateMemberInfo and UpdateMemberDetail run after Finally, so the car list is redrawn
        ' even if the delete failed.
        UpdateMemberInfo()
        UpdateMemberDetail()
    End Sub

#End Region

#Region "Member Expire Info"
    Private Sub btnExpire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpire.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        Dim Add As New frmMemberExpireAdd

        ' cboExpireDiv index 0 means a single-member postponement: the dialog gets this member's
        ' code and name. Any other index opens it with cboMemberDiv 1 and an empty MemberCode.
        ' cboExpDiv 0 marks this as the expire (postpone) kind; btnExtend uses 1.
        If cboExpireDiv.SelectedIndex = 0 Then
            Add.cboMemberDiv.SelectedIndex = 0
            Add.cboExpDiv.SelectedIndex = 0
            Add.MemberCode = MemberCode
            Add.txtCode.Text = MemberCode
            Add.txtName.Text = txtName.Text
        Else
            Add.cboMemberDiv.SelectedIndex = 1
            Add.cboExpDiv.SelectedIndex = 0
            Add.MemberCode = ""
        End If


        If Add.ShowDialog = DialogResult.OK Then
            ShowMsg("연기(연장) 신청되었습니다.", 2)
            ' Postponements also call UpdateMemberList, unlike license and car changes, and the
            ' same confirmation text is shown for both expire and extend.
            UpdateMemberList()
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If
    End Sub
    Private Sub btnExtend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtend.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        Dim Add As New frmMemberExpireAdd

        ' Same setup as btnExpire_Click except that cboExpDiv is set to 1, the extend kind.
        If cboExpireDiv.SelectedIndex = 0 Then
            Add.cboMemberDiv.SelectedIndex = 0
            Add.cboExpDiv.SelectedIndex = 1
            Add.MemberCode = MemberCode
            Add.txtCode.Text = MemberCode
            Add.txtName.Text = txtName.Text
        Else
            Add.cboMemberDiv.SelectedIndex = 1
            Add.cboExpDiv.SelectedIndex = 1
            Add.MemberCode = ""
        End If


        If Add.ShowDialog = DialogResult.OK Then
            ShowMsg("연기(연장) 신청되었습니다.", 2)
            UpdateMemberList()
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause and no MemberCode check. It always opens the dialog with
    ''' cboMemberDiv 1, an empty MemberCode and expire kind 0.
    ''' </summary>
    Private Sub btnExpireAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Add As New frmMemberExpireAdd

        Add.cboMemberDiv.SelectedIndex = 1
        Add.cboExpDiv.SelectedIndex = 0
        Add.MemberCode = ""

        If Add.ShowDialog = DialogResult.OK Then
            ShowMsg("연기(연장) 신청되었습니다.", 2)
            UpdateMemberList()
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If
    End Sub
    ''' <summary>
    ''' Same as btnExpireAll_Click but with cboExpDiv 1, the extend kind.
    ''' </summary>
    Private Sub btnExtendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Add As New frmMemberExpireAdd

        Add.cboMemberDiv.SelectedIndex = 1
        Add.cboExpDiv.SelectedIndex = 1
        Add.MemberCode = ""

        If Add.ShowDialog = DialogResult.OK Then
            ShowMsg("연기(연장) 신청되었습니다.", 2)
            UpdateMemberList()
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If
    End Sub

    Private Sub btnExpireCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpireCancel.Click
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If lvExpire.SelectedItems.Count = 0 Then
            MsgBox("취소할 연기 정보를 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If MsgBox("정말로 연기 취소하시겠습니까?" & vbCrLf & "(연기 취소시 연기 이전의 납부일로 돌아갑니다.)", vbYesNo + vbQuestion) = vbNo Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' Assigning the transaction to cmdSQL enlists both statements below in it. The Commit,
            ' the Rollback in Catch, and the reset to Nothing in Finally all depend on this one
            ' assignment.
            cmdSQL.Transaction = strConn.BeginTransaction()

            '현재 수강과목의 납부일을 환원
            cmdSQL.CommandType = CommandType.Text
            ' Shifts PayDate by the postponement length negated. If hidden column 6 reads "10",
            ' @ExpireTerm becomes -10, and DATEADD moves each matching PayDate 10 days earlier,
            ' back to where it was before the postponement.
            cmdSQL.CommandText = "UPDATE Member_Subject SET " & _
                                 "Paydate = DATEADD(dd, @ExpireTerm, PayDate) " & _
                                 "WHERE Code=@Code "
            ' When column 2 reads "전체 수강 과목", no Subject filter is added, so every Member_Subject
            ' row for the member code is shifted. Otherwise " AND Subject = @Subject" limits the
            ' update to that one subject.
            If lvExpire.SelectedItems(0).SubItems(2).Text = "전체 수강 과목" Then
                '죄다환원

            Else
                cmdSQL.CommandText &= " AND Subject = @Subject "
            End If
            With cmdSQL.Parameters
                .Clear()
                .Add("@ExpireTerm", SqlDbType.Int).Value = CDbl(lvExpire.SelectedItems(0).SubItems(6).Text) * -1
                ' @Subject is added in both cases; in the all-subjects text the statement does not
                ' reference it.
                .Add("@Subject", SqlDbType.VarChar).Value = lvExpire.SelectedItems(0).SubItems(2).Text
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With

            cmdSQL.ExecuteNonQuery()

            '연기 정보를 삭제하고 신청 과목의 연기상태를 원복
            If lvExpire.SelectedItems(0).SubItems(2).Text = "전체 수강 과목" Then
                cmdSQL.CommandType = CommandType.Text
                ' In the all-subjects case, the batch deletes the Member_Expire row keyed by
                ' hidden column 8 and resets the member-level Status to '정상'.
                cmdSQL.CommandText = "DELETE FROM Member_Expire WHERE No=@Idx; UPDATE Member SET Status='정상' WHERE Code = @Code "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@Idx", SqlDbType.Int).Value = CType(lvExpire.SelectedItems(0).SubItems(8).Text, Integer)
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                End With
                cmdSQL.ExecuteNonQuery()

            Else
                cmdSQL.CommandType = CommandType.Text
                ' In the per-subject case, only Member_Subject rows for this subject whose Status
                ' is currently '연기' are reset, and the member-level Status is not touched.
                cmdSQL.CommandText = "DELETE FROM Member_Expire WHERE No=@Idx; UPDATE Member_Subject SET Status='정상' WHERE Code = @Code AND Subject = @Subject AND Status = '연기' "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@Idx", SqlDbType.Int).Value = CType(lvExpire.SelectedItems(0).SubItems(8).Text, Integer)
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@Subject", SqlDbType.VarChar).Value = lvExpire.SelectedItems(0).SubItems(2).Text
                End With
                cmdSQL.ExecuteNonQuery()
            End If

            ' Committing only after both statements have run means an exception in either one
            ' leaves neither the PayDate shift nor the delete in place once Rollback runs.
            cmdSQL.Transaction.Commit()

            ShowMsg("수강생 연기가 취소되었습니다.", 2)
            fnAddWorking("수강생 연기 취소(" & MemberCode & "/" & txtName.Text & ")")

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            ' Rollback is wrapped in its own Try, so a failing rollback is reported through
            ' ErrorReports instead of escaping the Catch block, and Finally still closes the
            ' connection.
            Try
                If cmdSQL.Transaction IsNot Nothing Then cmdSQL.Transaction.Rollback()
            Catch exRollback As Exception
                ErrorReports(Me.Text, exRollback.Message, exRollback.StackTrace)
            End Try
        Finally
            ' Clearing the transaction reference keeps later handlers that reuse cmdSQL from
            ' running against a finished transaction.
            cmdSQL.Transaction = Nothing
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' UpdateMemberList, UpdateMemberInfo and UpdateMemberDetail run after Finally, so they run
        ' whether the cancellation committed or was rolled back.
        UpdateMemberList()
        UpdateMemberInfo()
        UpdateMemberDetail()
    End Sub
    Private Sub btnExpireModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpireModify.Click
        ExpireModify()
    End Sub
    Private Sub lvExpire_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExpire.DoubleClick
        ExpireModify()
    End Sub
    ''' <summary>
    ''' Opens the same dialog used for adding a postponement, always in single-member mode with
    ''' cboExpDiv 0 preset, and passes the Member_Expire key from hidden column 8 as ExpireIdx.
    ''' </summary>
    Private Sub ExpireModify()
        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        If lvExpire.SelectedItems.Count = 0 Then
            MsgBox("취소할 연기 정보를 먼저 선택하세요.", vbExclamation)
            Exit Sub
        End If

        Try
            Dim Modify As New frmMemberExpireAdd

            Modify.cboMemberDiv.SelectedIndex = 0
            Modify.cboExpDiv.SelectedIndex = 0
            Modify.MemberCode = MemberCode
            Modify.txtCode.Text = MemberCode
            Modify.txtName.Text = txtName.Text
            Modify.ExpireIdx = lvExpire.SelectedItems(0).SubItems(8).Text

            ' UpdateMemberList, UpdateMemberInfo and UpdateMemberDetail are called only on OK, so
            ' cancelling the edit leaves all three lists as they were.
            If Modify.ShowDialog = DialogResult.OK Then
                ShowMsg("연기(연장) 정보가 수정되었습니다.", 2)
                UpdateMemberList()
                UpdateMemberInfo()
                UpdateMemberDetail()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
#End Region

End Class
