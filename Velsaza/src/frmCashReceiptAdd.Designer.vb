<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashReceiptAdd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cboCheckNumber As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpAccountDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAccountTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkDirectInput As System.Windows.Forms.CheckBox
    Friend WithEvents txtDesc As System.Windows.Forms.Label
    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCashReceiptAdd))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkSmsAlert = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkDirectInput = New System.Windows.Forms.CheckBox
        Me.txtDesc = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpAccountTime = New System.Windows.Forms.DateTimePicker
        Me.dtpAccountDate = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCheckNumber = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkSmsAlert)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkDirectInput)
        Me.GroupBox1.Controls.Add(Me.txtDesc)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.dtpAccountTime)
        Me.GroupBox1.Controls.Add(Me.dtpAccountDate)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboCheckNumber)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 288)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "현금영수증 발급"
        '
        'chkSmsAlert
        '
        Me.chkSmsAlert.Checked = True
        Me.chkSmsAlert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSmsAlert.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSmsAlert.Location = New System.Drawing.Point(128, 247)
        Me.chkSmsAlert.Name = "chkSmsAlert"
        Me.chkSmsAlert.Size = New System.Drawing.Size(160, 24)
        Me.chkSmsAlert.TabIndex = 16
        Me.chkSmsAlert.Text = "발급 알림 SMS 전송"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "SMS 전송:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDirectInput
        '
        Me.chkDirectInput.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDirectInput.Location = New System.Drawing.Point(368, 104)
        Me.chkDirectInput.Name = "chkDirectInput"
        Me.chkDirectInput.Size = New System.Drawing.Size(72, 24)
        Me.chkDirectInput.TabIndex = 14
        Me.chkDirectInput.Text = "직접입력"
        '
        'txtDesc
        '
        Me.txtDesc.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDesc.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtDesc.Location = New System.Drawing.Point(128, 136)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(312, 23)
        Me.txtDesc.TabIndex = 13
        Me.txtDesc.Text = "현재 선택한 번호는 학생 주민등록번호입니다."
        Me.txtDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(296, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 23)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "*1일전까지 지정 가능"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAccountTime
        '
        Me.dtpAccountTime.CustomFormat = "tt HH시 mm분 ss초"
        Me.dtpAccountTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAccountTime.Location = New System.Drawing.Point(128, 209)
        Me.dtpAccountTime.Name = "dtpAccountTime"
        Me.dtpAccountTime.ShowUpDown = True
        Me.dtpAccountTime.Size = New System.Drawing.Size(160, 21)
        Me.dtpAccountTime.TabIndex = 11
        '
        'dtpAccountDate
        '
        Me.dtpAccountDate.Location = New System.Drawing.Point(128, 177)
        Me.dtpAccountDate.Name = "dtpAccountDate"
        Me.dtpAccountDate.Size = New System.Drawing.Size(160, 21)
        Me.dtpAccountDate.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "발급 시간:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "발급 일자:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(432, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "현금영수증 발급을 위해 아래의 신분 확인 방법을 선택하여 주시기 바랍니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(432, 32)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "에듀그램을 통한 인터넷 현금영수증은 국세청에 정상 처리되니 주의하시기 바랍니다."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCheckNumber
        '
        Me.cboCheckNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCheckNumber.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboCheckNumber.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboCheckNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboCheckNumber.Location = New System.Drawing.Point(128, 101)
        Me.cboCheckNumber.MaxLength = 20
        Me.cboCheckNumber.Name = "cboCheckNumber"
        Me.cboCheckNumber.Size = New System.Drawing.Size(232, 29)
        Me.cboCheckNumber.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "확인 번호:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(280, 304)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(376, 304)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "창 닫기"
        '
        'frmCashReceiptAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(474, 336)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCashReceiptAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "현금 영수증 발급"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkSmsAlert As System.Windows.Forms.CheckBox
End Class
