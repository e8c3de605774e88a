<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberAlert
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents picClose As System.Windows.Forms.PictureBox

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberAlert))
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.lblMemberName = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.picViewSms = New System.Windows.Forms.PictureBox
        Me.picViewPoint = New System.Windows.Forms.PictureBox
        Me.picViewHome = New System.Windows.Forms.PictureBox
        Me.picViewAttend = New System.Windows.Forms.PictureBox
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox
        Me.picStatus = New System.Windows.Forms.Label
        Me.imgStatus = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'picClose
        '
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = CType(resources.GetObject("picClose.Image"), System.Drawing.Image)
        Me.picClose.Location = New System.Drawing.Point(237, 8)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(12, 12)
        Me.picClose.TabIndex = 1
        Me.picClose.TabStop = False
        '
        'lblMemberName
        '
        Me.lblMemberName.BackColor = System.Drawing.Color.Transparent
        Me.lblMemberName.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMemberName.Location = New System.Drawing.Point(160, 38)
        Me.lblMemberName.Name = "lblMemberName"
        Me.lblMemberName.Size = New System.Drawing.Size(88, 23)
        Me.lblMemberName.TabIndex = 5
        Me.lblMemberName.Text = "학생명"
        Me.lblMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer
        '
        '
        'picViewSms
        '
        Me.picViewSms.BackColor = System.Drawing.Color.Transparent
        Me.picViewSms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picViewSms.Image = CType(resources.GetObject("picViewSms.Image"), System.Drawing.Image)
        Me.picViewSms.Location = New System.Drawing.Point(161, 75)
        Me.picViewSms.Name = "picViewSms"
        Me.picViewSms.Size = New System.Drawing.Size(35, 46)
        Me.picViewSms.TabIndex = 22
        Me.picViewSms.TabStop = False
        Me.picViewSms.Visible = False
        '
        'picViewPoint
        '
        Me.picViewPoint.BackColor = System.Drawing.Color.Transparent
        Me.picViewPoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picViewPoint.Image = CType(resources.GetObject("picViewPoint.Image"), System.Drawing.Image)
        Me.picViewPoint.Location = New System.Drawing.Point(201, 75)
        Me.picViewPoint.Name = "picViewPoint"
        Me.picViewPoint.Size = New System.Drawing.Size(35, 46)
        Me.picViewPoint.TabIndex = 23
        Me.picViewPoint.TabStop = False
        Me.picViewPoint.Visible = False
        '
        'picViewHome
        '
        Me.picViewHome.BackColor = System.Drawing.Color.Transparent
        Me.picViewHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picViewHome.Image = CType(resources.GetObject("picViewHome.Image"), System.Drawing.Image)
        Me.picViewHome.Location = New System.Drawing.Point(121, 75)
        Me.picViewHome.Name = "picViewHome"
        Me.picViewHome.Size = New System.Drawing.Size(35, 46)
        Me.picViewHome.TabIndex = 24
        Me.picViewHome.TabStop = False
        Me.picViewHome.Visible = False
        '
        'picViewAttend
        '
        Me.picViewAttend.BackColor = System.Drawing.Color.Transparent
        Me.picViewAttend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picViewAttend.Image = CType(resources.GetObject("picViewAttend.Image"), System.Drawing.Image)
        Me.picViewAttend.Location = New System.Drawing.Point(121, 75)
        Me.picViewAttend.Name = "picViewAttend"
        Me.picViewAttend.Size = New System.Drawing.Size(35, 46)
        Me.picViewAttend.TabIndex = 25
        Me.picViewAttend.TabStop = False
        Me.picViewAttend.Visible = False
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.Location = New System.Drawing.Point(12, 27)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(91, 101)
        Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto.TabIndex = 26
        Me.picMemberPhoto.TabStop = False
        '
        'picStatus
        '
        Me.picStatus.BackColor = System.Drawing.Color.Transparent
        Me.picStatus.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.picStatus.ImageIndex = 0
        Me.picStatus.ImageList = Me.imgStatus
        Me.picStatus.Location = New System.Drawing.Point(119, 34)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(45, 27)
        Me.picStatus.TabIndex = 27
        Me.picStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgStatus
        '
        Me.imgStatus.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgStatus.ImageSize = New System.Drawing.Size(45, 27)
        Me.imgStatus.ImageStream = CType(resources.GetObject("imgStatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStatus.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmMemberAlert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(260, 140)
        Me.Controls.Add(Me.picStatus)
        Me.Controls.Add(Me.picMemberPhoto)
        Me.Controls.Add(Me.picViewAttend)
        Me.Controls.Add(Me.picViewHome)
        Me.Controls.Add(Me.picViewPoint)
        Me.Controls.Add(Me.picViewSms)
        Me.Controls.Add(Me.lblMemberName)
        Me.Controls.Add(Me.picClose)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMemberAlert"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "발신번호표시"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblMemberName As System.Windows.Forms.Label
    Friend WithEvents picViewSms As System.Windows.Forms.PictureBox
    Friend WithEvents picViewPoint As System.Windows.Forms.PictureBox
    Friend WithEvents picViewHome As System.Windows.Forms.PictureBox
    Friend WithEvents picViewAttend As System.Windows.Forms.PictureBox
    Friend WithEvents picMemberPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents imgStatus As System.Windows.Forms.ImageList
    Friend WithEvents picStatus As System.Windows.Forms.Label
End Class
