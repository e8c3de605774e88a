' Prints or previews the rows of a WinForms ListView as a ruled table on an A4 page, scaling the
' column pixel widths to a fixed table width in millimetres. A constructor stores the title,
' dates, header and footer texts, orientation and rows per page, then InintPrint derives the
' fonts, pens, scale factor, page count and table geometry. sbPrintDocument (preview) and
' sbPriceDocumnetDirect (print) both attach pd_PrintPage to a new PrintDocument. pd_PrintPage runs
' once per page and keeps its position in fields (currNo, PageLine, pageCount) between calls,
' resetting them after the last page so the same object can be printed again.
Option Strict Off

Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Text

Public Class DF_LIST_PRINT
    ''' <summary>
    ''' Table widths for landscape and portrait. pd_PrintPage sets the page unit to millimetres, so
    ''' every position, size and pen width in this class is in mm.
    ''' </summary>
    Private Const A4_SIDE_LONG As Integer = 257
    Private Const A4_SIDE_SHORT As Integer = 190

    'Public Variable
    Private intListToA4Rate As Single = 1.0 'A4 비 List 너비 최대 값
    Private strTitle As String = "" '제목
    Private strTargetDate As String = "" '작성 일
    Private strPrintDate As String = "" '출력 일
    Private bWayWidth As Boolean = True '가로방향, 출력 시 true=가로 , false=세로
    Private strHearder As String = "" '머리말
    Private strTail As String = "" '꼬릿말
    Private lvList As ListView '출력 할 리스트
    ''' <summary>
    ''' Holds the Boolean passed to the constructor as text. Option Strict Off lets both the
    ''' assignment and the later comparison with True convert implicitly.
    ''' </summary>
    Private blnFristColumnCenterTF As String = "" 'False='Near' True = 'Center'
    Private blnAgreeTableTF As Boolean = False '결재표 출력 유/무
    ''' <summary>
    ''' Column headings for the approval table, taken from the constructor's ParamArray. They are
    ''' used only when blnAgreeTableTF is True.
    ''' </summary>
    Private strAtreeTableHeader() As String '결재표 헤더
    ''' <summary>
    ''' Rows per page. It is also the number of ruled rows drawn on every page, including a partly
    ''' filled last page.
    ''' </summary>
    Private PerLine As Integer = 20 '한 페이지당 라인 수(item 출력 라인 수)

    'Pricate Variable
    Private PageLine As Integer = 0 '현재 페이지에 출력되어 진 라인수
    Private allCount As Integer '총 페이지 수
    Private pageCount As Integer = 1 '출력 중인 페이지 수
    ''' <summary>
    ''' Index of the last item (Count - 1), not a count. It is -1 for an empty list, which is why
    ''' the row loop compares with &lt;=.
    ''' </summary>
    Private recNo As Integer = 0 '리스트 총 라인 수 총 라인 수
    ''' <summary>
    ''' Next item index to print. Together with PageLine and pageCount it carries the position from
    ''' one PrintPage call to the next.
    ''' </summary>
    Private currNo As Integer = 0 '출력 중인 라인 수
    Private fnt_Title As Font
    Private fnt_Header As Font
    Private fnt_Contents As Font
    Private pen_Header As Pen
    Private pen_Line As Pen
    Private pen_Dot As Pen
    ''' <summary>
    ''' strFormatAgin is re-aligned for every cell in pd_PrintPage. strCenter, strFar and strNear
    ''' keep the alignment set in InintPrint.
    ''' </summary>
    Private strFormatAgin As New StringFormat
    Private strCenter As New StringFormat
    Private strFar As New StringFormat
    Private strNear As New StringFormat
    Private strAlign As New StringFormat
    Private XYPOS_CENTER As Single = 0 'X중간 위치
    Private XYPOS_X As Single = 0 'X시작 위치
    Private XYPOS_Y As Single = 0 'Y시작 위치
    Private intTotalWidth As Integer = 0 '전체 컬럼 넓이
    ''' <summary>
    ''' Row height in mm. sngItemHeightHearder is the height of the column label band above the
    ''' first row.
    ''' </summary>
    Private sngItemHeight As Single = 8 '한 항목당 높이
    Private sngItemHeightHearder As Single = 8 '첫  항목당 높이
    Private sngHeight As Single = 0 '리스트 전체 높이
    Private sngWidth As Single = 0 '리스트 전체 넓이
    Private strText As String = "" '출력 중인 내용

    'New Function
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Each shorter overload chains to the full constructor. The defaults are: an empty header
    ''' text, 8 mm rows, Near alignment for the first column, a label band as tall as a row, and no
    ''' approval table.
    ''' </summary>
    Public Sub New(ByVal strInTitle As String, ByVal strInTargetDate As String, ByVal strInPrintDate As String, ByVal bInWayWidth As Boolean, ByVal strInTail As String, ByVal lvinListView As ListView, ByVal intPagePerLine As Integer)
        Me.New(strInTitle, strInTargetDate, strInPrintDate, bInWayWidth, strInTail, "", lvinListView, intPagePerLine, 8.0!)
    End Sub

    Public Sub New(ByVal strInTitle As String, ByVal strInTargetDate As String, ByVal strInPrintDate As String, ByVal bInWayWidth As Boolean, ByVal strInTail As String, ByVal lvinListView As ListView, ByVal intPagePerLine As Integer, ByVal snItemHigh As Single)
        Me.New(strInTitle, strInTargetDate, strInPrintDate, bInWayWidth, strInTail, "", lvinListView, intPagePerLine, snItemHigh)
    End Sub

    Public Sub New(ByVal strInTitle As String, ByVal strInTargetDate As String, ByVal strInPrintDate As String, ByVal bInWayWidth As Boolean, ByVal strInTail As String, ByVal strInHeader As String, ByVal lvinListView As ListView, ByVal intPagePerLine As Integer, ByVal snItemHigh As Single)
        Me.New(strInTitle, strInTargetDate, strInPrintDate, bInWayWidth, strInTail, strInHeader, lvinListView, intPagePerLine, snItemHigh, False, snItemHigh)
    End Sub

    Public Sub New(ByVal strInTitle As String, ByVal strInTargetDate As String, ByVal strInPrintDate As String, ByVal bInWayWidth As Boolean, ByVal strInTail As String, ByVal strInHeader As String, ByVal lvinListView As ListView, ByVal intPagePerLine As Integer, ByVal snItemHigh As Single, ByVal FristColumnCenterTF As Boolean, ByVal ItemHighHeader As Single)
        Me.New(strInTitle, strInTargetDate, strInPrintDate, bInWayWidth, strInTail, strInHeader, lvinListView, intPagePerLine, snItemHigh, FristColumnCenterTF, ItemHighHeader, False, False)
    End Sub

    Public Sub New(ByVal strInTitle As String, ByVal strInTargetDate As String, ByVal strInPrintDate As String, ByVal bInWayWidth As Boolean, ByVal strInTail As String, ByVal strInHeader As String, ByVal lvinListView As ListView, ByVal intPagePerLine As Integer, ByVal snItemHigh As Single, ByVal FristColumnCenterTF As Boolean, ByVal ItemHighHeader As Single, ByVal AgreeTableTF As Boolean, ByVal ParamArray AtreeTableHeader() As String)

        strTitle = strInTitle
        strTargetDate = strInTargetDate
        strPrintDate = strInPrintDate
        bWayWidth = bInWayWidth
        strTail = strInTail
        strHearder = strInHeader
        lvList = lvinListView
        PerLine = intPagePerLine
        sngItemHeight = snItemHigh
        blnFristColumnCenterTF = FristColumnCenterTF
        sngItemHeightHearder = ItemHighHeader
        blnAgreeTableTF = AgreeTableTF
        strAtreeTableHeader = AtreeTableHeader

        ' Must run last, because it reads lvList, PerLine, both heights and bWayWidth, all of
        ' which are assigned above.
        InintPrint()
    End Sub

    ''' <summary>
    ''' Write-only switch read by pd_PrintPage. When True, data cells of columns whose Tag is "P"
    ''' are skipped.
    ''' </summary>
    Public WriteOnly Property SetFormOnly() As Boolean
        Set(ByVal value As Boolean)
            isFormOnly = value
        End Set
    End Property

    Private Sub InintPrint()
        Try
            recNo = lvList.Items.Count - 1
            ' Page count example: 45 items at 20 per page give recNo 44, and Floor(2.2) + 1 = 3.
            ' An empty list gives Floor(-0.05) + 1 = 0, and no rows are drawn.
            allCount = Math.Floor(recNo / PerLine) + 1

            Try
                ' If creating this font set throws, a single-face set is tried instead and the
                ' original error is reported. A failure of that fallback is reported as well.
                fnt_Title = New Font("바탕체", 20, FontStyle.Bold, GraphicsUnit.Point)
                fnt_Header = New Font("바탕체", 10, FontStyle.Bold, GraphicsUnit.Point)
                fnt_Contents = New Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point)
            Catch ex As Exception
                Try
                    fnt_Title = New Font("돋움체", 20, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Header = New Font("돋움체", 10, FontStyle.Regular, GraphicsUnit.Point)
                    fnt_Contents = New Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point)
                Catch ex1 As Exception
                    fnErrorReportNcontrol("PrintList::InintPrint0", ex)
                End Try
                fnErrorReportNcontrol("PrintList::InintPrint1", ex)
            End Try

            ' Once the page unit is set, pen widths are in mm: 0.4 for the outer box and 0.1 for
            ' grid lines.
            pen_Header = New Pen(Color.Black, 0.4)
            pen_Header.DashStyle = Drawing.Drawing2D.DashStyle.Solid

            pen_Line = New Pen(Color.Black, 0.1)
            pen_Line.DashStyle = Drawing.Drawing2D.DashStyle.Solid

            pen_Dot = New Pen(Color.Black, 0.1)
            pen_Dot.DashStyle = Drawing.Drawing2D.DashStyle.Dot

            strCenter.Alignment = StringAlignment.Center
            strCenter.LineAlignment = StringAlignment.Center

            strFar.Alignment = StringAlignment.Far
            strFar.LineAlignment = StringAlignment.Center

            strNear.Alignment = StringAlignment.Near
            strNear.LineAlignment = StringAlignment.Center

            strFormatAgin.Alignment = StringAlignment.Center
            strFormatAgin.LineAlignment = StringAlignment.Center

            ' Sums the pixel widths of all columns. Zero-width columns add nothing.
            For index As Integer = 0 To lvList.Columns.Count - 1
                intTotalWidth += lvList.Columns(index).Width  '전체 넓이
            Next

            If bWayWidth = True Then
                ' Converts pixels to mm so the columns exactly fill the table width. For example,
                ' columns totalling 514 px in landscape give 257 / 514 = 0.5, so a 100 px column
                ' prints 50 mm wide.
                intListToA4Rate = A4_SIDE_LONG / intTotalWidth    '가로사이즈 신경 안써도 되게 비율을 맞춤
                XYPOS_X = 20
                XYPOS_Y = 25
                ' Horizontal centre of the table: half of 257 (or of 190 in portrait) plus the
                ' left margin. The title and the page number are centred on it.
                XYPOS_CENTER = 128.5 + XYPOS_X
                ' Table height covers all rows plus the label band. With 8 mm rows, 20 rows per
                ' page and an 8 mm band: 8 * 20 + 8 = 168 mm.
                sngHeight = sngItemHeight * PerLine + sngItemHeightHearder
                sngWidth = A4_SIDE_LONG
            Else
                intListToA4Rate = A4_SIDE_SHORT / intTotalWidth    '가로사이즈 신경 안써도 되게 비율을 맞춤
                XYPOS_X = 10 : XYPOS_Y = 35
                XYPOS_CENTER = 95 + XYPOS_X
                sngHeight = sngItemHeight * PerLine + sngItemHeightHearder
                sngWidth = A4_SIDE_SHORT
            End If

        Catch ex As Exception
            fnErrorReportNcontrol("PrintList::InintPrint", ex)
        End Try
    End Sub


    'Public Method
    Public Sub sbPrintDocument()
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        Dim ppv As New PrintDialog

        Try
            Dim ppw As New PrintPreviewDialog  '프린트 미리보기
            pd.DocumentName = strTitle.Trim
            ' Page orientation follows bWayWidth, so the paper matches the table width chosen in
            ' InintPrint.
            pd.DefaultPageSettings.Landscape = bWayWidth
            ppw.Document = pd

            Try
                ' The preview window's icon is optional. A missing or unreadable icon file is
                ' ignored.
                ppw.Icon = New System.Drawing.Icon(Application.StartupPath & "\icon.ico")
            Catch ex As Exception

            End Try
            ppw.WindowState = FormWindowState.Maximized
            ' Printing from the preview window runs pd_PrintPage again. This works because the
            ' handler resets its counters after the last page of each run.
            Dim ds As DialogResult = ppw.ShowDialog()
            If ds = Windows.Forms.DialogResult.OK Then
            End If

        Catch ex As Exception
            fnErrorReportNcontrol("PrintList::sbPrintDocument()", ex)

        End Try

    End Sub

    Public Sub sbPriceDocumnetDirect()
        sbPriceDocumnetDirect(False)
    End Sub

    ''' <summary>
    ''' With isPrintSettingTF True, the printer dialog is shown and nothing prints on Cancel.
    ''' Otherwise the document goes straight to the default printer.
    ''' </summary>
    Public Sub sbPriceDocumnetDirect(ByVal isPrintSettingTF As Boolean)
        Dim pDoc As New PrintDocument()
        pDoc.DocumentName = strTitle.Trim
        pDoc.DefaultPageSettings.Landscape = bWayWidth
        Dim printDialog1 As New System.Windows.Forms.PrintDialog()
        Dim pset As New PrinterSettings

        AddHandler pDoc.PrintPage, AddressOf pd_PrintPage '프린트 이벤트 넣기

        Try
            '인쇄시 해당 문서에 대한 출력 여부 확인...
            If isPrintSettingTF = True Then
                printDialog1.Document = pDoc
                Dim dlgRes As DialogResult = printDialog1.ShowDialog '프린터 설정
                If dlgRes = Windows.Forms.DialogResult.OK Then
                    pDoc.Print()
                Else
                    Exit Sub
                End If
            Else
                pDoc.Print()    '바로 인쇄
            End If
        Catch ex As Exception
            fnErrorReportNcontrol("PrintList::sbPrintDocumentDirect()", ex)
        End Try
    End Sub


    Private isFormOnly As Boolean = False
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Try

            Dim sngItemX As Single = 0 '리스트 출력 X위치
            Dim sngItemY As Single = 0 '리스트 출력 Y위치
            Dim sngItemWidth As Single = 0

            Dim sngHeightAgin As Single = 0
            Dim tmpRectf As RectangleF

            Dim BrushB1 As SolidBrush
            Dim BrushF1 As SolidBrush


            ' Every coordinate after this line is in millimetres.
            ev.Graphics.PageUnit = GraphicsUnit.Millimeter


            ' Draws rows until the page is full or the last item is done. The next call resumes at
            ' currNo.
            While PageLine < PerLine And currNo <= recNo

                '첫 라인에 출력물 
                If currNo = 0 And PageLine = 0 Then
                    fnDrawString(ev.Graphics, strTitle, fnt_Title, Brushes.Black, XYPOS_CENTER, XYPOS_Y - 8, strCenter) '제목
                    ' The date is right-aligned at the table's right edge. The header text is
                    ' left-aligned at the table's left edge.
                    fnDrawString(ev.Graphics, strTargetDate, fnt_Header, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y - 3, strFar) '작성 일
                    fnDrawString(ev.Graphics, strHearder, fnt_Header, Brushes.Black, XYPOS_X, XYPOS_Y - 3, strNear) '머리말

                    If blnAgreeTableTF = True Then
                        '결재표 출력
                        Dim dp1 As New DF_PRINT(ev)
                        ' The approval table is anchored at the table's right edge, 28 mm above
                        ' the table top.
                        dp1.fnPrintAgreeTable(ev, XYPOS_X + sngWidth, XYPOS_Y - 28, strAtreeTableHeader)
                    End If
                End If
                '여기서 내용출력

                '시작할땐 0으로
                sngHeightAgin = 0.0#
                sngItemX = 0.0#
                sngItemY = 0.0#
                ' Fresh brushes are created for each row. The text and fill colours are then
                ' overwritten for every cell.
                BrushB1 = New SolidBrush(Color.White)
                BrushF1 = New SolidBrush(Color.Black)
                For index1 As Integer = 0 To lvList.Columns.Count - 1
                    'FormOnly일 경우 Print되지 않는 Column은 지나감
                    If isFormOnly = True AndAlso lvList.Columns(index1).Tag = "P" Then
                        Continue For
                    End If

                    '컬럼당 너비
                    sngItemWidth = lvList.Columns(index1).Width * intListToA4Rate
                    '출력할 문자열
                    strText = fnFormatEnterRestore(lvList.Items(currNo).SubItems(index1).Text)
                    '출력 색깔
                    BrushF1.Color = lvList.Items(currNo).SubItems(index1).ForeColor
                    '배경색
                    If lvList.Items(currNo).UseItemStyleForSubItems = True Then '셀마다 배경색 사용 유무 체크
                        BrushB1.Color = lvList.Items(currNo).SubItems(0).BackColor
                    Else
                        BrushB1.Color = lvList.Items(currNo).SubItems(index1).BackColor
                    End If

                    ' The first column's alignment comes from the constructor flag, not from the
                    ' column's TextAlign. Other columns map Left, Right and Center to Near, Far
                    ' and Center.
                    If index1 = 0 Then
                        If blnFristColumnCenterTF = True Then
                            strFormatAgin.Alignment = StringAlignment.Center
                        Else
                            strFormatAgin.Alignment = StringAlignment.Near
                        End If
                    Else
                        Select Case lvList.Columns(index1).TextAlign
                            Case HorizontalAlignment.Center
                                strFormatAgin.Alignment = StringAlignment.Center
                            Case HorizontalAlignment.Left
                                strFormatAgin.Alignment = StringAlignment.Near
                            Case HorizontalAlignment.Right
                                strFormatAgin.Alignment = StringAlignment.Far
                            Case Else
                                strFormatAgin.Alignment = StringAlignment.Center
                        End Select
                    End If

                    '해당 넓이면 출력
                    If sngItemWidth > 0 Then

                        '사각형 좌표
                        tmpRectf = New RectangleF(XYPOS_X + sngItemX, XYPOS_Y + (PageLine * sngItemHeight + sngItemHeightHearder), sngItemWidth, sngItemHeight)
                        ' Rows start below the label band, at XYPOS_Y + sngItemHeightHearder +
                        ' PageLine * sngItemHeight. For example, in landscape with 8 mm rows,
                        ' PageLine 2 is at 25 + 8 + 16 = 49 mm. White cells are not filled, and
                        ' fills are inset by 0.1 mm so they leave the grid lines visible.
                        If BrushB1.Color.ToArgb <> Color.White.ToArgb() Then
                            ev.Graphics.FillRectangle(BrushB1, tmpRectf.X + 0.1!, tmpRectf.Y + 0.1!, tmpRectf.Width - 0.2!, tmpRectf.Height - 0.2!)
                        End If
                        '출력 글자 사이즈
                        If InStr(strText, vbCrLf) > 0 Then
                            ' Text containing CR LF always uses 8 pt and relies on the rectangle
                            ' to hold its lines.
                            fnDrawString(ev.Graphics, strText, New System.Drawing.Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point), BrushF1, tmpRectf, strFormatAgin)
                        Else
                            ' Single-line text shrinks to fit. The cell width in mm is compared
                            ' with the text's byte count in the default code page, where
                            ' double-byte characters count as 2. For a 20 mm cell: 10 bytes gives
                            ' 17 < 20, so 8 pt; 14 bytes gives 23.8 ≥ 20 but 16.8 < 20, so 7 pt;
                            ' longer text gets 6 pt.
                            If sngItemWidth > Encoding.Default.GetByteCount(strText) * 1.7 Then
                                fnDrawString(ev.Graphics, strText, New System.Drawing.Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point), BrushF1, tmpRectf, strFormatAgin)
                            ElseIf sngItemWidth > Encoding.Default.GetByteCount(strText) * 1.2 Then
                                fnDrawString(ev.Graphics, strText, New System.Drawing.Font("돋움체", 7, FontStyle.Regular, GraphicsUnit.Point), BrushF1, tmpRectf, strFormatAgin)
                            Else
                                fnDrawString(ev.Graphics, strText, New System.Drawing.Font("돋움체", 6, FontStyle.Regular, GraphicsUnit.Point), BrushF1, tmpRectf, strFormatAgin)
                            End If
                        End If

                        '출력 X좌표
                        sngItemX += sngItemWidth
                    End If

                Next

                '출력 레이블 부분
                If PageLine = 0 Then
                    ' The label band, grid and footer are drawn once per page, while the page's
                    ' first row is handled. Only columns wider than zero advance sngItemX.
                    sngItemWidth = 0.0#
                    sngItemX = 0.0#

                    For index As Integer = 0 To lvList.Columns.Count - 1
                        sngItemWidth = lvList.Columns(index).Width * intListToA4Rate
                        tmpRectf = New RectangleF(XYPOS_X + sngItemX, XYPOS_Y + 0.5, sngItemWidth, sngItemHeightHearder)
                        If sngItemWidth > 0 Then


                            sngHeightAgin = 0

                            ' A label keeps the header font when the column is more than twice as
                            ' wide in mm as its byte count. Otherwise the font is 2 pt smaller.
                            If sngItemWidth > Encoding.Default.GetByteCount(lvList.Columns(index).Text) * 2 Then
                                fnDrawString(ev.Graphics, lvList.Columns(index).Text, fnt_Header, Brushes.Black, tmpRectf, strCenter) '리스트 아이탬 

                            Else
                                fnDrawString(ev.Graphics, lvList.Columns(index).Text, New Font(fnt_Header.FontFamily, fnt_Header.Size - 2, fnt_Header.Style), Brushes.Black, tmpRectf, strCenter) '리스트 아이탬 
                            End If

                            ' Each drawn column gets a vertical rule at its left edge, spanning
                            ' the whole table height. The rightmost edge comes from the outer
                            ' rectangle.
                            ev.Graphics.DrawLine(pen_Line, XYPOS_X + sngItemX, XYPOS_Y, XYPOS_X + sngItemX, XYPOS_Y + sngHeight) '아이탬 선

                            sngItemX += sngItemWidth
                        End If
                    Next
                    sngHeightAgin = 0

                    ' Two horizontal rules sit under the label band, 0.5 mm apart.
                    ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + sngHeightAgin + sngItemHeightHearder - 0.5!, XYPOS_X + sngWidth, XYPOS_Y + sngHeightAgin + sngItemHeightHearder - 0.5!) '첫 번째 선

                    sngHeightAgin += sngItemHeightHearder
                    ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + sngHeightAgin, XYPOS_X + sngWidth, XYPOS_Y + sngHeightAgin)

                    ' Draws PerLine - 1 rules, one below each row except the last; the rectangle
                    ' supplies the bottom edge. All PerLine rows are ruled even when fewer items
                    ' remain.
                    For index As Integer = 1 To PerLine - 1
                        sngHeightAgin += sngItemHeight
                        ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + sngHeightAgin, XYPOS_X + sngWidth, XYPOS_Y + sngHeightAgin)
                    Next

                    ev.Graphics.DrawRectangle(pen_Header, XYPOS_X, XYPOS_Y, sngWidth, sngHeight) '사각박스

                    ' The footer sits 3 mm below the table: "pageCount / allCount" centred, the
                    ' tail text on the right, the print date on the left.
                    fnDrawString(ev.Graphics, pageCount & " / " & allCount, fnt_Contents, Brushes.Black, XYPOS_CENTER, XYPOS_Y + sngHeight + 3, strCenter) '페이지
                    fnDrawString(ev.Graphics, strTail, fnt_Contents, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y + sngHeight + 3, strFar) '꼬릿말
                    fnDrawString(ev.Graphics, strPrintDate, fnt_Contents, Brushes.Black, XYPOS_X, XYPOS_Y + sngHeight + 3, strNear) '출력일

                End If

                currNo += 1
                PageLine += 1
            End While

            ' If items remain, the page number advances and another call is requested. Otherwise
            ' every counter is reset, and recNo and allCount are recomputed from the list's
            ' current items, so a later preview or print starts again at the first item.
            If currNo <= recNo Then
                pageCount += 1 '현재 출력중인 페이지
                PageLine = 0
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
                allCount = 0
                PageLine = 0
                pageCount = 1 '현재 출력중인 페이지

                currNo = 0

                recNo = lvList.Items.Count - 1
                allCount = Math.Floor(recNo / PerLine) + 1

            End If

        Catch ex As Exception
            fnErrorReportNcontrol("PridtList:RealPrint", ex)
        End Try
    End Sub


End Class
