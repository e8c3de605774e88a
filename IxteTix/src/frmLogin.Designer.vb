<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents pnlLoading As System.Windows.Forms.Panel
    Friend WithEvents grpLoad As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoadMsg As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlLogin As System.Windows.Forms.Panel
    Friend WithEvents chkIsIDsave As System.Windows.Forms.CheckBox
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents lblUserPwd As System.Windows.Forms.Label
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents txtUserPwd As System.Windows.Forms.TextBox
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnGuest As System.Windows.Forms.Button
    Friend WithEvents chkIsPwdSave As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pbLogin As System.Windows.Forms.ProgressBar

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLogin))
        Me.lblVersion = New System.Windows.Forms.Label
        Me.pnlLoading = New System.Windows.Forms.Panel
        Me.grpLoad = New System.Windows.Forms.GroupBox
        Me.pbLogin = New System.Windows.Forms.ProgressBar
        Me.lblLoadMsg = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlLogin = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnLogin = New System.Windows.Forms.Button
        Me.chkIsIDsave = New System.Windows.Forms.CheckBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtUserPwd = New System.Windows.Forms.TextBox
        Me.lblUserPwd = New System.Windows.Forms.Label
        Me.lblUserID = New System.Windows.Forms.Label
        Me.chkIsPwdSave = New System.Windows.Forms.CheckBox
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.btnGuest = New System.Windows.Forms.Button
        Me.pnlLoading.SuspendLayout()
        Me.grpLoad.SuspendLayout()
        Me.pnlLogin.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Navy
        Me.lblVersion.Location = New System.Drawing.Point(348, 8)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(96, 16)
        Me.lblVersion.TabIndex = 127
        Me.lblVersion.Text = "Ver."
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlLoading
        '
        Me.pnlLoading.BackColor = System.Drawing.Color.White
        Me.pnlLoading.Controls.Add(Me.grpLoad)
        Me.pnlLoading.Location = New System.Drawing.Point(8, 168)
        Me.pnlLoading.Name = "pnlLoading"
        Me.pnlLoading.Size = New System.Drawing.Size(432, 128)
        Me.pnlLoading.TabIndex = 129
        Me.pnlLoading.Visible = False
        '
        'grpLoad
        '
        Me.grpLoad.Controls.Add(Me.pbLogin)
        Me.grpLoad.Controls.Add(Me.lblLoadMsg)
        Me.grpLoad.Controls.Add(Me.Label1)
        Me.grpLoad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpLoad.Location = New System.Drawing.Point(16, 0)
        Me.grpLoad.Name = "grpLoad"
        Me.grpLoad.Size = New System.Drawing.Size(400, 128)
        Me.grpLoad.TabIndex = 1
        Me.grpLoad.TabStop = False
        Me.grpLoad.Text = "Now Loading..."
        '
        'pbLogin
        '
        Me.pbLogin.Location = New System.Drawing.Point(24, 80)
        Me.pbLogin.Maximum = 20
        Me.pbLogin.Name = "pbLogin"
        Me.pbLogin.Size = New System.Drawing.Size(352, 23)
        Me.pbLogin.Step = 1
        Me.pbLogin.TabIndex = 2
        '
        'lblLoadMsg
        '
        Me.lblLoadMsg.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblLoadMsg.Location = New System.Drawing.Point(24, 56)
        Me.lblLoadMsg.Name = "lblLoadMsg"
        Me.lblLoadMsg.Size = New System.Drawing.Size(352, 23)
        Me.lblLoadMsg.TabIndex = 0
        Me.lblLoadMsg.Text = "로그인 정보를 확인 중입니다."
        Me.lblLoadMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "elvetia 프로그램 정보를 불로오는 중입니다."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlLogin
        '
        Me.pnlLogin.BackColor = System.Drawing.Color.White
        Me.pnlLogin.Controls.Add(Me.GroupBox1)
        Me.pnlLogin.Location = New System.Drawing.Point(8, 168)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(432, 128)
        Me.pnlLogin.TabIndex = 128
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnLogin)
        Me.GroupBox1.Controls.Add(Me.chkIsIDsave)
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Controls.Add(Me.txtUserPwd)
        Me.GroupBox1.Controls.Add(Me.lblUserPwd)
        Me.GroupBox1.Controls.Add(Me.lblUserID)
        Me.GroupBox1.Controls.Add(Me.chkIsPwdSave)
        Me.GroupBox1.Controls.Add(Me.txtUserID)
        Me.GroupBox1.Controls.Add(Me.btnGuest)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(16, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 128)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "elvetia 출입 매니져 로그인"
        '
        'btnLogin
        '
        Me.btnLogin.BackColor = System.Drawing.SystemColors.Control
        Me.btnLogin.Enabled = False
        Me.btnLogin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogin.Location = New System.Drawing.Point(64, 88)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(88, 24)
        Me.btnLogin.TabIndex = 6
        Me.btnLogin.Text = "로그인"
        '
        'chkIsIDsave
        '
        Me.chkIsIDsave.BackColor = System.Drawing.Color.Transparent
        Me.chkIsIDsave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsIDsave.Location = New System.Drawing.Point(264, 23)
        Me.chkIsIDsave.Name = "chkIsIDsave"
        Me.chkIsIDsave.TabIndex = 14
        Me.chkIsIDsave.Text = "이용자 ID 저장"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(256, 88)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "종  료"
        '
        'txtUserPwd
        '
        Me.txtUserPwd.Location = New System.Drawing.Point(104, 57)
        Me.txtUserPwd.MaxLength = 12
        Me.txtUserPwd.Name = "txtUserPwd"
        Me.txtUserPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtUserPwd.Size = New System.Drawing.Size(152, 21)
        Me.txtUserPwd.TabIndex = 5
        Me.txtUserPwd.Text = ""
        '
        'lblUserPwd
        '
        Me.lblUserPwd.BackColor = System.Drawing.Color.Transparent
        Me.lblUserPwd.Location = New System.Drawing.Point(32, 56)
        Me.lblUserPwd.Name = "lblUserPwd"
        Me.lblUserPwd.Size = New System.Drawing.Size(64, 23)
        Me.lblUserPwd.TabIndex = 4
        Me.lblUserPwd.Text = "비밀번호:"
        Me.lblUserPwd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserID
        '
        Me.lblUserID.BackColor = System.Drawing.Color.Transparent
        Me.lblUserID.Location = New System.Drawing.Point(32, 24)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(64, 23)
        Me.lblUserID.TabIndex = 2
        Me.lblUserID.Text = "이용자 ID:"
        Me.lblUserID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkIsPwdSave
        '
        Me.chkIsPwdSave.BackColor = System.Drawing.Color.Transparent
        Me.chkIsPwdSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsPwdSave.Location = New System.Drawing.Point(264, 55)
        Me.chkIsPwdSave.Name = "chkIsPwdSave"
        Me.chkIsPwdSave.TabIndex = 18
        Me.chkIsPwdSave.Text = "비밀번호 저장"
        '
        'txtUserID
        '
        Me.txtUserID.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtUserID.Location = New System.Drawing.Point(104, 25)
        Me.txtUserID.MaxLength = 12
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(152, 21)
        Me.txtUserID.TabIndex = 3
        Me.txtUserID.Text = ""
        '
        'btnGuest
        '
        Me.btnGuest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGuest.Location = New System.Drawing.Point(160, 88)
        Me.btnGuest.Name = "btnGuest"
        Me.btnGuest.Size = New System.Drawing.Size(88, 24)
        Me.btnGuest.TabIndex = 17
        Me.btnGuest.Text = "손님접속"
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btnLogin
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(450, 336)
        Me.Controls.Add(Me.pnlLoading)
        Me.Controls.Add(Me.pnlLogin)
        Me.Controls.Add(Me.lblVersion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "elvetia 출입 매니져 로그인"
        Me.pnlLoading.ResumeLayout(False)
        Me.grpLoad.ResumeLayout(False)
        Me.pnlLogin.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
