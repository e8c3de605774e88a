Partial Class frmMemberRegister
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberRegister))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpInfo1 = New System.Windows.Forms.GroupBox
        Me.txtBirthDay = New System.Windows.Forms.TextBox
        Me.cboBirthYear = New System.Windows.Forms.ComboBox
        Me.cboGraduate = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNickname = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnLevelUp = New System.Windows.Forms.Button
        Me.btnPhoto = New System.Windows.Forms.Button
        Me.cboReason = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpRegdate = New System.Windows.Forms.DateTimePicker
        Me.lblRegdate = New System.Windows.Forms.Label
        Me.txtJobDiv = New System.Windows.Forms.TextBox
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.lblLevel = New System.Windows.Forms.Label
        Me.btnCardModify = New System.Windows.Forms.Button
        Me.cboLunar = New System.Windows.Forms.ComboBox
        Me.txtBirthMonth = New System.Windows.Forms.TextBox
        Me.txtJumin = New System.Windows.Forms.TextBox
        Me.txtEducard = New System.Windows.Forms.TextBox
        Me.lblEducard = New System.Windows.Forms.Label
        Me.cboSex = New System.Windows.Forms.ComboBox
        Me.lblBirth = New System.Windows.Forms.Label
        Me.lblJumin = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.cboStudentDiv = New System.Windows.Forms.ComboBox
        Me.lblStudentDiv = New System.Windows.Forms.Label
        Me.lblSchoolName = New System.Windows.Forms.Label
        Me.cboSchoolName = New System.Windows.Forms.ComboBox
        Me.cboSchoolGrade = New System.Windows.Forms.ComboBox
        Me.grpInfo3 = New System.Windows.Forms.GroupBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.btnSearchZip = New System.Windows.Forms.Button
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtPMobile3 = New System.Windows.Forms.TextBox
        Me.txtPMobile2 = New System.Windows.Forms.TextBox
        Me.cboPMobile1 = New System.Windows.Forms.ComboBox
        Me.txtPMobile = New System.Windows.Forms.Label
        Me.txtMobile3 = New System.Windows.Forms.TextBox
        Me.txtMobile2 = New System.Windows.Forms.TextBox
        Me.cboMobile1 = New System.Windows.Forms.ComboBox
        Me.txtMobile = New System.Windows.Forms.Label
        Me.txtTel3 = New System.Windows.Forms.TextBox
        Me.cboTel1 = New System.Windows.Forms.ComboBox
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblMemo = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.cboMobile2Div = New System.Windows.Forms.ComboBox
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnBrotherAdd = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.cboSimpleLunar = New System.Windows.Forms.ComboBox
        Me.txtSimpleBirthMonth = New System.Windows.Forms.TextBox
        Me.txtSimpleCard = New System.Windows.Forms.TextBox
        Me.txtSimpleName = New System.Windows.Forms.TextBox
        Me.txtSimpleCode = New System.Windows.Forms.TextBox
        Me.dtpSimplePaydate = New System.Windows.Forms.DateTimePicker
        Me.cboSimpleStudent = New System.Windows.Forms.ComboBox
        Me.cboSimpleSex = New System.Windows.Forms.ComboBox
        Me.cboSimpleBirthYear = New System.Windows.Forms.ComboBox
        Me.txtSimpleBirthDay = New System.Windows.Forms.TextBox
        Me.btnToSimpleDetail = New System.Windows.Forms.Button
        Me.pnlEasyForm = New System.Windows.Forms.Panel
        Me.lvSubject = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnSimplePhoto = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnSimpleCardRegister = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboSimpleSchoolname = New System.Windows.Forms.ComboBox
        Me.cboSimpleGrade = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtSimpleMobile3 = New System.Windows.Forms.TextBox
        Me.txtSimpleMobile2 = New System.Windows.Forms.TextBox
        Me.cboSimpleMobile1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboSimpleMobile21 = New System.Windows.Forms.ComboBox
        Me.txtSimpleMobile22 = New System.Windows.Forms.TextBox
        Me.txtSimpleMobile23 = New System.Windows.Forms.TextBox
        Me.pnlDetailForm = New System.Windows.Forms.Panel
        Me.grpEtcInfo = New System.Windows.Forms.GroupBox
        Me.txtEtc3 = New System.Windows.Forms.TextBox
        Me.txtEtc2 = New System.Windows.Forms.TextBox
        Me.txtEtc1 = New System.Windows.Forms.TextBox
        Me.lblEtcTitle1 = New System.Windows.Forms.Label
        Me.lblEtcTitle3 = New System.Windows.Forms.Label
        Me.lblEtcTitle2 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnHelpPageView = New System.Windows.Forms.Label
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.grpInfo1.SuspendLayout()
        Me.grpInfo3.SuspendLayout()
        Me.pnlEasyForm.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnlDetailForm.SuspendLayout()
        Me.grpEtcInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(400, 624)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(496, 624)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "창 닫기"
        '
        'grpInfo1
        '
        Me.grpInfo1.Controls.Add(Me.txtBirthDay)
        Me.grpInfo1.Controls.Add(Me.cboBirthYear)
        Me.grpInfo1.Controls.Add(Me.cboGraduate)
        Me.grpInfo1.Controls.Add(Me.Label1)
        Me.grpInfo1.Controls.Add(Me.txtNickname)
        Me.grpInfo1.Controls.Add(Me.Label16)
        Me.grpInfo1.Controls.Add(Me.btnLevelUp)
        Me.grpInfo1.Controls.Add(Me.btnPhoto)
        Me.grpInfo1.Controls.Add(Me.cboReason)
        Me.grpInfo1.Controls.Add(Me.Label12)
        Me.grpInfo1.Controls.Add(Me.dtpRegdate)
        Me.grpInfo1.Controls.Add(Me.lblRegdate)
        Me.grpInfo1.Controls.Add(Me.txtJobDiv)
        Me.grpInfo1.Controls.Add(Me.cboLevel)
        Me.grpInfo1.Controls.Add(Me.lblLevel)
        Me.grpInfo1.Controls.Add(Me.btnCardModify)
        Me.grpInfo1.Controls.Add(Me.cboLunar)
        Me.grpInfo1.Controls.Add(Me.txtBirthMonth)
        Me.grpInfo1.Controls.Add(Me.txtJumin)
        Me.grpInfo1.Controls.Add(Me.txtEducard)
        Me.grpInfo1.Controls.Add(Me.lblEducard)
        Me.grpInfo1.Controls.Add(Me.cboSex)
        Me.grpInfo1.Controls.Add(Me.lblBirth)
        Me.grpInfo1.Controls.Add(Me.lblJumin)
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.Controls.Add(Me.txtCode)
        Me.grpInfo1.Controls.Add(Me.lblCode)
        Me.grpInfo1.Controls.Add(Me.cboStudentDiv)
        Me.grpInfo1.Controls.Add(Me.lblStudentDiv)
        Me.grpInfo1.Controls.Add(Me.lblSchoolName)
        Me.grpInfo1.Controls.Add(Me.cboSchoolName)
        Me.grpInfo1.Controls.Add(Me.cboSchoolGrade)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(672, 224)
        Me.grpInfo1.TabIndex = 0
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "신상정보 입력"
        '
        'txtBirthDay
        '
        Me.txtBirthDay.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtBirthDay, "생년월일")
        Me.txtBirthDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthDay.Location = New System.Drawing.Point(544, 89)
        Me.txtBirthDay.MaxLength = 2
        Me.txtBirthDay.Name = "txtBirthDay"
        Me.HelpProvider1.SetShowHelp(Me.txtBirthDay, True)
        Me.txtBirthDay.Size = New System.Drawing.Size(32, 21)
        Me.txtBirthDay.TabIndex = 23
        Me.txtBirthDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboBirthYear
        '
        Me.cboBirthYear.BackColor = System.Drawing.SystemColors.Window
        Me.cboBirthYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboBirthYear, "")
        Me.cboBirthYear.Items.AddRange(New Object() {"년도", "모름"})
        Me.cboBirthYear.Location = New System.Drawing.Point(432, 89)
        Me.cboBirthYear.Name = "cboBirthYear"
        Me.HelpProvider1.SetShowHelp(Me.cboBirthYear, True)
        Me.cboBirthYear.Size = New System.Drawing.Size(64, 20)
        Me.cboBirthYear.TabIndex = 21
        '
        'cboGraduate
        '
        Me.cboGraduate.BackColor = System.Drawing.SystemColors.Window
        Me.cboGraduate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboGraduate, "재학여부")
        Me.cboGraduate.Items.AddRange(New Object() {"", "재학", "휴학", "졸업", "중퇴"})
        Me.cboGraduate.Location = New System.Drawing.Point(240, 153)
        Me.cboGraduate.Name = "cboGraduate"
        Me.HelpProvider1.SetShowHelp(Me.cboGraduate, True)
        Me.cboGraduate.Size = New System.Drawing.Size(72, 20)
        Me.cboGraduate.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(336, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "직업:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNickname
        '
        Me.txtNickname.BackColor = System.Drawing.SystemColors.Window
        Me.txtNickname.Location = New System.Drawing.Point(112, 121)
        Me.txtNickname.MaxLength = 20
        Me.txtNickname.Name = "txtNickname"
        Me.txtNickname.Size = New System.Drawing.Size(200, 21)
        Me.txtNickname.TabIndex = 9
        Me.txtNickname.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 23)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "별칭:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLevelUp
        '
        Me.btnLevelUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnLevelUp.BackgroundImage = CType(resources.GetObject("btnLevelUp.BackgroundImage"), System.Drawing.Image)
        Me.btnLevelUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLevelUp.Location = New System.Drawing.Point(584, 55)
        Me.btnLevelUp.Name = "btnLevelUp"
        Me.btnLevelUp.Size = New System.Drawing.Size(40, 24)
        Me.btnLevelUp.TabIndex = 19
        Me.btnLevelUp.UseVisualStyleBackColor = False
        Me.btnLevelUp.Visible = False
        '
        'btnPhoto
        '
        Me.btnPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.btnPhoto.BackgroundImage = CType(resources.GetObject("btnPhoto.BackgroundImage"), System.Drawing.Image)
        Me.btnPhoto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPhoto.Location = New System.Drawing.Point(240, 23)
        Me.btnPhoto.Name = "btnPhoto"
        Me.btnPhoto.Size = New System.Drawing.Size(40, 24)
        Me.btnPhoto.TabIndex = 2
        Me.btnPhoto.UseVisualStyleBackColor = False
        '
        'cboReason
        '
        Me.cboReason.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.cboReason, "학년별 학생 구분")
        Me.cboReason.Location = New System.Drawing.Point(112, 185)
        Me.cboReason.MaxLength = 20
        Me.cboReason.Name = "cboReason"
        Me.HelpProvider1.SetShowHelp(Me.cboReason, True)
        Me.cboReason.Size = New System.Drawing.Size(200, 20)
        Me.cboReason.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 23)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "등록 동기:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpRegdate
        '
        Me.HelpProvider1.SetHelpString(Me.dtpRegdate, "실제 학원에 등록된 일자")
        Me.dtpRegdate.Location = New System.Drawing.Point(432, 185)
        Me.dtpRegdate.Name = "dtpRegdate"
        Me.HelpProvider1.SetShowHelp(Me.dtpRegdate, True)
        Me.dtpRegdate.Size = New System.Drawing.Size(120, 21)
        Me.dtpRegdate.TabIndex = 31
        '
        'lblRegdate
        '
        Me.lblRegdate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRegdate.Location = New System.Drawing.Point(336, 184)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(88, 23)
        Me.lblRegdate.TabIndex = 30
        Me.lblRegdate.Text = "등록일자:"
        Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJobDiv
        '
        Me.txtJobDiv.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtJobDiv, "직업 및 학교 입력")
        Me.txtJobDiv.Location = New System.Drawing.Point(432, 121)
        Me.txtJobDiv.MaxLength = 20
        Me.txtJobDiv.Name = "txtJobDiv"
        Me.HelpProvider1.SetShowHelp(Me.txtJobDiv, True)
        Me.txtJobDiv.Size = New System.Drawing.Size(224, 21)
        Me.txtJobDiv.TabIndex = 26
        Me.txtJobDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboLevel
        '
        Me.cboLevel.BackColor = System.Drawing.SystemColors.Window
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboLevel, "등급 설정")
        Me.cboLevel.Location = New System.Drawing.Point(432, 57)
        Me.cboLevel.MaxLength = 10
        Me.cboLevel.Name = "cboLevel"
        Me.HelpProvider1.SetShowHelp(Me.cboLevel, True)
        Me.cboLevel.Size = New System.Drawing.Size(144, 20)
        Me.cboLevel.TabIndex = 18
        '
        'lblLevel
        '
        Me.lblLevel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLevel.Location = New System.Drawing.Point(336, 56)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(88, 23)
        Me.lblLevel.TabIndex = 17
        Me.lblLevel.Text = "학생등급:"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCardModify
        '
        Me.btnCardModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnCardModify.BackgroundImage = CType(resources.GetObject("btnCardModify.BackgroundImage"), System.Drawing.Image)
        Me.btnCardModify.Enabled = False
        Me.btnCardModify.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCardModify.Location = New System.Drawing.Point(584, 23)
        Me.btnCardModify.Name = "btnCardModify"
        Me.btnCardModify.Size = New System.Drawing.Size(40, 24)
        Me.btnCardModify.TabIndex = 16
        Me.btnCardModify.UseVisualStyleBackColor = False
        Me.btnCardModify.Visible = False
        '
        'cboLunar
        '
        Me.cboLunar.BackColor = System.Drawing.SystemColors.Window
        Me.cboLunar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboLunar, "양력/음력")
        Me.cboLunar.Items.AddRange(New Object() {"양력", "음력"})
        Me.cboLunar.Location = New System.Drawing.Point(584, 89)
        Me.cboLunar.Name = "cboLunar"
        Me.HelpProvider1.SetShowHelp(Me.cboLunar, True)
        Me.cboLunar.Size = New System.Drawing.Size(72, 20)
        Me.cboLunar.TabIndex = 24
        '
        'txtBirthMonth
        '
        Me.txtBirthMonth.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtBirthMonth, "생년월일")
        Me.txtBirthMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirthMonth.Location = New System.Drawing.Point(504, 89)
        Me.txtBirthMonth.MaxLength = 2
        Me.txtBirthMonth.Name = "txtBirthMonth"
        Me.HelpProvider1.SetShowHelp(Me.txtBirthMonth, True)
        Me.txtBirthMonth.Size = New System.Drawing.Size(32, 21)
        Me.txtBirthMonth.TabIndex = 22
        Me.txtBirthMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.SystemColors.Window
        Me.txtJumin.Enabled = False
        Me.HelpProvider1.SetHelpString(Me.txtJumin, "주민등록번호")
        Me.txtJumin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJumin.Location = New System.Drawing.Point(184, 88)
        Me.txtJumin.MaxLength = 14
        Me.txtJumin.Name = "txtJumin"
        Me.HelpProvider1.SetShowHelp(Me.txtJumin, True)
        Me.txtJumin.Size = New System.Drawing.Size(120, 21)
        Me.txtJumin.TabIndex = 6
        Me.txtJumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJumin.Visible = False
        '
        'txtEducard
        '
        Me.txtEducard.BackColor = System.Drawing.SystemColors.Window
        Me.txtEducard.Enabled = False
        Me.HelpProvider1.SetHelpString(Me.txtEducard, "elvetia 출입체크 카드")
        Me.txtEducard.Location = New System.Drawing.Point(432, 25)
        Me.txtEducard.MaxLength = 14
        Me.txtEducard.Name = "txtEducard"
        Me.txtEducard.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtEducard, True)
        Me.txtEducard.Size = New System.Drawing.Size(144, 21)
        Me.txtEducard.TabIndex = 15
        Me.txtEducard.TabStop = False
        Me.txtEducard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEducard.Visible = False
        '
        'lblEducard
        '
        Me.lblEducard.Enabled = False
        Me.lblEducard.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEducard.Location = New System.Drawing.Point(336, 24)
        Me.lblEducard.Name = "lblEducard"
        Me.lblEducard.Size = New System.Drawing.Size(88, 23)
        Me.lblEducard.TabIndex = 14
        Me.lblEducard.Text = "출입체크:"
        Me.lblEducard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEducard.Visible = False
        '
        'cboSex
        '
        Me.cboSex.BackColor = System.Drawing.SystemColors.Window
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboSex, "성별")
        Me.cboSex.Items.AddRange(New Object() {"남자", "여자"})
        Me.cboSex.Location = New System.Drawing.Point(112, 88)
        Me.cboSex.Name = "cboSex"
        Me.HelpProvider1.SetShowHelp(Me.cboSex, True)
        Me.cboSex.Size = New System.Drawing.Size(72, 20)
        Me.cboSex.TabIndex = 7
        '
        'lblBirth
        '
        Me.lblBirth.Location = New System.Drawing.Point(336, 88)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(88, 23)
        Me.lblBirth.TabIndex = 20
        Me.lblBirth.Text = "생년월일:"
        Me.lblBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJumin
        '
        Me.lblJumin.Location = New System.Drawing.Point(16, 88)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(88, 23)
        Me.lblJumin.TabIndex = 5
        Me.lblJumin.Text = "성별:"
        Me.lblJumin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtName, "학생의 이름")
        Me.txtName.Location = New System.Drawing.Point(112, 57)
        Me.txtName.MaxLength = 10
        Me.txtName.Name = "txtName"
        Me.HelpProvider1.SetShowHelp(Me.txtName, True)
        Me.txtName.Size = New System.Drawing.Size(120, 21)
        Me.txtName.TabIndex = 4
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(88, 23)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "학생명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtCode, "학생의 고유 번호로 자동으로 등록됩니다.")
        Me.txtCode.Location = New System.Drawing.Point(112, 25)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtCode, True)
        Me.txtCode.Size = New System.Drawing.Size(120, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        Me.txtCode.Text = "(자동입력)"
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCode
        '
        Me.lblCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCode.Location = New System.Drawing.Point(16, 24)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(88, 23)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "학생번호:"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStudentDiv
        '
        Me.cboStudentDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboStudentDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboStudentDiv, "학년별 학생 구분")
        Me.cboStudentDiv.Items.AddRange(New Object() {"미취학원생", "유치원생", "초등학생", "중학생", "고등학생", "수험생", "대학(원)생", "일반인", "주부", "기타"})
        Me.cboStudentDiv.Location = New System.Drawing.Point(112, 153)
        Me.cboStudentDiv.Name = "cboStudentDiv"
        Me.HelpProvider1.SetShowHelp(Me.cboStudentDiv, True)
        Me.cboStudentDiv.Size = New System.Drawing.Size(120, 20)
        Me.cboStudentDiv.TabIndex = 11
        '
        'lblStudentDiv
        '
        Me.lblStudentDiv.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStudentDiv.Location = New System.Drawing.Point(16, 152)
        Me.lblStudentDiv.Name = "lblStudentDiv"
        Me.lblStudentDiv.Size = New System.Drawing.Size(88, 23)
        Me.lblStudentDiv.TabIndex = 10
        Me.lblStudentDiv.Text = "학생구분:"
        Me.lblStudentDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSchoolName
        '
        Me.lblSchoolName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSchoolName.Location = New System.Drawing.Point(336, 152)
        Me.lblSchoolName.Name = "lblSchoolName"
        Me.lblSchoolName.Size = New System.Drawing.Size(88, 23)
        Me.lblSchoolName.TabIndex = 27
        Me.lblSchoolName.Text = "학교:"
        Me.lblSchoolName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSchoolName
        '
        Me.cboSchoolName.BackColor = System.Drawing.SystemColors.Window
        Me.cboSchoolName.Location = New System.Drawing.Point(432, 153)
        Me.cboSchoolName.MaxLength = 15
        Me.cboSchoolName.Name = "cboSchoolName"
        Me.cboSchoolName.Size = New System.Drawing.Size(144, 20)
        Me.cboSchoolName.TabIndex = 28
        '
        'cboSchoolGrade
        '
        Me.cboSchoolGrade.BackColor = System.Drawing.SystemColors.Window
        Me.cboSchoolGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolGrade.Items.AddRange(New Object() {"", "1학년", "2학년", "3학년", "4학년", "5학년", "6학년"})
        Me.cboSchoolGrade.Location = New System.Drawing.Point(584, 153)
        Me.cboSchoolGrade.Name = "cboSchoolGrade"
        Me.cboSchoolGrade.Size = New System.Drawing.Size(72, 20)
        Me.cboSchoolGrade.TabIndex = 29
        '
        'grpInfo3
        '
        Me.grpInfo3.Controls.Add(Me.WebBrowser1)
        Me.grpInfo3.Controls.Add(Me.txtAddress1)
        Me.grpInfo3.Controls.Add(Me.lblAddress)
        Me.grpInfo3.Controls.Add(Me.btnSearchZip)
        Me.grpInfo3.Controls.Add(Me.txtZip)
        Me.grpInfo3.Controls.Add(Me.lblZip)
        Me.grpInfo3.Controls.Add(Me.txtAddress2)
        Me.grpInfo3.Controls.Add(Me.txtPMobile3)
        Me.grpInfo3.Controls.Add(Me.txtPMobile2)
        Me.grpInfo3.Controls.Add(Me.cboPMobile1)
        Me.grpInfo3.Controls.Add(Me.txtPMobile)
        Me.grpInfo3.Controls.Add(Me.txtMobile3)
        Me.grpInfo3.Controls.Add(Me.txtMobile2)
        Me.grpInfo3.Controls.Add(Me.cboMobile1)
        Me.grpInfo3.Controls.Add(Me.txtMobile)
        Me.grpInfo3.Controls.Add(Me.txtTel3)
        Me.grpInfo3.Controls.Add(Me.cboTel1)
        Me.grpInfo3.Controls.Add(Me.txtTel2)
        Me.grpInfo3.Controls.Add(Me.lblTel)
        Me.grpInfo3.Controls.Add(Me.lblEmail)
        Me.grpInfo3.Controls.Add(Me.txtEmail)
        Me.grpInfo3.Controls.Add(Me.lblMemo)
        Me.grpInfo3.Controls.Add(Me.txtMemo)
        Me.grpInfo3.Controls.Add(Me.cboMobile2Div)
        Me.grpInfo3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo3.Location = New System.Drawing.Point(8, 240)
        Me.grpInfo3.Name = "grpInfo3"
        Me.grpInfo3.Size = New System.Drawing.Size(672, 240)
        Me.grpInfo3.TabIndex = 1
        Me.grpInfo3.TabStop = False
        Me.grpInfo3.Text = "연락처"
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress1.Location = New System.Drawing.Point(304, 89)
        Me.txtAddress1.MaxLength = 30
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(352, 21)
        Me.txtAddress1.TabIndex = 17
        Me.txtAddress1.TabStop = False
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(16, 120)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(88, 23)
        Me.lblAddress.TabIndex = 18
        Me.lblAddress.Text = "주소:"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearchZip
        '
        Me.btnSearchZip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSearchZip.Location = New System.Drawing.Point(208, 87)
        Me.btnSearchZip.Name = "btnSearchZip"
        Me.btnSearchZip.Size = New System.Drawing.Size(88, 24)
        Me.btnSearchZip.TabIndex = 16
        Me.btnSearchZip.Text = "검색"
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip.Location = New System.Drawing.Point(112, 89)
        Me.txtZip.MaxLength = 7
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(88, 21)
        Me.txtZip.TabIndex = 15
        Me.txtZip.TabStop = False
        Me.txtZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZip
        '
        Me.lblZip.Location = New System.Drawing.Point(16, 88)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(88, 23)
        Me.lblZip.TabIndex = 14
        Me.lblZip.Text = "우편번호:"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress2.Location = New System.Drawing.Point(112, 121)
        Me.txtAddress2.MaxLength = 30
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(544, 21)
        Me.txtAddress2.TabIndex = 19
        '
        'txtPMobile3
        '
        Me.txtPMobile3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPMobile3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPMobile3.Location = New System.Drawing.Point(560, 57)
        Me.txtPMobile3.MaxLength = 4
        Me.txtPMobile3.Name = "txtPMobile3"
        Me.txtPMobile3.Size = New System.Drawing.Size(48, 21)
        Me.txtPMobile3.TabIndex = 13
        '
        'txtPMobile2
        '
        Me.txtPMobile2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPMobile2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPMobile2.Location = New System.Drawing.Point(504, 57)
        Me.txtPMobile2.MaxLength = 4
        Me.txtPMobile2.Name = "txtPMobile2"
        Me.txtPMobile2.Size = New System.Drawing.Size(48, 21)
        Me.txtPMobile2.TabIndex = 12
        '
        'cboPMobile1
        '
        Me.cboPMobile1.BackColor = System.Drawing.SystemColors.Window
        Me.cboPMobile1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboPMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019", "02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070", "0502", "0505"})
        Me.cboPMobile1.Location = New System.Drawing.Point(432, 57)
        Me.cboPMobile1.MaxLength = 4
        Me.cboPMobile1.Name = "cboPMobile1"
        Me.cboPMobile1.Size = New System.Drawing.Size(64, 20)
        Me.cboPMobile1.TabIndex = 11
        '
        'txtPMobile
        '
        Me.txtPMobile.Location = New System.Drawing.Point(336, 56)
        Me.txtPMobile.Name = "txtPMobile"
        Me.txtPMobile.Size = New System.Drawing.Size(88, 23)
        Me.txtPMobile.TabIndex = 10
        Me.txtPMobile.Text = "학부모휴대폰:"
        Me.txtPMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMobile3
        '
        Me.txtMobile3.BackColor = System.Drawing.SystemColors.Window
        Me.txtMobile3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMobile3.Location = New System.Drawing.Point(240, 57)
        Me.txtMobile3.MaxLength = 4
        Me.txtMobile3.Name = "txtMobile3"
        Me.txtMobile3.Size = New System.Drawing.Size(48, 21)
        Me.txtMobile3.TabIndex = 9
        '
        'txtMobile2
        '
        Me.txtMobile2.BackColor = System.Drawing.SystemColors.Window
        Me.txtMobile2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMobile2.Location = New System.Drawing.Point(184, 57)
        Me.txtMobile2.MaxLength = 4
        Me.txtMobile2.Name = "txtMobile2"
        Me.txtMobile2.Size = New System.Drawing.Size(48, 21)
        Me.txtMobile2.TabIndex = 8
        '
        'cboMobile1
        '
        Me.cboMobile1.BackColor = System.Drawing.SystemColors.Window
        Me.cboMobile1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019"})
        Me.cboMobile1.Location = New System.Drawing.Point(112, 57)
        Me.cboMobile1.MaxLength = 4
        Me.cboMobile1.Name = "cboMobile1"
        Me.cboMobile1.Size = New System.Drawing.Size(64, 20)
        Me.cboMobile1.TabIndex = 7
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(16, 56)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(88, 23)
        Me.txtMobile.TabIndex = 6
        Me.txtMobile.Text = "학생휴대폰:"
        Me.txtMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel3
        '
        Me.txtTel3.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel3.Location = New System.Drawing.Point(240, 25)
        Me.txtTel3.MaxLength = 4
        Me.txtTel3.Name = "txtTel3"
        Me.txtTel3.Size = New System.Drawing.Size(48, 21)
        Me.txtTel3.TabIndex = 3
        '
        'cboTel1
        '
        Me.cboTel1.BackColor = System.Drawing.SystemColors.Window
        Me.cboTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboTel1.Items.AddRange(New Object() {"02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070", "0502", "0505"})
        Me.cboTel1.Location = New System.Drawing.Point(112, 25)
        Me.cboTel1.MaxLength = 4
        Me.cboTel1.Name = "cboTel1"
        Me.cboTel1.Size = New System.Drawing.Size(64, 20)
        Me.cboTel1.TabIndex = 1
        '
        'txtTel2
        '
        Me.txtTel2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel2.Location = New System.Drawing.Point(184, 25)
        Me.txtTel2.MaxLength = 4
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(48, 21)
        Me.txtTel2.TabIndex = 2
        '
        'lblTel
        '
        Me.lblTel.Location = New System.Drawing.Point(16, 24)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(88, 23)
        Me.lblTel.TabIndex = 0
        Me.lblTel.Text = "전화번호:"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(336, 24)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(88, 23)
        Me.lblEmail.TabIndex = 4
        Me.lblEmail.Text = "e-메일:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Location = New System.Drawing.Point(432, 25)
        Me.txtEmail.MaxLength = 30
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(176, 21)
        Me.txtEmail.TabIndex = 5
        '
        'lblMemo
        '
        Me.lblMemo.Location = New System.Drawing.Point(16, 152)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(88, 23)
        Me.lblMemo.TabIndex = 20
        Me.lblMemo.Text = "메모:"
        Me.lblMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(112, 152)
        Me.txtMemo.MaxLength = 2000
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(544, 72)
        Me.txtMemo.TabIndex = 21
        '
        'cboMobile2Div
        '
        Me.cboMobile2Div.BackColor = System.Drawing.SystemColors.Window
        Me.cboMobile2Div.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMobile2Div.Items.AddRange(New Object() {"", "1학년", "2학년", "3학년", "4학년", "5학년", "6학년"})
        Me.cboMobile2Div.Location = New System.Drawing.Point(616, 57)
        Me.cboMobile2Div.Name = "cboMobile2Div"
        Me.cboMobile2Div.Size = New System.Drawing.Size(40, 20)
        Me.cboMobile2Div.TabIndex = 29
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "")
        Me.imgIcon.Images.SetKeyName(1, "")
        Me.imgIcon.Images.SetKeyName(2, "")
        Me.imgIcon.Images.SetKeyName(3, "")
        Me.imgIcon.Images.SetKeyName(4, "")
        Me.imgIcon.Images.SetKeyName(5, "")
        Me.imgIcon.Images.SetKeyName(6, "")
        Me.imgIcon.Images.SetKeyName(7, "")
        Me.imgIcon.Images.SetKeyName(8, "")
        Me.imgIcon.Images.SetKeyName(9, "")
        '
        'btnBrotherAdd
        '
        Me.btnBrotherAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBrotherAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBrotherAdd.Location = New System.Drawing.Point(48, 624)
        Me.btnBrotherAdd.Name = "btnBrotherAdd"
        Me.btnBrotherAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnBrotherAdd.TabIndex = 6
        Me.btnBrotherAdd.Text = "형제등록"
        '
        'cboSimpleLunar
        '
        Me.cboSimpleLunar.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleLunar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboSimpleLunar, "양력/음력")
        Me.cboSimpleLunar.Items.AddRange(New Object() {"양력", "음력"})
        Me.cboSimpleLunar.Location = New System.Drawing.Point(584, 57)
        Me.cboSimpleLunar.Name = "cboSimpleLunar"
        Me.HelpProvider1.SetShowHelp(Me.cboSimpleLunar, True)
        Me.cboSimpleLunar.Size = New System.Drawing.Size(72, 20)
        Me.cboSimpleLunar.TabIndex = 10
        '
        'txtSimpleBirthMonth
        '
        Me.txtSimpleBirthMonth.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtSimpleBirthMonth, "생년월일")
        Me.txtSimpleBirthMonth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSimpleBirthMonth.Location = New System.Drawing.Point(504, 57)
        Me.txtSimpleBirthMonth.MaxLength = 2
        Me.txtSimpleBirthMonth.Name = "txtSimpleBirthMonth"
        Me.HelpProvider1.SetShowHelp(Me.txtSimpleBirthMonth, True)
        Me.txtSimpleBirthMonth.Size = New System.Drawing.Size(32, 21)
        Me.txtSimpleBirthMonth.TabIndex = 8
        Me.txtSimpleBirthMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSimpleCard
        '
        Me.txtSimpleCard.BackColor = System.Drawing.SystemColors.Window
        Me.txtSimpleCard.Enabled = False
        Me.HelpProvider1.SetHelpString(Me.txtSimpleCard, "elvetia 출입체크 카드")
        Me.txtSimpleCard.Location = New System.Drawing.Point(432, 25)
        Me.txtSimpleCard.MaxLength = 14
        Me.txtSimpleCard.Name = "txtSimpleCard"
        Me.txtSimpleCard.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtSimpleCard, True)
        Me.txtSimpleCard.Size = New System.Drawing.Size(120, 21)
        Me.txtSimpleCard.TabIndex = 17
        Me.txtSimpleCard.TabStop = False
        Me.txtSimpleCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSimpleCard.Visible = False
        '
        'txtSimpleName
        '
        Me.txtSimpleName.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtSimpleName, "학생의 이름")
        Me.txtSimpleName.Location = New System.Drawing.Point(112, 57)
        Me.txtSimpleName.MaxLength = 5
        Me.txtSimpleName.Name = "txtSimpleName"
        Me.HelpProvider1.SetShowHelp(Me.txtSimpleName, True)
        Me.txtSimpleName.Size = New System.Drawing.Size(120, 21)
        Me.txtSimpleName.TabIndex = 4
        Me.txtSimpleName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSimpleCode
        '
        Me.txtSimpleCode.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtSimpleCode, "학생의 고유 번호로 자동으로 등록됩니다.")
        Me.txtSimpleCode.Location = New System.Drawing.Point(112, 25)
        Me.txtSimpleCode.MaxLength = 20
        Me.txtSimpleCode.Name = "txtSimpleCode"
        Me.txtSimpleCode.ReadOnly = True
        Me.HelpProvider1.SetShowHelp(Me.txtSimpleCode, True)
        Me.txtSimpleCode.Size = New System.Drawing.Size(120, 21)
        Me.txtSimpleCode.TabIndex = 1
        Me.txtSimpleCode.TabStop = False
        Me.txtSimpleCode.Text = "(자동입력)"
        Me.txtSimpleCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpSimplePaydate
        '
        Me.HelpProvider1.SetHelpString(Me.dtpSimplePaydate, "실제 학원에 등록된 일자")
        Me.dtpSimplePaydate.Location = New System.Drawing.Point(112, 161)
        Me.dtpSimplePaydate.Name = "dtpSimplePaydate"
        Me.HelpProvider1.SetShowHelp(Me.dtpSimplePaydate, True)
        Me.dtpSimplePaydate.Size = New System.Drawing.Size(120, 21)
        Me.dtpSimplePaydate.TabIndex = 20
        '
        'cboSimpleStudent
        '
        Me.cboSimpleStudent.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleStudent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboSimpleStudent, "학년별 학생 구분")
        Me.cboSimpleStudent.Items.AddRange(New Object() {"미취학원생", "유치원생", "초등학생", "중학생", "고등학생", "수험생", "대학(원)생", "일반인", "주부", "기타"})
        Me.cboSimpleStudent.Location = New System.Drawing.Point(112, 89)
        Me.cboSimpleStudent.Name = "cboSimpleStudent"
        Me.HelpProvider1.SetShowHelp(Me.cboSimpleStudent, True)
        Me.cboSimpleStudent.Size = New System.Drawing.Size(200, 20)
        Me.cboSimpleStudent.TabIndex = 12
        '
        'cboSimpleSex
        '
        Me.cboSimpleSex.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboSimpleSex, "성별")
        Me.cboSimpleSex.Items.AddRange(New Object() {"남자", "여자"})
        Me.cboSimpleSex.Location = New System.Drawing.Point(240, 57)
        Me.cboSimpleSex.Name = "cboSimpleSex"
        Me.HelpProvider1.SetShowHelp(Me.cboSimpleSex, True)
        Me.cboSimpleSex.Size = New System.Drawing.Size(72, 20)
        Me.cboSimpleSex.TabIndex = 5
        '
        'cboSimpleBirthYear
        '
        Me.cboSimpleBirthYear.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleBirthYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpProvider1.SetHelpString(Me.cboSimpleBirthYear, "")
        Me.cboSimpleBirthYear.Items.AddRange(New Object() {"년도", "모름"})
        Me.cboSimpleBirthYear.Location = New System.Drawing.Point(432, 57)
        Me.cboSimpleBirthYear.Name = "cboSimpleBirthYear"
        Me.HelpProvider1.SetShowHelp(Me.cboSimpleBirthYear, True)
        Me.cboSimpleBirthYear.Size = New System.Drawing.Size(64, 20)
        Me.cboSimpleBirthYear.TabIndex = 7
        '
        'txtSimpleBirthDay
        '
        Me.txtSimpleBirthDay.BackColor = System.Drawing.SystemColors.Window
        Me.HelpProvider1.SetHelpString(Me.txtSimpleBirthDay, "생년월일")
        Me.txtSimpleBirthDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSimpleBirthDay.Location = New System.Drawing.Point(544, 57)
        Me.txtSimpleBirthDay.MaxLength = 2
        Me.txtSimpleBirthDay.Name = "txtSimpleBirthDay"
        Me.HelpProvider1.SetShowHelp(Me.txtSimpleBirthDay, True)
        Me.txtSimpleBirthDay.Size = New System.Drawing.Size(32, 21)
        Me.txtSimpleBirthDay.TabIndex = 9
        Me.txtSimpleBirthDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnToSimpleDetail
        '
        Me.btnToSimpleDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnToSimpleDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnToSimpleDetail.Location = New System.Drawing.Point(592, 624)
        Me.btnToSimpleDetail.Name = "btnToSimpleDetail"
        Me.btnToSimpleDetail.Size = New System.Drawing.Size(88, 24)
        Me.btnToSimpleDetail.TabIndex = 5
        Me.btnToSimpleDetail.Text = "간단히 <<"
        '
        'pnlEasyForm
        '
        Me.pnlEasyForm.Controls.Add(Me.lvSubject)
        Me.pnlEasyForm.Controls.Add(Me.GroupBox4)
        Me.pnlEasyForm.Controls.Add(Me.GroupBox5)
        Me.pnlEasyForm.Location = New System.Drawing.Point(0, 0)
        Me.pnlEasyForm.Name = "pnlEasyForm"
        Me.pnlEasyForm.Size = New System.Drawing.Size(688, 488)
        Me.pnlEasyForm.TabIndex = 0
        Me.pnlEasyForm.Visible = False
        '
        'lvSubject
        '
        Me.lvSubject.CheckBoxes = True
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader5, Me.ColumnHeader8, _
                Me.ColumnHeader9})
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.HideSelection = False
        Me.lvSubject.Location = New System.Drawing.Point(8, 288)
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(672, 192)
        Me.lvSubject.TabIndex = 3
        Me.lvSubject.UseCompatibleStateImageBehavior = False
        Me.lvSubject.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "수강과목"
        Me.ColumnHeader1.Width = 180
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "강의실"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "선생님"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "수강료"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 90
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "pricediv"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "group"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "정원"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "AutoPay"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "수강인원"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 70
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtSimpleBirthDay)
        Me.GroupBox4.Controls.Add(Me.cboSimpleBirthYear)
        Me.GroupBox4.Controls.Add(Me.btnSimplePhoto)
        Me.GroupBox4.Controls.Add(Me.cboSimpleSex)
        Me.GroupBox4.Controls.Add(Me.cboSimpleStudent)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.dtpSimplePaydate)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.btnSimpleCardRegister)
        Me.GroupBox4.Controls.Add(Me.cboSimpleLunar)
        Me.GroupBox4.Controls.Add(Me.txtSimpleBirthMonth)
        Me.GroupBox4.Controls.Add(Me.txtSimpleCard)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.txtSimpleName)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.txtSimpleCode)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.cboSimpleSchoolname)
        Me.GroupBox4.Controls.Add(Me.cboSimpleGrade)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(672, 200)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "신상정보 입력"
        '
        'btnSimplePhoto
        '
        Me.btnSimplePhoto.BackColor = System.Drawing.SystemColors.Control
        Me.btnSimplePhoto.BackgroundImage = CType(resources.GetObject("btnSimplePhoto.BackgroundImage"), System.Drawing.Image)
        Me.btnSimplePhoto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSimplePhoto.Location = New System.Drawing.Point(240, 23)
        Me.btnSimplePhoto.Name = "btnSimplePhoto"
        Me.btnSimplePhoto.Size = New System.Drawing.Size(40, 24)
        Me.btnSimplePhoto.TabIndex = 2
        Me.btnSimplePhoto.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 23)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "학생구분:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "수강료 납부일:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSimpleCardRegister
        '
        Me.btnSimpleCardRegister.BackColor = System.Drawing.SystemColors.Control
        Me.btnSimpleCardRegister.BackgroundImage = CType(resources.GetObject("btnSimpleCardRegister.BackgroundImage"), System.Drawing.Image)
        Me.btnSimpleCardRegister.Enabled = False
        Me.btnSimpleCardRegister.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSimpleCardRegister.Location = New System.Drawing.Point(560, 23)
        Me.btnSimpleCardRegister.Name = "btnSimpleCardRegister"
        Me.btnSimpleCardRegister.Size = New System.Drawing.Size(40, 24)
        Me.btnSimpleCardRegister.TabIndex = 18
        Me.btnSimpleCardRegister.UseVisualStyleBackColor = False
        Me.btnSimpleCardRegister.Visible = False
        '
        'Label4
        '
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(336, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "elvetia 카드:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(336, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "생년월일:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "학생명:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "학생번호:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(336, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "학교:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSimpleSchoolname
        '
        Me.cboSimpleSchoolname.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleSchoolname.Location = New System.Drawing.Point(432, 89)
        Me.cboSimpleSchoolname.MaxLength = 10
        Me.cboSimpleSchoolname.Name = "cboSimpleSchoolname"
        Me.cboSimpleSchoolname.Size = New System.Drawing.Size(144, 20)
        Me.cboSimpleSchoolname.TabIndex = 14
        '
        'cboSimpleGrade
        '
        Me.cboSimpleGrade.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSimpleGrade.Items.AddRange(New Object() {"", "1학년", "2학년", "3학년", "4학년", "5학년", "6학년"})
        Me.cboSimpleGrade.Location = New System.Drawing.Point(584, 89)
        Me.cboSimpleGrade.Name = "cboSimpleGrade"
        Me.cboSimpleGrade.Size = New System.Drawing.Size(72, 20)
        Me.cboSimpleGrade.TabIndex = 15
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtSimpleMobile3)
        Me.GroupBox5.Controls.Add(Me.txtSimpleMobile2)
        Me.GroupBox5.Controls.Add(Me.cboSimpleMobile1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.cboSimpleMobile21)
        Me.GroupBox5.Controls.Add(Me.txtSimpleMobile22)
        Me.GroupBox5.Controls.Add(Me.txtSimpleMobile23)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(672, 64)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "연락처"
        '
        'txtSimpleMobile3
        '
        Me.txtSimpleMobile3.BackColor = System.Drawing.SystemColors.Window
        Me.txtSimpleMobile3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSimpleMobile3.Location = New System.Drawing.Point(256, 25)
        Me.txtSimpleMobile3.MaxLength = 4
        Me.txtSimpleMobile3.Name = "txtSimpleMobile3"
        Me.txtSimpleMobile3.Size = New System.Drawing.Size(56, 21)
        Me.txtSimpleMobile3.TabIndex = 3
        '
        'txtSimpleMobile2
        '
        Me.txtSimpleMobile2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSimpleMobile2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSimpleMobile2.Location = New System.Drawing.Point(192, 25)
        Me.txtSimpleMobile2.MaxLength = 4
        Me.txtSimpleMobile2.Name = "txtSimpleMobile2"
        Me.txtSimpleMobile2.Size = New System.Drawing.Size(56, 21)
        Me.txtSimpleMobile2.TabIndex = 2
        '
        'cboSimpleMobile1
        '
        Me.cboSimpleMobile1.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019"})
        Me.cboSimpleMobile1.Location = New System.Drawing.Point(112, 25)
        Me.cboSimpleMobile1.MaxLength = 4
        Me.cboSimpleMobile1.Name = "cboSimpleMobile1"
        Me.cboSimpleMobile1.Size = New System.Drawing.Size(72, 20)
        Me.cboSimpleMobile1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "학생휴대폰:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(336, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "학부모휴대폰:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSimpleMobile21
        '
        Me.cboSimpleMobile21.BackColor = System.Drawing.SystemColors.Window
        Me.cboSimpleMobile21.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019", "02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070", "0502", "0505"})
        Me.cboSimpleMobile21.Location = New System.Drawing.Point(432, 25)
        Me.cboSimpleMobile21.MaxLength = 4
        Me.cboSimpleMobile21.Name = "cboSimpleMobile21"
        Me.cboSimpleMobile21.Size = New System.Drawing.Size(72, 20)
        Me.cboSimpleMobile21.TabIndex = 5
        '
        'txtSimpleMobile22
        '
        Me.txtSimpleMobile22.BackColor = System.Drawing.SystemColors.Window
        Me.txtSimpleMobile22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSimpleMobile22.Location = New System.Drawing.Point(512, 25)
        Me.txtSimpleMobile22.MaxLength = 4
        Me.txtSimpleMobile22.Name = "txtSimpleMobile22"
        Me.txtSimpleMobile22.Size = New System.Drawing.Size(56, 21)
        Me.txtSimpleMobile22.TabIndex = 6
        '
        'txtSimpleMobile23
        '
        Me.txtSimpleMobile23.BackColor = System.Drawing.SystemColors.Window
        Me.txtSimpleMobile23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSimpleMobile23.Location = New System.Drawing.Point(576, 25)
        Me.txtSimpleMobile23.MaxLength = 4
        Me.txtSimpleMobile23.Name = "txtSimpleMobile23"
        Me.txtSimpleMobile23.Size = New System.Drawing.Size(56, 21)
        Me.txtSimpleMobile23.TabIndex = 7
        '
        'pnlDetailForm
        '
        Me.pnlDetailForm.Controls.Add(Me.grpInfo1)
        Me.pnlDetailForm.Controls.Add(Me.grpInfo3)
        Me.pnlDetailForm.Location = New System.Drawing.Point(0, 0)
        Me.pnlDetailForm.Name = "pnlDetailForm"
        Me.pnlDetailForm.Size = New System.Drawing.Size(688, 488)
        Me.pnlDetailForm.TabIndex = 1
        '
        'grpEtcInfo
        '
        Me.grpEtcInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpEtcInfo.Controls.Add(Me.txtEtc3)
        Me.grpEtcInfo.Controls.Add(Me.txtEtc2)
        Me.grpEtcInfo.Controls.Add(Me.txtEtc1)
        Me.grpEtcInfo.Controls.Add(Me.lblEtcTitle1)
        Me.grpEtcInfo.Controls.Add(Me.lblEtcTitle3)
        Me.grpEtcInfo.Controls.Add(Me.lblEtcTitle2)
        Me.grpEtcInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEtcInfo.Location = New System.Drawing.Point(8, 488)
        Me.grpEtcInfo.Name = "grpEtcInfo"
        Me.grpEtcInfo.Size = New System.Drawing.Size(672, 128)
        Me.grpEtcInfo.TabIndex = 2
        Me.grpEtcInfo.TabStop = False
        Me.grpEtcInfo.Text = "추가 정보 입력"
        '
        'txtEtc3
        '
        Me.txtEtc3.BackColor = System.Drawing.SystemColors.Window
        Me.txtEtc3.Location = New System.Drawing.Point(112, 89)
        Me.txtEtc3.MaxLength = 30
        Me.txtEtc3.Name = "txtEtc3"
        Me.txtEtc3.Size = New System.Drawing.Size(320, 21)
        Me.txtEtc3.TabIndex = 22
        Me.txtEtc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEtc2
        '
        Me.txtEtc2.BackColor = System.Drawing.SystemColors.Window
        Me.txtEtc2.Location = New System.Drawing.Point(112, 57)
        Me.txtEtc2.MaxLength = 30
        Me.txtEtc2.Name = "txtEtc2"
        Me.txtEtc2.Size = New System.Drawing.Size(320, 21)
        Me.txtEtc2.TabIndex = 4
        Me.txtEtc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEtc1
        '
        Me.txtEtc1.BackColor = System.Drawing.SystemColors.Window
        Me.txtEtc1.Location = New System.Drawing.Point(112, 25)
        Me.txtEtc1.MaxLength = 30
        Me.txtEtc1.Name = "txtEtc1"
        Me.txtEtc1.Size = New System.Drawing.Size(320, 21)
        Me.txtEtc1.TabIndex = 2
        Me.txtEtc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEtcTitle1
        '
        Me.lblEtcTitle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEtcTitle1.Location = New System.Drawing.Point(16, 24)
        Me.lblEtcTitle1.Name = "lblEtcTitle1"
        Me.lblEtcTitle1.Size = New System.Drawing.Size(88, 23)
        Me.lblEtcTitle1.TabIndex = 1
        Me.lblEtcTitle1.Text = "추가1:"
        Me.lblEtcTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEtcTitle3
        '
        Me.lblEtcTitle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEtcTitle3.Location = New System.Drawing.Point(16, 88)
        Me.lblEtcTitle3.Name = "lblEtcTitle3"
        Me.lblEtcTitle3.Size = New System.Drawing.Size(88, 23)
        Me.lblEtcTitle3.TabIndex = 5
        Me.lblEtcTitle3.Text = "추가3:"
        Me.lblEtcTitle3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEtcTitle2
        '
        Me.lblEtcTitle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEtcTitle2.Location = New System.Drawing.Point(16, 56)
        Me.lblEtcTitle2.Name = "lblEtcTitle2"
        Me.lblEtcTitle2.Size = New System.Drawing.Size(88, 23)
        Me.lblEtcTitle2.TabIndex = 3
        Me.lblEtcTitle2.Text = "추가2:"
        Me.lblEtcTitle2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnHelpPageView
        '
        Me.btnHelpPageView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelpPageView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelpPageView.Image = CType(resources.GetObject("btnHelpPageView.Image"), System.Drawing.Image)
        Me.btnHelpPageView.Location = New System.Drawing.Point(8, 624)
        Me.btnHelpPageView.Name = "btnHelpPageView"
        Me.btnHelpPageView.Size = New System.Drawing.Size(32, 24)
        Me.btnHelpPageView.TabIndex = 21
        Me.btnHelpPageView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(616, 24)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(40, 20)
        Me.WebBrowser1.TabIndex = 26
        Me.WebBrowser1.Visible = False
        '
        'frmMemberRegister
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(690, 656)
        Me.Controls.Add(Me.pnlDetailForm)
        Me.Controls.Add(Me.pnlEasyForm)
        Me.Controls.Add(Me.btnHelpPageView)
        Me.Controls.Add(Me.btnToSimpleDetail)
        Me.Controls.Add(Me.btnBrotherAdd)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpEtcInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberRegister"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강생 등록"
        Me.grpInfo1.ResumeLayout(False)
        Me.grpInfo1.PerformLayout()
        Me.grpInfo3.ResumeLayout(False)
        Me.grpInfo3.PerformLayout()
        Me.pnlEasyForm.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.pnlDetailForm.ResumeLayout(False)
        Me.grpEtcInfo.ResumeLayout(False)
        Me.grpEtcInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
