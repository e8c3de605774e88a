<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents dtpPubdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPubdate As System.Windows.Forms.Label
    Friend WithEvents txtLicenseNum As System.Windows.Forms.TextBox
    Friend WithEvents lblLicenseNum As System.Windows.Forms.Label
    Friend WithEvents cboLicenseTitle As System.Windows.Forms.ComboBox
    Friend WithEvents lblLicenseTitle As System.Windows.Forms.Label
    Friend WithEvents cboLicenseDiv As System.Windows.Forms.ComboBox
    Friend WithEvents lblLicenseDiv As System.Windows.Forms.Label
    Friend WithEvents dtpRegdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblRegdate As System.Windows.Forms.Label
    Friend WithEvents dtpTestDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTestDate As System.Windows.Forms.Label
    Friend WithEvents dtpAnnDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnnDate As System.Windows.Forms.Label
    Friend WithEvents cboLicenseStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblLicenseStatus As System.Windows.Forms.Label
    Friend WithEvents txtLicensePlace As System.Windows.Forms.TextBox
    Friend WithEvents lblLicensePlace As System.Windows.Forms.Label
    Friend WithEvents txtJumin As System.Windows.Forms.TextBox
    Friend WithEvents lblJumin As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents cboLicenseLevel As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBonusPointLicense As System.Windows.Forms.TextBox
    Friend WithEvents chkPointDepot1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPointDepotEvery As System.Windows.Forms.CheckBox

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLicense))
        Me.grpInfo2 = New System.Windows.Forms.GroupBox()
        Me.cboLicenseLevel = New System.Windows.Forms.ComboBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.cboLicenseStatus = New System.Windows.Forms.ComboBox()
        Me.lblLicenseStatus = New System.Windows.Forms.Label()
        Me.dtpAnnDate = New System.Windows.Forms.DateTimePicker()
        Me.lblAnnDate = New System.Windows.Forms.Label()
        Me.dtpTestDate = New System.Windows.Forms.DateTimePicker()
        Me.lblTestDate = New System.Windows.Forms.Label()
        Me.dtpRegdate = New System.Windows.Forms.DateTimePicker()
        Me.lblRegdate = New System.Windows.Forms.Label()
        Me.cboLicenseDiv = New System.Windows.Forms.ComboBox()
        Me.lblLicenseDiv = New System.Windows.Forms.Label()
        Me.dtpPubdate = New System.Windows.Forms.DateTimePicker()
        Me.lblPubdate = New System.Windows.Forms.Label()
        Me.txtLicensePlace = New System.Windows.Forms.TextBox()
        Me.lblLicensePlace = New System.Windows.Forms.Label()
        Me.txtLicenseNum = New System.Windows.Forms.TextBox()
        Me.lblLicenseNum = New System.Windows.Forms.Label()
        Me.cboLicenseTitle = New System.Windows.Forms.ComboBox()
        Me.lblLicenseTitle = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grpInfo1 = New System.Windows.Forms.GroupBox()
        Me.txtJumin = New System.Windows.Forms.TextBox()
        Me.lblJumin = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkPointDepot1 = New System.Windows.Forms.CheckBox()
        Me.chkPointDepotEvery = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBonusPointLicense = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpInfo2.SuspendLayout()
        Me.grpInfo1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.cboLicenseLevel)
        Me.grpInfo2.Controls.Add(Me.lblMemo)
        Me.grpInfo2.Controls.Add(Me.txtMemo)
        Me.grpInfo2.Controls.Add(Me.cboLicenseStatus)
        Me.grpInfo2.Controls.Add(Me.lblLicenseStatus)
        Me.grpInfo2.Controls.Add(Me.dtpAnnDate)
        Me.grpInfo2.Controls.Add(Me.lblAnnDate)
        Me.grpInfo2.Controls.Add(Me.dtpTestDate)
        Me.grpInfo2.Controls.Add(Me.lblTestDate)
        Me.grpInfo2.Controls.Add(Me.dtpRegdate)
        Me.grpInfo2.Controls.Add(Me.lblRegdate)
        Me.grpInfo2.Controls.Add(Me.cboLicenseDiv)
        Me.grpInfo2.Controls.Add(Me.lblLicenseDiv)
        Me.grpInfo2.Controls.Add(Me.dtpPubdate)
        Me.grpInfo2.Controls.Add(Me.lblPubdate)
        Me.grpInfo2.Controls.Add(Me.txtLicensePlace)
        Me.grpInfo2.Controls.Add(Me.lblLicensePlace)
        Me.grpInfo2.Controls.Add(Me.txtLicenseNum)
        Me.grpInfo2.Controls.Add(Me.lblLicenseNum)
        Me.grpInfo2.Controls.Add(Me.cboLicenseTitle)
        Me.grpInfo2.Controls.Add(Me.lblLicenseTitle)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(8, 112)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(608, 296)
        Me.grpInfo2.TabIndex = 1
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "자격증 정보"
        '
        'cboLicenseLevel
        '
        Me.cboLicenseLevel.BackColor = System.Drawing.SystemColors.Window
        Me.cboLicenseLevel.Items.AddRange(New Object() {"1급", "2급", "3급"})
        Me.cboLicenseLevel.Location = New System.Drawing.Point(264, 121)
        Me.cboLicenseLevel.MaxLength = 4
        Me.cboLicenseLevel.Name = "cboLicenseLevel"
        Me.cboLicenseLevel.Size = New System.Drawing.Size(80, 20)
        Me.cboLicenseLevel.TabIndex = 8
        '
        'lblMemo
        '
        Me.lblMemo.Location = New System.Drawing.Point(16, 184)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.TabIndex = 19
        Me.lblMemo.Text = "메모:"
        Me.lblMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemo.Location = New System.Drawing.Point(16, 208)
        Me.txtMemo.MaxLength = 400
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(576, 72)
        Me.txtMemo.TabIndex = 20
        Me.txtMemo.Text = ""
        '
        'cboLicenseStatus
        '
        Me.cboLicenseStatus.BackColor = System.Drawing.SystemColors.Window
        Me.cboLicenseStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLicenseStatus.Items.AddRange(New Object() {"시험 이전", "합격", "불합격"})
        Me.cboLicenseStatus.Location = New System.Drawing.Point(128, 57)
        Me.cboLicenseStatus.Name = "cboLicenseStatus"
        Me.cboLicenseStatus.Size = New System.Drawing.Size(144, 20)
        Me.cboLicenseStatus.TabIndex = 3
        '
        'lblLicenseStatus
        '
        Me.lblLicenseStatus.Location = New System.Drawing.Point(16, 56)
        Me.lblLicenseStatus.Name = "lblLicenseStatus"
        Me.lblLicenseStatus.TabIndex = 2
        Me.lblLicenseStatus.Text = "시험 결과:"
        Me.lblLicenseStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpAnnDate
        '
        Me.dtpAnnDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpAnnDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAnnDate.Location = New System.Drawing.Point(448, 121)
        Me.dtpAnnDate.Name = "dtpAnnDate"
        Me.dtpAnnDate.Size = New System.Drawing.Size(144, 21)
        Me.dtpAnnDate.TabIndex = 16
        '
        'lblAnnDate
        '
        Me.lblAnnDate.Location = New System.Drawing.Point(360, 120)
        Me.lblAnnDate.Name = "lblAnnDate"
        Me.lblAnnDate.Size = New System.Drawing.Size(80, 23)
        Me.lblAnnDate.TabIndex = 15
        Me.lblAnnDate.Text = "발표 일자:"
        Me.lblAnnDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpTestDate
        '
        Me.dtpTestDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpTestDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTestDate.Location = New System.Drawing.Point(448, 89)
        Me.dtpTestDate.Name = "dtpTestDate"
        Me.dtpTestDate.Size = New System.Drawing.Size(144, 21)
        Me.dtpTestDate.TabIndex = 14
        '
        'lblTestDate
        '
        Me.lblTestDate.Location = New System.Drawing.Point(360, 88)
        Me.lblTestDate.Name = "lblTestDate"
        Me.lblTestDate.Size = New System.Drawing.Size(80, 23)
        Me.lblTestDate.TabIndex = 13
        Me.lblTestDate.Text = "시험 일자:"
        Me.lblTestDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpRegdate
        '
        Me.dtpRegdate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpRegdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegdate.Location = New System.Drawing.Point(448, 57)
        Me.dtpRegdate.Name = "dtpRegdate"
        Me.dtpRegdate.Size = New System.Drawing.Size(144, 21)
        Me.dtpRegdate.TabIndex = 12
        '
        'lblRegdate
        '
        Me.lblRegdate.Location = New System.Drawing.Point(360, 56)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(80, 23)
        Me.lblRegdate.TabIndex = 11
        Me.lblRegdate.Text = "접수 일자:"
        Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLicenseDiv
        '
        Me.cboLicenseDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboLicenseDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLicenseDiv.Items.AddRange(New Object() {"원서 접수", "필기 접수", "실기 접수", "자격 취득"})
        Me.cboLicenseDiv.Location = New System.Drawing.Point(128, 25)
        Me.cboLicenseDiv.Name = "cboLicenseDiv"
        Me.cboLicenseDiv.Size = New System.Drawing.Size(144, 20)
        Me.cboLicenseDiv.TabIndex = 1
        '
        'lblLicenseDiv
        '
        Me.lblLicenseDiv.Location = New System.Drawing.Point(16, 24)
        Me.lblLicenseDiv.Name = "lblLicenseDiv"
        Me.lblLicenseDiv.TabIndex = 0
        Me.lblLicenseDiv.Text = "현재 상태:"
        Me.lblLicenseDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPubdate
        '
        Me.dtpPubdate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPubdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPubdate.Location = New System.Drawing.Point(448, 153)
        Me.dtpPubdate.Name = "dtpPubdate"
        Me.dtpPubdate.Size = New System.Drawing.Size(144, 21)
        Me.dtpPubdate.TabIndex = 18
        '
        'lblPubdate
        '
        Me.lblPubdate.Location = New System.Drawing.Point(360, 152)
        Me.lblPubdate.Name = "lblPubdate"
        Me.lblPubdate.Size = New System.Drawing.Size(80, 23)
        Me.lblPubdate.TabIndex = 17
        Me.lblPubdate.Text = "취득 일자:"
        Me.lblPubdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLicensePlace
        '
        Me.txtLicensePlace.BackColor = System.Drawing.SystemColors.Window
        Me.txtLicensePlace.Location = New System.Drawing.Point(128, 153)
        Me.txtLicensePlace.MaxLength = 10
        Me.txtLicensePlace.Name = "txtLicensePlace"
        Me.txtLicensePlace.Size = New System.Drawing.Size(216, 21)
        Me.txtLicensePlace.TabIndex = 10
        Me.txtLicensePlace.Text = ""
        Me.txtLicensePlace.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLicensePlace
        '
        Me.lblLicensePlace.Location = New System.Drawing.Point(16, 152)
        Me.lblLicensePlace.Name = "lblLicensePlace"
        Me.lblLicensePlace.TabIndex = 9
        Me.lblLicensePlace.Text = "시험 장소:"
        Me.lblLicensePlace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLicenseNum
        '
        Me.txtLicenseNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtLicenseNum.Location = New System.Drawing.Point(128, 89)
        Me.txtLicenseNum.MaxLength = 20
        Me.txtLicenseNum.Name = "txtLicenseNum"
        Me.txtLicenseNum.Size = New System.Drawing.Size(216, 21)
        Me.txtLicenseNum.TabIndex = 5
        Me.txtLicenseNum.Text = ""
        Me.txtLicenseNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLicenseNum
        '
        Me.lblLicenseNum.Location = New System.Drawing.Point(16, 88)
        Me.lblLicenseNum.Name = "lblLicenseNum"
        Me.lblLicenseNum.TabIndex = 4
        Me.lblLicenseNum.Text = "접수 번호:"
        Me.lblLicenseNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLicenseTitle
        '
        Me.cboLicenseTitle.BackColor = System.Drawing.SystemColors.Window
        Me.cboLicenseTitle.Location = New System.Drawing.Point(128, 121)
        Me.cboLicenseTitle.MaxLength = 20
        Me.cboLicenseTitle.Name = "cboLicenseTitle"
        Me.cboLicenseTitle.Size = New System.Drawing.Size(128, 20)
        Me.cboLicenseTitle.TabIndex = 7
        '
        'lblLicenseTitle
        '
        Me.lblLicenseTitle.Location = New System.Drawing.Point(16, 120)
        Me.lblLicenseTitle.Name = "lblLicenseTitle"
        Me.lblLicenseTitle.TabIndex = 6
        Me.lblLicenseTitle.Text = "자격증 종목:"
        Me.lblLicenseTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(432, 488)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "확인"
        '
        'grpInfo1
        '
        Me.grpInfo1.Controls.Add(Me.txtJumin)
        Me.grpInfo1.Controls.Add(Me.lblJumin)
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.Controls.Add(Me.txtCode)
        Me.grpInfo1.Controls.Add(Me.lblCode)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(608, 96)
        Me.grpInfo1.TabIndex = 0
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "학생 정보"
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.SystemColors.Window
        Me.txtJumin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJumin.Location = New System.Drawing.Point(448, 57)
        Me.txtJumin.MaxLength = 14
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.ReadOnly = True
        Me.txtJumin.Size = New System.Drawing.Size(144, 21)
        Me.txtJumin.TabIndex = 5
        Me.txtJumin.TabStop = False
        Me.txtJumin.Text = ""
        Me.txtJumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblJumin
        '
        Me.lblJumin.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJumin.Location = New System.Drawing.Point(352, 56)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(88, 23)
        Me.lblJumin.TabIndex = 4
        Me.lblJumin.Text = "주민등록번호:"
        Me.lblJumin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Location = New System.Drawing.Point(128, 57)
        Me.txtName.MaxLength = 5
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(144, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.TabStop = False
        Me.txtName.Text = ""
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(104, 23)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "응시자(학생명):"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCode.Location = New System.Drawing.Point(128, 25)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(144, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        Me.txtCode.Text = ""
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCode
        '
        Me.lblCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCode.Location = New System.Drawing.Point(16, 24)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(104, 23)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "학생 번호:"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(528, 488)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "창 닫기"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkPointDepot1)
        Me.GroupBox1.Controls.Add(Me.chkPointDepotEvery)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtBonusPointLicense)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 416)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 64)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "포인트 적립"
        '
        'chkPointDepot1
        '
        Me.chkPointDepot1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPointDepot1.Location = New System.Drawing.Point(320, 23)
        Me.chkPointDepot1.Name = "chkPointDepot1"
        Me.chkPointDepot1.Size = New System.Drawing.Size(80, 24)
        Me.chkPointDepot1.TabIndex = 15
        Me.chkPointDepot1.Text = "지금 적립"
        '
        'chkPointDepotEvery
        '
        Me.chkPointDepotEvery.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPointDepotEvery.Location = New System.Drawing.Point(400, 23)
        Me.chkPointDepotEvery.Name = "chkPointDepotEvery"
        Me.chkPointDepotEvery.Size = New System.Drawing.Size(152, 24)
        Me.chkPointDepotEvery.TabIndex = 14
        Me.chkPointDepotEvery.Text = "매 수강료 납부시 적립"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(248, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 23)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "포인트"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBonusPointLicense
        '
        Me.txtBonusPointLicense.BackColor = System.Drawing.SystemColors.Window
        Me.txtBonusPointLicense.Enabled = False
        Me.txtBonusPointLicense.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBonusPointLicense.Location = New System.Drawing.Point(128, 25)
        Me.txtBonusPointLicense.MaxLength = 10
        Me.txtBonusPointLicense.Name = "txtBonusPointLicense"
        Me.txtBonusPointLicense.Size = New System.Drawing.Size(112, 21)
        Me.txtBonusPointLicense.TabIndex = 11
        Me.txtBonusPointLicense.Text = "0"
        Me.txtBonusPointLicense.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "포인트:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmLicense
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(626, 520)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpInfo1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpInfo2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "자격증 등록"
        Me.grpInfo2.ResumeLayout(False)
        Me.grpInfo1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
