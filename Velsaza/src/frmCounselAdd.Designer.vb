<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCounselAdd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grpCounselInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblRegdate As System.Windows.Forms.Label
    Friend WithEvents dtpRegdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCounsel As System.Windows.Forms.Label
    Friend WithEvents txtCounsel As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents lblCounselHow As System.Windows.Forms.Label
    Friend WithEvents cboCounselHow As System.Windows.Forms.ComboBox
    Friend WithEvents cboCounselDiv As System.Windows.Forms.ComboBox
    Friend WithEvents lblCounselDiv As System.Windows.Forms.Label
    Friend WithEvents chkIsView As System.Windows.Forms.CheckBox
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkCounselReserve As System.Windows.Forms.CheckBox
    Friend WithEvents dtpCounselDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRecentDate As System.Windows.Forms.Label
    Friend WithEvents grpRecentCounsel As System.Windows.Forms.GroupBox
    Friend WithEvents txtRecenCounsel As System.Windows.Forms.TextBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents usvImportant As ValreTra.NControlStarValue
    Friend WithEvents cboView As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCounselAdd))
		Me.grpCounselInfo = New System.Windows.Forms.GroupBox()
		Me.txtCode = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.txtName = New System.Windows.Forms.TextBox()
		Me.lblName = New System.Windows.Forms.Label()
		Me.cboCounselDiv = New System.Windows.Forms.ComboBox()
		Me.lblCounselDiv = New System.Windows.Forms.Label()
		Me.cboCounselHow = New System.Windows.Forms.ComboBox()
		Me.lblCounselHow = New System.Windows.Forms.Label()
		Me.dtpRegdate = New System.Windows.Forms.DateTimePicker()
		Me.lblRegdate = New System.Windows.Forms.Label()
		Me.lblTeacher = New System.Windows.Forms.Label()
		Me.txtCounsel = New System.Windows.Forms.TextBox()
		Me.lblCounsel = New System.Windows.Forms.Label()
		Me.btnOK = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.grpInfo1 = New System.Windows.Forms.GroupBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.usvImportant = New ValreTra.NControlStarValue()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.cboTeacher = New System.Windows.Forms.ComboBox()
		Me.txtResult = New System.Windows.Forms.TextBox()
		Me.lblResult = New System.Windows.Forms.Label()
		Me.dtpCounselDate = New System.Windows.Forms.DateTimePicker()
		Me.chkCounselReserve = New System.Windows.Forms.CheckBox()
		Me.cboView = New System.Windows.Forms.ComboBox()
		Me.chkIsView = New System.Windows.Forms.CheckBox()
		Me.txtRecenCounsel = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.grpRecentCounsel = New System.Windows.Forms.GroupBox()
		Me.txtRecentDate = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.grpCounselInfo.SuspendLayout
		Me.grpInfo1.SuspendLayout
		Me.grpRecentCounsel.SuspendLayout
		Me.SuspendLayout
		'
		'grpCounselInfo
		'
		Me.grpCounselInfo.Controls.Add(Me.txtCode)
		Me.grpCounselInfo.Controls.Add(Me.Label1)
		Me.grpCounselInfo.Controls.Add(Me.txtName)
		Me.grpCounselInfo.Controls.Add(Me.lblName)
		Me.grpCounselInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.grpCounselInfo.Location = New System.Drawing.Point(8, 8)
		Me.grpCounselInfo.Name = "grpCounselInfo"
		Me.grpCounselInfo.Size = New System.Drawing.Size(536, 64)
		Me.grpCounselInfo.TabIndex = 0
		Me.grpCounselInfo.TabStop = false
		Me.grpCounselInfo.Text = "입력 정보"
		'
		'txtCode
		'
		Me.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtCode.Location = New System.Drawing.Point(128, 28)
		Me.txtCode.Name = "txtCode"
		Me.txtCode.ReadOnly = true
		Me.txtCode.Size = New System.Drawing.Size(120, 14)
		Me.txtCode.TabIndex = 1
		Me.txtCode.TabStop = false
		Me.txtCode.Text = ""
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(16, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "학생번호:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtName
		'
		Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtName.Location = New System.Drawing.Point(384, 28)
		Me.txtName.Name = "txtName"
		Me.txtName.ReadOnly = true
		Me.txtName.Size = New System.Drawing.Size(120, 14)
		Me.txtName.TabIndex = 3
		Me.txtName.TabStop = false
		Me.txtName.Text = ""
		'
		'lblName
		'
		Me.lblName.Location = New System.Drawing.Point(272, 24)
		Me.lblName.Name = "lblName"
		Me.lblName.TabIndex = 2
		Me.lblName.Text = "학생명:"
		Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboCounselDiv
		'
		Me.cboCounselDiv.Items.AddRange(New Object() {"학업 문제", "진로 문제", "교우 관계", "가정 문제", "정서 불안", "기타 고민", "입학 상담"})
		Me.cboCounselDiv.Location = New System.Drawing.Point(128, 25)
		Me.cboCounselDiv.MaxLength = 10
		Me.cboCounselDiv.Name = "cboCounselDiv"
		Me.cboCounselDiv.Size = New System.Drawing.Size(128, 20)
		Me.cboCounselDiv.TabIndex = 1
		'
		'lblCounselDiv
		'
		Me.lblCounselDiv.Location = New System.Drawing.Point(16, 24)
		Me.lblCounselDiv.Name = "lblCounselDiv"
		Me.lblCounselDiv.TabIndex = 0
		Me.lblCounselDiv.Text = "상담 구분:"
		Me.lblCounselDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboCounselHow
		'
		Me.cboCounselHow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboCounselHow.Items.AddRange(New Object() {"개인 면담", "전화 상담", "방문 상담", "인터넷", "기타"})
		Me.cboCounselHow.Location = New System.Drawing.Point(384, 25)
		Me.cboCounselHow.Name = "cboCounselHow"
		Me.cboCounselHow.Size = New System.Drawing.Size(128, 20)
		Me.cboCounselHow.TabIndex = 3
		'
		'lblCounselHow
		'
		Me.lblCounselHow.Location = New System.Drawing.Point(272, 24)
		Me.lblCounselHow.Name = "lblCounselHow"
		Me.lblCounselHow.TabIndex = 2
		Me.lblCounselHow.Text = "상담 방법:"
		Me.lblCounselHow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'dtpRegdate
		'
		Me.dtpRegdate.CustomFormat = "yyyy년 MM월 dd일"
		Me.dtpRegdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpRegdate.Location = New System.Drawing.Point(128, 57)
		Me.dtpRegdate.Name = "dtpRegdate"
		Me.dtpRegdate.Size = New System.Drawing.Size(128, 21)
		Me.dtpRegdate.TabIndex = 5
		'
		'lblRegdate
		'
		Me.lblRegdate.Location = New System.Drawing.Point(16, 56)
		Me.lblRegdate.Name = "lblRegdate"
		Me.lblRegdate.TabIndex = 4
		Me.lblRegdate.Text = "상담 일자:"
		Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblTeacher
		'
		Me.lblTeacher.Location = New System.Drawing.Point(16, 88)
		Me.lblTeacher.Name = "lblTeacher"
		Me.lblTeacher.TabIndex = 8
		Me.lblTeacher.Text = "상담 선생님:"
		Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtCounsel
		'
		Me.txtCounsel.AcceptsReturn = true
		Me.txtCounsel.Location = New System.Drawing.Point(128, 120)
		Me.txtCounsel.Multiline = true
		Me.txtCounsel.Name = "txtCounsel"
		Me.txtCounsel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtCounsel.Size = New System.Drawing.Size(400, 80)
		Me.txtCounsel.TabIndex = 11
		Me.txtCounsel.Text = ""
		'
		'lblCounsel
		'
		Me.lblCounsel.Location = New System.Drawing.Point(16, 120)
		Me.lblCounsel.Name = "lblCounsel"
		Me.lblCounsel.TabIndex = 10
		Me.lblCounsel.Text = "상담 내용:"
		Me.lblCounsel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnOK.Location = New System.Drawing.Point(360, 600)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(88, 24)
		Me.btnOK.TabIndex = 4
		Me.btnOK.Text = "저장"
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnCancel.Location = New System.Drawing.Point(456, 600)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(88, 24)
		Me.btnCancel.TabIndex = 5
		Me.btnCancel.Text = "창 닫기"
		'
		'grpInfo1
		'
		Me.grpInfo1.Controls.Add(Me.Label5)
		Me.grpInfo1.Controls.Add(Me.usvImportant)
		Me.grpInfo1.Controls.Add(Me.Label4)
		Me.grpInfo1.Controls.Add(Me.cboTeacher)
		Me.grpInfo1.Controls.Add(Me.txtResult)
		Me.grpInfo1.Controls.Add(Me.lblResult)
		Me.grpInfo1.Controls.Add(Me.txtCounsel)
		Me.grpInfo1.Controls.Add(Me.lblCounsel)
		Me.grpInfo1.Controls.Add(Me.cboCounselDiv)
		Me.grpInfo1.Controls.Add(Me.lblCounselDiv)
		Me.grpInfo1.Controls.Add(Me.dtpCounselDate)
		Me.grpInfo1.Controls.Add(Me.cboCounselHow)
		Me.grpInfo1.Controls.Add(Me.lblCounselHow)
		Me.grpInfo1.Controls.Add(Me.chkCounselReserve)
		Me.grpInfo1.Controls.Add(Me.dtpRegdate)
		Me.grpInfo1.Controls.Add(Me.lblRegdate)
		Me.grpInfo1.Controls.Add(Me.lblTeacher)
		Me.grpInfo1.Controls.Add(Me.cboView)
		Me.grpInfo1.Controls.Add(Me.chkIsView)
		Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.grpInfo1.Location = New System.Drawing.Point(8, 80)
		Me.grpInfo1.Name = "grpInfo1"
		Me.grpInfo1.Size = New System.Drawing.Size(536, 360)
		Me.grpInfo1.TabIndex = 1
		Me.grpInfo1.TabStop = false
		Me.grpInfo1.Text = "상담 기록"
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(16, 320)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(104, 23)
		Me.Label5.TabIndex = 36
		Me.Label5.Text = "보안수준:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'usvImportant
		'
		Me.usvImportant.Location = New System.Drawing.Point(128, 288)
		Me.usvImportant.Name = "usvImportant"
		Me.usvImportant.Size = New System.Drawing.Size(152, 24)
		Me.usvImportant.TabIndex = 35
		Me.usvImportant.Tag = ""
		Me.usvImportant.Value = 3
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(16, 288)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(104, 23)
		Me.Label4.TabIndex = 34
		Me.Label4.Text = "중요도:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboTeacher
		'
		Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTeacher.Location = New System.Drawing.Point(128, 89)
		Me.cboTeacher.Name = "cboTeacher"
		Me.cboTeacher.Size = New System.Drawing.Size(128, 20)
		Me.cboTeacher.TabIndex = 16
		'
		'txtResult
		'
		Me.txtResult.AcceptsReturn = true
		Me.txtResult.Location = New System.Drawing.Point(128, 208)
		Me.txtResult.Multiline = true
		Me.txtResult.Name = "txtResult"
		Me.txtResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtResult.Size = New System.Drawing.Size(400, 72)
		Me.txtResult.TabIndex = 13
		Me.txtResult.Text = ""
		'
		'lblResult
		'
		Me.lblResult.Location = New System.Drawing.Point(16, 208)
		Me.lblResult.Name = "lblResult"
		Me.lblResult.TabIndex = 12
		Me.lblResult.Text = "조치 사항:"
		Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'dtpCounselDate
		'
		Me.dtpCounselDate.CustomFormat = "yyyy년 MM월 dd일"
		Me.dtpCounselDate.Enabled = false
		Me.dtpCounselDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpCounselDate.Location = New System.Drawing.Point(384, 57)
		Me.dtpCounselDate.Name = "dtpCounselDate"
		Me.dtpCounselDate.Size = New System.Drawing.Size(128, 21)
		Me.dtpCounselDate.TabIndex = 7
		'
		'chkCounselReserve
		'
		Me.chkCounselReserve.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.chkCounselReserve.Location = New System.Drawing.Point(272, 55)
		Me.chkCounselReserve.Name = "chkCounselReserve"
		Me.chkCounselReserve.TabIndex = 6
		Me.chkCounselReserve.Text = "상담 예정일:"
		'
		'cboView
		'
		Me.cboView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.cboView.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboView.Location = New System.Drawing.Point(128, 321)
		Me.cboView.Name = "cboView"
		Me.cboView.Size = New System.Drawing.Size(160, 20)
		Me.cboView.TabIndex = 6
		'
		'chkIsView
		'
		Me.chkIsView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.chkIsView.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.chkIsView.Location = New System.Drawing.Point(296, 319)
		Me.chkIsView.Name = "chkIsView"
		Me.chkIsView.Size = New System.Drawing.Size(192, 24)
		Me.chkIsView.TabIndex = 3
		Me.chkIsView.Text = "공개 상담 내용(본인 확인 가능)"
		'
		'txtRecenCounsel
		'
		Me.txtRecenCounsel.BackColor = System.Drawing.SystemColors.Info
		Me.txtRecenCounsel.Location = New System.Drawing.Point(128, 56)
		Me.txtRecenCounsel.Multiline = true
		Me.txtRecenCounsel.Name = "txtRecenCounsel"
		Me.txtRecenCounsel.ReadOnly = true
		Me.txtRecenCounsel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtRecenCounsel.Size = New System.Drawing.Size(400, 72)
		Me.txtRecenCounsel.TabIndex = 3
		Me.txtRecenCounsel.Text = ""
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(16, 56)
		Me.Label2.Name = "Label2"
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "상담 내용:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'grpRecentCounsel
		'
		Me.grpRecentCounsel.Controls.Add(Me.txtRecentDate)
		Me.grpRecentCounsel.Controls.Add(Me.Label3)
		Me.grpRecentCounsel.Controls.Add(Me.Label2)
		Me.grpRecentCounsel.Controls.Add(Me.txtRecenCounsel)
		Me.grpRecentCounsel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.grpRecentCounsel.Location = New System.Drawing.Point(8, 448)
		Me.grpRecentCounsel.Name = "grpRecentCounsel"
		Me.grpRecentCounsel.Size = New System.Drawing.Size(536, 144)
		Me.grpRecentCounsel.TabIndex = 2
		Me.grpRecentCounsel.TabStop = false
		Me.grpRecentCounsel.Text = "최근 상담"
		'
		'txtRecentDate
		'
		Me.txtRecentDate.Location = New System.Drawing.Point(128, 24)
		Me.txtRecentDate.Name = "txtRecentDate"
		Me.txtRecentDate.Size = New System.Drawing.Size(360, 23)
		Me.txtRecentDate.TabIndex = 1
		Me.txtRecentDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(16, 24)
		Me.Label3.Name = "Label3"
		Me.Label3.TabIndex = 0
		Me.Label3.Text = "상담 일자:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmCounselAdd
		'
		Me.AcceptButton = Me.btnOK
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(554, 632)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.grpRecentCounsel)
		Me.Controls.Add(Me.grpInfo1)
		Me.Controls.Add(Me.grpCounselInfo)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "frmCounselAdd"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "상담 관리"
		Me.grpCounselInfo.ResumeLayout(false)
		Me.grpInfo1.ResumeLayout(false)
		Me.grpRecentCounsel.ResumeLayout(false)
		Me.ResumeLayout(false)

	End Sub

End Class
