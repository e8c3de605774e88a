<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfirmPwd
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

    Friend WithEvents grpConfirm As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblMent As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmConfirmPwd))
        Me.grpConfirm = New System.Windows.Forms.GroupBox
        Me.txtPwd = New System.Windows.Forms.TextBox
        Me.lblPwd = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.lblID = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblMent = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.grpConfirm.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpConfirm
        '
        Me.grpConfirm.Controls.Add(Me.txtPwd)
        Me.grpConfirm.Controls.Add(Me.lblPwd)
        Me.grpConfirm.Controls.Add(Me.txtID)
        Me.grpConfirm.Controls.Add(Me.lblID)
        Me.grpConfirm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpConfirm.Location = New System.Drawing.Point(8, 8)
        Me.grpConfirm.Name = "grpConfirm"
        Me.grpConfirm.Size = New System.Drawing.Size(496, 64)
        Me.grpConfirm.TabIndex = 0
        Me.grpConfirm.TabStop = False
        Me.grpConfirm.Text = "비밀번호를 입력하세요."
        '
        'txtPwd
        '
        Me.txtPwd.Location = New System.Drawing.Point(360, 25)
        Me.txtPwd.MaxLength = 16
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPwd.Size = New System.Drawing.Size(120, 21)
        Me.txtPwd.TabIndex = 3
        Me.txtPwd.Text = ""
        '
        'lblPwd
        '
        Me.lblPwd.Location = New System.Drawing.Point(256, 24)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.TabIndex = 2
        Me.lblPwd.Text = "비밀번호:"
        Me.lblPwd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.White
        Me.txtID.Location = New System.Drawing.Point(120, 25)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(120, 21)
        Me.txtID.TabIndex = 1
        Me.txtID.TabStop = False
        Me.txtID.Text = ""
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(16, 24)
        Me.lblID.Name = "lblID"
        Me.lblID.TabIndex = 0
        Me.lblID.Text = "로그인 ID:"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(416, 80)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "창 닫기"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(320, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'lblMent
        '
        Me.lblMent.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMent.ForeColor = System.Drawing.Color.Red
        Me.lblMent.Location = New System.Drawing.Point(8, 80)
        Me.lblMent.Name = "lblMent"
        Me.lblMent.Size = New System.Drawing.Size(296, 23)
        Me.lblMent.TabIndex = 3
        Me.lblMent.Text = "이 창은 5초후에 자동으로 닫힙니다."
        Me.lblMent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'frmConfirmPwd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(514, 112)
        Me.Controls.Add(Me.lblMent)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpConfirm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfirmPwd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "비밀번호 확인"
        Me.grpConfirm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
