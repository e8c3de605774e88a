' Draws a Korean tax invoice ("세금계산서") or plain invoice ("계산서") form, with its data, on one
' portrait page, in a top copy, a bottom copy or both. The caller builds a stTaxInfo and passes it
' to the constructor, which pads the serial and amount strings and prepares fonts, pens and
' alignments. The caller may then choose copies through the two target properties, and finally
' calls the preview or the direct print method. Both methods send the page through pd_PrintPage,
' which switches to millimetre units. For each chosen copy it draws the ruled grid, then the red
' or blue captions, then the black data, all from the same origin so the three layers line up.
Imports System
Imports System.Drawing
Imports System.Collections
Imports System.Web
Imports System.Drawing.Printing
Imports System.String

Public Class DF_PRINT_TAXPAPER

    ' Printing Property - Start - 20101012
    ' A4 SIZE
    Private Const A4_SIDE_LONG As Integer = 257     ' A4 size
    Private Const A4_SIDE_SHORT As Integer = 190    ' A4 size
    ' Printing Property - End - 20101012

    ' Printing Font - Start
    Dim fnt_Title As Font
    Dim fnt_Header As Font
    ' Printing Font - End

    ' Printing Line - Start
    Dim pen_Header As Pen
    ''' <summary>
    ''' pen_Line draws every inner rule, including all vertical rules via sbDrowLineTopToBottom.
    ''' sbPrintTable reassigns its Color, like pen_Header's, for each copy, so these shared pens
    ''' keep whatever color the last drawn copy set. Widths are millimetres (0.4 border, 0.2 inner)
    ''' because pd_PrintPage sets PageUnit before any drawing.
    ''' </summary>
    Dim pen_Line As Pen
    Dim pen_Dot As Pen

    ' String Format
    Dim strCenter As New StringFormat()
    Dim strFar As New StringFormat()
    Dim strNear As New StringFormat()
    Dim strAlign As New StringFormat()

    Dim intListToA4Rate As Single = 1.0
    Dim XYPOS_CENTER As Single = 0
    Dim XYPOS_X As Single = 0
    Dim XYPOS_Y As Single = 0

    ' print fnt
    Dim fnt_Contents As Font
    ''' <summary>
    ''' Height of the four party rows (registration number, name, address, business type). The
    ''' amount value row (LEN_ItemHigh - 1 = 7) and the item rows (LEN_ItemHigh - 0.5 = 7.5) are
    ''' derived from it in sbPrintTableContents.
    ''' </summary>
    Dim LEN_ItemHigh As Single = 8.0

    Private isTaxPaper As Boolean = True
    ''' <summary>
    ''' Read by pd_PrintPage each time a page is rendered, so it must be set before the preview or
    ''' print call. With 0 the handler draws nothing and the page comes out blank.
    ''' </summary>
    Private intTarget As Integer = 3 '0:Empty 1:Top 2:Bottom 3:Both
    ''' <summary>
    ''' Only consulted in sbPrintTableContents, together with intTarget, to decide which copy shows
    ''' the Bigo text. With intTarget 3 both copies show it regardless of this value.
    ''' </summary>
    Private intTargetBigo As Integer = 3 '1:Top 2:Bottom 3:Both

    ''' <summary>
    ''' The constructor's padded copy of the caller's structure. Every drawing method reads from
    ''' here, never from the caller's value.
    ''' </summary>
    Private stContents As stTaxInfo


    Structure stTaxInfo
        ' from search
        Dim BookNumberGun As String
        Dim BookNumberHo As String
        Dim BookNumberSerial As String
        Dim RightCompanyNumber As String
        Dim RightCompanyName As String
        Dim RightCompanyNameOwner As String
        Dim RightCompanyAddress As String
        Dim RightCompanyService As String
        Dim RightCompanyServiceItem As String

        Dim LeftCompanyNumber As String
        Dim LeftCompanyName As String
        Dim LeftCompanyNameOwner As String
        Dim LeftCompanyAddress As String
        Dim LeftCompanyService As String
        Dim LeftCompanyServiceItem As String

        ' from contents
        Dim PubDate As String
        ''' <summary>
        ''' Printed right-aligned in the box to the right of the five payment columns, inside the "이
        ''' 금액을 함" cell.
        ''' </summary>
        Dim PayTF As String
        ''' <summary>
        ''' Placed in a small box in the remarks column on a tax invoice, or in a wide box spanning
        ''' both amount header rows on a plain invoice. An empty value simply prints nothing.
        ''' </summary>
        Dim Bigo As String

        ' from other
        Dim imgDojang As Image

        ''' <summary>
        ''' The constructor pads or cuts this to exactly 11 characters, one per digit cell of the
        ''' supply amount (hundred-billions down to units). Any non-digit character therefore takes
        ''' up a cell of its own.
        ''' </summary>
        Dim TotalPrice As String    ' include Item sum
        ''' <summary>
        ''' Padded or cut to exactly 10 characters, one per cell of the tax amount strip. It is only
        ''' printed when isTaxPaper is True.
        ''' </summary>
        Dim TaxPrice As String      ' include Item sum

        ''' <summary>
        ''' Printed unpadded through fnFormatComma, right-aligned in the first payment column.
        ''' </summary>
        Dim TotalTotal As String    ' not calculated in here

        ' sum rows 좌우가 같으므로 한쪽만 있으면된다. 20101012
        Dim TaxItems As ArrayList
    End Structure

    ''' <summary>
    ''' stTaxInfo is a value type, so the assignment copies it and the padding below does not touch
    ''' the caller's fields. TaxItems and imgDojang remain shared references. Fonts and pens are
    ''' built here, so an instance is ready to print as soon as it exists.
    ''' </summary>
    Sub New(ByVal stInContents As stTaxInfo, ByVal isInTaxPaper As Boolean)
        stContents = stInContents

        ' Right over a space-padded string left-pads to a fixed width and keeps only the rightmost
        ' characters of longer input. For example, "123" becomes four spaces then "123", and a
        ' 9-character serial loses its first 2 characters. A Nothing value becomes all spaces, so
        ' the per-character printer always gets a non-empty string.
        stContents.BookNumberSerial = Right("       " & stContents.BookNumberSerial, 7)
        ' Worked example: "1500000" becomes "    1500000". With the cells ordered 백(억), 십(억), 억,
        ' 천(만), 백(만), 십(만), 만, 천, 백, 십, 일, the "1" lands in the 백만 cell, index 4.
        stContents.TotalPrice = Right("           " & stContents.TotalPrice, 11)
        ' Eleven spaces are prefixed but only 10 characters are kept, matching the ten tax cells.
        ' For example, "150000" becomes "    150000", putting "1" under 십만.
        stContents.TaxPrice = Right("           " & stContents.TaxPrice, 10)

        isTaxPaper = isInTaxPaper
        ' Must run before any PrintPage event, because the drawing methods use these fonts, pens
        ' and formats directly.
        InintPrint()
    End Sub

    ''' <summary>
    ''' Fills the shared drawing resources. Any failure is reported through fnErrorReportNcontrol
    ''' rather than thrown, leaving the members that were not reached unset.
    ''' </summary>
    Private Sub InintPrint()
        Try
            ' Printing Font - Start
            fnt_Title = New Font("돋움체", 20, FontStyle.Bold, GraphicsUnit.Point)
            fnt_Header = New Font("돋움체", 10, FontStyle.Bold, GraphicsUnit.Point)
            ' Font sizes are in points and stay physically fixed, while every position and pen
            ' width is in millimetres once PageUnit is set.
            fnt_Contents = New Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point)
            ' Printing Font - End

            pen_Header = New Pen(Color.Black, 0.4)
            pen_Header.DashStyle = Drawing2D.DashStyle.Solid

            pen_Line = New Pen(Color.Black, 0.2)
            pen_Line.DashStyle = Drawing2D.DashStyle.Solid

            pen_Dot = New Pen(Color.Black, 0.1)
            pen_Dot.DashStyle = Drawing2D.DashStyle.Dot


            ' String Center Alignment
            strCenter.Alignment = StringAlignment.Center
            ' All three formats centre vertically. For rectangle draws, the text sits in the
            ' middle of its row; for point draws, callers pass row mid-heights such as sngTop +
            ' 2.25 for a 4.5 mm row.
            strCenter.LineAlignment = StringAlignment.Center

            strFar.Alignment = StringAlignment.Far
            strFar.LineAlignment = StringAlignment.Center

            strNear.Alignment = StringAlignment.Near
            strNear.LineAlignment = StringAlignment.Center

        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint::InintPrint", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a maximised print preview of the page built by pd_PrintPage. It sends the same
    ''' document to the printer only when the dialog returns OK, which renders the page a second
    ''' time.
    ''' </summary>
    Public Sub sbPrintDocument()
        Dim pd As New PrintDocument()   ' Printing Document object
        AddHandler pd.PrintPage, New PrintPageEventHandler(AddressOf Me.pd_PrintPage)
        Dim printPreviewDlg As New System.Windows.Forms.PrintPreviewDialog
        Dim icoPreview As Icon = Nothing
        Try
            pd.DocumentName = "세금계산서 출력"
            ' temp
            pd.DefaultPageSettings.Landscape = False  ' default: 가로. 세로방향
            ' The preview control raises PrintPage on pd to build its image, so intTarget,
            ' intTargetBigo and the contents must already be final here.
            printPreviewDlg.Document = pd

            Try
                ' The icon is optional: a missing or unreadable file is ignored, so the preview
                ' still opens with the default icon.
                icoPreview = New Icon(System.Windows.Forms.Application.StartupPath & "\icon.ico")
                printPreviewDlg.Icon = icoPreview
            Catch ex As Exception
            End Try

            ' resize the form to cover the whole screen, with the PrintPreviewControl at its center:
            printPreviewDlg.WindowState = System.Windows.Forms.FormWindowState.Maximized
            ' display the output
            Dim printPreviewDlg_di As System.Windows.Forms.DialogResult
            ' ShowDialog blocks until the preview closes. Any other dialog result skips pd.Print.
            printPreviewDlg_di = printPreviewDlg.ShowDialog
            If printPreviewDlg_di = Windows.Forms.DialogResult.OK Then pd.Print()

        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint::sbPrintDocument()", ex)
        Finally
            ' Runs on every path, including after an error report, so the dialog, the icon (when
            ' it was loaded) and the document are always disposed.
            printPreviewDlg.Dispose()
            If icoPreview IsNot Nothing Then icoPreview.Dispose()
            pd.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Prints straight to the default printer with the default settings and no preview, using the
    ''' same page handler. An exception from Print is reported instead of propagated.
    ''' </summary>
    Public Sub sbPriceDocumnetDirect()
        Dim pd As New PrintDocument()   ' Printing Document object
        pd.DocumentName = "세금계산서 출력"
        ' temp
        pd.DefaultPageSettings.Landscape = False  ' default: 가로. 세로방향

        AddHandler pd.PrintPage, New PrintPageEventHandler(AddressOf Me.pd_PrintPage)

        Try
            ' A single PrintPage call produces the whole job, since the handler never sets
            ' HasMorePages.
            pd.Print()
        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint::sbPrintDocumentDirect()", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the whole page in one pass. For each copy chosen by intTarget (1 top, 2 bottom, 3
    ''' both), it draws the grid, then the captions, then the data, so text ends up over the lines
    ''' and over the stamp image. Any exception is reported and the page is left partly drawn.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Try
            Dim sngStartX As Single = 0
            Dim sngStartY As Single = 0
            Dim sngTop As Single = 0

            ' Every coordinate and length in the helper methods is in millimetres because of this
            ' line. Without it the same numbers would be read in the default display units and the
            ' form would shrink.
            ev.Graphics.PageUnit = GraphicsUnit.Millimeter

            ' Top copy origin is (20, 30) mm. Captions use Y + 0.5, which pulls their text half a
            ' millimetre into each row. The copy is 153 mm wide, so it ends at X 173 on the page.
            If intTarget = 1 Or intTarget = 3 Then
                ' 상단
                '==========================================================
                ' step1. table draw
                '==========================================================
                sbPrintTable(ev, 20, 30, Color.Blue)
                ' 20, 30 (약간 우측, 약간 아래)
                '==========================================================
                ' step2. label draw
                '==========================================================
                sbPrintTableLabel(ev, 20, 30.5, True)
                '==========================================================
                ' step3. contents draw
                '==========================================================
                sbPrintTableContents(ev, 20, 30, True)
            End If


            ' Bottom copy origin is 130 mm below the top one. With a table height of 119.5 mm this
            ' leaves a 10.5 mm gap, and the copy ends at 279.5 mm.
            If intTarget = 2 Or intTarget = 3 Then
                ' 하단
                '==========================================================
                ' step1. table draw
                '==========================================================
                sbPrintTable(ev, 20, 160, Color.Red)
                '==========================================================
                ' step2. label draw
                '==========================================================
                sbPrintTableLabel(ev, 20, 160.5, False)
                '==========================================================
                ' step3. contents draw
                '==========================================================
                sbPrintTableContents(ev, 20, 160, False)
            End If
        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint:RealPrint", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rules the empty form grid for one copy at (sngStartX, sngStartY) in the given color. It
    ''' first walks sngTop down the horizontal rows, then resets to the origin and places the
    ''' vertical rules by offset. Running Y positions relative to the origin: 9 header, 41 after
    ''' party rows, 45.5 and 50 amount headers, 57 value row, 63 item header, 108 after six item
    ''' rows, 112 payment header, and 119.5 bottom edge. The caption and data offsets in the other
    ''' two methods assume these positions.
    ''' </summary>
    Private Sub sbPrintTable(ByVal ev As PrintPageEventArgs, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal LineColor As Color)
        Dim sngWidth As Single
        Dim sngTotalWidth As Single
        Dim sngTotalHeight As Single

        ' Form width and height in millimetres. 119.5 is the sum of the row steps below plus the
        ' 7.5 mm payment band under the 112 mm line.
        sngWidth = 153
        sngTotalWidth = sngWidth
        sngTotalHeight = 119.5

        Dim sngLeft As Single = 0
        Dim sngTop As Single = 0

        sngLeft = sngStartX
        sngTop = sngStartY

        Try
            '==========================================================
            ' 헤더부분을 상하 동일색상 적용(임의로 ) 20101012
            pen_Header.Color = LineColor
            ' Changing the shared pens here also colors every vertical rule, since
            ' sbDrowLineTopToBottom draws with pen_Line.
            pen_Line.Color = LineColor
            '==========================================================

            sngTop = sngStartY

            ' 회사도장 출력
            Try
                ' The stamp is drawn first so the grid lines overlay it: a 22 mm square at offset
                ' (59, 12) in the header. A missing image makes DrawImage throw, and the empty
                ' Catch lets the rest of the table still be drawn.
                ev.Graphics.DrawImage(stContents.imgDojang, sngLeft + 59, sngTop + 9 + 3, 22, 22)
            Catch ex As Exception
            End Try

            ' 기본TABLE 출력
            ev.Graphics.DrawRectangle(pen_Header, sngStartX, sngStartY, sngTotalWidth, sngTotalHeight)
            ' The first 4.5 mm line runs only from X 110 to the right edge, splitting the
            ' book-number box into two rows (volume/number, then serial). The title area to its
            ' left stays one 9 mm cell.
            sngTop += 4.5
            ev.Graphics.DrawLine(pen_Line, sngStartX + 110, sngTop, sngStartX + sngTotalWidth, sngTop)
            sngTop += 4.5
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)

            ' Four 8 mm party rows. The lines stop at 76 and restart at 80.5, leaving the right
            ' block's vertical caption column (76 to 80.5) unbroken. They start at 4.5, leaving
            ' the left block's caption column (0 to 4.5) unbroken.
            sngTop += LEN_ItemHigh
            ev.Graphics.DrawLine(pen_Line, sngStartX + 4.5F, sngTop, sngStartX + 76, sngTop)
            ev.Graphics.DrawLine(pen_Line, sngStartX + 80.5F, sngTop, sngStartX + sngTotalWidth, sngTop)

            sngTop += LEN_ItemHigh
            ev.Graphics.DrawLine(pen_Line, sngStartX + 4.5F, sngTop, sngStartX + 76, sngTop)
            ev.Graphics.DrawLine(pen_Line, sngStartX + 80.5F, sngTop, sngStartX + sngTotalWidth, sngTop)

            ' 6.방문일 7.방문시간 는 삭제 요청 2010-10-14
            sngTop += LEN_ItemHigh
            ev.Graphics.DrawLine(pen_Line, sngStartX + 4.5F, sngTop, sngStartX + 76, sngTop)
            ev.Graphics.DrawLine(pen_Line, sngStartX + 80.5F, sngTop, sngStartX + sngTotalWidth, sngTop)

            sngTop += LEN_ItemHigh
            ' Y is now 41, the full-width line that closes both party blocks.
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)


            sngTop += 4.5
            ' The two amount header rows (4.5 mm each) break between X 73 and 75. This gap
            ' separates the supply-amount digits (left) from the tax/remarks area (right). On a
            ' plain invoice the second right-hand line is omitted, so the remarks box spans both
            ' rows.
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + 73, sngTop)
            ev.Graphics.DrawLine(pen_Line, sngStartX + 75, sngTop, sngStartX + sngTotalWidth, sngTop)

            sngTop += 4.5
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + 73, sngTop)
            ' 일반계산서 이면 아래는 출력 안함.
            If isTaxPaper = True Then ev.Graphics.DrawLine(pen_Line, sngStartX + 75, sngTop, sngStartX + 116.5F, sngTop)

            '==========================================================
            '  품목 출력
            '==========================================================
            sngTop += 7
            ' Closes the 7 mm amount value row at Y 57. The item grid starts here.
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)

            sngTop += 6
            ' 6 mm item header row, ending at Y 63, where sbPrintTableContents starts its first
            ' item row.
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)

            sngTop += 7.5
            ' Six 7.5 mm item rows follow, ending at Y 108. sbPrintTableContents advances by the
            ' same 7.5 mm per TaxItems entry.
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)
            sngTop += 7.5
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)
            sngTop += 7.5
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)
            sngTop += 7.5
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)
            sngTop += 7.5
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)
            sngTop += 7.5
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + sngTotalWidth, sngTop)

            '==========================================================
            ' 하단 합계 부분
            '==========================================================
            sngTop += 4
            ' The payment caption line at Y 112 stops at 118.5, so the right-hand box (118.5 to
            ' 153) stays one tall cell for "이 금액을 함".
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngTop, sngStartX + 118.5F, sngTop)

            Dim sngSub As Single
            sngLeft = sngStartX
            ' From here sngTop stays at the origin and every vertical rule is placed by absolute
            ' offset.
            sngTop = sngStartY

            '==========================================================
            ' 세로선 출력
            '==========================================================
            ' 헤더부분
            sngLeft += 4.5
            ' Left caption column divider: 4.5 mm from the edge, running the 32 mm of the four
            ' party rows.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9, 8 * 4)

            ' 20200812 공란임시(숫자를 찍지 않아도 남겨두기)
            sngLeft = sngStartX + 10.5
            ' Item column dividers run from Y 57 for 51 mm down to 108. Their X positions are
            ' 10.5, 47, 57.5, 74.5, 90.5 and 118.5, giving the date, item, spec, quantity, unit
            ' price and supply amount columns, with tax and remarks after 118.5. The captions are
            ' centred in these same spans.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 57, 47 + 4)

            sngLeft += 10.5 + 26
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 57, 47 + 4)

            ' 일반/세금 계산서에 따른
            ' 숫자 출력 없어짐

            ' 일반/세금 계산서 상관없이 출력
            sngLeft += 10.5
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 57, 47 + 4)

            sngLeft += 12 + 5
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 57, 47 + 4)

            sngLeft += 16
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 57, 47 + 4)

            ' 세금계산서에 따른 세액출력 없어짐
            sngLeft += 28
            ' The 118.5 divider is 11.5 mm longer, reaching the bottom edge at 119.5. It also
            ' closes the fifth payment column and fences off the "이 금액을 함" box.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 57, 47 + 4 + 11.5)

            ' 일반/세금 계산서에 따른 비고
            If isTaxPaper = True Then
                sngLeft += 10.5 + 11
                ' Only a tax invoice gets the divider at 140 between tax and remarks. On a plain
                ' invoice the remarks span 118.5 to 153.
                sbDrowLineTopToBottom(ev, sngLeft, sngTop + 57, 47 + 4)
            End If

            '==========================================================
            ' 1줄 출력
            '==========================================================
            sngLeft = sngStartX + 16.5
            ' Party block columns: 4.5 to 16.5 is the left caption column, 16.5 to 76 the left
            ' values, 76 to 80.5 the right caption column, 80.5 to 92.5 the right captions, and
            ' the rest the right values.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9, LEN_ItemHigh * 4)

            sngLeft += 59.5
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9, LEN_ItemHigh * 4)

            sngLeft += 1 + 3.5
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9, LEN_ItemHigh * 4)

            sngLeft += 12
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9, LEN_ItemHigh * 4)

            ' 1줄 오른쪽
            sngLeft = sngStartX + 49.5
            ' A 3 mm box at 49.5 to 52.5 (right block 125.5 to 128.5) in the second party row,
            ' holding the stacked "성"/"명" captions.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8, LEN_ItemHigh)
            sngLeft += 1 + 2
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8, 8)

            ' 2줄 오른쪽
            sngLeft = sngStartX + 125.5
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8, LEN_ItemHigh)
            sngLeft += 1 + 2
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8, LEN_ItemHigh)

            ' 3줄 왼쪽
            sngLeft = sngStartX + 41.5
            ' Same 3 mm box pattern at 41.5 and 116.5 in the fourth party row, for the stacked
            ' "종"/"목" captions.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8 + 8 + 8, LEN_ItemHigh)
            sngLeft += 1 + 2
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8 + 8 + 8, LEN_ItemHigh)
            ' 3줄 오른쪽
            sngLeft = sngStartX + 116.5
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8 + 8 + 8, LEN_ItemHigh)
            sngLeft += 1 + 2
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 9 + 8 + 8 + 8, LEN_ItemHigh)

            '==========================================================
            ' 일자 빗금
            '==========================================================
            ' 일자 년
            sngLeft = sngStartX + 110
            ' First book-number row: dividers at 110 and 110 + 43/7*3 ≈ 128.43, matching the
            ' "권"/"호" labels at 123 and 150.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop, 4.5)
            sngLeft += (sngWidth - 110) / 7 * 3
            sbDrowLineTopToBottom(ev, sngLeft, sngTop, 4.5)
            ' 일자 월
            sngLeft = sngStartX + 110
            ' Seven equal cells of 43/7 ≈ 6.14 mm across the serial row. This equals the
            ' per-character width fnPrintTextPerGap gets for the 7-character padded serial over 43
            ' mm.
            For sngSub = 0 To 6
                sbDrowLineTopToBottom(ev, sngLeft, sngTop + 4.5, 4.5)
                sngLeft += (sngWidth - 110) / 7
            Next

            '===========================================================================
            ' 1. 품목
            '===========================================================================
            ' 월 일
            sngLeft = sngStartX + 20
            ' Amount area dividers from Y 41, 16 mm tall: 20 separates the issue date from the
            ' supply amount, and 73/75 bound the gap column. A tax invoice adds 116.5 between tax
            ' and remarks.
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 41, LEN_ItemHigh * 2)
            ' 규격
            sngLeft += 53
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 41, LEN_ItemHigh * 2)
            ' 수량
            sngLeft += 2
            sbDrowLineTopToBottom(ev, sngLeft, sngTop + 41, LEN_ItemHigh * 2)
            ' 단가
            If isTaxPaper = True Then
                sngLeft += 41.5
                sbDrowLineTopToBottom(ev, sngLeft, sngTop + 41, LEN_ItemHigh * 2)
            End If

            ' level-Up 왼쪽빗금
            sngLeft = sngStartX + 20 + 5.5
            ' Eleven digit dividers, 47.5 / 11 ≈ 4.318 mm apart, starting at 25.5 and spanning the
            ' lower 11.5 mm of the amount area. The 11 cells from 25.5 to 73 match the 11
            ' characters of the padded TotalPrice.
            For sngSub = 0 To 10
                sbDrowLineTopToBottom(ev, sngLeft, sngTop + 41 + 4.5, 11.5)
                sngLeft += 4.318181818181818
            Next
            ' level-Up 오른쪽빗금
            If isTaxPaper = True Then
                sngLeft = sngStartX + 20 + 53 + 2
                ' On a tax invoice, nine dividers 4.15 mm apart from 79.15 to 112.35 make ten
                ' cells between 75 and 116.5 (41.5 / 10 = 4.15), one per character of the padded
                ' TaxPrice.
                For sngSub = 0 To 8
                    sngLeft += 4.15
                    sbDrowLineTopToBottom(ev, sngLeft, sngTop + 41 + 4.5, 11.5)
                Next
            End If

            '==========================================================
            ' 합계금액 빗금
            '==========================================================
            sngLeft = sngStartX
            ' Four dividers at 23.7, 47.4, 71.1 and 94.8 in the 11.5 mm payment band. The 118.5
            ' rule closes the fifth 23.7 mm column.
            For sngSub = 0 To 3
                sngLeft += 23.7
                sbDrowLineTopToBottom(ev, sngLeft, sngTop + 93 + 15, 11.5)
            Next

        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint::sbPrintTable", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the fixed captions for one copy in blue (top) or red (bottom). Positions are offsets
    ''' from the origin and assume the grid from sbPrintTable. The tax/plain variant swaps the
    ''' title, drops the tax captions and moves the remarks caption left.
    ''' </summary>
    Private Sub sbPrintTableLabel(ByVal ev As PrintPageEventArgs, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal isTop As Boolean)
        Dim sngWidth As Single
        Dim sngHeight As Single
        Dim sngTotalWidth As Single
        Dim sngTotalHeight As Single

        sngWidth = 153
        sngHeight = 14
        sngTotalWidth = sngWidth
        sngTotalHeight = sngHeight * 8

        Dim sngLeft As Single = 0
        Dim sngTop As Single = 0

        sngLeft = sngStartX
        sngTop = sngStartY

        ' color 
        Dim myColor As Brush

        ' IIf returns Object, which is converted to Brush here. Both branches are evaluated, which
        ' is harmless for these static brushes.
        myColor = IIf(isTop, Brushes.Blue, Brushes.Red)


        ' table위의 전체 Label

        Try
            sngTop = sngStartY
            ' Top
            sngLeft = sngStartX


            '==========================================================
            ' 헤더부분
            '==========================================================
            ' formN 10-(3)
            fnDrawString(ev.Graphics, "[별지 제11호 서식]", fnt_Contents, myColor, sngLeft, sngTop - 4.5 + 2.5, strNear)

            If isTaxPaper Then
                ' The title is centred at X + 35 in the 9 mm header cell, shifted 0.5 mm down for
                ' balance.
                fnDrawString(ev.Graphics, "세금계산서", fnt_Title, myColor, sngLeft + 35, sngTop + 4.5 + 0.5, strCenter)
            Else
                fnDrawString(ev.Graphics, "계  산  서", fnt_Title, myColor, sngLeft + 35, sngTop + 4.5 + 0.5, strCenter)
            End If
            fnDrawString(ev.Graphics, "(    )", fnt_Title, myColor, sngLeft + 80, sngTop + 4.5 + 0.5, strCenter)

            ' 현을 합쳐서 출력
            fnDrawString(ev.Graphics, IIf(isTop, "공급받는자", "공 급 자"), fnt_Contents, myColor, sngLeft + 80, sngTop + 2.5, strCenter)
            ' Together with the caption drawn just above it, this labels the top copy "공급받는자 보관용"
            ' and the bottom copy "공급자 보관용".
            fnDrawString(ev.Graphics, "보 관 용", fnt_Contents, myColor, sngLeft + 80, sngTop + 4 + 2.5, strCenter)

            ' Left Side
            fnDrawString(ev.Graphics, "책번호", fnt_Contents, myColor, sngLeft + 103, sngTop + 2.25, strCenter)
            ' Book-number captions are centred at X 103, left of the 110 divider. Both rows use
            ' mid-height offsets (2.25 and 4.5 + 2.25) for the 4.5 mm rows.
            fnDrawString(ev.Graphics, "일련번호", fnt_Contents, myColor, sngLeft + 103, sngTop + 4.5 + 2.25, strCenter)
            fnDrawString(ev.Graphics, "권", fnt_Contents, myColor, sngLeft + 123, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "호", fnt_Contents, myColor, sngLeft + 150, sngTop + 2.25, strCenter)
            ' Supplier caption stacked one character per 8 mm party row, centred in the 0 to 4.5
            ' column.
            fnDrawString(ev.Graphics, "공", fnt_Contents, myColor, sngLeft + 2.25, sngTop + 17, strCenter)
            fnDrawString(ev.Graphics, "급", fnt_Contents, myColor, sngLeft + 2.25, sngTop + 17 + 8, strCenter)
            fnDrawString(ev.Graphics, "자", fnt_Contents, myColor, sngLeft + 2.25, sngTop + 17 + 8 + 8, strCenter)

            ' Right Side
            fnDrawString(ev.Graphics, "공", fnt_Contents, myColor, sngLeft + 80.5 - 2.25, sngTop + 17, strCenter)
            ' Receiver caption stacked five characters at 4 mm steps in the 76 to 80.5 column,
            ' since five characters must fit in the same 32 mm.
            fnDrawString(ev.Graphics, "급", fnt_Contents, myColor, sngLeft + 80.5 - 2.25, sngTop + 17 + 4, strCenter)
            fnDrawString(ev.Graphics, "받", fnt_Contents, myColor, sngLeft + 80.5 - 2.25, sngTop + 17 + 4 + 4, strCenter)
            fnDrawString(ev.Graphics, "는", fnt_Contents, myColor, sngLeft + 80.5 - 2.25, sngTop + 17 + 4 + 4 + 4, strCenter)
            fnDrawString(ev.Graphics, "자", fnt_Contents, myColor, sngLeft + 80.5 - 2.25, sngTop + 17 + 4 + 4 + 4 + 4, strCenter)


            ' 1줄
            fnDrawString(ev.Graphics, "등록번호", fnt_Contents, myColor, sngLeft + 4.5 + 6, sngTop + 9 + 4, strCenter)
            ' Field captions centre at 10.5 (left, column 4.5 to 16.5) and 87 (right, column 81 to
            ' 93). Two-line captions use +2 and +6 to place both lines inside one 8 mm row.
            fnDrawString(ev.Graphics, "등록번호", fnt_Contents, myColor, sngLeft + 81 + 6, sngTop + 9 + 4, strCenter)

            ' 2줄
            fnDrawString(ev.Graphics, "상  호", fnt_Contents, myColor, sngLeft + 4.5 + 6, sngTop + 17 + 2, strCenter)
            fnDrawString(ev.Graphics, "상  호", fnt_Contents, myColor, sngLeft + 81 + 6, sngTop + 17 + 2, strCenter)
            ' 왼쪽
            fnDrawString(ev.Graphics, "성", fnt_Contents, myColor, sngLeft + 49 + 2.25, sngTop + 17 + 2, strCenter)
            ' 오른쪽
            fnDrawString(ev.Graphics, "성", fnt_Contents, myColor, sngLeft + 125 + 2.25, sngTop + 17 + 2, strCenter)

            ' 3줄
            fnDrawString(ev.Graphics, "(법인명)", fnt_Contents, myColor, sngLeft + 4.5 + 6, sngTop + 17 + 6, strCenter)
            fnDrawString(ev.Graphics, "(법인명)", fnt_Contents, myColor, sngLeft + 81 + 6, sngTop + 17 + 6, strCenter)
            ' 왼쪽
            fnDrawString(ev.Graphics, "명", fnt_Contents, myColor, sngLeft + 49 + 2.25, sngTop + 17 + 6, strCenter)
            ' 오른쪽
            fnDrawString(ev.Graphics, "명", fnt_Contents, myColor, sngLeft + 125 + 2.25, sngTop + 17 + 6, strCenter)

            ' 4줄
            fnDrawString(ev.Graphics, "사업장", fnt_Contents, myColor, sngLeft + 4.5 + 6, sngTop + 25 + 2, strCenter)
            fnDrawString(ev.Graphics, "사업장", fnt_Contents, myColor, sngLeft + 81 + 6, sngTop + 25 + 2, strCenter)
            ' 왼쪽
            fnDrawString(ev.Graphics, "주 소", fnt_Contents, myColor, sngLeft + 4.5 + 6, sngTop + 25 + 6, strCenter)
            ' 오른쪽
            fnDrawString(ev.Graphics, "주 소", fnt_Contents, myColor, sngLeft + 81 + 6, sngTop + 25 + 6, strCenter)

            ' 5줄
            fnDrawString(ev.Graphics, "업 태", fnt_Contents, myColor, sngLeft + 4.5 + 6, sngTop + 33 + 4, strCenter)
            fnDrawString(ev.Graphics, "업 태", fnt_Contents, myColor, sngLeft + 81 + 6, sngTop + 33 + 4, strCenter)
            ' 왼쪽
            fnDrawString(ev.Graphics, "종", fnt_Contents, myColor, sngLeft + 41 + 2.25, sngTop + 33 + 2, strCenter)
            ' 오른쪽
            fnDrawString(ev.Graphics, "종", fnt_Contents, myColor, sngLeft + 116 + 2.25, sngTop + 33 + 2, strCenter)
            ' 6줄
            ' 왼쪽
            fnDrawString(ev.Graphics, "목", fnt_Contents, myColor, sngLeft + 41 + 2.25, sngTop + 33 + 6, strCenter)
            ' 오른쪽
            fnDrawString(ev.Graphics, "목", fnt_Contents, myColor, sngLeft + 116 + 2.25, sngTop + 33 + 6, strCenter)


            ' 2줄설정
            sngTop = sngStartY + 9 + 8 + 8 + 8 + 8

            ' 1줄 첫번째
            fnDrawString(ev.Graphics, "작  성", fnt_Contents, myColor, sngLeft + 10, sngTop + 2.25, strCenter)
            ' 1줄 두번째
            fnDrawString(ev.Graphics, "공   급   가   액", fnt_Contents, myColor, sngLeft + 20 + 13 * 2 + 0.5, sngTop + 2.25, strCenter)

            ' On a tax invoice the amount headers cover supply amount (20 to 73), tax (75 to
            ' 116.5) and remarks (116.5 to 153). A plain invoice left-aligns the remarks caption
            ' at 110.75 instead.
            If isTaxPaper = True Then
                ' 1줄 세번째
                fnDrawString(ev.Graphics, "세       액", fnt_Contents, myColor, sngLeft + 75 + 10 * 2 + 0.75, sngTop + 2.25, strCenter)
                ' 1줄 네번째
                fnDrawString(ev.Graphics, "비       고", fnt_Contents, myColor, sngLeft + 116.5 + 8 * 2 + 1.25, sngTop + 2.25, strCenter)
            Else
                ' 1줄 네번째
                fnDrawString(ev.Graphics, "비       고", fnt_Contents, myColor, sngLeft + 90 + 10 * 2 + 0.75, sngTop + 2.25, strNear)
            End If

            ' Moves to the second 4.5 mm header row, where the place-value captions sit above the
            ' digit cells.
            sngTop += 9 / 2

            ' 2줄설정
            fnDrawString(ev.Graphics, "년 월 일", fnt_Contents, myColor, sngLeft + 10, sngTop + 2.25, strCenter)

            ' Caption for the 20 to 25.5 column left of the first digit cell, kept though nothing
            ' is printed in it.
            fnDrawString(ev.Graphics, "공란", fnt_Contents, myColor, sngLeft + 20 + 2.75, sngTop + 2.25, strCenter)

            ' Each place caption is centred in its digit cell: 25.5 + k * (47.5 / 11) + half a
            ' cell. For k = 0 that is 25.5 + 2.16 ≈ 27.66. The eleven places run from 백(억) down to
            ' 일.
            fnDrawString(ev.Graphics, "백", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 0) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "십", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 1) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "억", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 2) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "천", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 3) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "백", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 4) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "십", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 5) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "만", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 6) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "천", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 7) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "백", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 8) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "십", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 9) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)
            fnDrawString(ev.Graphics, "일", fnt_Contents, myColor, sngLeft + 51 / 2 + (47.5 / 11 * 10) + 47.5 / 11 / 2, sngTop + 2.25, strCenter)

            ' 일반/세금 계산서에 따른 분리 출력
            If isTaxPaper = True Then
                ' 세금 계산서
                fnDrawString(ev.Graphics, "십", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 0 + 4.15 / 2, sngTop + 2.25, strCenter)
                ' Ten tax place captions centred at 75 + k * 4.15 + 2.075, from 십(억) down to 일.
                fnDrawString(ev.Graphics, "억", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 1 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "천", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 2 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "백", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 3 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "십", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 4 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "만", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 5 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "천", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 6 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "백", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 7 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "십", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 8 + 4.15 / 2, sngTop + 2.25, strCenter)
                fnDrawString(ev.Graphics, "일", fnt_Contents, myColor, sngLeft + 75 + 4.15 * 9 + 4.15 / 2, sngTop + 2.25, strCenter)
            End If

            ' 3줄 설정

            sngTop += 12 - 0.5

            ' sngTop is now origin + 57, the item header row. The column captions below are
            ' centred in the spans bounded by the vertical item rules.
            fnDrawString(ev.Graphics, "월 일", fnt_Contents, myColor, sngLeft + 3 + 2.25, sngTop + 3, strCenter)

            ' 1줄 첫번째
            fnDrawString(ev.Graphics, "품      목", fnt_Contents, myColor, sngLeft + 10.5 + 36.5 / 2, sngTop + 3, strCenter)
            ' 1줄 두번째
            fnDrawString(ev.Graphics, "규 격", fnt_Contents, myColor, sngLeft + 47 + 21 / 4, sngTop + 3, strCenter)
            ' 1줄 세번째
            fnDrawString(ev.Graphics, "수  량", fnt_Contents, myColor, sngLeft + 57.5 + 17 / 2, sngTop + 3, strCenter)
            ' 1줄 네번째
            fnDrawString(ev.Graphics, "단  가", fnt_Contents, myColor, sngLeft + 74.5 + 8, sngTop + 3, strCenter)
            ' 1줄 다섯번째
            fnDrawString(ev.Graphics, "공급가액", fnt_Contents, myColor, sngLeft + 90.5 + 28 / 2, sngTop + 3, strCenter)


            ' A plain invoice has no tax column, so its remarks caption takes the sixth column
            ' span, left-aligned.
            If isTaxPaper = True Then
                ' 1줄 여섯번째
                fnDrawString(ev.Graphics, "세  액", fnt_Contents, myColor, sngLeft + 118.5 + 21.5 / 2, sngTop + 3, strCenter)
                ' 1줄 일곱번째
                fnDrawString(ev.Graphics, "비 고", fnt_Contents, myColor, sngLeft + 140 + 12.5 / 2, sngTop + 3, strCenter)
            Else
                ' 일반계산서일 경우 세액이 없으므로 1줄 여섯번째로 비고칸을 사용하게 된다.  ' 2010-11-03
                ' 1줄 여섯번째
                fnDrawString(ev.Graphics, "비    고", fnt_Contents, myColor, sngLeft + 118.5 + 21.5 / 2, sngTop + 3, strNear)
            End If


            '===========================================================================
            ' 2. 품목
            '===========================================================================
            ' 필요없음.
            sngTop += 51

            '===========================================================================
            ' 9. 합계금액
            '===========================================================================
            ' 1줄 첫번째
            fnDrawString(ev.Graphics, "합계금액", fnt_Contents, myColor, sngLeft + 0 + 23.7 / 2, sngTop + 2, strCenter)
            ' 1줄 두번째
            fnDrawString(ev.Graphics, "현    금", fnt_Contents, myColor, sngLeft + 23.7 + 23.7 / 2, sngTop + 2, strCenter)
            ' 1줄 세번째
            fnDrawString(ev.Graphics, "수    표", fnt_Contents, myColor, sngLeft + 47.4 + 23.7 / 2, sngTop + 2, strCenter)
            ' 1줄 네번째
            fnDrawString(ev.Graphics, "어    음", fnt_Contents, myColor, sngLeft + 71.1 + 23.7 / 2, sngTop + 2, strCenter)
            ' 1줄 다섯번째
            fnDrawString(ev.Graphics, "외상미수금", fnt_Contents, myColor, sngLeft + 94.8 + 23.7 / 2, sngTop + 2, strCenter)
            ' 1줄 여섯번째
            fnDrawString(ev.Graphics, "이 금액을     함", fnt_Contents, myColor, sngLeft + 118.5 + 34 / 2, sngTop + 4, strCenter)

        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint::sbPrintTable", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills one copy with black data text from stContents. It covers the book number, both party
    ''' blocks, issue date, amounts, remarks, up to six item rows, the grand total and PayTF. The
    ''' column offsets mirror sbPrintTable's rules plus the 0.5 mm inset applied here. An exception
    ''' anywhere, including a short item entry, is reported and skips everything after it.
    ''' </summary>
    Private Sub sbPrintTableContents(ByVal ev As PrintPageEventArgs, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal isTop As Boolean)
        Dim sngWidth As Single
        Dim sngHeight As Single
        Dim sngTotalWidth As Single
        Dim sngTotalHeight As Single

        sngWidth = 153
        sngHeight = 14
        sngTotalWidth = sngWidth
        sngTotalHeight = sngHeight * 8

        Dim sngLeft As Single = 0
        Dim sngTop As Single = 0

        sngLeft = sngStartX
        sngTop = sngStartY

        ' color 
        Dim myColor As Brush = Brushes.Black

        Try
            ' A 0.5 mm inset from the origin keeps right-aligned and centred text off the rules.
            sngLeft = sngStartX + 0.5
            sngTop = sngStartY

            ' 책번호
            '===========================================================================
            Dim rec As Rectangle = New Rectangle(sngLeft + 110 - 0.5, sngTop + 0.6, 10, 4)
            ' Rectangle takes integer coordinates, so each Single expression is rounded to a whole
            ' millimetre before the cast to RectangleF. The item loop avoids this by adjusting
            ' rf's Single fields directly.
            Dim rf As RectangleF = CType(rec, RectangleF)
            ' Volume number right-aligned in a 10 mm box ending left of the "권" caption. The
            ' number is right-aligned in an 18 mm box starting 18 mm further right.
            fnDrawString(ev.Graphics, stContents.BookNumberGun, fnt_Contents, Brushes.Black, rf, strFar)
            rec = New Rectangle(sngLeft + 110 + 18 - 0.5, sngTop + 0.6, 18, 4)
            rf = CType(rec, RectangleF)
            fnDrawString(ev.Graphics, stContents.BookNumberHo, fnt_Contents, Brushes.Black, rf, strFar)
            '20101012
            fnPrintTextPerGap(ev, stContents.BookNumberSerial, sngLeft + 110 - 0.5, sngTop + 5, 43, 4.5)

            ' 1줄 첫번째
            '===========================================================================
            ' 왼쪽
            rec = New Rectangle(sngLeft + 4.5 + (1 + 11), sngTop + 9, 30 * 2, LEN_ItemHigh)
            ' Left block values start at X 17, just right of the 16.5 caption divider. Adding 76
            ' reuses the same rectangle for the right block at 93, just past its 92.5 caption
            ' divider.
            rf = CType(rec, RectangleF)
            fnDrawString(ev.Graphics, stContents.LeftCompanyNumber, fnt_Contents, Brushes.Black, rf, strCenter)
            ' 오른족
            rf.X += 80 - 4
            fnDrawString(ev.Graphics, stContents.RightCompanyNumber, fnt_Contents, Brushes.Black, rf, strCenter)

            ' 2줄 첫번째
            '===========================================================================
            rec = New Rectangle(sngLeft + 4.5 + (1 + 11), sngTop + 9 + (LEN_ItemHigh * 1), 30 + 3, LEN_ItemHigh)
            rf = CType(rec, RectangleF)
            fnDrawString(ev.Graphics, stContents.LeftCompanyName, fnt_Contents, Brushes.Black, rf, strCenter)
            ' 오른족
            rf.X += 80 - 4
            fnDrawString(ev.Graphics, stContents.RightCompanyName, fnt_Contents, Brushes.Black, rf, strCenter)

            ' 2줄 두번째
            '===========================================================================
            rec = New Rectangle(sngLeft + 49.5 + 3, sngTop + 9 + (LEN_ItemHigh * 1), 25, LEN_ItemHigh)
            ' Owner names go right of the 3 mm "성명" box (52.5 plus the inset), near-aligned so
            ' long names run rightward.
            rf = CType(rec, RectangleF)
            fnDrawString(ev.Graphics, stContents.LeftCompanyNameOwner, fnt_Contents, Brushes.Black, rf, strNear)
            ' 오른족
            rf.X += 80 - 4
            fnDrawString(ev.Graphics, stContents.RightCompanyNameOwner, fnt_Contents, Brushes.Black, rf, strNear)

            ' 3줄 첫번째 (사업장)
            '===========================================================================
            rec = New Rectangle(sngLeft + 4.5 + (1 + 11), sngTop + 9 + (LEN_ItemHigh * 2), 30 * 2, LEN_ItemHigh)
            rf = CType(rec, RectangleF)
            ' Addresses get a 60 mm near-aligned box, the widest value field, since they are the
            ' longest text.
            fnDrawString(ev.Graphics, stContents.LeftCompanyAddress, fnt_Contents, Brushes.Black, rf, strNear)
            ' 오른족
            rf.X += 80 - 4
            fnDrawString(ev.Graphics, stContents.RightCompanyAddress, fnt_Contents, Brushes.Black, rf, strNear)

            ' 4줄 첫번째(업태)
            '===========================================================================
            rec = New Rectangle(sngLeft + 4.5 + (1 + 11), sngTop + 9 + (LEN_ItemHigh * 3), 25, LEN_ItemHigh)
            rf = CType(rec, RectangleF)
            ' Business type is centred in 25 mm. The item type at 45 in the same row is centred in
            ' 30 mm.
            fnDrawString(ev.Graphics, stContents.LeftCompanyService, fnt_Contents, Brushes.Black, rf, strCenter)
            ' 오른족
            rf.X += 80 - 4
            fnDrawString(ev.Graphics, stContents.RightCompanyService, fnt_Contents, Brushes.Black, rf, strCenter)

            ' 4줄 두번째(종목)
            '===========================================================================
            rec = New Rectangle(sngLeft + 41.5 + 3, sngTop + 9 + (LEN_ItemHigh * 3), 30, LEN_ItemHigh)
            rf = CType(rec, RectangleF)
            fnDrawString(ev.Graphics, stContents.LeftCompanyServiceItem, fnt_Contents, Brushes.Black, rf, strCenter)
            ' 오른족
            rf.X += 80 - 4
            fnDrawString(ev.Graphics, stContents.RightCompanyServiceItem, fnt_Contents, Brushes.Black, rf, strCenter)

            ' 5줄설정
            '===========================================================================
            ' 1줄 첫번째 (년 월 일)
            rec = New Rectangle(sngLeft + 0, sngTop + 9 + (5 * LEN_ItemHigh) + 0.5, 20, LEN_ItemHigh - 1)
            rf = CType(rec, RectangleF)
            ' Issue date is centred over 0 to 20 in the 7 mm value row starting at origin + 49.5,
            ' under the "작성" caption.
            fnDrawString(ev.Graphics, stContents.PubDate, fnt_Contents, Brushes.Black, rf, strCenter)
            ' 1줄 두번째 (세부항목)

            fnPrintTextPerGap(ev, stContents.TotalPrice, sngLeft + 20 + 5.5 - 0.2, sngTop + 9 + (5 * LEN_ItemHigh) + 0.5, 47.5, 7)

            ' The supply amount above and the tax amount here are printed one character per cell.
            ' Their strips (47.5 mm from 25.8, and 41.5 mm from 75.3) match the 4.318 mm and 4.15
            ' mm tick spacing, so each padded digit falls under its place caption.
            If isTaxPaper = True Then
                ' 1줄 세번째 (세부항목) 우측만 존재.(세금계산서일때만)
                fnPrintTextPerGap(ev, stContents.TaxPrice, sngLeft + 20 + 53 + 2 - 0.2, sngTop + 9 + (5 * LEN_ItemHigh) + 0.5, 41.5, 7)
            End If

            ' And binds tighter than Or. So both copies get the note when intTarget is 3;
            ' otherwise only the copy picked by intTargetBigo (1 top, 2 bottom) gets it. With
            ' intTarget 1 or 2 and intTargetBigo 3, the printed copy gets the note.
            If intTarget = 3 OrElse intTargetBigo = 3 OrElse (intTargetBigo = 1 And isTop) Or (intTargetBigo = 2 And Not isTop) Then
                ' 1줄 네번째
                ' 비고는 없을수도 있다.
                If isTaxPaper = True Then
                    rec = New Rectangle(sngLeft + 140, sngTop + 9 + (5 * LEN_ItemHigh) + 0.5, 20, LEN_ItemHigh - 1)
                    rf = CType(rec, RectangleF)
                Else
                    ' On a plain invoice the remarks box starts 4 mm above the value row and is 13
                    ' mm tall and 70 mm wide. It covers the unsplit remarks area from X 80.5.
                    rec = New Rectangle(sngLeft + 80, sngTop + 9 + (5 * LEN_ItemHigh) - 4, 70, LEN_ItemHigh + 5)
                    rf = CType(rec, RectangleF)
                End If
                ' Near-aligned, so multi-line remarks start at the box's left edge.
                fnDrawString(ev.Graphics, stContents.Bigo, fnt_Contents, Brushes.Black, rf, strNear)
            End If


            ' 3줄 설정
            '10/12 강제조정 
            sngTop = sngStartY + 9 + (4 * LEN_ItemHigh) + 9 + 7 + 7 - 1

            ' title일자표시
            rec = New Rectangle(sngLeft, sngTop, 10, LEN_ItemHigh - 0.5)
            ' Item rows start at origin + 63, the first ruled row under the item header.
            rf = CType(rec, RectangleF)

            ' 품목

            For Each strItem As String In stContents.TaxItems
                ' 월 일
                rf.X = sngLeft
                ' Each TaxItems entry is one row. Its fields, split on "|", are: 0 date, 1 item, 2
                ' spec, 3 quantity, 4 unit price, 5 supply amount, 6 tax. Field 6 is read only on
                ' a tax invoice, so plain-invoice entries need at least six fields. Fewer fields
                ' throw and end the method.
                rf.Width = 10
                ' Box X positions step through 0.5, 11, 47.5, 58, 75, 91 and 119, each half a
                ' millimetre inside the matching vertical rule.
                fnDrawString(ev.Graphics, strItem.Split("|")(0), fnt_Contents, Brushes.Black, rf, strCenter)
                ' 품목
                rf.X = rf.X + 10.5
                rf.Width = 36.5 - 0.5
                fnDrawString(ev.Graphics, strItem.Split("|")(1), fnt_Contents, Brushes.Black, rf, strNear)
                ' 규격
                rf.X = rf.X + 36.5
                rf.Width = 10
                fnDrawString(ev.Graphics, strItem.Split("|")(2), fnt_Contents, Brushes.Black, rf, strCenter)
                ' 수량
                rf.X = rf.X + 11.5 - 1
                rf.Width = 16.5
                ' Numeric columns are right-aligned so units line up against each column's right
                ' rule.
                fnDrawString(ev.Graphics, strItem.Split("|")(3), fnt_Contents, Brushes.Black, rf, strFar)
                ' 단가
                rf.X = rf.X + 17
                rf.Width = 15.5
                fnDrawString(ev.Graphics, strItem.Split("|")(4), fnt_Contents, Brushes.Black, rf, strFar)
                ' 공급가액
                rf.X = rf.X + 16
                rf.Width = 27.5
                fnDrawString(ev.Graphics, strItem.Split("|")(5), fnt_Contents, Brushes.Black, rf, strFar)

                rf.X = rf.X + 28
                ' The 21 mm tax box fills 119 to 140, between the 118.5 and 140 rules of a tax
                ' invoice.
                rf.Width = 21

                If isTaxPaper = True Then
                    ' 세액
                    fnDrawString(ev.Graphics, strItem.Split("|")(6), fnt_Contents, Brushes.Black, rf, strFar)
                End If


                ' Advances one 7.5 mm ruled row. Only the Y of the shared rectangle changes,
                ' because X and Width are reset at the top of each pass.
                rf.Y = rf.Y + 7.5

            Next

            ' 합계
            sngTop = sngStartY + 9 + (4 * LEN_ItemHigh) + 9 + 7 + 7 - 1 + (7.5 * 6) + 5
            ' Origin + 113 puts the values in the payment band below the 112 line. The expression
            ' repeats the item-row arithmetic: 63 + 6 × 7.5 + 5.
            rec = New Rectangle(sngLeft + 0, sngTop + 0, 24, 4)
            rf = CType(rec, RectangleF)
            ' Grand total right-aligned in the first 24 mm column, under "합계금액".
            fnDrawString(ev.Graphics, fnFormatComma(stContents.TotalTotal), fnt_Contents, Brushes.Black, rf, strFar)

            rec = New Rectangle(sngLeft + 31 * 4, sngTop - 3, 5 * 4, 6)
            rf = CType(rec, RectangleF)
            ' A 20 mm box at X 124, starting 3 mm above the payment values, in the "이 금액을 함" cell.
            fnDrawString(ev.Graphics, stContents.PayTF, fnt_Contents, Brushes.Black, rf, strFar)

        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint::sbPrintTable", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a vertical rule of sngLength millimetres down from (sngStartX, sngStartY) with the
    ''' shared pen_Line, so the rule takes the color sbPrintTable last set.
    ''' </summary>
    Private Sub sbDrowLineTopToBottom(ByVal ev As PrintPageEventArgs, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal sngLength As Single)
        ev.Graphics.DrawLine(pen_Line, sngStartX, sngStartY, sngStartX, sngStartY + sngLength)
    End Sub

    Private Sub sbDrowLineLeftToRight(ByVal ev As PrintPageEventArgs, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal sngLength As Single)
        ev.Graphics.DrawLine(pen_Line, sngStartX, sngStartY, sngStartX, sngStartY + sngLength)
    End Sub

    ''' <summary>
    ''' Spreads strText across sngWidth in equal cells, one per character, each centred, so padding
    ''' spaces leave their cells empty. With the 7-character serial over 43 mm each cell is about
    ''' 6.14 mm, matching the serial grid. An empty string would make the cell width infinite and
    ''' fail the integer Rectangle conversion, ending in the Catch.
    ''' </summary>
    Private Sub fnPrintTextPerGap(ByVal ev As PrintPageEventArgs, ByVal strText As String, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal sngWidth As Single, ByVal sngHeight As Single)

        Try
            ' The initial Rectangle width is rounded to whole millimetres. The X steps below use
            ' the exact Single width, so rounding does not pile up across cells.
            Dim rec As Rectangle = New Rectangle(sngStartX, sngStartY, sngWidth / strText.Length, sngHeight)
            Dim rf As RectangleF = CType(rec, RectangleF)
            Dim I As Integer

            For I = 0 To strText.Length - 1
                fnDrawString(ev.Graphics, strText(I).ToString(), fnt_Contents, Brushes.Black, rf, strCenter)
                ' Step example: 47.5 / 11 ≈ 4.318 mm per TotalPrice character, and 41.5 / 10 =
                ' 4.15 mm per TaxPrice character.
                rf.X = rf.X + sngWidth / strText.Length
            Next
        Catch ex As Exception
            fnErrorReportNcontrol("clsAddTaxPaperPrint::fnPrintTextPerGap", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the printed copies (0 none, 1 top, 2 bottom, 3 both). It is read at render time, so
    ''' it must be set before sbPrintDocument or sbPriceDocumnetDirect.
    ''' </summary>
    Public Property fnSetTarget() As Integer
        Get
            Return intTarget
        End Get
        Set(ByVal value As Integer)
            intTarget = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses which copy shows the Bigo text when only one is wanted (1 top, 2 bottom, 3 both). It
    ''' is ignored when intTarget is 3.
    ''' </summary>
    Public Property fnSetTargetBigo() As Integer
        Get
            Return intTargetBigo
        End Get
        Set(ByVal value As Integer)
            intTargetBigo = value
        End Set
    End Property
End Class
