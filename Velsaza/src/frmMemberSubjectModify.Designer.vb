<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSubjectModify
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

    'Windows Form Designer에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtPriceNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceNumber As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents dtpPriceDay As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPriceDay As System.Windows.Forms.Label
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblLecture As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblRegdate As System.Windows.Forms.Label
    Friend WithEvents dtpRegdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblHelpTeacher As System.Windows.Forms.Label
    Friend WithEvents lblHelpClass As System.Windows.Forms.Label
    Friend WithEvents txtPrice As NControlLibrary.NControlMoneyBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkAutoSMS As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboAddInfo As System.Windows.Forms.ComboBox
    Friend WithEvents chkEndCancel As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents txtSubjectName As System.Windows.Forms.Label
    Friend WithEvents lblPayDay As System.Windows.Forms.Label
    Friend WithEvents cboPayDay As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberSubjectModify))
        Me.txtPriceNumber = New System.Windows.Forms.TextBox
        Me.lblPriceNumber = New System.Windows.Forms.Label
        Me.lblPrice = New System.Windows.Forms.Label
        Me.grpInfo2 = New System.Windows.Forms.GroupBox
        Me.txtSubjectName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboAddInfo = New System.Windows.Forms.ComboBox
        Me.txtPrice = New NControlLibrary.NControlMoneyBox
        Me.lblHelpTeacher = New System.Windows.Forms.Label
        Me.lblHelpClass = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.lblClass = New System.Windows.Forms.Label
        Me.cboTeacher = New System.Windows.Forms.ComboBox
        Me.dtpPriceDay = New System.Windows.Forms.DateTimePicker
        Me.lblPriceDay = New System.Windows.Forms.Label
        Me.lblTeacher = New System.Windows.Forms.Label
        Me.lblLecture = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblPayDay = New System.Windows.Forms.Label
        Me.cboPayDay = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpRegdate = New System.Windows.Forms.DateTimePicker
        Me.lblRegdate = New System.Windows.Forms.Label
        Me.chkAutoSMS = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chkEndCancel = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.grpInfo2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPriceNumber
        '
        Me.txtPriceNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriceNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriceNumber.Location = New System.Drawing.Point(392, 217)
        Me.txtPriceNumber.MaxLength = 7
        Me.txtPriceNumber.Name = "txtPriceNumber"
        Me.txtPriceNumber.Size = New System.Drawing.Size(88, 21)
        Me.txtPriceNumber.TabIndex = 19
        Me.txtPriceNumber.Text = "0"
        Me.txtPriceNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPriceNumber
        '
        Me.lblPriceNumber.Location = New System.Drawing.Point(280, 216)
        Me.lblPriceNumber.Name = "lblPriceNumber"
        Me.lblPriceNumber.Size = New System.Drawing.Size(104, 23)
        Me.lblPriceNumber.TabIndex = 18
        Me.lblPriceNumber.Text = "남은 횟수:"
        Me.lblPriceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(16, 184)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(104, 23)
        Me.lblPrice.TabIndex = 14
        Me.lblPrice.Text = "수강료:"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.txtSubjectName)
        Me.grpInfo2.Controls.Add(Me.txtName)
        Me.grpInfo2.Controls.Add(Me.Label5)
        Me.grpInfo2.Controls.Add(Me.cboAddInfo)
        Me.grpInfo2.Controls.Add(Me.txtPrice)
        Me.grpInfo2.Controls.Add(Me.lblHelpTeacher)
        Me.grpInfo2.Controls.Add(Me.lblHelpClass)
        Me.grpInfo2.Controls.Add(Me.cboSubject)
        Me.grpInfo2.Controls.Add(Me.cboClass)
        Me.grpInfo2.Controls.Add(Me.lblClass)
        Me.grpInfo2.Controls.Add(Me.cboTeacher)
        Me.grpInfo2.Controls.Add(Me.dtpPriceDay)
        Me.grpInfo2.Controls.Add(Me.lblPriceDay)
        Me.grpInfo2.Controls.Add(Me.lblTeacher)
        Me.grpInfo2.Controls.Add(Me.lblLecture)
        Me.grpInfo2.Controls.Add(Me.lblName)
        Me.grpInfo2.Controls.Add(Me.lblPrice)
        Me.grpInfo2.Controls.Add(Me.lblPriceNumber)
        Me.grpInfo2.Controls.Add(Me.txtPriceNumber)
        Me.grpInfo2.Controls.Add(Me.lblPayDay)
        Me.grpInfo2.Controls.Add(Me.cboPayDay)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(528, 256)
        Me.grpInfo2.TabIndex = 0
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "수강 정보"
        '
        'txtSubjectName
        '
        Me.txtSubjectName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSubjectName.ForeColor = System.Drawing.Color.Blue
        Me.txtSubjectName.Location = New System.Drawing.Point(128, 56)
        Me.txtSubjectName.Name = "txtSubjectName"
        Me.txtSubjectName.Size = New System.Drawing.Size(384, 23)
        Me.txtSubjectName.TabIndex = 21
        Me.txtSubjectName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Blue
        Me.txtName.Location = New System.Drawing.Point(128, 24)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(104, 23)
        Me.txtName.TabIndex = 20
        Me.txtName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "추가정보:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAddInfo
        '
        Me.cboAddInfo.BackColor = System.Drawing.SystemColors.Window
        Me.cboAddInfo.Location = New System.Drawing.Point(128, 153)
        Me.cboAddInfo.MaxLength = 20
        Me.cboAddInfo.Name = "cboAddInfo"
        Me.cboAddInfo.Size = New System.Drawing.Size(144, 20)
        Me.cboAddInfo.TabIndex = 13
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(128, 183)
        Me.txtPrice.MoneyValue = 0
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(144, 24)
        Me.txtPrice.TabIndex = 15
        '
        'lblHelpTeacher
        '
        Me.lblHelpTeacher.ForeColor = System.Drawing.Color.Red
        Me.lblHelpTeacher.Location = New System.Drawing.Point(280, 120)
        Me.lblHelpTeacher.Name = "lblHelpTeacher"
        Me.lblHelpTeacher.Size = New System.Drawing.Size(232, 23)
        Me.lblHelpTeacher.TabIndex = 11
        Me.lblHelpTeacher.Text = "*등록된 선생님 정보가 없습니다."
        Me.lblHelpTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpTeacher.Visible = False
        '
        'lblHelpClass
        '
        Me.lblHelpClass.ForeColor = System.Drawing.Color.Red
        Me.lblHelpClass.Location = New System.Drawing.Point(280, 88)
        Me.lblHelpClass.Name = "lblHelpClass"
        Me.lblHelpClass.Size = New System.Drawing.Size(232, 23)
        Me.lblHelpClass.TabIndex = 8
        Me.lblHelpClass.Text = "*등록된 강의실 정보가 없습니다."
        Me.lblHelpClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpClass.Visible = False
        '
        'cboSubject
        '
        Me.cboSubject.BackColor = System.Drawing.SystemColors.Window
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject.Enabled = False
        Me.cboSubject.Location = New System.Drawing.Point(272, 57)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(120, 20)
        Me.cboSubject.TabIndex = 3
        Me.cboSubject.Visible = False
        '
        'cboClass
        '
        Me.cboClass.BackColor = System.Drawing.SystemColors.Window
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Location = New System.Drawing.Point(128, 89)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(144, 20)
        Me.cboClass.TabIndex = 7
        '
        'lblClass
        '
        Me.lblClass.Location = New System.Drawing.Point(16, 88)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(104, 23)
        Me.lblClass.TabIndex = 6
        Me.lblClass.Text = "강의실:"
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTeacher
        '
        Me.cboTeacher.BackColor = System.Drawing.SystemColors.Window
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Location = New System.Drawing.Point(128, 121)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(144, 20)
        Me.cboTeacher.Sorted = True
        Me.cboTeacher.TabIndex = 10
        '
        'dtpPriceDay
        '
        Me.dtpPriceDay.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPriceDay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPriceDay.Location = New System.Drawing.Point(128, 217)
        Me.dtpPriceDay.Name = "dtpPriceDay"
        Me.dtpPriceDay.Size = New System.Drawing.Size(144, 21)
        Me.dtpPriceDay.TabIndex = 17
        '
        'lblPriceDay
        '
        Me.lblPriceDay.Location = New System.Drawing.Point(16, 216)
        Me.lblPriceDay.Name = "lblPriceDay"
        Me.lblPriceDay.Size = New System.Drawing.Size(104, 23)
        Me.lblPriceDay.TabIndex = 16
        Me.lblPriceDay.Text = "다음 납부일:"
        Me.lblPriceDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeacher
        '
        Me.lblTeacher.Location = New System.Drawing.Point(16, 120)
        Me.lblTeacher.Name = "lblTeacher"
        Me.lblTeacher.Size = New System.Drawing.Size(104, 23)
        Me.lblTeacher.TabIndex = 9
        Me.lblTeacher.Text = "선생님:"
        Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLecture
        '
        Me.lblLecture.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLecture.Location = New System.Drawing.Point(16, 56)
        Me.lblLecture.Name = "lblLecture"
        Me.lblLecture.Size = New System.Drawing.Size(104, 23)
        Me.lblLecture.TabIndex = 2
        Me.lblLecture.Text = "수강과목:"
        Me.lblLecture.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(104, 23)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "학생명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayDay
        '
        Me.lblPayDay.Location = New System.Drawing.Point(280, 216)
        Me.lblPayDay.Name = "lblPayDay"
        Me.lblPayDay.Size = New System.Drawing.Size(56, 23)
        Me.lblPayDay.TabIndex = 23
        Me.lblPayDay.Text = "납부일:"
        Me.lblPayDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPayDay.Visible = False
        '
        'cboPayDay
        '
        Me.cboPayDay.BackColor = System.Drawing.SystemColors.Window
        Me.cboPayDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDay.Location = New System.Drawing.Point(392, 217)
        Me.cboPayDay.Name = "cboPayDay"
        Me.cboPayDay.Size = New System.Drawing.Size(80, 20)
        Me.cboPayDay.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "납부 SMS:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Location = New System.Drawing.Point(128, 88)
        Me.txtMemo.MaxLength = 400
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(384, 88)
        Me.txtMemo.TabIndex = 5
        Me.txtMemo.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "메모:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpRegdate
        '
        Me.dtpRegdate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegdate.Location = New System.Drawing.Point(128, 57)
        Me.dtpRegdate.Name = "dtpRegdate"
        Me.dtpRegdate.Size = New System.Drawing.Size(144, 21)
        Me.dtpRegdate.TabIndex = 3
        '
        'lblRegdate
        '
        Me.lblRegdate.Location = New System.Drawing.Point(16, 56)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(104, 23)
        Me.lblRegdate.TabIndex = 2
        Me.lblRegdate.Text = "등록일자:"
        Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoSMS
        '
        Me.chkAutoSMS.Checked = True
        Me.chkAutoSMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoSMS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoSMS.Location = New System.Drawing.Point(128, 24)
        Me.chkAutoSMS.Name = "chkAutoSMS"
        Me.chkAutoSMS.Size = New System.Drawing.Size(288, 23)
        Me.chkAutoSMS.TabIndex = 1
        Me.chkAutoSMS.Text = "이 수업에 납부 관련 SMS 전송"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(352, 472)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(448, 472)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "창 닫기"
        '
        'chkEndCancel
        '
        Me.chkEndCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEndCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndCancel.Location = New System.Drawing.Point(8, 472)
        Me.chkEndCancel.Name = "chkEndCancel"
        Me.chkEndCancel.Size = New System.Drawing.Size(168, 24)
        Me.chkEndCancel.TabIndex = 4
        Me.chkEndCancel.Text = "수업 종료 취소"
        Me.chkEndCancel.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkAutoSMS)
        Me.GroupBox1.Controls.Add(Me.dtpRegdate)
        Me.GroupBox1.Controls.Add(Me.lblRegdate)
        Me.GroupBox1.Controls.Add(Me.txtMemo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 272)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 192)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "관리 정보"
        '
        'frmMemberSubjectModify
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(546, 504)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkEndCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpInfo2)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberSubjectModify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강 정보 수정"
        Me.grpInfo2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
