<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendMail
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMailSender As System.Windows.Forms.TextBox
    Friend WithEvents txtMailTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtMailAttach As System.Windows.Forms.TextBox
    Friend WithEvents btnAttach As System.Windows.Forms.Button
    Friend WithEvents txtMailMain As System.Windows.Forms.TextBox
    Friend WithEvents chkSmsAlert As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmsAlert2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMailSender = New System.Windows.Forms.TextBox
        Me.txtMailTitle = New System.Windows.Forms.TextBox
        Me.txtMailAttach = New System.Windows.Forms.TextBox
        Me.btnAttach = New System.Windows.Forms.Button
        Me.txtMailMain = New System.Windows.Forms.TextBox
        Me.chkSmsAlert = New System.Windows.Forms.CheckBox
        Me.chkSmsAlert2 = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "보내는 사람"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "제목"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.Text = "첨부 파일"
        '
        'txtMailSender
        '
        Me.txtMailSender.Location = New System.Drawing.Point(96, 12)
        Me.txtMailSender.Name = "txtMailSender"
        Me.txtMailSender.Size = New System.Drawing.Size(376, 21)
        Me.txtMailSender.TabIndex = 0
        '
        'txtMailTitle
        '
        Me.txtMailTitle.Location = New System.Drawing.Point(96, 39)
        Me.txtMailTitle.Name = "txtMailTitle"
        Me.txtMailTitle.Size = New System.Drawing.Size(376, 21)
        Me.txtMailTitle.TabIndex = 1
        '
        'txtMailAttach
        '
        Me.txtMailAttach.Location = New System.Drawing.Point(96, 66)
        Me.txtMailAttach.Name = "txtMailAttach"
        Me.txtMailAttach.Size = New System.Drawing.Size(300, 21)
        Me.txtMailAttach.TabIndex = 2
        '
        'btnAttach
        '
        Me.btnAttach.Location = New System.Drawing.Point(402, 65)
        Me.btnAttach.Name = "btnAttach"
        Me.btnAttach.Size = New System.Drawing.Size(70, 23)
        Me.btnAttach.TabIndex = 3
        Me.btnAttach.Text = "찾기"
        '
        'txtMailMain
        '
        Me.txtMailMain.Location = New System.Drawing.Point(12, 96)
        Me.txtMailMain.Multiline = True
        Me.txtMailMain.Name = "txtMailMain"
        Me.txtMailMain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMailMain.Size = New System.Drawing.Size(460, 220)
        Me.txtMailMain.TabIndex = 4
        '
        'chkSmsAlert
        '
        Me.chkSmsAlert.Location = New System.Drawing.Point(12, 324)
        Me.chkSmsAlert.Name = "chkSmsAlert"
        Me.chkSmsAlert.Size = New System.Drawing.Size(200, 20)
        Me.chkSmsAlert.TabIndex = 5
        Me.chkSmsAlert.Text = "학생에게 메일 알림 문자 발송"
        '
        'chkSmsAlert2
        '
        Me.chkSmsAlert2.Location = New System.Drawing.Point(12, 346)
        Me.chkSmsAlert2.Name = "chkSmsAlert2"
        Me.chkSmsAlert2.Size = New System.Drawing.Size(200, 20)
        Me.chkSmsAlert2.TabIndex = 6
        Me.chkSmsAlert2.Text = "학부모에게 메일 알림 문자 발송"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(316, 340)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "보내기"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(397, 340)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "취소"
        '
        'frmSendMail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(484, 377)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMailSender)
        Me.Controls.Add(Me.txtMailTitle)
        Me.Controls.Add(Me.txtMailAttach)
        Me.Controls.Add(Me.btnAttach)
        Me.Controls.Add(Me.txtMailMain)
        Me.Controls.Add(Me.chkSmsAlert)
        Me.Controls.Add(Me.chkSmsAlert2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSendMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "e-메일 보내기"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
