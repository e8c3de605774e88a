''' <summary>
''' Wraps one inner button whose image-list picture depends on the stored style number and the mouse
''' state. Styles 1 to 4 map to normal images 0–3, hover images 4–7 and pressed images 8–11, and any
''' other style falls back to style 1's images; for example, style 3 while hovered shows image 6.
''' Load, mouse-up and mouse-leave restore the normal image, enter shows hover, and mouse-down shows
''' pressed. Setting ButtonStyle only stores the number, so the new images appear at the next of
''' those events. The inner button's click is re-raised as this control's Click, with the inner
''' button as sender.
''' </summary>
<System.ComponentModel.DefaultEvent("Click")> Public Class NControlButtons
    Private StyleNumber As Short = 1
    Private TextString As String = "Button1"

    Public Shadows Event Click As EventHandler

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ucButtons_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ButtonOnMouseOut()
    End Sub

    Public Property ButtonStyle() As Short
        Get
            Return StyleNumber
        End Get
        Set(ByVal Value As Short)
            StyleNumber = Value
        End Set
    End Property

    Public Property ButtonText() As String
        Get
            Return TextString
        End Get
        Set(ByVal Value As String)
            TextString = Value
            btnMyButtons.Text = Value
        End Set
    End Property

    Private Sub btnMyButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMyButtons.Click
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub btnMyButtons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMyButtons.MouseEnter
        Call ButtonOnMouseOver()
    End Sub

    Private Sub btnMyButtons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMyButtons.MouseLeave
        Call ButtonOnMouseOut()
    End Sub

    Private Sub btnMyButtons_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMyButtons.MouseDown
        Call ButtonOnClick()
    End Sub

    Private Sub btnMyButtons_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMyButtons.MouseUp
        Call ButtonOnMouseOut()
    End Sub

    Private Sub ButtonOnMouseOut()
        Select Case StyleNumber
            Case 1
                btnMyButtons.ImageIndex = 0
            Case 2
                btnMyButtons.ImageIndex = 1
            Case 3
                btnMyButtons.ImageIndex = 2
            Case 4
                btnMyButtons.ImageIndex = 3
            Case Else
                btnMyButtons.ImageIndex = 0
        End Select
    End Sub

    Private Sub ButtonOnMouseOver()
        Select Case StyleNumber
            Case 1
                btnMyButtons.ImageIndex = 4
            Case 2
                btnMyButtons.ImageIndex = 5
            Case 3
                btnMyButtons.ImageIndex = 6
            Case 4
                btnMyButtons.ImageIndex = 7
            Case Else
                btnMyButtons.ImageIndex = 4
        End Select
    End Sub

    Private Sub ButtonOnClick()
        Select Case StyleNumber
            Case 1
                btnMyButtons.ImageIndex = 8
            Case 2
                btnMyButtons.ImageIndex = 9
            Case 3
                btnMyButtons.ImageIndex = 10
            Case 4
                btnMyButtons.ImageIndex = 11
            Case Else
                btnMyButtons.ImageIndex = 8
        End Select
    End Sub
End Class
