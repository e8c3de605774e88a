' Prints a batch of fee receipts through a print preview, two receipts per row and up to four rows
' per sheet. PrintDocumentReceiptAll splits the semicolon list of indexes into PrintPayIdx, loads
' the logo and stamp flags for the academy, then opens the preview. pd_PrintPage draws each
' receipt frame and queries that receipt's details one at a time. Both methods share the
' module-level connection, command and reader, so the index list and flags must be set before any
' page is rendered. The page handler keeps its position in Static locals and resets them after the
' last receipt, so each print pass starts from the first index.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing
Imports NControlLibrary

Module PRINT_RECEIPT_ALL
    Dim dr As SqlClient.SqlDataReader
    ''' <summary>
    ''' One connection serves every query in the module; each use opens it and closes it in Finally,
    ''' so it must be closed again before the next Open.
    ''' </summary>
    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' Used only to load the preview window icon from the embedded resources.
    ''' </summary>
    Dim thisExe As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

    ''' <summary>
    ''' Both flags start True and keep whatever was last loaded; if the settings query fails or
    ''' returns no rows, the previous or default values stay in force.
    ''' </summary>
    Private PrintOrNotLogo As Boolean = True
    Private PrintOrNotDojang As Boolean = True
    ''' <summary>
    ''' Each entry is one receipt: a positive value is a payment index, and zero or a negative value
    ''' is a book-lend index stored negated.
    ''' </summary>
    Private PrintPayIdx() As String

    Public Sub PrintDocumentReceiptAll(ByVal PayIdx As String)
        Dim pd As New PrintDocument()

        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        ' The trailing semicolon is removed first so Split yields no empty last entry, e.g.
        ' "5;-3;" gives {"5","-3"}. An empty PayIdx still yields one empty entry, which fails
        ' conversion in the page handler and is reported there.
        PayIdx = PayIdx.TrimEnd(";") : PrintPayIdx = PayIdx.Split(";")

        Try
            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "Velsaza..SP_GET_PRINT_RECEIPT"

                Dim spParams As SqlClient.SqlParameterCollection = .Parameters
                spParams.Clear()
                ' Guest users read the settings stored under a fixed admin code instead of their
                ' own academy code.
                If VARS.IS_GUEST_USER Then
                    spParams.Add("@AdminCode", SqlDbType.VarChar).Value = "VelsazaTest"
                Else
                    spParams.Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                End If
                spParams = Nothing
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                ' If several rows come back, the flags from the last row are the ones kept.
                While dr.Read
                    PrintOrNotLogo = CBool(dr("PrintOrNotLogo"))
                    PrintOrNotDojang = CBool(dr("PrintOrNotDojang"))
                End While
            End If
            dr.Close()
        Catch ex As System.Exception
            ErrorReports("PrintDocumentReceiptAll - 1", ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        Try
            Dim PrintForm As New PrintPreviewDialog()
            pd.DocumentName = "수강료 영수증"

            pd.DefaultPageSettings.Landscape = False
            ' OriginAtMargins decides whether the millimetre coordinates used in pd_PrintPage are
            ' measured from these margins or from the page edge.
            pd.OriginAtMargins = VARS.PRINT_HORIZON
            pd.DefaultPageSettings.Margins.Top = VARS.PRINT_HORIZON_TOP
            pd.DefaultPageSettings.Margins.Left = VARS.PRINT_HORIZON_LEFT

            PrintForm.Document = pd
            PrintForm.Icon = New System.Drawing.Icon(thisExe.GetManifestResourceStream("Velsaza.icon1.ico"))
            PrintForm.WindowState = FormWindowState.Maximized
            ' The preview itself runs pd_PrintPage for every page, and Print runs it all again;
            ' the second pass starts over only because the handler resets its Static counters
            ' after the last receipt.
            Dim rr As DialogResult = PrintForm.ShowDialog()
            If rr = Windows.Forms.DialogResult.OK Then
                pd.Print()
            End If
            ' The icon was created here from a resource stream, so it is disposed separately from
            ' the dialog.
            PrintForm.Icon.Dispose()
            PrintForm.Dispose()
        Catch ex As System.Exception
            ErrorReports("PrintDocumentReceiptAll - 2", ex.Message, ex.StackTrace)
        Finally
            pd.Dispose()
        End Try
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' Static locals survive between PrintPage calls: items counts pages of the current job,
        ' pageno is the index of the next receipt to draw, and pageI is the last index.
        Static items As Integer = 1
        Static pageI As Integer = 0
        Static pageno As Integer = 0
        Static PrintTotalPage As Integer

        Dim page As Integer = 0
        ' ItemPerPage counts rows, not receipts; each row holds a left and a right receipt, so one
        ' page carries up to eight.
        Dim ItemPerPage As Integer = 4

        ' The last index is captured only on the first page of a job, from the list set by
        ' PrintDocumentReceiptAll.
        If items = 1 Then
            pageI = PrintPayIdx.Length - 1
            PrintTotalPage = Math.Floor(pageI / ItemPerPage) + 1
        End If

        Dim outlinePen As New Pen(Color.Black, 0.1)
        outlinePen.DashStyle = Drawing2D.DashStyle.Dot

        Dim cFormat As New StringFormat()
        Dim rFormat As New StringFormat()
        Dim lFormat As New StringFormat()
        Dim normalStringFormat As New StringFormat()

        cFormat.Alignment = StringAlignment.Center : cFormat.LineAlignment = StringAlignment.Center
        rFormat.Alignment = StringAlignment.Far : rFormat.LineAlignment = StringAlignment.Center
        lFormat.Alignment = StringAlignment.Near : lFormat.LineAlignment = StringAlignment.Center
        normalStringFormat.Alignment = StringAlignment.Near : normalStringFormat.LineAlignment = StringAlignment.Near

        Dim RectBodyWidth As Single = 105
        ' All coordinates below are millimetres. Each receipt is a 90 by 62 box at (rectFromLeft,
        ' rectFromTop), with columns at 10 and 110 and rows 70 apart.
        ev.Graphics.PageUnit = GraphicsUnit.Millimeter

        Dim rectFromLeft As Single = 10
        Dim rectFromTop As Single = 10

        ' The loop ends when four rows are filled or every index has been drawn.
        While (page < ItemPerPage And pageno <= pageI)

            ev.Graphics.FillRectangle(VARS.BRUSH_TABLE_TITLE, rectFromLeft, rectFromTop + 16, 20, 14)
            ev.Graphics.FillRectangle(VARS.BRUSH_TABLE_TITLE, rectFromLeft + 45, rectFromTop + 16, 20, 14)
            ev.Graphics.FillRectangle(VARS.BRUSH_TABLE_TITLE, rectFromLeft, rectFromTop + 30, 8, 15)

            ' The stamp is drawn beside the name cell with white made transparent. In the left
            ' column a white strip then masks the part of it that reaches past the box, and the
            ' dotted cut lines are drawn after the strip so they stay visible.
            If PrintOrNotDojang = True And VARS.PRINT_RECEIPT_DOJANG_IMAGE IsNot Nothing Then
                Dim tmpDocuBMP As New Bitmap(VARS.PRINT_RECEIPT_DOJANG_IMAGE)
                tmpDocuBMP.MakeTransparent(Color.White)
                ev.Graphics.DrawImage(tmpDocuBMP, rectFromLeft + 85, rectFromTop + 22, 14, 14)
                tmpDocuBMP.Dispose()
                If rectFromLeft = 10 Then
                    ev.Graphics.FillRectangle(Brushes.White, rectFromLeft + 94.5F, rectFromTop, 5, 70)
                End If
            End If
            ' Vertical dotted cut lines go only to the right of left-column receipts; the
            ' horizontal one at +66 runs under every receipt.
            If rectFromLeft = 10 Then
                ev.Graphics.DrawLine(outlinePen, (rectFromLeft + 93), (rectFromTop), (rectFromLeft + 93), (rectFromTop + 70))
                ev.Graphics.DrawLine(outlinePen, (rectFromLeft + 96), (rectFromTop), (rectFromLeft + 96), (rectFromTop + 70))
            End If

            ev.Graphics.DrawLine(outlinePen, (rectFromLeft), (rectFromTop + 66), (rectFromLeft + 100), (rectFromTop + 66))

            ' The grid rows at +16, +23, +30 and +45 and the column rules below line up with the
            ' shaded title cells filled above.
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft, rectFromTop + 16, rectFromLeft + 90, rectFromTop + 16)
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft, rectFromTop + 23, rectFromLeft + 90, rectFromTop + 23)
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft, rectFromTop + 30, rectFromLeft + 90, rectFromTop + 30)
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft, rectFromTop + 45, rectFromLeft + 90, rectFromTop + 45)

            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft + 20, rectFromTop + 16, rectFromLeft + 20, rectFromTop + 30)
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft + 45, rectFromTop + 16, rectFromLeft + 45, rectFromTop + 30)
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft + 65, rectFromTop + 16, rectFromLeft + 65, rectFromTop + 45)

            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, rectFromLeft + 8, rectFromTop + 30, rectFromLeft + 8, rectFromTop + 45)

            ev.Graphics.DrawRectangle(VARS.PEN_TABLE_OUTLINE, rectFromLeft, rectFromTop, 90, 62)

            ev.Graphics.DrawString("수강료 영수증원부", VARS.PRINT_TITLE_FONT, Brushes.Black, rectFromLeft + 45, rectFromTop + 8, cFormat)
            ev.Graphics.DrawString("(학원보관용)", VARS.PRINT_FOOTER_FONT, Brushes.Black, rectFromLeft + 45, rectFromTop + 13, cFormat)

            ev.Graphics.DrawString("등록번호", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, rectFromLeft + 10, rectFromTop + 20, cFormat)
            ev.Graphics.DrawString("성명", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, rectFromLeft + 55, rectFromTop + 20, cFormat)
            ev.Graphics.DrawString("생년월일", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, rectFromLeft + 10, rectFromTop + 27, cFormat)
            ev.Graphics.DrawString("납부일자", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, rectFromLeft + 55, rectFromTop + 27, cFormat)

            If PrintOrNotLogo = True And VARS.PRINT_RECEIPT_LOGO_IMAGE IsNot Nothing Then
                ev.Graphics.DrawImage(VARS.PRINT_RECEIPT_LOGO_IMAGE, rectFromLeft + 1, rectFromTop + 47, 14, 14)
            End If
            If PrintOrNotDojang = True And VARS.PRINT_RECEIPT_DOJANG_IMAGE IsNot Nothing Then
                ev.Graphics.DrawImage(VARS.PRINT_RECEIPT_DOJANG_IMAGE, rectFromLeft + 75, rectFromTop + 47, 14, 14)
            End If
            ev.Graphics.DrawString(VARS.ACADEMY_NAME, VARS.PRINT_TITLE_FONT, Brushes.Black, rectFromLeft + 45, rectFromTop + 52, cFormat)
            ev.Graphics.DrawString(VARS.PRINT_RECEIPT_MENT, VARS.PRINT_FOOTER_FONT, Brushes.Black, rectFromLeft + 45, rectFromTop + 58, cFormat)

            ' The parameter list is rebuilt holding only @Idx, so the @AdminCode parameter from
            ' the settings query is not sent along.
            Try
                With cmdSQL
                    Dim spParams As SqlClient.SqlParameterCollection = .Parameters
                    spParams.Clear()
                    spParams.Add("@Idx", SqlDbType.Int).Value = 0
                    spParams = Nothing
                End With

                ' The sign of the entry picks the source: "12" reads payment 12 through
                ' SP_GET_MEMBER_PAYMENT, "-7" reads book lend 7 through SP_GET_MEMBER_BOOK_LEND,
                ' and "0" takes the book-lend branch with 0. A non-numeric entry throws, is
                ' reported, and leaves that receipt with its frame only.
                If CDbl(PrintPayIdx(pageno)) > 0 Then
                    cmdSQL.CommandType = CommandType.StoredProcedure
                    cmdSQL.CommandText = "SP_GET_MEMBER_PAYMENT"
                    cmdSQL.Parameters("@Idx").Value = CInt(PrintPayIdx(pageno))
                Else
                    cmdSQL.CommandType = CommandType.StoredProcedure
                    cmdSQL.CommandText = "SP_GET_MEMBER_BOOK_LEND"
                    cmdSQL.Parameters("@Idx").Value = CInt(PrintPayIdx(pageno)) * (-1)
                End If

                strConn.Open()
                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    ' Every row draws at the same positions, so if a query returns several rows
                    ' the later ones print over the earlier ones.
                    While dr.Read
                        If CDbl(PrintPayIdx(pageno)) > 0 Then
                            ' Payment rows titled 수강료 get the tuition label, the subject with its
                            ' pay month and an optional period; any other title gets the 기타 label
                            ' with the subject only.
                            If dr("PriceTitle") = "수강료" Then
                                ev.Graphics.DrawString("수" & vbCrLf & "강" & vbCrLf & "료", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 4, rectFromTop + 38, cFormat)
                                ev.Graphics.DrawString(dr("Subject") & "(" & dr("PayMonth") & "월분)", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 10, rectFromTop + 38, lFormat)
                                ' The period line sits 2.5 mm below the subject and is printed
                                ' only when StartDate is non-empty; a DBNull StartDate converts to
                                ' an empty string and is skipped.
                                If dr("StartDate").ToString.Length > 0 Then
                                    ev.Graphics.DrawString("(" & dr("StartDate").ToString & " ~ " & dr("EndDate").ToString & ")", VARS.PRINT_FOOTER_FONT, Brushes.Black, rectFromLeft + 10, rectFromTop + 38 + 2.5, lFormat)
                                End If
                                ev.Graphics.DrawString(NPASS.FormatComma(dr("Payment")) & "원", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 88, rectFromTop + 38, rFormat)
                            Else
                                ev.Graphics.DrawString("기" & vbCrLf & "타", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 4, rectFromTop + 38, cFormat)
                                ev.Graphics.DrawString(dr("Subject"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 10, rectFromTop + 38, lFormat)
                                ev.Graphics.DrawString(NPASS.FormatComma(dr("Payment")) & "원", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 88, rectFromTop + 38, rFormat)
                            End If
                        Else
                            ev.Graphics.DrawString("교" & vbCrLf & "재" & vbCrLf & "비", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 4, rectFromTop + 38, cFormat)
                            ev.Graphics.DrawString(dr("BookTitle"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 10, rectFromTop + 38, lFormat)
                            ev.Graphics.DrawString(NPASS.FormatComma(dr("BookPrice")) & "원", VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 88, rectFromTop + 38, rFormat)
                        End If
                        ev.Graphics.DrawString(dr("Code"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 32.5, rectFromTop + 20, cFormat)
                        ev.Graphics.DrawString(dr("Name"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 77.5, rectFromTop + 20, cFormat)
                        ev.Graphics.DrawString(dr("Birth"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 32.5, rectFromTop + 27, cFormat)
                        ' The escaped slash prints a literal '/' instead of the current culture's
                        ' date separator.
                        ev.Graphics.DrawString(CDate(dr("PayDate")).ToString("yy\/MM\/dd"), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, rectFromLeft + 77.5, rectFromTop + 27, cFormat)
                    End While
                End If
                dr.Close()
            Catch ex As Exception
                ErrorReports("PrintReceiptAllDrawTypeItem", ex.Message, ex.StackTrace)
            Finally
                ' After an exception the reader can still be open; it is closed before the
                ' connection so the next receipt can reopen both.
                If dr IsNot Nothing AndAlso dr.IsClosed = False Then
                    dr.Close()
                End If
                strConn.Close()
            End Try

            ' pageno advances even when the query failed, so one bad entry does not stall the job.
            ' An even count starts a new row: receipt 0 goes at (10,10), 1 at (110,10) and 2 at
            ' (10,80).
            pageno += 1
            If pageno Mod 2 = 0 Then
                page += 1
                rectFromTop = rectFromTop + 70
                rectFromLeft = 10
            Else
                rectFromLeft = 110
            End If
        End While

        ' With nine entries (pageI 8), page one draws 0 to 7 and stops after four rows; pageno 8
        ' is still in range, so another page follows. Page two draws entry 8 alone, then resets
        ' the statics for the next job.
        If pageno <= pageI Then
            items += 1 : ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            PrintTotalPage = 0
            items = 1
            pageno = 0
        End If
        outlinePen.Dispose()
        cFormat.Dispose() : rFormat.Dispose() : lFormat.Dispose() : normalStringFormat.Dispose()
    End Sub

End Module
