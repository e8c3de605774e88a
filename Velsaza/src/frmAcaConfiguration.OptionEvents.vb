Imports System.Data.SqlClient
Imports Suprema
Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only index 1 acts. A field value above 50 is cut to 50 in both the cash and card boxes, so
    ''' "75" becomes 50. Any value of 50 or less, including an empty box where Val gives 0, is
    ''' replaced by the POINT_PAY and POINT_PAY_CARD values. Any other index leaves both boxes as
    ''' they are.
    ''' </summary>
    Private Sub cboEPPay0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEPPay0.SelectedIndexChanged
        If cboEPPay0.SelectedIndex = 1 Then
            If Val(txtEPPay0.Text) > 50 Then
                txtEPPay0.Text = 50
                txtEPPay0Card.Text = 50
            Else
                txtEPPay0.Text = POINT_PAY
                txtEPPay0Card.Text = POINT_PAY_CARD
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as cboEPPay0 for the book boxes: above 50 is cut to 50 in both, otherwise
    ''' POINT_PAY_BOOK and POINT_PAY_BOOK_CARD are loaded.
    ''' </summary>
    Private Sub cboEPPayBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEPPayBook.SelectedIndexChanged
        If cboEPPayBook.SelectedIndex = 1 Then
            If Val(txtEPPayBook.Text) > 50 Then
                txtEPPayBook.Text = 50
                txtEPPayBookCard.Text = 50
            Else
                txtEPPayBook.Text = POINT_PAY_BOOK
                txtEPPayBookCard.Text = POINT_PAY_BOOK_CARD
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the tool boxes, falling back to POINT_PAY_TOOL and POINT_PAY_TOOL_CARD when
    ''' the value is 50 or less.
    ''' </summary>
    Private Sub cboEPPayTool_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEPPayTool.SelectedIndexChanged
        If cboEPPayTool.SelectedIndex = 1 Then
            If Val(txtEPPayTool.Text) > 50 Then
                txtEPPayTool.Text = 50
                txtEPPayToolCard.Text = 50
            Else
                txtEPPayTool.Text = POINT_PAY_TOOL
                txtEPPayToolCard.Text = POINT_PAY_TOOL_CARD
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the exam boxes, falling back to POINT_PAY_EXAM and POINT_PAY_EXAM_CARD.
    ''' </summary>
    Private Sub cboEPPayExam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEPPayExam.SelectedIndexChanged
        If cboEPPayExam.SelectedIndex = 1 Then
            If Val(txtEPPayExam.Text) > 50 Then
                txtEPPayExam.Text = 50
                txtEPPayExamCard.Text = 50
            Else
                txtEPPayExam.Text = POINT_PAY_EXAM
                txtEPPayExamCard.Text = POINT_PAY_EXAM_CARD
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the etc boxes, falling back to POINT_PAY_ETC and POINT_PAY_ETC_CARD.
    ''' </summary>
    Private Sub cboEPPayEtc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEPPayEtc.SelectedIndexChanged
        If cboEPPayEtc.SelectedIndex = 1 Then
            If Val(txtEPPayEtc.Text) > 50 Then
                txtEPPayEtc.Text = 50
                txtEPPayEtcCard.Text = 50
            Else
                txtEPPayEtc.Text = POINT_PAY_ETC
                txtEPPayEtcCard.Text = POINT_PAY_ETC_CARD
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the whole caller-ID group on or off together. Index 0 disables it and says caller ID
    ''' is not used. Index 1 enables it and asks for the IP of the computer the CID device is
    ''' attached to. Other indexes change nothing.
    ''' </summary>
    Private Sub cboIsCID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIsCID.SelectedIndexChanged
        Select Case cboIsCID.SelectedIndex

            ' Both cases set the same list of controls, so a control added to the group must be
            ' set in both branches.
            Case 0

                lblCIDServerIP.Text = "장치 IP 주소:"
                lblCIDServerIP.Enabled = False
                lblCIDHelp1.Text = "*발신 번호 표시를 사용하지 않습니다."
                lblCIDHelp2.Text = ""
                txtCIDServerIP.Enabled = False
                lblCallStudent.Enabled = False
                cboCallStudent.Enabled = False
                lblCallUnknown.Enabled = False
                cboCallUnknown.Enabled = False
                cboATTStudent.Enabled = False

                ' chkAutoServerIpTF_CheckedChanged also writes txtCIDServerIP and both IP buttons.
                ' Whichever handler runs last decides their state.
                btnSetIP1.Enabled = False
                btnSetIP2.Enabled = False

            Case 1

                lblCIDServerIP.Text = "장치 IP 주소:"
                lblCIDServerIP.Enabled = True
                lblCIDHelp1.Text = "*발신 번호 표시를 사용합니다."
                lblCIDHelp2.Text = "*CID 장치가 연결된 컴퓨터의 IP주소를 입력하세요."
                txtCIDServerIP.Enabled = True
                lblCallStudent.Enabled = True
                cboCallStudent.Enabled = True
                lblCallUnknown.Enabled = True
                cboCallUnknown.Enabled = True
                cboATTStudent.Enabled = True


                btnSetIP1.Enabled = True
                btnSetIP2.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Opens a help page through late-bound COM automation of Internet Explorer. If the object
    ''' cannot be created or navigation fails, ErrorReports handles it instead of the form throwing.
    ''' </summary>
    Private Sub lblCIDSettingHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCIDSettingHP.Click

        Try
            Dim initURL As String = "http://blog.vendor.example/100035617437"
            Dim res As Object = CreateObject("InternetExplorer.Application")
            res.Navigate2(initURL)
            res.Visible = True
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

   
    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck. So when another radio in the group is
    ''' chosen, this runs with Checked False and enables cboPaymentDay again.
    ''' </summary>
    Private Sub rdoPaymentDiv1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPaymentDiv1.CheckedChanged
        If rdoPaymentDiv1.Checked Then
            cboPaymentDay.Enabled = False
        Else
            cboPaymentDay.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the three background controls together.
    ''' </summary>
    Private Sub chkIsBackground_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsBackground.CheckedChanged
        If chkIsBackground.Checked Then
            cboBackgroundDiv.Enabled = True
            txtBackgroundDiv.Enabled = True
            btnBackgroundFind.Enabled = True
        Else
            cboBackgroundDiv.Enabled = False
            txtBackgroundDiv.Enabled = False
            btnBackgroundFind.Enabled = False
        End If
        ' This call runs after the three controls are set. Its combo-index rule therefore has the
        ' last word for txtBackgroundDiv and btnBackgroundFind.
        Call BackgroundDivSelectChange()
    End Sub

    Private Sub cboBackgroundDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBackgroundDiv.SelectedIndexChanged
        Call BackgroundDivSelectChange()
    End Sub

    ''' <summary>
    ''' Index 0 of cboBackgroundDiv needs no text or file choice, so the text box and find button
    ''' are disabled. Any other index enables them.
    ''' </summary>
    Private Sub BackgroundDivSelectChange()
        If cboBackgroundDiv.SelectedIndex = 0 Then
            txtBackgroundDiv.Enabled = False
            btnBackgroundFind.Enabled = False
        Else
            txtBackgroundDiv.Enabled = True
            btnBackgroundFind.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' When chkStartLast is checked, the start-popup panel is disabled. When it is unchecked, the
    ''' panel is enabled.
    ''' </summary>
    Private Sub chkStartLast_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStartLast.CheckedChanged
        pnStartPopup.Enabled = Not chkStartLast.Checked
    End Sub

    Private Sub chkAutoMemberRemove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoMemberRemove.CheckedChanged
        If chkAutoMemberRemove.Checked Then
            cboAutoMemberRemove.Enabled = True
        Else
            cboAutoMemberRemove.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Automatic SMS settings only apply when this PC sends, so the effect option follows the send
    ''' checkbox.
    ''' </summary>
    Private Sub chkIsAutoSmsPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsAutoSmsPC.CheckedChanged
        If chkIsAutoSmsPC.Checked Then
            chkAutoSmsEffect.Enabled = True
        Else
            chkAutoSmsEffect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A CheckBox toggles Checked before raising Click, so this reads the new state. On check it
    ''' warns that SMS goes out from this PC at the set time, and that other PCs in the academy must
    ''' be unchecked or messages are sent twice.
    ''' </summary>
    Private Sub chkIsAutoSmsPC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsAutoSmsPC.Click
        If chkIsAutoSmsPC.Checked Then
            MsgBox("자동 발신 체크시 지정 시간에 현재 컴퓨터에서 SMS가 전송됩니다." & vbCrLf & "학원내 타 PC에서는 반드시 체크를 해제하여야 SMS가 중복 전송되지 않습니다.", MsgBoxStyle.Exclamation, Nothing)
        Else
            MsgBox("자동 발신 체크 해제시 이 컴퓨터에서는 자동 SMS는 전송되지 않습니다.", MsgBoxStyle.Exclamation, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Screen lock and auto logout exclude each other. Checking one clears the other, which raises
    ''' that box's CheckedChanged and a second LockWinAutoLog call. Unchecking does not cascade.
    ''' </summary>
    Private Sub chkLockWindow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLockWindow.CheckedChanged
        If chkLockWindow.Checked Then
            chkAutoLogout.Checked = False
        End If
        Call LockWinAutoLog()
    End Sub

    Private Sub chkAutoLogout_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoLogout.CheckedChanged
        If chkAutoLogout.Checked Then
            chkLockWindow.Checked = False
        End If
        Call LockWinAutoLog()
    End Sub

    ''' <summary>
    ''' The minutes combo and text box are shared by both options, so they stay enabled while either
    ''' box is checked.
    ''' </summary>
    Private Sub LockWinAutoLog()
        If chkLockWindow.Checked Or chkAutoLogout.Checked Then
            cboLockMinutes.Enabled = True
            txtLock.Enabled = True
        Else
            cboLockMinutes.Enabled = False
            txtLock.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs after the toggle, so the warning that caller information will not be shown appears only
    ''' when the lock is being turned on.
    ''' </summary>
    Private Sub chkLockWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLockWindow.Click
        
        If chkLockWindow.Checked Then
            MsgBox("화면 잠금 설정시 발신자 정보가 표시되지 않습니다.", MsgBoxStyle.Exclamation, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Unchecking also empties the title, so a disabled extra item never keeps a leftover name. The
    ''' same holds for chkEtc2 and chkEtc3 below.
    ''' </summary>
    Private Sub chkEtc1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEtc1.CheckedChanged
        If chkEtc1.Checked Then
            txtEtcTitle1.Enabled = True
        Else
            txtEtcTitle1.Enabled = False
            txtEtcTitle1.Text = ""
        End If
    End Sub

    Private Sub chkEtc2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEtc2.CheckedChanged
        If chkEtc2.Checked Then
            txtEtcTitle2.Enabled = True
        Else
            txtEtcTitle2.Enabled = False
            txtEtcTitle2.Text = ""
        End If
    End Sub

    Private Sub chkEtc3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEtc3.CheckedChanged
        If chkEtc3.Checked Then
            txtEtcTitle3.Enabled = True
        Else
            txtEtcTitle3.Enabled = False
            txtEtcTitle3.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shared KeyPress filter for every pay, card and score box. Setting e.Handled drops the key
    ''' before it reaches the text box. Pasted text does not pass through KeyPress, so the cboEPPay
    ''' handlers still use Val.
    ''' </summary>
    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtEPPayEtc.KeyPress, txtEPPayExam.KeyPress, txtEPPayTool.KeyPress, txtEPPayBook.KeyPress, _
                    txtEPPay0.KeyPress, _
                    txtEpScore60.KeyPress, txtEpScore70.KeyPress, txtEpScore80.KeyPress, txtEpScore90.KeyPress, txtEpScore100.KeyPress, _
                    txtEPPayBookCard.KeyPress, txtEPPayExamCard.KeyPress, txtEPPay0Card.KeyPress, txtEPPayToolCard.KeyPress, txtEPPayEtcCard.KeyPress
        '숫자만 입력되도록
        '숫자와 백스페이스를 제외한 나머지를 바로 처리
        If e.KeyChar = ControlChars.Back Or e.KeyChar = ChrW(127) Then
            '백스페이스와 Del(ChrW(127)) 키는 그대로 입력된다.
        ElseIf Char.IsNumber(e.KeyChar) = False Then
            'e.Handled = True이면 키보드이벤트를 처리하지않는다.
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' On OK from frmServiceOver, the global ACADEMY_STATUS becomes "Q" and the password,
    ''' service-end and auto-banking buttons are disabled. Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub btnServiceOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiceOver.Click
        Try
            Dim frm As New frmServiceOver
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ACADEMY_STATUS = "Q"
                btnChangePwd.Enabled = False
                btnServiceOver.Enabled = False
                btnAutoBanking.Enabled = False
            Else
                Exit Sub
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' When AUTO_BANK_ERROR is set, changes are blocked on days 11 to 15 of the month. Day 12 shows
    ''' the message and returns, while day 10 or 16 goes on to the dialogs.
    ''' </summary>
    Private Sub btnAutoBanking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoBanking.Click

        If AUTO_BANK_ERROR = True Then
            Dim dt As DateTime = Now
            If dt.Day > 10 And Now.Day < 16 Then
                MsgBox("매월 10~15일은 이용요금 출금 신청 기간으로 자동이체 정보를 변경할 수가 없습니다." & _
                       "보다 자세한 내용은 고객센터로 문의하시기 바랍니다.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If

        End If

        Try
            ' frmCmsOrCredit picks the method. rdoAuto1 leads to the frmAutoBanking dialog, and
            ' anything else opens a web page in Internet Explorer.
            Dim frm As New frmCmsOrCredit
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                If frm.rdoAuto1.Checked Then
                    Dim frm1 As New frmAutoBanking
                    If frm1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ShowMsg("CMS 출금이체 신청이 완료되었습니다.", 2)
                    Else
                        Exit Sub
                    End If
                Else
                    ' This inner Try catches browser failures itself, so they are reported without
                    ' reaching the outer handler.
                    Try
                        ' The query string carries LOGIN_USER_ID and LOGIN_USER_PWD unencoded, so
                        ' characters such as & in either value would split the parameters.
                        Dim QuertString As String = "http://www.vendor.example/VendorService/OCS/login_action.asp?AdminID=" & LOGIN_USER_ID & "&AdminPW=" & LOGIN_USER_PWD & "&RtnUrl=""http://www.vendor.example/VendorService/OCS/main.html?spage=pg"""
                        Dim res As Object = CreateObject("InternetExplorer.Application")
                        res.Navigate2(QuertString)
                        res.Visible = True
                    Catch ex As Exception
                        ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                    End Try
                End If
                Exit Sub

            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Passes Nothing for sender and e, so btnModify_Click must not depend on either. The same
    ''' holds for each double-click handler below that reuses a modify button.
    ''' </summary>
    Private Sub lvTeacher_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTeacher.DoubleClick
        Call btnModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lvClass_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvClass.DoubleClick
        Call btnClassModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lvLevel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvLevel.DoubleClick
        Call btnLevelModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lvTime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTime.DoubleClick
        Call btnTimeModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lvExample_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExample.DoubleClick
        Call btnExampleModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lvExampleSchool_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvExampleSchool.DoubleClick
        Call btnExampleSchoolModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lvCar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCar.DoubleClick
        Call btnCarModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lvCard_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCard.DoubleClick
        Call btnCardModify_Click(Nothing, Nothing)
    End Sub

    Private Sub lblVelsazanetHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVelsazanetHP.Click
        Call fnViewWebPage("http://www.vendor.example")
    End Sub

    ''' <summary>
    ''' Handles two labels, and both open the same page.
    ''' </summary>
    Private Sub lblBradarexHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBradarexHP.Click, lblHomskoolHP.Click
        Call fnViewWebPage("http://www.partner.example")
    End Sub

    ''' <summary>
    ''' Automatic server IP makes the manual IP text box and set buttons pointless, so they are
    ''' disabled while it is checked. These are the same controls that cboIsCID toggles.
    ''' </summary>
    Private Sub chkAutoServerIpTF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoServerIpTF.CheckedChanged
        txtCIDServerIP.Enabled = Not chkAutoServerIpTF.Checked
        btnSetIP1.Enabled = Not chkAutoServerIpTF.Checked
        btnSetIP2.Enabled = Not chkAutoServerIpTF.Checked
    End Sub

    Private Sub chkOnlineCommTF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOnlineCommTF.CheckedChanged
        pnlOnlineComm.Enabled = chkOnlineCommTF.Checked
    End Sub

    ''' <summary>
    ''' Runs the ordering stored procedure on the row pair Idx and TarIdx of the given table, key
    ''' column and order column. Returns True only when ExecuteNonQuery does not throw. A failure is
    ''' reported through ErrorReports and returns False.
    ''' </summary>
    Private Function fnOrderUpAndDown(ByVal TableName As String, ByVal KeyName As String, ByVal OrderName As String, ByVal Idx As Integer, ByVal TarIdx As Integer) As Boolean
        fnOrderUpAndDown = False
        ' cmdSQL and strConn are shared, so the connection is opened here and closed in Finally on
        ' every path. The caller must not already hold strConn open.
        With cmdSQL
            Try
                strConn.Open()
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_3000_CMD_ORDER_SWAP_QUERY"
                With .Parameters
                    ' Clearing is needed because cmdSQL keeps parameters from earlier commands,
                    ' and duplicate names would make the call fail.
                    .Clear()
                    .Add("@TableName", SqlDbType.VarChar).Value = TableName
                    .Add("@KeyName", SqlDbType.VarChar).Value = KeyName
                    .Add("@OrderName", SqlDbType.VarChar).Value = OrderName
                    .Add("@Idx", SqlDbType.Int).Value = Idx
                    .Add("@TarIdx", SqlDbType.Int).Value = TarIdx
                End With
                .ExecuteNonQuery()
                fnOrderUpAndDown = True
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                fnOrderUpAndDown = False
            Finally
                strConn.Close()
            End Try
        End With
    End Function

    ''' <summary>
    ''' SelectedIndexChanged also fires when a selection is cleared. CreditIdx then falls to 0, so
    ''' later code sees no card chosen.
    ''' </summary>
    Private Sub lvCard_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCard.SelectedIndexChanged
        If lvCard.SelectedItems.Count = 0 Then
            CreditIdx = 0
            Exit Sub
        End If
        ' The fifth column (SubItems index 4) must hold an integer key. CInt throws on text that
        ' is not numeric.
        CreditIdx = CInt(lvCard.SelectedItems(0).SubItems(4).Text)
    End Sub

    Private Sub lvInOutDiv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvInOutDiv.SelectedIndexChanged
        If lvInOutDiv.SelectedItems.Count = 0 Then
            InOutIdx = 0
            Exit Sub
        End If

        ' Each lvInOutDiv item's Tag must hold a clsMyList. Its TextData becomes InOutIdx, and
        ' CType throws if the Tag is some other type.
        InOutIdx = CType(lvInOutDiv.SelectedItems(0).Tag, clsMyList).TextData
    End Sub

   

End Class
