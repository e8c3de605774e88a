''' <summary>
''' Shows a score of zero to five stars as five image labels and lets the user change it by clicking
''' a star, by number-pad keys or by arrow keys. Every change writes ValueStar and then calls
''' RedrawStar, which sets each label's image index from ValueStar and FocusImage. Keyboard input
''' arrives through the hidden text box txtHiddenKey, so the load, click and enter handlers move
''' focus back to it. Focus events switch FocusImage between 1 and 2 and the background between
''' white and light yellow, then redraw.
''' </summary>
Public Class NControlStarValue
    ''' <summary>
    ''' 별 점수 갯수
    ''' </summary>
    Dim ValueStar As Int16 = 3
    ''' <summary>
    ''' 별 포커스 이미지 번호
    ''' </summary>
    Dim FocusImage As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Value is stored as Int16, so a value outside the Int16 range makes CShort throw; values are
    ''' not clamped, so 7 shows all five stars and -1 shows none.
    ''' </summary>
    Public Property Value() As Integer
        Get
            Return Me.ValueStar
        End Get
        Set(ByVal value As Integer)
            Me.ValueStar = CShort(value)
            Call RedrawStar()
        End Set
    End Property

    ''' <summary>
    ''' 다시 그려주는 함수
    ''' </summary>
    Private Sub RedrawStar()
        ' Star n shows the focus image when ValueStar exceeds n-1 and image 0 otherwise; for
        ' example, ValueStar 3 while focused gives stars one to three image 2 and stars four and
        ' five image 0.
        If Me.ValueStar > 0 Then
            Me.lblValue1Star1.ImageIndex = Me.FocusImage
        Else
            Me.lblValue1Star1.ImageIndex = 0
        End If
        If Me.ValueStar > 1 Then
            Me.lblValue1Star2.ImageIndex = Me.FocusImage
        Else
            Me.lblValue1Star2.ImageIndex = 0
        End If
        If Me.ValueStar > 2 Then
            Me.lblValue1Star3.ImageIndex = Me.FocusImage
        Else
            Me.lblValue1Star3.ImageIndex = 0
        End If
        If Me.ValueStar > 3 Then
            Me.lblValue1Star4.ImageIndex = Me.FocusImage
        Else
            Me.lblValue1Star4.ImageIndex = 0
        End If
        If Me.ValueStar > 4 Then
            Me.lblValue1Star5.ImageIndex = Me.FocusImage
        Else
            Me.lblValue1Star5.ImageIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Clicking the first star when the score is already 1 clears it to 0, the only user input that
    ''' reaches zero.
    ''' </summary>
    Private Sub lblValue1Star1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star1.Click
        If Me.ValueStar = 1 Then
            Me.ValueStar = 0
        Else
            Me.ValueStar = 1
        End If
        Call RedrawStar()
        ' Focus returns to the hidden text box so later key presses reach txtHiddenKey_KeyDown.
        Me.txtHiddenKey.Focus()
    End Sub

    Private Sub lblValue1Star2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star2.Click
        Me.ValueStar = 2
        Call RedrawStar()
        Me.txtHiddenKey.Focus()
    End Sub

    Private Sub lblValue1Star3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star3.Click
        Me.ValueStar = 3
        Call RedrawStar()
        Me.txtHiddenKey.Focus()
    End Sub

    Private Sub lblValue1Star4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star4.Click
        Me.ValueStar = 4
        Call RedrawStar()
        Me.txtHiddenKey.Focus()
    End Sub

    Private Sub lblValue1Star5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblValue1Star5.Click
        Me.ValueStar = 5
        Call RedrawStar()
        Me.txtHiddenKey.Focus()
    End Sub

    Private Sub NControlStarValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtHiddenKey.Focus()
    End Sub

    ''' <summary>
    ''' Entering the control or any star label marks it focused and redirects focus to the hidden
    ''' box, which then raises txtHiddenKey_GotFocus and repeats the focused redraw.
    ''' </summary>
    Private Sub NControlStarValue_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Enter, _
                                                                                                            lblValue1Star4.Enter, _
                                                                                                            lblValue1Star3.Enter, _
                                                                                                            lblValue1Star2.Enter, _
                                                                                                            lblValue1Star1.Enter, _
                                                                                                            lblValue1Star5.Enter
        Call ControlGotFocus()
        Me.txtHiddenKey.Focus()
    End Sub

    Private Sub txtHiddenKey_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHiddenKey.GotFocus
        Call ControlGotFocus()
    End Sub

    ''' <summary>
    ''' RedrawStar reads FocusImage, so it must be set before the redraw.
    ''' </summary>
    Private Sub ControlGotFocus()
        Me.FocusImage = 2
        Call RedrawStar()
        Me.BackColor = Color.LightYellow
    End Sub

    ''' <summary>
    ''' Leaving restores image 1 and a white background.
    ''' </summary>
    Private Sub NControlStarValue_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Leave, _
                                                                                                            lblValue1Star4.Leave, _
                                                                                                            lblValue1Star3.Leave, _
                                                                                                            lblValue1Star2.Leave, _
                                                                                                            lblValue1Star1.Leave, _
                                                                                                            lblValue1Star5.Leave
        Me.FocusImage = 1
        Call RedrawStar()
        Me.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Down stops at 1, so arrows never reach 0, and up stops at 5; at a bound nothing is redrawn.
    ''' </summary>
    Public Sub sbValueUpDown(ByVal isUp As Boolean)
        If isUp = False Then
            If Me.ValueStar > 1 Then
                Me.ValueStar = CShort(Me.ValueStar - 1)
                Call RedrawStar()
            End If
        Else
            If Me.ValueStar < 5 Then
                Me.ValueStar = CShort(Me.ValueStar + 1)
                Call RedrawStar()
            End If
        End If
    End Sub
    Private Sub txtHiddenKey_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHiddenKey.KeyDown
        ' KeyData includes modifier bits, so a number-pad key pressed with Shift, Ctrl or Alt
        ' matches no case and leaves the score unchanged.
        Select Case e.KeyData
            Case Keys.NumPad1 'KEYS.NumPad1
                Me.ValueStar = 1
                Call RedrawStar()
            Case Keys.NumPad2 'KEYS.NumPad2
                Me.ValueStar = 2
                Call RedrawStar()
            Case Keys.NumPad3 'KEYS.NumPad3
                Me.ValueStar = 3
                Call RedrawStar()
            Case Keys.NumPad4 'KEYS.NumPad4
                Me.ValueStar = 4
                Call RedrawStar()
            Case Keys.NumPad5 'KEYS.NumPad5
                Me.ValueStar = 5
                Call RedrawStar()
            Case Keys.Right, Keys.Up
                '방향키 우-상
                sbValueUpDown(True)
                ' Handled stays False, so the arrow key is not marked as consumed here.
                e.Handled = False
            Case Keys.Left, Keys.Down
                '방향키 좌-하
                sbValueUpDown(False)
                e.Handled = False
        End Select
        ' Text is cleared on every key down, whether or not the key matched a case.
        Me.txtHiddenKey.Text = ""
        Exit Sub
    End Sub

End Class
