<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAttendCheck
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기는 사용할 수 없습니다.
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents pnlAttend As System.Windows.Forms.Panel
    Friend WithEvents dtpHome As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpAttend As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboAttendResult As System.Windows.Forms.ComboBox
    Friend WithEvents cboHomeResult As System.Windows.Forms.ComboBox
    Friend WithEvents chkAttend As System.Windows.Forms.CheckBox
    Friend WithEvents chkHome As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoAttend As System.Windows.Forms.CheckBox
    Friend WithEvents cboNoattendResult As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnNow As System.Windows.Forms.Button

    Friend WithEvents chkSmsAttend As System.Windows.Forms.CheckBox
    Friend WithEvents chkSmsHome As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserAttendCheck))
        Me.grpInfo2 = New System.Windows.Forms.GroupBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlAttend = New System.Windows.Forms.Panel()
        Me.dtpHome = New System.Windows.Forms.DateTimePicker()
        Me.dtpAttend = New System.Windows.Forms.DateTimePicker()
        Me.cboAttendResult = New System.Windows.Forms.ComboBox()
        Me.cboHomeResult = New System.Windows.Forms.ComboBox()
        Me.chkAttend = New System.Windows.Forms.CheckBox()
        Me.chkHome = New System.Windows.Forms.CheckBox()
        Me.chkNoAttend = New System.Windows.Forms.CheckBox()
        Me.cboNoattendResult = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnNow = New System.Windows.Forms.Button()
        Me.chkSmsAttend = New System.Windows.Forms.CheckBox()
        Me.chkSmsHome = New System.Windows.Forms.CheckBox()
        Me.grpInfo2.SuspendLayout()
        Me.pnlAttend.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.dtpDate)
        Me.grpInfo2.Controls.Add(Me.Label1)
        Me.grpInfo2.Controls.Add(Me.pnlAttend)
        Me.grpInfo2.Controls.Add(Me.chkNoAttend)
        Me.grpInfo2.Controls.Add(Me.cboNoattendResult)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(456, 176)
        Me.grpInfo2.TabIndex = 0
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "근태 기록"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(112, 25)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(192, 21)
        Me.dtpDate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "날짜 선택:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAttend
        '
        Me.pnlAttend.Controls.Add(Me.chkSmsAttend)
        Me.pnlAttend.Controls.Add(Me.chkSmsHome)
        Me.pnlAttend.Controls.Add(Me.dtpHome)
        Me.pnlAttend.Controls.Add(Me.dtpAttend)
        Me.pnlAttend.Controls.Add(Me.cboAttendResult)
        Me.pnlAttend.Controls.Add(Me.cboHomeResult)
        Me.pnlAttend.Controls.Add(Me.chkAttend)
        Me.pnlAttend.Controls.Add(Me.chkHome)
        Me.pnlAttend.Location = New System.Drawing.Point(8, 56)
        Me.pnlAttend.Name = "pnlAttend"
        Me.pnlAttend.Size = New System.Drawing.Size(440, 72)
        Me.pnlAttend.TabIndex = 2
        '
        'dtpHome
        '
        Me.dtpHome.CustomFormat = "tt hh시 mm분"
        Me.dtpHome.Enabled = False
        Me.dtpHome.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHome.Location = New System.Drawing.Point(104, 42)
        Me.dtpHome.Name = "dtpHome"
        Me.dtpHome.ShowUpDown = True
        Me.dtpHome.Size = New System.Drawing.Size(112, 21)
        Me.dtpHome.TabIndex = 4
        '
        'dtpAttend
        '
        Me.dtpAttend.CustomFormat = "tt hh시 mm분"
        Me.dtpAttend.Enabled = False
        Me.dtpAttend.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttend.Location = New System.Drawing.Point(104, 10)
        Me.dtpAttend.Name = "dtpAttend"
        Me.dtpAttend.ShowUpDown = True
        Me.dtpAttend.Size = New System.Drawing.Size(112, 21)
        Me.dtpAttend.TabIndex = 1
        '
        'cboAttendResult
        '
        Me.cboAttendResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAttendResult.Enabled = False
        Me.cboAttendResult.Items.AddRange(New Object() {"출근", "지각"})
        Me.cboAttendResult.Location = New System.Drawing.Point(224, 10)
        Me.cboAttendResult.Name = "cboAttendResult"
        Me.cboAttendResult.Size = New System.Drawing.Size(72, 20)
        Me.cboAttendResult.TabIndex = 2
        '
        'cboHomeResult
        '
        Me.cboHomeResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHomeResult.Enabled = False
        Me.cboHomeResult.Items.AddRange(New Object() {"퇴근", "조퇴"})
        Me.cboHomeResult.Location = New System.Drawing.Point(224, 42)
        Me.cboHomeResult.Name = "cboHomeResult"
        Me.cboHomeResult.Size = New System.Drawing.Size(72, 20)
        Me.cboHomeResult.TabIndex = 5
        '
        'chkAttend
        '
        Me.chkAttend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAttend.Location = New System.Drawing.Point(8, 8)
        Me.chkAttend.Name = "chkAttend"
        Me.chkAttend.Size = New System.Drawing.Size(88, 24)
        Me.chkAttend.TabIndex = 0
        Me.chkAttend.Text = "출근 기록:"
        '
        'chkHome
        '
        Me.chkHome.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHome.Location = New System.Drawing.Point(8, 40)
        Me.chkHome.Name = "chkHome"
        Me.chkHome.Size = New System.Drawing.Size(88, 24)
        Me.chkHome.TabIndex = 3
        Me.chkHome.Text = "퇴근 기록:"
        '
        'chkNoAttend
        '
        Me.chkNoAttend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNoAttend.Location = New System.Drawing.Point(16, 136)
        Me.chkNoAttend.Name = "chkNoAttend"
        Me.chkNoAttend.Size = New System.Drawing.Size(88, 24)
        Me.chkNoAttend.TabIndex = 3
        Me.chkNoAttend.Text = "결근 기록:"
        '
        'cboNoattendResult
        '
        Me.cboNoattendResult.Enabled = False
        Me.cboNoattendResult.Items.AddRange(New Object() {"무단결석", "경조사", "병결", "휴가"})
        Me.cboNoattendResult.Location = New System.Drawing.Point(112, 138)
        Me.cboNoattendResult.MaxLength = 5
        Me.cboNoattendResult.Name = "cboNoattendResult"
        Me.cboNoattendResult.Size = New System.Drawing.Size(192, 20)
        Me.cboNoattendResult.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(281, 192)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(377, 192)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'btnNow
        '
        Me.btnNow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNow.Location = New System.Drawing.Point(9, 192)
        Me.btnNow.Name = "btnNow"
        Me.btnNow.Size = New System.Drawing.Size(88, 24)
        Me.btnNow.TabIndex = 3
        Me.btnNow.Text = "현재시간"
        '
        'chkSmsAttend
        '
        Me.chkSmsAttend.Checked = True
        Me.chkSmsAttend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSmsAttend.Enabled = False
        Me.chkSmsAttend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSmsAttend.Location = New System.Drawing.Point(320, 8)
        Me.chkSmsAttend.Name = "chkSmsAttend"
        Me.chkSmsAttend.Size = New System.Drawing.Size(112, 24)
        Me.chkSmsAttend.TabIndex = 8
        Me.chkSmsAttend.Text = "등원 SMS 전송"
        '
        'chkSmsHome
        '
        Me.chkSmsHome.Enabled = False
        Me.chkSmsHome.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSmsHome.Location = New System.Drawing.Point(320, 40)
        Me.chkSmsHome.Name = "chkSmsHome"
        Me.chkSmsHome.Size = New System.Drawing.Size(112, 24)
        Me.chkSmsHome.TabIndex = 9
        Me.chkSmsHome.Text = "귀가 SMS 전송"
        '
        'frmUserAttendCheck
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(474, 224)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNow)
        Me.Controls.Add(Me.grpInfo2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserAttendCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "직원 수동 근태 처리"
        Me.grpInfo2.ResumeLayout(False)
        Me.pnlAttend.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
