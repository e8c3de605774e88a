''' <summary>
''' A user control that shows a colour swatch panel and a button that opens a colour dialog. The
''' panel's BackColor holds the colour, which is exposed both as a Color and as an ARGB integer.
''' evColorChange is raised after the dialog returns OK and on every property set, even if the
''' colour is unchanged.
''' </summary>
Public Class NcontrolColorSelecter

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.

    End Sub
    Public Delegate Sub evColorChangeEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event evColorChange As evColorChangeEventHandler

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        Try
            ' The dialog opens on the current colour. Cancel leaves the colour as it was and
            ' raises no event.
            Me.ColorDialog1.Color = pnColor.BackColor
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                pnColor.BackColor = ColorDialog1.Color
                RaiseEvent evColorChange(Me, e)
            End If
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        End Try

    End Sub
    Public Property fnSetColor() As System.Drawing.Color
        Get
            Return pnColor.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            pnColor.BackColor = value
            RaiseEvent evColorChange(Me, Nothing)
        End Set
    End Property

    Public Property fnSetColorArge() As Integer
        Get
            Return pnColor.BackColor.ToArgb()
        End Get
        Set(ByVal value As Integer)
            pnColor.BackColor = Drawing.Color.FromArgb(value)
            RaiseEvent evColorChange(Me, Nothing)
        End Set
    End Property
End Class
