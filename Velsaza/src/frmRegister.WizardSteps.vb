Imports System.Data.SqlClient

Partial Public Class frmRegister

    ''' <summary>The wizard's steps in order: terms, CMS consent, academy, contractor, business, fee, equipment, services, creation.</summary>
    Private Function StepPanels() As Panel()
        ' Index i of this array is wizard step i + 1, because FormStepNum counts from 1; ShowStep
        ' walks this array and StepLabels with one shared index, so both must keep the same nine
        ' entries in the same order.
        Return New Panel() {pnlStepAgree, pnlStepCmsAgree, pnlStepAcaInfo, pnlStepUserInfo, pnlStepCompanyInfo, pnlStepPriceInfo, pnlStepOption, pnlStepService, pnlStepComplete}
    End Function

    ''' <summary>
    ''' Parallel to StepPanels: the label at index i names the panel at index i, and ShowStep bolds
    ''' it while that panel is shown.
    ''' </summary>
    Private Function StepLabels() As Label()
        Return New Label() {lblStepAgree, lblStepCmsAgree, lblStepAcaInfo, lblStepUserInfo, lblStepCompanyInfo, lblStepPriceInfo, lblStepOption, lblStepService, lblStepComplete}
    End Function

    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnSetComboPhoneLocal(cboTel1)
        fnSetComboPhoneLocal(cboFax1)
        txtAgreement.Text = "[이용 약관]" & vbCrLf & "본 약관은 학원 관리 서비스의 이용 조건과 절차, 회사와 회원의 권리와 의무를 정합니다." & vbCrLf & _
                            "회원은 서비스에 등록한 학원과 학생의 정보를 관련 법령에 따라 관리하여야 합니다."
        txtCmsAgreement.Text = "[CMS 자동이체 동의]" & vbCrLf & "서비스 이용 요금을 지정한 계좌에서 매월 자동으로 출금하는 데 동의합니다."
        ' The three lookups share one connection and one command, and each reader is closed before
        ' the next ExecuteReader, since by default a connection refuses a new reader while another
        ' is still open.
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT PriceCode, PriceTitle FROM Velsaza..Talnemex_FeePolicy ORDER BY PriceCode "
            dr = cmdSQL.ExecuteReader()
            While dr.Read()
                ' Each item is built from the shown title first and its code second, the same
                ' argument order as the two lookups below.
                cboFeeDiv.Items.Add(New clsMyList(dr("PriceTitle").ToString, dr("PriceCode").ToString))
            End While
            dr.Close()
            cmdSQL.CommandText = "SELECT SmsCode, SmsTitle FROM Velsaza..Talnemex_FeeSmsPolicy ORDER BY SmsCode "
            dr = cmdSQL.ExecuteReader()
            While dr.Read()
                cboBaseSmsDiv.Items.Add(New clsMyList(dr("SmsTitle").ToString, dr("SmsCode").ToString))
            End While
            dr.Close()
            cmdSQL.CommandText = "SELECT name, file FROM Velsaza..Skins ORDER BY idx "
            dr = cmdSQL.ExecuteReader()
            While dr.Read()
                cboAcaDiv.Items.Add(New clsMyList(dr("name").ToString, dr("file").ToString))
            End While
            dr.Close()
        Catch ex As Exception
            ' A failed lookup leaves the lists partly filled, but the form still opens; Finally
            ' closes the connection even if a reader was left open.
            ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
        ' Set whether or not the lookups succeeded.
        FormLoadComplete = True
        ' Only non-empty lists with nothing chosen get their first item selected; a list whose
        ' query returned no rows stays at index -1, so on step 6 an empty cboFeeDiv makes
        ' CheckStep stop with its message.
        For Each cbo As ComboBox In New ComboBox() {cboFeeDiv, cboBaseSmsDiv, cboAcaDiv, cboCardNum, cboFingerNum, cboCIDNum, cboPayMobile1, cboAutoBank}
            If cbo.Items.Count > 0 AndAlso cbo.SelectedIndex < 0 Then cbo.SelectedIndex = 0
        Next
        ' ShowStep draws whatever step FormStepNum already holds.
        ShowStep()
    End Sub

    Private Sub ShowStep()
        Dim panels() As Panel = StepPanels(), labels() As Label = StepLabels()
        For i As Integer = 0 To panels.Length - 1
            ' Exactly one panel is visible, for example FormStepNum 3 shows pnlStepAcaInfo and
            ' hides the other eight.
            panels(i).Visible = (i = FormStepNum - 1)
            ' A new Font is built from the label's current font, so only the style changes, bold
            ' for the current step and regular for the rest.
            labels(i).Font = New Font(labels(i).Font, IIf(i = FormStepNum - 1, FontStyle.Bold, FontStyle.Regular))
        Next
        ' Back works on steps 2 to 8 only; step 9 is reached after registration, so there is
        ' nothing to go back to.
        btnPrev.Enabled = FormStepNum > 1 And FormStepNum < 9
        ' On step 8 the button reads 등록 because the next click creates the academy; on step 9 it
        ' reads 완료 and closes the form.
        btnNext.Text = IIf(FormStepNum = 8, "등록", IIf(FormStepNum = 9, "완료", "다음"))
        ' Next is disabled on step 1 until chkAgreement is ticked and on step 2 until
        ' chkCMSAgreement is ticked; every other step leaves it enabled here.
        btnNext.Enabled = Not ((FormStepNum = 1 And Not chkAgreement.Checked) Or (FormStepNum = 2 And Not chkCMSAgreement.Checked))
        ' Matches the step-9 guard in btnCancel_Click, so the form cannot be cancelled after the
        ' academy exists.
        btnCancel.Enabled = FormStepNum < 9
    End Sub

    ''' <summary>The fields each step requires before the next one opens.</summary>
    Private Function CheckStep() As Boolean
        ' Each pair holds the control to test and the field name shown in the message; steps 1, 2,
        ' 5, 7 and 8 add nothing, so they pass unless step 4's extra checks apply.
        Dim need As New List(Of KeyValuePair(Of Control, String))
        Select Case FormStepNum
            Case 3
                need.Add(New KeyValuePair(Of Control, String)(txtAcademyName, "학원명"))
                need.Add(New KeyValuePair(Of Control, String)(txtTel2, "학원 전화번호"))
                need.Add(New KeyValuePair(Of Control, String)(txtAddress1, "학원 주소"))
            Case 4
                need.Add(New KeyValuePair(Of Control, String)(txtName, "계약자 이름"))
                need.Add(New KeyValuePair(Of Control, String)(txtID, "아이디"))
                need.Add(New KeyValuePair(Of Control, String)(txtPwd, "비밀번호"))
                need.Add(New KeyValuePair(Of Control, String)(txtMail, "이메일"))
            Case 6
                need.Add(New KeyValuePair(Of Control, String)(cboFeeDiv, "이용 요금제"))
        End Select
        ' The first control whose trimmed text is empty, in list order, stops the check and takes
        ' focus; on step 3 with both name and phone blank, only 학원명 is reported.
        For Each kv As KeyValuePair(Of Control, String) In need
            If kv.Key.Text.Trim.Length = 0 Then
                MsgBox(kv.Value & "을(를) 입력하세요.", MsgBoxStyle.Exclamation) : kv.Key.Focus() : Return False
            End If
        Next
        ' Runs only after every step-4 field is non-blank.
        If FormStepNum = 4 Then
            ' The length is measured untrimmed, so four spaces pass; the confirmation must match
            ' exactly.
            If txtPwd.Text.Length < 4 Or txtPwd.Text <> txtRePwd.Text Then
                MsgBox("비밀번호(4자 이상)와 비밀번호 확인이 같아야 합니다.", MsgBoxStyle.Exclamation) : txtPwd.Focus() : Return False
            End If
            ' IsValidID comes from btnDuplicate_Click, so the id must have been checked there
            ' before step 4 can be left.
            If Not IsValidID Then MsgBox("아이디 중복 확인을 하세요.", MsgBoxStyle.Exclamation) : btnDuplicate.Focus() : Return False
            ' An empty txtMobile is taken to mean mobile authentication has not been done.
            If txtMobile.Text.Length = 0 Then MsgBox("휴대폰 인증을 하세요.", MsgBoxStyle.Exclamation) : btnMobileAuth.Focus() : Return False
        End If
        Return True
    End Function

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' On step 9 the click only returns OK, with no further checks.
        If FormStepNum = 9 Then DialogResult = Windows.Forms.DialogResult.OK : Exit Sub
        If Not CheckStep() Then Exit Sub
        FormStepNum += 1
        ShowStep()
        ' Entering step 9 starts creation at once; Next stays disabled while it runs so a second
        ' click cannot register twice.
        If FormStepNum = 9 Then
            btnNext.Enabled = False
            If CreateAcademy() Then
                lblWorking.Text = "학원 등록이 완료되었습니다. 아이디 " & txtID.Text & "(으)로 로그인하세요."
                btnNext.Enabled = True
            Else
                ' On failure the wizard returns to step 8 and redraws it, so the user can edit
                ' fields and press 등록 again.
                FormStepNum = 8 : ShowStep()
            End If
        End If
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Keeps FormStepNum from dropping below 1.
        If FormStepNum <= 1 Then Exit Sub
        FormStepNum -= 1
        ShowStep()
    End Sub

    ''' <summary>Registers the academy and its administrator (Velsaza..SP_SET_ACADEMY_REGISTER); status N until the first payment.</summary>
    Private Function CreateAcademy() As Boolean
        Try
            Cursor = Cursors.WaitCursor
            ProgressBar.Value = 0
            lblWorking.Text = "학원 정보를 등록하고 있습니다."
            ' Parameters are cleared first because the shared command still holds those of its
            ' previous use.
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_SET_ACADEMY_REGISTER"
            With cmdSQL.Parameters
                .Clear()
                .Add("@ID", SqlDbType.VarChar).Value = txtID.Text
                .Add("@Pwd", SqlDbType.VarChar).Value = txtPwd.Text
                .Add("@Name", SqlDbType.VarChar).Value = txtName.Text
                .Add("@Email", SqlDbType.VarChar).Value = txtMail.Text
                .Add("@Mobile", SqlDbType.VarChar).Value = txtMobile.Text
                .Add("@AcaName", SqlDbType.VarChar).Value = txtAcademyName.Text
                .Add("@AcaPDName", SqlDbType.VarChar).Value = txtPDName.Text
                .Add("@AcaDiv", SqlDbType.VarChar).Value = cboAcaDiv.Text
                ' Parts are joined with dashes even when empty, so a blank third part gives a
                ' value such as "02-1234-".
                .Add("@Tel", SqlDbType.VarChar).Value = cboTel1.Text & "-" & txtTel2.Text & "-" & txtTel3.Text
                .Add("@Fax", SqlDbType.VarChar).Value = cboFax1.Text & "-" & txtFax2.Text & "-" & txtFax3.Text
                .Add("@Zip", SqlDbType.VarChar).Value = txtZip.Text
                .Add("@Address1", SqlDbType.VarChar).Value = txtAddress1.Text
                .Add("@Address2", SqlDbType.VarChar).Value = txtAddress2.Text
                .Add("@Homepage", SqlDbType.VarChar).Value = txthomepage.Text
                .Add("@CompanyNum", SqlDbType.VarChar).Value = txtBusiness1.Text & "-" & txtBusiness2.Text & "-" & txtBusiness3.Text
                .Add("@CompanyTitle", SqlDbType.VarChar).Value = txtCompanyTitle.Text
                .Add("@CompanyName", SqlDbType.VarChar).Value = txtCompanyName.Text
                .Add("@CompanyCondition", SqlDbType.VarChar).Value = txtCompanyCondition.Text
                .Add("@CompanyItem", SqlDbType.VarChar).Value = txtCompanyItem.Text
                .Add("@CompanyAddress", SqlDbType.VarChar).Value = txtCompanyAddress.Text
                .Add("@PayMasterName", SqlDbType.VarChar).Value = txtPayName.Text
                .Add("@PayMasterEmail", SqlDbType.VarChar).Value = txtPayEmail.Text
                .Add("@PayMasterMobile", SqlDbType.VarChar).Value = cboPayMobile1.Text & "-" & txtPayMobile2.Text & "-" & txtPayMobile3.Text
                .Add("@MemberLimit", SqlDbType.Int).Value = MemberLimit
                .Add("@AdminReport", SqlDbType.Bit).Value = chkAdminReport.Checked
                .Add("@AdminSmsReport", SqlDbType.Bit).Value = chkAdminSmsReport.Checked
                ' UserInputCode is set when a sales code is accepted.
                .Add("@SalesCode", SqlDbType.VarChar).Value = UserInputCode
            End With
            ProgressBar.Value = 50
            ' ExecuteScalar returns the first column of the first row; no rows gives Nothing,
            ' which CInt turns into 0 and so reads as a used id, while a DBNull value throws and
            ' lands in the Catch below.
            Dim ret As Integer = CInt(cmdSQL.ExecuteScalar())
            ProgressBar.Value = ProgressBar.Maximum
            If ret <= 0 Then MsgBox("이미 사용 중인 아이디입니다.", MsgBoxStyle.Exclamation) : Return False
            ' Saving requests runs on the connection still open here; its failure is only logged,
            ' and the registration still counts as done because the academy is already stored.
            Try
                SaveRequests()
            Catch ex As Exception
                ErrorReports(Text, ex.Message, ex.StackTrace)
            End Try
            Return True
        Catch ex As Exception
            ErrorReports(Text, ex.Message, ex.StackTrace)
            MsgBox("학원 등록에 실패하였습니다. 다시 시도하여 주세요.", MsgBoxStyle.Exclamation)
            Return False
        Finally
            ' The shared command goes back to Text so the next plain query is not run as a stored
            ' procedure.
            cmdSQL.CommandType = CommandType.Text
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The equipment chosen on step 7 as one order of the new academy (status A, a line per item with the amount and price
    ''' shown, as 부가장비 신청 records it) and the fee's auto-debit account (as 출금이체 신청 records it): requests only.
    ''' </summary>
    Private Sub SaveRequests()
        ' Depends on the connection CreateAcademy opened, so it must be called before that
        ' method's Finally closes it.
        cmdSQL.CommandType = CommandType.Text
        cmdSQL.Parameters.Clear()
        cmdSQL.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = txtID.Text
        ' The order header is written once, and only if at least one item has a title; items with
        ' an empty title are skipped.
        Dim ordered As Boolean = False
        For Each g As GoodsSell In GoodsOrder
            If g.GoodsTitle <> "" Then
                If Not ordered Then
                    cmdSQL.CommandText = "INSERT INTO Velsaza..Academy_OrderInfo(AdminCode, OrderStatus, SellLogisDiv, SellLogisNum, PayMethod, CreditNum, RegDate) " & _
                                         "VALUES(@AdminCode, 'A', '', '', '무통장입금', '', GETDATE()) "
                    cmdSQL.ExecuteNonQuery()
                    ordered = True
                    ' The detail parameters are added once and only their values change for each
                    ' item.
                    cmdSQL.Parameters.Add("@GoodsTitle", SqlDbType.VarChar)
                    cmdSQL.Parameters.Add("@GoodsAmount", SqlDbType.Int)
                    cmdSQL.Parameters.Add("@GoodsPrice", SqlDbType.Int)
                End If
                cmdSQL.Parameters("@GoodsTitle").Value = g.GoodsTitle
                cmdSQL.Parameters("@GoodsAmount").Value = g.Amount
                cmdSQL.Parameters("@GoodsPrice").Value = g.Price
                ' MAX(OrderIdx) for this AdminCode picks the order header just inserted above.
                cmdSQL.CommandText = "INSERT INTO Velsaza..Academy_OrderInfo_Detail(OrderIdx, GoodsTitle, GoodsAmount, GoodsPrice) " & _
                                     "SELECT MAX(OrderIdx), @GoodsTitle, @GoodsAmount, @GoodsPrice FROM Velsaza..Academy_OrderInfo WHERE AdminCode=@AdminCode "
                cmdSQL.ExecuteNonQuery()
            End If
        Next
        ' The auto-debit row is written only when the account number is not blank; the goods
        ' parameters are cleared first.
        If txtAutoAcount.Text.Trim.Length > 0 Then
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = txtID.Text
            cmdSQL.Parameters.Add("@BankName", SqlDbType.VarChar).Value = cboAutoBank.Text
            cmdSQL.Parameters.Add("@AccountNum", SqlDbType.VarChar).Value = txtAutoAcount.Text
            cmdSQL.Parameters.Add("@AccountName", SqlDbType.VarChar).Value = txtAutoName.Text
            cmdSQL.Parameters.Add("@BirthNum", SqlDbType.VarChar).Value = txtAutoNumber.Text
            cmdSQL.CommandText = "INSERT INTO Velsaza..Academy_AutoBanking(AdminCode, BankName, AccountNum, AccountName, BirthNum, RegDate) " & _
                                 "VALUES(@AdminCode, @BankName, @AccountNum, @AccountName, @BirthNum, GETDATE()) "
            cmdSQL.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>An id is free when no administrator or staff login uses it and it names no database (a new academy's database takes its name).</summary>
    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        ' The length is tested on trimmed text, but the untrimmed text is what gets validated and
        ' searched.
        If txtID.Text.Trim.Length < 4 Then MsgBox("아이디는 4자 이상입니다.", MsgBoxStyle.Exclamation) : txtID.Focus() : Exit Sub
        If Not ValreTra.DF.fnValidUserID(txtID.Text) Then MsgBox("아이디는 영문자로 시작하여 영문자, 숫자, _만 쓸 수 있습니다.", MsgBoxStyle.Exclamation) : txtID.Focus() : Exit Sub
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' Sums matches among administrator ids, staff login ids and database names; a total of
            ' 0 marks the id as free.
            cmdSQL.CommandText = "SELECT (SELECT COUNT(*) FROM Velsaza..Admin WHERE id=@ID) + (SELECT COUNT(*) FROM Velsaza..Users_Used WHERE UserID=@ID) " & _
                                 "+ (SELECT COUNT(*) FROM sys.databases WHERE name=@ID) "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@ID", SqlDbType.VarChar).Value = txtID.Text
            ' When the query throws, IsValidID keeps its earlier value and the message below is
            ' chosen from it.
            IsValidID = (CInt(cmdSQL.ExecuteScalar()) = 0)
        Catch ex As Exception
            ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
        MsgBox(IIf(IsValidID, "사용할 수 있는 아이디입니다.", "이미 사용 중인 아이디입니다."), MsgBoxStyle.Information)
    End Sub

    Private Sub btnSearchZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchZip.Click
        ' Using disposes the dialog once it closes; the address fields change only on OK, so a
        ' cancelled search leaves them as they were.
        Using frm As New frmZip(strConn, Application.ProductName, "", txtZip.Text)
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                txtZip.Text = frm.fnGetZip
                txtAddress1.Text = frm.fnGetAddress
                ' Focus moves to the second address line, which the search does not fill.
                txtAddress2.Focus()
            End If
        End Using
    End Sub
End Class
