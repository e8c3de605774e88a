' Builds the payment form's list of amounts a member owes, and keeps the form's price totals and
' SMS preview in step with it. Changing the prepay selection reloads lvUncollect from several
' queries run on the shared connection, command and reader fields. UpdateListMoney then sums the
' checked rows into the subject and book fields, and UpdateMoney adds all price fields into the
' totals. Any interaction with the list re-runs that summing. The payment-method combo passes its
' index along the book, tool, exam and etc combos, and DetailSimple switches between the detailed
' and simple layouts and records the choice.
Imports Velsaza.frmAccount
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Velsaza.COMMONFUNCTION
Imports Velsaza.DBCONN
Imports Velsaza.VARS
Imports NControlLibrary
Partial Public Class frmPayment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds lvUncollect in a fixed order: CMS arrears (only when IS_CMS), general arrears, book
    ''' fees, tuition rows, then old-style tuition rows expanded period by period up to the prepay
    ''' horizon. Each row puts its category in the item text and the formatted amount at
    ''' SubItems(3), which UpdateListMoney reads later. The running total skips CMS and book rows.
    ''' </summary>
    Private Sub cboPrePay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrePay.SelectedIndexChanged
        Dim PriceTitle As String = ""
        Dim Price As Integer = 0
        Dim PriceNum As Integer = 0
        Dim PayYear As String = ""
        Dim PayMonth As String = ""
        Dim PriceDiv As Boolean = False
        Dim PriceBase As Integer = 0
        Dim PriceBaseDay As Integer = 29
        Dim TmpDate As Date = Now
        Dim Month28Pay As Boolean = False
        Dim isLoopFinish As Boolean = False
        Dim PayDate As DateTime
        Dim TotalPriceWithUncollect As Integer = 0

        ' Paired with EndUpdate in the Finally block, so the list repaints once even if a query
        ' throws.
        lvUncollect.BeginUpdate()
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            lvUncollect.Items.Clear()
            If IS_CMS Then
                ' The CMS query has its own Try, so a failure there is reported with a "/CMS"
                ' suffix and the remaining queries still run.
                Try
                    'CMS 미납금
                    cmdSQL.CommandType = CommandType.Text
                    cmdSQL.CommandText = "SELECT CmsUncollect FROM Member_CMS_Info WHERE code=@Code AND CmsUncollect>0  "
                    With cmdSQL.Parameters
                        .Clear()
                        .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                    End With
                    dr = cmdSQL.ExecuteReader
                    If dr.HasRows Then
                        While dr.Read
                            If dr("CmsUncollect") > 0 Then
                                With lvUncollect.Items.Add("CMS")
                                    .Tag = 0
                                    .UseItemStyleForSubItems = False
                                    ' The CMS row follows isByCms, while every category added
                                    ' below is checked only when no CMS arrears were found. CMS
                                    ' arrears and the other rows therefore start out as
                                    ' alternatives.
                                    .Checked = isByCms
                                    isHaveCmsUncollect = True
                                    .SubItems.Add("CMS미집금분", Color.Blue, Color.White, New Font("굴림", 9))
                                    .SubItems.Add("")
                                    .SubItems.Add(NPASS.FormatComma(dr("CmsUncollect")))
                                    .SubItems.Add("")
                                    .SubItems.Add("")
                                    .SubItems.Add("")
                                    .SubItems.Add("")
                                    .SubItems.Add("")
                                    .SubItems.Add("")
                                    .SubItems.Add("0")
                                    .SubItems.Add(dr("CmsUncollect"))
                                    .SubItems.Add("0")
                                End With
                            End If
                        End While
                    End If

                Catch ex As Exception
                    ErrorReports(Me.Text & "/CMS", ex.Message, ex.StackTrace)
                Finally
                    ' The reader may never have been opened if the command failed, so an error
                    ' from closing it is swallowed.
                    Try
                        dr.Close()
                    Catch ex As Exception
                    End Try
                End Try
            End If
            '미집금 
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_MEMBER_UNCOLLECT_A"
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With
            ' The scalar result is converted to Integer on assignment, and a zero result adds no
            ' row.
            Dim uc_member As Integer = cmdSQL.ExecuteScalar
            If uc_member <> 0 Then
                With lvUncollect.Items.Add("미납금")
                    .Tag = 0
                    .UseItemStyleForSubItems = False
                    .Checked = Not isHaveCmsUncollect
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add(NPASS.FormatComma(uc_member))
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("")
                    .SubItems.Add("0")
                    .SubItems.Add(uc_member)
                    .SubItems.Add("0")
                End With
                TotalPriceWithUncollect = uc_member
            End If
            '교재비 및 기타
            cmdSQL.CommandType = CommandType.StoredProcedure
            ' There is no parameter block here: the procedure runs with the @Code parameter left
            ' on cmdSQL by the previous call, so this step must stay after it.
            cmdSQL.CommandText = "SP_GET_MEMBER_UNCOLLECT_E"
            dr = cmdSQL.ExecuteReader
            ' Any rows from this query make book pricing list-driven. BookDisplay False lets
            ' UpdateListMoney write txtPriceBook, and the search button is hidden. With no rows
            ' the button is shown and txtPriceBook is left untouched.
            If dr.HasRows Then
                BookDisplay = False
                btnSearch.Visible = False
                While dr.Read
                    ' Book rows with a zero price are skipped.
                    If dr("BookPrice") <> 0 Then
                        With lvUncollect.Items.Add("교재비")
                            .Tag = 0
                            .UseItemStyleForSubItems = False
                            .Checked = Not isHaveCmsUncollect
                            .SubItems.Add(dr("BookTitle"), Color.Blue, Color.White, New Font("굴림", 9))
                            .SubItems.Add("")
                            .SubItems.Add(NPASS.FormatComma(dr("BookPrice")))
                            .SubItems.Add("")
                            .SubItems.Add("")
                            .SubItems.Add(dr("Idx"))
                            .SubItems.Add("")
                            .SubItems.Add("0")
                            .SubItems.Add(dr("BookPrice"))
                            .SubItems.Add("0")
                            .SubItems.Add(dr("BookPrice"))
                            .SubItems.Add("0")
                        End With
                    End If
                End While
            Else
                BookDisplay = True
                btnSearch.Visible = True
            End If
            dr.Close()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_MEMBER_UNCOLLECT_C"
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@IsAdmin", SqlDbType.Bit).Value = IS_ADMIN_USER
                .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
            End With
            ' Each row from this procedure is a single tuition amount; each non-zero Uncollect
            ' becomes one list row and is added to the running total.
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    isLoopFinish = False

                    PriceTitle = dr("PriceTitle")
                    Price = dr("Uncollect")
                    PayDate = dr("PayDate")
                    PayYear = dr("PayYear")
                    PayMonth = dr("PayMonth")
                    PriceBaseDay = dr("PayDay")
                    If Not Price = 0 Then
                        With lvUncollect.Items.Add("수강료")
                            .Tag = dr("No")
                            .UseItemStyleForSubItems = False
                            .Checked = Not isHaveCmsUncollect
                            .SubItems.Add(PriceTitle, Color.Red, Color.White, New Font("굴림", 9))
                            .SubItems.Add(PayMonth)
                            .SubItems.Add(NPASS.FormatComma(Price))
                            .SubItems.Add(PayDate.ToShortDateString)
                            .SubItems.Add("수강종료")
                            .SubItems.Add(dr("No"))
                            .SubItems.Add("")
                            .SubItems.Add(PayYear)
                            .SubItems.Add(PayMonth)
                            .SubItems.Add("0")
                            .SubItems.Add(Price)
                            .SubItems.Add("0")
                        End With
                        TotalPriceWithUncollect += Price
                    End If
                End While
            End If

            dr.Close()
            cmdSQL.CommandType = CommandType.StoredProcedure
            ' This call also reuses the three parameters set for the previous procedure.
            cmdSQL.CommandText = "SP_GET_MEMBER_UNCOLLECT_D"
            'OLD 방식
            dr = cmdSQL.ExecuteReader
            ' MajorSubject ends up holding the title of the first row this query returns, or stays
            ' empty when there are none.
            MajorSubject = ""
            If dr.HasRows Then
                While dr.Read
                    isLoopFinish = False
                    PriceDiv = dr("PriceDiv")
                    PriceBase = dr("PriceBase")
                    PriceTitle = dr("PriceTitle")
                    Price = dr("Price")
                    PriceNum = dr("PriceNum")
                    PayDate = dr("PayDate")
                    PriceBaseDay = dr("PayDay")
                    ' For count-based pricing, price and count scale with the prepay selection.
                    ' SelectedIndex 2 with Price 50000 and PriceNum 4 gives 150000 and 12.
                    If dr("PriceDiv") Then
                        Price = Price * (cboPrePay.SelectedIndex + 1)
                        PriceNum = PriceNum * (cboPrePay.SelectedIndex + 1)
                    End If
                    Month28Pay = dr("isPayedMonth")
                    ' Decides which year and month the first period is booked to. With no cutoff
                    ' (ETC_PAYMENT_MONTHDIV 0) the row's own PayYear and PayMonth are used, moved
                    ' one month ahead when isPayedMonth is set. With a cutoff, a PayDate on or
                    ' after that day goes to the following month: cutoff 25 and a PayDate on the
                    ' 26th books the next month.
                    If ETC_PAYMENT_MONTHDIV = 0 Then
                        PayYear = dr("PayYear")
                        PayMonth = dr("PayMonth")
                        If Month28Pay Then
                            PayYear = PayDate.AddMonths(1).Year
                            PayMonth = PayDate.AddMonths(1).Month
                        End If
                    Else
                        If PayDate.Day >= ETC_PAYMENT_MONTHDIV Then
                            PayYear = PayDate.AddMonths(1).Year
                            PayMonth = PayDate.AddMonths(1).Month
                        Else
                            PayYear = dr("PayYear")
                            PayMonth = dr("PayMonth")
                        End If
                    End If
                    If MajorSubject.Length = 0 Then
                        MajorSubject = dr("PriceTitle")
                    End If
                    ' The exit test comes after the body, so every record yields at least one row.
                    ' Each pass covers PriceBase months starting at PayDate.
                    Do
                        TmpDate = PayDate.AddMonths(PriceBase)
                        ' AddMonths clamps to the last day of a short month, so this pulls a
                        ' period end that landed on the 28th or later back toward PriceBaseDay.
                        ' With PriceBaseDay 31, a TmpDate on the 28th becomes the 31st in a 31-day
                        ' month and the 30th in a 30-day month.
                        If TmpDate.Day >= 28 And TmpDate.Day < PriceBaseDay Then
                            ' The first day of the next month minus one day gives the last day of
                            ' TmpDate's month.
                            Dim mDay As Date = CDate(TmpDate.AddMonths(1).ToString("yyyy-MM-01"))
                            Dim mDay2 As Date = mDay.AddDays(-1)
                            Dim EndDay As Integer = mDay2.Day
                            If EndDay >= PriceBaseDay Then
                                TmpDate = CDate(TmpDate.ToString("yyyy-MM-") & CStr(PriceBaseDay))
                            Else
                                TmpDate = CDate(TmpDate.ToString("yyyy-MM-") & CStr(EndDay))
                            End If
                        End If
                        With lvUncollect.Items.Add("수강료")
                            .Tag = dr("No")
                            .UseItemStyleForSubItems = False
                            ' Zero-price periods are still listed but are left unchecked.
                            If Not Price = 0 Then
                                .Checked = Not isHaveCmsUncollect
                            End If
                            .SubItems.Add(PriceTitle, Color.Red, Color.White, New Font("굴림", 9))
                            .SubItems.Add(PayMonth)
                            .SubItems.Add(NPASS.FormatComma(Price))
                            If dr("PriceDiv") Then '횟수
                                .SubItems.Add("남은 횟수:" & PriceNum)
                                ' + binds tighter than &, so the counts are added before
                                ' concatenation: PriceNum 12 and PriceBase 8 shows 20.
                                .SubItems.Add("납부후 횟수:" & PriceNum + PriceBase)
                                .SubItems.Add(PriceNum)
                            Else '월 별로
                                .SubItems.Add(PayDate.ToShortDateString)
                                .SubItems.Add(TmpDate.ToShortDateString)
                                .SubItems.Add("월별납부")
                            End If
                            .SubItems.Add(PriceBase)
                            .SubItems.Add(PayYear)
                            .SubItems.Add(PayMonth)
                            .SubItems.Add("0")
                            .SubItems.Add(Price)
                            .SubItems.Add("0")
                        End With
                        ' Advances to the next period and recomputes its booking year and month
                        ' with the same cutoff rules used for the first period.
                        PayDate = PayDate.AddMonths(PriceBase)
                        If ETC_PAYMENT_MONTHDIV = 0 Then
                            PayYear = PayDate.Year
                            PayMonth = PayDate.Month
                            If Month28Pay Then
                                PayYear = PayDate.AddMonths(1).Year
                                PayMonth = PayDate.AddMonths(1).Month
                            End If
                        Else
                            If PayDate.Day >= ETC_PAYMENT_MONTHDIV Then
                                PayYear = PayDate.AddMonths(1).Year
                                PayMonth = PayDate.AddMonths(1).Month
                            Else
                                PayYear = PayDate.Year
                                PayMonth = PayDate.Month
                            End If
                        End If

                        TotalPriceWithUncollect += Price
                        ' Stops once the next period starts after today plus the selected number
                        ' of prepay months. SelectedIndex 0 covers periods up to now, and each
                        ' higher index adds one more month.
                        If PayDate > Now.AddMonths(cboPrePay.SelectedIndex) Then
                            isLoopFinish = True
                        End If
                    Loop Until isLoopFinish = True
                End While
            End If
            dr.Close()
            ' This total counts every listed arrears and tuition row, checked or not.
            ' UpdateListMoney replaces it with the checked-row sum below.
            PaySubject = TotalPriceWithUncollect
            txtPriceSubject.Text = NPASS.FormatComma(TotalPriceWithUncollect)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            lvUncollect.EndUpdate()
            strConn.Close()

            Cursor = Cursors.Default
        End Try
        ' UpdateListMoney already calls UpdateMoney, so UpdateMoney runs twice here. Both calls
        ' happen even when loading failed, using whatever rows were added.
        UpdateListMoney()
        UpdateMoney()
    End Sub
    Private Sub cboPayDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayDiv.SelectedIndexChanged
        ' Each payment-method combo copies its index to the next one (book, tool, exam, etc), so a
        ' choice here sets all five through a chain of change events.
        cboPayDivBook.SelectedIndex = cboPayDiv.SelectedIndex
        ' A card payment shows the card selector and hides the cash-receipt option; every other
        ' method does the reverse.
        If cboPayDiv.Text = "카드 결제" Then
            cboPayCard.Visible = True
            chkCashReceipt.Visible = False
        Else
            cboPayCard.Visible = False
            chkCashReceipt.Visible = True
        End If
        ' The CMS payment date picker is shown only for the CMS deposit method.
        If cboPayDiv.Text = "CMS 입금" Then
            lblCMS.Visible = True
            dtpCmsPayDate.Visible = True
        Else
            lblCMS.Visible = False
            dtpCmsPayDate.Visible = False
        End If
    End Sub
    Private Sub cboPayDivBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayDivBook.SelectedIndexChanged
        cboPayDivTool.SelectedIndex = cboPayDivBook.SelectedIndex
    End Sub
    Private Sub cboPayDivTool_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayDivTool.SelectedIndexChanged
        cboPayDivExam.SelectedIndex = cboPayDivTool.SelectedIndex
    End Sub
    Private Sub cboPayDivExam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayDivExam.SelectedIndexChanged
        cboPayDivEtc.SelectedIndex = cboPayDivExam.SelectedIndex
    End Sub
    Private Sub btnToDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDetail.Click
        DetailSimple(True)
    End Sub
    Private Sub btnToSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToSimple.Click
        DetailSimple(False)
    End Sub
    Private Sub chkSms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSms.CheckedChanged
        ' Both branches switch to the detailed layout, because DetailSimple reads chkSms to pick
        ' the taller size that fits the preview group.
        If chkSms.Checked Then
            grpSmsPreview.Visible = True
            DetailSimple(True)
        Else
            grpSmsPreview.Visible = False
            DetailSimple(True)
        End If
    End Sub
    ''' <summary>
    ''' True shows the detail panel and sizes the form by whether the SMS preview is on. False shows
    ''' the simple panel at a fixed position in a shorter form. Either way the choice is written to
    ''' rk under DetailPayment.
    ''' </summary>
    Private Sub DetailSimple(ByVal _de As Boolean)
        If _de Then

            pnlDetail.Visible = True
            pnlSimple.Visible = False
            If chkSms.Checked Then
                Me.Size = New Size(688, 512)
            Else
                Me.Size = New Size(688, 440)

            End If
            rk.SetValue("DetailPayment", True)
        Else

            pnlDetail.Visible = False
            pnlSimple.Visible = True
            pnlSimple.Location = New Point(8, 136)
            Me.Size = New Size(688, 312)
            rk.SetValue("DetailPayment", False)
        End If
    End Sub

    ''' <summary>
    ''' Totals are recomputed on any key press or mouse movement over the list, which picks up
    ''' checkbox toggles made with either.
    ''' </summary>
    Private Sub lvUncollect_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lvUncollect.KeyPress
        UpdateListMoney()
    End Sub

    Private Sub lvUncollect_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvUncollect.MouseMove
        UpdateListMoney()
    End Sub
    ''' <summary>
    ''' Recomputes the subject and book amounts from checked rows only, parsing the formatted amount
    ''' in SubItems(3). Rows whose item text is 교재비 go to the book total; every other category, CMS
    ''' included, goes to the subject total.
    ''' </summary>
    Private Sub UpdateListMoney()
        Dim PriceBook As Integer = 0
        Dim PriceSum As Integer = 0

        For Each lv As ListViewItem In lvUncollect.CheckedItems
            If lv.SubItems(0).Text = "교재비" Then
                PriceBook += CInt(NPASS.FormatInteger(lv.SubItems(3).Text))
            Else
                PriceSum += CInt(NPASS.FormatInteger(lv.SubItems(3).Text))
            End If
        Next
        PaySubject = PriceSum
        txtPriceSubject.Text = NPASS.FormatComma(PriceSum)
        '교재비 표시 상태
        If BookDisplay = False Then
            ' Written only when book fees came from the list; otherwise the field keeps its
            ' current value.
            txtPriceBook.Text = NPASS.FormatComma(PriceBook)
        End If
        UpdateMoney()

    End Sub
    ''' <summary>
    ''' Parses each price textbox, stores the results in the PriceRst fields and writes their sum to
    ''' both total boxes, then refreshes the SMS preview from the new total. Seperator records the
    ''' step reached, so an error report ends with it: text in the book field that fails to parse
    ''' reports //2.
    ''' </summary>
    Private Sub UpdateMoney()
        Dim Seperator As Integer = 0
        Try
            Dim tmpStr As String = ""
            Seperator = 1
            tmpStr = NPASS.FormatInteger(txtPriceSubject.Text)
            ' A textbox that reduces to an empty string counts as 0.
            PriceRstSubject = CInt(IIf(tmpStr = "", "0", tmpStr.ToString))

            Seperator = 2
            tmpStr = NPASS.FormatInteger(txtPriceBook.Text)
            PriceRstBook = CInt(IIf(tmpStr = "", "0", tmpStr.ToString))

            Seperator = 3
            tmpStr = NPASS.FormatInteger(txtPriceTool.Text)
            PriceRstTool = CInt(IIf(tmpStr = "", "0", tmpStr.ToString))

            Seperator = 4
            tmpStr = NPASS.FormatInteger(txtPriceExam.Text)
            PriceRstExam = CInt(IIf(tmpStr = "", "0", tmpStr.ToString))

            Seperator = 5
            tmpStr = NPASS.FormatInteger(txtPriceEtc.Text)
            PriceRstEtc = CInt(IIf(tmpStr = "", "0", tmpStr.ToString))

            Seperator = 6
            PriceRstTotal = PriceRstSubject + PriceRstBook + PriceRstTool + PriceRstExam + PriceRstEtc
            txtPriceTotal.Text = NPASS.FormatComma(PriceRstTotal)
            txtSimplePriceTotal.Text = NPASS.FormatComma(PriceRstTotal)

            Seperator = 7
            'Sms
            If SMS(SMSINDEX_PAYMENT).SMSUserOrNot Then
                ' When SMSUserOrNot is set, the preview shows a notice in red instead of the
                ' message template.
                txtSmsPreview.ForeColor = Color.Red
                txtSmsPreview.Text = "수강료 납부 SMS를 사용안함으로 설정되어 있습니다."
                Seperator = 8
            Else
                txtSmsPreview.ForeColor = Color.Blue
                ' Fills the template's [학생] and [금액] placeholders with the student name and the
                ' formatted total, and turns line breaks into spaces for the one-line preview.
                txtSmsPreview.Text = SMS(SMSINDEX_PAYMENT).SMSSendText.Replace("[학생]", txtName.Text).Replace("[금액]", txtPriceTotal.Text).Replace(vbCrLf, " ")
                Seperator = 9
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message & "//" & CStr(Seperator), ex.StackTrace)
        End Try
    End Sub

End Class
