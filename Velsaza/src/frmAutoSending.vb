''' <summary>
''' A notification window that sits in the lower-right corner of the screen's working area, waits
''' thirty timer ticks, then fades by 0.05 opacity per tick and closes once fully transparent.
''' Hovering restores full opacity and pauses the timer, and leaving resumes it. Sound plays on a
''' background thread, and the _sound flag stops a second playback from starting while one is
''' running.
''' </summary>
Public Class frmAutoSending

    Dim _sound As Boolean = False
    Dim sSoundPath As String
    ''' <summary>
    ''' Counts ticks before fading and then stays at 30, so after a hover, leaving resumes the fade
    ''' at once.
    ''' </summary>
    Dim _status As Integer = 0

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmAutoSending_Load
    End Sub

    ''' <summary>Placed at the screen's lower right; starts the fade and, with the SMS effect on, the sound.</summary>
    Private Sub frmAutoSending_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Keeps an 8-pixel margin from the working area's right and bottom edges.
        Location = New Point(area.Right - Width - 8, area.Bottom - Height - 8)
        Timer.Enabled = True
        If VARS.IS_AUTO_SMS_EFFECT Then SoundCall(0)
    End Sub

    Private Sub frmAutoSending_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub

    Private Sub frmAutoSending_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Opacity = 1
        Timer.Enabled = False
    End Sub
    Private Sub frmAutoSending_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Timer.Enabled = True
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick

        Select Case _status
            Case Is < 30
                _status += 1
            Case 30
                Opacity -= 0.05
        End Select

        If Opacity = 0 Then Close()

    End Sub

    Sub SoundCall(ByVal x As Short)

        Try

            Select Case x
                Case 0
                    sSoundPath = "data\sms.wav"
            End Select

            Dim th As System.Threading.Thread = New System.Threading.Thread(AddressOf Me.SoundOut)
            th.IsBackground = True
            th.Name = "sound"

            ' A call made while a sound is still playing is dropped.
            If _sound = False Then
                _sound = True
                th.Start()
            End If

        Catch ea As Exception
        End Try
    End Sub


    Sub SoundOut()

        SOUND.HasSound = SOUND.IsSoundSupported

        If SOUND.HasSound Then
            _sound = True
            SOUND.PlaySound(sSoundPath, 0, 131074)
        Else
            ' Without sound support, four beeps are used instead.
            For i As Integer = 0 To 3
                Beep()
            Next
        End If

        ' Cleared after playback so a later SoundCall can start a new thread.
        _sound = False

    End Sub


End Class
