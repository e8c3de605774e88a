' Builds a month-view calendar control: a header row of seven weekday labels sits over a 6-by-7
' grid of ucCalendarCell controls inside pnlCalendarContents, and the grid is resized with the
' panel. Load creates the labels and cells once, then InitCarendalDate fills the month of
' CurrDate, taking each day's label and colour letter from DF_DATE; setting fnSetDate or calling
' fnItemClear repeats that fill. Callers then put items on days with fnItemAdd. Cell clicks,
' double clicks, mouse entry and item double clicks are re-raised as this control's own events.
' The class also holds a table-driven solar-to-lunar converter, sol2lun, and a private lookup that
' turns a date into a colour-coded holiday label from its lunar and solar month-day.
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Imaging
Public Class NControlCalendar

    ''' <summary>
    ''' The grid always shows the month of this date. A click on a dated cell overwrites it without
    ''' redrawing the grid.
    ''' </summary>
    Private CurrDate As Date = Now
    ''' <summary>
    ''' Slots 1 to 7 hold the header labels, Sunday first; slot 0 is never used.
    ''' </summary>
    Private CalCellLabel(7) As Label
    ''' <summary>
    ''' Slots 1 to 42 hold the grid in row-major order, so cell n sits in week row (n - 1) \ 7 + 1
    ''' and column (n - 1) Mod 7 + 1; slot 0 is never used.
    ''' </summary>
    Private CalCell(42) As ucCalendarCell
    ''' <summary>
    ''' Remembers the last clicked cell so the next click can unselect it before selecting the new
    ''' one.
    ''' </summary>
    Private SelectedCell As ucCalendarCell
    ''' <summary>
    ''' Both menus are copied into each cell only when the grid is built in Load. A menu assigned
    ''' after Load is stored here but never reaches the existing cells.
    ''' </summary>
    Private PopMenuCell As ContextMenuStrip
    Private PopMenuCellItem As ContextMenuStrip
    Private ImgIcon As ImageList
    ''' <summary>
    ''' Set only in Load; the grid-indexing methods check it before touching CalCell or
    ''' CalCellLabel.
    ''' </summary>
    Private FormLoadComplete As Boolean = False

    ''' <summary>
    ''' Raised after the clicked cell has been selected and CurrDate has been taken from it.
    ''' </summary>
    Public Event CarCellClick()
    Public Event CarCellDoubleClick()
    Public Event CarCellMouseEnter(ByVal sender As Object)
    ''' <summary>
    ''' Carries the division string and index that the item was given in fnItemAdd.
    ''' </summary>
    Public Event ItemDoubleClick(ByVal ItemDiv As String, ByVal Idx As Integer)

    Private Sub NControlCarendal_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                                       Handles MyBase.Load
        ' The panel fills the control first, so the cell sizes computed from its size in
        ' InitCarendalControl match the visible area.
        Me.pnlCalendarContents.Dock = DockStyle.Fill
        Call InitCarendalControl()
        ' Set only once the cells exist. InitCarendalDate and CelendarSizeChange return early
        ' until then, so the month of the date stored before Load (or of Now) is drawn here.
        FormLoadComplete = True
        Call InitCarendalDate()
    End Sub

    Public Property fnPopMenuCell() As ContextMenuStrip
        Get
            Return PopMenuCell
        End Get
        Set(ByVal value As ContextMenuStrip)
            PopMenuCell = value
        End Set
    End Property
    Public Property fnPopMenuCellitem() As ContextMenuStrip
        Get
            Return PopMenuCellItem
        End Get
        Set(ByVal value As ContextMenuStrip)
            PopMenuCellItem = value
        End Set
    End Property
    ''' <summary>
    ''' After Load, assigning a date redraws the grid for its month at once. Before Load only the
    ''' date is stored, and Load draws it.
    ''' </summary>
    Public Property fnSetDate() As Date
        Set(ByVal value As Date)
            CurrDate = value
            Call InitCarendalDate()
        End Set
        Get
            Return CurrDate
        End Get
    End Property

    Public Property fnSetImageList() As ImageList
        Set(ByVal value As ImageList)
            ImgIcon = value
            Dim i As Integer = 0
            ' Pushes the list to every cell. If the grid is not built yet, the first empty slot
            ' throws, the exception is swallowed and only ImgIcon is kept; fnItemAdd hands it to
            ' each cell it uses later.
            Try
                For i = 1 To 42
                    CalCell(i).fnSetImageList = ImgIcon
                Next
            Catch ex As Exception

            End Try
        End Set
        Get
            Return ImgIcon
        End Get
    End Property

    ''' <summary>
    ''' Puts one item on the first grid cell whose day number equals Days. When no cell matches,
    ''' nothing is added. Any exception from the search or from the cell is swallowed, so a failed
    ''' add gives no sign.
    ''' </summary>
    Public Sub fnItemAdd(ByVal Days As Integer, ByVal ItemDiv As String, ByVal Idx As Integer, ByVal ItemName As String, ByVal ItemToolTip As String, ByVal ImageIndex As Integer, ByVal ItemColor As Color)
        Dim i As Integer
        Dim objCell As ucCalendarCell = Nothing
        i = 0
        Try
            For i = 1 To 42
                ' The search stops at the first match, so it relies on each day number being on
                ' only one cell, as InitCarendalDate places them.
                If CalCell(i).fnGetDay = Days Then
                    objCell = CalCell(i)
                    Exit For
                End If
            Next
            If Not objCell Is Nothing Then
                ' The list is applied again here because fnSetImageList may have been set before
                ' the cells existed.
                objCell.fnSetImageList = ImgIcon
                objCell.fnItemAdd(ItemDiv, Idx, ItemName, ItemToolTip, ImageIndex, ItemColor) ' ImageIndex == 0 : No Image

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Re-runs InitCarendalDate, which resets all 42 cells through InitControl and then refills the
    ''' days; before Load it does nothing.
    ''' </summary>
    Public Sub fnItemClear()
        Call InitCarendalDate()
    End Sub
    ''' <summary>
    ''' Creates the 7 header labels and 42 cells and wires each cell's events to this control. It is
    ''' called only from Load; a second call would add a second set of controls and handlers on top
    ''' of the first.
    ''' </summary>
    Private Sub InitCarendalControl()
        Dim iRow As Integer
        Dim iCol As Integer
        Dim iCnt As Integer = 1
        Dim i As Integer = 1
        Dim CellWidth As Integer = 0
        Dim CellWidth_Last As Integer = 0
        Dim CellHeight As Integer = 0
        Dim CellHeight_Last As Integer = 0

        ' Assigning the floating-point quotient to an Integer rounds it to the nearest whole
        ' number. The seventh column takes whatever is left, so the row spans the panel minus 1 px
        ' on each side. Example: width 705 gives 703 / 7 = 100.43, so CellWidth is 100 and
        ' CellWidth_Last is 705 - 600 - 2 = 103.
        CellWidth = (pnlCalendarContents.Size.Width - 2) / 7
        CellWidth_Last = pnlCalendarContents.Size.Width - (CellWidth * 6) - 2

        ' 22 px are kept for the 20 px header row plus borders, and the sixth week row absorbs the
        ' rounding remainder. Example: height 502 gives 480 / 6 = 80 for each row and 502 - 400 -
        ' 22 = 80 for the last one.
        CellHeight = (pnlCalendarContents.Size.Height - 22) / 6
        CellHeight_Last = pnlCalendarContents.Size.Height - (CellHeight * 5) - 22

        Try
            ' Loop row 1 builds the header labels, counted by iCnt. Rows 2 to 7 build the six week
            ' rows of cells, counted by i.
            For iRow = 1 To 7
                For iCol = 1 To 7
                    If iRow = 1 Then
                        CalCellLabel(iCnt) = New Label
                        CalCellLabel(iCnt).Parent = pnlCalendarContents
                        If iCol = 7 Then
                            CalCellLabel(iCnt).Width = CellWidth_Last
                        Else
                            ' Making each column one pixel narrower than the pitch leaves a 1 px
                            ' gap between columns; the last column is not trimmed.
                            CalCellLabel(iCnt).Width = CellWidth - 1
                        End If
                        CalCellLabel(iCnt).Height = 20
                        CalCellLabel(iCnt).Left = ((iCol - 1) * (CellWidth)) + 1
                        CalCellLabel(iCnt).Top = 1
                        CalCellLabel(iCnt).BackColor = Color.White
                        CalCellLabel(iCnt).TextAlign = ContentAlignment.MiddleCenter
                        Select Case iCol
                            Case 1
                                CalCellLabel(iCnt).Text = "일"
                                CalCellLabel(iCnt).ForeColor = Color.Red
                            Case 2
                                CalCellLabel(iCnt).Text = "월"
                            Case 3
                                CalCellLabel(iCnt).Text = "화"
                            Case 4
                                CalCellLabel(iCnt).Text = "수"
                            Case 5
                                CalCellLabel(iCnt).Text = "목"
                            Case 6
                                CalCellLabel(iCnt).Text = "금"
                            Case 7
                                CalCellLabel(iCnt).Text = "토"
                                CalCellLabel(iCnt).ForeColor = Color.Blue
                        End Select
                        ' The longer weekday caption is used only when the columns are wider than
                        ' 50 px.
                        If CellWidth > 50 Then
                            CalCellLabel(iCnt).Text &= "요일"
                        End If

                        iCnt += 1
                    Else
                        CalCell(i) = New ucCalendarCell
                        CalCell(i).Parent = pnlCalendarContents
                        ' These are the menus current at this moment; see the fields.
                        CalCell(i).fnPopMenuCell = Me.fnPopMenuCell
                        CalCell(i).fnPopMenuCellitem = Me.fnPopMenuCellitem

                        If iCol = 7 Then
                            CalCell(i).Width = CellWidth_Last
                        Else
                            CalCell(i).Width = CellWidth - 1
                        End If
                        ' The last week row takes the leftover height.
                        If iRow = 7 Then
                            CalCell(i).Height = CellHeight_Last - 1
                            CalCell(i).Left = ((iCol - 1) * CellWidth) + 1
                            ' Top simplifies to (iRow - 2) * CellHeight + 22, so the first week
                            ' row starts just below the 20 px header placed at Top 1. Example:
                            ' CellHeight 80 gives Top 22 for row 2 and 102 for row 3.
                            CalCell(i).Top = ((iRow - 1) * (CellHeight)) + 1 - (CellHeight - 21)
                        Else
                            CalCell(i).Height = CellHeight - 1
                            CalCell(i).Left = ((iCol - 1) * CellWidth) + 1
                            CalCell(i).Top = ((iRow - 1) * (CellHeight)) + 1 - (CellHeight - 21)

                        End If
                        ' The Sunday column is red and the Saturday column blue, matching the
                        ' header labels.
                        Select Case iCol
                            Case 1
                                CalCell(i).ForeColor = Color.Red
                            Case 7
                                CalCell(i).ForeColor = Color.Blue
                        End Select

                        ' Each cell's events go to the handlers at the end of the event section,
                        ' which re-raise them as this control's events.
                        AddHandler CalCell(i).CalCellClick, AddressOf InCalCellClick
                        AddHandler CalCell(i).CalCellDoubleClick, AddressOf InCalCellDoubleClick
                        AddHandler CalCell(i).CalCellMouseEnter, AddressOf InCalCellMouseEnter
                        AddHandler CalCell(i).ItemDoubleClick, AddressOf InItemDoubleClick

                        i += 1
                    End If
                Next
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Resets all 42 cells, then writes each day of CurrDate's month into consecutive cells,
    ''' starting at the cell whose column is the weekday of the 1st. Each day is first filled from
    ''' DF_DATE.fnGetHoliday. Where the monthly record list from DF_DATE has a non-empty entry for
    ''' that day, the entry then overwrites the label and colour. Any failure is shown in a message
    ''' box with its stack trace, and Finally restores the cursor either way.
    ''' </summary>
    Private Sub InitCarendalDate()
        If FormLoadComplete = False Then Exit Sub
        Dim ke As Integer = 0
        Dim tmp_Carstate As String = ""
        Dim i As Integer = 0
        Dim dayF As Integer = 0
        Dim datNewFirst As Date
        Dim daynum As Integer = 0
        Dim T_Data As DataTable
        Dim LunarValue As String
        Dim objDate As Date = Now

        Dim aTmpHoliday() As String
        Dim HolidayRecord As String = ""
        Dim oldHoliday As String = ""
        Dim FontColor As Color = Color.Black
        Dim tmpStr As String

        Try
            Me.Cursor = Cursors.WaitCursor

            For ke = 1 To 42
                ' Every cell is reset before any day is written, so the fill below starts from a
                ' uniform grid.
                Call CalCell(ke).InitControl()
            Next

            i = 1

            dayF = Date.DaysInMonth(CurrDate.Year, CurrDate.Month)
            datNewFirst = New Date(CurrDate.Year, CurrDate.Month, 1)
            ' Weekday counts Sunday as 1, so daynum is both the column of the 1st and its cell
            ' index. Example: a month starting on Wednesday gives daynum 4, so day 1 goes to cell
            ' 4 and day 31 to cell 34. The highest index ever reached is 7 + 31 - 1 = 37, within
            ' the 42 cells.
            daynum = Weekday(datNewFirst, FirstDayOfWeek.Sunday)
            For ke = i To dayF
                objDate = New Date(CurrDate.Year, CurrDate.Month, ke)
                HolidayRecord = DF_DATE.fnGetHoliday(objDate, False, False)
                ' A holiday record is one colour letter followed by the label text: R is red, G
                ' gray, and anything else black. The letter is removed before the text reaches the
                ' cell. An empty record leaves the day black with no label.
                If HolidayRecord.Length > 0 Then
                    tmpStr = HolidayRecord.Substring(0, 1)
                    If tmpStr = "R" Then  ' 빨강색
                        FontColor = Color.Red
                    ElseIf tmpStr = "G" Then ' 회색
                        FontColor = Color.Gray
                    ElseIf tmpStr = "B" Then ' 검정색
                        FontColor = Color.Black
                    Else  ' 검정색
                        FontColor = Color.Black
                    End If

                    CalCell(daynum).fnSetDay(CurrDate, ke, HolidayRecord.Substring(1), FontColor)
                Else
                    CalCell(daynum).fnSetDay(CurrDate, ke, "", Color.Black)

                End If

                ' daynum moves with ke, so day ke always lands in cell (weekday of the 1st) + ke -
                ' 1.
                daynum += 1
            Next

            ' In this second pass the array is read as one record per day, in order from the 1st.
            ' The counter i still holds 1 here because the first loop counted with ke. The pass
            ' stops after dayF entries, and a shorter array leaves the later days as the first
            ' pass set them.
            aTmpHoliday = DF_DATE.fnGetHoliday_FromDB_Month(CurrDate.Year, CurrDate.Month)
            datNewFirst = New Date(CurrDate.Year, CurrDate.Month, 1)
            daynum = Weekday(datNewFirst, FirstDayOfWeek.Sunday)

            For Each HolidayRecord In aTmpHoliday
                ' An empty entry keeps the first pass's result, but the pass still moves on to the
                ' next day.
                If HolidayRecord.Length > 0 Then
                    tmpStr = HolidayRecord.Substring(0, 1)
                    If tmpStr = "R" Then
                        FontColor = Color.Red
                    ElseIf tmpStr = "G" Then ' 회색
                        FontColor = Color.Gray
                    ElseIf tmpStr = "B" Then ' 검정색
                        FontColor = Color.Black
                    Else  ' 검정색
                        FontColor = Color.Black
                    End If
                    CalCell(daynum).fnSetDay(CurrDate, i, HolidayRecord.Substring(1), FontColor)
                End If

                i += 1
                daynum += 1
                If i > dayF Then
                    Exit For
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        Finally

            Me.Cursor = Cursors.Default


        End Try

    End Sub
    Private Sub pnlCalendarContents_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlCalendarContents.SizeChanged
        Call CelendarSizeChange()
    End Sub
    ''' <summary>
    ''' Moves and resizes the labels and cells built in Load to fit the panel's new size, using the
    ''' same arithmetic as InitCarendalControl, except that columns never get narrower than 60 px.
    ''' Before Load it returns at once, because the controls do not exist yet.
    ''' </summary>
    Private Sub CelendarSizeChange()
        If FormLoadComplete = False Then Exit Sub
        Dim iRow As Integer
        Dim iCol As Integer
        Dim iCnt As Integer = 1
        Dim i As Integer = 1
        Dim CellWidth As Integer = 0
        Dim CellWidth_Last As Integer = 0
        Dim CellHeight As Integer = 0
        Dim CellHeight_Last As Integer = 0


        CellWidth = (pnlCalendarContents.Size.Width - 2) / 7
        CellWidth_Last = pnlCalendarContents.Size.Width - (CellWidth * 6) - 2


        CellHeight = (pnlCalendarContents.Size.Height - 22) / 6
        CellHeight_Last = pnlCalendarContents.Size.Height - (CellHeight * 5) - 22

        ' Below 60 px both column widths are fixed at 60, every row loses 4 px, and the panel
        ' scrolls instead. Example: width 352 gives 350 / 7 = 50, so the grid becomes 7 x 60 px
        ' wide, wider than the panel.
        If CellWidth < 60 Then
            CellWidth = 60
            CellWidth_Last = 60
            CellHeight = CellHeight - 4
            CellHeight_Last = CellHeight_Last - 4
            Me.pnlCalendarContents.AutoScroll = True
        Else
            Me.pnlCalendarContents.AutoScroll = False

        End If

        Try
            For iRow = 1 To 7
                For iCol = 1 To 7
                    If iRow = 1 Then
                        If iCol = 7 Then
                            ' Header labels keep the Top and Height set in Load; only their
                            ' widths, Left and captions change here.
                            CalCellLabel(iCnt).Width = CellWidth_Last
                        Else
                            CalCellLabel(iCnt).Width = CellWidth - 1
                        End If

                        CalCellLabel(iCnt).Left = ((iCol - 1) * CellWidth) + 1
                        Select Case iCol
                            Case 1
                                ' Captions are reassigned rather than appended to, so repeated
                                ' resizes don't stack the suffix.
                                CalCellLabel(iCnt).Text = "일"
                                CalCellLabel(iCnt).ForeColor = Color.Red
                            Case 2
                                CalCellLabel(iCnt).Text = "월"
                            Case 3
                                CalCellLabel(iCnt).Text = "화"
                            Case 4
                                CalCellLabel(iCnt).Text = "수"
                            Case 5
                                CalCellLabel(iCnt).Text = "목"
                            Case 6
                                CalCellLabel(iCnt).Text = "금"
                            Case 7
                                CalCellLabel(iCnt).Text = "토"
                                CalCellLabel(iCnt).ForeColor = Color.Blue
                        End Select
                        ' The clamp above leaves CellWidth at 60 or more, so on resize this suffix
                        ' is always added.
                        If CellWidth > 50 Then
                            CalCellLabel(iCnt).Text &= "요일"
                        End If

                        iCnt += 1
                    Else
                        If iCol = 7 Then
                            CalCell(i).Width = CellWidth_Last
                        Else
                            CalCell(i).Width = CellWidth - 1
                        End If
                        If iRow = 7 Then
                            CalCell(i).Height = CellHeight_Last - 1
                            CalCell(i).Left = ((iCol - 1) * CellWidth) + 1
                            CalCell(i).Top = ((iRow - 1) * (CellHeight)) + 1 - (CellHeight - 21)
                        Else
                            CalCell(i).Height = CellHeight - 1
                            CalCell(i).Left = ((iCol - 1) * (CellWidth)) + 1
                            CalCell(i).Top = ((iRow - 1) * (CellHeight)) + 1 - (CellHeight - 21)
                        End If


                        i += 1
                    End If
                Next
            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The clicked cell becomes the selected one and its date (Tag) the control's date.
    ''' </summary>
    Private Sub InCalCellClick(ByVal sender As Object)
        Dim cell As ucCalendarCell = CType(sender, ucCalendarCell)
        ' A cell reporting day 0 is ignored: it is not selected and CarCellClick is not raised.
        If cell.fnGetDay = 0 Then Exit Sub
        If SelectedCell IsNot Nothing Then SelectedCell.fnSetUnSelectedDay()
        SelectedCell = cell
        SelectedCell.fnSetSelectedDay()
        ' CurrDate changes only when the cell's Tag holds a Date. No redraw happens here.
        If TypeOf cell.Tag Is Date Then CurrDate = CDate(cell.Tag)
        RaiseEvent CarCellClick()
    End Sub
    Private Sub InCalCellMouseEnter(ByVal sender As Object)
        RaiseEvent CarCellMouseEnter(sender)
    End Sub
    Private Sub InCalCellDoubleClick(ByVal sender As Object)
        ' A double click doesn't change the selection or CurrDate; it is only passed on.
        RaiseEvent CarCellDoubleClick()
    End Sub
    Private Sub InItemDoubleClick(ByVal ItemDiv As String, ByVal ItemIdx As Integer)
        RaiseEvent ItemDoubleClick(ItemDiv, ItemIdx)
    End Sub
    ''' <summary>
    ''' The lunar table text and the month-length text are rebuilt and split into the two arrays on
    ''' every sol2lun call.
    ''' </summary>
    Dim aDaydiff As String = ""
    Dim aSDay As String = ""
    Dim aTmpDaydiff() As String
    Dim aTmpSDay() As String

    ''' <summary>
    ''' Fills aDaydiff with 12 comma-separated codes per lunar year from 1841 to 2043, one per month
    ''' in order, so year y, month m is entry (y - 1841) * 12 + m - 1. In sol2lun, code 1 is a
    ''' 29-day month and code 2 a 30-day month. Codes 3 to 6 mark a month followed by a leap month,
    ''' the pair lasting 29+29, 29+30, 30+29 or 30+30 days. The final year has no trailing comma, so
    ''' Split yields exactly 203 * 12 entries.
    ''' </summary>
    Sub init_aDaydiff()
        '신정자료
        aDaydiff = "1,2,4,1,1,2,1,2,1,2,2,1," '1841
        aDaydiff = aDaydiff & "2,2,1,2,1,1,2,1,2,1,2,1," '1842
        aDaydiff = aDaydiff & "2,2,2,1,2,1,4,1,2,1,2,1," '1843
        aDaydiff = aDaydiff & "2,2,1,2,1,2,1,2,1,2,1,2," '1844
        aDaydiff = aDaydiff & "1,2,1,2,2,1,2,1,2,1,2,1," '1845
        aDaydiff = aDaydiff & "2,1,2,1,5,2,1,2,2,1,2,1," '1846
        aDaydiff = aDaydiff & "2,1,1,2,1,2,1,2,2,2,1,2," '1847
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,1,2,2,2,1," '1848
        aDaydiff = aDaydiff & "2,1,2,3,2,1,2,1,2,1,2,2," '1849
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,1,2,2,1,2," '1850
        aDaydiff = aDaydiff & "2,2,1,2,1,1,2,1,2,1,5,2," '1851
        aDaydiff = aDaydiff & "2,1,2,2,1,1,2,1,2,1,1,2," '1852
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,2,1,2,1,2," '1853
        aDaydiff = aDaydiff & "1,2,1,2,1,2,5,2,1,2,1,2," '1854
        aDaydiff = aDaydiff & "1,1,2,1,2,2,1,2,2,1,2,1," '1855
        aDaydiff = aDaydiff & "2,1,1,2,1,2,1,2,2,2,1,2," '1856
        aDaydiff = aDaydiff & "1,2,1,1,5,2,1,2,1,2,2,2," '1857
        aDaydiff = aDaydiff & "1,2,1,1,2,1,1,2,2,1,2,2," '1858
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,1,2,1,2,2," '1859
        aDaydiff = aDaydiff & "2,1,6,1,1,2,1,1,2,1,2,2," '1860
        aDaydiff = aDaydiff & "1,2,2,1,2,1,2,1,2,1,1,2," '1861
        aDaydiff = aDaydiff & "2,1,2,1,2,2,1,2,2,3,1,2," '1862
        aDaydiff = aDaydiff & "1,2,2,1,2,1,2,2,1,2,1,2," '1863
        aDaydiff = aDaydiff & "1,1,2,1,2,1,2,2,1,2,2,1," '1864
        aDaydiff = aDaydiff & "2,1,1,2,4,1,2,2,1,2,2,1," '1865
        aDaydiff = aDaydiff & "2,1,1,2,1,1,2,2,1,2,2,2," '1866
        aDaydiff = aDaydiff & "1,2,1,1,2,1,1,2,1,2,2,2," '1867
        aDaydiff = aDaydiff & "1,2,2,3,2,1,1,2,1,2,2,1," '1868
        aDaydiff = aDaydiff & "2,2,2,1,1,2,1,1,2,1,2,1," '1869
        aDaydiff = aDaydiff & "2,2,2,1,2,1,2,1,1,5,2,1," '1870
        aDaydiff = aDaydiff & "2,2,1,2,2,1,2,1,2,1,1,2," '1871
        aDaydiff = aDaydiff & "1,2,1,2,2,1,2,1,2,2,1,2," '1872
        aDaydiff = aDaydiff & "1,1,2,1,2,4,2,1,2,2,1,2," '1873
        aDaydiff = aDaydiff & "1,1,2,1,2,1,2,1,2,2,2,1," '1874
        aDaydiff = aDaydiff & "2,1,1,2,1,1,2,1,2,2,2,1," '1875
        aDaydiff = aDaydiff & "2,2,1,1,5,1,2,1,2,2,1,2," '1876
        aDaydiff = aDaydiff & "2,2,1,1,2,1,1,2,1,2,1,2," '1877
        aDaydiff = aDaydiff & "2,2,1,2,1,2,1,1,2,1,2,1," '1878
        aDaydiff = aDaydiff & "2,2,4,2,1,2,1,1,2,1,2,1," '1879
        aDaydiff = aDaydiff & "2,1,2,2,1,2,2,1,2,1,1,2," '1880
        aDaydiff = aDaydiff & "1,2,1,2,1,2,5,2,2,1,2,1," '1881
        aDaydiff = aDaydiff & "1,2,1,2,1,2,1,2,2,1,2,2," '1882
        aDaydiff = aDaydiff & "1,1,2,1,1,2,1,2,2,2,1,2," '1883
        aDaydiff = aDaydiff & "2,1,1,2,3,2,1,2,2,1,2,2," '1884
        aDaydiff = aDaydiff & "2,1,1,2,1,1,2,1,2,1,2,2," '1885
        aDaydiff = aDaydiff & "2,1,2,1,2,1,1,2,1,2,1,2," '1886
        aDaydiff = aDaydiff & "2,2,1,5,2,1,1,2,1,2,1,2," '1887
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,1,2,1,2,1," '1888
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,2,1,2,1,2," '1889
        aDaydiff = aDaydiff & "1,5,2,1,2,2,1,2,1,2,1,2," '1890
        aDaydiff = aDaydiff & "1,2,1,2,1,2,1,2,2,1,2,2," '1891
        aDaydiff = aDaydiff & "1,1,2,1,1,5,2,2,1,2,2,2," '1892
        aDaydiff = aDaydiff & "1,1,2,1,1,2,1,2,1,2,2,2," '1893
        aDaydiff = aDaydiff & "1,2,1,2,1,1,2,1,2,1,2,2," '1894
        aDaydiff = aDaydiff & "2,1,2,1,5,1,2,1,2,1,2,1," '1895
        aDaydiff = aDaydiff & "2,2,2,1,2,1,1,2,1,2,1,2," '1896
        aDaydiff = aDaydiff & "1,2,2,1,2,1,2,1,2,1,2,1," '1897
        aDaydiff = aDaydiff & "2,1,5,2,2,1,2,1,2,1,2,1," '1898
        aDaydiff = aDaydiff & "2,1,2,1,2,1,2,2,1,2,1,2," '1899
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,5,2,2,1,2," '1900
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,1,2,2,2,1," '1901
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,2,1,2,2,2," '1902
        aDaydiff = aDaydiff & "1,2,1,2,3,2,1,1,2,2,1,2," '1903
        aDaydiff = aDaydiff & "2,2,1,2,1,1,2,1,1,2,2,1," '1904
        aDaydiff = aDaydiff & "2,2,1,2,2,1,1,2,1,2,1,2," '1905
        aDaydiff = aDaydiff & "1,2,2,4,1,2,1,2,1,2,1,2," '1906
        aDaydiff = aDaydiff & "1,2,1,2,1,2,2,1,2,1,2,1," '1907
        aDaydiff = aDaydiff & "2,1,1,2,2,1,2,1,2,2,1,2," '1908
        aDaydiff = aDaydiff & "1,5,1,2,1,2,1,2,2,2,1,2," '1909
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,1,2,2,2,1," '1910
        aDaydiff = aDaydiff & "2,1,2,1,1,5,1,2,2,1,2,2," '1911
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,1,2,2,1,2," '1912
        aDaydiff = aDaydiff & "2,2,1,2,1,1,2,1,1,2,1,2," '1913
        aDaydiff = aDaydiff & "2,2,1,2,5,1,2,1,2,1,1,2," '1914
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,2,1,2,1,2," '1915
        aDaydiff = aDaydiff & "1,2,1,2,1,2,2,1,2,1,2,1," '1916
        aDaydiff = aDaydiff & "2,3,2,1,2,2,1,2,2,1,2,1," '1917
        aDaydiff = aDaydiff & "2,1,1,2,1,2,1,2,2,2,1,2," '1918
        aDaydiff = aDaydiff & "1,2,1,1,2,1,5,2,2,1,2,2," '1919
        aDaydiff = aDaydiff & "1,2,1,1,2,1,1,2,2,1,2,2," '1920
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,1,2,1,2,2," '1921
        aDaydiff = aDaydiff & "2,1,2,2,3,2,1,1,2,1,2,2," '1922
        aDaydiff = aDaydiff & "1,2,2,1,2,1,2,1,2,1,1,2," '1923
        aDaydiff = aDaydiff & "2,1,2,1,2,2,1,2,1,2,1,1," '1924
        aDaydiff = aDaydiff & "2,1,2,5,2,1,2,2,1,2,1,2," '1925
        aDaydiff = aDaydiff & "1,1,2,1,2,1,2,2,1,2,2,1," '1926
        aDaydiff = aDaydiff & "2,1,1,2,1,2,1,2,2,1,2,2," '1927
        aDaydiff = aDaydiff & "1,5,1,2,1,1,2,2,1,2,2,2," '1928
        aDaydiff = aDaydiff & "1,2,1,1,2,1,1,2,1,2,2,2," '1929
        aDaydiff = aDaydiff & "1,2,2,1,1,5,1,2,1,2,2,1," '1930
        aDaydiff = aDaydiff & "2,2,2,1,1,2,1,1,2,1,2,1," '1931
        aDaydiff = aDaydiff & "2,2,2,1,2,1,2,1,1,2,1,2," '1932
        aDaydiff = aDaydiff & "1,2,2,1,6,1,2,1,2,1,1,2," '1933
        aDaydiff = aDaydiff & "1,2,1,2,2,1,2,2,1,2,1,2," '1934
        aDaydiff = aDaydiff & "1,1,2,1,2,1,2,2,1,2,2,1," '1935
        aDaydiff = aDaydiff & "2,1,4,1,2,1,2,1,2,2,2,1," '1936
        aDaydiff = aDaydiff & "2,1,1,2,1,1,2,1,2,2,2,1," '1937
        aDaydiff = aDaydiff & "2,2,1,1,2,1,4,1,2,2,1,2," '1938
        aDaydiff = aDaydiff & "2,2,1,1,2,1,1,2,1,2,1,2," '1939
        aDaydiff = aDaydiff & "2,2,1,2,1,2,1,1,2,1,2,1," '1940
        aDaydiff = aDaydiff & "2,2,1,2,2,4,1,1,2,1,2,1," '1941
        aDaydiff = aDaydiff & "2,1,2,2,1,2,2,1,2,1,1,2," '1942
        aDaydiff = aDaydiff & "1,2,1,2,1,2,2,1,2,2,1,2," '1943
        aDaydiff = aDaydiff & "1,1,2,4,1,2,1,2,2,1,2,2," '1944
        aDaydiff = aDaydiff & "1,1,2,1,1,2,1,2,2,2,1,2," '1945
        aDaydiff = aDaydiff & "2,1,1,2,1,1,2,1,2,2,1,2," '1946
        aDaydiff = aDaydiff & "2,5,1,2,1,1,2,1,2,1,2,2," '1947
        aDaydiff = aDaydiff & "2,1,2,1,2,1,1,2,1,2,1,2," '1948
        aDaydiff = aDaydiff & "2,2,1,2,1,2,3,2,1,2,1,2," '1949
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,1,2,1,2,1," '1950
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,2,1,2,1,2," '1951
        aDaydiff = aDaydiff & "1,2,1,2,4,2,1,2,1,2,1,2," '1952
        aDaydiff = aDaydiff & "1,2,1,1,2,2,1,2,2,1,2,2," '1953
        aDaydiff = aDaydiff & "1,1,2,1,1,2,1,2,2,1,2,2," '1954
        aDaydiff = aDaydiff & "2,1,4,1,1,2,1,2,1,2,2,2," '1955
        aDaydiff = aDaydiff & "1,2,1,2,1,1,2,1,2,1,2,2," '1956
        aDaydiff = aDaydiff & "2,1,2,1,2,1,1,5,2,1,2,2," '1957
        aDaydiff = aDaydiff & "1,2,2,1,2,1,1,2,1,2,1,2," '1958
        aDaydiff = aDaydiff & "1,2,2,1,2,1,2,1,2,1,2,1," '1959
        aDaydiff = aDaydiff & "2,1,2,1,2,5,2,1,2,1,2,1," '1960
        aDaydiff = aDaydiff & "2,1,2,1,2,1,2,2,1,2,1,2," '1961
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,2,1,2,2,1," '1962
        aDaydiff = aDaydiff & "2,1,2,3,2,1,2,1,2,2,2,1," '1963
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,2,1,2,2,2," '1964
        aDaydiff = aDaydiff & "1,2,1,2,1,1,2,1,1,2,2,1," '1965
        aDaydiff = aDaydiff & "2,2,5,2,1,1,2,1,1,2,2,1," '1966
        aDaydiff = aDaydiff & "2,2,1,2,2,1,1,2,1,2,1,2," '1967
        aDaydiff = aDaydiff & "1,2,2,1,2,1,5,2,1,2,1,2," '1968
        aDaydiff = aDaydiff & "1,2,1,2,1,2,2,1,2,1,2,1," '1969
        aDaydiff = aDaydiff & "2,1,1,2,2,1,2,1,2,2,1,2," '1970
        aDaydiff = aDaydiff & "1,2,1,1,5,2,1,2,2,2,1,2," '1971
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,1,2,2,2,1," '1972
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,1,2,2,2,1," '1973
        aDaydiff = aDaydiff & "2,2,1,5,1,2,1,1,2,2,1,2," '1974
        aDaydiff = aDaydiff & "2,2,1,2,1,1,2,1,1,2,1,2," '1975
        aDaydiff = aDaydiff & "2,2,1,2,1,2,1,5,2,1,1,2," '1976
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,2,1,2,1,1," '1977
        aDaydiff = aDaydiff & "2,2,1,2,1,2,2,1,2,1,2,1," '1978
        aDaydiff = aDaydiff & "2,1,1,2,1,6,1,2,2,1,2,1," '1979
        aDaydiff = aDaydiff & "2,1,1,2,1,2,1,2,2,1,2,2," '1980
        aDaydiff = aDaydiff & "1,2,1,1,2,1,1,2,2,1,2,2," '1981
        aDaydiff = aDaydiff & "2,1,2,3,2,1,1,2,2,1,2,2," '1982
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,1,2,1,2,2," '1983
        aDaydiff = aDaydiff & "2,1,2,2,1,1,2,1,1,5,2,2," '1984
        aDaydiff = aDaydiff & "1,2,2,1,2,1,2,1,1,2,1,2," '1985
        aDaydiff = aDaydiff & "1,2,2,1,2,2,1,2,1,2,1,1," '1986
        aDaydiff = aDaydiff & "2,1,2,2,1,5,2,2,1,2,1,2," '1987
        aDaydiff = aDaydiff & "1,1,2,1,2,1,2,2,1,2,2,1," '1988
        aDaydiff = aDaydiff & "2,1,1,2,1,2,1,2,2,1,2,2," '1989
        aDaydiff = aDaydiff & "1,2,1,1,5,1,2,1,2,2,2,2," '1990
        aDaydiff = aDaydiff & "1,2,1,1,2,1,1,2,1,2,2,2," '1991
        aDaydiff = aDaydiff & "1,2,2,1,1,2,1,1,2,1,2,2," '1992
        aDaydiff = aDaydiff & "1,2,5,2,1,2,1,1,2,1,2,1," '1993
        aDaydiff = aDaydiff & "2,2,2,1,2,1,2,1,1,2,1,2," '1994
        aDaydiff = aDaydiff & "1,2,2,1,2,2,1,5,2,1,1,2," '1995
        aDaydiff = aDaydiff & "1,2,1,2,2,1,2,1,2,2,1,2," '1996
        aDaydiff = aDaydiff & "1,1,2,1,2,1,2,2,1,2,2,1," '1997
        aDaydiff = aDaydiff & "2,1,1,2,3,2,2,1,2,2,2,1," '1998
        aDaydiff = aDaydiff & "2,1,1,2,1,1,2,1,2,2,2,1," '1999
        aDaydiff = aDaydiff & "2,2,1,1,2,1,1,2,1,2,2,1," '2000
        aDaydiff = aDaydiff & "2,2,2,3,2,1,1,2,1,2,1,2," '2001
        aDaydiff = aDaydiff & "2,2,1,2,1,2,1,1,2,1,2,1," '2002
        aDaydiff = aDaydiff & "2,2,1,2,2,1,2,1,1,2,1,2," '2003
        aDaydiff = aDaydiff & "1,5,2,2,1,2,1,2,2,1,1,2," '2004
        aDaydiff = aDaydiff & "1,2,1,2,1,2,2,1,2,2,1,2," '2005
        aDaydiff = aDaydiff & "1,1,2,1,2,1,5,2,2,1,2,2," '2006
        aDaydiff = aDaydiff & "1,1,2,1,1,2,1,2,2,2,1,2," '2007
        aDaydiff = aDaydiff & "2,1,1,2,1,1,2,1,2,2,1,2," '2008
        aDaydiff = aDaydiff & "2,2,1,1,5,1,2,1,2,1,2,2," '2009
        aDaydiff = aDaydiff & "2,1,2,1,2,1,1,2,1,2,1,2," '2010
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,1,2,1,2,1," '2011
        aDaydiff = aDaydiff & "2,1,6,2,1,2,1,1,2,1,2,1," '2012
        aDaydiff = aDaydiff & "2,1,2,2,1,2,1,2,1,2,1,2," '2013
        aDaydiff = aDaydiff & "1,2,1,2,1,2,1,2,5,2,1,2," '2014
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,2,2,1,2,2," '2015
        aDaydiff = aDaydiff & "1,1,2,1,1,2,1,2,2,1,2,2," '2016
        aDaydiff = aDaydiff & "2,1,1,2,3,2,1,2,1,2,2,2," '2017
        aDaydiff = aDaydiff & "1,2,1,2,1,1,2,1,2,1,2,2," '2018
        aDaydiff = aDaydiff & "2,1,2,1,2,1,1,2,1,2,1,2," '2019
        aDaydiff = aDaydiff & "2,1,2,5,2,1,1,2,1,2,1,2," '2020
        aDaydiff = aDaydiff & "1,2,2,1,2,1,2,1,2,1,2,1," '2021
        aDaydiff = aDaydiff & "2,1,2,1,2,2,1,2,1,2,1,2," '2022
        aDaydiff = aDaydiff & "1,5,2,1,2,1,2,2,1,2,1,2," '2023
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,2,1,2,2,1," '2024
        aDaydiff = aDaydiff & "2,1,2,1,1,5,2,1,2,2,2,1," '2025
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,2,1,2,2,2," '2026
        aDaydiff = aDaydiff & "1,2,1,2,1,1,2,1,1,2,2,2," '2027
        aDaydiff = aDaydiff & "1,2,2,1,5,1,2,1,1,2,2,1," '2028
        aDaydiff = aDaydiff & "2,2,1,2,2,1,1,2,1,1,2,2," '2029
        aDaydiff = aDaydiff & "1,2,1,2,2,1,2,1,2,1,2,1," '2030
        aDaydiff = aDaydiff & "2,1,5,2,1,2,2,1,2,1,2,1," '2031
        aDaydiff = aDaydiff & "2,1,1,2,1,2,2,1,2,2,1,2," '2032
        aDaydiff = aDaydiff & "1,2,1,1,2,1,5,2,2,2,1,2," '2033
        aDaydiff = aDaydiff & "1,2,1,1,2,1,2,1,2,2,2,1," '2034
        aDaydiff = aDaydiff & "2,1,2,1,1,2,1,1,2,2,1,2," '2035
        aDaydiff = aDaydiff & "2,2,1,2,1,4,1,1,2,1,2,2," '2036
        aDaydiff = aDaydiff & "2,2,1,2,1,1,2,1,1,2,1,2," '2037
        aDaydiff = aDaydiff & "2,2,1,2,1,2,1,2,1,1,2,1," '2038
        aDaydiff = aDaydiff & "2,2,1,2,5,2,1,2,1,2,1,1," '2039
        aDaydiff = aDaydiff & "2,1,2,2,1,2,2,1,2,1,2,1," '2040
        aDaydiff = aDaydiff & "2,1,1,2,1,2,2,1,2,2,1,2," '2041 
        aDaydiff = aDaydiff & "1,5,1,2,1,2,1,2,2,2,1,2," '2042
        aDaydiff = aDaydiff & "1,2,1,1,2,1,1,2,2,1,2,2"   '2043
    End Sub
    ''' <summary>
    ''' Solar month lengths from January to December. February is 0 here and is replaced in sol2lun
    ''' with 28 or 29.
    ''' </summary>
    Sub init_aSDay()
        aSDay = "31,0,31,30,31,30,31,31,30,31,30,31"
    End Sub

    ''' <summary>
    ''' Returns 1 for a Gregorian leap year and 0 otherwise: a year divisible by 4 but not by 100,
    ''' or divisible by 400. Example: 1900 gives 0, 2000 gives 1 and 2024 gives 1.
    ''' </summary>
    Public Function disYoon(ByVal yy As Integer) As Integer
        If yy Mod 4 <> 0 Then
            disYoon = 0
        ElseIf yy Mod 100 <> 0 Then
            disYoon = 1
        ElseIf yy Mod 400 <> 0 Then
            disYoon = 0
        Else
            disYoon = 1
        End If
    End Function
    ''' <summary>
    ''' Converts a solar date into a lunar date string, yyyy-MM-dd, using the aDaydiff table. It
    ''' counts days since year 1 and subtracts IniSDay to get a 1-based offset into the table. It
    ''' then subtracts whole lunar years and then lunar months until the offset fits. yy must lie
    ''' between 1841 and 2043; outside that span the table lookups go out of range and throw.
    ''' </summary>
    Public Function sol2lun(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer) As String
        Dim TotD As Long
        Dim degD As Long
        Dim sumTotD() As Integer
        Dim ii As Integer
        Dim yun As Integer
        Dim tmpD As Integer
        Dim dYear As Integer
        Dim dMonth As Integer
        Dim dDay As Integer
        Dim i, j As Integer
        Dim IniSDay As Long = 672069
        Call init_aSDay()
        Call init_aDaydiff()
        aTmpDaydiff = Split(aDaydiff, ",")
        aTmpSDay = Split(aSDay, ",")


        If disYoon(yy) = 1 Then
            ' The string array takes the number through implicit conversion, and the Int call
            ' below reads it back.
            aTmpSDay(1) = 29
        Else
            aTmpSDay(1) = 28
        End If
        ' Counts the days in all years before yy under Gregorian rules. Example: yy = 2024 gives
        ' 2023 * 365 + 505 - 20 + 5 = 738885. Adding January 31, February 29 and dd = 1 for
        ' 2024-03-01 gives 738946, so degD = 738946 - 672069 + 1 = 66878.
        TotD = (yy - 1) * 365 + Int((yy - 1) / 4) - Int((yy - 1) / 100) + Int((yy - 1) / 400)
        For ii = 0 To mm - 2
            TotD = TotD + Int(aTmpSDay(ii))
        Next ii
        TotD = TotD + dd
        degD = TotD - IniSDay + 1
        ' sumTotD(n) becomes the length in days of table year 1841 + n, for every table year up to
        ' yy.
        ReDim sumTotD(yy - 1841)
        For yun = 0 To (yy - 1841)
            sumTotD(yun) = 0
            For ii = 0 To 11
                ' Leap-month codes count both months of the pair, so a year with a leap month
                ' comes to 13 months' worth of days.
                Select Case CInt(aTmpDaydiff(yun * 12 + ii))
                    Case 1
                        tmpD = 29
                    Case 2
                        tmpD = 30
                    Case 3
                        tmpD = 58
                    Case 4
                        tmpD = 59
                    Case 5
                        tmpD = 59
                    Case 6
                        tmpD = 60
                End Select
                sumTotD(yun) = sumTotD(yun) + tmpD
            Next ii
        Next yun
        dYear = 0
        ' Subtracts whole lunar years while the offset is larger than the year's length. On exit,
        ' degD is the 1-based day within lunar year 1841 + dYear.
        Do While (degD > sumTotD(dYear))
            degD = degD - sumTotD(dYear)
            dYear += 1

        Loop
        ' Walks the months. Codes 1 and 2 give 29 or 30 days (code + 28). For codes 3 to 6, j is
        ' the regular month's length and i the following leap month's. When the offset passes
        ' both, both are subtracted and the month number goes up by one, so a leap month never
        ' takes a number of its own.
        dMonth = 0
        Do
            If Int(aTmpDaydiff(dYear * 12 + dMonth)) <= 2 Then
                tmpD = Int(aTmpDaydiff(dYear * 12 + dMonth)) + 28
                If degD <= tmpD Then
                    Exit Do
                Else
                    degD = degD - tmpD
                    dMonth += 1
                End If
            Else
                Select Case CInt(aTmpDaydiff(dYear * 12 + dMonth))
                    Case 3
                        j = 29
                        i = 29
                    Case 4
                        j = 29
                        i = 30
                    Case 5
                        j = 30
                        i = 29
                    Case 6
                        j = 30
                        i = 30
                End Select

                If degD <= j Then
                    Exit Do
                Else
                    degD = degD - j
                    If degD > i Then
                        degD = degD - i
                        dMonth += 1
                    End If
                End If

            End If

        Loop
        Dim stResult(4) As String

        ' Year, zero-padded month and zero-padded day are joined with hyphens, so the month-day
        ' always starts at index 5, as in a result shaped like 2024-01-05.
        stResult(0) = (dYear + 1841).ToString
        stResult(1) = "-"
        stResult(2) = (dMonth + 1).ToString.PadLeft(2, "0")
        stResult(3) = "-"
        stResult(4) = degD.ToString.PadLeft(2, "0")
        sol2lun = String.Concat(stResult)
    End Function

    ''' <summary>
    ''' 국경일정보 저장
    ''' </summary>
    Private Function fnGetHoliday(ByVal FeteDate As Date) As String
        ' Builds a colour-coded label for a date. The lunar month-day from sol2lun is matched
        ' first, then the solar month-day, and a solar match replaces any lunar result. The first
        ' character is the colour letter read by InitCarendalDate (R red, G gray, B black), and
        ' the rest is the label, which may be empty. Example: solar 08-15 returns its R entry even
        ' when the lunar date also matched. A date that matches neither returns an empty string.
        Dim Yyyy As String = ""
        Dim MMDD As String = ""
        Dim NationalData As String = ""
        Yyyy = ""
        MMDD = ""
        NationalData = ""
        Yyyy = sol2lun(FeteDate.Year, FeteDate.Month, FeteDate.Day)
        ' Substring(5) skips the year and its hyphen, leaving the lunar MM-dd.
        Dim SolidMMDD As String = Yyyy.Substring(5)
        ' The 1st, 10th and 20th of each lunar month get gray G labels that show the lunar date.
        ' The festival days listed at the end get red R entries instead, some with an empty label.
        Select Case SolidMMDD
            '음력날자 및 비고
            Case "01-10"
                NationalData = "G(음)1.10"
            Case "01-20"
                NationalData = "G(음)1.20"
            Case "02-01"
                NationalData = "G(음)2.1"
            Case "02-10"
                NationalData = "G(음)2.10"
            Case "02-20"
                NationalData = "G(음)2.20"
            Case "03-01"
                NationalData = "G(음)3.1"
            Case "03-10"
                NationalData = "G(음)3.10"
            Case "03-20"
                NationalData = "G(음)3.20"
            Case "04-01"
                NationalData = "G(음)4.1"
            Case "04-10"
                NationalData = "G(음)4.10"
            Case "04-20"
                NationalData = "G(음)4.20"
            Case "05-01"
                NationalData = "G(음)5.1"
            Case "05-10"
                NationalData = "G(음)5.10"
            Case "05-20"
                NationalData = "G(음)5.20"
            Case "06-01"
                NationalData = "G(음)6.1"
            Case "06-10"
                NationalData = "G(음)6.10"
            Case "06-20"
                NationalData = "G(음)6.20"
            Case "07-01"
                NationalData = "G(음)7.1"
            Case "07-10"
                NationalData = "G(음)7.10"
            Case "07-20"
                NationalData = "G(음)7.20"
            Case "08-01"
                NationalData = "G(음)8.1"
            Case "08-10"
                NationalData = "G(음)8.10"
            Case "08-20"
                NationalData = "G(음)8.20"
            Case "09-01"
                NationalData = "G(음)9.1"
            Case "09-10"
                NationalData = "G(음)9.10"
            Case "09-20"
                NationalData = "G(음)9.20"
            Case "10-01"
                NationalData = "G(음)10.1"
            Case "10-10"
                NationalData = "G(음)10.10"
            Case "10-20"
                NationalData = "G(음)10.20"
            Case "11-01"
                NationalData = "G(음)11.1"
            Case "11-10"
                NationalData = "G(음)11.10"
            Case "11-20"
                NationalData = "G(음)11.20"
            Case "12-01"
                NationalData = "G(음)12.1"
            Case "12-10"
                NationalData = "G(음)12.10"
            Case "12-20"
                NationalData = "G(음)12.20"
            Case "12-30"
                NationalData = "R"
            Case "01-01"
                '설날	쉬는 날
                NationalData = "R설날"
            Case "01-02"
                '뒷설날	
                NationalData = "R"
            Case "08-14"
                '전날
                NationalData = "R"
            Case "08-15"
                '추석	
                NationalData = "R추석"
            Case "08-16"
                '다음날	
                NationalData = "R"
            Case "04-08"
                '석가탄신일	기념일
                NationalData = "R석가탄신일"
        End Select

        ' This match runs after the lunar one, so on a day that matches both, the solar result
        ' wins.
        MMDD = FeteDate.ToString("MM-dd")
        Select Case MMDD
            Case "01-01"
                '신정	쉬는 날
                NationalData = "R신정"
            Case "03-01"
                '삼일절	기념일
                NationalData = "R삼일절"
            Case "04-05"
                '식목일	
                NationalData = "B식목일"
            Case "05-01"
                '근로자의날
                NationalData = "B근로자의날"
            Case "05-05"
                '어린이날	쉬는 날
                NationalData = "R어린이날"
            Case "05-08"
                '어버이날	
                NationalData = "B어버이날"
            Case "05-15"
                '스승의날	
                NationalData = "B스승의날"
            Case "06-06"
                '현충일	쉬는 날
                NationalData = "R현충일"
            Case "06-25"
                '6.25사변일
                NationalData = "B6.25사변일"
            Case "07-17"
                '제헌절	
                NationalData = "B제헌절"
            Case "08-15"
                '광복절	쉬는 날
                NationalData = "R광복절"
            Case "10-01"
                '국군의날	기념일
                NationalData = "B국군의날"
            Case "10-03"
                '개천절	쉬는 날
                NationalData = "R개천절"
            Case "10-09"
                '한글날	기념일
                NationalData = "B한글날"
            Case "12-25"
                '크리스마스	쉬는 날
                NationalData = "R크리스마스"
        End Select
        Return NationalData
    End Function

End Class
