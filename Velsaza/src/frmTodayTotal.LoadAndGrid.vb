' Loads income and expense records for a date range into lvIncome, totals them by payment method
' and by title into the summary text boxes, and fills lstTotalMembers with per-subject member
' counts from a stored procedure. Load sets up the combos, dates and permission-based enabling,
' then runs UpdateGrid and UpdateLstMembers; the date buttons move the range and run both again.
' Both loaders share strConn, cmdSQL and dr: each opens the connection, sets its own command type
' and text, reads, and closes in Finally, so they must run one after the other.
' UpdateGridHighPriceCheck reads amounts back from the list view's subitem text, so it depends on
' the column order UpdateGrid writes.
Option Explicit On

Imports System.Data.SqlClient
Imports NControlLibrary

Partial Public Class frmTodayTotal
    Inherits System.Windows.Forms.Form

    Private Sub frmTodayTotal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnAddWorking("[실행] " & Me.Text)

        ' The combos are filled before the SelectedIndex = 0 assignments below, which need at
        ' least one item to exist; cboTitle1 ends up filtering income titles and cboTitle2 expense
        ' titles, per the clauses UpdateGrid builds.
        Call fnSetComboMoneyInOutDiv(cboTitle2, False, True)
        Call fnSetComboMoneyInOutDiv(cboTitle1, True, True)

        ' Both pickers start on the current day; UpdateGrid widens the range to 00:00:00 through
        ' 23:59:59, so the first load shows one whole day.
        dtpSDate.Value = Now
        dtpEDate.Value = Now

        cboTitle1.SelectedIndex = 0
        cboTitle2.SelectedIndex = 0
        cboPayMethod.SelectedIndex = 0
        cboCashReceipt.SelectedIndex = 0

        ' Modify and remove share one permission flag, while the input buttons follow
        ' PERMIT_PAYMENT instead.
        ucIncomeModify.Enabled = PERMIT_PAYMODIFY
        ucIncomeRemove.Enabled = PERMIT_PAYMODIFY

        ucInputIncome.Enabled = PERMIT_PAYMENT
        ucInputExpense.Enabled = PERMIT_PAYMENT
        ucExcelOutput.Enabled = PERMIT_EXCEL
        ' The print controls are only ever disabled here; with permission they keep their designer
        ' state.
        If PERMIT_PRINT = False Then
            btnPrintSetted.Enabled = False
            ucPrint.Enabled = False
            ucPreview.Enabled = False
        End If

        ' The grid loads before the member list; each call opens and closes strConn itself.
        Call UpdateGrid()
        Call UpdateLstMembers()
    End Sub

    Private Sub UpdateGrid()
        Try
            ' Per-method sums, per-method counts and per-title breakdowns are all local, so every
            ' call starts again from zero.
            Dim lguTotalIncomePrice As Long = 0
            Dim lguTotalExpensePrice As Long = 0
            Dim lguTotalCash As Long = 0
            Dim lguTotalCard As Long = 0
            Dim lguTotalOnline As Long = 0
            Dim lguTotalEtc As Long = 0
            Dim lngTotalIncomeNum As Integer = 0
            Dim lngTotalExpenseNum As Integer = 0
            Dim intTotalCash As Integer = 0
            Dim intTotalCard As Integer = 0
            Dim lguTotalCheck As Long = 0
            Dim lguTotalCheckNum As Long = 0
            Dim lguTotalOnlineNum As Long = 0
            Dim lguTotalEtcNum As Long = 0
            Dim lguBASE_PAY As Long = 0
            Dim lguBASE_BOOK As Long = 0
            Dim lguBASE_TOOL As Long = 0
            Dim lguBASE_EXAM As Long = 0
            Dim lguBASE_ETC As Long = 0
            Dim lguOUTCOME_MANAGE As Long = 0
            Dim lguOUTCOME_TAX As Long = 0
            Dim lguOUTCOME_PAY As Long = 0
            Dim lguOUTCOME_FOOD As Long = 0
            Dim lguOUTCOME_REFUND As Long = 0
            Dim lguOUTCOME_ETC As Long = 0
            Dim intTotalCashReceiptNum As Integer = 0
            Dim lguTotalCashReceipt As Long = 0
            Dim intIconImageIndex As Short = 0

            Me.Cursor = Cursors.WaitCursor
            ' The Finally block closes strConn even when the query or reading throws.
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' IncomePriceFee subtracts the rounded card fee only for '카드 결제' rows, e.g.
            ' IncomePrice 10000 with CardRate 3 gives 10000 - ROUND(300,0) = 9700; other rows keep
            ' IncomePrice. A null PayDiv is reported as '현금 결제'.
            cmdSQL.CommandText = "SELECT A.No, A.Code, A.Name, A.Incomediv, A.Incometitle, A.IncomeDetail, " & _
                                        "IncomePrice, " & _
                                        "CASE WHEN PayDiv = '카드 결제' THEN IncomePrice - ROUND(IncomePrice * CardRate / 100, 0) ELSE IncomePrice END IncomePriceFee, " & _
                                        "A.ExpensePrice, " & _
                                        "ISNULL(A.PayDiv, '현금 결제') AS PayDiv , A.CardName, A.CardRate, " & _
                                        "A.Memo, A.RegDate, A.IDiv, A.CashReceiptTF, " & _
                                        "A.CashTaxIdx, ISNULL(B.DACOM_ERR_CODE, '') DACOM_ERR_CODE " & _
                                 "FROM VW_GET_INCOME A " & _
                                    "LEFT OUTER JOIN VW_CASH_TAX B " & _
                                    "ON A.CashTaxIdx = B.Idx " & _
                                 "WHERE RegDate >= @SDate AND RegDate <= @EDate "
            ' Each optional clause ends with a space so the next clause or the ORDER BY joins
            ' cleanly.
            If chkViewIncome.Checked = False Then
                cmdSQL.CommandText &= "AND IncomeDiv<>'수입' "
            End If
            If chkViewOutcome.Checked = False Then
                cmdSQL.CommandText &= "AND IncomeDiv<>'지출' "
            End If
            ' The title filter lets every '지출' row through and restricts only income rows to
            ' @Title1; index 0 means no filter.
            If cboTitle1.SelectedIndex > 0 Then
                cmdSQL.CommandText &= "AND (IncomeDiv='지출' OR IncomeTitle = @Title1) "
            End If
            ' Mirror of the clause above: '수입' rows pass untouched and only expense rows must
            ' match @Title2.
            If cboTitle2.SelectedIndex > 0 Then
                cmdSQL.CommandText &= "AND (IncomeDiv='수입' OR IncomeTitle = @Title2) "
            End If
            If cboPayMethod.SelectedIndex > 0 Then
                cmdSQL.CommandText &= "AND ISNULL(A.PayDiv, '현금 결제')=@PayMethod "
            End If
            ' Index 1 keeps rows with a cash receipt, 2 those with a receipt and error code '000',
            ' 3 those with a receipt and CashTaxIdx 0, and 4 those without a receipt.
            Select Case cboCashReceipt.SelectedIndex
                Case 0
                    '모두
                Case 1
                    cmdSQL.CommandText &= "AND CashReceiptTF=1 "
                Case 2
                    '국세청
                    cmdSQL.CommandText &= "AND CashReceiptTF=1 AND DACOM_ERR_CODE='000' "
                Case 3
                    '발급
                    cmdSQL.CommandText &= "AND CashReceiptTF=1 AND A.CashTaxIdx=0 "
                Case 4
                    cmdSQL.CommandText &= "AND CashReceiptTF=0 "
            End Select
            ' Searches detail and payer name; the surrounding % wildcards are added with the
            ' parameter below.
            If txtKeyword.Text.Length > 0 Then
                cmdSQL.CommandText &= "AND (IncomeDetail LIKE @Keyword OR A.Name LIKE @Keyword) "
            End If
            cmdSQL.CommandText &= "ORDER BY RegDate "
            ' All six parameters are added on every call, even those the built text does not
            ' reference.
            With cmdSQL.Parameters
                .Clear()
                ' The date part is joined with fixed times, so the range covers both end days in
                ' full, e.g. the same start and end day gives 00:00:00 to 23:59:59 of that day.
                .Add("@SDate", SqlDbType.DateTime).Value = dtpSDate.Value.ToShortDateString & " 00:00:00"
                .Add("@EDate", SqlDbType.DateTime).Value = dtpEDate.Value.ToShortDateString & " 23:59:59"
                .Add("@PayMethod", SqlDbType.VarChar).Value = cboPayMethod.Text
                .Add("@Keyword", SqlDbType.VarChar).Value = "%" & txtKeyword.Text & "%"
                .Add("@Title1", SqlDbType.VarChar).Value = cboTitle1.Text
                .Add("@Title2", SqlDbType.VarChar).Value = cboTitle2.Text
            End With
            dr = cmdSQL.ExecuteReader
            ' Items are cleared before BeginUpdate; EndUpdate follows the highlight pass so the
            ' rebuild and recolouring paint once.
            lvIncome.Items.Clear()
            lvIncome.BeginUpdate()
            Dim iIncomePrice As Integer = 0
            If dr.HasRows Then
                While dr.Read
                    ' Without PERMIT_MEMBERPAY, '수강료' rows are skipped entirely: not listed and
                    ' not added to any total.
                    If PERMIT_MEMBERPAY = True Or (PERMIT_MEMBERPAY = False And dr("IncomeTitle") <> "수강료") Then

                        '카드 수수료 금연율 계산
                        If chkValidCreditRate.Checked = True Then
                            iIncomePrice = dr("IncomePriceFee")
                        Else
                            iIncomePrice = dr("IncomePrice")
                        End If

                        ' Income is bucketed by PayDiv; any value other than the four named ones,
                        ' including the '현금 결제' default, counts as cash. Icon 2 marks card, 1
                        ' marks expense, 0 everything else.
                        Select Case dr("IncomeDiv")
                            Case "수입"
                                Select Case dr("PayDiv").ToString
                                    Case "수표 결제"
                                        intIconImageIndex = 0
                                        lguTotalCheck += iIncomePrice
                                        lguTotalCheckNum += 1
                                        lguTotalIncomePrice += iIncomePrice
                                    Case "통장 입금"
                                        intIconImageIndex = 0
                                        lguTotalOnline += iIncomePrice
                                        lguTotalOnlineNum += 1
                                        lguTotalIncomePrice += iIncomePrice
                                    Case "카드 결제"
                                        intIconImageIndex = 2
                                        lguTotalCard += iIncomePrice
                                        intTotalCard += 1
                                        lguTotalIncomePrice += iIncomePrice
                                    Case "기타 결제"
                                        intIconImageIndex = 0
                                        lguTotalEtc += iIncomePrice
                                        lguTotalEtcNum += 1
                                        lguTotalIncomePrice += iIncomePrice
                                    Case Else
                                        intIconImageIndex = 0
                                        lguTotalCash += iIncomePrice
                                        intTotalCash += 1
                                        lguTotalIncomePrice += iIncomePrice
                                        ' Cash receipts are tallied only inside the cash branch,
                                        ' so the receipt sum is always part of the cash sum.
                                        If dr("CashReceiptTF") Then
                                            lguTotalCashReceipt += iIncomePrice
                                            intTotalCashReceiptNum += 1
                                        End If
                                End Select
                                lngTotalIncomeNum += 1
                            ' Expense rows add ExpensePrice, not iIncomePrice, and never touch the
                            ' per-method buckets.
                            Case "지출"
                                intIconImageIndex = 1
                                lguTotalExpensePrice += CLng(dr("ExpensePrice"))
                                lngTotalExpenseNum += 1
                        End Select

                        ' Column order is fixed: 0 kind, 1 date, 2 title, 3 detail, 4 income
                        ' amount, 5 expense amount, 6 name, 7 PayDiv, 8 card name, 9 receipt
                        ' state, 10 memo, 11 No, 12 IDiv; other methods read columns 4, 5, 10 and
                        ' 11 by index.
                        With lvIncome.Items.Add(dr("IncomeDiv"), intIconImageIndex)
                            ' Turning this off lets the coloured amount subitems keep their own
                            ' colours and fonts.
                            .UseItemStyleForSubItems = False
                            .Tag = dr("Code").ToString

                            .SubItems.Add(CDate(dr("RegDate")).ToShortDateString)
                            .SubItems.Add(dr("IncomeTitle").ToString)
                            .SubItems.Add(dr("Incomedetail").ToString)
                            ' The income column shows iIncomePrice as chosen above, so it reflects
                            ' the fee option.
                            .SubItems.Add(FormatComma(iIncomePrice), Color.Red, Color.White, New Font("굴림", 9))
                            .SubItems.Add(FormatComma(dr("ExpensePrice")), Color.Blue, Color.White, New Font("굴림", 9))
                            .SubItems.Add(dr("Name").ToString)
                            .SubItems.Add(dr("PayDiv").ToString)
                            If dr("PayDiv").ToString = "카드 결제" Then
                                .SubItems.Add(dr("CardName").ToString)
                            Else
                                .SubItems.Add("")
                            End If
                            ' DACOM_ERR_CODE is ISNULL'd to '' in the query, so this comparison
                            ' never meets a null; '000' shows '국세청' in orange, any other code
                            ' shows '발급'.
                            If dr("CashReceiptTF") Then
                                If dr("DACOM_ERR_CODE") = "000" Then
                                    .SubItems.Add("국세청").ForeColor = Color.Orange
                                Else
                                    .SubItems.Add("발급")
                                End If
                            Else
                                .SubItems.Add("")
                            End If
                            .SubItems.Add(dr("Memo").ToString)
                            .SubItems.Add(dr("No"))
                            .SubItems.Add(dr("IDiv"))
                        End With

                        ' A second pass over the same row fills the per-title breakdown; income
                        ' titles use iIncomePrice and unknown titles fall into the ETC sums.
                        Select Case dr("IncomeDiv")
                            Case "수입"
                                Select Case dr("IncomeTitle")
                                    Case "수강료"
                                        lguBASE_PAY += iIncomePrice
                                    Case "교재비"
                                        lguBASE_BOOK += iIncomePrice
                                    Case "교구비"
                                        lguBASE_TOOL += iIncomePrice
                                    Case "원서비"
                                        lguBASE_EXAM += iIncomePrice
                                    Case Else
                                        lguBASE_ETC += iIncomePrice
                                End Select
                            Case "지출"
                                Select Case dr("IncomeTitle")
                                    Case "운영"
                                        lguOUTCOME_MANAGE += CLng(dr("ExpensePrice"))
                                    Case "세금"
                                        lguOUTCOME_TAX += CLng(dr("ExpensePrice"))
                                    Case "급여"
                                        lguOUTCOME_PAY += CLng(dr("ExpensePrice"))
                                    Case "식비"
                                        lguOUTCOME_FOOD += CLng(dr("ExpensePrice"))
                                    Case "환불"
                                        lguOUTCOME_REFUND += CLng(dr("ExpensePrice"))
                                    Case Else
                                        lguOUTCOME_ETC += CLng(dr("ExpensePrice"))
                                End Select
                        End Select
                    End If
                End While
            End If
            ' Highlighting runs on the freshly built items before EndUpdate.
            Call UpdateGridHighPriceCheck()

            lvIncome.EndUpdate()
            dr.Close()

            txtPayPrice.Text = FormatComma(lguBASE_PAY) & "원"
            txtPayBook.Text = FormatComma(lguBASE_BOOK) & "원"
            txtPayTool.Text = FormatComma(lguBASE_TOOL) & "원"
            txtPayExam.Text = FormatComma(lguBASE_EXAM) & "원"
            txtPayEtc.Text = FormatComma(lguBASE_ETC) & "원"
            txtOutcomeManage.Text = FormatComma(lguOUTCOME_MANAGE) & "원"
            txtOutcomeTax.Text = FormatComma(lguOUTCOME_TAX) & "원"
            txtOutcomePay.Text = FormatComma(lguOUTCOME_PAY) & "원"
            txtOutcomeFood.Text = FormatComma(lguOUTCOME_FOOD) & "원"
            txtOutcomeRefund.Text = FormatComma(lguOUTCOME_REFUND) & "원"
            txtOutcomeEtc.Text = FormatComma(lguOUTCOME_ETC) & "원"

            txtTotalIncome.Text = FormatComma(lguTotalIncomePrice) & "원"
            txtTotalIncomeNum.Text = "(" & lngTotalIncomeNum & "건)"
            txtTotalExpense.Text = FormatComma(lguTotalExpensePrice) & "원"
            txtTotalExpenseNum.Text = "(" & lngTotalExpenseNum & "건)"

            ' Net is total income minus total expense, e.g. 50000 in and 20000 out shows 30000.
            txtTotalSum.Text = FormatComma(lguTotalIncomePrice - lguTotalExpensePrice) & "원"
            txtCashSum.Text = FormatComma(lguTotalCash) & "원"
            txtCashCount.Text = "(" & intTotalCash & "건)"
            txtReceiptSum.Text = FormatComma(lguTotalCashReceipt) & "원"
            txtReceiptCount.Text = "(" & intTotalCashReceiptNum & "건)"
            txtCardSum.Text = FormatComma(lguTotalCard) & "원"
            txtCardCount.Text = "(" & intTotalCard & "건)"
            txtCheckSum.Text = FormatComma(lguTotalCheck) & "원"
            txtCheckCount.Text = "(" & lguTotalCheckNum & "건)"
            txtOnlineSum.Text = FormatComma(lguTotalOnline) & "원"
            txtOnlineCount.Text = "(" & lguTotalOnlineNum & "건)"
            txtEtcSum.Text = FormatComma(lguTotalEtc) & "원"
            txtEtcCount.Text = "(" & lguTotalEtcNum & "건)"

        Catch ex As Exception
            ' On failure the error is reported and the summary boxes keep their previous text if
            ' the failure came before they were written.
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Toggling recolours the existing items without re-querying the database.
    ''' </summary>
    Private Sub chkHighPriceCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHighPriceCheck.CheckedChanged
        lvIncome.BeginUpdate()
        Call UpdateGridHighPriceCheck()
        lvIncome.EndUpdate()
    End Sub

    ''' <summary>
    ''' Highlights rows whose amount is more than twice the average: income rows use column 4,
    ''' others column 5. Amounts 1000, 1000 and 10000 average 4000, giving a threshold of 8000, so
    ''' only the 10000 row turns yellow.
    ''' </summary>
    Private Sub UpdateGridHighPriceCheck()
        Dim lngAvgPrice As Long = 0
        Try
            If chkHighPriceCheck.Checked = True Then
                If lvIncome.Items.Count > 0 Then
                    For Each lvi As ListViewItem In lvIncome.Items
                        If lvi.SubItems(0).Text = "수입" Then
                            ' Amounts are read back from the comma-formatted text through
                            ' FormatInteger before CLng.
                            lngAvgPrice += CLng(FormatInteger(lvi.SubItems(4).Text))
                        Else
                            lngAvgPrice += CLng(FormatInteger(lvi.SubItems(5).Text))
                        End If
                    Next
                    ' Dividing by the item count is guarded by the Count > 0 check; the *200/100
                    ' doubles the average rounded to two decimals, and assigning to Long rounds it
                    ' to a whole number.
                    lngAvgPrice = Math.Round(lngAvgPrice / lvIncome.Items.Count * 200) / 100
                    For Each lvi As ListViewItem In lvIncome.Items
                        If lvi.SubItems(0).Text = "수입" Then
                            ' Only a strictly greater amount is highlighted, and only columns 0 to
                            ' 5 are coloured.
                            If CLng(FormatInteger(lvi.SubItems(4).Text)) > lngAvgPrice Then
                                lvi.BackColor = Color.LightYellow
                                lvi.SubItems(1).BackColor = Color.LightYellow
                                lvi.SubItems(2).BackColor = Color.LightYellow
                                lvi.SubItems(3).BackColor = Color.LightYellow
                                lvi.SubItems(4).BackColor = Color.LightYellow
                                lvi.SubItems(5).BackColor = Color.LightYellow
                            End If
                        Else
                            If CLng(FormatInteger(lvi.SubItems(5).Text)) > lngAvgPrice Then
                                lvi.BackColor = Color.LightYellow
                                lvi.SubItems(1).BackColor = Color.LightYellow
                                lvi.SubItems(2).BackColor = Color.LightYellow
                                lvi.SubItems(3).BackColor = Color.LightYellow
                                lvi.SubItems(4).BackColor = Color.LightYellow
                                lvi.SubItems(5).BackColor = Color.LightYellow
                            End If
                        End If
                    Next
                End If
            Else
                ' Unchecking resets the same six columns to white.
                For Each lvi As ListViewItem In lvIncome.Items
                    lvi.BackColor = Color.White
                    lvi.SubItems(1).BackColor = Color.White
                    lvi.SubItems(2).BackColor = Color.White
                    lvi.SubItems(3).BackColor = Color.White
                    lvi.SubItems(4).BackColor = Color.White
                    lvi.SubItems(5).BackColor = Color.White
                Next
            End If
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills lstTotalMembers with one row per subject returned by SP_GET_STA_TOTAL plus a totals
    ''' row.
    ''' </summary>
    Private Sub UpdateLstMembers()
        Try
            Dim intCounter As Integer = 0
            Dim intMemberCount As Integer = 0
            Dim intNewCount As Integer = 0
            Dim intAttendCount As Integer = 0

            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' cmdSQL is shared with UpdateGrid, so the command type is set explicitly here and
            ' there.
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_STA_TOTAL"
            With cmdSQL.Parameters
                .Clear()
                ' Only the end date is passed, so the start date has no effect on this list.
                .Add("@SDate", SqlDbType.SmallDateTime).Value = dtpEDate.Value
            End With
            dr = cmdSQL.ExecuteReader
            lstTotalMembers.BeginUpdate()
            lstTotalMembers.Items.Clear()
            intCounter = 0
            intMemberCount = 0
            intNewCount = 0
            intAttendCount = 0
            If dr.HasRows Then
                While dr.Read
                    ' Items were just cleared, so intCounter always equals the index of the item
                    ' just added.
                    lstTotalMembers.Items.Add(dr("Subject"), 0)
                    lstTotalMembers.Items(intCounter).SubItems.Add(dr("MemberCount") & "명")
                    lstTotalMembers.Items(intCounter).SubItems.Add(dr("NewCount") & "명")
                    lstTotalMembers.Items(intCounter).SubItems.Add(dr("AttendCount") & "명")
                    ' A zero member count shows 0% instead of dividing by zero; otherwise e.g. 7
                    ' attending of 9 is 77.8, which CInt rounds to 78.
                    If dr("MemberCount") = 0 Then
                        lstTotalMembers.Items(intCounter).SubItems.Add("0%")
                    Else
                        lstTotalMembers.Items(intCounter).SubItems.Add(CInt(dr("AttendCount") / dr("MemberCount") * 100).ToString & "%")
                    End If
                    intMemberCount += dr("MemberCount")
                    intNewCount += dr("NewCount")
                    intAttendCount += dr("AttendCount")
                    intCounter += 1
                End While
                ' The totals row is added only when the procedure returned rows, and its rate uses
                ' the summed counts, not an average of the row rates.
                lstTotalMembers.Items.Add("총계", 1)
                lstTotalMembers.Items(intCounter).SubItems.Add(intMemberCount & "명")
                lstTotalMembers.Items(intCounter).SubItems.Add(intNewCount & "명")
                lstTotalMembers.Items(intCounter).SubItems.Add(intAttendCount & "명")
                If intMemberCount = 0 Then
                    lstTotalMembers.Items(intCounter).SubItems.Add("0%")
                Else
                    lstTotalMembers.Items(intCounter).SubItems.Add(CInt(intAttendCount / intMemberCount * 100) & "%")
                End If
            End If

            lstTotalMembers.EndUpdate()
            dr.Close()

        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Stores the row's No column in Idx and shows its memo; clearing the selection leaves both
    ''' unchanged.
    ''' </summary>
    Private Sub lvIncome_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIncome.SelectedIndexChanged
        If lvIncome.SelectedItems.Count = 0 Then Exit Sub
        Try
            Idx = lvIncome.SelectedItems(0).SubItems(11).Text
            txtMemo.Text = lvIncome.SelectedItems(0).SubItems(10).Text
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonth.Click
        ' Only the start moves back; AddMonths clamps to the month's last day, e.g. 31 March gives
        ' the end of February.
        dtpSDate.Value = dtpEDate.Value.AddMonths(-1)

        Call UpdateGrid()
        Call UpdateLstMembers()
    End Sub

    Private Sub btnWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeek.Click
        ' Since both ends are inclusive, the range spans eight calendar days, e.g. the 8th through
        ' the 15th.
        dtpSDate.Value = dtpEDate.Value.AddDays(-7)

        Call UpdateGrid()
        Call UpdateLstMembers()
    End Sub

    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        ' Resets both ends to the current day before reloading.
        dtpEDate.Value = Now
        dtpSDate.Value = Now

        Call UpdateGrid()
        Call UpdateLstMembers()
    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler; if both end up unchecked, outcome is forced back on so
    ''' the grid is never empty by filter alone.
    ''' </summary>
    Private Sub chkViewIncome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkViewIncome.Click, chkViewOutcome.Click
        If chkViewIncome.Checked = False And chkViewOutcome.Checked = False Then
            chkViewOutcome.Checked = True
        End If
        ' Each title combo is enabled only while its matching checkbox is checked; only the grid
        ' reloads, because the member list does not use these filters.
        cboTitle1.Enabled = chkViewIncome.Checked
        cboTitle2.Enabled = chkViewOutcome.Checked
        Call UpdateGrid()
    End Sub

End Class
