<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberPointAdd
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberPointAdd))
        Me.grpInfo1 = New System.Windows.Forms.GroupBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.grpInfo2 = New System.Windows.Forms.GroupBox
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker
        Me.cboPointDiv = New System.Windows.Forms.ComboBox
        Me.lblPointDiv = New System.Windows.Forms.Label
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.lblReason = New System.Windows.Forms.Label
        Me.txtPoint = New System.Windows.Forms.TextBox
        Me.lblPoint = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chkSms = New System.Windows.Forms.CheckBox
        Me.grpInfo1.SuspendLayout()
        Me.grpInfo2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo1
        '
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.Controls.Add(Me.txtCode)
        Me.grpInfo1.Controls.Add(Me.lblCode)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(376, 96)
        Me.grpInfo1.TabIndex = 42
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "학생 정보"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Control
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.Location = New System.Drawing.Point(128, 60)
        Me.txtName.MaxLength = 6
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(232, 14)
        Me.txtName.TabIndex = 3
        Me.txtName.TabStop = False
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(88, 23)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "학생명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Control
        Me.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCode.Location = New System.Drawing.Point(128, 28)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(232, 14)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        Me.txtCode.Text = ""
        '
        'lblCode
        '
        Me.lblCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCode.Location = New System.Drawing.Point(16, 24)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(88, 23)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "학생 번호:"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.dtpRegDate)
        Me.grpInfo2.Controls.Add(Me.cboPointDiv)
        Me.grpInfo2.Controls.Add(Me.lblPointDiv)
        Me.grpInfo2.Controls.Add(Me.txtReason)
        Me.grpInfo2.Controls.Add(Me.lblReason)
        Me.grpInfo2.Controls.Add(Me.txtPoint)
        Me.grpInfo2.Controls.Add(Me.lblPoint)
        Me.grpInfo2.Controls.Add(Me.Label1)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(8, 112)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(376, 160)
        Me.grpInfo2.TabIndex = 43
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "포인트 입력"
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(128, 56)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(152, 21)
        Me.dtpRegDate.TabIndex = 14
        '
        'cboPointDiv
        '
        Me.cboPointDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboPointDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPointDiv.Items.AddRange(New Object() {"포인트 적립", "포인트 차감"})
        Me.cboPointDiv.Location = New System.Drawing.Point(128, 24)
        Me.cboPointDiv.Name = "cboPointDiv"
        Me.cboPointDiv.Size = New System.Drawing.Size(152, 20)
        Me.cboPointDiv.TabIndex = 13
        '
        'lblPointDiv
        '
        Me.lblPointDiv.Location = New System.Drawing.Point(16, 24)
        Me.lblPointDiv.Name = "lblPointDiv"
        Me.lblPointDiv.Size = New System.Drawing.Size(104, 23)
        Me.lblPointDiv.TabIndex = 12
        Me.lblPointDiv.Text = "구분:"
        Me.lblPointDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReason
        '
        Me.txtReason.BackColor = System.Drawing.SystemColors.Window
        Me.txtReason.Location = New System.Drawing.Point(128, 120)
        Me.txtReason.MaxLength = 20
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(224, 21)
        Me.txtReason.TabIndex = 11
        Me.txtReason.Text = ""
        '
        'lblReason
        '
        Me.lblReason.Location = New System.Drawing.Point(16, 120)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(104, 23)
        Me.lblReason.TabIndex = 10
        Me.lblReason.Text = "사유:"
        Me.lblReason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPoint
        '
        Me.txtPoint.BackColor = System.Drawing.SystemColors.Window
        Me.txtPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPoint.Location = New System.Drawing.Point(128, 88)
        Me.txtPoint.MaxLength = 6
        Me.txtPoint.Name = "txtPoint"
        Me.txtPoint.Size = New System.Drawing.Size(152, 21)
        Me.txtPoint.TabIndex = 9
        Me.txtPoint.Text = ""
        Me.txtPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPoint
        '
        Me.lblPoint.Location = New System.Drawing.Point(16, 88)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.Size = New System.Drawing.Size(104, 23)
        Me.lblPoint.TabIndex = 8
        Me.lblPoint.Text = "포인트:"
        Me.lblPoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "적립일:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(200, 280)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 44
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(296, 280)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 45
        Me.btnCancel.Text = "창 닫기"
        '
        'chkSms
        '
        Me.chkSms.Checked = True
        Me.chkSms.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSms.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSms.Location = New System.Drawing.Point(8, 280)
        Me.chkSms.Name = "chkSms"
        Me.chkSms.Size = New System.Drawing.Size(144, 24)
        Me.chkSms.TabIndex = 47
        Me.chkSms.Text = "포인트 적립 SMS 발송"
        '
        'frmMemberPointAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(394, 312)
        Me.Controls.Add(Me.chkSms)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpInfo2)
        Me.Controls.Add(Me.grpInfo1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberPointAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "포인트 입력"
        Me.grpInfo1.ResumeLayout(False)
        Me.grpInfo2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPoint As System.Windows.Forms.TextBox
    Friend WithEvents lblPoint As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblPointDiv As System.Windows.Forms.Label
    Friend WithEvents cboPointDiv As System.Windows.Forms.ComboBox
    Friend WithEvents chkSms As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
End Class
