Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing
Imports NControlLibrary

' *******************************************************************************************************
' 한 수강생의 수강료 영수증: 선택한 납부(양수 번호)와 교재(음수 번호)를 한 장에 항목으로 모아
' 학생 보관용(PRINT_RECEIPT_DIV1)과 학원 보관용(PRINT_RECEIPT_DIV2)으로 출력한다.
' PRINT_RECEIPT_ALL(여러 수강생의 영수증원부)과 같은 조회(SP_GET_MEMBER_PAYMENT,
' SP_GET_MEMBER_BOOK_LEND)와 설정(Velsaza..SP_GET_PRINT_RECEIPT)을 쓴다.
' *******************************************************************************************************
Module PRINT_RECEIPT
    Dim thisExe As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

    Private PrintOrNotLogo As Boolean = True
    Private PrintOrNotDojang As Boolean = True
    Private ReceiptCode As String = ""
    Private ReceiptName As String = ""
    Private ReceiptBirth As String = ""
    Private ReceiptDate As Date = Now
    ' 항목: 구분, 내용, 금액
    Private ReceiptItems As New List(Of String())

    ' 제목 (교육청 양식은 PRINT_RECEIPT_EDUCATION이 바꾼다)
    Friend ReceiptTitle As String = "수강료 영수증"

    Public Sub PrintDocumentReceipt(ByVal MemberCode As String, ByVal PayIdx As String)
        ReceiptTitle = "수강료 영수증"
        PrintReceipt(MemberCode, PayIdx)
    End Sub

    Friend Sub PrintReceipt(ByVal MemberCode As String, ByVal PayIdx As String)
        Dim pd As New PrintDocument()

        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ReceiptCode = MemberCode : ReceiptName = "" : ReceiptBirth = "" : ReceiptDate = Now
        ReceiptItems.Clear()

        Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
        Dim dr As SqlClient.SqlDataReader
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_GET_PRINT_RECEIPT"
            cmdSQL.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = IIf(VARS.IS_GUEST_USER, "VelsazaTest", VARS.ACADEMY_CODE)
            dr = cmdSQL.ExecuteReader
            While dr.Read
                PrintOrNotLogo = CBool(dr("PrintOrNotLogo"))
                PrintOrNotDojang = CBool(dr("PrintOrNotDojang"))
            End While
            dr.Close()
        Catch ex As System.Exception
            ErrorReports("PrintDocumentReceipt - 1", ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        Try
            strConn.Open()
            For Each strIdx As String In PayIdx.TrimEnd(";").Split(";")
                If strIdx.Trim.Length = 0 OrElse Not IsNumeric(strIdx) Then Continue For
                cmdSQL.Parameters.Clear()
                cmdSQL.CommandType = CommandType.StoredProcedure
                ' 양수는 납부 번호, 음수는 교재 번호
                If CInt(strIdx) > 0 Then
                    cmdSQL.CommandText = "SP_GET_MEMBER_PAYMENT"
                    cmdSQL.Parameters.Add("@Idx", SqlDbType.Int).Value = CInt(strIdx)
                Else
                    cmdSQL.CommandText = "SP_GET_MEMBER_BOOK_LEND"
                    cmdSQL.Parameters.Add("@Idx", SqlDbType.Int).Value = CInt(strIdx) * -1
                End If
                dr = cmdSQL.ExecuteReader
                While dr.Read
                    ReceiptName = dr("Name").ToString
                    ReceiptBirth = dr("Birth").ToString
                    ReceiptDate = CDate(dr("PayDate"))
                    If CInt(strIdx) > 0 Then
                        If dr("PriceTitle").ToString = "수강료" Then
                            Dim strPeriod As String = ""
                            If dr("StartDate").ToString.Length > 0 Then strPeriod = " (" & dr("StartDate").ToString & " ~ " & dr("EndDate").ToString & ")"
                            ReceiptItems.Add(New String() {"수강료", dr("Subject").ToString & "(" & dr("PayMonth").ToString & "월분)" & strPeriod, dr("Payment").ToString})
                        Else
                            ReceiptItems.Add(New String() {dr("PriceTitle").ToString, dr("Subject").ToString, dr("Payment").ToString})
                        End If
                    Else
                        ReceiptItems.Add(New String() {"교재비", dr("BookTitle").ToString, dr("BookPrice").ToString})
                    End If
                End While
                dr.Close()
            Next
        Catch ex As System.Exception
            ErrorReports("PrintDocumentReceipt - 2", ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        If ReceiptItems.Count = 0 Then
            MsgBox("출력할 결제 정보가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            pd.DocumentName = ReceiptTitle
            pd.DefaultPageSettings.Landscape = False
            pd.OriginAtMargins = VARS.PRINT_HORIZON
            pd.DefaultPageSettings.Margins.Top = VARS.PRINT_HORIZON_TOP
            pd.DefaultPageSettings.Margins.Left = VARS.PRINT_HORIZON_LEFT

            Dim PrintForm As New PrintPreviewDialog()
            PrintForm.Document = pd
            PrintForm.Icon = New System.Drawing.Icon(thisExe.GetManifestResourceStream("Velsaza.icon1.ico"))
            PrintForm.WindowState = FormWindowState.Maximized
            If PrintForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                pd.Print()
            End If
        Catch ex As System.Exception
            ErrorReports("PrintDocumentReceipt - 3", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ev.Graphics.PageUnit = GraphicsUnit.Millimeter
        Dim rectFromTop As Single = 10
        If VARS.PRINT_RECEIPT_DIV1 Then
            DrawReceipt(ev.Graphics, 10, rectFromTop, "(학생보관용)")
            rectFromTop += 135
        End If
        If VARS.PRINT_RECEIPT_DIV2 Or Not VARS.PRINT_RECEIPT_DIV1 Then
            DrawReceipt(ev.Graphics, 10, rectFromTop, "(학원보관용)")
        End If
        ev.HasMorePages = False
    End Sub

    Private Sub DrawReceipt(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal strCopy As String)
        Dim cFormat As New StringFormat()
        Dim rFormat As New StringFormat()
        Dim lFormat As New StringFormat()
        cFormat.Alignment = StringAlignment.Center : cFormat.LineAlignment = StringAlignment.Center
        rFormat.Alignment = StringAlignment.Far : rFormat.LineAlignment = StringAlignment.Center
        lFormat.Alignment = StringAlignment.Near : lFormat.LineAlignment = StringAlignment.Center

        Dim w As Single = 190
        Dim rowH As Single = 8
        Dim nRows As Integer = Math.Min(ReceiptItems.Count, 8)
        Dim h As Single = 52 + (nRows + 1) * rowH + 26

        g.DrawRectangle(VARS.PEN_TABLE_OUTLINE, x, y, w, h)
        g.DrawString(ReceiptTitle, VARS.PRINT_TITLE_FONT, Brushes.Black, x + w / 2, y + 9, cFormat)
        g.DrawString(strCopy, VARS.PRINT_FOOTER_FONT, Brushes.Black, x + w / 2, y + 16, cFormat)

        ' 수강생 정보
        g.FillRectangle(VARS.BRUSH_TABLE_TITLE, x, y + 22, 30, 16)
        g.FillRectangle(VARS.BRUSH_TABLE_TITLE, x + 95, y + 22, 30, 16)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x, y + 22, x + w, y + 22)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x, y + 30, x + w, y + 30)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x, y + 38, x + w, y + 38)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x + 30, y + 22, x + 30, y + 38)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x + 95, y + 22, x + 95, y + 38)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x + 125, y + 22, x + 125, y + 38)
        g.DrawString("등록번호", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, y + 26, cFormat)
        g.DrawString("성명", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 110, y + 26, cFormat)
        g.DrawString("생년월일", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, y + 34, cFormat)
        g.DrawString("납부일자", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 110, y + 34, cFormat)
        g.DrawString(ReceiptCode, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 62.5F, y + 26, cFormat)
        g.DrawString(ReceiptName, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 157.5F, y + 26, cFormat)
        g.DrawString(ReceiptBirth, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 62.5F, y + 34, cFormat)
        g.DrawString(ReceiptDate.ToString("yyyy\/MM\/dd"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 157.5F, y + 34, cFormat)

        ' 항목
        Dim top As Single = y + 44
        g.FillRectangle(VARS.BRUSH_TABLE_TITLE, x, top, w, rowH)
        g.DrawString("구분", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, top + rowH / 2, cFormat)
        g.DrawString("내용", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 95, top + rowH / 2, cFormat)
        g.DrawString("금액", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 170, top + rowH / 2, cFormat)
        Dim total As Long = 0
        For i As Integer = 0 To ReceiptItems.Count - 1
            Dim itm() As String = ReceiptItems(i)
            total += CLng(Val(itm(2)))
            If i >= nRows Then Continue For
            Dim ry As Single = top + rowH * (i + 1)
            g.DrawLine(VARS.PEN_TABLE_INLINE, x, ry, x + w, ry)
            g.DrawString(itm(0), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 15, ry + rowH / 2, cFormat)
            g.DrawString(itm(1), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 32, ry + rowH / 2, lFormat)
            g.DrawString(NPASS.FormatComma(itm(2)) & "원", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + w - 3, ry + rowH / 2, rFormat)
        Next
        Dim ty As Single = top + rowH * (nRows + 1)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x, ty, x + w, ty)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x + 30, top, x + 30, ty + rowH)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x + 150, top, x + 150, ty + rowH)
        g.DrawString("합계", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, ty + rowH / 2, cFormat)
        g.DrawString(NPASS.FormatComma(total) & "원", VARS.PRINT_TABLE_TITLE_FONT, Brushes.Black, x + w - 3, ty + rowH / 2, rFormat)
        g.DrawLine(VARS.PEN_TABLE_INLINE, x, ty + rowH, x + w, ty + rowH)

        ' 학원
        Dim fy As Single = ty + rowH + 2
        If PrintOrNotLogo And VARS.PRINT_RECEIPT_LOGO_IMAGE IsNot Nothing Then
            g.DrawImage(VARS.PRINT_RECEIPT_LOGO_IMAGE, x + 3, fy, 14, 14)
        End If
        If PrintOrNotDojang And VARS.PRINT_RECEIPT_DOJANG_IMAGE IsNot Nothing Then
            g.DrawImage(VARS.PRINT_RECEIPT_DOJANG_IMAGE, x + w - 20, fy, 14, 14)
        End If
        g.DrawString("위 금액을 정히 영수합니다.", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + w / 2, fy + 3, cFormat)
        g.DrawString(VARS.ACADEMY_NAME, VARS.PRINT_TITLE_FONT, Brushes.Black, x + w / 2, fy + 11, cFormat)
        g.DrawString(VARS.PRINT_RECEIPT_MENT, VARS.PRINT_FOOTER_FONT, Brushes.Black, x + w / 2, fy + 19, cFormat)
    End Sub

End Module
