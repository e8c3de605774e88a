''' <summary>
''' A calendar day cell holding a day label, a holiday label and a schedule list. Selecting a
''' schedule stores the number from its second column, which callers read through GetIdx.
''' Double-clicking the holiday label toggles an enlarged, scrolling view; MySizeX and MySizeY keep
''' the normal size, and a MySizeX of 0 means the cell is not enlarged. InitWinStatus clears
''' contents when asked and always returns the cell to its normal, non-scrolling state.
''' </summary>
Public Class ucCalendarCell

    Private idx As Integer
    Private MySizeX As Integer
    Private MySizeY As Integer

    Public ReadOnly Property GetIdx() As Integer
        Get
            Return idx
        End Get
    End Property

    Public Sub InitWinStatus(ByVal all As Boolean)
        If all Then
            Me.lblDays.Tag = ""
            Me.lblDays.Text = ""
            Me.lblHoliday.Text = ""
            Me.lvScheduleList.Items.Clear()
        End If

        Me.lvScheduleList.Scrollable = False
        Me.DockPadding.All = 0

        ' A cell reset while enlarged is first restored to its saved size.
        If MySizeX <> 0 Then
            Me.Size = New Size(MySizeX, MySizeY)
        End If
        ' Zeroing marks the cell as not enlarged, so the next double-click saves the current size
        ' again.
        MySizeX = 0
        MySizeY = 0
    End Sub
    Public Sub InitWinStatus()
        ' Resets the layout but keeps the day, holiday and schedule contents.
        InitWinStatus(False)
    End Sub

    Private Sub lvScheduleList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvScheduleList.Resize
        ColumnHeader1.Width = lvScheduleList.Width
    End Sub

    Private Sub lvScheduleList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvScheduleList.SelectedIndexChanged
        If lvScheduleList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Try
            ' The text is converted implicitly to Integer. Non-numeric text or a missing column
            ' throws, and the exception is swallowed, so idx keeps its previous value.
            idx = lvScheduleList.SelectedItems(0).SubItems(1).Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblHoliday_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHoliday.DoubleClick
        ' The toggle works only with 4 or more items. A 100×80 cell grows to 220×120 on the first
        ' double-click and returns to 100×80 on the second.
        If Me.lvScheduleList.Items.Count > 3 Then
            If MySizeX = 0 Then
                MySizeX = Me.Size.Width
                MySizeY = Me.Size.Height

                Me.Size = New Size(220, 120)
                Me.DockPadding.All = 1
                Me.lvScheduleList.Scrollable = True
            Else
                Me.lvScheduleList.Scrollable = False
                Me.DockPadding.All = 0
                Me.Size = New Size(MySizeX, MySizeY)
                MySizeX = 0
                MySizeY = 0
            End If
        End If

    End Sub
End Class
