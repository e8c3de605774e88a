' Shows a tuition income forecast and a twelve-month income and expense table on one form. On
' load, UpdateRate computes the expected monthly income and this month's collected tuition.
' UpdateData then fills the month list. Its share-of-expected column divides by the expected
' income that UpdateRate stored, so that call order must be kept. Both methods share one
' connection and one command, open and close the connection themselves, and clear the parameters
' before use. The rate box is held between 50 and 120, and editing it reruns only the forecast.
Imports System.Data.SqlClient
Imports NControlLibrary

Public Class frmSatPrePrice
    ''' <summary>
    ''' Shared by UpdateRate and UpdateData. Each opens it and closes it in Finally, so the two must
    ''' not run overlapping.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    ''' <summary>
    ''' intPrePrice holds the expected monthly income and intPrice this month's collected tuition.
    ''' Both are set by UpdateRate, and UpdateData reads intPrePrice again.
    ''' </summary>
    Dim intPrePrice As Integer = 0, intPrice As Integer = 0
    Private Sub frmSatPrePrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        Call UpdateRate()
        Call UpdateData()
    End Sub

    Private Sub txtRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.Leave
        Try
            ' Empty or under-50 input becomes 50 and over-120 input becomes 120. Text that CInt
            ' cannot convert throws and is reported instead of recalculated.
            If txtRate.Text.Length = 0 OrElse CInt(txtRate.Text) < 50 Then txtRate.Text = 50
            If CInt(txtRate.Text) > 120 Then txtRate.Text = 120
            UpdateRate()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub UpdateRate()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            '이번달 예상 수입산출
            cmdSQL.CommandText = "SELECT ISNULL(SUM(price), 0) FROM Member_Subject WHERE status='정상' "
            ' Sums the price of subjects with the fixed status value. ISNULL turns no matching
            ' rows into 0.
            intPrePrice = cmdSQL.ExecuteScalar
            cmdSQL.CommandText = "SELECT ISNULL(SUM(payment), 0) FROM Member_Payment WHERE pricetitle='수강료' AND payyear=@year AND paymonth=@month "
            With cmdSQL.Parameters
                ' The command is shared, so parameters left by an earlier call are removed first.
                .Clear()
                .Add("@year", SqlDbType.Int).Value = Now.Year
                .Add("@month", SqlDbType.Int).Value = Now.Month
            End With
            intPrice = cmdSQL.ExecuteScalar
            ' When collections already exceed the expectation, the total shows what was collected
            ' and nothing remains due.
            If intPrice > intPrePrice Then
                txtTotal.Text = NPASS.FormatComma(intPrice)
                txtPrePrice.Text = "0"
                txtPrice.Text = NPASS.FormatComma(intPrice)
            Else
                txtTotal.Text = NPASS.FormatComma(intPrePrice)
                ' The remaining amount is the expected income scaled by the rate, minus what has
                ' been collected, floored at zero. For example, 1,000,000 expected at a rate of 80
                ' with 500,000 collected gives 800,000 - 500,000 = 300,000.
                If CInt(intPrePrice * txtRate.Text / 100) - intPrice > 0 Then
                    txtPrePrice.Text = NPASS.FormatComma(CInt(intPrePrice * txtRate.Text / 100) - intPrice)
                Else
                    txtPrePrice.Text = "0"
                End If
                txtPrice.Text = NPASS.FormatComma(intPrice)
            End If
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub UpdateData()
        Try
            Dim intPrevIncome, intPrevOutput, intIncome, intOutput As Integer
            ' -1 means no previous month has been read yet, so the first row gets icon 2 and "-"
            ' in both change columns.
            intPrevIncome = -1 : intPrevOutput = -1
            intIncome = 0 : intOutput = 0
            lvMonth.BeginUpdate()
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' Each source is grouped per month from eleven months ago onward, then the two are
            ' stacked and summed per month. A month's income is Income-table income plus member
            ' payments, while expense comes only from the Income table. The outer TOP 12 keeps the
            ' first twelve months in date order.
            cmdSQL.CommandText = "" & _
                                "SELECT TOP 12 s_year, s_month, SUM(s_income) AS s_income, SUM(s_expense) AS s_expense " & _
                                "FROM ( " & _
                                "SELECT * FROM ( " & _
                                "SELECT TOP 14 YEAR(regdate) AS s_year, MONTH(regdate) AS s_month, SUM(incomeprice) AS s_income, SUM(expenseprice) AS s_expense " & _
                                "FROM Income " & _
                                "WHERE YEAR(regdate)>@s_year OR (YEAR(regdate)=@s_year AND MONTH(regdate)>=@s_month) " & _
                                "GROUP BY YEAR(regdate), MONTH(regdate) " & _
                                "ORDER BY s_year, s_month " & _
                                ") B " & _
                                "UNION ALL " & _
                                "SELECT * FROM ( " & _
                                "SELECT TOP 14  YEAR(paydate) AS s_year, MONTH(paydate) AS s_month, SUM(payment) AS s_income, 0 AS s_expense " & _
                                "FROM Member_Payment " & _
                                "WHERE YEAR(paydate)>@s_year OR (YEAR(paydate)=@s_year AND MONTH(paydate)>=@s_month) " & _
                                "GROUP BY YEAR(paydate), MONTH(paydate) " & _
                                "ORDER BY s_year, s_month " & _
                                ") C " & _
                                ") A " & _
                                "GROUP by s_year, s_month " & _
                                "ORDER by s_year, s_month " & _
                                ""
            With cmdSQL.Parameters
                .Clear()
                ' Eleven months back plus the current month spans twelve months.
                .Add("@s_year", SqlDbType.Int).Value = Now.AddMonths(-11).Year
                .Add("@s_month", SqlDbType.Int).Value = Now.AddMonths(-11).Month
            End With
            dr = cmdSQL.ExecuteReader
            lvMonth.Items.Clear()
            If dr.HasRows Then
                Do While dr.Read
                    ' Icon index 0 marks a rise over the previous row, 1 a fall from a positive
                    ' previous value, and 2 anything else, including the first row and an
                    ' unchanged value.
                    If CInt(dr("s_income")) / intPrevIncome > 1 Then
                        intIncome = 0
                    ElseIf CInt(dr("s_income")) / intPrevIncome < 1 And intPrevIncome > 0 Then
                        intIncome = 1
                    Else
                        intIncome = 2
                    End If
                    With lvMonth.Items.Add(dr("s_year") & "년 " & dr("s_month").ToString.PadLeft(2) & "월", intIncome)
                        .SubItems.Add(NPASS.FormatComma(dr("s_income")))
                        If intPrevIncome <= 0 Then
                            .SubItems.Add("-")
                        Else
                            ' The ratio is rounded to two decimals before scaling, so percentages
                            ' are whole numbers: 1,250,000 after 1,000,000 shows 125%.
                            .SubItems.Add(NPASS.FormatComma(Math.Round(CInt(dr("s_income")) / intPrevIncome, 2) * 100) & "%")
                        End If
                        ' Share of the expected monthly income that UpdateRate computed, so it is
                        ' only meaningful after UpdateRate has run.
                        .SubItems.Add(NPASS.FormatComma(Math.Round(CInt(dr("s_income")) / intPrePrice, 2) * 100) & "%")

                        .SubItems.Add(NPASS.FormatComma(dr("s_expense")))
                        If intPrevOutput <= 0 Then
                            .SubItems.Add("-")
                        Else
                            .SubItems.Add(NPASS.FormatComma(Math.Round(CInt(dr("s_expense")) / intPrevOutput, 2) * 100) & "%")
                        End If
                        ' Rows arrive in month order, so each row is compared with the month
                        ' before it.
                        intPrevIncome = dr("s_income")
                        intPrevOutput = dr("s_expense")
                    End With
                Loop
            End If
            dr.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            lvMonth.EndUpdate()
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        ' Backspace and Delete pass through unchanged.
        If e.KeyChar = Chr(Keys.Back) Or e.KeyChar = Chr(127) Then Exit Sub
        If e.KeyChar = Chr(Keys.Enter) Then
            ' Enter applies the same clamping and recalculation as leaving the box.
            Call txtRate_Leave(sender, EventArgs.Empty)
        ElseIf Not Char.IsNumber(e.KeyChar) Then
            ' Any other non-digit key is swallowed so it never reaches the box.
            e.Handled = True
        End If
    End Sub

End Class
