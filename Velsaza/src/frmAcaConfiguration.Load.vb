' Builds the academy settings window: on load it fills a menu list whose entries depend on the
' user's role, disables buttons by permission level, and reads the academy record and the active
' member count over a database connection. It then copies global settings and registry values into
' the controls. The list holds a numeric menu code in each item's second column, and the selection
' handler reads that code to show one panel and hide the rest. The connection, command and reader
' are shared objects, so the reader must be closed before the count query reuses the command.
' Moving the mouse over the form resets the idle-lock counter.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Drawing.Text
Imports EXCEL = Microsoft.Office.Interop.Excel
Imports Microsoft.Win32


Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in stages, each in its own Try block. iErrCnt is raised as work advances and is
    ''' appended to the error text, so a report shows the last stage reached. A failure in one block
    ''' is reported and the next block still runs.
    ''' </summary>
    Private Sub frmAcaConfiguration_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)
        Me.Size = New Size(872, 616)
        Dim intMemberCnt As Integer
        Dim iErrCnt As Integer = 0

        Try
            Cursor = Cursors.WaitCursor
            iErrCnt = 1
            If IS_ADMIN_USER Then
                ' The first argument is the image index and the sub-item is the menu code that
                ' lvConfig_SelectedIndexChanged switches on. These usually match but need not: the
                ' online item below uses image 11 with code 10.
                lvConfig.Items.Add("학원설정", 0).SubItems.Add("0")
                lvConfig.Items.Add("계약정보", 14).SubItems.Add("14")
                lvConfig.Items.Add("선생님", 1).SubItems.Add("1")
            Else
                ' Non-admin users get no admin-only menu entries, and the groups and buttons they
                ' could otherwise reach through them are disabled or hidden.
                grpPrivacy.Enabled = False
                grpPayDiv.Enabled = False
                btnChangePwd.Visible = False
                btnServiceOver.Visible = False
                btnAutoBanking.Visible = False
            End If

            iErrCnt = 2
            lvConfig.Items.Add("강의실", 2).SubItems.Add("2")
            lvConfig.Items.Add("시험", 3).SubItems.Add("3")
            lvConfig.Items.Add("차량/버스", 4).SubItems.Add("4")
            lvConfig.Items.Add("수업시간", 5).SubItems.Add("5")
            lvConfig.Items.Add("등급", 6).SubItems.Add("6")


            iErrCnt = 3
            If IS_ADMIN_USER Then
                lvConfig.Items.Add("계정/카드", 7).SubItems.Add("7")
                lvConfig.Items.Add("포인트", 8).SubItems.Add("8")
            End If

            iErrCnt = 4
            lvConfig.Items.Add("발신번호", 9).SubItems.Add("9")
            lvConfig.Items.Add("할인설정", 15).SubItems.Add("15")
            fnSetComboPhoneLocal(cboTel1)
            fnSetComboPhoneLocal(cboFax1)
            If IS_ADMIN_USER Then
                lvConfig.Items.Add("온라인연동", 11).SubItems.Add("10")
                lvConfig.Items.Add("출력물", 12).SubItems.Add("12")
                If DACOM_ID.Length > 0 Then
                    lvConfig.Items.Add("현금영수증", 16).SubItems.Add("16")
                End If
            End If

            iErrCnt = 5
            lvConfig.Items.Add("저장메시지", 17).SubItems.Add("17")
            lvConfig.Items.Add("편리기능", 13).SubItems.Add("13")

            ' The two thresholds stack. At level -1 the add, modify and remove buttons are all
            ' disabled. At level 0 only modify, remove and reorder are disabled. At level 1 or
            ' above nothing here is disabled.
            If PERMIT_LEVEL < 0 Then
                btnCardAdd.Enabled = False
                btnLevelAdd.Enabled = False
                btnTimeAdd.Enabled = False
                btnCarAdd.Enabled = False
                btnExampleAdd.Enabled = False
                btnExampleSchoolAdd.Enabled = False
                btnClassAdd.Enabled = False
                btnSavedMessageAdd.Enabled = False
                btnDiscountAdd.Enabled = False
            End If
            If PERMIT_LEVEL < 1 Then
                btnCardModify.Enabled = False
                btnCardRemove.Enabled = False
                btnLevelModify.Enabled = False
                btnLevelRemove.Enabled = False
                btnTimeModify.Enabled = False
                btnTimeRemove.Enabled = False
                btnCarModify.Enabled = False
                btnCarRemove.Enabled = False
                btnExampleModify.Enabled = False
                btnExampleRemove.Enabled = False
                btnExampleSchoolModify.Enabled = False
                btnExampleSchoolRemove.Enabled = False
                btnClassModify.Enabled = False
                btnClassRemove.Enabled = False
                btnSavedMessageModify.Enabled = False
                btnSavedMessageRemove.Enabled = False
                btnSavedMessageOrderUp.Enabled = False
                btnSavedMessageOrderDown.Enabled = False
                btnDiscountModify.Enabled = False
                btnDiscountRemove.Enabled = False
            End If

            iErrCnt = 6
        Catch ex As Exception
            ErrorReports(Me.Text & "Try:1", ex.Message & "//" & iErrCnt, ex.StackTrace)
        Finally
            Cursor = Cursors.Default
        End Try

        ' The outer Try opens the shared connection, and its Finally closes it even when an inner
        ' block has failed. The inner blocks catch their own errors, so a reader failure still
        ' lets the member count run.
        Try
            Cursor = Cursors.WaitCursor

            strConn.Open()

            Try
                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "Velsaza..SP_GET_ACA_INFO_NEW"
                    With .Parameters
                        .Clear()
                        .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                    End With
                    iErrCnt = 7
                    ' The reader stays open on the shared connection until the Finally below
                    ' closes it. The count query reuses cmdSQL, so it can only run after that.
                    dr = .ExecuteReader
                End With

                If dr.HasRows Then
                    While dr.Read
                        ACADEMY_STATUS = dr("Status")
                        txtName.Text = dr("Name")
                        txtID.Text = dr("ID")
                        txtMail.Text = dr("Email")
                        txtMobile.Text = dr("Mobile")

                        iErrCnt = 8
                        txtacademy_name.Text = dr("AcaName")
                        txtPDName.Text = dr("AcaPDName")
                        ' Tel, Fax and PayMasterMobile are expected as three hyphen-separated
                        ' parts, for example "02-123-4567". With fewer than two hyphens, the
                        ' missing parts are taken as empty strings.
                        fnSetComboIdx(cboTel1, dr("Tel").ToString.Split("-")(0))
                        ' The padding guarantees that indexes 1 and 2 exist. Index 0 needs no
                        ' padding because Split always returns at least one element. For example,
                        ' "0311234567" yields part 0 as the whole string and parts 1 and 2 as "".
                        txtTel2.Text = (dr("Tel").ToString & "--").Split("-")(1)
                        txtTel3.Text = (dr("Tel").ToString & "--").Split("-")(2)
                        fnSetComboIdx(cboFax1, dr("Fax").ToString.Split("-")(0))
                        txtFax2.Text = (dr("Fax").ToString & "--").Split("-")(1)
                        txtFax3.Text = (dr("Fax").ToString & "--").Split("-")(2)
                        txtZip.Text = dr("Zip")
                        txtAddress1.Text = dr("Address1")
                        txtAddress2.Text = dr("Address2")
                        txtHomepage.Text = dr("Homepage").ToString

                        iErrCnt = 9
                        txtCompanyTitle.Text = dr("CompanyTitle").ToString
                        txtCompanyName.Text = dr("CompanyName").ToString

                        ' Numbers shorter than 10 characters, or equal to the literal
                        ' "000-00-00000", are shown as blank. For example, "123-45-678" (10
                        ' characters) is kept, while "12345678" is cleared.
                        If (dr("CompanyNum").ToString.Length < 10 Or dr("CompanyNum").ToString = "000-00-00000") Then
                            txtCompanyNum.Text = ""
                        Else
                            txtCompanyNum.Text = dr("CompanyNum").ToString
                        End If

                        txtCompanyCondition.Text = dr("CompanyCondition").ToString
                        txtCompanyItem.Text = dr("CompanyItem").ToString
                        txtCompanyAddress.Text = dr("CompanyAddress").ToString

                        iErrCnt = 10
                        txtPayName.Text = dr("PayMasterName").ToString.Trim
                        txtPayEmail.Text = dr("PayMasterEmail").ToString.Trim
                        ' The mobile prefix is written to the combo's Text rather than its index,
                        ' so a prefix that is not in the list still displays. Every part is
                        ' trimmed, unlike the Tel and Fax parts above.
                        cboPayMobile1.Text = dr("PayMasterMobile").ToString.Split("-")(0).ToString.Trim
                        txtPayMobile2.Text = (dr("PayMasterMobile").ToString & "--").Split("-")(1).ToString.Trim
                        txtPayMobile3.Text = (dr("PayMasterMobile").ToString & "--").Split("-")(2).ToString.Trim

                        iErrCnt = 11
                        ' These columns are converted implicitly to Boolean. A DBNull would throw,
                        ' and the error would be reported with stage 11.
                        chkAdminReport.Checked = dr("AdminReport")
                        chkAdminSmsReport.Checked = dr("AdminSmsReport")

                        iErrCnt = 12
                        ' The stored value is used directly as a list position, so it must fall
                        ' within the combo's item count or the assignment throws.
                        cboPrintReceiptDiv.SelectedIndex = dr("PrintReceiptDiv")

                        ' Both radio buttons are set from the same column so that exactly one of
                        ' them ends up checked.
                        rdoReceiptName1.Checked = dr("ReceiptName")
                        rdoReceiptName2.Checked = Not dr("ReceiptName")
                        txtPrintMent.Text = dr("TextMent").ToString
                        iErrCnt = 13
                        ' MemberLimit and RegDate are form-level values rather than controls.
                        ' MemberLimit is checked below, where -1 means no limit.
                        MemberLimit = dr("MemberLimit").ToString
                        RegDate = dr("RegDate")

                        iErrCnt = 14
                        ' A title is loaded only when it is non-empty. An empty title leaves the
                        ' check box and text box in their designer state.
                        If dr("EtcTitle1").ToString.Length > 0 Then
                            chkEtc1.Checked = True
                            txtEtcTitle1.Text = dr("EtcTitle1")
                        End If
                        If dr("EtcTitle2").ToString.Length > 0 Then
                            chkEtc2.Checked = True

                            txtEtcTitle2.Text = dr("EtcTitle2")
                        End If
                        If dr("EtcTitle3").ToString.Length > 0 Then
                            chkEtc3.Checked = True
                            txtEtcTitle3.Text = dr("EtcTitle3")
                        End If


                        chkOnlineCommTF.Checked = dr("OnlineCommTF")
                        chkUseNoticeTF.Checked = dr("UseNoticeTF")
                        chkUseEventTF.Checked = dr("UseEventTF")
                        chkUseBoardTF.Checked = dr("UseBoardTF")
                        chkUseAttendTF.Checked = dr("UseAttendTF")
                        chkUseScoreTF.Checked = dr("UseScoreTF")
                        chkUseSupLessonTF.Checked = dr("UseSupLessonTF")
                        chkUseHomeworkTF.Checked = dr("UseHomeworkTF")
                        chkUseCounselTF.Checked = dr("UseCounselTF")
                        chkUsePointTF.Checked = dr("UsePointTF")
                        chkUseProgressTF.Checked = dr("UseProgressTF")

                        txtDacomID.Text = dr("DacomID").ToString
                        txtDacomTitle.Text = dr("DacomTitle").ToString
                        txtDacomName.Text = dr("DacomName").ToString
                        txtDacomBNum.Text = dr("BusinessNum").ToString
                        txtDacomDate.Text = dr("DacomDate").ToString

                    End While
                End If

            Catch ex As Exception
                ErrorReports(Me.Text & "Try:2", ex.Message & "//" & iErrCnt, ex.StackTrace)
            Finally
                dr.Close()
            End Try

            Try
                ' A limit of -1 shows the unlimited label and skips the count query entirely.
                If MemberLimit = -1 Then
                    txtMemberLimit.Text = "무제한"
                Else
                    intMemberCnt = 0
                    With cmdSQL
                        .CommandType = CommandType.Text
                        ' Only members whose status is '정상' or '미납' count toward the limit.
                        .CommandText = "SELECT COUNT(*) FROM Member WHERE Status IN ('정상', '미납') "
                        intMemberCnt = .ExecuteScalar
                    End With
                    iErrCnt = 15

                    txtMemberLimit.Text = intMemberCnt & "명 / " & MemberLimit & "명"

                    ' The colour follows the ratio of members to the limit. With a limit of 50, a
                    ' count of 48 is green, 50 is orange, and 53 is red and also shows the help
                    ' label.
                    Select Case intMemberCnt
                        Case Is < MemberLimit
                            txtMemberLimit.ForeColor = Color.Green
                        Case MemberLimit
                            txtMemberLimit.ForeColor = Color.Orange
                        Case Is > MemberLimit
                            lblMemberLimitHelp.Visible = True
                            txtMemberLimit.ForeColor = Color.Red
                    End Select
                    iErrCnt = 16
                End If
            Catch ex As Exception
                ErrorReports(Me.Text & "Try:3", ex.Message & "//" & iErrCnt, ex.StackTrace)
            End Try

        Catch ex As Exception
            ' This catches failures outside the inner blocks, mainly strConn.Open, and reports
            ' them without a stage number.
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' The guest login loses the password, service and auto-banking buttons whatever the role
        ' branch above did.
        If LOGIN_USER_ID = "GUEST" Then
            btnChangePwd.Enabled = False
            btnServiceOver.Enabled = False
            btnAutoBanking.Enabled = False
        End If

        ' These refreshes run outside any Try in this method, after the connection has been
        ' closed, so an exception raised in one of them is not caught here.
        UpdateTeacherGrid()
        UpdateClassGrid()
        UpdateLevelGrid()
        UpdateExampleGrid()
        UpdateExampleSchoolGrid()
        UpdateCarGrid()
        UpdateCreditGrid()
        UpdateMoneyInOutGrid()
        UpdateDiscount()
        UpdateSavedMessage()

        Try
            Cursor = Cursors.WaitCursor

            'Logo Image
            picLogoS.Image = PRINT_LOGO_S
            ' The logo and receipt images come from globals already loaded elsewhere, not from the
            ' academy record read above.
            picLogoL.Image = PRINT_LOGO_L
            iErrCnt = 17
            'Receipt Images
            picReceiptLogo.Image = PRINT_RECEIPT_LOGO_IMAGE
            picReceiptDojang.Image = PRINT_RECEIPT_DOJANG_IMAGE
            iErrCnt = 18
            'EduPoint Score
            chkEpScore100.Checked = IS_SCORE_100
            chkEpScore90.Checked = IS_SCORE_90
            chkEpScore80.Checked = IS_SCORE_80
            chkEpScore70.Checked = IS_SCORE_70
            chkEpScore60.Checked = IS_SCORE_60
            iErrCnt = 19

            txtEpScore100.Text = POINT_SCORE_100
            txtEpScore90.Text = POINT_SCORE_90
            txtEpScore80.Text = POINT_SCORE_80
            txtEpScore70.Text = POINT_SCORE_70
            txtEpScore60.Text = POINT_SCORE_60
            iErrCnt = 20

            'EduPoint Pay
            chkEpPay0.Checked = IS_PAY
            chkEpPayBook.Checked = IS_PAY_BOOK
            chkEpPayTool.Checked = IS_PAY_TOOL
            chkEpPayExam.Checked = IS_PAY_EXAM
            chkEpPayEtc.Checked = IS_PAY_ETC
            iErrCnt = 21

            txtEPPay0.Text = POINT_PAY
            txtEPPayBook.Text = POINT_PAY_BOOK
            txtEPPayTool.Text = POINT_PAY_TOOL
            txtEPPayExam.Text = POINT_PAY_EXAM
            txtEPPayEtc.Text = POINT_PAY_ETC

            txtEPPay0Card.Text = POINT_PAY_CARD
            txtEPPayBookCard.Text = POINT_PAY_BOOK_CARD
            txtEPPayToolCard.Text = POINT_PAY_TOOL_CARD
            txtEPPayExamCard.Text = POINT_PAY_EXAM_CARD
            txtEPPayEtcCard.Text = POINT_PAY_ETC_CARD

            iErrCnt = 22
            'EduPoint Pay Percent
            cboEPPay0.SelectedIndex = IIf(PERCENT_PAY, 1, 0)
            cboEPPayBook.SelectedIndex = IIf(PERCENT_PAY_BOOK, 1, 0)
            cboEPPayTool.SelectedIndex = IIf(PERCENT_PAY_TOOL, 1, 0)
            cboEPPayExam.SelectedIndex = IIf(PERCENT_PAY_EXAM, 1, 0)
            cboEPPayEtc.SelectedIndex = IIf(PERCENT_PAY_ETC, 1, 0)
            iErrCnt = 23
            'Start Config
            chkEPisScore.Checked = IS_SCORE
            chkStartLast.Checked = IS_START_LAST
            chkStartMemberInfo.Checked = IS_START_MEMBER
            chkStartOvercomeList.Checked = IS_START_OVERCOME
            chkStartSchedule.Checked = IS_START_SCHEDULE
            chkStartMemberTable.Checked = IS_START_TABLE
            chkStartJobLog.Checked = IS_START_JOBLOG
            chkStartBoard.Checked = IS_START_BOARD
            iErrCnt = 24
            ' A value missing from the registry key defaults to False.
            chkAutoStart.Checked = CBool(rk.GetValue("IS_AUTO_START", False))
            chkAutoLogin.Checked = CBool(rk.GetValue("IS_AUTO_LOGIN", False))

            iErrCnt = 25
            ' A value of 0 selects the first payment option and parks the day combo at index 24.
            ' Any other value n is a day number shown at index n-1, so day 5 selects index 4.
            If ETC_PAYMENT_MONTHDIV = 0 Then
                rdoPaymentDiv1.Checked = True
                cboPaymentDay.SelectedIndex = 24
            Else
                rdoPaymentDiv2.Checked = True
                cboPaymentDay.SelectedIndex = ETC_PAYMENT_MONTHDIV - 1
            End If

            iErrCnt = 26

            chkIsAutoSmsPC.Checked = IS_AUTO_SMS_PC
            chkAutoSmsEffect.Checked = IS_AUTO_SMS_EFFECT

            chkIsJuminView.Checked = ETC_JUMIN_VIEW
            chkIsBackground.Checked = IS_BACKGROUND_VIEW

            chkIsMemberSumHidden.Checked = IS_MEMBERSUM_HIDDEN

            iErrCnt = 27
            If BACKGROUND_FILENAME.Length = 0 Then
                cboBackgroundDiv.SelectedIndex = 0
            Else
                cboBackgroundDiv.SelectedIndex = 1
                txtBackgroundDiv.Text = BACKGROUND_FILENAME
            End If
            iErrCnt = 28

            ' The two radio buttons read the same registry value: when DetailRegister is True,
            ' rdoMemberSimple is checked and rdoMemberDetail is not.
            rdoMemberDetail.Checked = Not CBool(rk.GetValue("DetailRegister", False))
            rdoMemberSimple.Checked = CBool(rk.GetValue("DetailRegister", False))
            chkRegfnfnAddWorking.Checked = CBool(rk.GetValue("RegfnfnAddWorking", True))

            iErrCnt = 29

            iErrCnt = 30
            chkLockWindow.Checked = IS_LOCK_WINDOW
            chkAutoLogout.Checked = IS_AUTO_LOGOUT
            ' The lock time is written as combo text, so a minute value that is not in the list
            ' still displays.
            cboLockMinutes.Text = LOCK_LIMIT_MINUTES
            chkCheckPwdStatic.Checked = CHECK_PWD_STATIC
            chkCheckPwdTool.Checked = CHECK_PWD_TOOL
            iErrCnt = 31

            If IS_AUTO_BANKING Then
                btnAutoBanking.Text = "자동이체 변경"
            End If

            ' An academy whose status is "Q" (read from the record above) has the same three
            ' buttons disabled as the guest login.
            If ACADEMY_STATUS = "Q" Then
                btnChangePwd.Enabled = False
                btnServiceOver.Enabled = False
                btnAutoBanking.Enabled = False
            End If
            iErrCnt = 32

            ' IS_CID is used directly as a list position.
            cboIsCID.SelectedIndex = IS_CID
            txtCIDServerIP.Text = SERVER_IP
            chkAutoServerIpTF.Checked = AUTO_SERVER_IP_TF
            iErrCnt = 33

            ' These call flags map True to index 0 and False to index 1, the reverse of the
            ' percent combos above.
            cboCallStudent.SelectedIndex = IIf(NEW_CALL_STUDENT, 0, 1)
            cboCallUnknown.SelectedIndex = IIf(NEW_CALL_UNKNOWN, 0, 1)
            cboCallAdd.SelectedIndex = NEW_CALL_ADD

            cboATTStudent.SelectedIndex = NEW_ATT_STUDENT
            iErrCnt = 34

            cboPhotoView.SelectedIndex = ETC_PHOTO_VIEW
            iErrCnt = 36

            ' A registry value of 0 means the option is off. Any n greater than 0 checks the box
            ' and selects index n-1, so 3 selects index 2. The value is read a second time to
            ' compute the index.
            If rk.GetValue("AutoMemberRemove", 0) = 0 Then
                chkAutoMemberRemove.Checked = False
                cboAutoMemberRemove.SelectedIndex = 0
            Else
                chkAutoMemberRemove.Checked = True
                cboAutoMemberRemove.SelectedIndex = rk.GetValue("AutoMemberRemove", 0) - 1
            End If
            iErrCnt = 37
            chkPrintReceiptDiv1.Checked = PRINT_RECEIPT_DIV1
            chkPrintReceiptDiv2.Checked = PRINT_RECEIPT_DIV2

        Catch ex As Exception
            ' Unlike the other handlers, this report does not append iErrCnt, so the stage reached
            ' is not recorded.
            ErrorReports(Me.Text & "Try:4", ex.Message, ex.StackTrace)
        Finally
            Cursor = Cursors.Default
        End Try

        ' Selecting the item raises SelectedIndexChanged, which shows the matching panel.
        ' DisplayIndex is a list position, and the list length depends on role and DACOM_ID, so an
        ' out-of-range value throws out of Load because this line is outside any Try.
        lvConfig.Items(DisplayIndex).Selected = True
        lvTimediv.Items(0).Selected = True

    End Sub

    ''' <summary>
    ''' Any mouse movement over the form's own surface resets the idle-lock counter to zero.
    ''' Movement over child controls does not raise the form's MouseMove.
    ''' </summary>
    Private Sub HookingInit(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        LOCK_CURRENT_MINUTES = 0
    End Sub

    ''' <summary>
    ''' The event also fires when the current selection is cleared, with nothing selected, so that
    ''' case exits before any panel is hidden.
    ''' </summary>
    Private Sub lvConfig_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvConfig.SelectedIndexChanged
        If lvConfig.SelectedItems.Count = 0 Then Exit Sub

        Try
            ' The code comes from the sub-item text, not from the item's position or image index.
            CurrentMenuIndex = CInt(lvConfig.SelectedItems(0).SubItems(1).Text)

            pnlConfig0.Visible = False
            pnlConfig1.Visible = False
            pnlConfig2.Visible = False
            pnlConfig3.Visible = False
            pnlConfig4.Visible = False
            pnlConfig5.Visible = False
            pnlConfig6.Visible = False
            pnlConfig7.Visible = False
            ' Panel 8 is shown directly for code 7 here, which is why Case 7 below has an empty
            ' body. Every other panel starts hidden, and the Select shows only the one matching
            ' the code.
            pnlConfig8.Visible = (CInt(lvConfig.SelectedItems(0).SubItems(1).Text) = 7) 'CurrentMenuIndex --- 7
            pnlConfig9.Visible = False
            pnlConfig10.Visible = False
            pnlConfig11.Visible = False
            pnlConfig13.Visible = False
            pnlConfig14.Visible = False
            pnlConfig15.Visible = False
            pnlConfig16.Visible = False
            pnlConfig17.Visible = False


            Select Case CurrentMenuIndex
                Case 0
                    pnlConfig0.Visible = True
                Case 14
                    pnlConfig1.Visible = True
                Case 1
                    pnlConfig2.Visible = True
                Case 2
                    pnlConfig3.Visible = True
                Case 3
                    pnlConfig4.Visible = True
                Case 4
                    pnlConfig5.Visible = True
                Case 5
                    pnlConfig6.Visible = True
                Case 6
                    pnlConfig7.Visible = True
                Case 7
                Case 8
                    pnlConfig9.Visible = True
                Case 9
                    pnlConfig10.Visible = True
                Case 10
                    pnlConfig11.Visible = True
                Case 12
                    pnlConfig13.Visible = True
                Case 13
                    pnlConfig14.Visible = True
                Case 15
                    pnlConfig15.Visible = True
                Case 16
                    pnlConfig16.Visible = True
                Case 17
                    pnlConfig17.Visible = True
                Case Else
                    ' A code with no matching panel, such as 11, is reported and leaves all panels
                    ' hidden. Any exception in this handler is swallowed by the empty Catch below.
                    fnErrorReports(Text, "리스트오류", CurrentMenuIndex)
            End Select
        Catch ex As Exception
        End Try
    End Sub

End Class
