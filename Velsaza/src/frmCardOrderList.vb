' Shows one academy's order lines for the year picked in dtpRegDate in the lvAcademy list, and
' lets the user act on a selected row. UpdateGrid_Order reads the joined order header and detail
' rows through the form's shared connection and command, and writes one list row per detail row.
' The load, refresh, previous-year and next-year handlers all call it, and so does a successful
' new-order dialog. The other buttons read fixed sub-item positions of the selected row and open a
' browser page built from them, so they depend on the column order set in UpdateGrid_Order.
Imports System.Data.SqlClient
Imports NControlLibrary.NPASS
Imports System.Web

Public Class frmCardOrderList
    ''' <summary>
    ''' Created once per form and reused by every refresh; UpdateGrid_Order opens it and its Finally
    ''' block closes it again.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString())
    ''' <summary>
    ''' One command object is reused for every query, which is why its parameters are cleared before
    ''' each run.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    Private Sub frmCardOrderList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        UpdateGrid_Order()

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. Sub-item positions are 0 date, 1 status label, 2 title, 3
    ''' amount, 4 pay method, 5 price, 6 courier, 7 waybill number, 8 OrderIdx and 9 CreditNum, and
    ''' the button handlers below read these indexes.
    ''' </summary>
    Private Sub UpdateGrid_Order() '부가장비 신청내역 조회

        ' Set while the list is between BeginUpdate and EndUpdate, so that Finally can end the
        ' update if an exception interrupts the loop.
        Dim bUpdating As Boolean = False

        Try

            Me.Cursor = Cursors.WaitCursor

            strConn.Open()

            ' The filter keeps whole calendar years: whatever day the picker shows, every order
            ' registered in that year matches. The newest orders come first.
            cmdSQL.CommandText = "SELECT A.OrderIdx, A.OrderStatus, A.SellLogisDiv, A.SellLogisNum, " & _
                                                "A.PayMethod, A.CreditNum, A.RegDate, " & _
                                                "B.GoodsTitle, B.GoodsAmount, B.GoodsPrice " & _
                                                "FROM Velsaza..Academy_OrderInfo A " & _
                                                "JOIN Velsaza..Academy_OrderInfo_Detail B " & _
                                                "ON A.OrderIdx=B.OrderIdx " & _
                                "WHERE A.AdminCode=@AdminCode " & _
                                "AND YEAR(RegDate)=YEAR(@RegDate) " & _
                                "ORDER BY RegDate DESC "
            With cmdSQL.Parameters
                ' Without Clear, the second refresh would add @AdminCode and @RegDate a second
                ' time to the reused command.
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                .Add("@RegDate", SqlDbType.SmallDateTime).Value = Me.dtpRegDate.Value
            End With
            dr = cmdSQL.ExecuteReader

            Dim imgIndex As Short = 0

            lvAcademy.BeginUpdate()
            bUpdating = True
            lvAcademy.Items.Clear()

            '[A:신청, B:입금, C:발송완료, D:택배인쇄, E:, F:, G:, R:반품, M:환불, X:취소]
            If dr.HasRows = True Then

                Dim lvItem As ListViewItem
                While dr.Read

                    ' Maps the status code to an icon: 0 for open or in-progress orders (A, B, D),
                    ' 1 for shipped (C), and 2 for returned, refunded or cancelled (R, M, X). A
                    ' code not listed keeps the icon of the previous row.
                    Select Case dr.Item("OrderStatus")
                        Case "A"
                            imgIndex = 0
                        Case "B"
                            imgIndex = 0
                        Case "C"
                            imgIndex = 1
                        Case "D"
                            imgIndex = 0
                        Case "R"
                            imgIndex = 2
                        Case "M"
                            imgIndex = 2
                        Case "X"
                            imgIndex = 2
                    End Select

                    lvItem = lvAcademy.Items.Add(CDate(dr.Item("RegDate")).ToShortDateString, imgIndex)
                    ' Needed so that the per-sub-item colours given to the status label below are
                    ' actually drawn.
                    lvItem.UseItemStyleForSubItems = False

                    ' The label text written here is what the handlers compare against later, for
                    ' example "신청완료" for code A. A label can only change if those checks change
                    ' with it.
                    Select Case dr.Item("OrderStatus")
                        Case "A"
                            lvItem.SubItems.Add("신청완료", Color.Red, Color.White, New Font("굴림", 9))
                        Case "B"
                            lvItem.SubItems.Add("입금확인", Color.Blue, Color.White, New Font("굴림", 9))
                        Case "C"
                            lvItem.SubItems.Add("발송완료", Color.Green, Color.White, New Font("굴림", 9))
                        Case "D"
                            lvItem.SubItems.Add("인쇄중", Color.Blue, Color.White, New Font("굴림", 9))

                        Case "R"
                            lvItem.SubItems.Add("반품", Color.Orange, Color.White, New Font("굴림", 9))
                        Case "M"
                            lvItem.SubItems.Add("환불", Color.Orange, Color.White, New Font("굴림", 9))
                        Case "X"
                            lvItem.SubItems.Add("신청취소", Color.Orange, Color.White, New Font("굴림", 9))

                    End Select

                    lvItem.SubItems.Add(dr.Item("GoodsTitle"))
                    lvItem.SubItems.Add(dr.Item("GoodsAmount"))

                    ' The pay method is shown only once payment is confirmed or later (B, C, D);
                    ' new, returned, refunded and cancelled rows show an empty cell.
                    Select Case dr.Item("OrderStatus")
                        Case "A"
                            lvItem.SubItems.Add("")
                        Case "B", "C", "D"
                            lvItem.SubItems.Add(dr.Item("PayMethod"))
                        Case Else
                            lvItem.SubItems.Add("")
                    End Select

                    lvItem.SubItems.Add(FormatComma(dr.Item("GoodsPrice")))
                    lvItem.SubItems.Add(dr.Item("SellLogisDiv"))
                    lvItem.SubItems.Add(dr.Item("SellLogisNum"))

                    ' OrderIdx and CreditNum are stored as the last two sub-items so the handlers
                    ' can read them back from the selected row.
                    lvItem.SubItems.Add(dr.Item("OrderIdx"))
                    lvItem.SubItems.Add(dr.Item("CreditNum"))

                End While

            End If

            lvAcademy.EndUpdate()
            bUpdating = False
            dr.Close()

            Exit Sub

        Catch ex As Exception
            ' The error is reported instead of rethrown; Finally still resets the list, the
            ' connection and the cursor.
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Exit Sub

        Finally
            If bUpdating Then lvAcademy.EndUpdate()
            strConn.Close()
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Moves the picker back one year and reloads, so the list shows the previous calendar year.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click

        dtpRegDate.Value = dtpRegDate.Value.AddYears(-1)
        UpdateGrid_Order()

    End Sub

    ''' <summary>
    ''' Moves the picker forward one year and reloads.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        dtpRegDate.Value = dtpRegDate.Value.AddYears(1)
        UpdateGrid_Order()

    End Sub

    Private Sub ucRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucRefresh.Click

        UpdateGrid_Order()

    End Sub

    ''' <summary>
    ''' Opens the order entry dialog modally and reloads the list only when it closes with OK.
    ''' </summary>
    Private Sub ucSmsRecharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucSmsRecharge.Click

        Try

            Using oViewer As New frmCardOrder
                If oViewer.ShowDialog = Windows.Forms.DialogResult.OK Then
                    UpdateGrid_Order()
                End If
            End Using

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the card payment request page for the selected order. Only rows whose status label
    ''' reads "신청완료" (code A) are accepted.
    ''' </summary>
    Private Sub ucCreditRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucCreditRequest.Click

        If Me.lvAcademy.SelectedItems.Count = 0 Then
            MsgBox("조회하실 신청 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Me.lvAcademy.SelectedItems(0).SubItems(1).Text <> "신청완료" Then
            MsgBox("카드 결제는 [신청완료]된 신청 내역만 조회가 가능합니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            Dim TargetUrl As String = ""
            Dim webBrowser As Object = CreateObject("InternetExplorer.Application")

            ' The request carries the academy code and the OrderIdx taken from sub-item 8.
            TargetUrl = "http://pay.example/Service/PG/PayReq.asp?AdminCode=" & _
                        VARS.ACADEMY_CODE & _
                        "&Idx=" & Me.lvAcademy.SelectedItems(0).SubItems(8).Text & _
                        "&PayDiv=O&PayMethod=C"

            ' The page opens in a separate browser window started by late-bound automation; the
            ' window is made visible only after navigation begins.
            webBrowser.Navigate2(TargetUrl)
            webBrowser.Visible = True

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Opens a courier tracking page for a shipped order. The row must have status code C and a
    ''' non-blank waybill number in sub-item 7.
    ''' </summary>
    Private Sub ucFindLogis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucFindLogis.Click

        If Me.lvAcademy.SelectedItems.Count = 0 Then
            MsgBox("조회하실 신청 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Me.lvAcademy.SelectedItems(0).SubItems(1).Text <> "발송완료" Then
            MsgBox("운송장 조회는 [발송완료]된 신청 내역만 조회가 가능합니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Me.lvAcademy.SelectedItems(0).SubItems(7).Text.Trim.Length = 0 Then
            MsgBox("운송장 번호가 없는 신청 내역입니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            Dim TargetUrl As String = ""
            Dim webBrowser As Object = CreateObject("InternetExplorer.Application")

            ' The courier name in sub-item 6 picks the tracking address, and the waybill number is
            ' appended as a query value.
            Select Case Me.lvAcademy.SelectedItems(0).SubItems(6).Text
                Case "삼성HTH"
                    TargetUrl = "https://cjhth.com/homepage/searchTraceGoods/SearchTraceDtdShtno.jhtml?dtdShtno=" & Me.lvAcademy.SelectedItems(0).SubItems(7).Text
                Case "한진택배"
                    TargetUrl = "http://www.hanjinexpress.hanjin.net/customer/plsql/hddcw07.result?wbl_num=" & Me.lvAcademy.SelectedItems(0).SubItems(7).Text
                Case "로젠택배"
                    TargetUrl = "https://www.ilogen.com/iLOGEN.Web/TRACE/TraceDetail.aspx?slipno=" & Me.lvAcademy.SelectedItems(0).SubItems(7).Text & "&id=&dtto=&dtfrom=&gubun=fromview&oldnew=NEW"
            End Select

            webBrowser.Navigate2(TargetUrl)
            webBrowser.Visible = True

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Opens a payment receipt page. It requires a non-blank CreditNum in sub-item 9, which is used
    ''' as the transaction id.
    ''' </summary>
    Private Sub NControlButtons1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NControlButtons1.Click

        If Me.lvAcademy.SelectedItems.Count = 0 Then
            MsgBox("조회하실 신청 내역을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Me.lvAcademy.SelectedItems(0).SubItems(9).Text.Trim.Length = 0 Then
            MsgBox("전자결제로 결제된 내역만 확인이 가능합니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            Dim TargetUrl As String = ""
            Dim webBrowser As Object = CreateObject("InternetExplorer.Application")

            ' The pay method text in sub-item 4 chooses between the card receipt page and the bank
            ' transfer receipt page.
            If Me.lvAcademy.SelectedItems(0).SubItems(4).Text = "신용카드" Then
                TargetUrl = "http://pgweb.lgdacom.net/MpFlowCtrl?eventDiv1=search&eventDiv2=getReceipt&SYSTEM=NEW&TRANSACTIONID=" & Me.lvAcademy.SelectedItems(0).SubItems(9).Text
            ElseIf Me.lvAcademy.SelectedItems(0).SubItems(4).Text = "계좌이체" Then
                TargetUrl = "https://pgweb.dacom.net/MpFlowCtrl/MpFlowCtrl?eventDiv1=search&eventDiv2=getBankReceipt&trxid=" & Me.lvAcademy.SelectedItems(0).SubItems(9).Text & "&SYSTEM=NEW"
            End If

            webBrowser.Navigate2(TargetUrl)
            webBrowser.Visible = True

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click

        Me.Close()

    End Sub
End Class
