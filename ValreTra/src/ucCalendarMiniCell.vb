''' <summary>
''' Shows one calendar day with at most one item. fnSetDay stores the date and day number. It
''' colours the number red when HColor matches red by ARGB, and otherwise by the weekday of that day
''' in the stored month: Sunday red, Saturday blue, the rest black. It then calls
''' fnSetUnSelectedDay, which backs today's cell in Moccasin and any other in WhiteSmoke;
''' fnSetSelectedDay uses Silver. fnItemAdd shows an item drawn from the list given through
''' fnSetImageList, and fnItemClear or InitControl resets the cell. Clicks on the number or the item
''' raise CalCellClick with the cell as sender. On resize the item panel stays 20 high and 14
''' narrower, centred then shifted 7 right, so a width of 100 gives a left of 14.
''' </summary>
Public Class ucCalendarMiniCell

    Private ImgIcon As ImageList
    Private CurrDate As DateTime = Now
    Private SelDay As Integer = 0
    Private SelIdx As Integer = 0

    Private Sub ucCalendarMiniCell_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitControl()
    End Sub

    Public Sub InitControl()
        Try
            SelIdx = 0
            SelDay = 0

            lblDays.Text = ""
            lblDays.BackColor = System.Drawing.Color.WhiteSmoke

            lblCurrItemImage.ImageIndex = -1
            lblCurrItemImage.Image = Nothing
            lblCurrItemName.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Public WriteOnly Property fnSetImageList() As ImageList
        Set(ByVal Value As ImageList)
            ImgIcon = Value
            lblCurrItemImage.ImageList = ImgIcon
        End Set
    End Property

    Public Sub fnSetSelectedDay()
        lblDays.BackColor = Drawing.Color.Silver
    End Sub

    Public Sub fnSetUnSelectedDay()
        If CurrDate.ToShortDateString = Now.ToShortDateString Then
            If SelDay = Now.Day Then
                lblDays.BackColor = Drawing.Color.Moccasin
            Else
                lblDays.BackColor = Drawing.Color.WhiteSmoke
            End If
        Else
            lblDays.BackColor = Drawing.Color.WhiteSmoke
        End If
    End Sub

    Public Sub fnItemAdd(ByVal Idx As Integer, ByVal ItemName As String, ByVal ItemToolTip As String, ByVal ImageIndex As Integer, ByVal TextColor As System.Drawing.Color)
        Try
            SelIdx = Idx
            lblCurrItemImage.ImageIndex = ImageIndex
            lblCurrItemName.Text = ItemName
            lblCurrItemName.ForeColor = TextColor
            lblCurrItemName.Cursor = Cursors.Hand

            ToolTip1.SetToolTip(lblCurrItemName, ItemToolTip)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub fnItemClear()
        Try
            SelIdx = 0
            lblCurrItemImage.ImageIndex = -1
            lblCurrItemImage.Image = Nothing
            lblCurrItemName.Text = ""
            lblCurrItemName.Cursor = Cursors.Default
            lblDays.BackColor = System.Drawing.Color.WhiteSmoke
        Catch ex As Exception

        End Try
    End Sub

    Public Function fnGetDay() As Integer
        Return SelDay
    End Function

    Public Sub fnSetDay(ByVal InCurrDate As DateTime, ByVal Days As Integer, ByVal HColor As System.Drawing.Color)
        Try
            CurrDate = InCurrDate
            SelDay = Days
            lblDays.Text = SelDay.ToString
            If HColor.ToArgb = Drawing.Color.Red.ToArgb Then
                lblDays.ForeColor = HColor
            Else
                Dim wkDate As Date = New Date(CurrDate.Year, CurrDate.Month, Days)
                Select Case wkDate.DayOfWeek
                    Case DayOfWeek.Sunday
                        lblDays.ForeColor = Drawing.Color.Red
                    Case DayOfWeek.Saturday
                        lblDays.ForeColor = Drawing.Color.Blue
                    Case Else
                        lblDays.ForeColor = Drawing.Color.Black
                End Select
            End If
            Call fnSetUnSelectedDay()
        Catch ex As Exception

        End Try
    End Sub

    Public Event CalCellClick(ByVal sender As Object)

    Private Sub CalCell_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCurrItemName.Click, lblDays.Click
        RaiseEvent CalCellClick(Me)
    End Sub

    Private Sub pnlItems_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlItems.SizeChanged
        pnlCurrItem.Size = New Size(pnlItems.Width - 14, 20)
        pnlCurrItem.Location = New Point(CInt(pnlItems.Width / 2 - pnlCurrItem.Width / 2 + 7), CInt(pnlItems.Height / 2 - pnlCurrItem.Height / 2))
    End Sub

End Class
