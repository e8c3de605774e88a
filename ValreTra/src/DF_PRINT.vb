' Draws parts of a printed page in millimetres through PrintPageEventArgs: tables copied from a
' list view, single lines of text with or without a border, dotted cut lines, rows of approval
' boxes and a small bar graph. DF_PRINT is built from one page's event args. Its constructor
' switches that Graphics to millimetres and creates the fonts, pens and string formats that the
' drawing methods share. Each drawing method takes its own event args and sends its text through
' fnDrawString in DF_PRINT_TEXT, which on Mono draws in device units and then restores the page
' unit and scale. Errors inside the drawing methods are caught and passed to
' DF.fnErrorReportNcontrol, so a failed call can leave a page partly drawn.
Imports System.Text
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Public Class DF_PRINT


#Region "멤버변수"

#Region "DF_Print 상수"
    Public Const A4_SIDE_LONG As Integer = 257
    Public Const A4_SIDE_SHORT As Integer = 190

#End Region


#Region "DF_Print 프린팅관련변수"
    ''' <summary>
    ''' Picks one of the four fonts created in InintPrint; fnPrintString and
    ''' fnPrintStringWithOutLine fall back to the contents font for any value outside this list.
    ''' </summary>
    Public Enum enStringFont
        Header = 1
        Title = 2
        Contents = 3
        ContentsSmall = 4
    End Enum

    ''' <summary>
    ''' Each value pairs a vertical position (Top, Middle, Bottom) with a horizontal one (Left, Mid,
    ''' Right); the print methods split it into LineAlignment and Alignment of a StringFormat.
    ''' </summary>
    Public Enum enStringAlign
        TopLeft = 1
        TopMid = 2
        TopRight = 3
        MiddleLeft = 4
        MiddleMid = 5
        MiddleRight = 6
        BottomLeft = 7
        BottomMid = 8
        BottomRight = 9
    End Enum

    ''' <summary>
    ''' Sizes are given in points, so the millimetre page unit does not change how large these fonts
    ''' print.
    ''' </summary>
    Private fnt_Title As Font
    Private fnt_Header As Font
    Private fnt_Contents As Font
    Private fnt_ContentsSmall As Font

    ''' <summary>
    ''' Pen widths are in page units, so after InintPrint they are 0.4 mm for outlines and 0.1 mm
    ''' for grid and dotted lines.
    ''' </summary>
    Private pen_Header As Pen
    Private pen_Line As Pen
    Private pen_Dot As Pen

    ''' <summary>
    ''' Shared by every call on this instance; InintPrint sets them once, and the drawing methods
    ''' pass them without changing them.
    ''' </summary>
    Private strCenter As New StringFormat
    Private strFar As New StringFormat
    Private strNear As New StringFormat
    Private strAlign As New StringFormat
    ''' <summary>
    ''' Event args given to the constructor; every drawing method declares its own ev parameter,
    ''' which hides this field inside that method.
    ''' </summary>
    Private ev As System.Drawing.Printing.PrintPageEventArgs
#End Region

#End Region


#Region "제어함수"

    '------------------------------------------------------------------
    'Function 명  : InintPrint
    'Function 내용: printdocument로 Print할때 인스턴스생성시 초기화 시키고
    '                전역 ev의 Graphics에 단위, 폰트, 펜, 정렬을 세팅한다. 
    'Return   자료형 : 없음
    'Return값  내용 : 없음
    'Return값 자료형 : 없음
    'arg:None 내용 : 없음
    'arg:None 자료형 : 없음
    '------------------------------------------------------------------
    Private Sub InintPrint()
        ' Must run before any drawing method, because each one reads the fonts, pens and formats
        ' created here.
        Try
            ' Makes every coordinate, width and pen width on this Graphics read as millimetres; a
            ' Graphics passed later to a drawing method is read this way only if its page unit has
            ' been set to millimetres too.
            ev.Graphics.PageUnit = GraphicsUnit.Millimeter

            fnt_Title = New Font("굴림", 20, FontStyle.Bold, GraphicsUnit.Point)
            fnt_Header = New Font("굴림", 9, FontStyle.Bold, GraphicsUnit.Point)
            fnt_Contents = New Font("굴림", 9, FontStyle.Regular, GraphicsUnit.Point)
            fnt_ContentsSmall = New Font("굴림", 7, FontStyle.Regular, GraphicsUnit.Point)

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

        Catch ex As Exception
            ' If ev or its Graphics is Nothing, the error is reported and the fonts and pens stay
            ' Nothing, so later drawing calls fail inside their own handlers.
            Call DF.fnErrorReportNcontrol("DF_PRINT::InintPrint", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Kept private so an instance can only be made from event args, which InintPrint needs.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' InintPrint runs straight away on the given args, so they should belong to the page being
    ''' printed.
    ''' </summary>
    Public Sub New(ByVal inEv As System.Drawing.Printing.PrintPageEventArgs)
        ev = inEv
        InintPrint()
    End Sub
#End Region


#Region "Print Function"

    '------------------------------------------------------------------
    'Sub 명  : fnPrintTable
    'Sub 내용: Listview 컨트롤에 대한 표 출력
    'Parameter자료형 : System.Drawing.Printing.PrintPageEventArgs
    'Parameter내용    : 이벤트인자
    'Parameter자료형 : VistaControls.VistaList
    'Parameter내용    : 출력할 Listview
    'Parameter자료형 : Single
    'Parameter내용    : 표출력 시작좌표
    'Parameter자료형 : Single
    'Parameter내용    : 표출력 시작좌표
    'Parameter자료형 : Single
    'Parameter내용    : 표전체넓이
    'Parameter자료형 : Single
    'Parameter내용    : 한행당 높이
    '------------------------------------------------------------------
    Public Sub fnPrintTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal lvList As VistaControls.VistaList, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal sngWidth As Single, ByVal sngRowHigh As Single)
        ' Draws the table with the thick outer border.
        fnPrintTable(ev, lvList, sngStartX, sngStartY, sngWidth, sngRowHigh, True)
    End Sub

    Public Sub fnPrintTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal lvList As VistaControls.VistaList, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal sngWidth As Single, ByVal sngRowHigh As Single, ByVal isBlodOutLineTF As Boolean)
        ' The first column is left-aligned and fonts keep their base sizes.
        fnPrintTable(ev, lvList, sngStartX, sngStartY, sngWidth, sngRowHigh, StringAlignment.Near, 0, isBlodOutLineTF)
    End Sub

    Public Sub fnPrintTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs _
                       , ByVal lvList As VistaControls.VistaList _
                       , ByVal sngStartX As Single _
                       , ByVal sngStartY As Single _
                       , ByVal sngWidth As Single _
                       , ByVal sngRowHigh As Single _
                       , ByVal strFirstColumnAgin As StringAlignment _
                       , ByVal sngFontSizePlus As Single _
                       , ByVal isBlodOutLineTF As Boolean)
        ' An empty list prints nothing, not even the header row.
        If lvList.Items.Count = 0 Then Exit Sub
        Dim sngTableAllHigh, sngTableAllWidth, sngWidthRatio As Single
        Dim intColumnOrgWidth As Integer
        Dim rctCell As RectangleF
        Dim sngColumnWidth As Single = 0.0
        Dim sngCellX As Single = 0.0
        Dim sngCellY As Single = 0
        Dim strFormat As String = ""
        Dim strColumnName As String = ""
        sngWidthRatio = 1
        intColumnOrgWidth = 0
        sngTableAllWidth = 0
        Dim format As New StringFormat()

        '표 원래 사이즈 계산
        For intColumnNo As Integer = 0 To lvList.Columns.Count - 1
            ' Adds up the list view's own column widths; the ratio below scales them to the
            ' requested width.
            intColumnOrgWidth = intColumnOrgWidth + lvList.Columns(intColumnNo).Width
        Next

        ' For example, columns of 100, 180 and 100 (total 380) with sngWidth 190 give a ratio of
        ' 0.5, so the columns print 50, 90 and 50 mm wide.
        sngWidthRatio = sngWidth / intColumnOrgWidth
        Try
            ' Height counts the header row plus one row per item, e.g. 10 items at 6 mm give 66
            ' mm.
            sngTableAllHigh = sngRowHigh * (lvList.Items.Count + 1)


            sngTableAllWidth = sngStartY
            sngColumnWidth = 0
            sngCellX = 0
            For intColumnCount As Integer = 0 To lvList.Columns.Count - 1
                sngColumnWidth = lvList.Columns(intColumnCount).Width * sngWidthRatio '열의 넓이
                strColumnName = (lvList.Columns(intColumnCount).Text) '열 제목
                ' A column of width 0 gets no header text and no divider.
                If sngColumnWidth > 0 Then
                    rctCell = New RectangleF(sngStartX + sngCellX, sngStartY, sngColumnWidth, sngRowHigh)
                    ' Chooses the header font by comparing the cell width in millimetres with the
                    ' title's byte count under the default encoding, so multi-byte characters
                    ' count for more. For example, a 4-byte title needs more than 6.8 mm and a row
                    ' height of at least 5 for 8 pt, more than 4.8 mm for 7 pt, and otherwise gets
                    ' 6 pt, each plus sngFontSizePlus.
                    If sngColumnWidth > (System.Text.Encoding.Default.GetByteCount(strColumnName) * 1.7) And sngRowHigh >= 5 Then
                        fnDrawString(ev.Graphics, strColumnName, New System.Drawing.Font("굴림", 8 + sngFontSizePlus, FontStyle.Bold, GraphicsUnit.Point), Brushes.Black, rctCell, strCenter)
                    ElseIf sngColumnWidth > (System.Text.Encoding.Default.GetByteCount(strColumnName) * 1.2) Then
                        fnDrawString(ev.Graphics, strColumnName, New System.Drawing.Font("굴림", 7 + sngFontSizePlus, FontStyle.Bold, GraphicsUnit.Point), Brushes.Black, rctCell, strCenter)
                    Else
                        fnDrawString(ev.Graphics, strColumnName, New System.Drawing.Font("굴림", 6 + sngFontSizePlus, FontStyle.Bold, GraphicsUnit.Point), Brushes.Black, rctCell, strCenter)
                    End If
                    ' The divider at each column's right edge runs the full table height; the last
                    ' one lies on the outer border.
                    ev.Graphics.DrawLine(pen_Line, sngStartX + sngCellX + sngColumnWidth, sngStartY, sngStartX + sngCellX + sngColumnWidth, sngStartY + sngTableAllHigh)
                End If
                sngCellX = sngCellX + sngColumnWidth
            Next

            sngTableAllWidth = 0
            ev.Graphics.DrawLine(pen_Line, sngStartX, sngStartY + sngRowHigh - 0.5F, sngStartX + sngWidth, sngStartY + sngRowHigh - 0.5F)
            ' Draws one line under the header and under each item except the last, whose lower
            ' edge is the outer rectangle.
            For intItemNo As Integer = 0 To lvList.Items.Count - 1
                sngTableAllWidth = sngTableAllWidth + sngRowHigh
                ev.Graphics.DrawLine(pen_Line, sngStartX, sngStartY + sngTableAllWidth, sngStartX + sngWidth, sngStartY + sngTableAllWidth)
            Next

            ' The outline is drawn after the inner lines so it lies on top of them.
            If isBlodOutLineTF Then
                ev.Graphics.DrawRectangle(pen_Header, sngStartX, sngStartY, sngWidth, sngTableAllHigh)
            Else
                ev.Graphics.DrawRectangle(pen_Line, sngStartX, sngStartY, sngWidth, sngTableAllHigh)
            End If

            '각 row Loop를 돌면서

            Dim brush As New System.Drawing.SolidBrush(Color.Black)
            ' Body text is centred vertically; the horizontal alignment is set per cell below.
            format.LineAlignment = StringAlignment.Center
            For Each lvitem As ListViewItem In lvList.Items
                sngColumnWidth = 0
                sngCellX = 0
                '각 컬럼 Print
                For intColumnCount As Integer = 0 To lvList.Columns.Count - 1
                    sngColumnWidth = lvList.Columns(intColumnCount).Width * sngWidthRatio '열의 넓이
                    ' Each item needs a subitem for every column; a shorter item raises an
                    ' exception that is reported, and the rows after it are not printed.
                    strFormat = (lvitem.SubItems(intColumnCount).Text) '각Row컬럼에 찍을 String
                    ' One brush is reused and recoloured, so each cell prints in its subitem's
                    ' fore colour.
                    brush.Color = lvitem.SubItems(intColumnCount).ForeColor

                    ' The first column takes the caller's alignment and ignores the list view's
                    ' setting; other columns map Left, Center and Right to Near, Center and Far.
                    If intColumnCount = 0 Then
                        format.Alignment = strFirstColumnAgin
                    Else
                        Select Case lvList.Columns(intColumnCount).TextAlign
                            Case HorizontalAlignment.Center
                                format.Alignment = Drawing.StringAlignment.Center
                            Case HorizontalAlignment.Left
                                format.Alignment = Drawing.StringAlignment.Near
                            Case HorizontalAlignment.Right
                                format.Alignment = Drawing.StringAlignment.Far
                            Case Else
                                format.Alignment = Drawing.StringAlignment.Center
                        End Select
                    End If

                    If sngColumnWidth > 0 Then
                        ' Row n of the list prints at sngStartY + (n + 1) × row height, one row
                        ' below the header.
                        rctCell = New RectangleF(sngStartX + sngCellX, sngStartY + (lvitem.Index + 1) * sngRowHigh, sngColumnWidth, sngRowHigh)
                        ' Same width test as the header, but the body sizes are 8, 6 and 5 pt,
                        ' plus sngFontSizePlus.
                        If sngColumnWidth > (System.Text.Encoding.Default.GetByteCount(strFormat) * 1.7) And sngRowHigh >= 5 Then
                            fnDrawString(ev.Graphics, strFormat, New System.Drawing.Font("돋움체", 8 + sngFontSizePlus, FontStyle.Regular, GraphicsUnit.Point), brush, rctCell, format)
                        ElseIf sngColumnWidth > (System.Text.Encoding.Default.GetByteCount(strFormat) * 1.2) Then
                            fnDrawString(ev.Graphics, strFormat, New System.Drawing.Font("돋움체", 6 + sngFontSizePlus, FontStyle.Regular, GraphicsUnit.Point), brush, rctCell, format)
                        Else
                            fnDrawString(ev.Graphics, strFormat, New System.Drawing.Font("돋움체", 5 + sngFontSizePlus, FontStyle.Regular, GraphicsUnit.Point), brush, rctCell, format)
                        End If
                        sngCellX = sngCellX + sngColumnWidth
                    End If
                Next

            Next
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintTable", ex)
        End Try

    End Sub

    '------------------------------------------------------------------
    'Sub 명  : fnPrintString
    'Sub 내용: 한줄 문자 출력
    'Parameter자료형 : System.Drawing.Printing.PrintPageEventArgs
    'Parameter내용    : 이벤트인자
    'Parameter자료형 : String
    'Parameter내용    : 출력문자열
    'Parameter자료형 : enStringFont
    'Parameter내용    : 폰트종류
    'Parameter자료형 : Brush
    'Parameter내용    : 폰트색
    'Parameter자료형 : Single
    'Parameter내용    : 출력좌표
    'Parameter자료형 : Single
    'Parameter내용    : 출력좌표
    'Parameter자료형 : enStringAlign
    'Parameter내용    : 출력위치
    '------------------------------------------------------------------
    Public Sub fnPrintString(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal strText As String, _
                       ByVal enFont As DF_PRINT.enStringFont, ByVal clTextColor As Brush, _
                       ByVal sngPoxX As Single, ByVal sngPoxY As Single, ByVal enAlign As DF_PRINT.enStringAlign)
        ' A new format per call, so the shared formats are never changed by the alignment chosen
        ' here.
        Dim strTmp As New StringFormat
        Try

            Dim fntPrint As Font
            Select Case enFont
                Case enStringFont.Contents
                    fntPrint = fnt_Contents
                Case enStringFont.Header
                    fntPrint = fnt_Header
                Case enStringFont.Title
                    fntPrint = fnt_Title
                Case enStringFont.ContentsSmall
                    fntPrint = fnt_ContentsSmall
                Case Else
                    fntPrint = fnt_Contents
            End Select

            ' The vertical part of enAlign; an unknown value centres vertically.
            Select Case enAlign
                Case enStringAlign.BottomLeft, enStringAlign.BottomMid, enStringAlign.BottomRight
                    strTmp.LineAlignment = StringAlignment.Far
                Case enStringAlign.MiddleLeft, enStringAlign.MiddleMid, enStringAlign.MiddleRight
                    strTmp.LineAlignment = StringAlignment.Center
                Case enStringAlign.TopLeft, enStringAlign.TopMid, enStringAlign.TopRight
                    strTmp.LineAlignment = StringAlignment.Near
                Case Else
                    strTmp.LineAlignment = StringAlignment.Center
            End Select

            ' The horizontal part of enAlign; an unknown value keeps the StringFormat default,
            ' Near.
            Select Case enAlign
                Case enStringAlign.TopLeft, enStringAlign.MiddleLeft, enStringAlign.BottomLeft
                    strTmp.Alignment = StringAlignment.Near
                Case enStringAlign.TopMid, enStringAlign.MiddleMid, enStringAlign.BottomMid
                    strTmp.Alignment = StringAlignment.Center
                Case enStringAlign.TopRight, enStringAlign.MiddleRight, enStringAlign.BottomRight
                    strTmp.Alignment = StringAlignment.Far
            End Select

            ' Drawn at a point, so the alignment places the text around (sngPoxX, sngPoxY); for
            ' example, BottomRight puts the text's lower right corner at that point.
            fnDrawString(ev.Graphics, strText, fntPrint, clTextColor, sngPoxX, sngPoxY, strTmp)
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintString", ex)
        End Try

    End Sub

    '------------------------------------------------------------------
    'Sub 명  : fnPrintStringWithOutLine
    'Sub 내용: 테두리가 있는 한줄 문자 출력
    'Parameter자료형 : System.Drawing.Printing.PrintPageEventArgs
    'Parameter내용    : 이벤트인자
    'Parameter자료형 : String
    'Parameter내용    : 출력문자열
    'Parameter자료형 : enStringFont
    'Parameter내용    : 폰트종류
    'Parameter자료형 : Brush
    'Parameter내용    : 폰트색
    'Parameter자료형 : Single
    'Parameter내용    : 출력좌표
    'Parameter자료형 : Single
    'Parameter내용    : 출력좌표
    'Parameter자료형 : Single
    'Parameter내용    : 출력넓이
    'Parameter자료형 : Single
    'Parameter내용    : 출력높이
    'Parameter자료형 : enStringAlign
    'Parameter내용    : 출력위치
    '------------------------------------------------------------------
    Public Sub fnPrintStringWithOutLine(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, _
                                        ByVal strText As String, _
                                        ByVal enFont As DF_PRINT.enStringFont, _
                                        ByVal clTextColor As Brush, _
                                        ByVal sngPoxX As Single, _
                                        ByVal sngPoxY As Single, _
                                        ByVal sngWidth As Single, _
                                        ByVal sngHeight As Single, _
                                        ByVal enAlign As DF_PRINT.enStringAlign)
        ' Chooses font and alignment the same way as fnPrintString, but lays the text inside a box
        ' and outlines the box.
        Dim strTmp As New StringFormat
        Try

            Dim fntPrint As Font
            Select Case enFont
                Case enStringFont.Contents
                    fntPrint = fnt_Contents
                Case enStringFont.Header
                    fntPrint = fnt_Header
                Case enStringFont.Title
                    fntPrint = fnt_Title
                Case enStringFont.ContentsSmall
                    fntPrint = fnt_ContentsSmall
                Case Else
                    fntPrint = fnt_Contents
            End Select

            Select Case enAlign
                Case enStringAlign.BottomLeft, enStringAlign.BottomMid, enStringAlign.BottomRight
                    strTmp.LineAlignment = StringAlignment.Far
                Case enStringAlign.MiddleLeft, enStringAlign.MiddleMid, enStringAlign.MiddleRight
                    strTmp.LineAlignment = StringAlignment.Center
                Case enStringAlign.TopLeft, enStringAlign.TopMid, enStringAlign.TopRight
                    strTmp.LineAlignment = StringAlignment.Near
                Case Else
                    strTmp.LineAlignment = StringAlignment.Center
            End Select

            Select Case enAlign
                Case enStringAlign.TopLeft, enStringAlign.MiddleLeft, enStringAlign.BottomLeft
                    strTmp.Alignment = StringAlignment.Near
                Case enStringAlign.TopMid, enStringAlign.MiddleMid, enStringAlign.BottomMid
                    strTmp.Alignment = StringAlignment.Center
                Case enStringAlign.TopRight, enStringAlign.MiddleRight, enStringAlign.BottomRight
                    strTmp.Alignment = StringAlignment.Far
            End Select
            ' The border starts 0.2 mm above the box and is 0.1 mm taller than it, so its bottom
            ' edge sits 0.1 mm above the box bottom.
            ev.Graphics.DrawRectangle(pen_Line, sngPoxX, sngPoxY - 0.2F, sngWidth, sngHeight + 0.1F)
            ' Rectangle holds Integers, so the text box is rounded to whole millimetres while the
            ' border keeps the exact values.
            fnDrawString(ev.Graphics, strText, fntPrint, clTextColor, New Rectangle(sngPoxX, sngPoxY, sngWidth, sngHeight), strTmp)
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintString", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a framed bar chart of four bars read from rows 1 to 4 of dtTable: column 0 gives the
    ''' label and column 1 the level.
    ''' </summary>
    Private Sub fnPrintLevelGraph(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal dtTable As DataTable _
                                   , ByVal intStartX As Single, ByVal intStartY As Single, ByVal sngWidth As Single _
                                   , ByVal sngHigh As Single)
        ' Baseline 10 mm above the frame's bottom, leaving room for labels; it is inset 10 mm from
        ' each side.
        Dim intLineY As Single = intStartY + sngHigh - 10
        Dim intGapX As Single = 15
        Dim intGapY As Single = 6
        Try
            ev.Graphics.DrawRectangle(pen_Line, intStartX, intStartY, sngWidth, sngHigh)
            ev.Graphics.DrawLine(pen_Line, intStartX + 10, intLineY, intStartX + sngWidth - 10, intLineY)

            Dim intInputData As Single = 0.0
            Dim intInputNum As Integer = 0
            Dim strInputName As String = ""

            ' Row 0 is skipped; a table with fewer than 5 rows stops at the missing row with a
            ' reported error, leaving the bars drawn so far.
            For intCount As Integer = 0 To 3
                strInputName = dtTable.Rows(intCount + 1).Item(0).ToString
                ' Level minus one becomes the bar height in 6 mm steps, so level 3 gives a 12 mm
                ' bar and level 1 an empty bar.
                intInputNum = CDbl(dtTable.Rows(intCount + 1).Item(1).ToString) - 1
                ' Bars are 3 mm wide, 15 mm apart, the first 15 mm from the frame's left edge, and
                ' grow upward from the baseline.
                ev.Graphics.FillRectangle(Brushes.Black, intStartX + 15 + intGapX * intCount, intLineY - (intInputNum * intGapY), 3, intInputNum * intGapY)
                ' The label is centred 5 mm below the baseline, 1 mm right of the bar's left edge.
                fnDrawString(ev.Graphics, strInputName, fnt_Contents, Brushes.Black, intStartX + 15 + intGapX * intCount + 1, intLineY + 5, strCenter)
            Next
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintLevelGraph", ex)
        End Try
    End Sub


    '------------------------------------------------------------------
    'Sub 명  : fnPrintCutLine()
    'Sub 내용: 방향에 따라 절취선을 그려준다.
    'Parameter자료형 : System.Drawing.Printing.PrintPageEventArgs
    'Parameter내용    : 이벤트인자
    'Parameter자료형 : sngStartX
    'Parameter내용    : 절취선 시작좌표
    'Parameter자료형 : sngStartY
    'Parameter내용    : 절취선 시작좌표
    'Parameter자료형 : sngLong
    'Parameter내용    : 절취선 길이
    'Parameter자료형 : boolean
    'Parameter내용    : 상하 True  좌우 False
    '------------------------------------------------------------------
    Public Sub fnPrintCutLine(ByVal ev As System.Drawing.Printing.PrintPageEventArgs _
                            , ByVal sngStartX As Single, ByVal sngStartY As Single _
                            , ByVal sngLong As Single, ByVal isUpDown As Boolean)
        ' Leaves a 12 mm gap at the middle of the line for the label; for example, sngLong 100
        ' draws dots from 0 to 44 and from 56 to 100.
        Try
            If isUpDown Then
                ev.Graphics.DrawLine(pen_Dot, sngStartX, sngStartY, sngStartX, sngStartY + ((sngLong / 2) - 6))
                ev.Graphics.DrawLine(pen_Dot, sngStartX, sngStartY + ((sngLong / 2) + 6), sngStartX, sngStartY + sngLong)
                ' The label box is 4 mm wide and 12 mm tall, centred on the vertical line and
                ' filling the gap.
                fnDrawString(ev.Graphics, "절취선", fnt_Contents, Brushes.Black, New Rectangle(CType(sngStartX - 2, Single), CType(sngStartY + ((sngLong / 2) - 6), Single), 4, 12), strCenter)
            Else
                ev.Graphics.DrawLine(pen_Dot, sngStartX, sngStartY, sngStartX + ((sngLong / 2) - 6), sngStartY)
                ev.Graphics.DrawLine(pen_Dot, sngStartX + ((sngLong / 2) + 6), sngStartY, sngStartX + sngLong, sngStartY)
                ' Without a format the label sits at the top left of a 12 × 4 mm box starting 1.5
                ' mm above the line; as with any Rectangle, the values are rounded to whole
                ' millimetres.
                fnDrawString(ev.Graphics, "절취선", fnt_Contents, Brushes.Black, New Rectangle(CType(sngStartX + ((sngLong / 2) - 6), Single), sngStartY - 1.5, 12, 4))
            End If

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintTable", ex)
        End Try

    End Sub

    '------------------------------------------------------------------
    'Sub 명  : fnPrintAgreeTable
    'Sub 내용: 결재란 출력
    'Parameter자료형 : System.Drawing.Printing.PrintPageEventArgs
    'Parameter내용    : 이벤트인자
    'Parameter자료형 : Single
    'Parameter내용    : 표출력 시작좌표
    'Parameter자료형 : Single
    'Parameter내용    : 표출력 시작좌표
    'Parameter자료형 : Array(String)
    'Parameter내용    : 콜럼명
    '----------------------------------------------------------------
    Public Sub fnPrintAgreeTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs _
                                    , ByVal sngStartX As Single, ByVal sngStartY As Single _
                                    , ByVal ParamArray strHeader() As String)
        ' Boxes are laid out leftward from sngStartX, so the last header ends exactly at
        ' sngStartX. Calling with no headers draws nothing.
        Try
            Dim intColCount As Integer
            Dim sngWidth As Single
            Dim rctHead As RectangleF
            Dim intHeaderCount As Integer
            Dim columnHeader As String
            sngWidth = 15
            With ev.Graphics
                intColCount = strHeader.Length
                intHeaderCount = 0
                For Each columnHeader In strHeader
                    ' For example, with three headers the boxes start at sngStartX − 45, −30 and
                    ' −15.
                    rctHead = New RectangleF(sngStartX - ((intColCount - intHeaderCount) * sngWidth), _
                                             sngStartY, _
                                             sngWidth, 6)
                    fnDrawString(ev.Graphics, columnHeader, New Font("돋움체", 8, FontStyle.Regular, GraphicsUnit.Point), Brushes.Black, rctHead, strCenter)

                    .DrawRectangle(New Pen(Color.Black, 0.1), rctHead.X, rctHead.Y, rctHead.Width, rctHead.Height)
                    ' Below each 6 mm header box is an empty 15 × 15 mm box.
                    .DrawRectangle(New Pen(Color.Black, 0.1), rctHead.X, rctHead.Y + 6, rctHead.Width, sngWidth)

                    intHeaderCount += 1
                Next columnHeader
            End With
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("fnPrintAgreeTable", ex)
        End Try
    End Sub

