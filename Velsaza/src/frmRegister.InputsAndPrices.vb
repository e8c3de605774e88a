Imports System.Data.SqlClient
Imports NControlLibrary.NPASS
Imports NControlLibrary
Imports System.Text
Imports System.Web


Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Looks the ID up in Velsaza..Academy. On a match the user is asked to confirm, and only a Yes
    ''' locks the ID box and the button. A No clears ResellerAdminCode but leaves ResellerAcaName
    ''' and ResellerMobile set. An unknown ID clears the box for another try.
    ''' </summary>
    Private Sub btnResellerCofirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResellerCofirm.Click
        If txtResellerID.Text.Trim = "" Then
            MsgBox("아이디를 입력하세요.", MsgBoxStyle.Exclamation)
            txtResellerID.Focus()
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT AdminCode, Aca_Name, Mobile FROM Velsaza..Academy WHERE ID=@ID"
            With cmdSQL.Parameters
                .Clear()
                .Add("@ID", SqlDbType.VarChar).Value = txtResellerID.Text
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                ' If several rows match, the last one's values are kept.
                While dr.Read
                    ResellerAdminCode = dr.Item("AdminCode").ToString
                    ResellerAcaName = dr.Item("Aca_Name").ToString
                    ResellerMobile = dr.Item("Mobile").ToString
                End While
                If MsgBox(ResellerAcaName & "(학원)을 추천 하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    txtResellerID.Enabled = False
                    btnResellerCofirm.Enabled = False
                Else
                    ResellerAdminCode = ""
                End If
            Else
                MsgBox("등록된 아이디의 학원이 없습니다.", MsgBoxStyle.Exclamation)
                txtResellerID.Text = ""
                txtResellerID.Focus()
            End If
        Catch ex As Exception
            ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub txtResellerID_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResellerID.GotFocus
        ' AcceptButton is set only while the ID box has focus, so Enter there runs the lookup.
        ' Leave clears it again.
        AcceptButton = btnResellerCofirm
    End Sub

    Private Sub txtResellerID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResellerID.Leave
        AcceptButton = Nothing
    End Sub

    Private Sub chkAgreement_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAgreement.CheckedChanged
        ' Both this box and chkCMSAgreement write btnNext.Enabled, so the one changed last
        ' decides. Unchecking either disables Next even while the other is checked.
        If chkAgreement.Checked Then
            btnNext.Enabled = True
        Else
            btnNext.Enabled = False
        End If
    End Sub

    Private Sub chkCMSAgreement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCMSAgreement.CheckedChanged
        If chkCMSAgreement.Checked Then
            btnNext.Enabled = True
        Else
            btnNext.Enabled = False
        End If
    End Sub

    Private Sub txtID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID.TextChanged
        ' Any edit to the ID clears IsValidID, so a result obtained before the edit no longer
        ' counts.
        IsValidID = False
    End Sub

    Private Sub txtJumin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumin.Leave
        Dim strX As String = ""
        ' An empty box is left alone.
        If txtJumin.Text.Length > 0 Then
            strX = txtJumin.Text.Replace("-", "")
            ' Thirteen digits, with or without a hyphen, are put into 6-7 form, so 1234561234567
            ' becomes 123456-1234567. Any other length goes to IsValidJumin as typed.
            If strX.Length = 13 Then
                strX = strX.Substring(0, 6) & "-" & strX.Substring(6, 7)
                txtJumin.Text = strX
            End If
            If Not IsValidJumin(txtJumin.Text) Then
                MsgBox("올바른 주민등록번호가 아닙니다.", MsgBoxStyle.Exclamation)
                txtJumin.Text = ""
                txtJumin.Focus()
            End If
        End If
    End Sub

    Private Sub txtMail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMail.Leave
        If txtMail.Text.Length > 0 Then
            If Not IsValidEmail(txtMail.Text) Then
                MsgBox("올바른 이메일 양식이 아닙니다.", MsgBoxStyle.Exclamation)
                txtMail.Text = ""
                txtMail.Focus()
            End If
            ' This check runs after the validity check even if that check just cleared the box; on
            ' an empty box InStr finds nothing. The domains are matched as substrings anywhere in
            ' the lower-cased address.
            If InStr(txtMail.Text.ToLower, "hanmail") > 0 Or InStr(txtMail.Text.ToLower, "paran") > 0 Then
                If MsgBox("한메일, 파란등의 일부 메일은 정상적으로 수신이 되지 않을 수 있습니다." & vbCrLf & "다른 메일 주소를 입력하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    txtMail.Text = ""
                    txtMail.Focus()
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub txtPayEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayEmail.Leave
        If txtPayEmail.Text.Length > 0 Then
            If Not IsValidEmail(txtPayEmail.Text) Then
                MsgBox("올바른 이메일 양식이 아닙니다.", MsgBoxStyle.Exclamation)
                txtPayEmail.Text = ""
                txtPayEmail.Focus()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub chkDupProfile_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDupProfile.CheckedChanged
        ' Values are copied only on checking; unchecking keeps them. The mobile number must split
        ' into at least three hyphen-separated parts, filling area code, middle and last, or the
        ' index into Split fails.
        If chkDupProfile.Checked Then
            txtPayName.Text = txtName.Text
            If txtMobile.Text.Length > 0 Then
                cboPayMobile1.Text = txtMobile.Text.Split("-"c)(0)
                txtPayMobile2.Text = txtMobile.Text.Split("-"c)(1)
                txtPayMobile3.Text = txtMobile.Text.Split("-"c)(2)
            End If
            txtPayEmail.Text = txtMail.Text
        End If
    End Sub

    Private Sub cboAcaDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcaDiv.SelectedIndexChanged
        ' Changes raised while the combo is being filled before FormLoadComplete are ignored.
        ' After that, the selected clsMyList item's CodeData becomes AcaSkin.
        If Not FormLoadComplete Then Exit Sub
        AcaSkin = CType(cboAcaDiv.SelectedItem, clsMyList).CodeData
    End Sub

    Private Sub txtBusiness1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusiness1.TextChanged
        ' The business number is typed as 3-2-5 digits. Each box moves focus on when it reaches
        ' its length, and the last one hands off to cboAcaDiv.
        If txtBusiness1.Text.Length = 3 Then
            txtBusiness2.Focus()
        End If
    End Sub

    Private Sub txtBusiness2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusiness2.TextChanged
        If txtBusiness2.Text.Length = 2 Then
            txtBusiness3.Focus()
        End If
    End Sub

    Private Sub txtBusiness3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusiness3.TextChanged
        If txtBusiness3.Text.Length = 5 Then
            cboAcaDiv.Focus()
        End If
    End Sub

    Private Sub cboTel1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTel1.SelectedIndexChanged
        ' The fax area code follows the phone area code by index, so both lists must hold the same
        ' codes in the same order. A change of index raises cboFax1_SelectedIndexChanged, which
        ' focuses txtFax2, and the next line then moves focus back to txtTel2.
        cboFax1.SelectedIndex = cboTel1.SelectedIndex
        txtTel2.Focus()
    End Sub

    Private Sub txtTel2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTel2.TextChanged
        ' Focus moves on only at exactly four digits, so a three-digit middle part must be left by
        ' hand.
        If txtTel2.Text.Length = 4 Then
            txtTel3.Focus()
        End If
    End Sub

    Private Sub txtTel3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTel3.TextChanged
        If txtTel3.Text.Length = 4 Then
            cboFax1.Focus()
        End If
    End Sub

    Private Sub cboFax1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFax1.SelectedIndexChanged
        txtFax2.Focus()
    End Sub

    Private Sub txtFax2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax2.TextChanged
        If txtFax2.Text.Length = 4 Then
            txtFax3.Focus()
        End If
    End Sub

    Private Sub txtFax3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax3.TextChanged
        If txtFax3.Text.Length = 4 Then
            btnSearchZip.Focus()
        End If
    End Sub

    Private Sub cboPayMobile1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMobile1.SelectedIndexChanged
        txtPayMobile2.Focus()
    End Sub

    Private Sub txtPayMobile2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayMobile2.TextChanged
        If txtPayMobile2.Text.Length = 4 Then
            txtPayMobile3.Focus()
        End If
    End Sub

    Private Sub txtPayMobile3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayMobile3.TextChanged
        If txtPayMobile3.Text.Length = 4 Then
            txtPayEmail.Focus()
        End If
    End Sub

    Private Sub cboFeeDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFeeDiv.SelectedIndexChanged
        ' Ignored until the form has loaded and the plan list has items.
        If Not FormLoadComplete Then Exit Sub
        If cboFeeDiv.Items.Count = 0 Then Exit Sub

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' Reads the chosen plan's base price, SMS rate and member limit. BaseSMSRate feeds
            ' RefreshUserSmsFee. If no row matches, the previous values stay.
            cmdSQL.CommandText = "SELECT MemberLimit, BasePrice, SmsPrice FROM Velsaza..Talnemex_FeePolicy WHERE PriceCode=@PriceCode "
            With cmdSQL.Parameters
                .Clear()
                .Add("@PriceCode", SqlDbType.Char).Value = CType(cboFeeDiv.SelectedItem, clsMyList).CodeData
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    txtBasePrice.Text = FormatComma(dr.Item("BasePrice").ToString) & "원"
                    BasePrice = CType(dr.Item("BasePrice"), Integer)
                    BaseSMSRate = CType(dr.Item("SmsPrice"), Single)
                    MemberLimit = CType(dr("MemberLimit"), Integer)
                End While
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
        ' Called after Finally, so the shared connection is closed again before RefreshUserSmsFee
        ' opens it.
        RefreshUserSmsFee()
    End Sub

    Private Sub cboBaseSmsDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBaseSmsDiv.SelectedIndexChanged
        RefreshUserSmsFee()
    End Sub

    Private Sub RefreshUserSmsFee()
        ' Nothing is recomputed until the form has loaded and an SMS plan is chosen.
        If Not FormLoadComplete Then Exit Sub
        If cboBaseSmsDiv.Items.Count = 0 Then Exit Sub
        If cboBaseSmsDiv.Text.Length = 0 Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT DefaultSmsAmount, DiscountPrice FROM Velsaza..Talnemex_FeeSmsPolicy WHERE SmsCode=@SmsCode "
            With cmdSQL.Parameters
                .Clear()
                .Add("@SmsCode", SqlDbType.Char).Value = CType(cboBaseSmsDiv.SelectedItem, clsMyList).CodeData
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    Try
                        ' SMS price = default amount × BaseSMSRate − discount, so 1000 messages at
                        ' rate 20 less 2000 shows 18,000원. Each of the three assignments has its
                        ' own Try, so a bad value in one still lets the others run.
                        txtBaseSmsPrice.Text = FormatComma(CInt((CInt(dr.Item("DefaultSmsAmount").ToString) * BaseSMSRate) - CInt(dr.Item("DiscountPrice").ToString))) & "원"
                    Catch ex As Exception
                        ErrorReports(Text & ":Fee1", ex.Message, ex.StackTrace)
                    End Try
                    Try
                        BaseSMSPrice = (CInt(dr.Item("DefaultSmsAmount").ToString) * BaseSMSRate) - CInt(dr.Item("DiscountPrice").ToString)
                    Catch ex As Exception
                        ErrorReports(Text & ":Fee2", ex.Message, ex.StackTrace)
                    End Try
                    Try
                        BaseSMSAmount = CInt(dr.Item("DefaultSmsAmount").ToString)
                    Catch ex As Exception
                        ErrorReports(Text & ":Fee3", ex.Message, ex.StackTrace)
                    End Try
                End While
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
        ' Runs even after an error, with whatever BasePrice and BaseSMSPrice hold at that point.
        RefreshUserFee()
    End Sub

    Private Sub RefreshUserFee()
        ' Total = base + SMS: 30,000 + 18,000 gives PriceTotal 48,000 and the text 48,000원.
        PriceTotal = BasePrice + BaseSMSPrice
        txtTotalPrice.Text = FormatComma(CStr(BasePrice + BaseSMSPrice)) & "원"
    End Sub

    Private Sub chkIsRFreader_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsRFreader.CheckedChanged
        UpdateCardPrice()
        UpdateOptionPrice()
    End Sub

    Private Sub chkIsRFcard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsRFcard.CheckedChanged
        UpdateCardPrice()
        UpdateOptionPrice()
    End Sub

    Private Sub cboCardNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCardNum.SelectedIndexChanged
        ' Above index 3 the academy-design option is disabled and cleared, and that clearing runs
        ' UpdateCardPrice once more through its own CheckedChanged.
        If cboCardNum.SelectedIndex > 3 Then
            chkAcaDesign.Enabled = False
            chkAcaDesign.Checked = False
        Else
            chkAcaDesign.Enabled = True
        End If

        UpdateCardPrice()
        UpdateOptionPrice()
    End Sub

    Private Sub chkAcaDesign_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcaDesign.CheckedChanged
        UpdateCardPrice()
        UpdateOptionPrice()
    End Sub

    ''' <summary>
    ''' The GoodsOrder slots used in this file are 0 reader and 1 cards here, 2 caller ID, 4 card
    ''' case and 5 fingerprint. Slot 3 is only read, in UpdateOptionPrice. Every handler calls its
    ''' Update method before UpdateOptionPrice, so the sum sees the new slot.
    ''' </summary>
    Private Sub UpdateCardPrice()
        If chkIsRFcard.Checked Then
            cboCardNum.Enabled = True
            txtCardPrice.Enabled = True
            ' Indexes 0-2 mean 500, 200 or 100 cards, each with a plain price and a higher
            ' academy-design price. Indexes 3 and 4 change nothing, so the previous amount and
            ' price stay.
            Select Case cboCardNum.SelectedIndex
                Case 0
                    GoodsOrder(1).Amount = 500
                    If chkAcaDesign.Checked Then
                        GoodsOrder(1).Price = 1000000
                        txtCardPrice.Text = "1000,000"
                    Else
                        GoodsOrder(1).Price = 800000
                        txtCardPrice.Text = "800,000"
                    End If
                Case 1
                    GoodsOrder(1).Amount = 200
                    If chkAcaDesign.Checked Then
                        GoodsOrder(1).Price = 500000
                        txtCardPrice.Text = "500,000"
                    Else
                        GoodsOrder(1).Price = 400000
                        txtCardPrice.Text = "400,000"
                    End If
                Case 2
                    GoodsOrder(1).Amount = 100
                    If chkAcaDesign.Checked Then
                        GoodsOrder(1).Price = 250000
                        txtCardPrice.Text = "250,000"
                    Else
                        GoodsOrder(1).Price = 200000
                        txtCardPrice.Text = "200,000"
                    End If
                Case 3
                Case 4

            End Select
            GoodsOrder(1).GoodsTitle = "RF카드"
        Else
            cboCardNum.Enabled = False
            txtCardPrice.Enabled = False
            GoodsOrder(1).GoodsTitle = ""
            GoodsOrder(1).Amount = 0
            GoodsOrder(1).Price = 0
        End If

        If chkIsRFreader.Checked Then
            txtReaderPrice.Enabled = True
            ' The reader is free when at least 100 cards are ordered. It depends on the card block
            ' above having set slot 1 first: 100 cards give a reader at 0, no cards give 110,000.
            If GoodsOrder(1).Amount >= 100 Then
                GoodsOrder(0).GoodsTitle = "RF카드 리더기(무료)"
                GoodsOrder(0).Amount = 1
                GoodsOrder(0).Price = 0
            Else
                GoodsOrder(0).GoodsTitle = "RF카드 리더기"
                GoodsOrder(0).Amount = 1
                GoodsOrder(0).Price = 110000
            End If
        Else
            txtReaderPrice.Enabled = False
            GoodsOrder(0).GoodsTitle = ""
            GoodsOrder(0).Amount = 0
            GoodsOrder(0).Price = 0
        End If

        txtReaderPrice.Text = FormatComma(GoodsOrder(0).Price)
        ' The literal texts set in the cases above are overwritten here with the formatted prices.
        txtCardPrice.Text = FormatComma(GoodsOrder(1).Price)
    End Sub

    Private Sub chkIsFinger_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsFinger.CheckedChanged
        UpdateFinger()
        UpdateOptionPrice()
    End Sub

    Private Sub cboFingerNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFingerNum.SelectedIndexChanged
        UpdateFinger()
        UpdateOptionPrice()
    End Sub

    Private Sub UpdateFinger()
        If chkIsFinger.Checked Then
            cboFingerNum.Enabled = True
            txtFingerPrice.Enabled = True
            ' Index 0 is one reader at 165,000. Any other index is a set of two at 297,000.
            If cboFingerNum.SelectedIndex = 0 Then
                txtFingerPrice.Text = "165,000"
                GoodsOrder(5).GoodsTitle = "지문인식기"
                GoodsOrder(5).Amount = 1
                GoodsOrder(5).Price = 165000
            Else
                txtFingerPrice.Text = "297,000"
                GoodsOrder(5).GoodsTitle = "지문인식기세트"
                GoodsOrder(5).Amount = 2
                GoodsOrder(5).Price = 297000
            End If
        Else
            cboFingerNum.Enabled = False
            txtFingerPrice.Enabled = False
            txtFingerPrice.Text = "0"
            GoodsOrder(5).GoodsTitle = ""
            GoodsOrder(5).Amount = 0
            GoodsOrder(5).Price = 0
        End If
    End Sub

    Private Sub chkIsCID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsCid.CheckedChanged
        UpdateCidPrice()
        UpdateOptionPrice()
    End Sub

    Private Sub cboCIDNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCIDNum.SelectedIndexChanged
        UpdateCidPrice()
        UpdateOptionPrice()
    End Sub

    Private Sub UpdateCidPrice()
        If chkIsCid.Checked Then
            cboCIDNum.Enabled = True
            txtCIDPrice.Enabled = True
            ' Indexes 0-2 set the title and price for 1, 2 or 4 lines. Indexes 3-5 change neither
            ' and leave the previous values, yet Amount is still set to 1.
            Select Case cboCIDNum.SelectedIndex
                Case 0
                    txtCIDPrice.Text = "55,000"
                    GoodsOrder(2).GoodsTitle = "발신번호표시장치(1회선)"
                    GoodsOrder(2).Price = 55000
                Case 1
                    txtCIDPrice.Text = "77,000"
                    GoodsOrder(2).GoodsTitle = "발신번호표시장치(2회선)"
                    GoodsOrder(2).Price = 77000
                Case 2
                    txtCIDPrice.Text = "110,000"
                    GoodsOrder(2).GoodsTitle = "발신번호표시장치(4회선)"
                    GoodsOrder(2).Price = 110000
                Case 3
                Case 4
                Case 5
            End Select
            GoodsOrder(2).Amount = 1
        Else
            cboCIDNum.Enabled = False
            txtCIDPrice.Enabled = False
            txtCIDPrice.Text = "0"
            GoodsOrder(2).GoodsTitle = ""
            GoodsOrder(2).Amount = 0
            GoodsOrder(2).Price = 0
        End If
    End Sub

    Private Sub chkIsCardCase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsCardCase.CheckedChanged
        UpdateCasePrice()
        UpdateOptionPrice()
    End Sub

    Private Sub UpdateCasePrice()
        If chkIsCardCase.Checked Then
            txtCardCasePrice.Enabled = True
            txtCardCasePrice.Text = "110,000"
            GoodsOrder(4).GoodsTitle = "카드보관함"
            GoodsOrder(4).Amount = 1
            GoodsOrder(4).Price = 110000

        Else
            txtCardCasePrice.Enabled = False
            txtCardCasePrice.Text = "0"
            GoodsOrder(4).GoodsTitle = ""
            GoodsOrder(4).Amount = 0
            GoodsOrder(4).Price = 0
        End If
    End Sub

    Private Sub UpdateOptionPrice()
        Try
            ' Sums the six slots. A total above zero but below 100,000 gets 2,500 added: a
            ' one-line caller ID at 55,000 becomes 57,500. A total of 100,000 or more, or zero, is
            ' left as is.
            TotalOptionPrice = GoodsOrder(0).Price + GoodsOrder(1).Price + GoodsOrder(2).Price + GoodsOrder(3).Price + GoodsOrder(4).Price + GoodsOrder(5).Price
            If TotalOptionPrice < 100000 And TotalOptionPrice > 0 Then
                TotalOptionPrice += 2500
            End If
            txtAllPrice.Text = FormatComma(TotalOptionPrice)
        Catch ex As Exception
            ErrorReports(Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub chkVelsazanet_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkVelsazanet.CheckedChanged
        If FormLoadComplete = False Then Exit Sub
        ' Warns only when the box is unchecked after load. The box stays unchecked.
        If chkVelsazanet.Checked = False Then
            MsgBox("등록 후 [환경설정]에서 재설정이 가능합니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub chkAdminReport_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAdminReport.CheckedChanged
        If FormLoadComplete = False Then Exit Sub
        If chkAdminReport.Checked = False Then
            MsgBox("등록 후 [환경설정]에서 재설정이 가능합니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub chkAdminSmsReport_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAdminSmsReport.CheckedChanged
        If FormLoadComplete = False Then Exit Sub
        If chkAdminSmsReport.Checked = False Then
            MsgBox("등록 후 [환경설정]에서 재설정이 가능합니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBaseSmsPrice.KeyPress, txtBasePrice.KeyPress
        ' Backspace and Delete (127) always pass. Char.IsDigit lets through only decimal digits.
        If e.KeyChar = ControlChars.Back Or e.KeyChar = ChrW(127) Then Exit Sub
        If Char.IsDigit(e.KeyChar) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Public Function ReturnMail() As String
        ' The HTML is fixed, with nothing filled in, so every call returns the same text.
        Dim Msg As String = "<html><head><style text='text/css'>body, td, a { font-size:10pt; text-decoration:none; color:black } </style></head><body bgcolor=white><div align=center><table border=0 cellpadding=3 cellspacing=1 bgcolor=#dddddd><tr><td bgcolor=white><table border=0 cellpadding=3 cellspacing=0><tr><td><a href='http://www.vendor.example'><img src='http://www.school-service.example/VelsazaService/VelsazaEmail/mailtitle2.gif' border=0></a></td></tr><tr><td><img src='http://www.school-service.example/VelsazaService/VelsazaEmail/register_1.gif'></td></tr><tr><td><a href=""http://manual.school-service.example/"" target=""_blank""><img src='http://www.school-service.example/VelsazaService/VelsazaEmail/register_2.gif' border=0></a></td></tr><tr><td align=center><a href=""http://www.school-service.example"" target=""_blank""><img src=""http://www.school-service.example/VelsazaService/VelsazaEmail/mailadver.gif"" border=0></a></td></tr><tr><td><img src='http://www.school-service.example/VelsazaService/VelsazaEmail/footer.gif'></td></tr></table></td></tr></table></div></body></html>"
        Return Msg
    End Function

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Any edit to the name or resident number enables the check button again, since an earlier
        ' result no longer matches the input.
        btnRealName.Enabled = True
    End Sub

    Private Sub txtJumin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJumin.TextChanged
        btnRealName.Enabled = True
    End Sub

    Private Sub btnRealName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRealName.Click
        If txtName.Text.Length = 0 Then
            MsgBox("사용자의 이름을 입력하세요.", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Exit Sub
        End If
        If txtJumin.Text.Length = 0 Then
            MsgBox("사용자의 주민등록번호를 입력하세요.", MsgBoxStyle.Exclamation)
            txtJumin.Focus()
            Exit Sub
        End If
        Dim strName As String = txtName.Text
        Dim strJumin As String = txtJumin.Text.Replace("-", "")
        Dim strRetData As String
        Dim strURL As String
        Dim ds As New DataSet("ObjectList")
        Try
            Cursor = Cursors.WaitCursor
            ' The base address comes from rk.GetValue with a fallback. Name and number are
            ' URL-encoded in the system default code page, and the number has no hyphen.
            strURL = rk.GetValue("NAMECHECK_SERVER", "http://www.school-service.example").ToString & "/VelsazaService/Service/VelsazaClientNameCheck.asp?Name=" & HttpUtility.UrlEncode(strName, Encoding.Default) & "&Jumin=" & HttpUtility.UrlEncode(strJumin, Encoding.Default)
            ds.ReadXml(strURL)
            ' The result is the first cell of the first table in the returned XML. A response with
            ' no table or row fails this index and goes to Catch.
            strRetData = ds.Tables(0).Rows(0).Item(0).ToString
            ' Going by the messages, 0 confirms the name, -2 means a mismatch and -3 an
            ' unregistered number; anything else counts as a wrong number. Every failure clears
            ' both boxes and sends focus back to the name.
            If strRetData = CStr(0) Then
                MsgBox(txtName.Text & "님의 실명 확인되었습니다.", MsgBoxStyle.Information)
                IsValidName = True
                ' On success the name is copied to the company name and both inputs are locked, so
                ' the confirmed pair cannot be edited afterwards.
                txtCompanyName.Text = txtName.Text
                lblName.Enabled = False
                txtName.Enabled = False
                lblJumin.Enabled = False
                txtJumin.Enabled = False
                btnRealName.Enabled = False
                txtID.Focus()
            ElseIf strRetData = CStr(-2) Then
                MsgBox("이름과 주민등록번호가 일치하지 않습니다.", MsgBoxStyle.Information)
                txtName.Text = ""
                txtJumin.Text = ""
                txtName.Focus()
            ElseIf strRetData = CStr(-3) Then
                MsgBox("등록되지 않은 주민등록번호입니다." & vbCrLf & "아래의 사이트에서 실명 등록을 하여 주시기 바랍니다." & vbCrLf & "http://www.namecheck.co.kr/per/p00.asp", MsgBoxStyle.Information)
                txtName.Text = ""
                txtJumin.Text = ""
                txtName.Focus()
            Else
                MsgBox("잘못된 주민등록번호입니다. 다시 입력하여 주세요.", MsgBoxStyle.Information)
                txtName.Text = ""
                txtJumin.Text = ""
                txtName.Focus()
            End If
        Catch ex As Exception
            ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMobileAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMobileAuth.Click
        Dim objFrm As New frmMobileAuth(strConn, Application.ProductName)
        ' The mobile number is taken and locked only on OK. Cancelling leaves the box editable.
        If objFrm.ShowDialog = DialogResult.OK Then
            txtMobile.Text = objFrm.fnGetMobile()
            txtMobile.Enabled = False
            btnMobileAuth.Enabled = False
        End If
    End Sub
End Class
