''' <summary>
''' The attendance screen in mini mode: a small window beside other work, with the arrival popup
''' (frmMemberAlert), today's list of checks, and adjustable size and transparency. Finding and
''' recording are frmAttendCheck2's.
''' </summary>
Public Class frmAttendCheckMini

    Private fixedLocation As Point

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The list takes the room the basic display would use.
        pnlShow.Visible = False
        lvAttend.BringToFront()
    End Sub

    Protected Overrides Sub ApplySettings()
        MyBase.ApplySettings()
        Me.Text = PROGRAM_TITLE & " (미니)"
        Me.BackgroundImage = Nothing
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.Size = New Size(440, 520)
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Location = New Point(area.Right - Me.Width, area.Top)
        fixedLocation = Me.Location
        lblTitle.Font = New Font(lblTitle.Font.FontFamily, 14, FontStyle.Bold)
        lblClock.Font = New Font(lblClock.Font.FontFamily, 10, FontStyle.Bold)
        lblClock.Width = 170
        pnlTop.Height = 48
        txtInput.Location = New Point(8, 12)
        txtInput.Width = 180
        lblInputHelp.Location = New Point(196, 12)
        lblInputHelp.Width = 220
        lblInputHelp.TextAlign = ContentAlignment.MiddleLeft
        lblInputHelp.Font = New Font(lblInputHelp.Font.FontFamily, 9)
    End Sub

    ''' <summary>No skin in mini mode.</summary>
    Protected Overrides Sub ApplySkin()
    End Sub

    ''' <summary>위치 고정: the window goes back where it was put.</summary>
    Private Sub frmAttendCheckMini_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If IS_ABSOLUTE_POSITION AndAlso Me.Visible AndAlso Me.Location <> fixedLocation AndAlso Not fixedLocation.IsEmpty Then
            Me.Location = fixedLocation
        End If
    End Sub

    Private Sub trkOpacity_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkOpacity.Scroll
        Me.Opacity = trkOpacity.Value / 100
    End Sub

    ''' <summary>Adds the check to the list and shows the popup above the window's corner.</summary>
    Protected Overrides Sub ShowAttendResult(ByVal info As AttendInfo)
        Dim item As ListViewItem = lvAttend.Items.Insert(0, info.AttendTime.ToString("HH:mm"))
        item.SubItems.Add(info.Name)
        item.SubItems.Add(info.Result)
        If IS_VIEW_UNCOLLECT AndAlso info.Uncollect Then item.ForeColor = Color.Red

        Dim alert As New frmMemberAlert
        alert.lblMemberName.Text = info.Name
        alert.picStatus.ImageIndex = -1
        alert.picStatus.Text = info.Result
        If IsAlertWindowStatus Then
            alert.lblMemberName.Font = New Font(alert.lblMemberName.Font.FontFamily, 9, FontStyle.Bold)
            alert.lblMemberName.Text = info.Name & IIf(info.Uncollect, "(미납)", "(정상)")
        End If
        If SkinsViewPhoto Then alert.picMemberPhoto.Image = ReturnMemberPhoto(info.Code)
        alert.picViewAttend.Visible = info.AttendDiv = 0
        alert.picViewHome.Visible = info.AttendDiv = 1
        alert.picViewSms.Visible = info.SmsSent
        alert.picViewPoint.Visible = info.Point <> 0
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        alert.Location = New Point(area.Right - alert.Width - 8, area.Bottom - alert.Height - 8)
        alert.Show()
    End Sub

    Protected Overrides Sub ShowRefused(ByVal number As String)
        Dim item As ListViewItem = lvAttend.Items.Insert(0, Now.ToString("HH:mm"))
        item.SubItems.Add(number)
        item.SubItems.Add("미등록")
    End Sub

End Class
