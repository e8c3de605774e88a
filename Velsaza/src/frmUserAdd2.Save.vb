Imports System.Data.SqlClient

Partial Public Class frmUserAdd2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds lvCareer from every Users_Career row for the current UserId whose c_div is '경력'.
    ''' Each item shows the title with image index 1, then sub-items for the period, class, business
    ''' and salary, with the row's no column last. The method opens and closes the shared strConn
    ''' itself, so it must be called while that connection is closed. Errors are passed to
    ''' ErrorReports rather than thrown, and the Finally closes the connection on both paths.
    ''' </summary>
    Private Sub ReturnCareerInfo()
        Try
            strConn.Open()
            ' The query filters on the UserId field, not on txtID. In edit mode GetMemberInfo sets
            ' UserId from the loaded row before this method runs.
            cmdSQL.CommandText = "SELECT no, c_title, c_sdate, c_edate, c_class, c_business, c_salay FROM Users_Career WHERE id=@id AND c_div='경력' "
            With cmdSQL.Parameters
                ' cmdSQL is shared by every query on the form, so its parameters are cleared
                ' first. Otherwise parameters left over from an earlier command would be sent with
                ' this one.
                .Clear()
                .Add("@id", SqlDbType.VarChar).Value = UserId
            End With

            ' The reader is kept in dr, which the other loaders also reuse. It has to be closed
            ' before cmdSQL runs another command on the same connection.
            dr = cmdSQL.ExecuteReader()

            ' BeginUpdate holds off repainting while the list is cleared and refilled; the
            ' matching EndUpdate comes after the loop.
            lvCareer.BeginUpdate()
            lvCareer.Items.Clear()

            If dr.HasRows Then
                While dr.Read()
                    With lvCareer.Items.Add(dr("c_title"), 1)
                        ' The period is built as start~end in short-date form, so 2020-03-01 and
                        ' 2021-02-28 appear as "2020-03-01~2021-02-28" under a yyyy-MM-dd culture.
                        ' A NULL date makes CDate throw, and filling stops at that row and jumps
                        ' to the Catch.
                        .SubItems.Add(CDate(dr("c_sdate")).ToShortDateString() & "~" & CDate(dr("c_edate")).ToShortDateString())
                        .SubItems.Add(dr("c_class"))
                        .SubItems.Add(dr("c_business"))
                        .SubItems.Add(dr("c_salay"))
                        ' The row's no ends up at sub-item index 5, which keeps the record key on
                        ' the item next to the displayed values.
                        .SubItems.Add(dr("no"))
                    End With
                End While
            End If

            lvCareer.EndUpdate()
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Works like ReturnCareerInfo but reads the '자격증' rows of Users_Career into lvLicense. Each
    ''' item holds the title, then the level, the registration date, the publisher, and the no key
    ''' at sub-item index 4. It has the same requirements: a closed strConn on entry and UserId
    ''' already set.
    ''' </summary>
    Private Sub ReturnLicenseInfo()
        Try
            strConn.Open()
            cmdSQL.CommandText = "SELECT no, c_title, l_level, l_regdate, l_publish FROM Users_Career WHERE id=@id AND c_div='자격증' "
            With cmdSQL.Parameters
                .Clear()
                .Add("@id", SqlDbType.VarChar).Value = UserId
            End With

            dr = cmdSQL.ExecuteReader()

            lvLicense.BeginUpdate()
            lvLicense.Items.Clear()

            If dr.HasRows Then
                While dr.Read()
                    With lvLicense.Items.Add(dr("c_title"), 1)
                        .SubItems.Add(dr("l_level"))
                        ' Only the date part of l_regdate is shown; a NULL value makes CDate throw
                        ' into the Catch.
                        .SubItems.Add(CDate(dr("l_regdate")).ToShortDateString())
                        .SubItems.Add(dr("l_publish"))
                        .SubItems.Add(dr("no"))
                    End With
                End While
            End If

            lvLicense.EndUpdate()
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks the form in a fixed order; the first failing check shows a message, focuses its
    ''' control and leaves before any database work. After that, one transaction inserts the user
    ''' (ActionCode 0) or updates it (ActionCode 1). For admins it then rewrites subject
    ''' permissions, the weekly timetable and the Teacher row. It then sets or clears the
    ''' outside-login entry and, for new users only, re-keys photo rows. Success commits, returns
    ''' DialogResult OK and closes the form; any exception rolls back and is reported.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If txtName.Text.Length = 0 Then
            MsgBox("이름을 입력하세요.", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Exit Sub
        End If

        If txtID.Text.Length = 0 Then
            MsgBox("아이디를 입력하세요.", MsgBoxStyle.Exclamation)
            txtID.Focus()
            Exit Sub
        End If

        ' This runs after the empty check, so only lengths 1 to 3 reach it: "abc" is refused and
        ' "abcd" passes.
        If txtID.Text.Length < 4 Then
            MsgBox("아이디는 4자 이상입니다.", MsgBoxStyle.Exclamation)
            txtID.Focus()
            Exit Sub
        End If

        ' String.Compare with two arguments is case-sensitive, so only an exact-case match with
        ' ADMIN_ID is refused.
        If String.Compare(txtID.Text, ADMIN_ID) = 0 Then
            MsgBox("관리자 아이디는 사용할 수 없습니다.", MsgBoxStyle.Exclamation)
            txtID.Focus()
            Exit Sub
        End If

        If txtPwd.Text.Length = 0 Then
            MsgBox("비밀번호를 입력하세요.", MsgBoxStyle.Exclamation)
            txtPwd.Focus()
            Exit Sub
        End If

        If txtRePwd.Text.Length = 0 Then
            MsgBox("비밀번호 확인을 입력하세요.", MsgBoxStyle.Exclamation)
            txtRePwd.Focus()
            Exit Sub
        End If

        If txtPwd.Text.Length < 4 Then
            MsgBox("비밀번호는 4자 이상 입력하여야 합니다.", MsgBoxStyle.Exclamation)
            txtPwd.Focus()
            Exit Sub
        End If

        ' When the two entries differ, both password boxes are cleared so the user types both
        ' again.
        If String.Compare(txtPwd.Text, txtRePwd.Text) <> 0 Then
            MsgBox("두개의 비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            txtPwd.Text = ""
            txtRePwd.Text = ""
            txtPwd.Focus()
            Exit Sub
        End If

        ' This check runs after the two passwords are known to match, so comparing the ID with
        ' txtPwd alone covers both boxes.
        If txtID.Text = txtPwd.Text Then
            MsgBox("아이디와 비밀번호가 같을 수 없습니다.", MsgBoxStyle.Exclamation)
            txtPwd.Focus()
            Exit Sub
        End If

        ' A last-school entry is required because the parameter list later casts SelectedItem to
        ' VARS.clsMyList to read CodeData. With SelectedIndex -1 there would be no item to cast.
        If cboLastSchool.SelectedIndex < 0 Then
            MsgBox("최종학력을 선택하세요.", MsgBoxStyle.Exclamation)
            cboLastSchool.Focus()
            Exit Sub
        End If

        ' tran is declared outside the Try so that the Catch can still reach it for the rollback.
        Dim tran As SqlTransaction = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' Once a local transaction is open on the connection, SqlCommand refuses to run unless
            ' its Transaction property is set to it. Every statement below therefore runs inside
            ' tran.
            tran = strConn.BeginTransaction()
            cmdSQL.Transaction = tran
            ' One parameter set is built for the ID checks, the INSERT, the UPDATE and the
            ' admin-only statements. A statement that does not refer to a parameter simply leaves
            ' it unused.
            With cmdSQL.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                ' @idx is read only by the UPDATE's WHERE no=@idx; an insert ignores it.
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@id", SqlDbType.VarChar).Value = txtID.Text
                .Add("@pw", SqlDbType.VarChar).Value = txtPwd.Text
                .Add("@HomeSchoolShowTF", SqlDbType.Bit).Value = chkHomeSchoolShow.Checked
                .Add("@name", SqlDbType.VarChar).Value = txtName.Text
                .Add("@status", SqlDbType.VarChar).Value = cboStatus.Text
                .Add("@permission", SqlDbType.VarChar).Value = cboPermission.Text
                .Add("@teacherdiv", SqlDbType.VarChar).Value = cboTeacherDiv.Text
                .Add("@Educard", SqlDbType.VarChar).Value = Educard
                .Add("@Realcard", SqlDbType.VarChar).Value = Realcard
                .Add("@jumin", SqlDbType.VarChar).Value = txtJumin.Text
                .Add("@sex", SqlDbType.VarChar).Value = cboSex.Text
                ' A blank or all-space birth is stored as NULL instead of an empty string. IIf
                ' evaluates both branches, which is harmless here because both are plain values.
                .Add("@birth", SqlDbType.VarChar).Value = IIf(txtBirth.Text.Trim().Length = 0, DBNull.Value, txtBirth.Text.Trim())
                .Add("@lunar", SqlDbType.VarChar).Value = cboLunar.Text
                .Add("@school", SqlDbType.VarChar).Value = txtSchool.Text
                .Add("@major", SqlDbType.VarChar).Value = txtMajor.Text
                ' The phone number is joined with dashes, so "02", "1234" and "5678" become
                ' "02-1234-5678". GetMemberInfo splits on "-" to refill the three boxes, so the
                ' parts themselves must not contain a dash.
                .Add("@tel", SqlDbType.VarChar).Value = cboTel1.Text & "-" & txtTel2.Text & "-" & txtTel3.Text
                .Add("@mobile", SqlDbType.VarChar).Value = cboMobile1.Text & "-" & txtMobile2.Text & "-" & txtMobile3.Text
                .Add("@email", SqlDbType.VarChar).Value = txtEmail.Text

                .Add("@zip", SqlDbType.VarChar).Value = txtZip.Text
                .Add("@address1", SqlDbType.VarChar).Value = txtAddress1.Text
                .Add("@address2", SqlDbType.VarChar).Value = txtAddress2.Text

                ' When a user is loaded, GetMemberInfo fills these boxes through
                ' NPASS.FormatComma. Here each box is passed through NPASS.FormatInteger to fill
                ' an Int parameter.
                .Add("@p_base", SqlDbType.Int).Value = NControlLibrary.NPASS.FormatInteger(txtPriceBase.Text)
                .Add("@p_add1", SqlDbType.Int).Value = NControlLibrary.NPASS.FormatInteger(txtPriceAdd1.Text)
                .Add("@p_add2", SqlDbType.Int).Value = NControlLibrary.NPASS.FormatInteger(txtPriceAdd2.Text)
                .Add("@p_add3", SqlDbType.Int).Value = NControlLibrary.NPASS.FormatInteger(txtPriceAdd3.Text)
                .Add("@p_add4", SqlDbType.Int).Value = NControlLibrary.NPASS.FormatInteger(txtPriceAdd4.Text)
                .Add("@p_add5", SqlDbType.Int).Value = NControlLibrary.NPASS.FormatInteger(txtPriceAdd5.Text)
                .Add("@AllSubjectTF", SqlDbType.Bit).Value = chkSubjectAll.Checked
                .Add("@p_bank", SqlDbType.VarChar).Value = cboPriceBank.Text
                .Add("@p_acount", SqlDbType.VarChar).Value = txtPriceAcount.Text

                ' a_in and a_out are both set to the moment of saving, on every insert and every
                ' update.
                .Add("@a_in", SqlDbType.DateTime).Value = Now()
                .Add("@a_out", SqlDbType.DateTime).Value = Now()

                .Add("@a_in_check", SqlDbType.Bit).Value = chkIsLoginAttend.Checked
                .Add("@a_out_check", SqlDbType.Bit).Value = chkIsLogoutHome.Checked
                .Add("@regdate", SqlDbType.DateTime).Value = dtpRegdate.Value
                ' enddate is sent from its picker on every save, whatever the status.
                .Add("@enddate", SqlDbType.DateTime).Value = dtpEnddate.Value

                .Add("@SecretMemo", SqlDbType.VarChar).Value = txtSecretMemo.Text
                ' The stored value is the selected item's CodeData; GetMemberInfo turns it back
                ' into a combo index with fnCodeToComboIndex.
                .Add("@LastSchoolCode", SqlDbType.VarChar).Value = CType(cboLastSchool.SelectedItem, VARS.clsMyList).CodeData


            End With

            ' When adding, the new ID is checked against Users_OutLogin, Users_Used and Admin in
            ' the Velsaza database. The (1), (3) and (2) in the messages tell which table blocked
            ' it. Exit Sub inside the Try still runs the Finally, which detaches the transaction
            ' and closes the connection, and only SELECTs have run by this point.
            If ActionCode = 0 Then ' 추가
                cmdSQL.CommandText = "SELECT COUNT(*) FROM Velsaza..Users_OutLogin WHERE UserID=@ID "
                ' ExecuteScalar returns an Object, so this comparison with 0 is resolved
                ' late-bound at run time.
                If cmdSQL.ExecuteScalar() > 0 Then
                    MsgBox("입력하신 아이디는 사용할 수 없는 아이디 입니다.(1)", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                cmdSQL.CommandText = "SELECT COUNT(*) FROM Velsaza..Users_Used WHERE UserID=@ID "
                If cmdSQL.ExecuteScalar() > 0 Then
                    MsgBox("입력하신 아이디는 사용할 수 없는 아이디 입니다.(3)", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                cmdSQL.CommandText = "SELECT COUNT(*) FROM Velsaza..Admin WHERE ID=@ID "
                If cmdSQL.ExecuteScalar() > 0 Then
                    MsgBox("입력하신 아이디는 사용할 수 없는 아이디 입니다.(2)", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                cmdSQL.CommandText = "INSERT INTO Users(id, pw, name, status, permission, teacherdiv, Educard, Realcard, jumin, sex, birth, lunar, school, major, tel, mobile, email, zip, address1, address2, p_base, p_add1, p_add2, p_add3, p_add4, p_add5, p_bank, p_acount, a_in, a_in_check, a_out, a_out_check, regdate, enddate, SecretMemo, HomeSchoolShowTF, LastSchoolCode, AllSubjectTF) " & _
                                     "VALUES(@id, @pw, @name, @status, @permission, @teacherdiv, @Educard, @Realcard, @jumin, @sex, @birth, @lunar, @school, @major, @tel, @mobile, @email, @zip, @address1, @address2, @p_base, @p_add1, @p_add2, @p_add3, @p_add4, @p_add5, @p_bank, @p_acount, @a_in, @a_in_check, @a_out, @a_out_check, @regdate, @enddate, @SecretMemo, @HomeSchoolShowTF,@LastSchoolCode, @AllSubjectTF) "
                cmdSQL.ExecuteNonQuery()


                ' Recording the ID in Users_Used means a later add of the same ID fails the (3)
                ' check above.
                cmdSQL.CommandText = "INSERT INTO Velsaza..Users_Used(UserID, AdminCode) VALUES(@ID, @AdminCode)"
                cmdSQL.ExecuteNonQuery()

            ElseIf ActionCode = 1 Then ' 수정
                ' The edit path updates by the no key in @idx and leaves id out of SET, so an
                ' existing user's ID cannot change; Load also makes txtID read-only in edit mode.
                cmdSQL.CommandText = "UPDATE Users SET pw=@pw, name=@name, status=@status, permission=@permission, teacherdiv=@teacherdiv, Educard=@Educard, Realcard=@Realcard, jumin=@jumin, " & _
                                     "sex=@sex, birth=@birth, lunar=@lunar, school=@school, major=@major, tel=@tel, mobile=@mobile, email=@email, zip=@zip, address1=@address1, address2=@address2, " & _
                                     "p_base=@p_base, p_add1=@p_add1, p_add2=@p_add2, p_add3=@p_add3, p_add4=@p_add4, p_add5=@p_add5, p_bank=@p_bank, p_acount=@p_acount, " & _
                                     "a_in=@a_in, a_out=@a_out, a_in_check=@a_in_check, a_out_check=@a_out_check, regdate=@regdate, enddate=@enddate, AllSubjectTF = @AllSubjectTF, " & _
                                     "SecretMemo=@SecretMemo, HomeSchoolShowTF=@HomeSchoolShowTF, LastSchoolCode=@LastSchoolCode WHERE no=@idx "
                cmdSQL.ExecuteNonQuery()

            End If

            ' Only admin users rewrite subject permissions, the timetable and the Teacher row;
            ' Load removes those tabs for everyone else.
            If IS_ADMIN_USER Then
                ' 제한과목 
                cmdSQL.CommandText = "DELETE FROM Users_SubjectPermission WHERE UserID=@id "
                cmdSQL.ExecuteNonQuery()

                cmdSQL.CommandText = "INSERT INTO Users_SubjectPermission(UserID, SubjectPermissionCode) VALUES(@ID, @SubjectPermissionCode) "
                With cmdSQL.Parameters
                    ' The parameter is added once with 0 and its Value is then reset for each
                    ' checked item, so one INSERT runs per checked subject. With nothing checked,
                    ' the user ends up with no permission rows.
                    .Add("@SubjectPermissionCode", SqlDbType.Int).Value = 0

                End With

                For Each lvItem As ListViewItem In lvSubject.CheckedItems
                    ' Sub-item 4 holds the Subject No added last in Load, so a checked subject
                    ' with No 17 inserts the pair (user id, 17).
                    cmdSQL.Parameters("@SubjectPermissionCode").Value = CInt(lvItem.SubItems(4).Text)
                    cmdSQL.ExecuteNonQuery()
                Next

                ' 시간표 변경
                cmdSQL.CommandText = "DELETE FROM Users_Timetable WHERE id=@ID "
                cmdSQL.ExecuteNonQuery()

                cmdSQL.CommandText = "INSERT INTO Users_Timetable(id, WeekSun, StartSun, EndSun, WeekMon, StartMon, EndMon, WeekTue, StartTue, EndTue, WeekWed, StartWed, EndWed, " & _
                            "WeekThu, StartThu, EndThu, WeekFri, StartFri, EndFri, WeekSat, StartSat, EndSat) " & _
                                     "VALUES(@ID, @WeekSun, @StartSun, @EndSun, @WeekMon, @StartMon, @EndMon, @WeekTue, @StartTue, @EndTue, @WeekWed, @StartWed, @EndWed, " & _
                            "@WeekThu, @StartThu, @EndThu, @WeekFri, @StartFri, @EndFri, @WeekSat, @StartSat, @EndSat) "
                ' These parameters are added to the existing collection without clearing it, so
                ' the user and permission parameters above stay in place alongside them.
                With cmdSQL.Parameters
                    .Add("@WeekSun", SqlDbType.Bit).Value = chkSun.Checked
                    .Add("@WeekMon", SqlDbType.Bit).Value = chkMon.Checked
                    .Add("@WeekTue", SqlDbType.Bit).Value = chkTue.Checked
                    .Add("@WeekWed", SqlDbType.Bit).Value = chkWed.Checked
                    .Add("@WeekThu", SqlDbType.Bit).Value = chkThu.Checked
                    .Add("@WeekFri", SqlDbType.Bit).Value = chkFri.Checked
                    .Add("@WeekSat", SqlDbType.Bit).Value = chkSat.Checked

                    .Add("@StartSun", SqlDbType.DateTime).Value = dtpSunStart.Value
                    .Add("@StartMon", SqlDbType.DateTime).Value = dtpMonStart.Value
                    .Add("@StartTue", SqlDbType.DateTime).Value = dtpTueStart.Value
                    .Add("@StartWed", SqlDbType.DateTime).Value = dtpWedStart.Value
                    .Add("@StartThu", SqlDbType.DateTime).Value = dtpThuStart.Value
                    .Add("@StartFri", SqlDbType.DateTime).Value = dtpFriStart.Value
                    .Add("@StartSat", SqlDbType.DateTime).Value = dtpSatStart.Value

                    .Add("@EndSun", SqlDbType.DateTime).Value = dtpSunEnd.Value
                    .Add("@EndMon", SqlDbType.DateTime).Value = dtpMonEnd.Value
                    .Add("@EndTue", SqlDbType.DateTime).Value = dtpTueEnd.Value
                    .Add("@EndWed", SqlDbType.DateTime).Value = dtpWedEnd.Value
                    .Add("@EndThu", SqlDbType.DateTime).Value = dtpThuEnd.Value
                    .Add("@EndFri", SqlDbType.DateTime).Value = dtpFriEnd.Value
                    .Add("@EndSat", SqlDbType.DateTime).Value = dtpSatEnd.Value
                End With
                cmdSQL.ExecuteNonQuery()

                ' If the division is '선생님' and the status is '재직', a Teacher row matched by name
                ' is created with IsLogin 1, or its Major and Mobile are updated. Otherwise only
                ' rows with that name and IsLogin 1 are deleted, so Teacher rows with any other
                ' IsLogin value are left alone.
                If cboTeacherDiv.Text = "선생님" And cboStatus.Text = "재직" Then
                    '선생님
                    cmdSQL.CommandText = "SELECT COUNT(*) FROM Teacher WHERE Name=@Name "
                    If CInt(cmdSQL.ExecuteScalar()) = 0 Then
                        cmdSQL.CommandText = "INSERT INTO Teacher(Name, Major, Mobile, IsLogin) VALUES(@Name, @Major, @Mobile, 1) "
                        cmdSQL.ExecuteNonQuery()

                    Else
                        cmdSQL.CommandText = "UPDATE Teacher SET Major=@Major, Mobile=@Mobile WHERE Name=@Name "
                        cmdSQL.ExecuteNonQuery()
                    End If

                Else
                    ' 선생님으로 생성된 데이터가 있으면 삭제한다.
                    cmdSQL.CommandText = "DELETE FROM Teacher WHERE Name=@Name AND IsLogin=1 "
                    cmdSQL.ExecuteNonQuery()

                End If


            End If

            ' The parameters are cleared down to @AdminCode and @ID before the insert. NOT EXISTS
            ' keeps repeated saves from adding a second row for the same academy and ID. The Else
            ' branch reuses the parameters still on cmdSQL from the main save.
            If chkUserOutLogin.Checked Then
                cmdSQL.CommandText = "INSERT INTO Velsaza..Users_OutLogin(AdminCode, UserID) SELECT @AdminCode, @ID WHERE NOT EXISTS (SELECT 1 FROM Velsaza..Users_OutLogin WHERE AdminCode=@AdminCode AND UserID=@ID) "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                    .Add("@ID", SqlDbType.VarChar).Value = txtID.Text
                End With
                cmdSQL.ExecuteNonQuery()

            Else
                cmdSQL.CommandText = "DELETE FROM Velsaza..Users_OutLogin WHERE AdminCode=@AdminCode AND UserID=@ID "
                cmdSQL.ExecuteNonQuery()
            End If

            ' For new users only, photo rows already stored under the new ID are deleted, then
            ' rows whose id is '-2' are given the new ID. Errors in this block go to ErrorReports
            ' without reaching the outer Catch, so the Commit below still runs.
            If ActionCode = 0 Then
                Try
                    cmdSQL.CommandText = "DELETE FROM Users_Photo WHERE id=@ID "
                    With cmdSQL.Parameters
                        .Clear()
                        .Add("@ID", SqlDbType.VarChar).Value = txtID.Text
                    End With
                    cmdSQL.ExecuteNonQuery()

                    cmdSQL.CommandText = "UPDATE Users_Photo SET id=@ID WHERE id='-2' "
                    cmdSQL.ExecuteNonQuery()


                Catch ex As Exception
                    COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                End Try
            End If

            ' The commit happens only after every step above; DialogResult OK tells the caller
            ' that the save went through.
            tran.Commit()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' SqlTransaction.Connection becomes Nothing after a commit or rollback. For example,
            ' if Commit succeeded and Me.Close then threw, no Rollback is attempted.
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' Detaching the finished transaction keeps the shared cmdSQL usable for later queries
            ' on the form.
            cmdSQL.Transaction = Nothing
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Decides whether to change the access card or the fingerprint. With both ATTEND_CHECK and
    ''' FINGER_PRINT on, the user is asked: Yes means card, No means fingerprint. With only one
    ''' feature on, that one is chosen without asking. With neither, dr keeps its default value 0,
    ''' which matches neither branch, so nothing happens.
    ''' </summary>
    Private Sub btnCardModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCardModify.Click
        Dim dr As MsgBoxResult

        If ATTEND_CHECK And FINGER_PRINT Then
            dr = MsgBox("출입 카드를 변경하시려면 [예]를 클릭하여 주세요." & ControlChars.NewLine & "[아니오]를 선택하시면 지문을 변경합니다." & ControlChars.NewLine & ControlChars.NewLine & "카드 또는 지문의 변경을 취소하려면 [취소]를 클릭하여 주세요.", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore)
        ElseIf ATTEND_CHECK Then
            dr = MsgBoxResult.Yes
        ElseIf FINGER_PRINT Then
            dr = MsgBoxResult.No
        End If

        If dr = MsgBoxResult.Yes Then
            ' 카드
            If Not TMONEY_CARD Then
                Dim dlg As New frmMemberCardModify
                dlg.UserId = txtID.Text
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                End If

                ' The dialog's EduCard is read whatever the dialog returned. A value of 8 or more
                ' characters is shown as two groups of 4, so "12345678" appears as "1234 5678",
                ' and characters past the eighth are not shown. A shorter value leaves the box
                ' blank, but the Educard field still receives it.
                If dlg.EduCard.Length >= 8 Then
                    txtEducard.Text = String.Format("{0} {1}", dlg.EduCard.Substring(0, 4), dlg.EduCard.Substring(4, 4))
                Else
                    txtEducard.Text = ""
                End If
                ' Educard and Realcard feed @Educard and @Realcard in btnOK_Click, so the change
                ' is stored only when the form is saved.
                Educard = dlg.EduCard
                Realcard = dlg.RealCard
            Else
                Dim dlg As New frmMemberTMoneyCardModify
                dlg.UserId = txtID.Text
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                End If

                ' The T-money path shows the card value as returned, with no grouping.
                If dlg.EduCard.Length > 0 Then
                    txtEducard.Text = dlg.EduCard
                Else
                    txtEducard.Text = ""
                End If
                Educard = dlg.EduCard
                Realcard = dlg.RealCard
            End If


        ElseIf dr = MsgBoxResult.No Then
            ' 지문
            If idx = 0 Then
                ' A fingerprint needs the user's no, so idx must be non-zero, meaning the user has
                ' already been saved or loaded.
                MsgBox("사용자 입력 후 다시 입력하세요.", MsgBoxStyle.Information)
            Else
                ' The "U" passed here matches the MemberDiv 'U' that GetMemberInfo looks up in
                ' FingerPrints. After a successful registration, ImageIndex 1 gives the same icon
                ' GetMemberInfo shows for a registered fingerprint.
                Dim dlg As New frmFingerReg(idx, "U")
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtFinger.ImageIndex = 1
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Loads the address search page into the embedded browser; the result is read back in
    ''' WebBrowser1_DocumentCompleted.
    ''' </summary>
    Private Sub btnSearchZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchZip.Click
        Try
            WebBrowser1.ObjectForScripting = True
            WebBrowser1.Url = New System.Uri("http://www.address-service.example/AddressService/Service/DaumAddress.asp")
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Only the page that ends the search is handled. Its ZipCode and Address elements supply
        ' the value attributes for the zip and first address boxes, and focus moves to the detail
        ' line. GetElementById returns Nothing for a missing element, and the resulting exception
        ' is caught and reported.
        If WebBrowser1.Document.Url.AbsolutePath = "/AddressService/Service/DaumAddressEnd.asp" Then

            Dim htmlDoc As HtmlDocument = WebBrowser1.Document
            Try
                txtZip.Text = htmlDoc.GetElementById("ZipCode").GetAttribute("value")
                txtAddress1.Text = htmlDoc.GetElementById("Address").GetAttribute("value")
                txtAddress2.Focus()

            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try

        End If
    End Sub


End Class
