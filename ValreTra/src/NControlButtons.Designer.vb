Partial Class NControlButtons
    Inherits System.Windows.Forms.UserControl

    'UserControl은(는) Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnMyButtons As System.Windows.Forms.Label

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NControlButtons))
        Me.btnMyButtons = New System.Windows.Forms.Label
        Me.imgButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'btnMyButtons
        '
        Me.btnMyButtons.BackColor = System.Drawing.Color.Transparent
        Me.btnMyButtons.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMyButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMyButtons.ForeColor = System.Drawing.Color.Black
        Me.btnMyButtons.ImageIndex = 0
        Me.btnMyButtons.ImageList = Me.imgButtons
        Me.btnMyButtons.Location = New System.Drawing.Point(0, 0)
        Me.btnMyButtons.Name = "btnMyButtons"
        Me.btnMyButtons.Size = New System.Drawing.Size(56, 32)
        Me.btnMyButtons.TabIndex = 1
        Me.btnMyButtons.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgButtons
        '
        Me.imgButtons.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgButtons.ImageSize = New System.Drawing.Size(56, 32)
        Me.imgButtons.ImageStream = CType(resources.GetObject("imgButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgButtons.TransparentColor = System.Drawing.Color.Transparent
        '
        'NControlButtons
        '
        Me.Controls.Add(Me.btnMyButtons)
        Me.Name = "NControlButtons"
        Me.Size = New System.Drawing.Size(56, 32)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgButtons As System.Windows.Forms.ImageList

End Class
