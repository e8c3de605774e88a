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

    ''' <summary>
    ''' The module-level ReceiptTitle is shared with PRINT_RECEIPT_EDUCATION, which sets it and then
    ''' calls PrintReceipt directly. This reset is needed so a plain receipt printed after an
    ''' education-form receipt gets the default title back.
    ''' </summary>
    Public Sub PrintDocumentReceipt(ByVal MemberCode As String, ByVal PayIdx As String)
        ReceiptTitle = "수강료 영수증"
        PrintReceipt(MemberCode, PayIdx)
    End Sub

    ''' <summary>
    ''' Friend so the education form can reuse it after setting ReceiptTitle. It runs in a fixed
    ''' order: read the logo and stamp flags, collect the items for each index in PayIdx, then print
    ''' one page straight to the default printer. Each stage reports its own errors through
    ''' ErrorReports, so a failed settings read still lets the items be fetched and printed.
    ''' </summary>
    Friend Sub PrintReceipt(ByVal MemberCode As String, ByVal PayIdx As String)
        Dim pd As New PrintDocument()

        ' Checked before any database work, so a machine without printers never opens a
        ' connection.
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The module fields outlive each call and are what pd_PrintPage draws, so they are cleared
        ' here. Otherwise items from the previous receipt would be printed again.
        ReceiptCode = MemberCode : ReceiptName = "" : ReceiptBirth = "" : ReceiptDate = Now
        ReceiptItems.Clear()

        Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
        Dim dr As SqlClient.SqlDataReader
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_GET_PRINT_RECEIPT"
            ' A guest user reads the settings row of the fixed test code instead of the academy's
            ' own code.
            cmdSQL.Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = IIf(VARS.IS_GUEST_USER, "VelsazaTest", VARS.ACADEMY_CODE)
            dr = cmdSQL.ExecuteReader
            ' If several rows come back, the last one wins. If none comes back, both flags keep
            ' their values from the previous call (True at start-up).
            While dr.Read
                PrintOrNotLogo = CBool(dr("PrintOrNotLogo"))
                PrintOrNotDojang = CBool(dr("PrintOrNotDojang"))
            End While
            dr.Close()
        Catch ex As System.Exception
            ErrorReports("PrintDocumentReceipt - 1", ex.Message, ex.StackTrace)
        Finally
            ' The same connection and command are reopened in the next block. The @AdminCode
            ' parameter added above is removed there by Parameters.Clear.
            strConn.Close()
        End Try

        Try
            strConn.Open()
            ' PayIdx is a semicolon list, and TrimEnd drops a trailing separator. For example,
            ' "12;-3;" becomes "12" and "-3": payment 12 is read with SP_GET_MEMBER_PAYMENT and
            ' book loan 3 with SP_GET_MEMBER_BOOK_LEND (the sign is flipped to 3).
            For Each strIdx As String In PayIdx.TrimEnd(";").Split(";")
                ' Blank and non-numeric pieces are skipped. "0" passes and falls into the book
                ' branch with @Idx 0.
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
                ' Each reader is closed before the next ExecuteReader on the same connection,
                ' which allows only one open reader at a time.
                dr = cmdSQL.ExecuteReader
                While dr.Read
                    ' Name, birth date and pay date are overwritten by every row. The header
                    ' therefore shows the values of the last row read across all indexes.
                    ReceiptName = dr("Name").ToString
                    ReceiptBirth = dr("Birth").ToString
                    ReceiptDate = CDate(dr("PayDate"))
                    If CInt(strIdx) > 0 Then
                        If dr("PriceTitle").ToString = "수강료" Then
                            Dim strPeriod As String = ""
                            ' The period is appended only when StartDate is filled. For example,
                            ' subject "영어" with PayMonth 3 gives "영어(3월분)", followed by " (start ~
                            ' end)" when dates exist.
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
            ' An error part-way through the loop keeps the items gathered so far, and those are
            ' still printed.
            ErrorReports("PrintDocumentReceipt - 2", ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        ' An empty list means every index was skipped, returned no rows, or failed.
        If ReceiptItems.Count = 0 Then
            MsgBox("출력할 결제 정보가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The handler reads only the module fields filled above, so they must be set before
            ' Print is called.
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            pd.DocumentName = ReceiptTitle
            pd.DefaultPageSettings.Landscape = False
            ' OriginAtMargins and the top and left margins come from the program settings.
            ' PrintDocument margins are in hundredths of an inch.
            pd.OriginAtMargins = VARS.PRINT_HORIZON
            pd.DefaultPageSettings.Margins.Top = VARS.PRINT_HORIZON_TOP
            pd.DefaultPageSettings.Margins.Left = VARS.PRINT_HORIZON_LEFT

            ' 영수증은 미리보기 없이 기본 프린터로 바로 인쇄한다.
            pd.Print()
        Catch ex As System.Exception
            ErrorReports("PrintDocumentReceipt - 3", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' 좌표는 mm로 적고 그릴 때 포인트(1/72인치)로 바꾼다: Mono의 인쇄 그래픽은 글자 위치를 PageUnit과
        ' 상관없이 포인트로 놓으므로 선도 포인트로 그린다.
        ev.Graphics.PageUnit = GraphicsUnit.Point
        ' The vertical position is in millimetres. The first copy starts 10 mm down and a second
        ' copy 135 mm lower.
        Dim rectFromTop As Single = 10
        If VARS.PRINT_RECEIPT_DIV1 Then
            DrawReceipt(ev.Graphics, 10, rectFromTop, "(학생보관용)")
            rectFromTop += 135
        End If
        ' If neither copy flag is set, the academy copy is still printed, so the page always
        ' carries at least one receipt.
        If VARS.PRINT_RECEIPT_DIV2 Or Not VARS.PRINT_RECEIPT_DIV1 Then
            DrawReceipt(ev.Graphics, 10, rectFromTop, "(학원보관용)")
        End If
        ' Both copies share one page, so printing stops after it.
        ev.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Points per millimetre, about 2.835. For example, the 190 mm receipt width becomes about
    ''' 538.6 points.
    ''' </summary>
    Private Const MM As Single = 72.0F / 25.4F

    ''' <summary>
    ''' These helpers take millimetre coordinates and scale them by MM, so the drawing code can be
    ''' written in millimetres only.
    ''' </summary>
    Private Sub Box(ByVal g As Graphics, ByVal p As Pen, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single)
        g.DrawRectangle(p, x * MM, y * MM, w * MM, h * MM)
    End Sub

    Private Sub Fill(ByVal g As Graphics, ByVal b As Brush, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single)
        g.FillRectangle(b, x * MM, y * MM, w * MM, h * MM)
    End Sub

    Private Sub Ln(ByVal g As Graphics, ByVal p As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
        g.DrawLine(p, x1 * MM, y1 * MM, x2 * MM, y2 * MM)
    End Sub

    Private Sub Txt(ByVal g As Graphics, ByVal s As String, ByVal f As Font, ByVal b As Brush, ByVal x As Single, ByVal y As Single, ByVal fmt As StringFormat)
        g.DrawString(s, f, b, x * MM, y * MM, fmt)
    End Sub

    Private Sub Img(ByVal g As Graphics, ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single)
        g.DrawImage(img, x * MM, y * MM, w * MM, h * MM)
    End Sub

    Private Sub DrawReceipt(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal strCopy As String)
        ' Every format centres text vertically, so the y passed to Txt is a row's middle. An 8 mm
        ' row starting at top is written at top + 4.
        Dim cFormat As New StringFormat()
        Dim rFormat As New StringFormat()
        Dim lFormat As New StringFormat()
        cFormat.Alignment = StringAlignment.Center : cFormat.LineAlignment = StringAlignment.Center
        rFormat.Alignment = StringAlignment.Far : rFormat.LineAlignment = StringAlignment.Center
        lFormat.Alignment = StringAlignment.Near : lFormat.LineAlignment = StringAlignment.Center

        Dim w As Single = 190
        Dim rowH As Single = 8
        ' At most eight item rows are drawn. Later items still count toward the total below.
        Dim nRows As Integer = Math.Min(ReceiptItems.Count, 8)
        ' The height is 52 mm of header and gaps, plus the header and item rows, plus 26 mm for
        ' the total row and footer. With 3 items this is 52 + 4 × 8 + 26 = 110 mm.
        Dim h As Single = 52 + (nRows + 1) * rowH + 26

        Box(g, VARS.PEN_TABLE_OUTLINE, x, y, w, h)
        Txt(g, ReceiptTitle, VARS.PRINT_TITLE_FONT, Brushes.Black, x + w / 2, y + 9, cFormat)
        Txt(g, strCopy, VARS.PRINT_FOOTER_FONT, Brushes.Black, x + w / 2, y + 16, cFormat)

        ' 수강생 정보
        Fill(g, VARS.BRUSH_TABLE_TITLE, x, y + 22, 30, 16)
        ' Label cells are shaded at 0–30 mm and 95–125 mm across two 8 mm rows (y + 22 to y + 38).
        ' The values go in 30–95 and 125–190.
        Fill(g, VARS.BRUSH_TABLE_TITLE, x + 95, y + 22, 30, 16)
        Ln(g, VARS.PEN_TABLE_INLINE, x, y + 22, x + w, y + 22)
        Ln(g, VARS.PEN_TABLE_INLINE, x, y + 30, x + w, y + 30)
        Ln(g, VARS.PEN_TABLE_INLINE, x, y + 38, x + w, y + 38)
        Ln(g, VARS.PEN_TABLE_INLINE, x + 30, y + 22, x + 30, y + 38)
        Ln(g, VARS.PEN_TABLE_INLINE, x + 95, y + 22, x + 95, y + 38)
        Ln(g, VARS.PEN_TABLE_INLINE, x + 125, y + 22, x + 125, y + 38)
        Txt(g, "등록번호", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, y + 26, cFormat)
        Txt(g, "성명", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 110, y + 26, cFormat)
        Txt(g, "생년월일", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, y + 34, cFormat)
        Txt(g, "납부일자", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 110, y + 34, cFormat)
        ' The value x-positions are the cell midpoints: 62.5 is halfway between 30 and 95, and
        ' 157.5 is halfway between 125 and 190.
        Txt(g, ReceiptCode, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 62.5F, y + 26, cFormat)
        Txt(g, ReceiptName, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 157.5F, y + 26, cFormat)
        Txt(g, ReceiptBirth, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 62.5F, y + 34, cFormat)
        ' The escaped slashes print a literal "/" rather than the culture's date separator.
        Txt(g, ReceiptDate.ToString("yyyy\/MM\/dd"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 157.5F, y + 34, cFormat)

        ' 항목
        Dim top As Single = y + 44
        ' The shaded header row splits into three columns: category 0–30 mm, content 30–150 mm,
        ' and amount 150–190 mm.
        Fill(g, VARS.BRUSH_TABLE_TITLE, x, top, w, rowH)
        Txt(g, "구분", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, top + rowH / 2, cFormat)
        Txt(g, "내용", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 95, top + rowH / 2, cFormat)
        Txt(g, "금액", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 170, top + rowH / 2, cFormat)
        Dim total As Long = 0
        For i As Integer = 0 To ReceiptItems.Count - 1
            Dim itm() As String = ReceiptItems(i)
            ' Val reads the leading number of the amount text, and the total includes every item,
            ' even rows beyond the eighth.
            total += CLng(Val(itm(2)))
            If i >= nRows Then Continue For
            ' Item rows follow the header. The first item (i = 0) starts at top + 8.
            Dim ry As Single = top + rowH * (i + 1)
            Ln(g, VARS.PEN_TABLE_INLINE, x, ry, x + w, ry)
            Txt(g, itm(0), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 15, ry + rowH / 2, cFormat)
            ' Content is left-aligned 2 mm past the 30 mm divider, and amounts are right-aligned 3
            ' mm inside the right border.
            Txt(g, itm(1), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 32, ry + rowH / 2, lFormat)
            Txt(g, NPASS.FormatComma(itm(2)) & "원", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + w - 3, ry + rowH / 2, rFormat)
        Next
        ' The total row sits directly under the last drawn item row.
        Dim ty As Single = top + rowH * (nRows + 1)
        Ln(g, VARS.PEN_TABLE_INLINE, x, ty, x + w, ty)
        ' The two column dividers run from the header top down through the bottom of the total
        ' row.
        Ln(g, VARS.PEN_TABLE_INLINE, x + 30, top, x + 30, ty + rowH)
        Ln(g, VARS.PEN_TABLE_INLINE, x + 150, top, x + 150, ty + rowH)
        Txt(g, "합계", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, x + 15, ty + rowH / 2, cFormat)
        Txt(g, NPASS.FormatComma(total) & "원", VARS.PRINT_TABLE_TITLE_FONT, Brushes.Black, x + w - 3, ty + rowH / 2, rFormat)
        Ln(g, VARS.PEN_TABLE_INLINE, x, ty + rowH, x + w, ty + rowH)

        ' 학원
        Dim fy As Single = ty + rowH + 2
        If PrintOrNotLogo And VARS.PRINT_RECEIPT_LOGO_IMAGE IsNot Nothing Then
            Img(g, VARS.PRINT_RECEIPT_LOGO_IMAGE, x + 3, fy, 14, 14)
        End If
        If PrintOrNotDojang And VARS.PRINT_RECEIPT_DOJANG_IMAGE IsNot Nothing Then
            Img(g, VARS.PRINT_RECEIPT_DOJANG_IMAGE, x + w - 20, fy, 14, 14)
        End If
        ' The three centred footer lines sit 3, 11 and 19 mm below the footer start.
        Txt(g, "위 금액을 정히 영수합니다.", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + w / 2, fy + 3, cFormat)
        Txt(g, VARS.ACADEMY_NAME, VARS.PRINT_TITLE_FONT, Brushes.Black, x + w / 2, fy + 11, cFormat)
        Txt(g, VARS.PRINT_RECEIPT_MENT, VARS.PRINT_FOOTER_FONT, Brushes.Black, x + w / 2, fy + 19, cFormat)
    End Sub

End Module
