' Prints or previews a ListView as a paged A4 report that fits several side-by-side column blocks
' on each page. The constructor stores the layout settings and calls InintPrint, which works out
' the scale, margins, fonts and page count. Either sbPrintDocument or sbPriceDocumnetDirect then
' attaches pd_PrintPage to a PrintDocument. pd_PrintPage is called once per page and keeps its
' position in the fields currNo, intPageLineIndex, intDanIndex and pageCount between calls. When
' the last item has been drawn it resets those fields, so the same instance can run a preview and
' then a print.
Option Explicit On
Imports System.Drawing.Printing
Imports System.Windows.Forms.ListView

''' <summary>
'''     프린터DF_G_listview를 출력한다.
''' </summary>
''' <remarks></remarks>
Public Class DF_LIST_PRINT_DAN

    ''' <summary>
    ''' Drawing-area sizes in millimetres for the long and short edges of A4; they become usable as
    ''' coordinates only because pd_PrintPage sets PageUnit to Millimeter.
    ''' </summary>
    Private Const A4_SIDE_LONG As Integer = 257
    Private Const A4_SIDE_SHORT As Integer = 190

    ''' <summary>
    ''' Converts ListView column widths in pixels to millimetres, so that the selected columns
    ''' together fill one column block minus sngDanGap.
    ''' </summary>
    Private intListToA4Rate As Single = 1 'listview width와 a4size width비율 , 2005. 10. 24. 추가
    Private strTitle As String = ""
    Private strTargetDate As String = ""
    Private strPrintDate As String = ""
    Private bWayWidth As Boolean = True
    Private strTail As String = ""
    Private strHearder As String = ""
    Private lvList As ListView
    ''' <summary>
    ''' Number of data rows in one column block; a page holds intPerLine * intDanCount items.
    ''' </summary>
    Private intPerLine As Integer = 20
    Private intPageLineIndex As Integer = 0
    Private intDanIndex As Integer = 0
    ''' <summary>
    ''' Total page count shown in the footer as "page / allCount"; it is recomputed whenever a print
    ''' run finishes.
    ''' </summary>
    Private allCount As Integer
    Private pageCount As Integer = 1
    ''' <summary>
    ''' recNo is the index of the last ListView item and currNo is the next item to draw; the
    ''' drawing loop runs while currNo &lt;= recNo.
    ''' </summary>
    Private recNo As Integer = 0
    Private currNo As Integer = 0
    Private intDanCount As Integer = 1
    Private sngDanGap As Single = 1
    Private sngDanSize As Single = 100
    ''' <summary>
    ''' Header texts of the columns to print, each preceded by "|"; every test checks whether "|"
    ''' plus a header text occurs anywhere in this string.
    ''' </summary>
    Private strPrintColumn As String = ""

    Private fnt_Title As Font
    Private fnt_Header As Font
    Private fnt_Contents As Font
    Private pen_Header As Pen

    Private pen_Line As Pen
    Private pen_Dot As Pen

    ''' <summary>
    ''' Shared by all data cells; its Alignment is overwritten for each cell from that column's
    ''' TextAlign.
    ''' </summary>
    Private strFormatAgin As New StringFormat
    Private strCenter As New StringFormat
    Private strFar As New StringFormat
    Private strNear As New StringFormat
    Private strAlign As New StringFormat

    Private XYPOS_CENTER As Single = 0
    Private XYPOS_X As Single = 0
    Private XYPOS_Y As Single = 0
    Private intTotalWidth As Integer = 0
    ''' <summary>
    ''' Height of one row in millimetres; the header row and each data row use this same height.
    ''' </summary>
    Private sngItemHeight As Single = 8
    Private sngHeight As Single = 0
    Private sngWidth As Single = 0
    Private strText As String = ""

    ''' <summary>
    ''' Private, so every instance must be built through the parameterised constructor that prepares
    ''' the layout.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal strInTitle As String _
                , ByVal strInTargetDate As String _
                , ByVal strInPrintDate As String _
                , ByVal bInWayWidth As Boolean _
                , ByVal strInTail As String _
                , ByVal strInHeader As String _
                , ByVal lvinListView As ListView _
                , ByVal intInPagePerLine As Integer _
                , ByVal intInDanCount As Integer _
                , ByVal strInPrintColumn As String _
                , ByVal snItemHigh As Single)

        strTitle = strInTitle
        strTargetDate = strInTargetDate
        strPrintDate = strInPrintDate
        bWayWidth = bInWayWidth
        strTail = strInTail
        strHearder = strInHeader
        lvList = lvinListView
        intPerLine = intInPagePerLine
        sngItemHeight = snItemHigh
        intDanCount = intInDanCount
        strPrintColumn = strInPrintColumn

        ' Must run after all the fields above are assigned, because it reads the list, intPerLine,
        ' intDanCount, strPrintColumn and sngItemHeight.
        InintPrint()

    End Sub


    Private Sub InintPrint()
        Try

            recNo = lvList.Items.Count - 1
            ' For example, 45 items, 20 rows and 2 blocks give recNo 44 and Floor(44/20/2)+1 = 2
            ' pages, while 40 items give Floor(39/40)+1 = 1; with no items recNo is -1 and the
            ' result is 0.
            allCount = Math.Floor(recNo / intPerLine / intDanCount) + 1

            fnt_Title = New Font("바탕체", 20, FontStyle.Bold, GraphicsUnit.Point)
            fnt_Header = New Font("바탕체", 10, FontStyle.Bold, GraphicsUnit.Point)
            fnt_Contents = New Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point)
            pen_Header = New Pen(Color.Black, 0.4F)
            pen_Header.DashStyle = Drawing2D.DashStyle.Solid
            pen_Line = New Pen(Color.Black, 0.1F)
            pen_Line.DashStyle = Drawing2D.DashStyle.Solid
            pen_Dot = New Pen(Color.Black, 0.1F)
            pen_Dot.DashStyle = Drawing2D.DashStyle.Dot

            strCenter.Alignment = StringAlignment.Center
            strCenter.LineAlignment = StringAlignment.Center
            strFar.Alignment = StringAlignment.Far
            strFar.LineAlignment = StringAlignment.Center
            strNear.Alignment = StringAlignment.Near
            strNear.LineAlignment = StringAlignment.Center

            strFormatAgin.Alignment = StringAlignment.Center
            strFormatAgin.LineAlignment = StringAlignment.Center

            '//2006.4.11 2단인경우, 출력폭을 전체폭에 맞추기위해, 출력컬럼만 체크하여 더해준다.
            For i = 0 To lvList.Columns.Count - 1
                ' Containment test rather than exact match, so a header text that is a prefix of a
                ' listed name also counts (for example "|Na" occurs in "|Name|Date").
                If InStr(strPrintColumn, "|" & lvList.Columns(i).Text) > 0 Then
                    intTotalWidth = intTotalWidth + lvList.Columns(i).Width
                End If
            Next

            If bWayWidth = True Then '//가로
                sngDanSize = A4_SIDE_LONG / intDanCount
                ' Landscape with 2 blocks gives 257/2 = 128.5 mm per block; if the chosen columns
                ' total 500 px, the rate is 127.5/500 = 0.255 mm per pixel.
                intListToA4Rate = (sngDanSize - sngDanGap) / intTotalWidth
                XYPOS_X = 20
                XYPOS_Y = 22
                ' Horizontal centre used for the title and page number: 257/2 + 20 = 148.5 mm in
                ' landscape.
                XYPOS_CENTER = (A4_SIDE_LONG) / 2 + XYPOS_X
                ' Grid height is one header row plus intPerLine data rows; for example, 8 mm × 21
                ' = 168 mm.
                sngHeight = sngItemHeight * (intPerLine + 1)
                sngWidth = A4_SIDE_LONG
            Else    ''//세로
                sngDanSize = A4_SIDE_SHORT / intDanCount
                intListToA4Rate = (sngDanSize - sngDanGap) / intTotalWidth
                XYPOS_X = 10
                XYPOS_Y = 33
                XYPOS_CENTER = (A4_SIDE_SHORT) / 2 + XYPOS_X
                sngHeight = sngItemHeight * (intPerLine + 1)
                sngWidth = A4_SIDE_SHORT
            End If
        Catch ex As Exception
            DF.fnErrorReportNcontrol("PrintList::InintPrint", ex)
        End Try
    End Sub

    ''' <summary>
    ''' PrintPreviewDialog를 이용하여 출력미리보기 구현
    ''' </summary>
    ''' <remarks></remarks>
    Sub sbPrintDocument()
        Dim pd As New System.Drawing.Printing.PrintDocument
        Dim ppv As PrintPreviewDialog
        Dim d As System.Windows.Forms.DialogResult

        ' Attached before the preview, because the dialog renders its pages by raising PrintPage
        ' through this handler.
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage
        Try
            ppv = New PrintPreviewDialog
            pd.DocumentName = strTitle.Trim
            pd.DefaultPageSettings.Landscape = bWayWidth
            ppv.Document = pd
            Try
                ' A missing or unreadable icon file only leaves the default icon; the exception is
                ' swallowed on purpose, so the preview still opens.
                ppv.Icon = New Icon(Application.StartupPath & "\icon.ico")
            Catch ex As Exception
            End Try
            ppv.WindowState = FormWindowState.Maximized
            d = ppv.ShowDialog()

            If d = DialogResult.OK Then
                ' Runs a second full pass over the pages; this works only because the last page of
                ' the preview reset currNo, pageCount and the indexes.
                pd.Print()
            End If

        Catch ex As Exception
            DF.fnErrorReportNcontrol("PrintList::sbPrintDocument()", ex)
        End Try
    End Sub

    ''' <summary>
    ''' 프린트 미리보기 대화상자를 사용하지않고 바로 출력.
    ''' </summary>
    ''' <remarks></remarks>
    Sub sbPriceDocumnetDirect()
        Dim pd As New System.Drawing.Printing.PrintDocument

        pd.DocumentName = strTitle.Trim
        pd.DefaultPageSettings.Landscape = bWayWidth
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage
        Try
            pd.Print()
        Catch ex As Exception
            DF.fnErrorReportNcontrol("PrintList::sbPrintDocumentDirect()", ex)
        End Try
    End Sub


    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim XPOS As Single = 0
        Dim YPOS As Single = 0
        Dim ItemWidth As Single = 0
        Dim rectangleTxt As RectangleF
        Dim lvtextbrsh As New Drawing.SolidBrush(Color.Black)
        Try
            '==================================
            ' 단 처리. 2005. 10. 24.
            '==================================
            ev.Graphics.PageUnit = GraphicsUnit.Millimeter
            ' Fills the column blocks of the current page one row at a time, and stops when the
            ' page's blocks are full or the items run out.
            Do While (Me.intDanIndex < Me.intDanCount And Me.currNo <= Me.recNo)
                ' 첫단
                If currNo = 0 And Me.intPageLineIndex = 0 And Me.intDanIndex = 0 Then  ''첫페이지
                    ' Title, target date and header are drawn only on the very first page, above
                    ' the grid at Y-8 and Y-3 mm.
                    fnDrawString(ev.Graphics, strTitle, fnt_Title, Brushes.Black, XYPOS_CENTER, XYPOS_Y - 8, strCenter)
                    fnDrawString(ev.Graphics, strTargetDate, fnt_Header, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y - 3, strFar)
                    fnDrawString(ev.Graphics, strHearder, fnt_Header, Brushes.Black, XYPOS_X, XYPOS_Y - 3, strNear)
                End If

                If Me.intPageLineIndex = 0 And Me.intDanIndex = 0 Then
                    If bWayWidth = True Then '//가로
                        ' Margins are restored at the start of each page, because XYPOS_X was
                        ' moved right by sngDanSize for each block on the previous page.
                        XYPOS_X = 20
                        XYPOS_Y = 22
                    Else    ''//세로
                        XYPOS_X = 10
                        XYPOS_Y = 33
                    End If
                    ItemWidth = 0
                    XPOS = 0
                    fnDrawString(ev.Graphics, Me.pageCount & " / " & Me.allCount, fnt_Contents, Brushes.Black, XYPOS_CENTER, XYPOS_Y + sngHeight + 3, strCenter)
                    fnDrawString(ev.Graphics, strTail, fnt_Contents, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y + sngHeight + 3, strFar)
                    fnDrawString(ev.Graphics, strPrintDate, fnt_Contents, Brushes.Black, XYPOS_X, XYPOS_Y + sngHeight + 3, strNear)
                End If

                '첫행이(페이지 첫행)
                If Me.intPageLineIndex = 0 Then
                    YPOS = 0
                    XPOS = 0
                    ' Outer frame of one block; its bottom edge closes the grid, because the row
                    ' separators below stop at intPerLine rows.
                    ev.Graphics.DrawRectangle(pen_Header, XYPOS_X, XYPOS_Y, sngDanSize - sngDanGap, sngHeight)
                    '타이틀
                    For i = 0 To lvList.Columns.Count - 1
                        strText = lvList.Columns(i).Text
                        If InStr(strPrintColumn, "|" & strText) > 0 Then
                            ' Only columns whose scaled width is positive are drawn, so zero-width
                            ' columns take no space and get no separator.
                            ItemWidth = lvList.Columns(i).Width * intListToA4Rate
                            If ItemWidth > 0 Then
                                '2006. 1. 26. 오류나서 수정
                                rectangleTxt = New RectangleF(XYPOS_X + XPOS, XYPOS_Y + Me.intPageLineIndex * Me.sngItemHeight + 0.5, ItemWidth, Me.sngItemHeight)
                                YPOS = 0
                                '여기서 폰트 크기 비교후 폰트크기 조절한다.
                                '주의 한글은 한문자에 변환하면 2byte를 차지한다
                                If ItemWidth > (System.Text.Encoding.Default.GetByteCount(lvList.Columns(i).Text) * 2) Then
                                    fnDrawString(ev.Graphics, strText, fnt_Header, Brushes.Black, rectangleTxt, strCenter)
                                Else
                                    fnDrawString(ev.Graphics, strText, fnFontSize(fnt_Header, -2), Brushes.Black, rectangleTxt, strCenter)
                                End If
                                ' Vertical line at the left edge of each printed column, running
                                ' the full grid height.
                                ev.Graphics.DrawLine(pen_Line, XYPOS_X + XPOS, XYPOS_Y, XYPOS_X + XPOS, XYPOS_Y + Me.sngHeight)
                                XPOS += ItemWidth
                            End If
                        End If
                    Next

                    YPOS = 0
                    ' Separator under the header row, offset 0.5 mm to match the header text
                    ' rectangle, which is also shifted down by 0.5.
                    ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + YPOS + sngItemHeight + 0.5F, XYPOS_X + Me.sngDanSize - sngDanGap, XYPOS_Y + YPOS + sngItemHeight + 0.5F)

                    '구분선
                    For j As Integer = 0 To (intPerLine - 1)
                        YPOS = YPOS + sngItemHeight
                        ' Draws intPerLine lines at 1 to intPerLine row heights; the first repeats
                        ' the header separator 0.5 mm above it.
                        ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + YPOS, XYPOS_X + Me.sngDanSize - sngDanGap, XYPOS_Y + YPOS)
                    Next
                End If

                ItemWidth = 0
                XPOS = 0
                For i As Integer = 0 To lvList.Columns.Count - 1
                    ItemWidth = lvList.Columns(i).Width * intListToA4Rate
                    If InStr(strPrintColumn, "|" & lvList.Columns(i).Text) > 0 And ItemWidth > 0 Then

                        ' SubItems is indexed by column position, so each item needs a subitem for
                        ' every selected column index.
                        strText = lvList.Items(currNo).SubItems(i).Text
                        lvtextbrsh.Color = lvList.Items(currNo).SubItems(i).ForeColor()
                        Select Case lvList.Columns(i).TextAlign
                            Case HorizontalAlignment.Left
                                strFormatAgin.Alignment = StringAlignment.Near
                            Case HorizontalAlignment.Center
                                strFormatAgin.Alignment = StringAlignment.Center
                            Case HorizontalAlignment.Right
                                strFormatAgin.Alignment = StringAlignment.Far
                            Case Else
                                strFormatAgin.Alignment = StringAlignment.Center
                        End Select
                        ' Row 0 of the grid is the header, so data row n is drawn at (n+1) row
                        ' heights below the top.
                        rectangleTxt = New RectangleF(XYPOS_X + XPOS, XYPOS_Y + (Me.intPageLineIndex + 1) * Me.sngItemHeight, ItemWidth, Me.sngItemHeight)


                        ' Three font steps by fit: for example, 5 bytes in a 9 mm cell fails 9 >
                        ' 10 but passes 9 > 7.5, so the text is drawn at 7 pt instead of 8 pt.
                        If ItemWidth > (System.Text.Encoding.Default.GetByteCount(strText) * 2) Then
                            fnDrawString(ev.Graphics, strText, fnFontSize(fnt_Contents, 0), lvtextbrsh, rectangleTxt, strFormatAgin)
                        Else
                            If ItemWidth > (System.Text.Encoding.Default.GetByteCount(strText) * 1.5) Then
                                fnDrawString(ev.Graphics, strText, fnFontSize(fnt_Contents, -1), lvtextbrsh, rectangleTxt, strFormatAgin)
                            Else
                                fnDrawString(ev.Graphics, strText, fnFontSize(fnt_Contents, -2), lvtextbrsh, rectangleTxt, strFormatAgin)
                            End If
                        End If

                        XPOS += ItemWidth
                    End If
                Next
                'For End
                Me.currNo = Me.currNo + 1
                Me.intPageLineIndex = Me.intPageLineIndex + 1

                ' When a block has intPerLine rows, drawing moves one block width to the right;
                ' the loop condition then ends the page after intDanCount blocks.
                If Me.intPageLineIndex >= (intPerLine) Then
                    Me.intPageLineIndex = 0
                    Me.intDanIndex = Me.intDanIndex + 1
                    XYPOS_X = XYPOS_X + sngDanSize
                End If
            Loop

            ' Items remain, so the framework will call this handler again for the next page, which
            ' starts at the first block.
            If currNo <= recNo Then '다음페이지가 존재하면
                pageCount = pageCount + 1 '현재 페이지를 증가시킨다.
                Me.intPageLineIndex = 0
                Me.intDanIndex = 0
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
                ' End of document: every paging field returns to its starting value, and recNo and
                ' allCount are taken from the list's current item count, so a later print starts
                ' from item 0.
                allCount = 0
                Me.intPageLineIndex = 0
                pageCount = 1
                Me.intDanIndex = 0
                currNo = 0
                recNo = lvList.Items.Count - 1
                allCount = Math.Floor(recNo / intPerLine / intDanCount) + 1
                If bWayWidth = True Then XYPOS_X = 20 Else XYPOS_X = 10
            End If

        Catch ex As Exception
            DF.fnErrorReportNcontrol("PridtList:RealPrint", ex)
        End Try

    End Sub

    '2006. 4. 14. font의 size를 앞에서 뺀다
    '2006. 5. 12. current font의 font name, font style을 유지하기 위해 수정
    Private Function fnFontSize(ByVal fontOrg As Font, ByVal intChageSize As Integer) As Font
        ' Builds a new font of the same family and style, with its size changed by intChageSize
        ' points (for example, the 8 pt contents font with -2 gives 6 pt).
        fnFontSize = New Font(fontOrg.FontFamily, fontOrg.Size + intChageSize, fontOrg.Style)
    End Function


End Class
