<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePassword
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

    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtNewPwd2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPwd As System.Windows.Forms.TextBox
    Friend WithEvents txtOldPwd As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblNewPwd2 As System.Windows.Forms.Label
    Friend WithEvents lblNewPwd As System.Windows.Forms.Label
    Friend WithEvents lblOldPwd As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmChangePassword))
        Me.grpInfo1 = New System.Windows.Forms.GroupBox
        Me.txtNewPwd2 = New System.Windows.Forms.TextBox
        Me.txtNewPwd = New System.Windows.Forms.TextBox
        Me.txtOldPwd = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.lblNewPwd2 = New System.Windows.Forms.Label
        Me.lblNewPwd = New System.Windows.Forms.Label
        Me.lblOldPwd = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpInfo1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo1
        '
        Me.grpInfo1.Controls.Add(Me.txtNewPwd2)
        Me.grpInfo1.Controls.Add(Me.txtNewPwd)
        Me.grpInfo1.Controls.Add(Me.txtOldPwd)
        Me.grpInfo1.Controls.Add(Me.txtID)
        Me.grpInfo1.Controls.Add(Me.lblNewPwd2)
        Me.grpInfo1.Controls.Add(Me.lblNewPwd)
        Me.grpInfo1.Controls.Add(Me.lblOldPwd)
        Me.grpInfo1.Controls.Add(Me.lblID)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(320, 160)
        Me.grpInfo1.TabIndex = 2
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "비밀번호 변경"
        '
        'txtNewPwd2
        '
        Me.txtNewPwd2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNewPwd2.Location = New System.Drawing.Point(144, 120)
        Me.txtNewPwd2.MaxLength = 16
        Me.txtNewPwd2.Name = "txtNewPwd2"
        Me.txtNewPwd2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNewPwd2.Size = New System.Drawing.Size(160, 21)
        Me.txtNewPwd2.TabIndex = 7
        Me.txtNewPwd2.Text = ""
        '
        'txtNewPwd
        '
        Me.txtNewPwd.BackColor = System.Drawing.SystemColors.Window
        Me.txtNewPwd.Location = New System.Drawing.Point(144, 88)
        Me.txtNewPwd.MaxLength = 16
        Me.txtNewPwd.Name = "txtNewPwd"
        Me.txtNewPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNewPwd.Size = New System.Drawing.Size(160, 21)
        Me.txtNewPwd.TabIndex = 5
        Me.txtNewPwd.Text = ""
        '
        'txtOldPwd
        '
        Me.txtOldPwd.BackColor = System.Drawing.SystemColors.Window
        Me.txtOldPwd.Location = New System.Drawing.Point(144, 56)
        Me.txtOldPwd.MaxLength = 16
        Me.txtOldPwd.Name = "txtOldPwd"
        Me.txtOldPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtOldPwd.Size = New System.Drawing.Size(160, 21)
        Me.txtOldPwd.TabIndex = 3
        Me.txtOldPwd.Text = ""
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Location = New System.Drawing.Point(144, 24)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(160, 21)
        Me.txtID.TabIndex = 1
        Me.txtID.TabStop = False
        Me.txtID.Text = ""
        '
        'lblNewPwd2
        '
        Me.lblNewPwd2.Location = New System.Drawing.Point(16, 120)
        Me.lblNewPwd2.Name = "lblNewPwd2"
        Me.lblNewPwd2.Size = New System.Drawing.Size(128, 23)
        Me.lblNewPwd2.TabIndex = 6
        Me.lblNewPwd2.Text = "비밀번호 확인:"
        Me.lblNewPwd2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNewPwd
        '
        Me.lblNewPwd.Location = New System.Drawing.Point(16, 88)
        Me.lblNewPwd.Name = "lblNewPwd"
        Me.lblNewPwd.Size = New System.Drawing.Size(128, 23)
        Me.lblNewPwd.TabIndex = 4
        Me.lblNewPwd.Text = "새 비밀번호:"
        Me.lblNewPwd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOldPwd
        '
        Me.lblOldPwd.Location = New System.Drawing.Point(16, 56)
        Me.lblOldPwd.Name = "lblOldPwd"
        Me.lblOldPwd.Size = New System.Drawing.Size(128, 23)
        Me.lblOldPwd.TabIndex = 2
        Me.lblOldPwd.Text = "비밀번호:"
        Me.lblOldPwd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(16, 24)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(128, 23)
        Me.lblID.TabIndex = 0
        Me.lblID.Text = "아이디:"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(144, 176)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(240, 176)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "창 닫기"
        '
        'frmChangePassword
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(338, 208)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpInfo1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "관리자 비밀번호 변경"
        Me.grpInfo1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
