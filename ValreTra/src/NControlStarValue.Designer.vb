Partial Class NControlStarValue
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblValue1Star4 As System.Windows.Forms.Label
    Friend WithEvents lblValue1Star3 As System.Windows.Forms.Label
    Friend WithEvents lblValue1Star2 As System.Windows.Forms.Label
    Friend WithEvents lblValue1Star1 As System.Windows.Forms.Label
    Friend WithEvents lblValue1Star5 As System.Windows.Forms.Label
    Friend WithEvents txtHiddenKey As System.Windows.Forms.TextBox
    Friend WithEvents imgStar As System.Windows.Forms.ImageList
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NControlStarValue))
        Me.lblValue1Star4 = New System.Windows.Forms.Label
        Me.imgStar = New System.Windows.Forms.ImageList(Me.components)
        Me.lblValue1Star3 = New System.Windows.Forms.Label
        Me.lblValue1Star2 = New System.Windows.Forms.Label
        Me.lblValue1Star1 = New System.Windows.Forms.Label
        Me.lblValue1Star5 = New System.Windows.Forms.Label
        Me.txtHiddenKey = New System.Windows.Forms.TextBox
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
        'imgStar
        '
        Me.imgStar.ImageStream = CType(resources.GetObject("imgStar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStar.TransparentColor = System.Drawing.Color.Transparent
        Me.imgStar.Images.SetKeyName(0, "")
        Me.imgStar.Images.SetKeyName(1, "")
        Me.imgStar.Images.SetKeyName(2, "star_focus.gif")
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
        'txtHiddenKey
        '
        Me.txtHiddenKey.Location = New System.Drawing.Point(168, 2)
        Me.txtHiddenKey.Name = "txtHiddenKey"
        Me.txtHiddenKey.Size = New System.Drawing.Size(16, 21)
        Me.txtHiddenKey.TabIndex = 18
        '
        'NControlStarValue
        '
        Me.Controls.Add(Me.txtHiddenKey)
        Me.Controls.Add(Me.lblValue1Star4)
        Me.Controls.Add(Me.lblValue1Star3)
        Me.Controls.Add(Me.lblValue1Star2)
        Me.Controls.Add(Me.lblValue1Star1)
        Me.Controls.Add(Me.lblValue1Star5)
        Me.Name = "NControlStarValue"
        Me.Size = New System.Drawing.Size(152, 24)
        Me.Tag = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
