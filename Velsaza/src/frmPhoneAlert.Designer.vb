<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneAlert
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents lblPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents lblMemberName As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents picMemberPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblEtcMemo As System.Windows.Forms.Label
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPhoneAlert))
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.lblPhoneNumber = New System.Windows.Forms.Label
        Me.lblMemberName = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox
        Me.lblEtcMemo = New System.Windows.Forms.Label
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
        'lblPhoneNumber
        '
        Me.lblPhoneNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblPhoneNumber.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPhoneNumber.ForeColor = System.Drawing.Color.Red
        Me.lblPhoneNumber.Location = New System.Drawing.Point(111, 32)
        Me.lblPhoneNumber.Name = "lblPhoneNumber"
        Me.lblPhoneNumber.Size = New System.Drawing.Size(136, 23)
        Me.lblPhoneNumber.TabIndex = 5
        Me.lblPhoneNumber.Text = "888-8888-8888"
        Me.lblPhoneNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMemberName
        '
        Me.lblMemberName.BackColor = System.Drawing.Color.Transparent
        Me.lblMemberName.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMemberName.ForeColor = System.Drawing.Color.White
        Me.lblMemberName.Location = New System.Drawing.Point(104, 64)
        Me.lblMemberName.Name = "lblMemberName"
        Me.lblMemberName.Size = New System.Drawing.Size(152, 32)
        Me.lblMemberName.TabIndex = 4
        Me.lblMemberName.Text = "홍길동 부모님"
        Me.lblMemberName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer
        '
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.Location = New System.Drawing.Point(12, 27)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(91, 101)
        Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto.TabIndex = 6
        Me.picMemberPhoto.TabStop = False
        '
        'lblEtcMemo
        '
        Me.lblEtcMemo.BackColor = System.Drawing.Color.Transparent
        Me.lblEtcMemo.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblEtcMemo.ForeColor = System.Drawing.Color.White
        Me.lblEtcMemo.Location = New System.Drawing.Point(104, 96)
        Me.lblEtcMemo.Name = "lblEtcMemo"
        Me.lblEtcMemo.Size = New System.Drawing.Size(144, 32)
        Me.lblEtcMemo.TabIndex = 4
        Me.lblEtcMemo.Text = "12345678901234567890"
        Me.lblEtcMemo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPhoneAlert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(260, 140)
        Me.Controls.Add(Me.picMemberPhoto)
        Me.Controls.Add(Me.lblPhoneNumber)
        Me.Controls.Add(Me.lblMemberName)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.lblEtcMemo)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPhoneAlert"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "발신번호표시"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
