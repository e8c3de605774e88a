' Prints the rows of a ListView as a ruled table on A4 pages, either through a print preview or
' straight to the printer. The constructor stores the document texts and, through InintPrint,
' scales the ListView's pixel column widths to a fixed table width in millimeters. Both print
' methods attach pd_PrintPage to a new PrintDocument, and it is called once per page. It keeps its
' position in fields (currNo, PageLine, pageCount) between calls, so each page continues where the
' previous one stopped, and resets them after the last page so the same object can render again,
' for example a preview followed by the real print.
Imports System.Drawing.Printing

Public Class clsListViewPrint
    '-------------------------------------------------------
    ' A4 사이즈 (용지 테스트 후 조절 가능)
    '-------------------------------------------------------
    Const A4_SIDE_LONG As Integer = 257
    ''' <summary>
    ''' Table widths in millimeters, since pd_PrintPage sets the page unit to millimeters; the long
    ''' side is used for landscape and the short side for portrait.
    ''' </summary>
    Const A4_SIDE_SHORT As Integer = 190
    ''' <summary>
    ''' Millimeters per ListView pixel, set in InintPrint; every column width is multiplied by it so
    ''' that all columns together fill exactly the table width.
    ''' </summary>
    Private intListToA4Rate As Single = 1.0

    '-------------------------------------------------------
    ' 출력 문서 정보
    '-------------------------------------------------------

    Private strTitle As String = "" ' 문서 타이틀
    Private strTargetDate As String = "" ' 문서 대상일자 타이틀ex)2000년 01월 01일~31일
    Private strPrintDate As String = "" ' 실제 출력일자
    Private bWayWidth As Boolean = True ' 가로 True, 세로 False
    Private strHeaderText As String = "" ' header Text
    '-------------------------------------------------------
    ' 출력 리스트
    '-------------------------------------------------------
    Private lvList As ListView ' 출력대상(ListView)

    '-------------------------------------------------------
    '출력해야 하는 데이타 관리
    '-------------------------------------------------------
    Private PerLine As Integer = 20 ' 출속에 찍을 줄수
    ''' <summary>
    ''' PageLine counts the rows drawn on the current page and currNo is the next item index; both
    ''' survive between PrintPage calls and are reset only after the last page.
    ''' </summary>
    Private PageLine As Integer = 0 ' 현재 출력중인 장의 출력된 줄수

    Private allCount As Integer ' 문서 전체 장수
    Private pageCount As Integer = 1 ' 현재 찍고있는 페이지 카운터
    ''' <summary>
    ''' recNo holds the last item index (Count - 1), so it is -1 for an empty list.
    ''' </summary>
    Private recNo As Integer = 0 ' 전체 라인수
    Private currNo As Integer = 0 ' 현재까지 찍은 라인수

    Private fnt_Title As Font
    Private fnt_Header As Font
    Private fnt_Contents As Font
    Private pen_Header As Pen
    Private pen_Line As Pen
    Private pen_Dot As Pen

    ''' <summary>
    ''' Formats passed to fnDrawString: center, right (Far) and left (Near) alignment, each
    ''' vertically centered on the given point, configured in InintPrint.
    ''' </summary>
    Private strCenter As New StringFormat
    Private strFar As New StringFormat
    Private strNear As New StringFormat
    Private strAlign As New StringFormat

    '기본 출력 좌표
    Private XYPOS_CENTER As Single = 0.0
    Private XYPOS_X As Single = 0.0
    Private XYPOS_Y As Single = 0.0

    Private intTotalWidth As Integer = 0    '리스트뷰의 컬럼 폭을 모두 더한값
    Private sngItemHeight As Single = 8
    ''' <summary>
    ''' Table height in millimeters: one heading row plus PerLine data rows, whether or not the page
    ''' has that many items.
    ''' </summary>
    Private sngHeight As Single = 0         '리스트뷰의 높이(열포함) item갯수(transCount)만큼
    Private sngWidth As Single = 0          ' body 전체 넓이

    Private strText As String = ""

    ''' <summary>
    ''' Kept private so the class can only be built with the document texts and the ListView.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Uses 25 rows per page with a row height of 6.5 mm.
    ''' </summary>
    Public Sub New(ByVal strInTitle As String, ByVal strInTargetDate As String, _
                    ByVal strInPrintDate As String, ByVal bInWayWidth As Boolean, _
                    ByVal strInHeader As String, ByVal lvinListView As ListView)
        strTitle = strInTitle
        strTargetDate = strInTargetDate
        strPrintDate = strInPrintDate
        bWayWidth = bInWayWidth
        strHeaderText = strInHeader
        lvList = lvinListView
        PerLine = 25
        sngItemHeight = 6.5
        InintPrint()
    End Sub

    ''' <summary>
    ''' Lets the caller choose rows per page and row height; the rest of the setup is the same
    ''' InintPrint call.
    ''' </summary>
    Public Sub New(ByVal strInTitle As String, ByVal strInTargetDate As String, _
                    ByVal strInPrintDate As String, ByVal bInWayWidth As Boolean, _
                    ByVal strInTail As String, ByVal strInHeader As String, ByVal lvinListView As ListView, ByVal intPagePerLine As Integer, ByVal snItemHigh As Single)
        strTitle = strInTitle
        strTargetDate = strInTargetDate
        strPrintDate = strInPrintDate
        bWayWidth = bInWayWidth
        strHeaderText = strInHeader
        lvList = lvinListView
        PerLine = intPagePerLine
        sngItemHeight = snItemHigh
        InintPrint()
    End Sub

    '/////////////////////////////////////////////////////////////
    ' 출력 문서 전체 관리 클레스
    '  - clsListViewPrint ' 문서 설정 - 페이지 등..
    '      fnt_Title As Font
    '      fnt_Header As Font
    '      fnt_Contents As Font
    '      pen_Header As Pen
    '      pen_Line As Pen
    '      strCenter As New StringFormat
    '      strFar As New StringFormat
    '      strNear As New StringFormat
    '/////////////////////////////////////////////////////////////
    Private Sub InintPrint()

        Try
            ' Page count example: 60 items with 25 rows per page give recNo 59 and Floor(59 / 25)
            ' + 1 = 3; 50 items give Floor(49 / 25) + 1 = 2; an empty list gives 0.
            recNo = lvList.Items.Count - 1
            allCount = Math.Floor(recNo / PerLine) + 1

            ' 문서 포맷 정의
            fnt_Title = New Font("바탕체", 20, FontStyle.Bold, GraphicsUnit.Point)
            fnt_Header = New Font("바탕체", 10, FontStyle.Bold, GraphicsUnit.Point)
            fnt_Contents = New Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point)

            pen_Header = New Pen(Color.Black, 0.4)
            pen_Header.DashStyle = Drawing2D.DashStyle.Solid

            pen_Line = New Pen(Color.Black, 0.1)
            pen_Line.DashStyle = Drawing2D.DashStyle.Solid

            pen_Dot = New Pen(Color.Black, 0.1)
            pen_Dot.DashStyle = Drawing2D.DashStyle.Dot

            strCenter.Alignment = StringAlignment.Center
            strCenter.LineAlignment = StringAlignment.Center
            strFar.Alignment = StringAlignment.Far
            strFar.LineAlignment = StringAlignment.Center
            strNear.Alignment = StringAlignment.Near
            strNear.LineAlignment = StringAlignment.Center

            Dim cnt As Integer
            ' Sum of the pixel widths of all columns, the base of the scale factor below; it adds
            ' into the field, so it relies on InintPrint running once per object.
            For cnt = 0 To lvList.Columns.Count - 1
                intTotalWidth = intTotalWidth + lvList.Columns(cnt).Width
            Next

            If bWayWidth Then
                ' Example: columns totalling 514 pixels in landscape give 257 / 514 = 0.5, so a
                ' 100-pixel column prints 50 mm wide.
                intListToA4Rate = A4_SIDE_LONG / intTotalWidth
                XYPOS_X = 20
                XYPOS_Y = 25
                ' Horizontal middle of the table, used to center the title, the page number and
                ' the large logo.
                XYPOS_CENTER = A4_SIDE_LONG / 2 + XYPOS_X
                sngHeight = sngItemHeight * (PerLine + 1)
                sngWidth = A4_SIDE_LONG
            Else
                intListToA4Rate = A4_SIDE_SHORT / intTotalWidth
                XYPOS_X = 10
                XYPOS_Y = 35
                XYPOS_CENTER = A4_SIDE_SHORT / 2 + XYPOS_X
                sngHeight = sngItemHeight * (PerLine + 1)
                sngWidth = A4_SIDE_SHORT
            End If

        Catch ex As Exception
            ErrorReports("PrintList::InintPrint", ex)
        End Try

    End Sub

    '/////////////////////////////////////////////////////////////
    ' 미리보기 후 출력
    '      pd As PrintDocument ' 인쇄 대상 문서
    '      pdDlg As PrintPreviewDialog ' 미리보기 및 인쇄 다이어로그
    '/////////////////////////////////////////////////////////////
    Public Sub sbPrintDocument()

        Dim pd As New PrintDocument

        ' Stops with a message when no printer is installed, before any handler is attached.
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        Try

            ' The preview calls pd_PrintPage for every page; the state reset after the last page
            ' is what lets pd.Print start again from the first row.
            Using pdDlg As New PrintPreviewDialog

            pd.DocumentName = strTitle.Trim
            pd.DefaultPageSettings.Landscape = bWayWidth
            pdDlg.Document = pd

            ' Loading the window icon from the embedded resource may fail; the error is swallowed
            ' so the preview still opens.
            Try
                pdDlg.Icon = New Icon(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Velsaza.icon1.ico"))
            Catch excution As Exception
            End Try

            pdDlg.WindowState = FormWindowState.Maximized
            Dim result As DialogResult

            result = pdDlg.ShowDialog()

            ' A print is sent only when the dialog returns OK.
            If result = Windows.Forms.DialogResult.OK Then
                pd.Print()
            End If
            End Using

        Catch ex As Exception
            ErrorReports("PrintList::sbPrintDocument()", ex)
        End Try

    End Sub

    '/////////////////////////////////////////////////////////////
    ' 바로 출력
    '/////////////////////////////////////////////////////////////
    Public Sub sbPriceDocumnetDirect()

        Dim pd As New PrintDocument

        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        pd.DocumentName = strTitle.Trim
        pd.DefaultPageSettings.Landscape = bWayWidth
        ' Prints at once with the default printer settings and no dialog; orientation follows
        ' bWayWidth as in the preview path.
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        Try
            pd.Print()
        Catch ex As Exception
            ErrorReports("PrintList::sbPrintDocumentDirect()", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws one page per call. The loop places up to PerLine items, drawing the frame, heading row
    ''' and footer when it reaches the first row of a page, then sets HasMorePages so the framework
    ''' calls again while items remain.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Dim sngOffsetX As Single = 0.0
        Dim sngOffsetY As Single = 0.0
        Dim sngColumnWidth As Single = 0.0
        Dim cnt As Integer
        Dim cnt2 As Integer
        Dim cnt3 As Integer

        Try
            sngColumnWidth = 0.0 '전체 columnWidth 중에 현재 컬럼의 width
            sngOffsetX = 0.0 ' 출력 시작 좌표
            sngOffsetY = 0.0 ' 출력 시작 좌표

            ' All coordinates and sizes below are in millimeters, matching the A4 constants.
            ev.Graphics.PageUnit = GraphicsUnit.Millimeter

            '한 페이지에 출력할 수(PerLine) 만큼 만금 전체 리스트(lvList)를 출력
            While PageLine < PerLine And currNo <= recNo ' PerLine line/page

                'LOGO 출력 - 페이지의 첫 줄일 때
                If PageLine = 0 Then
                    '로고 있을때
                    If VARS.PRINT_LOGO_S IsNot Nothing Then
                        ev.Graphics.DrawImage(VARS.PRINT_LOGO_S, 5, 5, 20, 20)
                    End If
                    If VARS.PRINT_LOGO_L IsNot Nothing Then
                        ' The large logo is drawn 120 mm square, centered on the table and before
                        ' the grid and text, so they paint over it.
                        ev.Graphics.DrawImage(VARS.PRINT_LOGO_L, CSng(XYPOS_CENTER - 60.0), 45.0F, 120.0F, 120.0F)
                    End If
                End If
                '출력한 페이지가 없을경우 제목출력
                '제목 출력 - 위치 CENTER
                If currNo = 0 And PageLine = 0 Then
                    ' Title, target date and header text appear only on the first page, when
                    ' nothing has been printed yet.
                    fnDrawString(ev.Graphics, strTitle, VARS.PRINT_TITLE_FONT, Brushes.Black, XYPOS_CENTER, XYPOS_Y - 10.0, strCenter)

                    '년월 출력 - 위치 LEFT
                    fnDrawString(ev.Graphics, strTargetDate, fnt_Header, Brushes.Black, XYPOS_X, XYPOS_Y - 5.0, strNear)

                    '기타 텍스트 출력 - 위치 RIGHT
                    fnDrawString(ev.Graphics, strHeaderText, fnt_Header, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y - 5.0, strFar)

                End If

                'table 제목의 높이만큼 백그라운드 칠하기
                If PageLine = 0 Then
                    ev.Graphics.FillRectangle(VARS.BRUSH_TABLE_TITLE, XYPOS_X, XYPOS_Y, sngWidth, sngItemHeight)

                    '제목을 출력
                    For cnt = 0 To lvList.Columns.Count - 1
                        ' Running center of the current column: half the previous width plus half
                        ' the current one. Example: widths 40 and 60 mm give centers 20 and 20 +
                        ' 20 + 30 = 70 mm.
                        sngOffsetX = sngOffsetX + sngColumnWidth / 2

                        sngColumnWidth = lvList.Columns(cnt).Width * intListToA4Rate
                        sngOffsetX = sngOffsetX + sngColumnWidth / 2

                        ' Columns whose scaled width is zero get no heading and no divider; the
                        ' divider sits at the column's right edge (center plus half width) and
                        ' runs the full table height.
                        If sngColumnWidth > 0 Then
                            sngOffsetY = 0
                            fnDrawString(ev.Graphics, lvList.Columns(cnt).Text, _
                                                   fnt_Header, Brushes.Black, _
                                                   XYPOS_X + sngOffsetX, _
                                                   XYPOS_Y + sngOffsetY + (sngItemHeight + 1.0) / 2, _
                                                   strCenter)

                            '선 출력을 통한 테이블 만들기
                            ev.Graphics.DrawLine(pen_Line, XYPOS_X + sngOffsetX + sngColumnWidth / 2, XYPOS_Y, XYPOS_X + sngOffsetX + sngColumnWidth / 2, XYPOS_Y + sngHeight)

                        End If
                    Next

                    sngOffsetY = 0
                    ' Separator under the heading row, 0.5 mm above its bottom edge.
                    ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + sngOffsetY + sngItemHeight - 0.5F, XYPOS_X + sngWidth, XYPOS_Y + sngOffsetY + sngItemHeight - 0.5F)

                    'table 리스트의 높이만큼 선 그리기
                    '줄긋기 시작
                    For cnt2 = 0 To PerLine - 1
                        ' Rules a line at the bottom of each of the PerLine data rows, so the grid
                        ' is always full, even on a last page with fewer items.
                        sngOffsetY = sngOffsetY + sngItemHeight
                        ev.Graphics.DrawLine(pen_Line, XYPOS_X, XYPOS_Y + sngOffsetY, XYPOS_X + sngWidth, XYPOS_Y + sngOffsetY)
                    Next

                    '초기화..
                    sngOffsetY = 0
                    ' Thicker outer border around heading and data rows; below it, 2 mm under the
                    ' table, the footer shows the page number in the center, the optional academy
                    ' name and phone on the right and the print date on the left.
                    ev.Graphics.DrawRectangle(pen_Header, XYPOS_X, XYPOS_Y, sngWidth, sngHeight)

                    '출력 장수 - 위치 CENTER, +2 일때 출력, offset(+) ++++++
                    fnDrawString(ev.Graphics, pageCount & " / " & allCount, VARS.PRINT_FOOTER_FONT, Brushes.Black, _
                                            XYPOS_CENTER, XYPOS_Y + sngHeight + 2, strCenter)

                    'BOTTON 텍스트 출력 - 위치 RIGHT
                    If VARS.PRINT_OR_NOT_ACANAME Then
                        fnDrawString(ev.Graphics, VARS.ACADEMY_NAME & " " & VARS.ACADEMY_TEL, VARS.PRINT_FOOTER_FONT, Brushes.Black, XYPOS_X + sngWidth, XYPOS_Y + sngHeight + 2, strFar)
                    End If
                    'print date - 위치 LEFT
                    fnDrawString(ev.Graphics, "출력일자 : " & strPrintDate, VARS.PRINT_FOOTER_FONT, Brushes.Black, XYPOS_X, XYPOS_Y + sngHeight + 2, strNear)
                End If

                '리스트 출력
                sngOffsetX = 0
                sngOffsetY = 0
                sngColumnWidth = 0

                ' Data row: the same column-center arithmetic as the headings, restarted from zero
                ' for every item.
                For cnt3 = 0 To lvList.Columns.Count - 1
                    sngOffsetX = sngOffsetX + sngColumnWidth / 2
                    sngColumnWidth = lvList.Columns(cnt3).Width * intListToA4Rate
                    sngOffsetX = sngOffsetX + sngColumnWidth / 2

                    ' Reads one sub-item per column, so each item needs at least as many sub-items
                    ' as the ListView has columns.
                    strText = lvList.Items.Item(currNo).SubItems.Item(cnt3).Text
                    ' 트림
                    If strText.Length > lvList.Columns(cnt3).Width / 6 Then
                        ' Text longer than one character per 6 pixels of column width is cut and
                        ' given "...". Example: a 120-pixel column allows 20 characters, so a
                        ' 25-character value prints its first 20 followed by "...".
                        strText = strText.Substring(0, lvList.Columns(cnt3).Width / 6) & "..."
                    End If

                    'table 리스트 출력
                    If sngColumnWidth > 0 Then
                        ' Row PageLine sits one row below the heading; with a 6.5 mm row height
                        ' the first item's text is centered at XYPOS_Y + 6.5 + 3.75 = XYPOS_Y +
                        ' 10.25 mm.
                        fnDrawString(ev.Graphics, strText, fnt_Contents, Brushes.Black, XYPOS_X + sngOffsetX, _
                        XYPOS_Y + ((PageLine + 1) * sngItemHeight) + ((sngItemHeight + 1.0) / 2), strCenter)
                    End If

                Next

                ' Advancing both counters ends the loop when the page is full or the last item has
                ' been drawn.
                currNo = currNo + 1
                PageLine = PageLine + 1
            End While


            '다 출력하지 않았을 경우는 다음줄에 출력
            If currNo <= recNo Then
                ' Items remain, so the next call starts a new page; PageLine returns to 0 so that
                ' the frame, heading row and footer are drawn again.
                pageCount = pageCount + 1
                PageLine = 0
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False

                ' Last page: the counters go back to the start and the page count is recomputed
                ' from the current item count, so a later print with this object starts at the
                ' first row.
                allCount = 0
                PageLine = 0
                pageCount = 1
                currNo = 0
                recNo = lvList.Items.Count - 1
                allCount = Math.Floor(recNo / PerLine) + 1
            End If

        Catch ex As Exception
            ErrorReports("PridtList:RealPrint", ex)
        End Try

    End Sub

End Class
