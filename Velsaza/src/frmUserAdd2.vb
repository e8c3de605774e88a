Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports NControlLibrary

Partial Public Class frmUserAdd2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Logs the form start, sets up the combos, loads permission names and the active subjects (all
    ''' checked), then fills in defaults. It then hides the admin-only parts for non-admins and, in
    ''' edit mode, loads the existing user. The order matters: lvSubject must be filled before
    ''' GetMemberInfo unchecks it and re-checks by code. GetMemberInfo must run before the other
    ''' loaders because it sets idx, UserId, txtName and txtUserYear, which they read.
    ''' </summary>
    Private Sub frmUserAdd2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '작업로그
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        '온라인학교
        chkHomeSchoolShow.Visible = VARS.ONLINE_COMM_TF

        '출신학교
        COMMONFUNCTION.fnSetComboLastSchool(cboLastSchool)

        ' ETC_PHOTO_VIEW 0 centres the photo and 1 stretches it; any other value keeps the
        ' designer's SizeMode.
        Select Case VARS.ETC_PHOTO_VIEW
            Case 0 : Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
            Case 1 : Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        End Select

        Try
            Me.Cursor = Cursors.WaitCursor


            strConn.Open()


            ' Permission names fill cboPermission and the first one is selected. With no rows the
            ' combo is disabled, but btnOK_Click still sends its Text.
            cmdSQL.CommandText = "SELECT p_name FROM Permission "
            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read
                    cboPermission.Items.Add(dr("p_name"))
                Loop
                cboPermission.SelectedIndex = 0
            Else
                cboPermission.Enabled = False
            End If
            dr.Close()


            ' Only subjects whose Status is '진행' are listed, ordered by subject name. Each item
            ' holds Subject, Class, Teacher, Price with commas and, at sub-item 4, the No that
            ' btnOK_Click and GetMemberInfo match on. Every item starts checked, so a new user
            ' gets all listed subjects unless some are unchecked.
            cmdSQL.CommandText = "SELECT No, Subject, Status, Class, Teacher, Price FROM Subject WHERE Status='진행' ORDER BY subject "
            dr = cmdSQL.ExecuteReader()


            Me.lvSubject.BeginUpdate()
            Me.lvSubject.Items.Clear()

            Dim LIST As ListViewItem
            Dim subitem As System.Int16 = 0

            If dr.HasRows = True Then
                Do While dr.Read
                    LIST = lvSubject.Items.Add(dr("Subject").ToString)
                    LIST.SubItems.Add(dr("Class").ToString)
                    LIST.SubItems.Add(dr("Teacher").ToString)
                    LIST.SubItems.Add(NPASS.FormatComma(dr("Price").ToString))
                    LIST.SubItems.Add(dr("No"))
                    LIST.Checked = True
                    LIST = Nothing
                Loop
            End If
            Me.lvSubject.EndUpdate()
            dr.Close()

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try


        ' These defaults come after the database load. In edit mode GetMemberInfo overwrites them
        ' with the stored values.
        cboTeacherDiv.SelectedIndex = TeacherDiv
        cboStatus.SelectedIndex = 0
        cboSex.SelectedIndex = 0
        cboLunar.SelectedIndex = 0

        cboTel1.Text = VARS.DEFAULT_AREA_CODE
        cboMobile1.SelectedIndex = 0

        dtpRegdate.Value = Now
        cboPriceBank.SelectedIndex = 0


        txtFinger.Visible = VARS.FINGER_PRINT

        ' For non-admin users, the Dispose calls take four tab pages off the form, name and ID
        ' become read-only, and status, permission, dates, memo and the previous/next buttons are
        ' hidden. btnOK_Click checks IS_ADMIN_USER on its own to skip the matching writes.
        If VARS.IS_ADMIN_USER = False Then
            TabPage2.Dispose()
            TabPage3.Dispose()
            TabPage4.Dispose()
            TabPage6.Dispose()
            TabPage1.Select()
            txtName.ReadOnly = True
            txtID.ReadOnly = True
            lblTeacherDiv.Visible = False
            cboTeacherDiv.Visible = False
            lblPermission.Visible = False
            cboPermission.Visible = False
            lblStatus.Visible = False
            cboStatus.Visible = False
            lblRegdate.Visible = False
            dtpRegdate.Visible = False
            lblEnddate.Visible = False
            dtpEnddate.Visible = False
            txtSecretMemo.Visible = False
            txtSecretMemo.Enabled = False
            txtSecretMemo.ReadOnly = True
            btnPre.Visible = False
            btnNext.Visible = False
        End If

        ' Edit mode keeps the ID read-only, since the UPDATE keys on no and never changes id.
        ' GetMemberInfo runs first because the four loaders after it read the idx, UserId, txtName
        ' and txtUserYear it sets.
        If ActionCode = 1 Then
            txtID.ReadOnly = True
            GetMemberInfo()
            ReturnAttendInfo()
            ReturnActionInfo()
            ReturnCareerInfo()
            ReturnLicenseInfo()
        End If

        ' The flag is set only after every step above, in both add and edit mode.
        FormLoadComplete = True
        TabControl.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Finds the user by idx when it is above 0, otherwise by UserId, and copies the row into the
    ''' controls. It then re-checks the subject list from Users_SubjectPermission, sets the
    ''' outside-login box, and finally loads the photo. StepNum tracks progress and is appended to
    ''' the error text, so a bad mobile value is reported as "...//11".
    ''' </summary>
    Private Sub GetMemberInfo()
        Dim StepNum As Int32 = 0
        Try
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()

            StepNum = 1
            ' Both @idx and @id are added below whichever query is chosen; each query reads only
            ' one of them.
            If idx > 0 Then
                cmdSQL.CommandText = "SELECT " _
                                   & "no, id, pw, name, status, permission, teacherdiv, Educard, Realcard, jumin, sex, birth, lunar, " _
                                   & "school, major, tel, mobile, email, zip, address1, address2, p_base, p_add1, p_add2, p_add3, p_add4, p_add5, p_bank, p_acount, " _
                                   & "a_in_check, a_out_check, regdate, enddate, SecretMemo, HomeSchoolShowTF, LastSchoolCode, ISNULL(AllSubjectTF, 0) AS AllSubjectTF, " _
                                   & "ISNULL((SELECT IdentityNO FROM FingerPrints WHERE IdentityNO = A.no AND MemberDiv = 'U'), 0) AS Finger " _
                                   & "FROM Users A " _
                                   & "WHERE no=@idx "
            ElseIf UserId.Length > 0 Then
                cmdSQL.CommandText = "SELECT " _
                                   & "no, id, pw, name, status, permission, teacherdiv, Educard, Realcard, jumin, sex, birth, lunar, " _
                                   & "school, major, tel, mobile, email, zip, address1, address2, p_base, p_add1, p_add2, p_add3, p_add4, p_add5, p_bank, p_acount, " _
                                   & "a_in_check, a_out_check, regdate, enddate, SecretMemo, HomeSchoolShowTF, LastSchoolCode, ISNULL(AllSubjectTF, 0) AS AllSubjectTF, " _
                                   & "ISNULL((SELECT IdentityNO FROM FingerPrints WHERE IdentityNO = A.no AND MemberDiv = 'U'), 0) AS Finger " _
                                   & "FROM Users A " _
                                   & "WHERE id=@id "

            End If

            StepNum = 2
            With cmdSQL.Parameters
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@id", SqlDbType.VarChar).Value = UserId
            End With

            StepNum = 3
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    ' idx and UserId are overwritten from the row, so the later loaders and the
                    ' UPDATE in btnOK_Click use the stored values.
                    idx = dr("no")
                    txtID.Text = dr("id")
                    UserId = dr("id")
                    StepNum = 4
                    txtPwd.Text = dr("pw")
                    txtRePwd.Text = dr("pw")
                    txtName.Text = dr("name")
                    ' A NULL HomeSchoolShowTF is shown as unchecked.
                    If dr("HomeSchoolShowTF") Is DBNull.Value Then
                        chkHomeSchoolShow.Checked = False
                    Else
                        chkHomeSchoolShow.Checked = dr("HomeSchoolShowTF")
                    End If
                    StepNum = 5
                    cboLastSchool.SelectedIndex = COMMONFUNCTION.fnCodeToComboIndex(cboLastSchool, dr("LastSchoolCode").ToString, True)
                    StepNum = 51
                    ' Finger holds the matching FingerPrints IdentityNO, or 0 when there is none,
                    ' so any value above 0 shows the registered icon.
                    If dr("Finger") > 0 Then
                        txtFinger.ImageIndex = 1
                    Else
                        txtFinger.ImageIndex = 0
                    End If
                    cboStatus.Text = dr("status")
                    cboPermission.Text = dr("permission")
                    cboTeacherDiv.Text = dr("teacherdiv")
                    StepNum = 6
                    Educard = dr("Educard").ToString
                    Realcard = dr("Realcard").ToString
                    txtEducard.Text = Educard
                    StepNum = 7
                    ' A stored jumin is masked with '*' unless ETC_JUMIN_VIEW is on; Chr(0) turns
                    ' masking off. Tag keeps the loaded value. An empty jumin leaves the box
                    ' untouched.
                    If dr("jumin").ToString.Length > 0 Then
                        If VARS.ETC_JUMIN_VIEW = False Then
                            txtJumin.PasswordChar = "*"
                        Else
                            txtJumin.PasswordChar = Chr(0)
                        End If
                        txtJumin.Text = dr("jumin")
                        txtJumin.Tag = dr("jumin")
                    End If
                    StepNum = 8
                    cboSex.Text = dr("sex")
                    txtBirth.Text = dr("birth").ToString
                    cboLunar.Text = dr("lunar")
                    StepNum = 9
                    txtSchool.Text = dr("school")
                    txtMajor.Text = dr("major")
                    StepNum = 10
                    ' The stored value must split into three parts on "-", as in "02-1234-5678".
                    ' With fewer parts the index throws, the error is reported with step 10, and
                    ' the fields after this point stay unloaded.
                    cboTel1.Text = dr("tel").ToString.Split("-")(0)
                    txtTel2.Text = dr("tel").ToString.Split("-")(1)
                    txtTel3.Text = dr("tel").ToString.Split("-")(2)
                    StepNum = 11
                    cboMobile1.Text = dr("mobile").ToString.Split("-")(0)
                    txtMobile2.Text = dr("mobile").ToString.Split("-")(1)
                    txtMobile3.Text = dr("mobile").ToString.Split("-")(2)
                    StepNum = 12
                    txtEmail.Text = dr("email")
                    txtZip.Text = dr("zip")
                    txtAddress1.Text = dr("address1")
                    txtAddress2.Text = dr("address2")
                    StepNum = 13
                    dtpRegdate.Value = dr("regdate")
                    ' Years are counted inclusively by calendar year: registered in 2019 and
                    ' viewed in 2024 gives 6.
                    txtUserYear.Text = ((Now.Year - dtpRegdate.Value.Year) + 1).ToString
                    StepNum = 14
                    ' For status '퇴직' the day count runs to enddate, otherwise to now, and both
                    ' ends are counted: regdate March 1 with enddate March 10 gives 10.
                    If dr("status") = "퇴직" Then
                        dtpEnddate.Value = dr("enddate")
                        txtUserDay.Text = (DateDiff(DateInterval.Day, dtpRegdate.Value, dtpEnddate.Value) + 1).ToString
                    Else
                        txtUserDay.Text = (DateDiff(DateInterval.Day, dtpRegdate.Value, Now) + 1).ToString
                    End If
                    StepNum = 15
                    txtPriceBase.Text = NPASS.FormatComma(dr("p_base"))
                    txtPriceAdd1.Text = NPASS.FormatComma(dr("p_add1"))
                    txtPriceAdd2.Text = NPASS.FormatComma(dr("p_add2"))
                    txtPriceAdd3.Text = NPASS.FormatComma(dr("p_add3"))
                    txtPriceAdd4.Text = NPASS.FormatComma(dr("p_add4"))
                    txtPriceAdd5.Text = NPASS.FormatComma(dr("p_add5"))
                    StepNum = 16
                    cboPriceBank.Text = dr("p_bank")
                    txtPriceAcount.Text = dr("p_acount")
                    StepNum = 17
                    chkIsLoginAttend.Checked = dr("a_in_check")
                    chkIsLogoutHome.Checked = dr("a_out_check")
                    StepNum = 18
                    txtSecretMemo.Text = dr("SecretMemo")
                    chkSubjectAll.Checked = dr("AllSubjectTF")
                Loop
            End If
            dr.Close()

            StepNum = 19
            ' Every subject is unchecked first, undoing Load's default, and then only the codes
            ' stored for this user are checked again. Codes for subjects not in the active list
            ' have no item to check.
            For Each item As ListViewItem In lvSubject.Items
                item.Checked = False
            Next

            StepNum = 20
            cmdSQL.CommandText = "SELECT SubjectPermissionCode FROM Users A JOIN Users_SubjectPermission B ON A.id=B.UserID " _
                                & "WHERE A.id=@UserID "
            With cmdSQL.Parameters
                .Clear()
                ' @AdminCode is added here because the outside-login count below reuses this same
                ' parameter set.
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                .Add("@UserID", SqlDbType.VarChar).Value = txtID.Text
            End With

            StepNum = 21
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    StepNum = 22
                    For Each item As ListViewItem In lvSubject.Items
                        If CInt(dr("SubjectPermissionCode")) = CInt(item.SubItems(4).Text) Then
                            item.Checked = True
                        End If
                    Next
                    StepNum = 23
                Loop
            End If
            dr.Close()

            StepNum = 24
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Velsaza..Users_OutLogin WHERE AdminCode=@AdminCode AND UserID=@UserID "
            ' The box reflects whether a Users_OutLogin row exists for this academy and user;
            ' btnOK_Click inserts or deletes that row to match the box.
            If cmdSQL.ExecuteScalar > 0 Then
                chkUserOutLogin.Checked = True
            Else
                chkUserOutLogin.Checked = False
            End If
            StepNum = 25

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message & "//" & CStr(StepNum), ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' The photo is loaded in its own Try after the connection is closed, so a photo error does
        ' not affect the fields already filled.
        Try
            Me.picMemberPhoto.Image = MEMBERSTATUS.ReturnUserPhoto(UserId)
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' Counts timetable entries, subjects and active student subjects for the teacher name, plus,
    ''' for the month of dtpAction, attendance results, supplementary lessons and counsels. It then
    ''' combines them into txtUserSum. It relies on txtName and txtUserYear already being filled by
    ''' GetMemberInfo.
    ''' </summary>
    Private Sub ReturnActionInfo()
        Try
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()

            cmdSQL.CommandText = "SELECT COUNT(*) FROM Subject_Timetable WHERE d_teacher=@teacher "

            ' The three parameters are set once before the first ExecuteScalar, and every later
            ' query reuses them.
            With cmdSQL.Parameters
                .Clear()
                .Add("@id", SqlDbType.VarChar).Value = UserId
                .Add("@teacher", SqlDbType.VarChar).Value = txtName.Text
                .Add("@actdate", SqlDbType.DateTime).Value = dtpAction.Value
            End With

            txtUserPrice1.Text = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Subject WHERE teacher=@teacher "

            txtUserPrice2.Text = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Member_Subject WHERE teacher=@teacher AND status='정상' "

            txtUserPrice3.Text = cmdSQL.ExecuteScalar
            ' CONVERT style 120 gives yyyy-mm-dd hh:mi:ss, so the first 7 characters compare year
            ' and month only: an attend of 2024-05-17 matches an @actdate of 2024-05-02 as
            ' '2024-05'.
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Users_Attend WHERE id=@id AND attendresult='출근' AND CONVERT(CHAR(7), attend, 120)=CONVERT(CHAR(7), @actdate, 120)"

            txtUserAttend1.Text = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Users_Attend WHERE id=@id AND attendresult='지각' AND CONVERT(CHAR(7), attend, 120)=CONVERT(CHAR(7), @actdate, 120)"

            txtUserAttend2.Text = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Users_Attend WHERE id=@id AND attendresult='조퇴' AND CONVERT(CHAR(7), attend, 120)=CONVERT(CHAR(7), @actdate, 120)"

            txtUserAttend3.Text = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT COUNT(*) FROM SupLesson WHERE supdiv='보강' AND teacher=@teacher AND CONVERT(CHAR(7), supdate, 120)=CONVERT(CHAR(7), @actdate, 120)"

            txtUserLesson1.Text = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT COUNT(*) FROM SupLesson WHERE supdiv='과제' AND teacher=@teacher AND CONVERT(CHAR(7), supdate, 120)=CONVERT(CHAR(7), @actdate, 120)"

            txtUserLesson2.Text = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT COUNT(*) FROM Member_Counsel WHERE c_teacher=@teacher AND CONVERT(CHAR(7), regdate, 120)=CONVERT(CHAR(7), @actdate, 120)"

            txtUserLesson3.Text = cmdSQL.ExecuteScalar
            ' The score adds the years, the three counts, the three lesson counts and the '출근'
            ' count, then subtracts the '지각' and '조퇴' counts. For example 3+2+1+10+1+0+2+20-1-0
            ' gives 38. Any box that is not numeric makes CType throw, and the error is reported.
            txtUserSum.Text = CType(txtUserYear.Text, Integer) + _
                              CType(txtUserPrice1.Text, Integer) + _
                              CType(txtUserPrice2.Text, Integer) + _
                              CType(txtUserPrice3.Text, Integer) + _
                              CType(txtUserLesson1.Text, Integer) + _
                              CType(txtUserLesson2.Text, Integer) + _
                              CType(txtUserLesson3.Text, Integer) + _
                              CType(txtUserAttend1.Text, Integer) - _
                              CType(txtUserAttend2.Text, Integer) - _
                              CType(txtUserAttend3.Text, Integer)

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the user's Users_Timetable row into the seven day checkboxes and their start and end
    ''' pickers, the same columns btnOK_Click inserts. With no row the controls keep their defaults.
    ''' A NULL flag or time throws, and StepNum 3 to 11 tells which day or group failed.
    ''' </summary>
    Private Sub ReturnAttendInfo()
        Dim StepNum As Integer = 0
        Try
            strConn.Open()

            cmdSQL.CommandText = "SELECT WeekSun, StartSun, EndSun, WeekMon, StartMon, EndMon, WeekTue, StartTue, EndTue, " _
                                & "WeekWed, StartWed, EndWed, WeekThu, StartThu, EndThu, WeekFri, StartFri, EndFri, " _
                                & "WeekSat, StartSat, EndSat FROM Users_Timetable WHERE id=@id "
            StepNum = 1
            With cmdSQL.Parameters
                .Clear()
                .Add("@id", SqlDbType.VarChar).Value = UserId
            End With

            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                StepNum = 2
                Do While dr.Read
                    StepNum = 3
                    chkSun.Checked = dr("WeekSun")
                    StepNum = 4
                    chkMon.Checked = dr("WeekMon")
                    StepNum = 5
                    chkTue.Checked = dr("WeekTue")
                    StepNum = 6
                    chkWed.Checked = dr("WeekWed")
                    StepNum = 7
                    chkThu.Checked = dr("WeekThu")
                    StepNum = 8
                    chkFri.Checked = dr("WeekFri")
                    StepNum = 9
                    chkSat.Checked = dr("WeekSat")

                    StepNum = 10
                    dtpSunStart.Value = dr("StartSun")
                    dtpMonStart.Value = dr("StartMon")
                    dtpTueStart.Value = dr("StartTue")
                    dtpWedStart.Value = dr("StartWed")
                    dtpThuStart.Value = dr("StartThu")
                    dtpFriStart.Value = dr("StartFri")
                    dtpSatStart.Value = dr("StartSat")
                    StepNum = 11
                    dtpSunEnd.Value = dr("EndSun")
                    dtpMonEnd.Value = dr("EndMon")
                    dtpTueEnd.Value = dr("EndTue")
                    dtpWedEnd.Value = dr("EndWed")
                    dtpThuEnd.Value = dr("EndThu")
                    dtpFriEnd.Value = dr("EndFri")
                    dtpSatEnd.Value = dr("EndSat")
                    StepNum = 12
                Loop
            End If
            dr.Close()

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message & "//" & CStr(StepNum), ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Any mouse movement over the form sets VARS.LOCK_CURRENT_MINUTES back to 0.
    ''' </summary>
    Private Sub HookingInit(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        VARS.LOCK_CURRENT_MINUTES = 0
    End Sub
End Class
