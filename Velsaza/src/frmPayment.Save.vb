' Records a member's payment from the payment form. The OK handler optionally files one CMS
' request for all amounts paid by CMS, issues a cash receipt, and opens the shared connection. It
' then writes book, tool, exam and other fees and each checked row of lvUncollect, and resets the
' uncollected balance. Each payment call's result is appended to PromotionContent with a ";"
' separator. Whether any text other than separators remains decides the follow-up: SMS, receipt
' printing, points and status refresh, or cancelling the CMS request. Three context-menu handlers
' set, clear or invert the check marks that choose which rows are paid.
Imports System.Data.SqlClient
Imports NControlLibrary

Partial Public Class frmPayment
    Inherits System.Windows.Forms.Form

    '국세청 현금영수증 발생 관련 변수

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, _
        btnSimpleOK.Click
        ' Reused by both the book loop and the lvUncollect loops; it always holds the row
        ' currently being written.
        Dim lvItem As ListViewItem
        Dim DateTmp As Date
        ' Discount and session text for the current subject row; it is rebuilt for each subject
        ' before that row's payment call.
        Dim PromotionMonth As String = ""
        ' Collects each payment call's result followed by ";". For example, one tool fee and one
        ' book row give "<result>;-57;" when the book index is 57. It is empty or only separators
        ' when nothing was written.
        Dim PromotionContent As String = ""
        ' Comma-joined subject names of non-ended subjects, passed to the non-CMS payment SMS.
        Dim ResultsCode As String = ""
        ' Sum of every fee whose payment method is "CMS 입금"; a value above 0 means one CMS request
        ' was filed.
        Dim CMSMoney As Integer = 0
        ' Index returned for the CMS request, or 0 when none was made; it is passed to every
        ' payment row written in this click.
        Dim CMSPayReceiptIdx As Integer = 0

        ' Runs before any PriceRst value or checked row is read below.
        UpdateMoney()

        ' An empty selection is allowed after confirmation, so book, tool or other fees can still
        ' be paid alone.
        If lvUncollect.CheckedItems.Count = 0 Then
            If MsgBox("체크된 수강 과목이 없습니다." & Chr(13) & Chr(10) & "그래도 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' A zero total is also allowed after confirmation.
        If PriceRstTotal = 0 Then
            If MsgBox("납부 금액이 0원입니다. 계속 진행하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        '납부일이 미래 일자일 경우 계속 진행할 수 있게끔 해 준다.
        If DateDiff(DateInterval.Day, Now, dtpPaydate.Value) > 0 Then
            ' DateDiff counts calendar days from now to the chosen pay date, so only a date from
            ' tomorrow onward triggers this prompt.
            If MsgBox("납부일이 미래 일자입니다. 납부를 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        '국세청 현금영수증 처리
        Dim intCashReciptNum As Integer = 0

        DateTmp = dtpPaydate.Value


        Try
            ' The wait cursor is restored in Finally on every exit from this block.
            Me.Cursor = Cursors.WaitCursor

            'CMS 신청일 경과

            If Me.isCmsValidate AndAlso (cboPayDiv.Text = "CMS 입금" _
                Or cboPayDivEtc.Text = "CMS 입금" _
                Or cboPayDivExam.Text = "CMS 입금" _
                Or cboPayDivTool.Text = "CMS 입금" _
                Or cboPayDivBook.Text = "CMS 입금") Then

                ' The chosen CMS date must match the date fnCreateJobDate derives from it,
                ' compared as short date strings. On a mismatch the click stops before anything is
                ' written.
                Dim dtCmsPayDate, dtCmsPayDate2 As Date
                dtCmsPayDate = dtpCmsPayDate.Value
                Dim strCmsPayDate As String = dtCmsPayDate.ToShortDateString
                dtCmsPayDate2 = CMSFUNCTION.fnCreateJobDate(dtpCmsPayDate.Value, False)

                If strCmsPayDate <> dtCmsPayDate2.ToShortDateString Then
                    MsgBox("CMS신청 날짜에 문제가 있습니다. 창을 닫은후 다시 시도하세요", vbInformation)
                    Exit Sub
                End If


                If cboPayDivBook.Text = "CMS 입금" Then
                    ' Each fee paid by CMS is added in, so a 30000 book fee plus a 100000 subject
                    ' fee, both by CMS, give CMSMoney 130000 and a single request.
                    CMSMoney = CMSMoney + NPASS.FormatInteger(txtPriceBook.Text)
                End If


                If cboPayDivTool.Text = "CMS 입금" Then
                    CMSMoney = CMSMoney + NPASS.FormatInteger(txtPriceTool.Text)
                End If
                If cboPayDivExam.Text = "CMS 입금" Then
                    CMSMoney = CMSMoney + NPASS.FormatInteger(txtPriceExam.Text)
                End If

                If cboPayDivEtc.Text = "CMS 입금" Then
                    CMSMoney = CMSMoney + NPASS.FormatInteger(txtPriceEtc.Text)
                End If
                If cboPayDiv.Text = "CMS 입금" Then

                    CMSMoney = CMSMoney + NPASS.FormatInteger(txtPriceSubject.Text)
                End If


                If CMSMoney > 0 Then
                    ' From here on, every row written in this click uses the CMS date as its pay
                    ' date instead of the date the user picked.
                    CMSPayReceiptIdx = CMSFUNCTION.fnInsertCmsPayment(Me.MemberCode, dtpCmsPayDate.Value, CMSMoney)
                    dtpPaydate.Value = dtpCmsPayDate.Value
                End If
            End If

            Try
                ' The receipt covers PriceRstTotal. A returned number of 0 is treated as failure,
                ' and that 0 is still passed to the payment rows. Exceptions are only reported, so
                ' the payment goes on without a receipt.
                If chkCashReceipt.Checked AndAlso CashTaxIdentity.Length > 0 Then
                    intCashReciptNum = CASHTAX.PublishCashTax(Me.MemberCode, Me.CashTaxIdentity, PriceRstTotal, AccountDate, AccountTime, "", "", CashTaxSms)
                    If intCashReciptNum = 0 Then
                        MsgBox("국세청 현금영수증 발행에 실패하였습니다.", vbExclamation)
                    End If
                End If
            Catch ex As Exception
                ErrorReports(Me.Text + ":현금영수증", ex.Message, ex.StackTrace)
            End Try

            ' Opened once and closed in Finally; every cmdSQL call in this block runs while it is
            ' open.
            strConn.Open()

            ' Book, tool, exam and other fees are written only while the detail panel is shown,
            ' each with its own payment method combo.
            If pnlDetail.Visible = True Then
                If BookDisplay = True And PriceRstBook > 0 Then
                    ' One book sale per checked row of the book form's list; the second column is
                    ' converted with CInt as the count passed in.
                    For Each lvItem In frmBook.lvBook.CheckedItems
                        PromotionContent = PromotionContent & MEMBERSTATUS.MemberBookAdd(MemberCode, lvItem.SubItems.Item(0).Text, "판매", CInt(lvItem.SubItems.Item(1).Text), "완납", cboPayDivBook.Text, cboPayCard.Text, dtpPaydate.Value, "", CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum) & ";"
                    Next
                End If

                If PriceRstTool > 0 Then PromotionContent = PromotionContent & _
                    MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "교구비", "", cboPayDivTool.Text, PriceRstTool, cboPayCard.Text, dtpPaydate.Value, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, 0) & ";"
                If PriceRstExam > 0 Then PromotionContent = PromotionContent & _
                    MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "원서비", "", cboPayDivExam.Text, PriceRstExam, cboPayCard.Text, dtpPaydate.Value, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, 0) & ";"
                If PriceRstEtc > 0 Then PromotionContent = PromotionContent & _
                    MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "기타", "", cboPayDivEtc.Text, PriceRstEtc, cboPayCard.Text, dtpPaydate.Value, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, 0) & ";"
            End If

            '납부 과목 처리
            For Each lvItem In lvUncollect.CheckedItems
                ' Column 0 selects the kind of row: "미납금" (uncollected balance), "CMS", "교재비"
                ' (book) or, for anything else, a subject fee.
                If lvItem.SubItems.Item(0).Text = "미납금" Then
                    '미납금 입금 부분
                    PromotionContent = PromotionContent & _
                    MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "미납금", "", cboPayDiv.Text, NPASS.FormatInteger(lvItem.SubItems(3).Text), cboPayCard.Text, dtpPaydate.Value, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, 0) & ";"
                Else
                    If lvItem.SubItems.Item(0).Text = "CMS" Then
                        PromotionContent = PromotionContent & _
                       MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "Cms미납금 입금", "", cboPayDiv.Text, NPASS.FormatInteger(lvItem.SubItems(3).Text), cboPayCard.Text, dtpPaydate.Value, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, 0) & ";"
                    Else
                        '교재비인 경우에는 판매 건수 업데이트 및 전체 교재비 건수 업데이트
                        If lvItem.SubItems.Item(0).Text = "교재비" Then
                            ' A failure here is reported and the loop moves on to the next row.
                            Try
                                cmdSQL.CommandType = CommandType.StoredProcedure
                                cmdSQL.CommandText = "SP_SET_SUBJECT_BOOK_PAY2"
                                With cmdSQL.Parameters
                                    .Clear()
                                    .Add("@Idx", SqlDbType.Int).Value = lvItem.SubItems(6).Text
                                    .Add("@BookPrice", SqlDbType.Int).Value = NPASS.FormatInteger(lvItem.SubItems(3).Text)

                                    ' A book paid through a CMS request is stored as "미납" because
                                    ' the money is collected later through that request. Every
                                    ' other method is stored as "완납".
                                    If cboPayDivBook.Text = "CMS 입금" And CMSPayReceiptIdx > 0 Then
                                        .Add("@PayStatus", SqlDbType.VarChar).Value = "미납"
                                    Else
                                        .Add("@PayStatus", SqlDbType.VarChar).Value = "완납"
                                    End If
                                    .Add("@PayDiv", SqlDbType.VarChar).Value = cboPayDivBook.Text
                                    ' A card name is stored only for card payments.
                                    .Add("@PayCard", SqlDbType.VarChar).Value = IIf(cboPayDivBook.Text = "카드 결제", cboPayCard.Text, "")
                                    .Add("@PayDate", SqlDbType.SmallDateTime).Value = dtpPaydate.Value
                                End With
                                cmdSQL.ExecuteNonQuery()
                                ' A book row adds its index negated, such as "-57;". The entry is
                                ' not blank, so it still counts as a written payment for the
                                ' checks after the loop.
                                PromotionContent = PromotionContent & CInt(lvItem.SubItems(6).Text) * -1 & ";"

                                ' CMS입금처리
                                If cboPayDivBook.Text = "CMS 입금" And CMSPayReceiptIdx > 0 Then

                                    ' Links this book row to the CMS request so that request's
                                    ' amount can be traced per book.
                                    cmdSQL.CommandType = CommandType.Text
                                    cmdSQL.CommandText = "INSERT INTO Member_CMS_Payment   " & _
                                                " (RequestIdx, BookIdx, PayDiv, PayDate, Price) VALUES   " & _
                                                " (@RequestIdx, @BookIdx, 'B', @PayDate, @Price) "

                                    With cmdSQL.Parameters
                                        .Clear()
                                        .Add("@RequestIdx", SqlDbType.Int).Value = CMSPayReceiptIdx
                                        .Add("@BookIdx", SqlDbType.Int).Value = lvItem.SubItems(6).Text
                                        .Add("@PayDate", SqlDbType.SmallDateTime).Value = dtpPaydate.Value
                                        .Add("@Price", SqlDbType.Int).Value = NPASS.FormatInteger(lvItem.SubItems(3).Text)
                                    End With

                                    cmdSQL.ExecuteNonQuery()
                                End If

                            Catch ex As Exception
                                ErrorReports("Payment:Book", ex.Message, ex.StackTrace)
                            End Try
                        Else
                            '할인율 설정
                            If CInt(lvItem.SubItems.Item(10).Text) <> 0 Then
                                ' Column 10 holds a percent and column 12 an amount. For example,
                                ' 10 and 5000 give "10% 할인" followed by the formatted 5000 and "원
                                ' 할인", with no separator.
                                PromotionMonth = lvItem.SubItems.Item(10).Text & "% 할인"
                            Else
                                PromotionMonth = ""
                            End If
                            If CInt(lvItem.SubItems(12).Text) <> 0 Then
                                '할인된 금액이 있을 경우
                                PromotionMonth = PromotionMonth & NPASS.FormatComma(lvItem.SubItems(12).Text) & "원 할인"
                            End If

                            '수강료 납부 여부: 수강 종료 과목일 경우
                            If lvItem.SubItems.Item(5).Text = "수강종료" Then
                                ' The receipt row is written only when PaySubject equals the
                                ' amount in txtPriceSubject. The stored procedure below runs
                                ' either way.
                                If PaySubject = NPASS.FormatInteger(txtPriceSubject.Text) Then
                                    PromotionContent = PromotionContent & _
                                    MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "수강료", lvItem.SubItems(1).Text, cboPayDiv.Text, NPASS.FormatInteger(lvItem.SubItems(3).Text), cboPayCard.Text, CInt(lvItem.SubItems.Item(8).Text), CInt(lvItem.SubItems.Item(9).Text), dtpPaydate.Value, lvItem.SubItems.Item(4).Text, lvItem.SubItems.Item(5).Text, PromotionMonth, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, lvItem.Tag) & ";"
                                End If

                                ' Finishes the ended subject identified by column 6.
                                Try
                                    '수강 종료 납부 처리
                                    cmdSQL.CommandType = CommandType.StoredProcedure
                                    cmdSQL.CommandText = "SP_SET_MEMBER_PAYMENT_A"
                                    With cmdSQL.Parameters
                                        .Clear()
                                        .Add("@Idx", SqlDbType.Int).Value = CInt(lvItem.SubItems(6).Text)
                                    End With
                                    cmdSQL.ExecuteNonQuery()
                                Catch ex As Exception
                                    ErrorReports("Payment:SubjectOver", ex.Message, ex.StackTrace)
                                End Try

                            Else
                                ' Ended subjects are not included in the SMS subject list.
                                If ResultsCode.Length = 0 Then
                                    ResultsCode = lvItem.SubItems(1).Text
                                Else
                                    ResultsCode = ResultsCode & "," & lvItem.SubItems(1).Text
                                End If

                                ' Column 6 selects monthly billing. Any other value is handled as
                                ' billing per session.
                                If lvItem.SubItems.Item(6).Text = "월별납부" Then
                                    Try
                                        cmdSQL.CommandType = CommandType.Text
                                        cmdSQL.CommandText = "SELECT COUNT(*) FROM Member_Payment WHERE Code=@Code AND Subject=@Subject AND PayYear=@PayYear AND PayMonth=@PayMonth "
                                        With cmdSQL.Parameters
                                            .Clear()
                                            .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                                            .Add("@Subject", SqlDbType.VarChar).Value = lvItem.SubItems(1).Text
                                            .Add("@PayYear", SqlDbType.Int).Value = lvItem.SubItems(8).Text
                                            .Add("@PayMonth", SqlDbType.Int).Value = lvItem.SubItems(9).Text
                                        End With
                                        ' Columns 8 and 9 give the year and month being paid. If
                                        ' the user declines, Exit Try skips this row's stored
                                        ' procedure and payment row, but the loop continues.
                                        If CInt(cmdSQL.ExecuteScalar) > 0 Then
                                            If MsgBox(lvItem.SubItems(8).Text & "년 " & lvItem.SubItems(9).Text & "월분은 이미 납부된 내역이 있습니다." & Chr(13) & Chr(10) & lvItem.SubItems(9).Text & "월분 수납 작업을 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                                                Exit Try
                                            End If
                                        End If

                                        '월별 납부 처리
                                        cmdSQL.CommandType = CommandType.StoredProcedure
                                        cmdSQL.CommandText = "SP_SET_MEMBER_PAYMENT_B2"
                                        With cmdSQL.Parameters
                                            .Clear()
                                            .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                                            .Add("@Subject", SqlDbType.VarChar).Value = lvItem.SubItems(1).Text
                                            ' Column 5 is parsed with CDate and must be a valid
                                            ' date, or this row fails into the catch below.
                                            .Add("@PayDate", SqlDbType.DateTime).Value = CDate(lvItem.SubItems(5).Text)
                                        End With
                                        cmdSQL.ExecuteNonQuery()

                                        '월별 납부의 경우 수강료 건수가 변경되지 않기 때문에 한 번만 기재한다.
                                        If PaySubject = NPASS.FormatInteger(txtPriceSubject.Text) Then
                                            ' The period end recorded is one day before the column
                                            ' 5 date.
                                            PromotionContent = PromotionContent & _
                                            MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "수강료", lvItem.SubItems(1).Text, cboPayDiv.Text, NPASS.FormatInteger(lvItem.SubItems(3).Text), cboPayCard.Text, CInt(lvItem.SubItems.Item(8).Text), CInt(lvItem.SubItems.Item(9).Text), dtpPaydate.Value, lvItem.SubItems.Item(4).Text, CDate(lvItem.SubItems.Item(5).Text).AddDays(-1).ToShortDateString, PromotionMonth, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, lvItem.Tag) & ";"
                                        End If
                                    Catch ex As Exception
                                        ErrorReports("Payment:MonthlyPay", ex.Message, ex.StackTrace)
                                    End Try
                                Else
                                    Try

                                        '회차별 수납 처리
                                        cmdSQL.CommandType = CommandType.StoredProcedure
                                        cmdSQL.CommandText = "SP_SET_MEMBER_PAYMENT_C"
                                        With cmdSQL.Parameters
                                            .Clear()
                                            .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                                            .Add("@Subject", SqlDbType.VarChar).Value = lvItem.SubItems(1).Text
                                            ' Column 7 is the number of sessions being paid.
                                            .Add("@PriceNum", SqlDbType.Int).Value = CInt(lvItem.SubItems.Item(7).Text)
                                        End With
                                        cmdSQL.ExecuteNonQuery()

                                        '최종 납부일 업데이트
                                        COMMONFUNCTION.UpdatePayDay(MemberCode)

                                        ' For example, no discount and 8 sessions give "8회분 수강료".
                                        PromotionMonth = PromotionMonth & lvItem.SubItems.Item(7).Text & "회분 수강료"

                                        '회차별 수강 처리의 경우 항상 수강료 회수가 변경되기 때문에 매번 기재한다.
                                        If PaySubject = NPASS.FormatInteger(txtPriceSubject.Text) Then
                                            PromotionContent = PromotionContent & _
                                            MEMBERSTATUS.MemberPayment(MemberCode, MemberJumin, "수강료", lvItem.SubItems(1).Text, cboPayDiv.Text, NPASS.FormatInteger(lvItem.SubItems(3).Text), cboPayCard.Text, CInt(lvItem.SubItems.Item(8).Text), CInt(lvItem.SubItems.Item(9).Text), dtpPaydate.Value, PromotionMonth, CMSPayReceiptIdx, chkCashReceipt.Checked, intCashReciptNum, lvItem.Tag) & ";"
                                        End If
                                    Catch ex As Exception
                                        ErrorReports("Payment:StepedPay", ex.Message, ex.StackTrace)
                                    End Try
                                End If
                            End If
                            ' Added once for each subject row processed, including a monthly row
                            ' the user declined above.
                            If BonusPointLicense > 0 Then
                                AddPoint(MemberCode, MemberJumin, BonusPointLicense, "수강료 납부 자격증 보너스")
                            End If
                        End If
                    End If
                End If
            Next

            'Step3 - 미수금 관련 처리
            Try
                ' Runs even when no rows are checked, replacing the stored balance with
                ' txtUncollect.
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_SET_MEMBER_PAYMENT_D"
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@Uncollect", SqlDbType.Int).Value = NPASS.FormatInteger(txtUncollect.Text)
                    .Add("@IsNewCollect", SqlDbType.Bit).Value = False
                End With
                ' The flag turns True if any checked "미납금" row exists.
                For Each lvItem In lvUncollect.Items
                    If lvItem.SubItems.Item(0).Text = "미납금" AndAlso lvItem.Checked = True Then
                        cmdSQL.Parameters("@IsNewCollect").Value = True
                    End If
                Next
                cmdSQL.ExecuteNonQuery()
            Catch ex As Exception
                ErrorReports("Payment:Uncollect", ex.Message, ex.StackTrace)
            End Try
        Catch ex As Exception
            ' An exception outside the inner Try blocks stops the remaining items. The SMS,
            ' printing, points and status updates below run only when a payment row was written
            ' (PromotionContent); otherwise a CMS request made above is withdrawn.
            ErrorReports(Me.Text + ":Step1", ex.Message, ex.StackTrace)
        Finally
            ' Reached even after the early Exit Sub on a CMS date mismatch.
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' Requires at least one written payment.
        If chkSms.Checked = True AndAlso PromotionContent.Replace(";", "").Length > 0 Then
            ' A CMS payment sends the CMS notice with the amount and the CMS date. Otherwise the
            ' notice carries the total and ResultsCode.
            If CMSMoney > 0 Then
                If SMSSEND.AutoSendSms_PaymentCMS(MemberCode, CMSMoney, dtpCmsPayDate.Value.ToString("MM월 dd일")) Then
                    GenerateSMS(1)
                Else
                    MsgBox("납부 알림 SMS 전송에 실패하였습니다.", MsgBoxStyle.Exclamation)
                End If
            Else
                If SMSSEND.AutoSendSms_Payment(MemberCode, PriceRstTotal, ResultsCode) Then
                    GenerateSMS(1)
                Else
                    MsgBox("납부 알림 SMS 전송에 실패하였습니다.", MsgBoxStyle.Exclamation)
                End If
            End If

        End If

        Try

            '납부 영수증 출력 선택시
            If chkPrint.Checked AndAlso PromotionContent.Replace(";", "").Length > 0 Then
                ' The receipt is built from PromotionContent, so it reflects only rows that were
                ' actually written.
                PrintDocumentReceipt(Me.MemberCode, PromotionContent)

            End If
        Catch ex As Exception
            ErrorReports(Me.Text + ":Step2", ex.Message, ex.StackTrace)
        End Try

        'Step3 - 레지스트리 처리
        rk.SetValue("PaymentChkPint", CType(chkPrint.Checked, Boolean))
        rk.SetValue("PaymentChkSms", CType(chkSms.Checked, Boolean))

        If PromotionContent.Replace(";", "").Length > 0 Then
            If BonusPoint > 0 Then
                AddPoint(MemberCode, MemberJumin, BonusPoint, "수강료 납부 보너스")
            End If
            ' The total is passed in thousands. Math.Round rounds halves to even, so 125600 gives
            ' 126 and 2500 gives 2.
            GeneratePayment(Math.Round(PriceRstTotal / 1000))
            MEMBERSTATUS.UpdateMemberStatus()
            MEMBERSTATUS.UpdateMemberUncollect()
            fnAddWorking("수강료 납부(" & MemberCode & "/" & PriceRstTotal & "원)")
            ' Setting DialogResult closes the modal form, and the caller sees OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' No payment row refers to the CMS request made in this click, so it is withdrawn
            ' with the uncollected CMS amount it added.
            If CMSPayReceiptIdx > 0 Then CMSFUNCTION.fnCmsDeleteRequest(MemberCode, CMSPayReceiptIdx)
            ShowMsg("수강료 납부가 취소되었습니다.", 2)
            ' The caller sees Cancel even when a cash receipt or some stored procedure calls went
            ' through.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    Private Sub cmSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSelectAll.Click
        Dim lvItem As ListViewItem
        ' Every row is checked, including "미납금" and "CMS" rows, so all of them are paid on OK.
        For Each lvItem In lvUncollect.Items
            lvItem.Checked = True
        Next
    End Sub

    Private Sub cmUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmUnselectAll.Click
        Dim lvItem As ListViewItem
        ' With nothing checked, OK asks for confirmation before continuing.
        For Each lvItem In lvUncollect.Items
            lvItem.Checked = False
        Next
    End Sub

    Private Sub cmInvertAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmInvertAll.Click
        Dim lvItem As ListViewItem
        ' Flips each row independently.
        For Each lvItem In lvUncollect.Items
            lvItem.Checked = Not (lvItem.Checked)
        Next
    End Sub

End Class
