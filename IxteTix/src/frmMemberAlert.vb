Partial Public Class frmMemberAlert
    Private _status As Integer = 0

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf frmMemberAlert_Load
    End Sub

    ''' <summary>
    ''' The designer leaves Timer off at its default 100 ms, so the hold and fade start here: 30
    ''' ticks (3 s) at full opacity, then 20 steps of 0.05 (2 s).
    ''' </summary>
    Private Sub frmMemberAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Select Case _status
            ' The first 30 ticks only count, keeping full opacity; after that each tick fades
            ' 0.05, reaching zero in about 20 ticks.
            Case Is < 30
                _status += 1
            Case 30
                Me.Opacity -= 0.05
        End Select
        ' Form.Opacity clamps at 0, so this exact comparison still matches if repeated subtraction
        ' overshoots.
        If Me.Opacity = 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Dispose()
            Me.Close()
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
        Me.Close()
    End Sub
End Class
