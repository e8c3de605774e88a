' Collects a student's data in a detailed or a simple layout, checks it and saves it through the
' shared connection strConn and command cmdSQL. btnOK_Click reads only the controls of the visible
' layout, chosen by FormSimpleDetail. When ActionCode is 0 it generates MemberCode and then passes
' every field to CallMemberRegisterData. If that save succeeds, it copies family rows, inserts the
' checked subjects (simple layout only) and reassigns pending photo rows. ChangeForm copies values
' between the two layouts, so switching never loses what was typed. The card dialog and the
' address page fill Educard, Realcard and the address boxes, which the save reads later.
Imports NControlLibrary

Partial Public Class frmMemberRegister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every check runs before the connection opens, so an Exit Sub there has nothing to close; an
    ''' Exit Sub inside the Try still reaches the Finally that closes strConn.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sTmpName As String = ""
        Dim sTmpSex As String = ""
        Dim sTmpBirthDay As String = ""
        Dim sTmpBirthYear As Integer = 0
        Dim sTmpLunar As String = ""
        Dim sTmpMobile1 As String = ""
        Dim sTmpMobile2 As String = ""
        Dim sTmpStudent As String = ""
        Dim sTmpSchoolname As String = ""
        Dim sTmpGrade As String = ""
        Dim sTmpMemo As String = ""
        Dim nMobile2Div As String
        Dim bTmpCode As Boolean = False
        Dim bTmpEhalf As Boolean = False

        ' Runs the ID box's leave handler before anything is read, as it would have run had focus
        ' moved off that box.
        txtJumin_Leave(sender, e)

        ' False means the detailed panel is showing; each branch checks only the controls of its
        ' own layout.
        If FormSimpleDetail = False Then
            '------------------------------------------------------------------------
            '자세히 보기의 경우
            '------------------------------------------------------------------------

            If Me.txtName.Text.Length = 0 Then
                MsgBox("학생명을 입력하세요.", MsgBoxStyle.Exclamation)
                Me.txtName.Focus()
                Exit Sub
            End If

            ' The placeholder entry of the reason box is cleared here, so it reaches the save as
            ' an empty string.
            If cboReason.Text = "미입력" Then cboReason.Text = ""

            ' The prefix is checked only when both later parts are filled in. Prefixes 010, 011
            ' and 016 to 019 pass silently; any other, such as 02, asks for confirmation, and No
            ' focuses the prefix box and stops the save.
            If txtMobile2.Text.Length > 0 And txtMobile3.Text.Length > 0 Then
                Select Case cboMobile1.Text
                    Case "010", "011", "016", "017", "018", "019"
                    Case Else
                        If MsgBox("학생 휴대폰 번호의 앞 3자리가 휴대폰 식별자가 아닙니다.그래도 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then cboMobile1.Focus() : Exit Sub
                End Select
            End If
            ' Same prefix check for the parent's number, which the duplicate test below also uses.
            If txtPMobile2.Text.Length > 0 And txtPMobile3.Text.Length > 0 Then
                Select Case cboPMobile1.Text
                    Case "010", "011", "016", "017", "018", "019"
                    Case Else
                        If MsgBox("학부모 휴대폰 번호의 앞 3자리가 휴대폰 식별자가 아닙니다.그래도 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then cboPMobile1.Focus() : Exit Sub
                End Select
            End If
        Else
            '------------------------------------------------------------------------
            '간단히 보기의 경우
            '------------------------------------------------------------------------
            If Me.txtSimpleName.Text.Length = 0 Then
                MsgBox("학생명을 입력하세요.", MsgBoxStyle.Exclamation)
                Me.txtSimpleName.Focus()
                Exit Sub
            End If

            ' With nothing checked, Yes continues and the memo status later becomes the
            ' unregistered one (see the simple branch below).
            If lvSubject.CheckedItems.Count = 0 Then
                If MsgBox("수강과목을 선택하지 않았습니다." & vbNewLine & "미등록 수강생으로 등록됩니다. 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            ' Same student prefix check as the detailed layout, on the simple layout's boxes.
            If txtSimpleMobile2.Text.Length > 0 And txtSimpleMobile3.Text.Length > 0 Then
                Select Case cboSimpleMobile1.Text
                    Case "010", "011", "016", "017", "018", "019"
                    Case Else
                        If MsgBox("학생 휴대폰 번호의 앞 3자리가 휴대폰 식별자가 아닙니다.그래도 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then cboSimpleMobile1.Focus() : Exit Sub
                End Select
            End If
            ' Parent number check on the simple layout's second set of mobile boxes.
            If txtSimpleMobile22.Text.Length > 0 And txtSimpleMobile23.Text.Length > 0 Then
                Select Case cboSimpleMobile21.Text
                    Case "010", "011", "016", "017", "018", "019"
                    Case Else
                        If MsgBox("학부모 휴대폰 번호의 앞 3자리가 휴대폰 식별자가 아닙니다.그래도 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then cboSimpleMobile21.Focus() : Exit Sub
                End Select
            End If
        End If

        Try

            ' The cursor and connection set here are undone in the outer Finally on every path.
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            ' 0 is the new-student path; any other value keeps the existing MemberCode and later
            ' saves with bTmpEhalf True.
            If ActionCode = 0 Then
                '======================================================================================
                '수강생 코드 생성
                '======================================================================================
                '학생명과 학부모 휴대폰 번호 중복 체크
                If CStr(IIf(FormSimpleDetail = False, cboPMobile1.Text & "-" & txtPMobile2.Text & "-" & txtPMobile3.Text, cboSimpleMobile21.Text & "-" & txtSimpleMobile22.Text & "-" & txtSimpleMobile23.Text)).Length > 6 Then
                    ' Runs only when the joined parent number is longer than 6 characters. The
                    ' prefix and two dashes alone give 5 ("010--"), so digits must have been
                    ' typed; "010-12-3" has length 8 and is checked.
                    cmdSQL.CommandType = CommandType.Text
                    ' ISNULL(MAX(Code), '') returns the highest matching code, or an empty string
                    ' when no row matches, so ExecuteScalar never gives DBNull and the Length test
                    ' below works.
                    cmdSQL.CommandText = "SELECT ISNULL(MAX(Code), '') FROM Member WHERE Name=@Name AND Mobile2=@Mobile2 "
                    With cmdSQL.Parameters
                        .Clear()
                        If FormSimpleDetail = False Then
                            .Add("@Name", SqlDbType.VarChar).Value = txtName.Text
                            .Add("@Mobile2", SqlDbType.VarChar).Value = cboPMobile1.Text & "-" & txtPMobile2.Text & "-" & txtPMobile3.Text
                        Else
                            .Add("@Name", SqlDbType.VarChar).Value = txtSimpleName.Text
                            .Add("@Mobile2", SqlDbType.VarChar).Value = cboSimpleMobile21.Text & "-" & txtSimpleMobile22.Text & "-" & txtSimpleMobile23.Text
                        End If
                    End With
                    ' A found code is only shown in the prompt. On Yes it is replaced by
                    ' GenerateMemberCode, so the duplicate's code is never reused. On No it is
                    ' cleared before leaving.
                    MemberCode = cmdSQL.ExecuteScalar
                    If MemberCode.Length > 0 Then
                        If MsgBox("학생명과 학부모휴대폰 번호가 일치하는 학생(" & MemberCode & ") 이 있습니다." & vbNewLine & "계속 하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                            MemberCode = ""
                            Exit Sub
                        End If
                    End If
                End If

                '표준 수강생 코드 생성
                MemberCode = GenerateMemberCode()
            End If
            ' "-1" is the failure value from code generation; it is reported with ActionCode and
            ' the save stops. The test also runs for edits.
            If MemberCode = "-1" Then
                Call ErrorReports(Me.Text, MemberCode & "//" & ActionCode, "MemberCode 오류") : Exit Sub
            End If

            ' All locals are reset on each call before being filled from the visible layout.
            sTmpName = ""
            sTmpMemo = ""
            sTmpSex = ""
            sTmpBirthYear = 0
            sTmpBirthDay = ""
            sTmpLunar = ""
            sTmpMobile1 = ""
            sTmpMobile2 = ""
            ' The parent number's division code comes from cboMobile2Div in both layouts.
            nMobile2Div = fnComboCodeData(cboMobile2Div)
            sTmpStudent = ""
            sTmpSchoolname = ""
            sTmpGrade = ""
            bTmpEhalf = False
            bTmpCode = False

            If FormSimpleDetail = False Then
                sTmpName = txtName.Text
                ' The detailed layout always stores the unregistered status; subjects are inserted
                ' only on the simple layout path below.
                sTmpMemo = "미등록"
                sTmpSex = cboSex.Text
                ' The first two year entries are treated as no year and give 0; from index 2 on,
                ' the combo text is converted to Integer.
                If cboBirthYear.SelectedIndex > 1 Then
                    sTmpBirthYear = cboBirthYear.Text
                Else
                    sTmpBirthYear = 0
                End If
                ' Stored as month/day with spaces trimmed, so two empty boxes give "/".
                sTmpBirthDay = txtBirthMonth.Text.Trim & "/" & txtBirthDay.Text.Trim
                sTmpLunar = cboLunar.Text
                sTmpMobile1 = cboMobile1.Text & "-" & txtMobile2.Text & "-" & txtMobile3.Text
                sTmpMobile2 = cboPMobile1.Text & "-" & txtPMobile2.Text & "-" & txtPMobile3.Text
                sTmpStudent = cboStudentDiv.Text
                sTmpSchoolname = cboSchoolName.Text
                ' An empty grade gives -1; otherwise the stored value is the index minus one, so
                ' index 3 gives 2. The string is turned back into a number with CInt in the save
                ' call.
                If cboSchoolGrade.Text = "" Then
                    sTmpGrade = -1
                Else
                    sTmpGrade = cboSchoolGrade.SelectedIndex - 1
                End If
            Else
                sTmpName = txtSimpleName.Text
                ' Here the status depends on whether any subject is checked, matching the prompt
                ' shown during validation.
                If lvSubject.CheckedItems.Count > 0 Then
                    sTmpMemo = "정상"
                Else
                    sTmpMemo = "미등록"
                End If
                sTmpSex = cboSimpleSex.Text
                If cboSimpleBirthYear.SelectedIndex > 1 Then
                    sTmpBirthYear = cboSimpleBirthYear.Text
                Else
                    sTmpBirthYear = 0
                End If
                sTmpBirthDay = txtSimpleBirthMonth.Text.Trim & "/" & txtSimpleBirthDay.Text.Trim
                sTmpLunar = cboSimpleLunar.Text
                sTmpMobile1 = cboSimpleMobile1.Text & "-" & txtSimpleMobile2.Text & "-" & txtSimpleMobile3.Text
                sTmpMobile2 = cboSimpleMobile21.Text & "-" & txtSimpleMobile22.Text & "-" & txtSimpleMobile23.Text
                sTmpStudent = cboSimpleStudent.Text
                sTmpSchoolname = cboSimpleSchoolname.Text
                If cboSimpleGrade.Text = "" Then
                    sTmpGrade = -1
                Else
                    sTmpGrade = cboSimpleGrade.SelectedIndex - 1
                End If
            End If

            ' The last argument of the save tells it whether this is an edit: False for a new
            ' student, True otherwise.
            If ActionCode = 0 Then
                bTmpEhalf = False
            Else
                bTmpEhalf = True
            End If

            '학생 기본정보 저장
            bTmpCode = CallMemberRegisterData(MemberCode, sTmpMemo, sTmpName, txtJumin.Text.Trim _
                                      , txtNickname.Text _
                                      , sTmpSex, sTmpBirthYear, sTmpBirthDay, sTmpLunar _
                                      , cboTel1.Text & "-" & txtTel2.Text & "-" & txtTel3.Text _
                                      , sTmpMobile1, sTmpMobile2, nMobile2Div, txtJobDiv.Text, sTmpStudent, sTmpSchoolname, CInt(sTmpGrade) _
                                      , cboGraduate.Text, Educard, Realcard, cboLevel.Text, txtEmail.Text, txtZip.Text, txtAddress1.Text _
                                      , txtAddress2.Text, txtMemo.Text, cboReason.Text, dtpRegdate.Value _
                                      , txtEtc1.Text, txtEtc2.Text, txtEtc3.Text, bTmpEhalf)
            ' The save call also takes the phone number from the detailed boxes and the Educard
            ' and Realcard fields set by the card dialog; everything below runs only when it
            ' returns True.
            If bTmpCode Then
                ' With a FamilyCode set, every Member_Family row of that code is copied under
                ' MemberCode in one INSERT ... SELECT. This runs for both new students and edits.
                If FamilyCode.Length > 0 Then
                    '가족 정보 등록
                    cmdSQL.CommandType = CommandType.Text
                    cmdSQL.CommandText = "INSERT INTO Member_Family(Code, f_name, f_jumin, f_realation, f_birthday, f_lunar, f_sex, f_mobile, f_jobdiv, f_job, f_grade, f_email, f_memo) SELECT @Code, f_name, f_jumin, f_realation, f_birthday, f_lunar, f_sex, f_mobile, f_jobdiv, f_job, f_grade, f_email, f_memo FROM Member_Family WHERE Code=@FamilyCode "
                    With cmdSQL.Parameters
                        .Clear()
                        .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                        .Add("@FamilyCode", SqlDbType.VarChar).Value = FamilyCode

                    End With
                    cmdSQL.ExecuteNonQuery()
                End If

                '수강과목 등록
                If FormSimpleDetail = True Then
                    ' The parameters are created once with defaults; the loop overwrites the
                    ' per-subject values and executes once per checked row. Status is always the
                    ' normal one and SubjectMemo is an empty literal.
                    cmdSQL.CommandType = CommandType.Text
                    cmdSQL.CommandText = "INSERT INTO Member_Subject(code, status, subject, price, pricenum, teacher, class, uncollect, paydate, s_group, IsAutoPay, pricediv, SubjectMemo) VALUES(@code, @status, @subject, @price, @pricenum, @teacher, @class, @uncollect, @paydate, @s_group, @IsAutoPay, @pricediv, '') "
                    With cmdSQL.Parameters
                        .Clear()
                        .Add("@code", SqlDbType.VarChar).Value = MemberCode
                        .Add("@subject", SqlDbType.VarChar).Value = ""
                        .Add("@status", SqlDbType.VarChar).Value = "정상"
                        .Add("@price", SqlDbType.Int).Value = 0
                        .Add("@pricenum", SqlDbType.Int).Value = 0
                        .Add("@pricediv", SqlDbType.Bit).Value = False
                        .Add("@teacher", SqlDbType.VarChar).Value = ""
                        .Add("@class", SqlDbType.VarChar).Value = ""
                        .Add("@uncollect", SqlDbType.Int).Value = 0
                        .Add("@paydate", SqlDbType.DateTime).Value = dtpSimplePaydate.Value
                        .Add("@s_group", SqlDbType.VarChar).Value = ""
                        .Add("@IsAutoPay", SqlDbType.Bit).Value = False
                    End With
                    Dim item As ListViewItem
                    For Each item In lvSubject.CheckedItems
                        ' Column layout of each list row: 0 subject, 1 class, 2 teacher, 3 price,
                        ' 4 price division flag, 5 group, 7 auto-pay flag; column 6 is not read
                        ' here.
                        cmdSQL.Parameters.Item("@subject").Value = item.SubItems(0).Text
                        cmdSQL.Parameters.Item("@price").Value = NPASS.FormatInteger(item.SubItems(3).Text)
                        cmdSQL.Parameters.Item("@teacher").Value = item.SubItems(2).Text
                        cmdSQL.Parameters.Item("@class").Value = item.SubItems(1).Text
                        ' The unpaid amount starts equal to the price only when
                        ' VARS.ACADEMY_VERSION matches the named edition; otherwise it is 0.
                        cmdSQL.Parameters.Item("@uncollect").Value = IIf(VARS.ACADEMY_VERSION = "에듀그램", NPASS.FormatInteger(NPASS.FormatInteger(item.SubItems(3).Text)), 0)
                        ' A price division text equal to 1 gives True; any other number gives
                        ' False.
                        cmdSQL.Parameters.Item("@pricediv").Value = IIf(item.SubItems(4).Text = 1, True, False)
                        cmdSQL.Parameters.Item("@s_group").Value = item.SubItems(5).Text
                        cmdSQL.Parameters.Item("@IsAutoPay").Value = IIf(item.SubItems(7).Text = 1, True, False)
                        cmdSQL.ExecuteNonQuery()
                    Next
                    ' A timetable entry is made only for the first checked subject. It has its own
                    ' Try, so a failure there is reported without undoing the subject rows already
                    ' inserted.
                    Try
                        If lvSubject.CheckedItems.Count > 0 Then
                            With New frmTimeTableAdd
                                .MemberCode = MemberCode
                                .SubjectName = lvSubject.CheckedItems(0).SubItems(0).Text
                                .ActionCode = 0
                                .SavebtnOK()
                            End With
                        End If
                    Catch ex As Exception
                        Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                    Finally
                        Me.Cursor = Cursors.Default
                    End Try

                End If

                ' New students only: photo rows already under the new code are deleted first, then
                ' rows held under the placeholder code '-1' are moved to it. Reversing the order
                ' would delete the row just moved.
                If ActionCode = 0 Then
                    '사진 처리
                    Try
                        With cmdSQL.Parameters
                            .Clear()
                            .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                        End With
                        cmdSQL.CommandType = CommandType.Text
                        cmdSQL.CommandText = "DELETE FROM Member_Photo WHERE Code=@Code "
                        cmdSQL.ExecuteNonQuery()
                        cmdSQL.CommandText = "UPDATE Member_Photo SET Code=@Code WHERE Code='-1' "
                        cmdSQL.ExecuteNonQuery()
                    Catch ex As Exception
                        Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                    End Try

                    '신규 수강생 알림
                    Call fnAddWorking("신규 수강생 등록(" & MemberCode & "/" & sTmpName & ")")
                    ' GenerateStatic runs only after a new student is saved, not after an edit.
                    GenerateStatic()
                Else
                    '수강생 수정 알림
                    Call fnAddWorking("수강생 정보 수정(" & MemberCode & "/" & txtName.Text & ")")
                End If
                ' Setting DialogResult closes the form when it was shown with ShowDialog; only
                ' this success path sets it.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                ' On a failed save the form stays open with its values, so the user can retry.
                MsgBox("수강생 정보 입력에 실패하였습니다.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            ' The report adds ActionCode and the layout flag to the message to show which path
            ' failed.
            Call ErrorReports(Me.Text, ex.Message & "//" & ActionCode & "//" & FormSimpleDetail & "//홍길동(07-11-09)", ex.StackTrace)
        Finally
            ' Runs on every path once the Try is entered, including each Exit Sub after the
            ' connection opened.
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Handles the card buttons of both layouts. VARS.TMONEY_CARD picks the dialog, which gets the
    ''' current MemberCode or an empty one for a new student. The dialog's values are read whether
    ''' or not it returned OK.
    ''' </summary>
    Private Sub btnCardModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardModify.Click, btnSimpleCardRegister.Click
        If VARS.TMONEY_CARD = False Then
            With New frmMemberCardModify
                If Me.MemberCode.Length > 0 Then
                    .MemberCode = Me.MemberCode
                    .txtCode.Text = Me.MemberCode
                Else
                    .MemberCode = ""
                    .txtCode.Text = ""
                End If

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                End If


                ' Only an 8-character card number is displayed here; the other dialog accepts any
                ' non-empty one. Educard and Realcard take the dialog's values whatever their
                ' length, and those fields, not the boxes, are what the save uses.
                If .EduCard.Length = 8 Then
                    txtEducard.Text = .EduCard
                    txtSimpleCard.Text = .EduCard
                Else
                    txtEducard.Text = ""
                    txtSimpleCard.Text = ""
                End If
                Educard = .EduCard
                Realcard = .RealCard
            End With
        Else
            With New frmMemberTMoneyCardModify
                If Me.MemberCode.Length > 0 Then
                    .MemberCode = Me.MemberCode
                    .txtCode.Text = Me.MemberCode
                Else
                    .MemberCode = ""
                    .txtCode.Text = ""
                End If

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                End If

                If .EduCard.Length > 0 Then
                    txtEducard.Text = .EduCard
                    txtSimpleCard.Text = .EduCard
                Else
                    txtEducard.Text = ""
                    txtSimpleCard.Text = ""
                End If
                Educard = .EduCard
                Realcard = .RealCard
            End With
        End If
    End Sub

    ''' <summary>
    ''' Loads the address lookup page into the embedded browser; the result is read in
    ''' DocumentCompleted once the page navigates to its end page.
    ''' </summary>
    Private Sub btnSearchZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchZip.Click
        Try
            WebBrowser1.ObjectForScripting = True
            WebBrowser1.Url = New Uri("http://service.example/VelsazaService/Service/DaumAddress.asp")
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Other page loads are ignored. On the end page the ZipCode and Address elements' value
        ' attributes fill the boxes; a missing element throws and is reported.
        If WebBrowser1.Document.Url.AbsolutePath = "/VelsazaService/Service/DaumAddressEnd.asp" Then
            Dim dh As HtmlDocument = WebBrowser1.Document
            Try
                txtZip.Text = dh.GetElementById("ZipCode").GetAttribute("value")
                txtAddress1.Text = dh.GetElementById("Address").GetAttribute("value")
                txtAddress2.Focus()
            Catch ex As Exception
                Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Flips the layout flag, then ChangeForm moves the values and swaps the panels.
    ''' </summary>
    Private Sub btnToSimpleDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToSimpleDetail.Click
        If FormSimpleDetail = False Then
            FormSimpleDetail = True
        Else
            FormSimpleDetail = False
        End If

        ChangeForm()
    End Sub

    ''' <summary>
    ''' The new flag is passed to DBCONN.rk.SetValue under DetailRegister before the panels change.
    ''' </summary>
    Private Sub ChangeForm()
        DBCONN.rk.SetValue("DetailRegister", FormSimpleDetail)
        If FormSimpleDetail = False Then
            '자세히 보기
            Me.Text = "수강생 등록 - 자세히 보기"
            Me.BackColor = Color.White
            Me.pnlDetailForm.Visible = True
            Me.pnlEasyForm.Visible = False

            ' Copies the simple layout's values into the detailed controls, since btnOK_Click
            ' reads only the visible layout. Only fields present in both layouts are copied, and
            ' the card box text is copied without touching Educard.
            txtName.Text = txtSimpleName.Text
            cboSex.Text = cboSimpleSex.Text
            cboBirthYear.Text = cboSimpleBirthYear.Text
            txtBirthMonth.Text = txtSimpleBirthMonth.Text
            txtBirthDay.Text = txtSimpleBirthDay.Text
            cboLunar.Text = cboSimpleLunar.Text
            cboStudentDiv.Text = cboSimpleStudent.Text
            cboSchoolName.Text = cboSimpleSchoolname.Text
            cboSchoolGrade.Text = cboSimpleGrade.Text
            txtEducard.Text = txtSimpleCard.Text
            cboMobile1.Text = cboSimpleMobile1.Text
            txtMobile2.Text = txtSimpleMobile2.Text
            txtMobile3.Text = txtSimpleMobile3.Text
            cboPMobile1.Text = cboSimpleMobile21.Text
            txtPMobile2.Text = txtSimpleMobile22.Text
            txtPMobile3.Text = txtSimpleMobile23.Text

            ' The button caption names the layout it will switch to.
            btnToSimpleDetail.Text = "간단히 <<"
        Else
            '간단히 보기
            Me.Text = "수강생 등록 - 간단히 보기"
            Me.BackColor = Color.FromKnownColor(KnownColor.Control)
            Me.pnlDetailForm.Visible = False
            Me.pnlEasyForm.Visible = True

            ' Reverse copy; detailed-only fields such as phone, email and address keep their
            ' values, and the save still reads them in the simple layout.
            txtSimpleName.Text = txtName.Text
            cboSimpleSex.Text = cboSex.Text
            cboSimpleBirthYear.Text = cboBirthYear.Text
            txtSimpleBirthMonth.Text = txtBirthMonth.Text
            txtSimpleBirthDay.Text = txtBirthDay.Text
            cboSimpleLunar.Text = cboLunar.Text
            cboSimpleStudent.Text = cboStudentDiv.Text
            cboSimpleSchoolname.Text = cboSchoolName.Text
            cboSimpleGrade.Text = cboSchoolGrade.Text
            txtSimpleCard.Text = txtEducard.Text
            cboSimpleMobile1.Text = cboMobile1.Text
            txtSimpleMobile2.Text = txtMobile2.Text
            txtSimpleMobile3.Text = txtMobile3.Text
            cboSimpleMobile21.Text = cboPMobile1.Text
            txtSimpleMobile22.Text = txtPMobile2.Text
            txtSimpleMobile23.Text = txtPMobile3.Text

            btnToSimpleDetail.Text = "자세히 >>"
        End If
    End Sub

End Class
