' Draws bar and line charts with GDI+, either onto an off-screen bitmap that is then shown as a
' Panel's background image, or straight onto a print page's Graphics. The caller fills the data
' through properties: a two-dimensional Single array indexed (item, series), a header per item, a
' legend name per series, and the two counts that bound every loop. The caller then calls Draw,
' which picks a routine by chart type and printing mode. Each routine runs the same stages in
' order: sizing, legend, optional background, axis scaling through sbGetChartMaxMinValue,
' gridlines, then bars or lines with labels, and finally the axes. The constructor that is used
' fixes the mode, the units, the gaps and the pen widths for the object's lifetime.
Option Explicit On 

Imports System.Web
Imports System.Web.HttpServerUtility
Imports System.Drawing.Printing

Imports ValreTra.NDataframe

''' <summary>
''' Every draw routine reads the shared fields below, so a property change takes effect on the next
''' Draw rather than at once; there is no per-call state apart from local variables.
''' </summary>
Public Class DF_CHART

    ' 바깥영역을 조정할 패널
    Private picPanel As Panel

    ' Chart를 그릴 영역
    Private mb As Bitmap = Nothing
    ''' <summary>
    ''' On screen this draws into the bitmap created in the panel constructor. In print mode it is
    ''' the page's own Graphics, with millimetre units and a clip rectangle, and the bitmap stays
    ''' Nothing.
    ''' </summary>
    Private g As Graphics = Nothing

    ' 인쇄용일때 출력 영역
    Private intStartX As Integer = 0
    ''' <summary>
    ''' Used only by Draw_Print, which translates the Graphics by this offset before drawing and
    ''' translates back afterwards, so chart coordinates start at 0,0 inside the print rectangle.
    ''' </summary>
    Private intStartY As Integer = 0

    ' 인쇄용 속성
    Private blnPrintingModeTF As Boolean = False

    ' 전체 차트 영역
    Private intBoardWidth As Integer = 0
    ''' <summary>
    ''' Set only by the constructors: the panel's pixel size at construction, or the print
    ''' rectangle's size in millimetres. Resizing the panel later does not change them.
    ''' </summary>
    Private intBoardHeight As Integer = 0

    ' 차트 테두리 패딩 설정
    Private intBoardPadding As Integer = 10

    ' 차트 값 배열
    Private intXAxisValue(,) As Single
    ''' <summary>
    ''' Indexed (item, series). The first index runs to intXAxisItemCount - 1 and the second to
    ''' intXAxisItemGraphCount - 1, so the array must be at least that large. Otherwise the draw
    ''' stage that reads it throws, and its Try block reports the error.
    ''' </summary>
    Private strXAxisColumn() As String
    ''' <summary>
    ''' One label per item, drawn under each bar group or line point. strXAxisColumn holds one
    ''' legend label per series.
    ''' </summary>
    Private strXAxisHeader() As String

    ' X Axis 이름
    Private strXAxisName As String = ""
    ''' <summary>
    ''' The counts are never derived from the arrays. They alone bound every drawing and scaling
    ''' loop, so they must match the data that is set.
    ''' </summary>
    Private intXAxisItemCount As Integer = 0
    Private intXAxisItemGraphCount As Integer = 0

    ' Y Axis 이름
    Private strYAxisName As String = ""

    ' Y Axis Min, Max 값
    Private intYAxisMinValue As Integer = 0
    ''' <summary>
    ''' Recomputed by sbGetChartMaxMinValue on every draw. Bar heights and line points are scaled
    ''' against the maximum, which is rounded up before use.
    ''' </summary>
    Private intYAxisMaxValue As Integer = 0

    ' 강제 Y Axis Min, Max 지정 값
    Private intYAxisSetMinValue As Integer = 0
    ''' <summary>
    ''' A forced maximum only ever raises the computed maximum, and a forced minimum only ever
    ''' lowers the computed minimum; neither narrows the range.
    ''' </summary>
    Private intYAxisSetMaxValue As Integer = 0

    ' Y Axis 선 개수
    Private intYAxisLineCount As Integer = 0

    ' Y AXIS 선 점선 표시 유무
    Private blnYAxisLineDotTF As Boolean = True

    ' Y AXIS 수치 표시 유무
    Private blnYAxisValueViewTF As Boolean = True

    ' Chart 형식
    Public Enum enChartType
        Bar
        Line
    End Enum
    ''' <summary>
    ''' Draw reads this to choose between the bar and line routines; the default is Bar.
    ''' </summary>
    Private intChartType As enChartType = enChartType.Bar

    ' Chart 값 표시 유무
    Private blnChartValueTF As Boolean = True

    ' Chart 값 표시 유무(마이너스값 표시여부)
    Private blnChartValueMinusValidTF As Boolean = True

    ' Chart 값 표시 유무(마이너스값일 경우 표시내용)
    Private strChartValueMinusText As String = ""

    ' Chart 라인 표시 유무(시작)
    Private blnChartLineTF As Boolean = False

    ' Chart 영역 수직선 표시 유무(기본 True)
    Private blnChartVerticalLineTF As Boolean = True

    ' Chart 범례 표시 유무(기본 True)
    Private blnRemarkTF As Boolean = True

    ' Chart Background 그리기 표시 유무
    Private blnChartBackground As Boolean = False

    ' Chart Line, Point 표시 유무
    Private blnChartLineTopCheckTF As Boolean = False

    ' Chart Clear 표시 유무
    Private blnChartClearTF As Boolean = False

    ' Chart 이전크기
    Private intOldWidth As Integer = 0
    ''' <summary>
    ''' Both start at 0, so the first screen draw always differs from the board size and clears the
    ''' bitmap to white before painting.
    ''' </summary>
    Private intOldHeight As Integer = 0

    ' Chart 준비유무
    Private blnChartReadyTF As Boolean = False

    ' 바 차트를 위한 색상 테이블
    Private lgbBar(5) As System.Drawing.Drawing2D.LinearGradientBrush
    ''' <summary>
    ''' Row = series colour slot (six slots). Column 0 is the border and point-marker colour, and
    ''' columns 1 and 2 are the gradient's start and end colours; column 1 is also the line-series
    ''' colour. Series indexes wrap with Mod 6, so series 6 reuses slot 0's colours.
    ''' </summary>
    Private colGradient(5, 2) As Color

    ' Line 차트를 위한 펜
    Private penChartLine As Pen _
    = New Pen(Color.FromArgb(84, 172, 255), 1.0F)
    ''' <summary>
    ''' Shared by the border lines, gridlines and vertical separators. The gridline loops switch it
    ''' to Dash and always restore Solid in the same pass, so the other lines drawn with it stay
    ''' solid.
    ''' </summary>
    Private penChartSubLine As Pen _
    = New Pen(Color.FromArgb(207, 232, 255), 0.5F)
    ''' <summary>
    ''' White at alpha 150, so the thin stripe drawn on each screen bar lightens the bar rather than
    ''' covering it. Draw_Print does not use it.
    ''' </summary>
    Private penBarHighLight As Pen _
    = New Pen(Color.FromArgb(150, 255, 255, 255), 0.1F)

    ' 폰트
    Private fntNormal As Font = New Font("굴림", 9.0F)
    Private fntSmall As Font = New Font("굴림", 8.0F)

    ' 텍스트 정렬모드 상수
    Private ALIGN_CENTER As New StringFormat
    ''' <summary>
    ''' Alignment is measured from the x coordinate passed to DrawString. ALIGN_RIGHT makes the text
    ''' end at that x, which puts the Y-axis values to the left of the axis at BAR_START_GAP.
    ''' ALIGN_CENTER centres labels over bars and points.
    ''' </summary>
    Private ALIGN_LEFT As New StringFormat
    Private ALIGN_RIGHT As New StringFormat

    ' Bar 차트를 위한 상수
    Private BAR_GAP As Integer = 5
    ''' <summary>
    ''' BAR_START_GAP is both the absolute x of the drawn Y axis and the extra left offset of the
    ''' first bar. It is 60 until the print constructor or fnSetYAxisValueViewTF changes it. BAR_GAP
    ''' is the space after every bar, including the last one in a group.
    ''' </summary>
    Private BAR_START_GAP As Integer = 60
    ''' <summary>
    ''' Screen mode: the bitmap is sized to the panel once, here, and ImageLayout.None shows it at
    ''' its pixel size from the top-left corner, so it is neither stretched nor tiled.
    ''' </summary>
    Public Sub New(ByVal InPicPanel As Panel)
        ' Panel 지정 생성자
        picPanel = InPicPanel

        ' Background 설정
        picPanel.BackgroundImageLayout = ImageLayout.None

        ' Bitmap 및 Graphics 생성
        mb = New Bitmap(picPanel.Width, picPanel.Height)
        g = Graphics.FromImage(mb)

        ' HighQuality turns on antialiasing for the lines and rectangle edges drawn later.
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        ' These sizes drive every layout calculation, so a panel resized later is drawn at its old
        ' size until a new DF_CHART is created.
        intBoardWidth = picPanel.Width
        intBoardHeight = picPanel.Height

        ' 색상 초기화
        Call InitColorTable()

        ' Stays False until a draw routine finishes; fnGetChartReadyTF exposes it.
        blnChartReadyTF = False
    End Sub

    ''' <summary>
    ''' Print mode: picPanel and the bitmap stay Nothing, so sbSavePanelImage does nothing. All
    ''' positions, including InX, InY, InWidth and InHeight, are in millimetres because of the
    ''' PageUnit set below.
    ''' </summary>
    Public Sub New(ByVal InPicEv As PrintPageEventArgs, _
                   ByVal InX As Integer, ByVal InY As Integer, _
                   ByVal InWidth As Integer, ByVal InHeight As Integer)
        ' 프린팅 지정 생성자
        g = InPicEv.Graphics

        ' 단위 및 출력 영역 지정
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        g.PageUnit = GraphicsUnit.Millimeter
        ' The clip is set in page coordinates before any translation, so drawing outside the given
        ' rectangle of the page is discarded even after Draw_Print moves the origin.
        g.SetClip(New Rectangle(InX, InY, InWidth, InHeight), _
                    Drawing2D.CombineMode.Replace)

        intStartX = InX
        intStartY = InY
        intBoardWidth = InWidth
        intBoardHeight = InHeight

        ' The gaps are rescaled to millimetres: 1 mm between bars and 15 mm before the first bar.
        BAR_GAP = 1
        BAR_START_GAP = 15

        ' 색상 초기화
        Call InitColorTable()

        ' At millimetre units, the screen widths of 1 and 0.5 would be very thick lines, so both
        ' shared pens are thinned to 0.1 mm.
        penChartLine.Width = 0.1F
        penChartSubLine.Width = 0.1F

        ' Draw and fnSetYAxisValueViewTF read this flag to choose the print routine and the print
        ' gap sizes.
        blnPrintingModeTF = True

        blnChartReadyTF = False
    End Sub

    ''' <summary>
    ''' Fills the six colour slots and gives every brush slot an initial brush. The draw routines
    ''' dispose a slot's brush before replacing it, so each slot must already hold an object. The
    ''' initial 20-unit gradient span is always replaced before a bar or legend box is filled.
    ''' </summary>
    Private Sub InitColorTable()
        colGradient(0, 0) = Color.FromArgb(192, 30, 16)
        colGradient(0, 1) = Color.FromArgb(238, 86, 72)
        colGradient(0, 2) = Color.FromArgb(216, 60, 45)

        colGradient(1, 0) = Color.FromArgb(192, 138, 16)
        colGradient(1, 1) = Color.FromArgb(238, 188, 72)
        colGradient(1, 2) = Color.FromArgb(216, 165, 45)

        colGradient(2, 0) = Color.FromArgb(23, 186, 123)
        colGradient(2, 1) = Color.FromArgb(79, 232, 173)
        colGradient(2, 2) = Color.FromArgb(52, 210, 149)

        colGradient(3, 0) = Color.FromArgb(22, 107, 187)
        colGradient(3, 1) = Color.FromArgb(78, 158, 233)
        colGradient(3, 2) = Color.FromArgb(52, 134, 211)

        colGradient(4, 0) = Color.FromArgb(192, 16, 128)
        colGradient(4, 1) = Color.FromArgb(238, 72, 176)
        colGradient(4, 2) = Color.FromArgb(216, 45, 153)

        colGradient(5, 0) = Color.FromArgb(127, 16, 192)
        colGradient(5, 1) = Color.FromArgb(178, 72, 238)
        colGradient(5, 2) = Color.FromArgb(153, 45, 216)

        '색상 배열 지정
        Dim i As Integer
        ' Slot i uses gradient columns 1 and 2; column 0 is kept for borders.
        For i = 0 To 5
            lgbBar(i) = New _
            System.Drawing.Drawing2D.LinearGradientBrush( _
            New Point(0, 0), New Point(20, 0), _
            colGradient(i, 1), colGradient(i, 2))
        Next

        ' 정렬 지정
        ALIGN_CENTER.Alignment = StringAlignment.Center
        ' Set once here. The three StringFormat objects are reused by every DrawString call.
        ALIGN_LEFT.Alignment = StringAlignment.Near
        ALIGN_RIGHT.Alignment = StringAlignment.Far
    End Sub

    ' 차트 형식
    Public Property fnSetChartType() As enChartType
        Get
            Return intChartType
        End Get
        Set(ByVal InValue As enChartType)
            intChartType = InValue
        End Set
    End Property

    ' 차트 테두리 사이즈 수정
    Public Property fnSetBoardBorder() As Integer
        Get
            Return intBoardPadding
        End Get
        Set(ByVal InVaule As Integer)
            blnChartClearTF = True
            ' Only an upper limit of 20 is enforced; any smaller value, including 0 or a negative
            ' one, is kept. Screen layout uses padding * 2 for the left and right margins.
            intBoardPadding = InVaule

            ' 테두리 최대값 제한
            If intBoardPadding > 20 Then intBoardPadding = 20
        End Set
    End Property

    ' Y축 수치 표시여부
    Public Property fnSetYAxisValueViewTF() As Boolean
        Get
            Return blnYAxisValueViewTF
        End Get
        Set(ByVal InValue As Boolean)
            ' This setter also moves the Y axis: 50 px on screen or 15 mm in print when values are
            ' shown, and 5 when they are hidden. Unlike most setters, it does not raise the clear
            ' flag.
            blnYAxisValueViewTF = InValue
            If blnYAxisValueViewTF Then
                If blnPrintingModeTF Then
                    BAR_START_GAP = 15
                Else
                    BAR_START_GAP = 50
                End If
            Else
                BAR_START_GAP = 5
            End If
        End Set
    End Property

    ' 차트 값 표시 유무
    Public Property fnSetChartValueTF() As Boolean
        Get
            Return blnChartValueTF
        End Get
        Set(ByVal InValue As Boolean)
            blnChartClearTF = True
            blnChartValueTF = InValue
        End Set
    End Property
    ' 차트 포인트 및 라인 표시 유무
    Public Property fnSetChartLineTopCheckTF() As Boolean
        Get
            Return blnChartLineTopCheckTF
        End Get
        Set(ByVal InValue As Boolean)
            ' Read only by the line routine, where it adds an 8-unit square marker at each point.
            ' It does not raise the clear flag.
            blnChartLineTopCheckTF = InValue
        End Set
    End Property
    ' 차트 값 표시 유무 (마이너스값 체크)
    Public Property fnSetChartValueMinusValidTF() As Boolean
        Get
            Return blnChartValueMinusValidTF
        End Get
        Set(ByVal InValue As Boolean)
            blnChartClearTF = True
            blnChartValueMinusValidTF = InValue
        End Set
    End Property
    ' 차트 값 표시 내용 (마이너스값일 경우)
    Public Property fnSetChartValueMinusText() As String
        Get
            Return strChartValueMinusText
        End Get
        Set(ByVal InValue As String)
            blnChartClearTF = True
            strChartValueMinusText = InValue
        End Set
    End Property

    ' 차트 라인 표시 유무
    Public Property fnSetChartLineTF() As Boolean
        Get
            Return blnChartLineTF
        End Get
        Set(ByVal InValue As Boolean)
            blnChartClearTF = True
            blnChartLineTF = InValue
        End Set
    End Property
    ' 차트 영역 수직선 표시 유무
    Public Property fnSetChartVerticalLineTF() As Boolean
        Get
            Return blnChartVerticalLineTF
        End Get
        Set(ByVal InValue As Boolean)
            blnChartClearTF = True
            blnChartVerticalLineTF = InValue
        End Set
    End Property
    ' 차트 범례 표시 유무
    Public Property fnSetRemarkTF() As Boolean
        Get
            Return blnRemarkTF
        End Get
        Set(ByVal InValue As Boolean)
            blnChartClearTF = True
            blnRemarkTF = InValue
        End Set
    End Property

    ' Y축 Line 개수
    Public Property fnSetYAxisLineCount() As Integer
        Get
            Return intYAxisLineCount
        End Get
        Set(ByVal InValue As Integer)
            blnChartClearTF = True
            intYAxisLineCount = InValue
            ' Capped at 10. Zero or a negative value skips the gridline loop entirely, leaving
            ' only the top border line and the axes.
            If intYAxisLineCount > 10 Then intYAxisLineCount = 10
        End Set
    End Property

    ' Y축 Line 점선
    Public Property fnSetYAxisLineDotTF() As Boolean
        Get
            Return blnYAxisLineDotTF
        End Get
        Set(ByVal InValue As Boolean)
            ' Read inside the gridline loop to choose between Dash and Solid for each gridline. It
            ' does not raise the clear flag.
            blnYAxisLineDotTF = InValue
        End Set
    End Property

    ' 차트 배경 표시 유무
    Public Property fnSetChartBackground() As Boolean
        Get
            Return blnChartBackground
        End Get
        Set(ByVal InValue As Boolean)
            blnChartClearTF = True
            blnChartBackground = InValue
        End Set
    End Property

    ' 차트 준비 유무
    Public ReadOnly Property fnGetChartReadyTF() As Boolean
        Get
            ' Becomes True when the first draw routine finishes, even if some of its stages
            ' reported errors, and nothing in this class sets it back to False.
            Return blnChartReadyTF
        End Get
    End Property

    ' X축 이름
    Public Property fnSetXAxisName() As String
        Get
            Return strXAxisName
        End Get
        Set(ByVal InValue As String)
            blnChartClearTF = True
            strXAxisName = InValue
        End Set
    End Property

    ' Y축 이름
    Public Property fnSetYAxisName() As String
        Get
            Return strYAxisName
        End Get
        Set(ByVal InValue As String)
            blnChartClearTF = True
            strYAxisName = InValue
        End Set
    End Property

    ' X축 Value 배열
    Public Property fnSetXAxisValues() As Single(,)
        Get
            Return intXAxisValue
        End Get
        Set(ByVal InValue As Single(,))
            blnChartClearTF = True
            ' Array assignment copies the reference, so later edits the caller makes to the same
            ' array show up on the next Draw without setting it again.
            intXAxisValue = InValue
        End Set
    End Property

    ' X축 Column 배열
    Public Property fnSetXAxisColumn() As String()
        Get
            Return strXAxisColumn
        End Get
        Set(ByVal InValue As String())
            blnChartClearTF = True
            strXAxisColumn = InValue
        End Set
    End Property

    ' X축 Header 배열
    Public Property fnSetXAxisHeader() As String()
        Get
            Return strXAxisHeader
        End Get
        Set(ByVal InValue As String())
            blnChartClearTF = True
            strXAxisHeader = InValue
        End Set
    End Property

    ' 배열 X축 Row 개수
    Public Property fnSetXAxisItemCount() As Integer
        Get
            Return intXAxisItemCount
        End Get
        Set(ByVal InValue As Integer)
            blnChartClearTF = True
            ' Sets how many groups or points are drawn along X. The bar routines divide the free
            ' width by it, so it must be above zero before Draw.
            intXAxisItemCount = InValue
        End Set
    End Property

    ' 배열 X축 각 아이템의 그래프 개수
    Public Property fnSetXAxisItemGraphCount() As Integer
        Get
            Return intXAxisItemGraphCount
        End Get
        Set(ByVal InValue As Integer)
            blnChartClearTF = True
            intXAxisItemGraphCount = InValue
        End Set
    End Property
    ' Y축 최소값 강제지정
    Public Property fnSetYAxisSetMinValue() As Integer
        Get
            Return intYAxisSetMinValue
        End Get
        Set(ByVal InValue As Integer)
            blnChartClearTF = True
            ' Only takes effect when it is below a nonzero computed minimum; see
            ' sbGetChartMaxMinValue.
            intYAxisSetMinValue = InValue
        End Set
    End Property
    ' Y축 최대값 강제지정
    Public Property fnSetYAxisSetMaxValue() As Integer
        Get
            Return intYAxisSetMaxValue
        End Get
        Set(ByVal InValue As Integer)
            blnChartClearTF = True
            ' Used only when the computed (rounded) maximum is nonzero and smaller than this
            ' value. A forced value of 500 over data peaking at 320 scales the bars against 500.
            intYAxisSetMaxValue = InValue
        End Set
    End Property

    ' 차트 그리기
    Public Sub Draw()
        ' Bar charts use Draw_Print in print mode and Draw_Normal on screen. Line charts go to
        ' Draw_Normal_Line when not printing.
        If intChartType = enChartType.Bar Then
            If blnPrintingModeTF Then
                Call Draw_Print()
            Else
                Call Draw_Normal()
            End If
        Else
            If blnPrintingModeTF Then
            Else
                Call Draw_Normal_Line()
            End If
        End If
        ' Pushes the finished bitmap to the panel after every draw. In print mode picPanel is
        ' Nothing, so nothing happens.
        Call sbSavePanelImage()
    End Sub

    ' Chart 클리어
    Public Sub ClearAll()
        ' Paints the whole surface white and pushes it at once, so the panel shows an empty chart
        ' without a Draw.
        g.Clear(Color.White)
        Call sbSavePanelImage()
    End Sub

    ' Background Gradation Bar 차트 그리기
    Private Sub Draw_Normal()
        Dim rectBar As System.Drawing.RectangleF

        Dim dblBarWidth, intYAxisRate, dblTotalValue, intBarStartX As Single

        Dim intBarContentY, intYAxisLineY, intLineGraphY As Integer

        Dim i, j As Integer

        i = 0
        j = 0

        ' Y축 값 비율
        intYAxisRate = 0

        ' 바 영역 소계(Y값 100%)
        intBarContentY = 0

        ' 바 시작 위치
        intBarStartX = 0

        ' 바 간격(마지막 그래프 다음 바 간격 추가)
        dblTotalValue = 0

        ' 아이템 간격
        dblBarWidth = 0

        ' Y축 선 Y값
        intYAxisLineY = 0

        ' Line 차트 Y영역
        intLineGraphY = 0

        ' 문제 발생시 전체 화면 클리어
        If blnChartClearTF = True _
        Or intOldWidth <> intBoardWidth _
        Or intOldHeight <> intBoardHeight Then
            g.Clear(Color.White)
        End If

        intOldWidth = intBoardWidth
        intOldHeight = intBoardHeight


        ' Each stage has its own Try, so an error in one stage, such as a missing legend name, is
        ' reported and the later stages still draw.
        Try
            ' 바 영역 계산
            dblTotalValue = 20

            ' 아이템 수 * 아이템 그래프 * 15크기가 전체사이즈의 50% 이상이면
            If intXAxisItemCount * intXAxisItemGraphCount * 15 > (intBoardWidth / 2) Then
                ' 실제 바의 간격을 줄인다
                dblTotalValue = 15
            End If

            ' 아이템 수 * 아이템 그래프 * 10크기가 전체사이즈의 1/3 이상이면
            If intXAxisItemCount * intXAxisItemGraphCount * 10 > (intBoardWidth / 3) Then
                ' 실제 바의 간격을 줄인다
                dblTotalValue = 10
            End If

            ' Bars are dblTotalValue wide, with BAR_GAP after each. dblBarWidth is whatever width
            ' is left over, shared out per item as the extra space between groups. At 600 px wide,
            ' padding 10, start gap 60, 4 items and 3 series (12 bars of 20 + 5), this gives (600
            ' - 60 - 20 - 300) / 4 = 55, and the first bar sits at 10 + 60 + 27.5 = 97.5. Above 20
            ' bars at 600 px, both width tests pass and bars narrow to 10.
            dblBarWidth = (intBoardWidth - BAR_START_GAP - (intBoardPadding * 2) - _
            ((dblTotalValue + BAR_GAP) * intXAxisItemCount * intXAxisItemGraphCount)) / _
            (intXAxisItemCount - 0)
            intBarStartX = intBoardPadding + BAR_START_GAP + (dblBarWidth / 2)

            ' intBarContentY is the baseline y, and intYAxisRate is one percent of the height from
            ' the top padding to that baseline. With the legend on, 50 px are reserved under the
            ' baseline, otherwise 30. At 400 px high with padding 10, the baseline is 350, the
            ' rate is 3.4, and a bar at the maximum value is 340 px tall, reaching y = 10.
            If blnRemarkTF Then
                ' 실제 바 영역 높이 산출
                intBarContentY = intBoardHeight - 50

                ' 실제 바 사이즈 비율
                intYAxisRate = (intBoardHeight - intBoardPadding - 50) / 100
            Else
                ' 실제 바 영역 높이 산출
                intBarContentY = intBoardHeight - 30

                ' 실제 바 사이즈 비율
                intYAxisRate = (intBoardHeight - intBoardPadding - 30) / 100
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "바 크기 계산")
        End Try

        ' 범례
        Try
            If blnRemarkTF Then
                ' The legend is one centred row of 10 px boxes, 100 px apart. For 3 series at 600
                ' px wide, the boxes sit at x = 150 + 50 = 200, then 300 and 400, each 30 px below
                ' the baseline.
                For j = 0 To intXAxisItemGraphCount - 1
                    rectBar.Width = 10
                    rectBar.Height = 10

                    ' 위치 설정
                    rectBar.X = ((intBoardWidth - (100 * intXAxisItemGraphCount)) / 2) + (100 * j) + 50
                    rectBar.Y = intBarContentY + 30

                    ' Gradient 색상 지정
                    lgbBar(j Mod 6).Dispose()
                    ' The brush is rebuilt over the box's own rectangle so that the horizontal
                    ' gradient spans exactly the box. The old brush is disposed first so its GDI+
                    ' resources are released rather than left for the garbage collector.
                    lgbBar(j Mod 6) = New _
                    System.Drawing.Drawing2D.LinearGradientBrush( _
                    rectBar, colGradient(j Mod 6, 1), colGradient(j Mod 6, 2), _
                    System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

                    ' Draw Rectangle
                    g.FillRectangle(lgbBar(j Mod 6), rectBar)

                    Using penBorder As New Pen(colGradient(j Mod 6, 0), 0.5)
                        g.DrawRectangle(penBorder, rectBar.X, rectBar.Y, rectBar.Width, rectBar.Height)
                    End Using
                    ' The label starts 3 px right of the 10 px box, at the same top y as the box.
                    g.DrawString(strXAxisColumn(j), fntNormal, Brushes.Black, rectBar.X + 13, intBarContentY + 30, ALIGN_LEFT)
                Next
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "범례 그리기")
        End Try

        ' 배경
        Try
            If blnChartBackground Then
                ' 차트 영역
                rectBar.X = BAR_START_GAP
                ' The filled band runs from the top padding plus half the baseline down to the
                ' baseline; at baseline 350 and padding 10, that is y 185 to 350. It is filled
                ' with a vertical gradient from white to a pale blue.
                rectBar.Y = intBoardPadding + (intBarContentY / 2)
                rectBar.Width = intBoardWidth - BAR_START_GAP - intBoardPadding
                rectBar.Height = (intBarContentY - intBoardPadding) - (intBarContentY / 2)

                ' Slot 0 is borrowed here. The bar stage rebuilds slot 0 before the first series-0
                ' bar, so the bars never use this background brush.
                lgbBar(0).Dispose()
                lgbBar(0) = New _
                System.Drawing.Drawing2D.LinearGradientBrush( _
                rectBar, Color.FromArgb(255, 255, 255), Color.FromArgb(240, 250, 255), _
                System.Drawing.Drawing2D.LinearGradientMode.Vertical)

                g.FillRectangle(lgbBar(0), rectBar)
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "배경 그리기")
        End Try

        ' 바 차트
        Try
            ' Must run before the gridlines and bars, because both read the scaled maximum that
            ' this call sets.
            Call sbGetChartMaxMinValue()

            ' Y축 라인 값들 계산
            rectBar.X = intBoardPadding
            rectBar.Y = intBoardPadding
            rectBar.Width = intBoardWidth - (intBoardPadding * 2)
            rectBar.Height = intBoardHeight - (intBoardPadding * 2)

            ' Draws the right border of the plot area down to the baseline, then the top border
            ' from the Y axis to the right edge.
            g.DrawLine(penChartSubLine, (rectBar.X + rectBar.Width), rectBar.Y, (rectBar.X + rectBar.Width), intBarContentY)
            g.DrawLine(penChartSubLine, BAR_START_GAP, intBoardPadding, rectBar.X + rectBar.Width, intBoardPadding)

            ' 라인 값들 그리기
            If intYAxisLineCount > 0 Then
                ' With 4 lines, baseline 350 and padding 10, the spacing is 340 / 5 = 68, so the
                ' lines fall at y 78, 146, 214 and 282. A maximum of 1000 labels them 800, 600,
                ' 400 and 200.
                For i = 1 To intYAxisLineCount
                    ' Gridlines split the height between the top padding and the baseline into
                    ' lineCount + 1 equal parts, measured down from the top padding.
                    intYAxisLineY = (intBarContentY - intBoardPadding) / (intYAxisLineCount + 1) * i

                    If blnYAxisLineDotTF Then
                        penChartSubLine.DashStyle = Drawing2D.DashStyle.Dash
                    End If

                    g.DrawLine(penChartSubLine, BAR_START_GAP, intBoardPadding + intYAxisLineY, rectBar.X + rectBar.Width, intBoardPadding + intYAxisLineY)

                    ' Each label is right-aligned so that it ends at the Y axis, with its top on
                    ' the gridline.
                    If blnYAxisValueViewTF Then
                        g.DrawString(DF.fnFormatComma _
                       (Math.Round(intYAxisMaxValue - ((intYAxisMaxValue / (intYAxisLineCount + 1)) * i))), fntNormal, Brushes.Black, _
                        BAR_START_GAP, intBoardPadding + intYAxisLineY, ALIGN_RIGHT)
                    End If

                    penChartSubLine.DashStyle = Drawing2D.DashStyle.Solid
                Next
            End If

            ' 바 영역 값 그리기
            intLineGraphY = 0

            ' k counts groups and multiplies the leftover group spacing. intLineGraphY counts
            ' every bar drawn so far across all groups, so each bar sits after all earlier bars
            ' and gaps.
            Dim k As Integer = 0
            For i = 0 To intXAxisItemCount - 1
                For j = 0 To intXAxisItemGraphCount - 1
                    rectBar.Width = dblTotalValue
                    ' Height is the value's share of the scaled maximum times 100 times the
                    ' one-percent rate. Value 500 against maximum 1000 at rate 3.4 gives 170 px,
                    ' so the top is at 350 - 170 = 180.
                    rectBar.Height = (intXAxisValue(i, j) / intYAxisMaxValue) * 100 * intYAxisRate
                    ' For the layout traced above, item 1, series 0 sits at 97.5 + 25 * 3 + 55 * 1
                    ' = 227.5.
                    rectBar.X = intBarStartX + ((dblTotalValue + BAR_GAP) * intLineGraphY) + (dblBarWidth * k)
                    rectBar.Y = intBarContentY - rectBar.Height

                    ' Zero values draw no bar. Negative values draw no bar when minus values are
                    ' switched off, but they still get the replacement text below.
                    If intXAxisValue(i, j) <> 0 AndAlso Not (blnChartValueMinusValidTF = False And intXAxisValue(i, j) < 0) Then
                        ' The brush is rebuilt over this bar's rectangle so that the horizontal
                        ' gradient covers exactly the bar's width.
                        lgbBar(j Mod 6).Dispose()
                        lgbBar(j Mod 6) = New _
                        System.Drawing.Drawing2D.LinearGradientBrush( _
                        rectBar, colGradient(j Mod 6, 1), colGradient(j Mod 6, 2), _
                        System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

                        ' Draw Rectangle
                        g.FillRectangle(lgbBar(j Mod 6), rectBar)

                        ' Highlight Line 표시
                        g.DrawLine(penBarHighLight, rectBar.X + 2, rectBar.Y, rectBar.X + 2, rectBar.Y + rectBar.Height)

                        ' Draw Border
                        Using penBorder As New Pen(colGradient(j Mod 6, 0), 0.5)
                            g.DrawRectangle(penBorder, rectBar.X, rectBar.Y, rectBar.Width, rectBar.Height)
                        End Using
                    End If

                    ' 차트 상단에 값 표시
                    If blnChartValueTF Then
                        If Not (blnChartValueMinusValidTF = False And intXAxisValue(i, j) < 0) Then
                            ' A bar whose top is within 10 px of the edge has no room for a label
                            ' above it, so the value is drawn inside the top of the bar: first a
                            ' white copy offset by half a pixel, then black on top. Otherwise the
                            ' label sits 10 px above the bar.
                            If rectBar.Y <= 10 Then
                                g.DrawString(DF.fnFormatComma(intXAxisValue(i, j)), fntSmall, Brushes.White, rectBar.X + (dblTotalValue / 2) + 0.5, rectBar.Y + 2.5, ALIGN_CENTER)
                                g.DrawString(DF.fnFormatComma(intXAxisValue(i, j)), fntSmall, Brushes.Black, rectBar.X + (dblTotalValue / 2), rectBar.Y + 2, ALIGN_CENTER)
                            Else
                                g.DrawString(DF.fnFormatComma(intXAxisValue(i, j)), fntSmall, Brushes.Black, rectBar.X + (dblTotalValue / 2), rectBar.Y - 10, ALIGN_CENTER)
                            End If
                        Else
                            ' For a hidden negative value, the replacement text is placed just
                            ' above the baseline, where a zero-height bar would end.
                            If rectBar.Y <= 10 Then
                                g.DrawString(strChartValueMinusText, fntSmall, Brushes.White, rectBar.X + (dblTotalValue / 2) + 0.5, (intBarContentY - 10) + 2.5, ALIGN_CENTER)
                                g.DrawString(strChartValueMinusText, fntSmall, Brushes.Black, rectBar.X + (dblTotalValue / 2), (intBarContentY - 10) + 2, ALIGN_CENTER)
                            Else
                                g.DrawString(strChartValueMinusText, fntSmall, Brushes.Black, rectBar.X + (dblTotalValue / 2), intBarContentY - 10, ALIGN_CENTER)
                            End If
                        End If
                    End If

                    ' 헤더 표시
                    If j = 0 Then
                        ' Drawn once per group, from the first bar, centred at its x plus the bar
                        ' width times the series count over two; for the traced layout that is
                        ' 97.5 + 20 * 3 / 2 = 127.5.
                        g.DrawString(strXAxisHeader(i), fntNormal, Brushes.Black, rectBar.X + (dblTotalValue * intXAxisItemGraphCount / 2), intBarContentY + 5, ALIGN_CENTER)
                    End If

                    intLineGraphY = intLineGraphY + 1
                Next

                ' The separator after each group sits half the leftover spacing past the group's
                ' last gap. For group 0 of the traced layout: 97.5 + 25 * 3 + 27.5 = 200, rounded
                ' to an Integer.
                If blnChartVerticalLineTF Then
                    Dim intLineTmpY As Integer = 0

                    ' 수직선 그리기
                    intLineTmpY = (intBarStartX + ((dblTotalValue + BAR_GAP) * intLineGraphY) + (dblBarWidth * k) + dblBarWidth / 2)

                    g.DrawLine(penChartSubLine, intLineTmpY, intBoardPadding, intLineTmpY, intBarContentY + 5)
                End If

                k = k + 1
            Next

            ' Y축, X축 선 그리기
            rectBar.X = intBoardPadding
            rectBar.Y = intBoardPadding
            rectBar.Width = intBoardWidth - (intBoardPadding * 2)
            rectBar.Height = intBoardHeight - (intBoardPadding * 2)

            ' Drawn last so that the axes sit on top of the bars and gridlines. The Y axis extends
            ' 5 px below the baseline, and the X axis starts 5 px left of the Y axis.
            g.DrawLine(penChartLine, BAR_START_GAP, rectBar.Y, BAR_START_GAP, intBarContentY + 5)
            g.DrawLine(penChartLine, BAR_START_GAP - 5, intBarContentY, rectBar.X + rectBar.Width, intBarContentY)

            If blnYAxisValueViewTF Then
                ' Y축 Min, Max값 표시
                g.DrawString(DF.fnFormatComma(intYAxisMaxValue), fntNormal, Brushes.Black, BAR_START_GAP, rectBar.Y, ALIGN_RIGHT)
                ' The bottom label is always the literal "0", matching the bars, which always grow
                ' from the baseline.
                g.DrawString("0", fntNormal, Brushes.Black, BAR_START_GAP, intBarContentY + 5, ALIGN_RIGHT)
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "바 그리기")
        End Try

        ' Set even when a stage failed, because every stage catches its own errors.
        blnChartReadyTF = True
    End Sub

    ' 인쇄용 Bar 차트 그리기
    Private Sub Draw_Print()
        Dim rectBar As System.Drawing.RectangleF

        Dim dblBarWidth, intYAxisRate, dblTotalValue, intBarStartX As Single

        Dim intBarContentY, intYAxisLineY, intLineGraphY As Integer

        Dim i, j As Integer

        i = 0
        j = 0

        ' Y축 값 비율
        intYAxisRate = 0

        ' 바 영역 소계(Y값 100%)
        intBarContentY = 0

        ' 바 시작 위치
        intBarStartX = 0

        ' 바 간격(마지막 그래프 다음 바 간격 추가)
        dblTotalValue = 0

        ' 아이템 간격
        dblBarWidth = 0

        ' Y축 선 Y값
        intYAxisLineY = 0

        ' Line 차트 Y영역
        intLineGraphY = 0

        ' Everything below is drawn relative to the print rectangle's corner. The transform must
        ' be undone at the end, because g belongs to the page being printed.
        g.TranslateTransform(intStartX, intStartY)

        ' Fills with translucent white instead of calling Clear, so only the chart rectangle is
        ' lightened and the rest of the page is kept.
        Using sbWhite As New SolidBrush(Color.FromArgb(150, 255, 255, 255))
            g.FillRectangle(sbWhite, New Rectangle(0, 0, intBoardWidth, intBoardHeight))
        End Using

        intOldWidth = intBoardWidth
        intOldHeight = intBoardHeight

        ' The same layout as Draw_Normal, in millimetres: 5 mm bars narrowing to 3 or 2 mm. At 180
        ' mm wide, with padding 10, start gap 15, 4 items and 3 series, the leftover spacing is
        ' (180 - 15 - 20 - 6 * 12) / 4 = 18.25 mm, and the first bar is at 34.125 mm.
        Try
            ' 바 영역 계산
            dblTotalValue = 5

            ' 아이템 수 * 아이템 그래프 * 3크기가 전체사이즈의 50% 이상이면
            If intXAxisItemCount * intXAxisItemGraphCount * 3 > (intBoardWidth / 2) Then
                ' 실제 바의 간격을 줄인다
                dblTotalValue = 3
            End If

            ' 아이템 수 * 아이템 그래프 * 2크기가 전체사이즈의 1/3 이상이면
            If intXAxisItemCount * intXAxisItemGraphCount * 2 > (intBoardWidth / 3) Then
                ' 실제 바의 간격을 줄인다
                dblTotalValue = 2
            End If

            dblBarWidth = (intBoardWidth - BAR_START_GAP - (intBoardPadding * 2) - _
            ((dblTotalValue + BAR_GAP) * intXAxisItemCount * intXAxisItemGraphCount)) / _
            (intXAxisItemCount - 0)
            intBarStartX = intBoardPadding + BAR_START_GAP + (dblBarWidth / 2)

            ' The legend reserves only 10 mm under the baseline here. Without a legend, the
            ' baseline is the bottom of the board itself.
            If blnRemarkTF Then
                ' 실제 바 영역 높이 산출
                intBarContentY = intBoardHeight - 10

                ' 실제 바 사이즈 비율
                intYAxisRate = (intBoardHeight - intBoardPadding - 10) / 100
            Else
                ' 실제 바 영역 높이 산출
                intBarContentY = intBoardHeight

                ' 실제 바 사이즈 비율
                intYAxisRate = (intBoardHeight - intBoardPadding) / 100
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "바 크기 계산")
        End Try

        ' 범례
        Try
            If blnRemarkTF Then
                For j = 0 To intXAxisItemGraphCount - 1
                    rectBar.Width = 3
                    rectBar.Height = 3

                    ' 위치 설정
                    rectBar.X = ((intBoardWidth - (24 * intXAxisItemGraphCount)) / 2) + (24 * j) + 12
                    ' Legend boxes are 3 mm squares at a 24 mm pitch, 5 mm below the baseline,
                    ' with the label starting 1 mm to the right of each box.
                    rectBar.Y = intBarContentY + 5

                    ' Gradient 색상 지정
                    lgbBar(j Mod 6).Dispose()
                    lgbBar(j Mod 6) = New _
                    System.Drawing.Drawing2D.LinearGradientBrush( _
                    rectBar, colGradient(j Mod 6, 1), colGradient(j Mod 6, 2), _
                    System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

                    ' Draw Rectangle
                    g.FillRectangle(lgbBar(j Mod 6), rectBar)

                    Using penBorder As New Pen(colGradient(j Mod 6, 0), 0.1)
                        g.DrawRectangle(penBorder, rectBar.X, rectBar.Y, rectBar.Width, rectBar.Height)
                    End Using
                    g.DrawString(strXAxisColumn(j), fntNormal, Brushes.Black, rectBar.X + 4, intBarContentY + 5, ALIGN_LEFT)
                Next
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "범례 그리기")
        End Try

        ' 배경
        Try
            If blnChartBackground Then
                ' 차트 영역
                rectBar.X = BAR_START_GAP
                rectBar.Y = intBoardPadding + (intBarContentY / 2)
                rectBar.Width = intBoardWidth - BAR_START_GAP - intBoardPadding
                rectBar.Height = (intBarContentY - intBoardPadding) - (intBarContentY / 2)

                lgbBar(0).Dispose()
                lgbBar(0) = New _
                System.Drawing.Drawing2D.LinearGradientBrush( _
                rectBar, Color.FromArgb(255, 255, 255), Color.FromArgb(240, 250, 255), System.Drawing.Drawing2D.LinearGradientMode.Vertical)

                g.FillRectangle(lgbBar(0), rectBar)
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "배경 그리기")
        End Try

        ' 바 차트
        Try
            ' The same scaling, gridlines and bar pass as on screen, without the highlight stripe
            ' and with 0.1 mm borders.
            Call sbGetChartMaxMinValue()

            ' Y축 라인 값들 계산
            rectBar.X = intBoardPadding
            rectBar.Y = intBoardPadding
            rectBar.Width = intBoardWidth - (intBoardPadding * 2)
            rectBar.Height = intBoardHeight - (intBoardPadding * 2)

            g.DrawLine(penChartSubLine, (rectBar.X + rectBar.Width), rectBar.Y, (rectBar.X + rectBar.Width), intBarContentY)
            g.DrawLine(penChartSubLine, BAR_START_GAP, intBoardPadding, rectBar.X + rectBar.Width, intBoardPadding)

            ' 라인 값들 그리기
            If intYAxisLineCount > 0 Then
                For i = 1 To intYAxisLineCount
                    intYAxisLineY = (intBarContentY - intBoardPadding) / (intYAxisLineCount + 1) * i

                    If blnYAxisLineDotTF Then
                        penChartSubLine.DashStyle = Drawing2D.DashStyle.Dash
                    End If

                    g.DrawLine(penChartSubLine, BAR_START_GAP, intBoardPadding + intYAxisLineY, rectBar.X + rectBar.Width, intBoardPadding + intYAxisLineY)

                    If blnYAxisValueViewTF Then
                        g.DrawString(DF.fnFormatComma _
                       (Math.Round(intYAxisMaxValue - ((intYAxisMaxValue / (intYAxisLineCount + 1)) * i))), fntNormal, Brushes.Black, _
                        BAR_START_GAP, intBoardPadding + intYAxisLineY, ALIGN_RIGHT)
                    End If

                    penChartSubLine.DashStyle = Drawing2D.DashStyle.Solid
                Next
            End If


            ' 바 영역 값 그리기
            intLineGraphY = 0

            Dim k As Integer = 0
            For i = 0 To intXAxisItemCount - 1
                For j = 0 To intXAxisItemGraphCount - 1
                    rectBar.Width = dblTotalValue
                    rectBar.Height = (intXAxisValue(i, j) / intYAxisMaxValue) * 100 * intYAxisRate
                    rectBar.X = intBarStartX + ((dblTotalValue + BAR_GAP) * intLineGraphY) + (dblBarWidth * k)
                    rectBar.Y = intBarContentY - rectBar.Height

                    If intXAxisValue(i, j) <> 0 AndAlso Not (blnChartValueMinusValidTF = False And intXAxisValue(i, j) < 0) Then
                        lgbBar(j Mod 6).Dispose()
                        lgbBar(j Mod 6) = New _
                        System.Drawing.Drawing2D.LinearGradientBrush( _
                        rectBar, colGradient(j Mod 6, 1), colGradient(j Mod 6, 2), _
                        System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

                        ' Draw Rectangle
                        g.FillRectangle(lgbBar(j Mod 6), rectBar)

                        ' Draw Border
                        Using penBorder As New Pen(colGradient(j Mod 6, 0), 0.1)
                            g.DrawRectangle(penBorder, rectBar.X, rectBar.Y, rectBar.Width, rectBar.Height)
                        End Using
                    End If

                    ' 차트 상단에 값 표시
                    If blnChartValueTF Then
                        If Not (blnChartValueMinusValidTF = False And intXAxisValue(i, j) < 0) Then
                            ' Print labels always sit 2 mm above the bar top; there is no
                            ' inside-the-bar case as on screen.
                            g.DrawString(DF.fnFormatComma(intXAxisValue(i, j)), fntSmall, Brushes.Black, rectBar.X + (dblTotalValue / 2), rectBar.Y - 2, ALIGN_CENTER)
                        Else
                            g.DrawString(strChartValueMinusText, fntSmall, Brushes.Black, rectBar.X + (dblTotalValue / 2), intBarContentY - 2, ALIGN_CENTER)
                        End If
                    End If

                    ' 헤더 표시
                    If j = 0 Then
                        g.DrawString(strXAxisHeader(i), fntNormal, Brushes.Black, rectBar.X + (dblTotalValue * intXAxisItemGraphCount / 2), intBarContentY + 1, ALIGN_CENTER)
                    End If

                    intLineGraphY = intLineGraphY + 1
                Next

                If blnChartVerticalLineTF Then
                    Dim intLineTmpY As Integer = 0

                    ' 수직선 그리기
                    intLineTmpY = (intBarStartX + ((dblTotalValue + BAR_GAP) * intLineGraphY) + (dblBarWidth * k) + dblBarWidth / 2)

                    g.DrawLine(penChartSubLine, intLineTmpY, intBoardPadding, intLineTmpY, intBarContentY + 1)
                End If

                k = k + 1
            Next

            ' Y축, X축 선 그리기
            rectBar.X = intBoardPadding
            rectBar.Y = intBoardPadding
            rectBar.Width = intBoardWidth - (intBoardPadding * 2)
            rectBar.Height = intBoardHeight - (intBoardPadding * 2)

            g.DrawLine(penChartLine, BAR_START_GAP, rectBar.Y, BAR_START_GAP, intBarContentY + 1)
            g.DrawLine(penChartLine, BAR_START_GAP - 5, intBarContentY, rectBar.X + rectBar.Width, intBarContentY)

            If blnYAxisValueViewTF Then
                ' Y축 Min, Max값 표시
                g.DrawString(DF.fnFormatComma(intYAxisMaxValue), fntNormal, Brushes.Black, BAR_START_GAP, rectBar.Y, ALIGN_RIGHT)
                g.DrawString("0", fntNormal, Brushes.Black, BAR_START_GAP, intBarContentY + 1, ALIGN_RIGHT)
            End If
        Catch ex As Exception
            ' Errors in the bar stage are shown in a message box with the stack trace instead of
            ' being passed to the error report used by the other stages.
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try

        ' Reverses the translation from the start, leaving the page's transform as it was for
        ' whatever the print handler draws next.
        g.TranslateTransform(intStartX * -1, intStartY * -1)

        blnChartReadyTF = True
    End Sub

    ' LINE 형식의 차트 그리기
    Private Sub Draw_Normal_Line()
        Dim rectLine As System.Drawing.RectangleF

        Dim dblAreaWidth, intYAxisRate, intBarStartX As Single

        Dim intBarContentY, intYAxisLineY, intLineGraphY As Integer

        Dim i, j As Integer

        i = 0
        j = 0

        ' Y축 값 비율
        intYAxisRate = 0

        ' 바 영역 소계(Y값 100%)
        intBarContentY = 0

        ' 시작 위치
        intBarStartX = 0

        ' 영역 넓이
        dblAreaWidth = 0

        ' Y축 선 Y값
        intYAxisLineY = 0

        ' Line 차트 Y영역
        intLineGraphY = 0

        ' 문제 발생시 전체 화면 클리어
        If blnChartClearTF = True _
        Or intOldWidth <> intBoardWidth _
        Or intOldHeight <> intBoardHeight Then
            g.Clear(Color.White)
        End If

        intOldWidth = intBoardWidth
        intOldHeight = intBoardHeight


        ' Each item gets an equal slice of the plot width, and points sit at the centre of each
        ' slice. At 600 px, with start gap 60, padding 10 and 4 items, the slices are 130 px wide,
        ' so the points fall at x 135, 265, 395 and 525.
        Try
            ' 바 영역 계산
            dblAreaWidth = ((intBoardWidth - BAR_START_GAP - (intBoardPadding * 2)) / (intXAxisItemCount))
            intBarStartX = intBoardPadding + BAR_START_GAP + (dblAreaWidth / 2)

            ' The same baseline and rate rules as the bar chart, so a point at the maximum value
            ' lands on the top padding.
            If blnRemarkTF Then
                ' 실제 바 영역 높이 산출
                intBarContentY = intBoardHeight - 50

                ' 실제 바 사이즈 비율
                intYAxisRate = (intBoardHeight - intBoardPadding - 50) / 100
            Else
                ' 실제 바 영역 높이 산출
                intBarContentY = intBoardHeight - 30

                ' 실제 바 사이즈 비율
                intYAxisRate = (intBoardHeight - intBoardPadding - 30) / 100
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "바 크기 계산")
        End Try

        ' 범례
        Try
            ' The legend is identical to the bar chart's, and the gradient boxes use each series'
            ' colour slot.
            If blnRemarkTF Then
                For j = 0 To intXAxisItemGraphCount - 1
                    rectLine.Width = 10
                    rectLine.Height = 10

                    ' 위치 설정
                    rectLine.X = ((intBoardWidth - (100 * intXAxisItemGraphCount)) / 2) + (100 * j) + 50
                    rectLine.Y = intBarContentY + 30

                    ' Gradient 색상 지정
                    lgbBar(j Mod 6).Dispose()
                    lgbBar(j Mod 6) = New _
                    System.Drawing.Drawing2D.LinearGradientBrush( _
                    rectLine, colGradient(j Mod 6, 1), colGradient(j Mod 6, 2), _
                    System.Drawing.Drawing2D.LinearGradientMode.Horizontal)

                    ' Draw Rectangle
                    g.FillRectangle(lgbBar(j Mod 6), rectLine)

                    Using penBorder As New Pen(colGradient(j Mod 6, 0), 0.5)
                        g.DrawRectangle(penBorder, rectLine.X, rectLine.Y, rectLine.Width, rectLine.Height)
                    End Using
                    g.DrawString(strXAxisColumn(j), fntNormal, Brushes.Black, rectLine.X + 13, intBarContentY + 30, ALIGN_LEFT)
                Next
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "범례 그리기")
        End Try

        ' 배경
        Try
            If blnChartBackground Then
                ' 차트 영역
                rectLine.X = BAR_START_GAP
                rectLine.Y = intBoardPadding + (intBarContentY / 2)
                rectLine.Width = intBoardWidth - BAR_START_GAP - intBoardPadding
                rectLine.Height = (intBarContentY - intBoardPadding) - (intBarContentY / 2)

                lgbBar(0).Dispose()
                lgbBar(0) = New _
                System.Drawing.Drawing2D.LinearGradientBrush( _
                rectLine, Color.FromArgb(255, 255, 255), Color.FromArgb(240, 250, 255), _
                System.Drawing.Drawing2D.LinearGradientMode.Vertical)

                g.FillRectangle(lgbBar(0), rectLine)
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "배경 그리기")
        End Try

        ' 라인 차트
        Try
            Call sbGetChartMaxMinValue()

            ' Y축 라인 값들 계산
            rectLine.X = intBoardPadding
            rectLine.Y = intBoardPadding
            rectLine.Width = intBoardWidth - (intBoardPadding * 2)
            rectLine.Height = intBoardHeight - (intBoardPadding * 2)

            g.DrawLine(penChartSubLine, (rectLine.X + rectLine.Width), rectLine.Y, (rectLine.X + rectLine.Width), intBarContentY)
            g.DrawLine(penChartSubLine, BAR_START_GAP, intBoardPadding, rectLine.X + rectLine.Width, intBoardPadding)

            ' 라인 값들 그리기
            If intYAxisLineCount > 0 Then
                For i = 1 To intYAxisLineCount
                    intYAxisLineY = (intBarContentY - intBoardPadding) / (intYAxisLineCount + 1) * i

                    If blnYAxisLineDotTF Then
                        penChartSubLine.DashStyle = Drawing2D.DashStyle.Dash
                    End If

                    g.DrawLine(penChartSubLine, BAR_START_GAP, intBoardPadding + intYAxisLineY, rectLine.X + rectLine.Width, intBoardPadding + intYAxisLineY)

                    If blnYAxisValueViewTF Then
                        g.DrawString(DF.fnFormatComma _
                       (Math.Round(intYAxisMaxValue - ((intYAxisMaxValue / (intYAxisLineCount + 1)) * i))), fntNormal, Brushes.Black, _
                        BAR_START_GAP, intBoardPadding + intYAxisLineY, ALIGN_RIGHT)
                    End If

                    penChartSubLine.DashStyle = Drawing2D.DashStyle.Solid
                Next
            End If

            ' 라인 영역 값 그리기
            intLineGraphY = 0
            ' intLineGraphY advances once per item, outside the series loop, so every series at
            ' one item shares the same x.
            For i = 0 To intXAxisItemCount - 1
                For j = 0 To intXAxisItemGraphCount - 1
                    rectLine.X = intBarStartX + (dblAreaWidth * intLineGraphY)
                    ' The point's y uses the same scaling as a bar's top: 500 of 1000 at rate 3.4
                    ' with baseline 350 gives y = 180.
                    rectLine.Y = intBarContentY - ((intXAxisValue(i, j) / intYAxisMaxValue) * 100 * intYAxisRate)

                    ' Unlike the bar chart's separators between groups, this vertical line runs
                    ' through the item's points themselves.
                    If j = 0 And blnChartVerticalLineTF Then
                        ' 수직선 그리기
                        g.DrawLine(penChartSubLine, rectLine.X, intBoardPadding, rectLine.X, intBarContentY + 5)
                    End If

                    ' Each point is joined to the same series at the next item, so the last item
                    ' starts no segment and the loop never reads past the array.
                    If i < intXAxisItemCount - 1 Then
                        ' Here Width and Height hold the next point's x and y, not a size; they
                        ' are the end point of the segment.
                        rectLine.Width = intBarStartX + (dblAreaWidth * (intLineGraphY + 1))
                        rectLine.Height = intBarContentY - ((intXAxisValue(i + 1, j) / intYAxisMaxValue) * 100 * intYAxisRate)

                        ' Draw Line
                        Using penSeries As New Pen(colGradient(j Mod 6, 1), 1)
                            ' Series lines take colour column 1 of their slot and are always 1
                            ' unit wide, independent of the shared pens.
                            g.DrawLine(penSeries, rectLine.X, rectLine.Y, rectLine.Width, rectLine.Height)
                        End Using
                    End If

                    If blnChartLineTopCheckTF Then
                        ' Draw Point
                        Using sbPoint As New SolidBrush(colGradient(j Mod 6, 0))
                            ' The marker is an 8 by 8 square centred on the point, in the slot's
                            ' border colour.
                            g.FillRectangle(sbPoint, _
                                            rectLine.X - 4, rectLine.Y - 4, 8, 8)
                        End Using
                    End If

                    ' 차트 상단에 값 표시
                    If blnChartValueTF Then
                        If Not (blnChartValueMinusValidTF = False And intXAxisValue(i, j) < 0) Then
                            ' Near the top edge the value is drawn just below the point, twice in
                            ' black with a half-pixel offset. Otherwise it sits 15 px above the
                            ' point.
                            If rectLine.Y <= 10 Then
                                g.DrawString(DF.fnFormatComma(intXAxisValue(i, j)), fntSmall, Brushes.Black, rectLine.X + 0.5, rectLine.Y + 2.5, ALIGN_CENTER)
                                g.DrawString(DF.fnFormatComma(intXAxisValue(i, j)), fntSmall, Brushes.Black, rectLine.X, rectLine.Y + 2, ALIGN_CENTER)
                            Else
                                g.DrawString(DF.fnFormatComma(intXAxisValue(i, j)), fntSmall, Brushes.Black, rectLine.X, rectLine.Y - 15, ALIGN_CENTER)
                            End If
                        Else
                            ' For a hidden negative value, the replacement text takes the place of
                            ' the number, 15 px above where the point lies.
                            g.DrawString(strChartValueMinusText, fntSmall, Brushes.Black, rectLine.X, rectLine.Y - 15, ALIGN_CENTER)
                        End If
                    End If

                    ' 헤더 표시
                    If j = 0 Then
                        ' The header is centred under the item's x, 5 px below the baseline.
                        g.DrawString(strXAxisHeader(i), fntNormal, Brushes.Black, rectLine.X, intBarContentY + 5, ALIGN_CENTER)
                    End If

                Next

                ' Only the item counter moves here; that is what steps the x position along the
                ' axis.
                intLineGraphY = intLineGraphY + 1
            Next

            ' Y축 X축 선 그리기
            rectLine.X = intBoardPadding
            rectLine.Y = intBoardPadding
            rectLine.Width = intBoardWidth - (intBoardPadding * 2)
            rectLine.Height = intBoardHeight - (intBoardPadding * 2)

            g.DrawLine(penChartLine, BAR_START_GAP, rectLine.Y, BAR_START_GAP, intBarContentY + 5)
            g.DrawLine(penChartLine, BAR_START_GAP - 5, intBarContentY, rectLine.X + rectLine.Width, intBarContentY)

            If blnYAxisValueViewTF Then
                ' Y축 Min, Max값 표시
                g.DrawString(DF.fnFormatComma(intYAxisMaxValue), fntNormal, Brushes.Black, BAR_START_GAP, rectLine.Y, ALIGN_RIGHT)
                g.DrawString("0", fntNormal, Brushes.Black, BAR_START_GAP, intBarContentY + 5, ALIGN_RIGHT)
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("Draw", ex, "라인 그리기")
        End Try

        ' The line chart reports readiness the same way as the bar routines, even if a stage
        ' failed.
        blnChartReadyTF = True
    End Sub

    ' Y축 Max, Min 값 구하기
    Private Sub sbGetChartMaxMinValue()
        Dim intXAxisPoint_IOCount As Integer = 0
        Dim intXAxisPoint_InnerCount As Integer = 0
        ' The search starts at -1,000,000, so any value above that becomes the maximum. Single
        ' values round when assigned to this Integer.
        Dim intYAxisTmpMaxValue As Integer = -1000000
        ' A Short is enough, because the exponent is capped at 4 and 10^4 = 10000 fits; a cap of 5
        ' would overflow it.
        Dim intYAxisTmpMinValue As Short = 0

        Try
            ' Y축 최대값 구하기
            For intXAxisPoint_IOCount = 0 To intXAxisItemCount - 1
                For intXAxisPoint_InnerCount = 0 To intXAxisItemGraphCount - 1
                    If intXAxisValue(intXAxisPoint_IOCount, intXAxisPoint_InnerCount) > intYAxisTmpMaxValue Then
                        intYAxisTmpMaxValue = intXAxisValue(intXAxisPoint_IOCount, intXAxisPoint_InnerCount)
                    End If
                Next
            Next

            ' With no items or series, the loops do not run and the maximum stays at -1,000,000.
            intYAxisMaxValue = intYAxisTmpMaxValue

            ' The rounding step has as many zeros as the maximum has digits minus 2, counting a
            ' leading minus sign.
            intYAxisTmpMinValue = intYAxisMaxValue.ToString.Length - 2

            If intYAxisTmpMinValue > 4 Then
                intYAxisTmpMinValue = 4
            End If

            If intYAxisTmpMinValue > 0 Then
                ' Max 3456 has 4 digits, so the step is 10^2 = 100 and the maximum becomes 3500.
                ' Max 1,234,567 caps at 10^4 and becomes 1,240,000. A two-digit maximum such as 87
                ' is left unchanged.
                intYAxisTmpMinValue = Math.Pow(10, intYAxisTmpMinValue)

                intYAxisMaxValue = Math.Ceiling(intYAxisMaxValue / intYAxisTmpMinValue) * intYAxisTmpMinValue
            End If

            ' 지정 max값보다 작으면
            If intYAxisMaxValue <> 0 AndAlso intYAxisSetMaxValue > intYAxisMaxValue Then
                ' The forced maximum replaces a nonzero computed one only when it is larger, so
                ' all-zero data keeps a maximum of 0.
                intYAxisMaxValue = intYAxisSetMaxValue
            End If

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbGetChartMaxMinValue:1", ex)
        End Try

        ' This search is seeded with the raw, unrounded maximum from the first pass and keeps
        ' every smaller value, ending at the data minimum.
        Try
            ' Y축 최소값 구하기
            For intXAxisPoint_IOCount = 0 To intXAxisItemCount - 1
                For intXAxisPoint_InnerCount = 0 To intXAxisItemGraphCount - 1
                    If intXAxisValue(intXAxisPoint_IOCount, intXAxisPoint_InnerCount) < intYAxisTmpMaxValue Then
                        intYAxisTmpMaxValue = intXAxisValue(intXAxisPoint_IOCount, intXAxisPoint_InnerCount)
                    End If
                Next
            Next

            intYAxisMinValue = intYAxisTmpMaxValue

            ' 지정 min값보다 크면
            If intYAxisMinValue <> 0 AndAlso intYAxisSetMinValue < intYAxisMinValue Then
                ' With the default forced minimum of 0, a positive minimum such as 5 is lowered to
                ' 0, while a negative minimum such as -5 is kept.
                intYAxisMinValue = intYAxisSetMinValue
            End If
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbGetChartMaxMinValue:2", ex)
        End Try
    End Sub

    ' Graphic Image를 Panel Object 에 Background Image로 할당
    Private Sub sbSavePanelImage()
        If picPanel IsNot Nothing Then
            ' GetHbitmap returns a new GDI bitmap handle owned by the caller. FromHbitmap then
            ' builds a separate Bitmap from it, so the panel never shares the bitmap that later
            ' draws keep painting into.
            Dim ip As IntPtr = mb.GetHbitmap
            Dim imgOld As Image = picPanel.BackgroundImage
            picPanel.BackgroundImage = System.Drawing.Bitmap.FromHbitmap(ip)
            ' The old background is disposed only after the panel holds the new image, so the
            ' panel never refers to a disposed image.
            If imgOld IsNot Nothing Then imgOld.Dispose()
            ' Frees the GDI handle from GetHbitmap. Without this, every Draw or ClearAll would
            ' leak one GDI object.
            DeleteObject(ip)
        End If
    End Sub

    ''' <summary>
    ''' Direct import from gdi32, needed because .NET frees a handle from GetHbitmap only through
    ''' this call.
    ''' </summary>
    Private Declare Function DeleteObject Lib "gdi32" ( _
    ByVal hObject As IntPtr) As Boolean

End Class
