' Sets up a payment form for one member and handles its price editing and discounts. The Load
' handler first reads registry preferences. When CMS is on, it calls UpdateInfo, which sets
' isCmsValidate. Only after that does it fill the payment-method combos, because UpdatePayDivInfo
' adds the CMS option only when that flag is set. It then loads member data, the most recent
' payment, the card list and bonus points through the shared strConn, cmdSQL and dr objects. The
' price boxes switch between plain and comma text on focus, and the discount button rewrites the
' rows of lvUncollect.
Imports System.Data.SqlClient
Imports NControlLibrary
Imports NControlLibrary.NPASS


Partial Public Class frmPayment
    Inherits System.Windows.Forms.Form

    Private Sub frmPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        fnAddWorking("[실행] " & Me.Text)

        ' The registry default is True, so a missing DetailPayment value takes the
        ' DetailSimple(True) path.
        If CBool(rk.GetValue("DetailPayment", True)) Then
            DetailSimple(True)
        Else
            DetailSimple(False)
        End If

        dtpPaydate.Value = Now
        cboPrePay.SelectedIndex = 0

        If IS_CMS Then
            dtpCmsPayDate.Value = fnCreateJobDate(dtpPaydate.Value, False)
            ' This is True only when UpdateInfo found a member row without an error. That row has
            ' already filled the code, name and jumin fields, so the member query below is
            ' skipped.
            isHaveCmsInfo = UpdateInfo()
        End If

        UpdatePayDivInfo(cboPayDiv)
        UpdatePayDivInfo(cboPayDivBook)
        UpdatePayDivInfo(cboPayDivEtc)
        UpdatePayDivInfo(cboPayDivTool)
        UpdatePayDivInfo(cboPayDivExam)

        ' When isCmsValidate is set, the last item is "CMS 입금"; otherwise the last item is "기타
        ' 결제".
        If isByCms Then
            cboPayDiv.SelectedIndex = cboPayDiv.Items.Count - 1
        Else
            cboPayDiv.SelectedIndex = 0
        End If


        Try

            Me.Cursor = Cursors.WaitCursor

            ' UpdateInfo and UpdatePayDivInfo each close strConn in their Finally blocks, so the
            ' connection has to be opened again here.
            strConn.Open()

            If Not isHaveCmsInfo Then

                With cmdSQL
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_GET_MEMBER_INFO "

                    With .Parameters
                        .Clear()
                        .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                    End With

                    ' Every row overwrites the same fields, so the last row read wins.
                    dr = .ExecuteReader()
                    If dr.HasRows Then
                        While dr.Read
                            txtCode.Text = MemberCode
                            txtName.Text = dr("name")
                            txtSimpleCode.Text = MemberCode
                            txtSimpleName.Text = dr("name")

                            MemberJumin = dr("jumin")
                        End While
                    End If
                    dr.Close()
                End With

            End If

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                ' Parameters are not cleared here, so the @Code value left by the member query or
                ' by UpdateInfo is what this procedure receives.
                .CommandText = "SP_GET_RECENT_PAYMENT"
                dr = .ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        ' The loop keeps only the last row's text. That text is the price title,
                        ' the comma-formatted amount with "원", and the date in MM월dd일 form, all
                        ' inside parentheses.
                        txtRecentPay.Text = dr("PriceTitle") & "(" & FormatComma(CStr(dr("Payment"))) & "원/" _
                                            & CDate(dr("PayDate")).ToString("MM월dd일") & ")"
                    End While
                Else
                    txtRecentPay.Text = "납부 내역이 없습니다."
                End If
                dr.Close()
            End With

            '카드 리스트 불러오기
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_GET_CREDIT_LIST"
                ' The old @Code parameter is removed before this procedure is called.
                .Parameters.Clear()
                dr = .ExecuteReader()
                If dr.HasRows Then
                    While dr.Read
                        cboPayCard.Items.Add(dr("CardName"))
                    End While
                End If
                ' The first card is selected only when the list has at least one entry, because
                ' setting index 0 on an empty combo would throw.
                If cboPayCard.Items.Count > 0 Then
                    cboPayCard.SelectedIndex = 0
                End If

                dr.Close()
            End With

            '보너스 적립
            With cmdSQL
                .CommandType = CommandType.Text
                ' ISNULL covers a null column. If no Level or Member row matches, ExecuteScalar
                ' returns Nothing, and CInt(Nothing) gives 0.
                .CommandText = "SELECT ISNULL(BonusPointPayment, 0) BonusPointPayment FROM Level A JOIN Member B ON A.LevelName=B.Level " & _
                               "WHERE B.Code=@Code "
                With .Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                End With
                BonusPoint = CInt(.ExecuteScalar())

                .CommandType = CommandType.Text
                ' Only licenses flagged BonusEveryPayment=1 are summed, and ISNULL turns the null
                ' sum of no rows into 0.
                .CommandText = "SELECT ISNULL(SUM(BonusPointLicense), 0) AS BonusPointLicense FROM Member_License WHERE Code=@Code AND BonusEveryPayment=1 "
                With .Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                End With
                BonusPointLicense = CInt(.ExecuteScalar())
            End With

        Catch ex As Exception
            ' After an error the Finally block still closes the connection and restores the
            ' cursor, and the check-box setup below still runs.
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        chkPrint.Checked = CBool(rk.GetValue("PaymentChkPint", True))

        ' When the SMS flag for the payment entry is set, SMS is forced off and locked; otherwise
        ' the registry value is used, defaulting to True.
        If Not SMS(SMSINDEX_PAYMENT).SMSUserOrNot Then
            chkSms.Checked = CBool(rk.GetValue("PaymentChkSms", True))
        Else
            chkSms.Checked = False
            chkSms.Enabled = False
        End If


        txtPriceBook.Focus()

    End Sub

    ''' <summary>
    ''' Loads the member and their CMS state; returns True when a member row exists and False when
    ''' none exists or an error occurs.
    ''' </summary>
    Private Function UpdateInfo() As Boolean
        Dim Index As Integer = 0
        Try

            Me.Cursor = Cursors.WaitCursor

            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.Text
                ' The LEFT JOINs keep the member row even when there is no CMS info. F is joined
                ' only to the member's latest request, the one with the highest idx.
                .CommandText = "SELECT " & vbTab & "A.no, A.code, A.name, A.Jumin,   " & _
                                    vbTab & "C.StatusCode AS CmsStatus, " & _
                                    vbTab & "F.StatusCode  AS PayStatus, F.ReqPrice, F.JobDate, F.JobCode " & _
                                "FROM Member A    " & _
                                    vbTab & "LEFT OUTER JOIN Member_CMS_Info " & _
                                    vbTab & "C ON A.Code=C.Code " & _
                                    vbTab & "LEFT OUTER JOIN Member_CMS_Request " & _
                                    vbTab & "F ON F.Idx=(SELECT MAX(idx) FROM Member_CMS_Request WHERE Code=A.Code) " & _
                                "WHERE    A.Code=@Code "


                With .Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                End With

                dr = .ExecuteReader()
                If dr.HasRows Then
                    ' In the checks below, isCmsValidate becomes False when there is no CMS info
                    ' or the status is not D000. It becomes True when the status is D000 and there
                    ' is either no request or the latest JobCode is "E". In the remaining case it
                    ' keeps its earlier value.
                    While dr.Read
                        txtCode.Text = MemberCode
                        txtName.Text = dr("name")
                        txtSimpleCode.Text = MemberCode
                        txtSimpleName.Text = dr("name")
                        MemberJumin = dr("jumin")

                        '1. CMS 신청 내역이 있는가?
                        If dr("CmsStatus") Is DBNull.Value OrElse dr("CmsStatus") <> "D000" Then
                            '====> CMS 가능이 없음
                            isCmsValidate = False
                        Else
                            '====> CMS 가능 상태

                            '출금 내역을 보아야함
                            If dr("PayStatus") Is DBNull.Value OrElse dr("JobCode") = "E" Then
                                '청구내역이 없는 경우(신규 신청자)
                                isCmsValidate = True
                            End If

                        End If

                    End While

                Else
                    Return False
                End If
                dr.Close()

                ' Returning inside Try still runs Finally, which closes strConn and resets the
                ' cursor.
                Return True

            End With

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the list on each call, so calling it again never duplicates items. It adds six
    ''' fixed methods, plus the CMS entry and the form title change only when isCmsValidate is set.
    ''' </summary>
    Private Function UpdatePayDivInfo(ByVal cboComboBox As ComboBox) As Boolean
        Try
            With cboComboBox.Items
                .Clear()
                .Add("현금 결제")
                .Add("카드 결제")
                .Add("수표 결제")
                .Add("통장 입금")
                .Add("자동 이체")
                .Add("기타 결제")
                If isCmsValidate Then
                    .Add("CMS 입금")

                    Me.Text = "수납 - CMS 출금 가능"

                End If
            End With

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            ' Closes strConn even though this method never opens it, so it must not be called
            ' while the Load query block is in progress.
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' MouseMove on the form fires only over the form surface, not over its child controls.
    ''' </summary>
    Private Sub HookingInit(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        LOCK_CURRENT_MINUTES = 0
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' The dialog opens only if frmBook is not already visible, because ShowDialog on a
            ' visible form throws. The book price is copied only on OK.
            If Not frmBook.Visible Then
                If frmBook.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    txtPriceBook.Text = FormatComma(CStr(frmBook.BookPrice))
                End If
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnUncollectMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUncollectMemo.Click
        Try
            ' The dialog result is ignored, so this only opens the memo form modally.
            Dim frm As New frmStaUncollectMemo(MemberCode)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five price boxes, so totals are recomputed on every keystroke in any
    ''' of them.
    ''' </summary>
    Private Sub txtPriceSubject_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPriceEtc.TextChanged, txtPriceExam.TextChanged, txtPriceBook.TextChanged, txtPriceTool.TextChanged, txtPriceSubject.TextChanged
        UpdateMoney()
    End Sub

    Private Sub txtPriceTool_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceTool.GotFocus
        ' On focus the box shows plain digits for editing; on Leave it is comma-formatted and the
        ' totals are recomputed.
        txtPriceTool.Text = FormatInteger(txtPriceTool.Text)
    End Sub
    Private Sub txtPriceTool_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceTool.Leave
        txtPriceTool.Text = FormatComma(txtPriceTool.Text)
        UpdateMoney()
    End Sub
    Private Sub txtPriceExam_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceExam.GotFocus
        txtPriceExam.Text = FormatInteger(txtPriceExam.Text)
    End Sub
    Private Sub txtPriceExam_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceExam.Leave
        txtPriceExam.Text = FormatComma(txtPriceExam.Text)
        UpdateMoney()
    End Sub
    Private Sub txtPriceEtc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceEtc.GotFocus
        txtPriceEtc.Text = FormatInteger(txtPriceEtc.Text)
    End Sub
    Private Sub txtPriceEtc_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPriceEtc.Leave
        txtPriceEtc.Text = FormatComma(txtPriceEtc.Text)
        UpdateMoney()
    End Sub

    Private Sub txtUncollect_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUncollect.GotFocus
        txtUncollect.Text = FormatInteger(txtUncollect.Text)
    End Sub
    Private Sub txtUncollect_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUncollect.Leave
        txtUncollect.Text = FormatComma(txtUncollect.Text)
        UpdateMoney()
    End Sub

    Private Sub btnDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscount.Click
        Try

            ' This rounding unit feeds the rate formula below: 10 by default, or 100 when the
            ' dialog's thousand-cut option is chosen.
            Dim cutMoney As Integer = 10

            Dim frm As New frmPaymentDiscount()

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                If frm.SelectedThousandCut Then cutMoney = 100

                Try
                    For Each lvi As ListViewItem In Me.lvUncollect.Items
                        ' Every row is affected unless the subject-only option is on, in which
                        ' case only rows whose first column is "수강료" change.
                        If Not frm.SelectedSubjectOnly Or (frm.SelectedSubjectOnly And lvi.SubItems(0).Text = "수강료") Then

                            If frm.SelectedRateType Then
                                ' A rate is added only while the row's rate is below 60, and it
                                ' accumulates. For example, with a base of 155000 and the rate
                                ' going from 0 to 15, 155000*85/1000 rounds up to 13175, which
                                ' times 10 gives 131750. With a unit of 100, 1317.5 rounds up to
                                ' 1318, giving 131800. Any amount discount is cleared.
                                If CSng(lvi.SubItems(10).Text) < 60 Then
                                    lvi.SubItems(10).Text = (CSng(lvi.SubItems(10).Text) + frm.SelectedDiscountRate).ToString
                                    lvi.SubItems(3).Text = FormatComma(Math.Ceiling(CSng(lvi.SubItems(11).Text) * (100 - CSng(lvi.SubItems(10).Text)) / (cutMoney * 100)) * cutMoney)
                                    lvi.SubItems(12).Text = "0"
                                End If
                            Else
                                ' In amount mode SelectedDiscountRate holds money and applies only
                                ' if it is below the current amount. For example, a base of 100000
                                ' with an amount of 0 plus 5000 gives an amount of 5000 and a
                                ' price of 95000. The rate is cleared.
                                If CSng(FormatInteger(lvi.SubItems(3).Text)) > frm.SelectedDiscountRate Then
                                    lvi.SubItems(12).Text = (CSng(lvi.SubItems(12).Text) + frm.SelectedDiscountRate).ToString
                                    lvi.SubItems(3).Text = FormatComma(CSng(lvi.SubItems(11).Text) - CSng(lvi.SubItems(12).Text))
                                    lvi.SubItems(10).Text = "0"
                                End If
                            End If

                        End If
                    Next
                Catch ex As Exception
                    ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                End Try

            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
        ' This runs even after Cancel or an error, so the list totals are always refreshed.
        UpdateListMoney()
    End Sub

    Private Sub btnInitDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitDiscount.Click
        ' Passes Nothing for sender and e, so the prepayment handler must not use them.
        cboPrePay_SelectedIndexChanged(Nothing, Nothing)
    End Sub

End Class
