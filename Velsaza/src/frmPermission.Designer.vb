<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPermission
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lstPermission As System.Windows.Forms.ListBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents chkSms As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcel As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkAttend As System.Windows.Forms.CheckBox
    Friend WithEvents chkMemberMemo As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubjectModify As System.Windows.Forms.CheckBox
    Friend WithEvents chkMemberPay As System.Windows.Forms.CheckBox
    Friend WithEvents chkPayment As System.Windows.Forms.CheckBox
    Friend WithEvents chkPayModify As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverMember As System.Windows.Forms.CheckBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstPermission = New System.Windows.Forms.ListBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.chkSms = New System.Windows.Forms.CheckBox
        Me.chkEmail = New System.Windows.Forms.CheckBox
        Me.chkExcel = New System.Windows.Forms.CheckBox
        Me.chkPrint = New System.Windows.Forms.CheckBox
        Me.chkAttend = New System.Windows.Forms.CheckBox
        Me.chkMemberMemo = New System.Windows.Forms.CheckBox
        Me.chkSubjectModify = New System.Windows.Forms.CheckBox
        Me.chkMemberPay = New System.Windows.Forms.CheckBox
        Me.chkPayment = New System.Windows.Forms.CheckBox
        Me.chkPayModify = New System.Windows.Forms.CheckBox
        Me.chkOverMember = New System.Windows.Forms.CheckBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstPermission
        '
        Me.lstPermission.Location = New System.Drawing.Point(12, 12)
        Me.lstPermission.Name = "lstPermission"
        Me.lstPermission.Size = New System.Drawing.Size(150, 330)
        Me.lstPermission.TabIndex = 0
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(12, 348)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(90, 21)
        Me.txtName.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(106, 347)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(56, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "추가"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(176, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "수강생 정보"
        '
        'cboLevel
        '
        Me.cboLevel.Location = New System.Drawing.Point(260, 11)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(160, 20)
        Me.cboLevel.TabIndex = 4
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'chkSms
        '
        Me.chkSms.Location = New System.Drawing.Point(176, 44)
        Me.chkSms.Name = "chkSms"
        Me.chkSms.Size = New System.Drawing.Size(170, 20)
        Me.chkSms.TabIndex = 5
        Me.chkSms.Text = "SMS 발송"
        '
        'chkEmail
        '
        Me.chkEmail.Location = New System.Drawing.Point(176, 68)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(170, 20)
        Me.chkEmail.TabIndex = 6
        Me.chkEmail.Text = "e-메일 발송"
        '
        'chkExcel
        '
        Me.chkExcel.Location = New System.Drawing.Point(176, 92)
        Me.chkExcel.Name = "chkExcel"
        Me.chkExcel.Size = New System.Drawing.Size(170, 20)
        Me.chkExcel.TabIndex = 7
        Me.chkExcel.Text = "엑셀 출력"
        '
        'chkPrint
        '
        Me.chkPrint.Location = New System.Drawing.Point(176, 116)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(170, 20)
        Me.chkPrint.TabIndex = 8
        Me.chkPrint.Text = "인쇄"
        '
        'chkAttend
        '
        Me.chkAttend.Location = New System.Drawing.Point(176, 140)
        Me.chkAttend.Name = "chkAttend"
        Me.chkAttend.Size = New System.Drawing.Size(170, 20)
        Me.chkAttend.TabIndex = 9
        Me.chkAttend.Text = "출결 처리"
        '
        'chkMemberMemo
        '
        Me.chkMemberMemo.Location = New System.Drawing.Point(176, 164)
        Me.chkMemberMemo.Name = "chkMemberMemo"
        Me.chkMemberMemo.Size = New System.Drawing.Size(170, 20)
        Me.chkMemberMemo.TabIndex = 10
        Me.chkMemberMemo.Text = "수강생 메모"
        '
        'chkSubjectModify
        '
        Me.chkSubjectModify.Location = New System.Drawing.Point(360, 44)
        Me.chkSubjectModify.Name = "chkSubjectModify"
        Me.chkSubjectModify.Size = New System.Drawing.Size(190, 20)
        Me.chkSubjectModify.TabIndex = 11
        Me.chkSubjectModify.Text = "수업 설정 변경"
        '
        'chkMemberPay
        '
        Me.chkMemberPay.Location = New System.Drawing.Point(360, 68)
        Me.chkMemberPay.Name = "chkMemberPay"
        Me.chkMemberPay.Size = New System.Drawing.Size(190, 20)
        Me.chkMemberPay.TabIndex = 12
        Me.chkMemberPay.Text = "수강료 조회"
        '
        'chkPayment
        '
        Me.chkPayment.Location = New System.Drawing.Point(360, 92)
        Me.chkPayment.Name = "chkPayment"
        Me.chkPayment.Size = New System.Drawing.Size(190, 20)
        Me.chkPayment.TabIndex = 13
        Me.chkPayment.Text = "수납 처리"
        '
        'chkPayModify
        '
        Me.chkPayModify.Location = New System.Drawing.Point(360, 116)
        Me.chkPayModify.Name = "chkPayModify"
        Me.chkPayModify.Size = New System.Drawing.Size(190, 20)
        Me.chkPayModify.TabIndex = 14
        Me.chkPayModify.Text = "수납 내역 수정"
        '
        'chkOverMember
        '
        Me.chkOverMember.Location = New System.Drawing.Point(360, 140)
        Me.chkOverMember.Name = "chkOverMember"
        Me.chkOverMember.Size = New System.Drawing.Size(190, 20)
        Me.chkOverMember.TabIndex = 15
        Me.chkOverMember.Text = "퇴원생 관리"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(176, 346)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 25)
        Me.btnRemove.TabIndex = 16
        Me.btnRemove.Text = "삭제"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(392, 346)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "저장"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(473, 346)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 18
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmPermission
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.chkOverMember)
        Me.Controls.Add(Me.chkPayModify)
        Me.Controls.Add(Me.chkPayment)
        Me.Controls.Add(Me.chkMemberPay)
        Me.Controls.Add(Me.chkSubjectModify)
        Me.Controls.Add(Me.chkMemberMemo)
        Me.Controls.Add(Me.chkAttend)
        Me.Controls.Add(Me.chkPrint)
        Me.Controls.Add(Me.chkExcel)
        Me.Controls.Add(Me.chkEmail)
        Me.Controls.Add(Me.chkSms)
        Me.Controls.Add(Me.cboLevel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lstPermission)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmPermission"
        Me.Text = "권한 설정"
        Me.CancelButton = Me.btnClose
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
