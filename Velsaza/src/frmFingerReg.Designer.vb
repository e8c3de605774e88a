<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFingerReg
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

    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents tbxMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents picFinger1 As System.Windows.Forms.PictureBox
    Friend WithEvents picFinger2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    'Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFingerReg))
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.tbxMessage = New System.Windows.Forms.TextBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.picFinger1 = New System.Windows.Forms.PictureBox
        Me.picFinger2 = New System.Windows.Forms.PictureBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.grpInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(264, 336)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "등록"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(456, 336)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "창 닫기"
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.tbxMessage)
        Me.grpInput.Controls.Add(Me.txtCode)
        Me.grpInput.Controls.Add(Me.lblCode)
        Me.grpInput.Controls.Add(Me.txtName)
        Me.grpInput.Controls.Add(Me.lblName)
        Me.grpInput.Controls.Add(Me.picFinger1)
        Me.grpInput.Controls.Add(Me.picFinger2)
        Me.grpInput.Controls.Add(Me.lblMessage)
        Me.grpInput.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInput.Location = New System.Drawing.Point(8, 8)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(536, 320)
        Me.grpInput.TabIndex = 1
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "지문 등록"
        '
        'tbxMessage
        '
        Me.tbxMessage.Location = New System.Drawing.Point(176, 24)
        Me.tbxMessage.Multiline = True
        Me.tbxMessage.Name = "tbxMessage"
        Me.tbxMessage.Size = New System.Drawing.Size(344, 128)
        Me.tbxMessage.TabIndex = 0
        Me.tbxMessage.Text = ""
        Me.tbxMessage.Visible = False
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Control
        Me.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCode.Location = New System.Drawing.Point(160, 28)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(144, 14)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        Me.txtCode.Text = ""
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(16, 24)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(136, 23)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "학생번호:"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Control
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.Location = New System.Drawing.Point(160, 60)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(144, 14)
        Me.txtName.TabIndex = 3
        Me.txtName.TabStop = False
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(16, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(136, 23)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "이름:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picFinger1
        '
        Me.picFinger1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFinger1.Location = New System.Drawing.Point(16, 88)
        Me.picFinger1.Name = "picFinger1"
        Me.picFinger1.Size = New System.Drawing.Size(248, 192)
        Me.picFinger1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFinger1.TabIndex = 10
        Me.picFinger1.TabStop = False
        '
        'picFinger2
        '
        Me.picFinger2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFinger2.Location = New System.Drawing.Point(272, 88)
        Me.picFinger2.Name = "picFinger2"
        Me.picFinger2.Size = New System.Drawing.Size(248, 192)
        Me.picFinger2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFinger2.TabIndex = 10
        Me.picFinger2.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(16, 288)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(512, 23)
        Me.lblMessage.TabIndex = 3
        Me.lblMessage.Text = "※ 지문인식기 초기화 중입니다."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRead
        '
        Me.btnRead.Enabled = False
        Me.btnRead.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRead.Location = New System.Drawing.Point(168, 336)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(88, 24)
        Me.btnRead.TabIndex = 2
        Me.btnRead.Text = "읽기"
        '
        'btnDel
        '
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDel.Location = New System.Drawing.Point(360, 336)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(88, 24)
        Me.btnDel.TabIndex = 4
        Me.btnDel.Text = "삭제"
        '
        'frmFingerReg
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(554, 368)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpInput)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnDel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFingerReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "지문 등록"
        Me.grpInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
