' Hosts a month calendar: a header row of seven weekday labels above a six-by-seven grid of
' ucCalendarMiniCell controls, all placed by hand inside pnlCalendarContents. Load builds the
' controls once and then sets FormLoadComplete, which InitCarendalDate and CelendarSizeChange
' check before they touch the grid. Setting fnSetDate (or calling fnItemClear) resets every cell
' and writes that month's day numbers, and fnItemAdd then attaches items to a day's cell. A cell
' click moves the selection, changes the day in CurrDate and raises CarCellClick.
Imports System.Web

Partial Public Class NControlCalendarMini
    ''' <summary>
    ''' Holds the month on display and, after a click, the selected day; only its year and month
    ''' decide the grid layout.
    ''' </summary>
    Private CurrDate As Date = Now()
    ''' <summary>
    ''' Indices 1 to 7 hold the header labels, Sunday first; index 0 is not used.
    ''' </summary>
    Private CalCellLabel(7) As Label
    ''' <summary>
    ''' Indices 1 to 42 run row by row across six weeks; index 0 is not used.
    ''' </summary>
    Private CalCell(42) As ucCalendarMiniCell
    ''' <summary>
    ''' Remembered so the previous cell can be unselected when another is clicked.
    ''' </summary>
    Private SelectedCell As ucCalendarMiniCell
    Private ImgIcon As ImageList

    ''' <summary>
    ''' Stays False until Load has created the controls, so resize and date fills skip the arrays
    ''' while they are still empty.
    ''' </summary>
    Private FormLoadComplete As Boolean = False

    Private Sub NControlCarendal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Docking can raise SizeChanged here, but the flag is still False, so CelendarSizeChange
        ' does nothing before the cells exist.
        pnlCalendarContents.Dock = DockStyle.Fill

        Call InitCarendalControl()

        ' Load does not fill in dates, so the grid shows no days until fnSetDate or fnItemClear
        ' runs after this point.
        FormLoadComplete = True
    End Sub

    Public Property fnSetDate() As Date
        Get
            fnSetDate = CurrDate
        End Get
        Set(ByVal value As Date)
            ' The new date is stored even before Load, but InitCarendalDate returns at once until
            ' FormLoadComplete is set.
            CurrDate = value
            Call InitCarendalDate()
        End Set
    End Property
    Public Property fnSetImageList() As ImageList
        Get
            fnSetImageList = ImgIcon
        End Get
        Set(ByVal value As ImageList)
            ImgIcon = value

            Dim CalIdx As Integer = 0
            ' Any exception is swallowed, for example when the cells do not exist yet, but the
            ' list is still kept in ImgIcon, and fnItemAdd hands it to each cell again.
            Try
                For CalIdx = 1 To 42
                    CalCell(CalIdx).fnSetImageList = ImgIcon
                Next
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Only the day number of dtDate is used; its month and year are ignored, and the text colour
    ''' defaults to black.
    ''' </summary>
    Public Sub fnItemAdd(ByVal dtDate As Date, ByVal Idx As Integer, ByVal ItemName As String, ByVal ItemToolTip As String, ByVal ImageIndex As Integer)
        Call fnItemAdd(dtDate.Day, Idx, ItemName, ItemToolTip, ImageIndex, Color.Black)
    End Sub
    Public Sub fnItemAdd(ByVal dtDate As Date, ByVal Idx As Integer, ByVal ItemName As String, ByVal ItemToolTip As String, ByVal ImageIndex As Integer, ByVal TextColor As Color)
        Call fnItemAdd(dtDate.Day, Idx, ItemName, ItemToolTip, ImageIndex, TextColor)
    End Sub
    Public Sub fnItemAdd(ByVal Days As Integer, ByVal Idx As Integer, ByVal ItemName As String, ByVal ItemToolTip As String, ByVal ImageIndex As Integer, ByVal TextColor As Color)
        Dim CalIdx As Integer = 0
        Dim SelectCell As ucCalendarMiniCell = Nothing
        Try
            ' Takes the first cell whose day matches; a day outside the shown month matches no
            ' cell, and the item is dropped without any error.
            For CalIdx = 1 To 42
                If CalCell(CalIdx).fnGetDay() = Days Then
                    SelectCell = CalCell(CalIdx)
                    Exit For
                End If
            Next

            If Not SelectCell Is Nothing Then
                SelectCell.fnSetImageList = ImgIcon
                SelectCell.fnItemAdd(Idx, ItemName, ItemToolTip, ImageIndex, TextColor)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub fnItemClear()
        ' Refilling the month calls InitControl on every cell, which removes all items added with
        ' fnItemAdd.
        Call InitCarendalDate()
    End Sub

    Private Sub InitCarendalControl()
        Dim CalCount As Integer = 1
        Dim CalIdx As Integer = 1
        Dim lblW As Integer = 0
        Dim lblH As Integer = 0
        Dim SetWidth As Integer = 0
        Dim SetHeight As Integer = 0

        ' The "/" gives a Double that is rounded into the Integer. For a width of 300, 298/7 =
        ' 42.57 gives 43, and the last column gets 300 - 258 - 2 = 40, so that column takes up the
        ' rounding remainder.
        SetWidth = (pnlCalendarContents.Size.Width - 2) / 7
        lblW = pnlCalendarContents.Size.Width - (SetWidth * 6) - 2

        ' The 22 pixels reserved above are for the 20-high header row. For a height of 200, 178/6
        ' = 29.67 gives 30, and the last row gets 200 - 150 - 22 = 28.
        SetHeight = (pnlCalendarContents.Size.Height - 22) / 6
        lblH = pnlCalendarContents.Size.Height - (SetHeight * 5) - 22

        Dim ExH As Integer
        Dim ExW As Integer
        Try
            For ExH = 1 To 7
                For ExW = 1 To 7
                    ' Row 1 makes the seven header labels; rows 2 to 7 make the 42 day cells,
                    ' numbered left to right and then top to bottom.
                    If ExH = 1 Then
                        CalCellLabel(CalCount) = New Label
                        CalCellLabel(CalCount).Parent = pnlCalendarContents
                        If ExW = 7 Then
                            CalCellLabel(CalCount).Width = lblW
                        Else
                            CalCellLabel(CalCount).Width = SetWidth - 1
                        End If
                        CalCellLabel(CalCount).Height = 20
                        CalCellLabel(CalCount).Left = ((ExW - 1) * SetWidth) + 1
                        CalCellLabel(CalCount).Top = 1
                        CalCellLabel(CalCount).BackColor = Color.White
                        CalCellLabel(CalCount).TextAlign = System.Drawing.ContentAlignment.MiddleCenter

                        Select Case ExW
                            Case 1
                                ' Sunday comes first and is shown in red; Saturday is last and
                                ' shown in blue, the same as the day cells in those columns.
                                CalCellLabel(CalCount).Text = "일"
                                CalCellLabel(CalCount).ForeColor = Color.Red
                            Case 2
                                CalCellLabel(CalCount).Text = "월"
                            Case 3
                                CalCellLabel(CalCount).Text = "화"
                            Case 4
                                CalCellLabel(CalCount).Text = "수"
                            Case 5
                                CalCellLabel(CalCount).Text = "목"
                            Case 6
                                CalCellLabel(CalCount).Text = "금"
                            Case 7
                                CalCellLabel(CalCount).Text = "토"
                                CalCellLabel(CalCount).ForeColor = Color.Blue
                        End Select
                        ' On columns wider than 50 the short Korean weekday gets the full "요일"
                        ' suffix.
                        If SetWidth > 50 Then CalCellLabel(CalCount).Text += "요일"
                        CalCount += 1
                    Else
                        CalCell(CalIdx) = New ucCalendarMiniCell
                        CalCell(CalIdx).Parent = pnlCalendarContents
                        If ExW = 7 Then
                            CalCell(CalIdx).Width = lblW
                        Else
                            CalCell(CalIdx).Width = SetWidth - 1
                        End If
                        If ExH = 7 Then
                            CalCell(CalIdx).Height = lblH - 1
                            CalCell(CalIdx).Left = ((ExW - 1) * SetWidth) + 1
                            ' This works out to (ExH-2)*SetHeight + 22, so row 2 starts at 22,
                            ' just under the header. With SetHeight 30, row 3 starts at 52.
                            CalCell(CalIdx).Top = ((ExH - 1) * SetHeight) + 1 - (SetHeight - 21)
                        Else
                            CalCell(CalIdx).Height = SetHeight - 1
                            CalCell(CalIdx).Left = ((ExW - 1) * SetWidth) + 1
                            CalCell(CalIdx).Top = ((ExH - 1) * SetHeight) + 1 - (SetHeight - 21)
                        End If

                        Select Case ExW
                            Case 1
                                CalCell(CalIdx).ForeColor = Color.Red
                            Case 7
                                CalCell(CalIdx).ForeColor = Color.Blue
                        End Select
                        ' Every cell shares one click handler, which finds the clicked cell from
                        ' its sender.
                        AddHandler Me.CalCell(CalIdx).CalCellClick, AddressOf InCalCellClick
                        CalIdx += 1
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub InitCarendalDate()
        If FormLoadComplete = False Then Exit Sub

        Dim DayStart As Integer = 0
        Dim DayEnd As Integer = 0
        Dim Wk As Integer = 0
        Dim CalIdx As Integer = 0
        Dim CurrDate As Date = Now()
        Dim ContentText As String = ""
        Dim ContentTextColor As Color = Color.Black
        Try
            ' The Finally block puts the wait cursor back even if filling the grid fails.
            Me.Cursor = Cursors.WaitCursor

            For CalIdx = 1 To 42
                CalCell(CalIdx).InitControl()
            Next

            DayStart = 1
            DayEnd = DateTime.DaysInMonth(Me.CurrDate.Year, Me.CurrDate.Month)
            Dim fromDate As New Date(Me.CurrDate.Year, Me.CurrDate.Month, 1)
            ' Weekday counts from Sunday = 1, so that value is the index of the cell for day 1. A
            ' month starting on Wednesday puts day 1 in cell 4 and day 31 in cell 34. Even a
            ' 31-day month starting on Saturday ends at cell 37, which is within 42.
            Wk = Weekday(fromDate, FirstDayOfWeek.Sunday)
            For CalIdx = DayStart To DayEnd
                CalCell(Wk).fnSetDay(Me.CurrDate, CalIdx, Color.Black)
                Wk += 1
            Next
        Catch ex As Exception

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The event has no arguments; handlers read the newly chosen date back through fnSetDate.
    ''' </summary>
    Public Event CarCellClick()
    ''' <summary>
    ''' The clicked cell becomes the selected one and its day the control's date.
    ''' </summary>
    Private Sub InCalCellClick(ByVal sender As Object)
        Dim cell As ucCalendarMiniCell = CType(sender, ucCalendarMiniCell)
        ' A day of 0 marks a cell with no date, so clicking it changes nothing.
        If cell.fnGetDay = 0 Then Exit Sub
        If SelectedCell IsNot Nothing Then SelectedCell.fnSetUnSelectedDay()
        SelectedCell = cell
        SelectedCell.fnSetSelectedDay()
        ' The field is set directly and not through fnSetDate, so the grid is not rebuilt and the
        ' selection highlight stays.
        CurrDate = New Date(CurrDate.Year, CurrDate.Month, cell.fnGetDay)
        RaiseEvent CarCellClick()
    End Sub
    Private Sub pnlCalendarContents_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlCalendarContents.SizeChanged
        Call CelendarSizeChange()
    End Sub
    Private Sub CelendarSizeChange()
        If FormLoadComplete = False Then Exit Sub

        Dim CalCount As Integer = 1
        Dim CalIdx As Integer = 1
        Dim lblW As Integer = 0
        Dim lblH As Integer = 0
        Dim SetWidth As Integer = 0
        Dim SetHeight As Integer = 0

        SetWidth = (pnlCalendarContents.Size.Width - 2) / 7
        lblW = pnlCalendarContents.Size.Width - (SetWidth * 6) - 2

        SetHeight = (pnlCalendarContents.Size.Height - 22) / 6
        lblH = pnlCalendarContents.Size.Height - (SetHeight * 5) - 22
        ' Columns never get narrower than 60. Below that, scrolling is turned on and the heights
        ' drop by 4, so the grid can run past the panel's right edge.
        If SetWidth < 60 Then
            SetWidth = 60
            lblW = 60
            SetHeight = SetHeight - 4
            lblH = lblH - 4
            pnlCalendarContents.AutoScroll = True
        Else
            pnlCalendarContents.AutoScroll = False
        End If

        Dim ExH As Integer
        Dim ExW As Integer
        Try
            For ExH = 1 To 7
                For ExW = 1 To 7
                    If ExH = 1 Then
                        If ExW = 7 Then
                            CalCellLabel(CalCount).Width = lblW
                        Else
                            CalCellLabel(CalCount).Width = SetWidth - 1
                        End If
                        CalCellLabel(CalCount).Left = ((ExW - 1) * SetWidth) + 1

                        Select Case ExW
                            Case 1
                                ' The text is set again in full, not appended to, so repeated
                                ' resizes never stack the suffix. Because SetWidth is at least 60
                                ' at this point, the suffix check at 265 always passes.
                                CalCellLabel(CalCount).Text = "일"
                                CalCellLabel(CalCount).ForeColor = Color.Red
                            Case 2
                                CalCellLabel(CalCount).Text = "월"
                            Case 3
                                CalCellLabel(CalCount).Text = "화"
                            Case 4
                                CalCellLabel(CalCount).Text = "수"
                            Case 5
                                CalCellLabel(CalCount).Text = "목"
                            Case 6
                                CalCellLabel(CalCount).Text = "금"
                            Case 7
                                CalCellLabel(CalCount).Text = "토"
                                CalCellLabel(CalCount).ForeColor = Color.Blue
                        End Select
                        If SetWidth > 50 Then CalCellLabel(CalCount).Text += "요일"
                        CalCount += 1
                    Else
                        ' Only sizes and positions change here; header heights and tops, colours
                        ' and click handlers stay as InitCarendalControl set them.
                        If ExW = 7 Then
                            CalCell(CalIdx).Width = lblW
                        Else
                            CalCell(CalIdx).Width = SetWidth - 1
                        End If
                        If ExH = 7 Then
                            CalCell(CalIdx).Height = lblH - 1
                            CalCell(CalIdx).Left = ((ExW - 1) * SetWidth) + 1
                            CalCell(CalIdx).Top = ((ExH - 1) * SetHeight) + 1 - (SetHeight - 21)
                        Else
                            CalCell(CalIdx).Height = SetHeight - 1
                            CalCell(CalIdx).Left = ((ExW - 1) * SetWidth) + 1
                            CalCell(CalIdx).Top = ((ExH - 1) * SetHeight) + 1 - (SetHeight - 21)
                        End If
                        CalIdx += 1
                    End If
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
