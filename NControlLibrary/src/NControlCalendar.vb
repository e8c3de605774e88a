''' <summary>
''' Builds a month calendar inside pnlRealContent from code when the control loads: a header row of
''' seven weekday labels and a six-by-seven grid of 42 NSubControlCarCell children. Load first runs
''' GenerateCalendarControl to create and place the controls. It then runs InitCalendar to reset
''' every cell and write the day numbers of the month held in CalDate. Only after both does it raise
''' FormLoadComplete. The resize handler reuses the same geometry rules to move and stretch the
''' existing controls, and waits for that flag so it never touches empty array slots.
''' </summary>
Public Class NControlCalendar
    ''' <summary>
    ''' InitCalendar reads only the Year and Month of this value, so the day and time parts of Now
    ''' play no role.
    ''' </summary>
    Dim CalDate As Date = Now
    ''' <summary>
    ''' Slots 1 to 7 hold the Sunday-to-Saturday header labels, and slot 0 stays empty because every
    ''' loop is 1-based.
    ''' </summary>
    Dim CalCellLabel(7) As Label
    ''' <summary>
    ''' Slots 1 to 42 hold six weeks of seven cells in row-major order, Sunday first, so a cell's
    ''' slot is (week - 1) * 7 + weekday; slot 0 is never filled.
    ''' </summary>
    Dim CalCell(42) As NSubControlCarCell
    ''' <summary>
    ''' Guards pnlRealContent_Resize, which would otherwise index array slots that are still empty
    ''' if it ran before Load finished building the controls.
    ''' </summary>
    Dim FormLoadComplete As Boolean = False

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    '****************************************************************
    '*	Purpose					:	Load	
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub NControlCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '01. 달력 초기화
        GenerateCalendarControl()

        '02. 달력 채우기
        InitCalendar()

        '03. Form Load 작업 완료
        FormLoadComplete = True
    End Sub

    '****************************************************************
    '*	Purpose					:	달력 초기화
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub GenerateCalendarControl()

        Dim i As Integer
        Dim CalCellLabelCounter As Integer = 1
        Dim CalCellCounter As Integer = 1
        Dim DayWidth, CalRowHeight As Integer
        Dim DayWidthLast, CalRowHeightLast As Integer
        Dim j As Integer

        DayWidth = 0
        DayWidthLast = 0

        CalRowHeight = 0
        CalRowHeightLast = 0

        '01.기존 달력 정보 Clear
        DayWidth = (pnlContent.Size.Width - 2) / 7
        ' The last column takes whatever width the rounding left over, so the seven columns fill
        ' the panel exactly; e.g. width 705 gives DayWidth 100 (703 / 7 rounded) and DayWidthLast
        ' 705 - 600 - 2 = 103.
        DayWidthLast = pnlContent.Size.Width - (DayWidth * 6) - 2
        ' 22 pixels are kept for the header row; the / operator yields a Double that is rounded to
        ' the nearest Integer when assigned.
        CalRowHeight = (pnlContent.Size.Height - 22) / 6
        ' The bottom week row absorbs the height remainder in the same way that the last column
        ' absorbs the width remainder.
        CalRowHeightLast = pnlContent.Size.Height - (CalRowHeight * 5) - 22

        '02.달력 생성(Label 및 Child Control)
        Try
            ' j = 1 is the header row and j = 2 to 7 are the six week rows; i is the column,
            ' running from 1 = Sunday to 7 = Saturday.
            For j = 1 To 7
                For i = 1 To 7
                    '01.요일 출력 라벨
                    If j = 1 Then
                        '02.요일 출력 라벨
                        CalCellLabel(CalCellLabelCounter) = New Label
                        CalCellLabel(CalCellLabelCounter).Parent = pnlRealContent
                        If i = 7 Then
                            CalCellLabel(CalCellLabelCounter).Width = DayWidthLast
                        Else
                            ' One pixel less than the column pitch leaves a one-pixel gap between
                            ' neighbouring columns.
                            CalCellLabel(CalCellLabelCounter).Width = DayWidth - 1
                        End If
                        CalCellLabel(CalCellLabelCounter).Height = 20
                        ' Columns advance by the full DayWidth, starting one pixel in from the
                        ' left edge.
                        CalCellLabel(CalCellLabelCounter).Left = ((i - 1) * DayWidth) + 1
                        CalCellLabel(CalCellLabelCounter).Top = 1
                        CalCellLabel(CalCellLabelCounter).Font = New Font("굴림", 8, FontStyle.Bold)
                        CalCellLabel(CalCellLabelCounter).BackColor = Color.White
                        CalCellLabel(CalCellLabelCounter).TextAlign = ContentAlignment.MiddleCenter

                        '03.요일 명 출력
                        Select Case i
                            Case 1
                                CalCellLabel(CalCellLabelCounter).Text = "일요일"
                                ' Sunday is drawn in red and Saturday below it in blue, matching
                                ' the cell colours set later for columns 1 and 7.
                                CalCellLabel(CalCellLabelCounter).ForeColor = Color.Red
                            Case 2
                                CalCellLabel(CalCellLabelCounter).Text = "월요일"
                            Case 3
                                CalCellLabel(CalCellLabelCounter).Text = "화요일"
                            Case 4
                                CalCellLabel(CalCellLabelCounter).Text = "수요일"
                            Case 5
                                CalCellLabel(CalCellLabelCounter).Text = "목요일"
                            Case 6
                                CalCellLabel(CalCellLabelCounter).Text = "금요일"
                            Case 7
                                CalCellLabel(CalCellLabelCounter).Text = "토요일"
                                CalCellLabel(CalCellLabelCounter).ForeColor = Color.Blue
                        End Select

                        ' This counter covers only the header row and ends at 8 after the seventh
                        ' label.
                        CalCellLabelCounter += 1

                    Else
                        '01.달력 정보 출력 영역. 각 날짜에 해당하는 일정 명 및 휴일 출력
                        CalCell(CalCellCounter) = New NSubControlCarCell
                        CalCell(CalCellCounter).Parent = pnlRealContent

                        If i = 7 Then
                            ' The rightmost cell uses the remainder width so the grid reaches the
                            ' panel's right edge.
                            CalCell(CalCellCounter).Width = DayWidthLast
                        Else
                            CalCell(CalCellCounter).Width = DayWidth - 1
                        End If

                        ' Only the bottom week row differs, taking the remainder height; both
                        ' branches compute position the same way.
                        If j = 7 Then
                            CalCell(CalCellCounter).Height = CalRowHeightLast - 1

                            CalCell(CalCellCounter).Left = ((i - 1) * DayWidth) + 1
                            ' Shifting up by CalRowHeight - 21 places row 2 at 22 pixels, directly
                            ' under the 20-pixel header that starts at 1; e.g. with CalRowHeight
                            ' 80, j = 2 gives 80 + 1 - 59 = 22 and j = 3 gives 160 + 1 - 59 = 102.
                            CalCell(CalCellCounter).Top = ((j - 1) * CalRowHeight) + 1 - (CalRowHeight - 21)
                        Else
                            CalCell(CalCellCounter).Height = CalRowHeight - 1

                            CalCell(CalCellCounter).Left = ((i - 1) * DayWidth) + 1
                            CalCell(CalCellCounter).Top = ((j - 1) * CalRowHeight) + 1 - (CalRowHeight - 21)
                        End If

                        ' Weekend columns get the same red and blue as their header labels.
                        Select Case i
                            Case 1
                                CalCell(CalCellCounter).ForeColor = Color.Red
                            Case 7
                                CalCell(CalCellCounter).ForeColor = Color.Blue
                        End Select

                        '02.이벤트 추가
                        AddHandler CalCell(CalCellCounter).lblDays.Click, AddressOf MemberDetail
                        ' Clicks on the day number and on the holiday label share one handler;
                        ' InitCalendar stores the day number in both labels' Tag, so the sender
                        ' carries the date.
                        AddHandler CalCell(CalCellCounter).lblHoliday.Click, AddressOf MemberDetail
                        ' Double-clicking the schedule list in any cell is routed to
                        ' ScheduleDetail.
                        AddHandler CalCell(CalCellCounter).lvScheduleList.DoubleClick, AddressOf ScheduleDetail

                        ' After the last row this counter has passed 42, the upper bound of
                        ' CalCell.
                        CalCellCounter += 1
                    End If
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub

    '****************************************************************
    '*	Purpose					:	달력 사이즈 재조절 이벤트
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub pnlRealContent_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlRealContent.Resize

        ' Skipped until Load has created every label and cell; without this check the loops would
        ' dereference empty array slots.
        If FormLoadComplete Then
            Dim i As Integer
            Dim CalCellLabelCounter As Integer = 1
            Dim CalCellCounter As Integer = 1
            Dim DayWidth, CalRowHeight As Integer
            Dim DayWidthLast, CalRowHeightLast As Integer
            Dim j As Integer

            DayWidth = 0
            DayWidthLast = 0

            CalRowHeight = 0
            CalRowHeightLast = 0

            '01.기존 달력 정보 Clear
            DayWidth = (pnlContent.Size.Width - 2) / 7
            ' Uses the same width and height rules as GenerateCalendarControl, so a resized grid
            ' keeps the layout a fresh build would produce.
            DayWidthLast = pnlContent.Size.Width - (DayWidth * 6) - 2
            CalRowHeight = (pnlContent.Size.Height - 22) / 6
            CalRowHeightLast = pnlContent.Size.Height - (CalRowHeight * 5) - 22

            '02.달력 생성(Label 및 Child Control)
            Try
                ' The loop order and counter increments must match GenerateCalendarControl so each
                ' index still maps to the same row and column; header labels keep their Top and
                ' Height and move only horizontally.
                For j = 1 To 7
                    For i = 1 To 7
                        '01.요일 출력 라벨
                        If j = 1 Then
                            If i = 7 Then
                                CalCellLabel(CalCellLabelCounter).Width = DayWidthLast
                            Else
                                CalCellLabel(CalCellLabelCounter).Width = DayWidth - 1
                            End If

                            CalCellLabel(CalCellLabelCounter).Left = ((i - 1) * DayWidth) + 1

                            CalCellLabelCounter += 1
                        Else
                            '01.달력 정보 출력 영역. 각 날짜에 해당하는 일정 명 및 휴일 출력
                            If i = 7 Then
                                CalCell(CalCellCounter).Width = DayWidthLast
                            Else
                                CalCell(CalCellCounter).Width = DayWidth - 1
                            End If

                            If j = 7 Then
                                CalCell(CalCellCounter).Height = CalRowHeightLast - 1

                                CalCell(CalCellCounter).Left = ((i - 1) * DayWidth) + 1
                                ' Same offset as at creation: row 2 lands at 22 pixels and each
                                ' following row sits one CalRowHeight lower.
                                CalCell(CalCellCounter).Top = ((j - 1) * CalRowHeight) + 1 - (CalRowHeight - 21)
                            Else
                                CalCell(CalCellCounter).Height = CalRowHeight - 1

                                CalCell(CalCellCounter).Left = ((i - 1) * DayWidth) + 1
                                CalCell(CalCellCounter).Top = ((j - 1) * CalRowHeight) + 1 - (CalRowHeight - 21)
                            End If

                            CalCellCounter += 1
                        End If
                    Next
                Next
            Catch ex As Exception
            End Try
        End If

    End Sub

    '****************************************************************
    '*	Purpose					:	달력 채우기
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub InitCalendar()
        Dim DGDate As Date
        Dim DayCount, i As Integer
        Dim j As Integer = 0
        Dim CalCellCounter As Integer = 0
        Dim ClosestTime As String = ""

        Dim CalYear As Integer = 0
        Dim CalMonth As Integer = 0

        '01.셀 데이터 클리어
        Me.Cursor = Cursors.WaitCursor
        Try
            ' All 42 cells go through InitWinStatus before numbering, because a new month can
            ' occupy different cells than the one shown before.
            For j = 1 To 42
                CalCell(j).InitWinStatus(True)
            Next

        Catch ex As Exception
            Exit Sub

        End Try

        '02.달력 채우기
        CalCellCounter = 1      '공통 달력 채우기
        ' DaysInMonth is 28 to 31 and the first-day weekday is 1 to 7, so the last day lands at
        ' most in cell 7 + 31 - 1 = 37, within the 42 slots.
        DayCount = DateTime.DaysInMonth(CalDate.Year, CalDate.Month)
        ' With Sunday first, Weekday returns 1 for Sunday through 7 for Saturday, which equals the
        ' column, so day 1 goes straight into that cell of the first week; e.g. a month starting
        ' on Wednesday puts day 1 in cell 4 and day 30 in cell 33.
        CalCellCounter = Weekday(CDate(CalDate.Year & "-" & CalDate.Month & "-1"), FirstDayOfWeek.Sunday)

        Try
            For i = 1 To DayCount
                ' The string becomes a Date through Visual Basic's implicit conversion, which
                ' parses it using the current culture.
                DGDate = CalDate.Year & "-" & CalDate.Month & "-" & i

                CalCell(CalCellCounter).lblDays.Text = i.ToString
                ' Tag keeps the day number as text for the click handlers.
                CalCell(CalCellCounter).lblDays.Tag = i.ToString
                CalCell(CalCellCounter).lblHoliday.Tag = i.ToString

                '03.해당 날짜가 오늘 날짜이면 배경 색을 구분한다.
                If DateDiff(DateInterval.Day, Now.ToShortDateString, DGDate.ToShortDateString) = 0 Then
                    ' Today's cell is highlighted; DateDiff on the two short date strings compares
                    ' calendar days only, so the time part of Now is ignored.
                    CalCell(CalCellCounter).BackColor = Color.Moccasin
                Else
                    CalCell(CalCellCounter).BackColor = Color.WhiteSmoke
                End If

                '05.Holiday Schedule Routine 제거
                If ClosestTime.Length > 0 Then
                    Dim FirstWord As String = ClosestTime.Substring(0, 1)
                    If FirstWord = "R" Then
                        CalCell(CalCellCounter).lblHoliday.ForeColor = Color.Red
                    ElseIf FirstWord = "B" Then
                        CalCell(CalCellCounter).lblHoliday.ForeColor = Color.Black
                    End If

                    CalCell(CalCellCounter).lblHoliday.Text = ClosestTime.Substring(1)
                    ClosestTime = ""
                End If

                ' Cells advance one by one, so moving past Saturday wraps to Sunday of the next
                ' week row.
                CalCellCounter += 1
            Next
        Catch ex As Exception
        End Try

        '06.마우스 커서 Normal로 -------------------------------------------------------------
        Me.Cursor = Cursors.Default
    End Sub

    '****************************************************************
    '*	Purpose					:	휴일 체크
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Function HolidaySkip(ByVal TargetDate As Date) As Date
        ' Moves a weekend date to the following Monday and returns a weekday date unchanged.
        Dim ReturnDate As Date = TargetDate

        If ReturnDate.DayOfWeek = DayOfWeek.Saturday Then
            ' Saturday plus two days is Monday, so the Sunday check below no longer matches; e.g.
            ' Saturday the 6th becomes Monday the 8th.
            ReturnDate = ReturnDate.AddDays(2)
        End If

        If ReturnDate.DayOfWeek = DayOfWeek.Sunday Then
            ' Sunday plus one day is Monday.
            ReturnDate = ReturnDate.AddDays(1)
        End If

        Return ReturnDate
    End Function
    '****************************************************************
    '*	Purpose					:	Member 정보 출력
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub MemberDetail(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    '****************************************************************
    '*	Purpose					:	일정 상세 정보 출력
    '*	Parameter				:	
    '*	Return					:	
    '*	Create Date				:	
    '*	Last Update Date		:	
    '*	Comments				:	
    '*	Revision History		:	
    '*	
    '*
    '****************************************************************
    Private Sub ScheduleDetail(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

End Class