#End Region


#Region "Get Function"

    ''' <summary>
    ''' Each getter returns the shared object itself, so a caller that changes it also changes later
    ''' drawing by this instance.
    ''' </summary>
    Public Function fnGetPan_Hearder() As System.Drawing.Pen
        Return pen_Header
    End Function
    Public Function fnGetPan_Dot() As System.Drawing.Pen
        Return pen_Dot
    End Function
    Public Function fnGetPan_Line() As System.Drawing.Pen
        Return pen_Line
    End Function

    Public Function fnGetfnt_Title() As System.Drawing.Font
        Return fnt_Title
    End Function
    Public Function fnGetfnt_Header() As System.Drawing.Font
        Return fnt_Header
    End Function
    Public Function fnGetfnt_Contents() As System.Drawing.Font
        Return fnt_Contents
    End Function
#End Region


End Class

''' <summary>
''' The print classes draw their text through fnDrawString, in the page unit they set (millimetres).
''' Mono's libgdiplus lays text out at the raw page coordinates as if they were device units while it
''' clips to the converted rectangle, so with a millimetre page unit text in a rectangle vanishes and
''' text at a point lands near the corner (mono/libgdiplus#554). On Mono the text is drawn here in
''' device units instead: points on the print surface (whose visible bounds read empty), pixels on a
''' preview bitmap. Elsewhere this is Graphics.DrawString.
''' </summary>
Public Module DF_PRINT_TEXT
    ''' <summary>
    ''' Checked once; the Mono.Runtime type is present only when running on Mono.
    ''' </summary>
    Private ReadOnly isMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    Public Sub fnDrawString(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single)
        fnDrawString(g, s, font, brush, New RectangleF(x, y, 0, 0), Nothing)
    End Sub

    Public Sub fnDrawString(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single, ByVal format As StringFormat)
        fnDrawString(g, s, font, brush, New RectangleF(x, y, 0, 0), format)
    End Sub

    Public Sub fnDrawString(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal rect As RectangleF)
        fnDrawString(g, s, font, brush, rect, Nothing)
    End Sub

    ''' <summary>
    ''' Any point-based call passes a zero-size rectangle, which DrawText turns back into drawing at
    ''' a point.
    ''' </summary>
    Public Sub fnDrawString(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal rect As RectangleF, ByVal format As StringFormat)
        Dim perInch As Single = 0
        ' Inches per page unit; Pixel, Display and World stay 0 and are drawn without conversion.
        Select Case g.PageUnit
            Case GraphicsUnit.Millimeter : perInch = 25.4F
            Case GraphicsUnit.Point : perInch = 72
            Case GraphicsUnit.Inch : perInch = 1
            Case GraphicsUnit.Document : perInch = 300
        End Select
        ' The default format aligns to the top left.
        If format Is Nothing Then format = New StringFormat
        If Not isMono OrElse perInch = 0 Then
            DrawText(g, s, font, brush, rect, format)
            Return
        End If
        Dim unit As GraphicsUnit = g.PageUnit
        Dim pageScale As Single = g.PageScale
        Dim k As Single
        ' A print surface reports empty visible bounds, so it is drawn in points; a preview bitmap
        ' is drawn in pixels at its DPI.
        If g.VisibleClipBounds.IsEmpty Then
            g.PageUnit = GraphicsUnit.Point
            ' For millimetres at scale 1, k = 72 / 25.4 ≈ 2.835, so x = 10 mm becomes about 28.35
            ' pt.
            k = 72 / perInch * pageScale
        Else
            g.PageUnit = GraphicsUnit.Pixel
            ' For a 96 DPI bitmap in millimetres, k = 96 / 25.4 ≈ 3.78 pixels per millimetre.
            k = g.DpiX / perInch * pageScale
        End If
        ' The old scale is already part of k, so it is reset to 1 to avoid applying it twice.
        g.PageScale = 1
        ' Only the position and size are scaled; fonts are sized in points, and a zero-size
        ' rectangle stays zero so the point path is kept.
        DrawText(g, s, font, brush, New RectangleF(rect.X * k, rect.Y * k, rect.Width * k, rect.Height * k), format)
        ' Restores the caller's unit and scale so later lines and rectangles keep millimetre
        ' coordinates.
        g.PageUnit = unit
        g.PageScale = pageScale
    End Sub

    Private Sub DrawText(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal rect As RectangleF, ByVal format As StringFormat)
        ' Only a rectangle with both width and height zero is drawn at a point; one with a single
        ' zero side uses the rectangle overload.
        If rect.Width = 0 AndAlso rect.Height = 0 Then
            g.DrawString(s, font, brush, rect.X, rect.Y, format)
        Else
            g.DrawString(s, font, brush, rect, format)
        End If
    End Sub
End Module
