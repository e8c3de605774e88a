<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberTMoneyCardModify
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grpNotice As System.Windows.Forms.GroupBox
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
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AxMSComm As AxMSCommLib.AxMSComm
    Friend WithEvents btnDepositPayment As System.Windows.Forms.Button
    Friend WithEvents txtCardDeposit As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDepositReturn As System.Windows.Forms.Button

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberTMoneyCardModify))
        Me.grpNotice = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.btnDepositPayment = New System.Windows.Forms.Button
        Me.txtCardDeposit = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnDepositReturn = New System.Windows.Forms.Button
        Me.txtOldCard = New System.Windows.Forms.TextBox
        Me.lblOldCard = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtEducard = New System.Windows.Forms.TextBox
        Me.lblEducard = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.btnReturn = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.AxMSComm = New AxMSCommLib.AxMSComm
        Me.grpNotice.SuspendLayout()
        Me.grpInput.SuspendLayout()
        CType(Me.AxMSComm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNotice
        '
        Me.grpNotice.Controls.Add(Me.Label1)
        Me.grpNotice.Controls.Add(Me.Label2)
        Me.grpNotice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNotice.Location = New System.Drawing.Point(8, 8)
        Me.grpNotice.Name = "grpNotice"
        Me.grpNotice.Size = New System.Drawing.Size(552, 96)
        Me.grpNotice.TabIndex = 0
        Me.grpNotice.TabStop = False
        Me.grpNotice.Text = "알림말"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "출입카드 등록을 위해 리더기에 카드를 갖다 대어 주세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(520, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "출입 카드를 입력하기 위해서 출입 매니져등 시리얼 장치를 사용하는 다른 프로그램을 종료하여 주세요."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.btnDepositPayment)
        Me.grpInput.Controls.Add(Me.txtCardDeposit)
        Me.grpInput.Controls.Add(Me.Label3)
        Me.grpInput.Controls.Add(Me.btnDepositReturn)
        Me.grpInput.Controls.Add(Me.txtOldCard)
        Me.grpInput.Controls.Add(Me.lblOldCard)
        Me.grpInput.Controls.Add(Me.txtCode)
        Me.grpInput.Controls.Add(Me.lblCode)
        Me.grpInput.Controls.Add(Me.txtName)
        Me.grpInput.Controls.Add(Me.txtEducard)
        Me.grpInput.Controls.Add(Me.lblEducard)
        Me.grpInput.Controls.Add(Me.lblName)
        Me.grpInput.Controls.Add(Me.btnReturn)
        Me.grpInput.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInput.Location = New System.Drawing.Point(8, 112)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(552, 192)
        Me.grpInput.TabIndex = 1
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "카드 번호 입력"
        '
        'btnDepositPayment
        '
        Me.btnDepositPayment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDepositPayment.Location = New System.Drawing.Point(304, 151)
        Me.btnDepositPayment.Name = "btnDepositPayment"
        Me.btnDepositPayment.Size = New System.Drawing.Size(88, 24)
        Me.btnDepositPayment.TabIndex = 11
        Me.btnDepositPayment.Text = "보증금 수납"
        '
        'txtCardDeposit
        '
        Me.txtCardDeposit.Location = New System.Drawing.Point(160, 152)
        Me.txtCardDeposit.Name = "txtCardDeposit"
        Me.txtCardDeposit.Size = New System.Drawing.Size(136, 23)
        Me.txtCardDeposit.TabIndex = 10
        Me.txtCardDeposit.Text = "0원"
        Me.txtCardDeposit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "보증금:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDepositReturn
        '
        Me.btnDepositReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDepositReturn.Location = New System.Drawing.Point(400, 151)
        Me.btnDepositReturn.Name = "btnDepositReturn"
        Me.btnDepositReturn.Size = New System.Drawing.Size(88, 24)
        Me.btnDepositReturn.TabIndex = 12
        Me.btnDepositReturn.Text = "보증금 반납"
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
        Me.lblOldCard.Text = "기존 출입 카드:"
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
        Me.txtEducard.BackColor = System.Drawing.Color.White
        Me.txtEducard.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEducard.Location = New System.Drawing.Point(160, 120)
        Me.txtEducard.MaxLength = 9
        Me.txtEducard.Name = "txtEducard"
        Me.txtEducard.ReadOnly = True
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
        Me.lblEducard.Text = "출입 카드:"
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
        'btnReturn
        '
        Me.btnReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReturn.Location = New System.Drawing.Point(400, 88)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.Size = New System.Drawing.Size(88, 24)
        Me.btnReturn.TabIndex = 6
        Me.btnReturn.Text = "카드 반납"
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOk.Location = New System.Drawing.Point(376, 312)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "등록"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(472, 312)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "창 닫기"
        '
        'AxMSComm
        '
        Me.AxMSComm.Enabled = True
        Me.AxMSComm.Location = New System.Drawing.Point(8, 328)
        Me.AxMSComm.Name = "AxMSComm"
        Me.AxMSComm.OcxState = CType(resources.GetObject("AxMSComm.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMSComm.Size = New System.Drawing.Size(38, 38)
        Me.AxMSComm.TabIndex = 4
        Me.AxMSComm.Visible = False
        '
        'frmMemberTMoneyCardModify
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(570, 344)
        Me.Controls.Add(Me.AxMSComm)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpInput)
        Me.Controls.Add(Me.grpNotice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberTMoneyCardModify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "출입 카드 등록"
        Me.grpNotice.ResumeLayout(False)
        Me.grpInput.ResumeLayout(False)
        CType(Me.AxMSComm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
