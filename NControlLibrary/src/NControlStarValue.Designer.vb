Partial Class NControlStarValue
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblValue1Star4 As System.Windows.Forms.Label
    Friend WithEvents lblValue1Star3 As System.Windows.Forms.Label
    Friend WithEvents imgStar As System.Windows.Forms.ImageList
    Friend WithEvents lblValue1Star2 As System.Windows.Forms.Label
    Friend WithEvents lblValue1Star5 As System.Windows.Forms.Label
    Friend WithEvents lblValue1Star1 As System.Windows.Forms.Label

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NControlStarValue))
        Me.lblValue1Star4 = New System.Windows.Forms.Label
        Me.lblValue1Star3 = New System.Windows.Forms.Label
        Me.lblValue1Star2 = New System.Windows.Forms.Label
        Me.lblValue1Star1 = New System.Windows.Forms.Label
        Me.lblValue1Star5 = New System.Windows.Forms.Label
        Me.imgStar = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'lblValue1Star4
        '
        Me.lblValue1Star4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblValue1Star4.ImageIndex = 0
        Me.lblValue1Star4.ImageList = Me.imgStar
        Me.lblValue1Star4.Location = New System.Drawing.Point(96, 0)
        Me.lblValue1Star4.Name = "lblValue1Star4"
        Me.lblValue1Star4.Size = New System.Drawing.Size(23, 21)
        Me.lblValue1Star4.TabIndex = 17
        '
        'lblValue1Star3
        '
        Me.lblValue1Star3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblValue1Star3.ImageIndex = 1
        Me.lblValue1Star3.ImageList = Me.imgStar
        Me.lblValue1Star3.Location = New System.Drawing.Point(64, 0)
        Me.lblValue1Star3.Name = "lblValue1Star3"
        Me.lblValue1Star3.Size = New System.Drawing.Size(23, 21)
        Me.lblValue1Star3.TabIndex = 15
        '
        'lblValue1Star2
        '
        Me.lblValue1Star2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblValue1Star2.ImageIndex = 1
        Me.lblValue1Star2.ImageList = Me.imgStar
        Me.lblValue1Star2.Location = New System.Drawing.Point(32, 0)
        Me.lblValue1Star2.Name = "lblValue1Star2"
        Me.lblValue1Star2.Size = New System.Drawing.Size(23, 21)
        Me.lblValue1Star2.TabIndex = 14
        '
        'lblValue1Star1
        '
        Me.lblValue1Star1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblValue1Star1.ImageIndex = 1
        Me.lblValue1Star1.ImageList = Me.imgStar
        Me.lblValue1Star1.Location = New System.Drawing.Point(0, 0)
        Me.lblValue1Star1.Name = "lblValue1Star1"
        Me.lblValue1Star1.Size = New System.Drawing.Size(23, 21)
        Me.lblValue1Star1.TabIndex = 13
        Me.lblValue1Star1.Tag = "3"
        '
        'lblValue1Star5
        '
        Me.lblValue1Star5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblValue1Star5.ImageIndex = 0
        Me.lblValue1Star5.ImageList = Me.imgStar
        Me.lblValue1Star5.Location = New System.Drawing.Point(128, 0)
        Me.lblValue1Star5.Name = "lblValue1Star5"
        Me.lblValue1Star5.Size = New System.Drawing.Size(23, 21)
        Me.lblValue1Star5.TabIndex = 16
        '
        'imgStar
        '
        Me.imgStar.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgStar.ImageSize = New System.Drawing.Size(23, 21)
        Me.imgStar.ImageStream = CType(resources.GetObject("imgStar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStar.TransparentColor = System.Drawing.Color.Transparent
        '
        'NControlStarValue
        '
        Me.Controls.Add(Me.lblValue1Star4)
        Me.Controls.Add(Me.lblValue1Star3)
        Me.Controls.Add(Me.lblValue1Star2)
        Me.Controls.Add(Me.lblValue1Star1)
        Me.Controls.Add(Me.lblValue1Star5)
        Me.Name = "NControlStarValue"
        Me.Size = New System.Drawing.Size(152, 24)
        Me.Tag = ""
        Me.ResumeLayout(False)

    End Sub

End Class
