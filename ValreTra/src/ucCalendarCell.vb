' A single day cell of a calendar view: fnSetDay loads a date, holiday text and colour into the
' labels, fnItemAdd stacks ucCalendarCellItem entries in pnlItems and fnItemClear removes them.
' The cell keeps its date in CurrDate and Tag and its day number in SelDay, which
' fnSetUnSelectedDay compares with today to pick the background. Clicks, double-clicks and mouse
' entry on the cell are re-raised as cell events, and each item's double-click is relayed as
' ItemDoubleClick. fnSetImageList and fnPopMenuCellitem should be set before items are added,
' since fnItemAdd copies both into each new item.
Imports System.Collections.Generic
Imports System.Drawing

Public Class ucCalendarCell
    Private ImgIcon As ImageList
    Private CurrDate As Date
    Private dtToday As Date = Now


    Private SelDay As Integer = 0
    ''' <summary>
    ''' Menu handed to every item created by fnItemAdd, kept apart from the cell's own
    ''' ContextMenuStrip exposed by fnPopMenuCell.
    ''' </summary>
    Private WithEvents PopMenuCellItem As System.Windows.Forms.ContextMenuStrip

    Public Event CalCellClick(ByVal sender As Object)
    Public Event CalCellDoubleClick(ByVal sender As Object)
    Public Event CalCellMouseEnter(ByVal sender As Object)
    Public Event ItemDoubleClick(ByVal ItemDiv As String, ByVal ItemIdx As Integer)
    Private Sub ucCalendarCell_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        InitControl()
    End Sub
    Public Property fnPopMenuCell() As ContextMenuStrip
        Get
            Return Me.ContextMenuStrip
        End Get

        Set(ByVal Value As ContextMenuStrip)
            Me.ContextMenuStrip = Value
        End Set
    End Property

    Public Property fnPopMenuCellitem() As ContextMenuStrip
        Get
            Return Me.PopMenuCellItem
        End Get

        Set(ByVal Value As ContextMenuStrip)
            Me.PopMenuCellItem = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the cell to a blank state; with SelDay at 0 it can never equal a day of the month,
    ''' so fnSetUnSelectedDay will not mark it as today.
    ''' </summary>
    Public Sub InitControl()
        Try
            fnItemClear()
            CurrDate = Now
            SelDay = 0
            Me.lblDays.Text = ""
            Me.lblHoliday.Text = ""
            Me.BackColor = Color.WhiteSmoke
        Catch Ex As Exception
        End Try
    End Sub

    Public WriteOnly Property fnSetImageList() As ImageList

        Set(ByVal Idx As ImageList)
            ImgIcon = Idx
        End Set
    End Property

    Public Sub fnSetSelectedDay()
        Me.BackColor = Color.Silver
    End Sub

    ''' <summary>
    ''' Today's cell gets Moccasin; every other cell, including one with SelDay 0, goes back to
    ''' WhiteSmoke.
    ''' </summary>
    Public Sub fnSetUnSelectedDay()
        ' This compares the year and month of the cell's date with those of today.
        If CurrDate.Year = Now.Year AndAlso CurrDate.Month = Now.Month Then
            If SelDay = Now.Day Then
                Me.BackColor = Color.Moccasin
            Else
                Me.BackColor = Color.WhiteSmoke

            End If
        Else
            Me.BackColor = Color.WhiteSmoke

        End If
    End Sub
    ''' <summary>
    ''' Any exception while building the item is swallowed, so a failed add shows nothing and
    ''' reports nothing.
    ''' </summary>
    Public Sub fnItemAdd(ByVal ItemDiv As String, ByVal Idx As Integer, ByVal ItemName As String, ByVal ItemToolTip As String, ByVal ImageIndex As Integer, ByVal ItemColor As Color)
        Try
            Dim IconItem As New ucCalendarCellItem(ItemDiv, Idx, ImageIndex, ItemName, ItemColor)
            IconItem.Parent = Me.pnlItems
            IconItem.fnSetImageList = ImgIcon
            IconItem.fnSetToolTip = ItemToolTip
            IconItem.fnPopMenuCellitem = Me.fnPopMenuCellitem
            ' Items dock to the top in their Load handler; bringing each new one to the front
            ' makes it dock after the earlier ones, so items list top-down in the order they were
            ' added.
            IconItem.BringToFront()
            ' Relayed through InItemDoubleClick so the owner only has to listen on the cell, not
            ' on each item.
            AddHandler IconItem.ItemDoubleClick, AddressOf InItemDoubleClick
        Catch ex As Exception
        Finally
        End Try

    End Sub

    Public Sub fnItemClear()
        Try

            Dim objIcon As Object
            Dim LoopCnt As Integer = 0

            ' Disposing a control removes it from pnlItems.Controls while the For Each is still
            ' walking that collection, so some items can be skipped; the second pass counts what
            ' is left and the loop repeats until none remain.
            Do
                LoopCnt = 0
                For Each objIcon In Me.pnlItems.Controls
                    If objIcon.GetType.Name = "ucCalendarCellItem" Then
                        objIcon.dispose()
                    End If

                Next

                For Each objIcon In Me.pnlItems.Controls
                    If objIcon.GetType.Name = "ucCalendarCellItem" Then
                        LoopCnt = LoopCnt + 1
                    End If

                Next

            Loop While LoopCnt <> 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function fnGetDay() As Integer

        Return SelDay

    End Function
    ''' <summary>
    ''' Days must be a valid day of InCurrDate's month; otherwise New Date throws, the exception is
    ''' swallowed and the cell keeps only what was assigned before the failing line.
    ''' </summary>
    Public Sub fnSetDay(ByVal InCurrDate As Date, ByVal Days As Integer, ByVal Holiday As String, ByVal HColor As Color)
        Try
            CurrDate = InCurrDate
            SelDay = Days
            Me.lblDays.Text = SelDay.ToString()
            ' A red holiday colour overrides the weekday colouring; a holiday on a Wednesday
            ' passed with Color.Red shows a red number instead of black. ToArgb compares colour
            ' values, so any colour with the same ARGB as Red also matches.
            If HColor.ToArgb = Color.Red.ToArgb Then
                Me.lblDays.ForeColor = HColor
            Else
                Dim xDate As Date = New Date(CurrDate.Year, CurrDate.Month, Days)
                Select Case xDate.DayOfWeek
                    Case DayOfWeek.Sunday
                        Me.lblDays.ForeColor = Color.Red
                    Case DayOfWeek.Saturday
                        Me.lblDays.ForeColor = Color.Blue
                    Case Else
                        Me.lblDays.ForeColor = Color.Black
                End Select
            End If

            ' Tag carries the full date so handlers of the cell events can read which day was
            ' clicked from the sender.
            Me.Tag = New Date(CurrDate.Year, CurrDate.Month, Days)
            Me.lblHoliday.Text = Holiday
            Me.lblHoliday.ForeColor = HColor
            ' Reapplies the today or plain background after every reload.
            fnSetUnSelectedDay()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler for both labels, so clicking the day number or the holiday text raises the same
    ''' event with the cell as sender.
    ''' </summary>
    Private Sub lblHoliday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHoliday.Click, lblDays.Click
        RaiseEvent CalCellClick(Me)
    End Sub
    Private Sub pnlItems_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlItems.MouseEnter
        RaiseEvent CalCellMouseEnter(Me)
    End Sub

    Private Sub lblDays_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDays.DoubleClick
        RaiseEvent CalCellDoubleClick(Me)
    End Sub

    Private Sub InItemDoubleClick(ByVal ItemDiv As String, ByVal ItemIdx As Integer)
        RaiseEvent ItemDoubleClick(ItemDiv, ItemIdx)
    End Sub
End Class
