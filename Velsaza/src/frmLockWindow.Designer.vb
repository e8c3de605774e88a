<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLockWindow
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblInfo = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.lblPwd = New System.Windows.Forms.Label
        Me.txtPwd = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblInfo.Location = New System.Drawing.Point(16, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(280, 36)
        Me.lblInfo.Text = "화면이 잠겼습니다. 비밀번호를 입력하면 잠금이 풀립니다."
        Me.lblID.Location = New System.Drawing.Point(16, 60)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(72, 20)
        Me.lblID.Text = "이용자 ID:"
        Me.txtID.Location = New System.Drawing.Point(96, 56)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(200, 21)
        Me.txtID.ReadOnly = True
        Me.lblPwd.Location = New System.Drawing.Point(16, 88)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(72, 20)
        Me.lblPwd.Text = "비밀번호:"
        Me.txtPwd.Location = New System.Drawing.Point(96, 84)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(200, 21)
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd.TabIndex = 0
        Me.btnOK.Location = New System.Drawing.Point(112, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.Text = "잠금 해제"
        Me.btnExit.Location = New System.Drawing.Point(208, 120)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(88, 24)
        Me.btnExit.Text = "프로그램 종료"
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.lblPwd)
        Me.Controls.Add(Me.txtPwd)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnExit)
        Me.AcceptButton = Me.btnOK
        '
        'frmLockWindow
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(312, 156)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ControlBox = False
        Me.TopMost = True
        Me.Name = "frmLockWindow"
        Me.Text = "에듀그램 잠금"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
