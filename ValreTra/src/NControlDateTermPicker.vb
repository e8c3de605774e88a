' Implements a date control with two modes. In single-period mode, Prev, Next and Today buttons
' step a start date by a chosen term, and the hidden end picker is derived from it. In range mode,
' a second end picker is shown. The pickers and buttons share the flag blnisEvent, which is
' cleared around programmatic value changes so the ValueChanged handlers skip their clamping, and
' which stays False until Load. The term sets the step size, the display format, and how
' fnGetStartDate and fnGetEndDate round the picked values to period bounds. Changes are reported
' through the paired DateValueChanged and ViewStatusChanged events.
Imports System.Windows.Forms

Public Class NControlDateTermPicker


    ''' <summary>
    ''' True when range mode is on, so the end picker is visible and the step buttons are hidden;
    ''' ChangeViewTermButton forces it False when the toggle button is disabled.
    ''' </summary>
    Private blnViewTermTF As Boolean = False

    Dim blnViewTermEnabledTF As Boolean = True
    ''' <summary>
    ''' Gates DateValueChanged only for edits made in the pickers; button clicks raise the events
    ''' regardless of this flag.
    ''' </summary>
    Dim blnCalendarEventTF As Boolean = True
    Dim PreNextTerm As PreNextTermDiv = PreNextTermDiv.TermOneMonth

    ''' <summary>
    ''' Maximum span in calendar months between the two pickers; zero or a negative value turns the
    ''' check off in MaxTermCheck.
    ''' </summary>
    Dim intMaxTerm As Integer = 12
    ''' <summary>
    ''' Suppression flag: handlers set it False before assigning a picker value and restore it to
    ''' blnLoadTF afterwards, so it can only become True after Load.
    ''' </summary>
    Dim blnisEvent As Boolean = False
    Dim blnLoadTF As Boolean = False
    Dim blnCustomFormatUseTF As Boolean = False
    Dim strCusTomFormat As String
    Dim blnEnterToTabTF As Boolean = False

    ''' <summary>
    ''' Load applies visibility and formats first, then enables events, then captures the start
    ''' format that ChangeViewTermButton just applied as the current custom format.
    ''' </summary>
    Private Sub NControlDateTermPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ChangeViewTermButton()

        blnLoadTF = True
        blnisEvent = blnLoadTF
        strCusTomFormat = dtpStartDate.CustomFormat
    End Sub

    Public Property fnSetEnterToTabTF() As Boolean
        Get
            Return blnEnterToTabTF
        End Get
        Set(ByVal value As Boolean)
            blnEnterToTabTF = value
        End Set
    End Property

    Public Property fnSetCustomFormatUseTF() As Boolean
        Get
            Return blnCustomFormatUseTF
        End Get
        Set(ByVal value As Boolean)
            blnCustomFormatUseTF = value
            ' Reapplies formats at once; after Load this also raises DateValueChanged through
            ' ViewTermStatusChange.
            ChangeViewTermButton()
        End Set
    End Property

    Public Property fnSetCustomFormat() As String
        Get
            Return strCusTomFormat
        End Get
        Set(ByVal value As String)
            strCusTomFormat = value
            ChangeViewTermButton()
        End Set
    End Property

    Public Property SetViewDefaultTerm() As Boolean
        Get
            Return blnViewTermTF
        End Get
        Set(ByVal value As Boolean)
            blnViewTermTF = value
            ChangeViewTermButton()
        End Set
    End Property

    Public Property SetCalendarEnentEnabled() As Boolean
        Get
            Return blnCalendarEventTF
        End Get
        Set(ByVal value As Boolean)
            ' Only stored; it takes effect the next time a picker raises ValueChanged.
            blnCalendarEventTF = value
        End Set
    End Property

    Public Property SetViewTermEnabled() As Boolean
        Get
            Return blnViewTermEnabledTF
        End Get
        Set(ByVal value As Boolean)

            blnViewTermEnabledTF = value
            ChangeViewTermButton()
        End Set
    End Property

    Public Property SetMaxTerm() As Integer
        Get
            Return intMaxTerm
        End Get
        Set(ByVal value As Integer)
            ' Not checked against the current range until the next picker edit.
            intMaxTerm = value
        End Set
    End Property

    ''' <summary>
    ''' The integer values double as the codes that SetComboPreNextTerm stores in its combo items.
    ''' </summary>
    Public Enum PreNextTermDiv As Integer
        TermOneDay = 1
        TermOneWeek = 2
        TermOneMonth = 3
        TermOneYear = 4
        TermThreeMonth = 5
    End Enum

    Public Property SetPreNextTerm() As PreNextTermDiv
        Get
            Return PreNextTerm
        End Get
        Set(ByVal value As PreNextTermDiv)
            ' Changes formats and rounding but does not move either date.
            PreNextTerm = value
            ChangeViewTermButton()
        End Set
    End Property

    ''' <summary>
    ''' Formats the start value as a date-only string with day, or day and month, forced to 01, and
    ''' converts it back to a Date at midnight. For example, with TermOneMonth a value on the 17th
    ''' becomes the 1st of that month. If the conversion throws, the exception is passed on and Now
    ''' is returned.
    ''' </summary>
    Public Function fnGetStartDate() As Date
        Dim strStartDate As Date
        strStartDate = Now
        Try
            Select Case PreNextTerm
                Case PreNextTermDiv.TermOneDay, PreNextTermDiv.TermOneWeek
                    strStartDate = dtpStartDate.Value.ToString("yyyy-MM-dd")
                Case PreNextTermDiv.TermOneMonth, PreNextTermDiv.TermThreeMonth
                    strStartDate = dtpStartDate.Value.ToString("yyyy-MM-01")
                Case PreNextTermDiv.TermOneYear
                    strStartDate = dtpStartDate.Value.ToString("yyyy-01-01")
                Case Else
                    strStartDate = dtpStartDate.Value.ToString("yyyy-MM-dd")
            End Select
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("NControlDateTermPicker", ex)
        End Try

        Return strStartDate
    End Function

    Public WriteOnly Property fnSetStartDate() As Date
        Set(ByVal value As Date)
            ' Clearing blnisEvent skips the clamp, derived-end and max-term logic in
            ' dtpStartDate_ValueChanged and raises no event, so the caller must keep start and end
            ' consistent.
            blnisEvent = False
            dtpStartDate.Value = value
            blnisEvent = blnLoadTF
        End Set
    End Property


    ''' <summary>
    ''' Moves the end value to the start of the following period at midnight, then subtracts 31
    ''' seconds. With TermOneMonth, an end in some month gives the 1st of the next month minus 31 s,
    ''' which is 23:59:29 on that month's last day. With TermOneDay or TermOneWeek it gives 23:59:29
    ''' on the end day. In Case Else nothing is added, so the result falls on the previous day.
    ''' </summary>
    Public Function fnGetEndDate() As Date
        Dim strEndDate As Date
        strEndDate = Now

        Try
            Select Case PreNextTerm
                Case PreNextTermDiv.TermOneDay, PreNextTermDiv.TermOneWeek
                    strEndDate = dtpEndDate.Value.AddDays(1).ToString("yyyy-MM-dd")
                Case PreNextTermDiv.TermOneMonth, PreNextTermDiv.TermThreeMonth
                    strEndDate = dtpEndDate.Value.AddMonths(1).ToString("yyyy-MM-01")
                Case PreNextTermDiv.TermOneYear
                    strEndDate = dtpEndDate.Value.AddYears(1).ToString("yyyy-01-01")
                Case Else
                    strEndDate = dtpEndDate.Value.ToString("yyyy-MM-dd")
            End Select
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("NControlDateTermPicker", ex)
        End Try

        Return strEndDate.AddSeconds(-31)
    End Function


    Public WriteOnly Property fnSetEndDate() As Date
        Set(ByVal value As Date)
            blnisEvent = False
            dtpEndDate.Value = value
            blnisEvent = blnLoadTF
        End Set
    End Property

    ''' <summary>
    ''' Sets the end picker and toggle visibility from the enable flag. ViewTermStatusChange then
    ''' sets the end picker visibility again from blnViewTermTF, so both calls must stay in this
    ''' order.
    ''' </summary>
    Private Sub ChangeViewTermButton()

        If blnViewTermEnabledTF = True Then
            btnViewTermTF.Visible = True
            If blnViewTermTF = True Then
                dtpEndDate.Visible = True
            Else
                dtpEndDate.Visible = False
            End If

        Else
            btnViewTermTF.Visible = False
            dtpEndDate.Visible = False
            blnViewTermTF = False
        End If

        ViewTermStatusChange()

    End Sub

    Public Event DateValueChanged()
    Public Event DateValueChanged2(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Event ViewStatusChanged()
    Public Event ViewStatusChanged2(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Leaving range mode collapses the end to the start. Because blnisEvent is not cleared here,
    ''' that assignment runs dtpEndDate_ValueChanged, which may raise DateValueChanged before
    ''' ViewTermStatusChange raises it again.
    ''' </summary>
    Private Sub btnViewTermTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewTermTF.Click
        If blnViewTermEnabledTF = False Then
            Exit Sub
        End If

        blnViewTermTF = Not blnViewTermTF

        If blnViewTermTF = False Then
            dtpEndDate.Value = dtpStartDate.Value
        End If

        ViewTermStatusChange()
        RaiseEvent ViewStatusChanged()
        RaiseEvent ViewStatusChanged2(Me, New EventArgs)
    End Sub
    ''' <summary>
    ''' Swaps the toggle button's text type and shows either the end picker or the step buttons. It
    ''' picks the start format from the term, lets a custom format override it, and builds the end
    ''' format by prefixing "~" to the start format.
    ''' </summary>
    Private Sub ViewTermStatusChange()
        If blnViewTermTF = True Then
            btnViewTermTF.ButtonType2 = NControlMiniButton.ButonTypeText.TypeTermMonth
            dtpEndDate.Visible = True
            btnPrev.Visible = False
            btnNext.Visible = False
            btnToday.Visible = False
        Else
            btnViewTermTF.ButtonType2 = NControlMiniButton.ButonTypeText.TypeTerm
            dtpEndDate.Visible = False
            btnPrev.Visible = True
            btnNext.Visible = True
            btnToday.Visible = True
        End If

        Select Case PreNextTerm
            Case PreNextTermDiv.TermOneDay, PreNextTermDiv.TermOneWeek
                dtpStartDate.CustomFormat = "yyyy-MM-dd"
            Case PreNextTermDiv.TermOneMonth, PreNextTermDiv.TermThreeMonth
                dtpStartDate.CustomFormat = "yyyy년 MM월"
            Case PreNextTermDiv.TermOneYear
                dtpStartDate.CustomFormat = "yyyy년"
            Case Else
                dtpStartDate.CustomFormat = "yyyy-MM-dd"
        End Select

        If blnCustomFormatUseTF = True Then
            dtpStartDate.CustomFormat = strCusTomFormat
        End If

        dtpEndDate.CustomFormat = "~" & dtpStartDate.CustomFormat

        ' Before Load, blnisEvent is False, so property setters update the display without raising
        ' DateValueChanged.
        If blnisEvent = False Then
            Exit Sub
        End If

        RaiseEvent DateValueChanged()
        RaiseEvent DateValueChanged2(Me, New EventArgs)
    End Sub


    ''' <summary>
    ''' Steps the start back by one term with events suppressed, so the handler's clamping and
    ''' derived end do not run. In single mode the end is set equal to the start. AddMonths keeps a
    ''' valid day, so the 31st stepped back into a 30-day month becomes the 30th.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        blnisEvent = False
        Select Case PreNextTerm
            Case PreNextTermDiv.TermOneDay
                dtpStartDate.Value = dtpStartDate.Value.AddDays(-1)
            Case PreNextTermDiv.TermOneWeek
                dtpStartDate.Value = dtpStartDate.Value.AddDays(-7)
            Case PreNextTermDiv.TermOneMonth
                dtpStartDate.Value = dtpStartDate.Value.AddMonths(-1)
            Case PreNextTermDiv.TermThreeMonth
                dtpStartDate.Value = dtpStartDate.Value.AddMonths(-3)
            Case PreNextTermDiv.TermOneYear
                dtpStartDate.Value = dtpStartDate.Value.AddYears(-1)
            Case Else
                dtpStartDate.Value = dtpStartDate.Value.AddDays(-1)

        End Select

        If blnViewTermTF = False Then
            dtpEndDate.Value = dtpStartDate.Value
        End If
        blnisEvent = blnLoadTF
        ' Raised unconditionally, ignoring blnCalendarEventTF and even firing before Load.
        RaiseEvent DateValueChanged()
        RaiseEvent DateValueChanged2(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Mirror of btnPrev_Click stepping forward; the end likewise follows the start only in single
    ''' mode.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        blnisEvent = False
        Select Case PreNextTerm
            Case PreNextTermDiv.TermOneDay
                dtpStartDate.Value = dtpStartDate.Value.AddDays(1)
            Case PreNextTermDiv.TermOneWeek
                dtpStartDate.Value = dtpStartDate.Value.AddDays(7)
            Case PreNextTermDiv.TermOneMonth
                dtpStartDate.Value = dtpStartDate.Value.AddMonths(1)
            Case PreNextTermDiv.TermThreeMonth
                dtpStartDate.Value = dtpStartDate.Value.AddMonths(3)
            Case PreNextTermDiv.TermOneYear
                dtpStartDate.Value = dtpStartDate.Value.AddYears(1)
            Case Else
                dtpStartDate.Value = dtpStartDate.Value.AddDays(1)
        End Select

        If blnViewTermTF = False Then
            dtpEndDate.Value = dtpStartDate.Value
        End If
        blnisEvent = blnLoadTF
        RaiseEvent DateValueChanged()
        RaiseEvent DateValueChanged2(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Jumps the start to the current date and time, keeping the time part; only fnGetStartDate and
    ''' fnGetEndDate strip it.
    ''' </summary>
    Private Sub btnToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToday.Click
        blnisEvent = False
        dtpStartDate.Value = Now

        If blnViewTermTF = False Then
            dtpEndDate.Value = dtpStartDate.Value
        End If
        blnisEvent = blnLoadTF
        RaiseEvent DateValueChanged()
        RaiseEvent DateValueChanged2(Me, New EventArgs)
    End Sub

    Private Sub dtpStartDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStartDate.ValueChanged
        If blnisEvent = False Then
            Exit Sub
        End If
        
        ' Keeps start ≤ end by pulling the end forward; suppression stops the end handler from
        ' reacting to this assignment.
        If dtpStartDate.Value > dtpEndDate.Value Then
            blnisEvent = False
            dtpEndDate.Value = dtpStartDate.Value
            blnisEvent = blnLoadTF
        End If

      
        ' In single mode the hidden end is derived so that fnGetEndDate closes the period. Week:
        ' start + 6 days gives an end 7 days after the start, minus 31 s. Three months: a start in
        ' month M gives an end in M+2, then the 1st of M+3 minus 31 s. Day, month and year reuse
        ' the start.
        If blnViewTermTF = False Then

            blnisEvent = False
            Select Case PreNextTerm
                Case PreNextTermDiv.TermOneDay
                    dtpEndDate.Value = dtpStartDate.Value

                Case PreNextTermDiv.TermOneWeek
                    dtpEndDate.Value = dtpStartDate.Value.AddDays(6)
                Case PreNextTermDiv.TermOneMonth
                    dtpEndDate.Value = dtpStartDate.Value
                Case PreNextTermDiv.TermThreeMonth
                    dtpEndDate.Value = dtpStartDate.Value.AddMonths(2)
                Case PreNextTermDiv.TermOneYear
                    dtpEndDate.Value = dtpStartDate.Value
            End Select
            blnisEvent = blnLoadTF

        End If

        ' If the span exceeds intMaxTerm months, the end is cut back to exactly intMaxTerm months
        ' after the start.
        If MaxTermCheck() = False Then
            blnisEvent = False
            dtpEndDate.Value = dtpStartDate.Value.AddMonths(intMaxTerm)
            blnisEvent = blnLoadTF
        End If


        If blnCalendarEventTF Then
            RaiseEvent DateValueChanged()
            RaiseEvent DateValueChanged2(Me, New EventArgs)
        End If
    End Sub

    Private Sub dtpEndDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEndDate.ValueChanged
        If blnisEvent = False Then
            Exit Sub
        End If

        ' Mirror rule: if the end moves before the start, the start is pulled back to it; if the
        ' span is too long, the start is moved to intMaxTerm months before the end.
        If dtpEndDate.Value < dtpStartDate.Value Then
            blnisEvent = False
            dtpStartDate.Value = dtpEndDate.Value
            blnisEvent = blnLoadTF
        End If

        If MaxTermCheck() = False Then
            blnisEvent = False
            dtpStartDate.Value = dtpEndDate.Value.AddMonths(intMaxTerm * -1)
            blnisEvent = blnLoadTF
        End If

        If blnCalendarEventTF Then
            RaiseEvent DateValueChanged()
            RaiseEvent DateValueChanged2(Me, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when intMaxTerm is positive and the absolute count of calendar-month
    ''' boundaries crossed exceeds it. DateDiff(Month) ignores days, so with a limit of 12, any
    ''' January start and a February end a year later give 13 and fail.
    ''' </summary>
    Private Function MaxTermCheck() As Boolean

        Dim intDiff As Integer
        Dim returnTF As Boolean = True

        intDiff = 0

        If intMaxTerm > 0 Then
            intDiff = Math.Abs(DateDiff(DateInterval.Month, dtpStartDate.Value, dtpEndDate.Value))
            If intDiff > intMaxTerm Then
                returnTF = False
            End If
        End If

        Return returnTF
    End Function

    ''' <summary>
    ''' Fills any combo box with the five terms, each paired with its enum code, in the order 1, 3,
    ''' 2, 4, 5 rather than enum order. It selects index 0, which is code 1, TermOneDay. BeginUpdate
    ''' and EndUpdate avoid repainting per item.
    ''' </summary>
    Public Shared Sub SetComboPreNextTerm(ByVal cboCombo As ComboBox)
        cboCombo.BeginUpdate()
        cboCombo.Items.Clear()
        cboCombo.Items.Add(New CodeItems("하루", 1))
        cboCombo.Items.Add(New CodeItems("한달", 3))
        cboCombo.Items.Add(New CodeItems("한주", 2))
        cboCombo.Items.Add(New CodeItems("1년", 4))
        cboCombo.Items.Add(New CodeItems("3개월", 5))
        cboCombo.SelectedIndex = 0
        cboCombo.EndUpdate()
    End Sub

    ''' <summary>
    ''' Shared by both pickers. Passing the key to OnKeyDown raises this control's own KeyDown for
    ''' its subscribers. Enter is turned into Tab only when the flag is set.
    ''' </summary>
    Private Sub dtpStartDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpStartDate.KeyDown, dtpEndDate.KeyDown
        MyBase.OnKeyDown(e)
        If blnEnterToTabTF AndAlso e.KeyData = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Copies the control's Enabled state onto the four mini buttons, which use their own
    ''' ButtonEnabled property.
    ''' </summary>
    Private Sub NControlDateTermPicker_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        Try
            btnNext.ButtonEnabled = Me.Enabled
            btnPrev.ButtonEnabled = Me.Enabled
            btnToday.ButtonEnabled = Me.Enabled
            btnViewTermTF.ButtonEnabled = Me.Enabled
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("NControlDateTermPicker", ex)
        End Try
    End Sub
End Class
