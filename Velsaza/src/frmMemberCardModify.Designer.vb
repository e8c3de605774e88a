<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberCardModify
    Inherits System.Windows.Forms.Form

    'Form이 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpNotice As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblEducard As System.Windows.Forms.Label
    Friend WithEvents txtEducard As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtOldCard As System.Windows.Forms.TextBox
    Friend WithEvents lblOldCard As System.Windows.Forms.Label
    Friend WithEvents btnReturn As System.Windows.Forms.Button
    Friend WithEvents btnHidden As System.Windows.Forms.Button
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblMent As System.Windows.Forms.Label
    Friend WithEvents btnDepositReturn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDepositPayment As System.Windows.Forms.Button
    Friend WithEvents txtCardDeposit As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberCardModify))
        Me.grpNotice = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.txtOldCard = New System.Windows.Forms.TextBox
        Me.lblOldCard = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.lblMent = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtEducard = New System.Windows.Forms.TextBox
        Me.lblEducard = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnReturn = New System.Windows.Forms.Button
        Me.btnHidden = New System.Windows.Forms.Button
        Me.btnDepositReturn = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCardDeposit = New System.Windows.Forms.Label
        Me.btnDepositPayment = New System.Windows.Forms.Button
        Me.grpNotice.SuspendLayout()
        Me.grpInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpNotice
        '
        Me.grpNotice.Controls.Add(Me.Label2)
        Me.grpNotice.Controls.Add(Me.Label1)
        Me.grpNotice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNotice.Location = New System.Drawing.Point(8, 8)
        Me.grpNotice.Name = "grpNotice"
        Me.grpNotice.Size = New System.Drawing.Size(552, 88)
        Me.grpNotice.TabIndex = 0
        Me.grpNotice.TabStop = False
        Me.grpNotice.Text = "알림말"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(520, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "출입 체크 카드는 인증된 카드만 사용할 수 있습니다."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "출석 체크를 위한 카드 번호를 입력하여 주세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.btnDepositPayment)
        Me.grpInput.Controls.Add(Me.txtCardDeposit)
        Me.grpInput.Controls.Add(Me.Label3)
        Me.grpInput.Controls.Add(Me.txtOldCard)
        Me.grpInput.Controls.Add(Me.lblOldCard)
        Me.grpInput.Controls.Add(Me.txtCode)
        Me.grpInput.Controls.Add(Me.lblCode)
        Me.grpInput.Controls.Add(Me.lblMent)
        Me.grpInput.Controls.Add(Me.txtName)
        Me.grpInput.Controls.Add(Me.txtEducard)
        Me.grpInput.Controls.Add(Me.lblEducard)
        Me.grpInput.Controls.Add(Me.lblName)
        Me.grpInput.Controls.Add(Me.btnDepositReturn)
        Me.grpInput.Controls.Add(Me.btnReturn)
        Me.grpInput.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInput.Location = New System.Drawing.Point(8, 104)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(552, 224)
        Me.grpInput.TabIndex = 1
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "카드 번호 입력"
        '
        'txtOldCard
        '
        Me.txtOldCard.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldCard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOldCard.Location = New System.Drawing.Point(160, 93)
        Me.txtOldCard.Name = "txtOldCard"
        Me.txtOldCard.ReadOnly = True
        Me.txtOldCard.Size = New System.Drawing.Size(232, 14)
        Me.txtOldCard.TabIndex = 5
        Me.txtOldCard.TabStop = False
        Me.txtOldCard.Text = ""
        '
        'lblOldCard
        '
        Me.lblOldCard.Location = New System.Drawing.Point(16, 89)
        Me.lblOldCard.Name = "lblOldCard"
        Me.lblOldCard.Size = New System.Drawing.Size(136, 23)
        Me.lblOldCard.TabIndex = 4
        Me.lblOldCard.Text = "기존 출석 카드:"
        Me.lblOldCard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'lblMent
        '
        Me.lblMent.ForeColor = System.Drawing.Color.Red
        Me.lblMent.Location = New System.Drawing.Point(160, 152)
        Me.lblMent.Name = "lblMent"
        Me.lblMent.Size = New System.Drawing.Size(376, 23)
        Me.lblMent.TabIndex = 9
        Me.lblMent.Text = "카드번호는 0000 0000형식의 8자리 숫자입니다."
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
        'txtEducard
        '
        Me.txtEducard.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEducard.Location = New System.Drawing.Point(160, 120)
        Me.txtEducard.MaxLength = 9
        Me.txtEducard.Name = "txtEducard"
        Me.txtEducard.Size = New System.Drawing.Size(232, 21)
        Me.txtEducard.TabIndex = 8
        Me.txtEducard.Text = ""
        Me.txtEducard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEducard
        '
        Me.lblEducard.Location = New System.Drawing.Point(16, 120)
        Me.lblEducard.Name = "lblEducard"
        Me.lblEducard.Size = New System.Drawing.Size(136, 23)
        Me.lblEducard.TabIndex = 7
        Me.lblEducard.Text = "새 카드번호:"
        Me.lblEducard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'btnOk
        '
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(376, 336)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "등록"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(472, 336)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "창 닫기"
        '
        'btnReturn
        '
        Me.btnReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReturn.Location = New System.Drawing.Point(400, 88)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.Size = New System.Drawing.Size(88, 24)
        Me.btnReturn.TabIndex = 6
        Me.btnReturn.Text = "카드 반납"
        '
        'btnHidden
        '
        Me.btnHidden.Enabled = False
        Me.btnHidden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHidden.Location = New System.Drawing.Point(8, 336)
        Me.btnHidden.Name = "btnHidden"
        Me.btnHidden.Size = New System.Drawing.Size(88, 24)
        Me.btnHidden.TabIndex = 4
        Me.btnHidden.Text = "카드 분실"
        Me.btnHidden.Visible = False
        '
        'btnDepositReturn
        '
        Me.btnDepositReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDepositReturn.Location = New System.Drawing.Point(400, 183)
        Me.btnDepositReturn.Name = "btnDepositReturn"
        Me.btnDepositReturn.Size = New System.Drawing.Size(88, 24)
        Me.btnDepositReturn.TabIndex = 13
        Me.btnDepositReturn.Text = "보증금 반납"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "보증금:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCardDeposit
        '
        Me.txtCardDeposit.Location = New System.Drawing.Point(160, 184)
        Me.txtCardDeposit.Name = "txtCardDeposit"
        Me.txtCardDeposit.Size = New System.Drawing.Size(136, 23)
        Me.txtCardDeposit.TabIndex = 11
        Me.txtCardDeposit.Text = "0원"
        Me.txtCardDeposit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDepositPayment
        '
        Me.btnDepositPayment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDepositPayment.Location = New System.Drawing.Point(304, 183)
        Me.btnDepositPayment.Name = "btnDepositPayment"
        Me.btnDepositPayment.Size = New System.Drawing.Size(88, 24)
        Me.btnDepositPayment.TabIndex = 12
        Me.btnDepositPayment.Text = "보증금 수납"
        '
        'frmMemberCardModify
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(570, 368)
        Me.Controls.Add(Me.btnHidden)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpInput)
        Me.Controls.Add(Me.grpNotice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberCardModify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "에듀그램 카드 등록"
        Me.grpNotice.ResumeLayout(False)
        Me.grpInput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
