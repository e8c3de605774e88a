<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSelect
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picMemberPhoto1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtName3 As System.Windows.Forms.Label
    Friend WithEvents txtName2 As System.Windows.Forms.Label
    Friend WithEvents txtName1 As System.Windows.Forms.Label
    Friend WithEvents picMemberPhoto3 As System.Windows.Forms.PictureBox
    Friend WithEvents picMemberPhoto2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtMessage As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblMent As System.Windows.Forms.Label
	'참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberSelect))
        Me.picMemberPhoto1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtName3 = New System.Windows.Forms.Label()
        Me.txtName2 = New System.Windows.Forms.Label()
        Me.txtName1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picMemberPhoto3 = New System.Windows.Forms.PictureBox()
        Me.picMemberPhoto2 = New System.Windows.Forms.PictureBox()
        Me.txtMessage = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.lblMent = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picMemberPhoto1
        '
        Me.picMemberPhoto1.BackColor = System.Drawing.Color.Transparent
        Me.picMemberPhoto1.Location = New System.Drawing.Point(24, 32)
        Me.picMemberPhoto1.Name = "picMemberPhoto1"
        Me.picMemberPhoto1.Size = New System.Drawing.Size(184, 176)
        Me.picMemberPhoto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto1.TabIndex = 60
        Me.picMemberPhoto1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.picMemberPhoto3)
        Me.GroupBox1.Controls.Add(Me.picMemberPhoto2)
        Me.GroupBox1.Controls.Add(Me.picMemberPhoto1)
        Me.GroupBox1.Controls.Add(Me.txtName1)
        Me.GroupBox1.Controls.Add(Me.txtName2)
        Me.GroupBox1.Controls.Add(Me.txtName3)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(672, 264)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'txtName3
        '
        Me.txtName3.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName3.ForeColor = System.Drawing.Color.Black
        Me.txtName3.Location = New System.Drawing.Point(472, 216)
        Me.txtName3.Name = "txtName3"
        Me.txtName3.Size = New System.Drawing.Size(184, 32)
        Me.txtName3.TabIndex = 5
        Me.txtName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtName2
        '
        Me.txtName2.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName2.ForeColor = System.Drawing.Color.Black
        Me.txtName2.Location = New System.Drawing.Point(248, 216)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(184, 32)
        Me.txtName2.TabIndex = 3
        Me.txtName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtName1
        '
        Me.txtName1.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName1.ForeColor = System.Drawing.Color.Black
        Me.txtName1.Location = New System.Drawing.Point(24, 216)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Size = New System.Drawing.Size(184, 32)
        Me.txtName1.TabIndex = 1
        Me.txtName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(472, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 32)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "3"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(248, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 32)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("굴림", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(24, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picMemberPhoto3
        '
        Me.picMemberPhoto3.BackColor = System.Drawing.Color.Transparent
        Me.picMemberPhoto3.Location = New System.Drawing.Point(472, 32)
        Me.picMemberPhoto3.Name = "picMemberPhoto3"
        Me.picMemberPhoto3.Size = New System.Drawing.Size(184, 176)
        Me.picMemberPhoto3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto3.TabIndex = 62
        Me.picMemberPhoto3.TabStop = False
        '
        'picMemberPhoto2
        '
        Me.picMemberPhoto2.BackColor = System.Drawing.Color.Transparent
        Me.picMemberPhoto2.Location = New System.Drawing.Point(248, 32)
        Me.picMemberPhoto2.Name = "picMemberPhoto2"
        Me.picMemberPhoto2.Size = New System.Drawing.Size(184, 176)
        Me.picMemberPhoto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto2.TabIndex = 61
        Me.picMemberPhoto2.TabStop = False
        '
        'txtMessage
        '
        Me.txtMessage.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(8, 280)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(672, 40)
        Me.txtMessage.TabIndex = 0
        Me.txtMessage.Text = "본인의 이름에 해당하는 번호를 한번 더 입력하여 주세요."
        Me.txtMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(592, 360)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "7 창 닫기"
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'lblMent
        '
        Me.lblMent.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMent.ForeColor = System.Drawing.Color.Red
        Me.lblMent.Location = New System.Drawing.Point(8, 361)
        Me.lblMent.Name = "lblMent"
        Me.lblMent.Size = New System.Drawing.Size(296, 23)
        Me.lblMent.TabIndex = 4
        Me.lblMent.Text = "이 창은 10초후에 자동으로 닫힙니다."
        Me.lblMent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemberSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(690, 392)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lblMent)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "수강생 선택"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
