Partial Class frmConfig
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmConfig))
        Me.grpInfo1 = New System.Windows.Forms.GroupBox
        Me.pnFinger = New System.Windows.Forms.Panel
        Me.btnFingerDBFind = New System.Windows.Forms.Button
        Me.txtFingerDBPath = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.chkFingerCenter = New System.Windows.Forms.CheckBox
        Me.nudFingerSecurityLevel = New System.Windows.Forms.NumericUpDown
        Me.lblFingerSecurity = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.chkFinger = New System.Windows.Forms.CheckBox
        Me.pnlRederType1 = New System.Windows.Forms.Panel
        Me.rdoCardType1 = New System.Windows.Forms.RadioButton
        Me.cboCardPort = New System.Windows.Forms.ComboBox
        Me.btnPortConfirm = New System.Windows.Forms.Button
        Me.chkReader2 = New System.Windows.Forms.CheckBox
        Me.chkReader1 = New System.Windows.Forms.CheckBox
        Me.pnlRederType2 = New System.Windows.Forms.Panel
        Me.rdoCardType2 = New System.Windows.Forms.RadioButton
        Me.cboCardPort2 = New System.Windows.Forms.ComboBox
        Me.chkKeyboard = New System.Windows.Forms.CheckBox
        Me.pnlRederType3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkCheckConfirm = New System.Windows.Forms.CheckBox
        Me.cboKeyType = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkCheckAutoEnter = New System.Windows.Forms.CheckBox
        Me.grpInfo2 = New System.Windows.Forms.GroupBox
        Me.chkAutoButtonVisibleTF = New System.Windows.Forms.CheckBox
        Me.cboFontSize = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.cboResolution = New System.Windows.Forms.ComboBox
        Me.chkViewUncollect = New System.Windows.Forms.CheckBox
        Me.chkViewLevel = New System.Windows.Forms.CheckBox
        Me.chkViewPhoto = New System.Windows.Forms.CheckBox
        Me.chkViewPoint = New System.Windows.Forms.CheckBox
        Me.chkViewClass = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkViewCardNumber = New System.Windows.Forms.CheckBox
        Me.btnAcaSkinFind = New System.Windows.Forms.Button
        Me.txtAcaFile = New System.Windows.Forms.TextBox
        Me.chkAcaSkin = New System.Windows.Forms.CheckBox
        Me.cboTitleFont = New System.Windows.Forms.ComboBox
        Me.colorTitle = New System.Windows.Forms.Panel
        Me.btnPrintColorPickTitle = New System.Windows.Forms.Button
        Me.lblTitleText = New System.Windows.Forms.Label
        Me.cboNameFont = New System.Windows.Forms.ComboBox
        Me.pnlPreviewSkin = New System.Windows.Forms.Panel
        Me.lblTextAcaname = New System.Windows.Forms.Label
        Me.lblTextName = New System.Windows.Forms.Label
        Me.picPreviewSkin = New System.Windows.Forms.PictureBox
        Me.colorBack = New System.Windows.Forms.Panel
        Me.btnPrintColorPickBack = New System.Windows.Forms.Button
        Me.lblNameText = New System.Windows.Forms.Label
        Me.lstSkin = New System.Windows.Forms.CheckedListBox
        Me.lblRandomSkinDelay2 = New System.Windows.Forms.Label
        Me.cboRandomSkinDelay = New System.Windows.Forms.ComboBox
        Me.chkRandomSkin = New System.Windows.Forms.CheckBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.rdoAModeMini = New System.Windows.Forms.RadioButton
        Me.rdoAModeBasic = New System.Windows.Forms.RadioButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpInfo0_2 = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtAcademyName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMind = New System.Windows.Forms.TextBox
        Me.lblMind = New System.Windows.Forms.Label
        Me.txtNotice2 = New System.Windows.Forms.TextBox
        Me.txtNotice1 = New System.Windows.Forms.TextBox
        Me.lblNotice2 = New System.Windows.Forms.Label
        Me.lblNotice1 = New System.Windows.Forms.Label
        Me.grpInfo0 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPayText = New System.Windows.Forms.TextBox
        Me.lblPayment = New System.Windows.Forms.Label
        Me.txtBirthText = New System.Windows.Forms.TextBox
        Me.lblBirth = New System.Windows.Forms.Label
        Me.txtDelayText = New System.Windows.Forms.TextBox
        Me.lblDelay = New System.Windows.Forms.Label
        Me.txtHomeText = New System.Windows.Forms.TextBox
        Me.lblHome = New System.Windows.Forms.Label
        Me.txtAttendText = New System.Windows.Forms.TextBox
        Me.lblAttend = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grpInfo0_1 = New System.Windows.Forms.GroupBox
        Me.chkIsAttnedWeekCheck = New System.Windows.Forms.CheckBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.chkHomeRuleTimeCheck = New System.Windows.Forms.CheckBox
        Me.cboHomeRuleTime = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.cboAttendRuleTime = New System.Windows.Forms.ComboBox
        Me.chkAttendRuleTimeCheck = New System.Windows.Forms.CheckBox
        Me.dtpTimeAfter = New System.Windows.Forms.DateTimePicker
        Me.dtpTimeBefore = New System.Windows.Forms.DateTimePicker
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.chkSmsTimeCheck = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.lblAlwaysSMS = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkAlwaysSMS = New System.Windows.Forms.CheckBox
        Me.lblHomeTime = New System.Windows.Forms.Label
        Me.cboHomeTime = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkUncollectSMS = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkIsEffectUncollect = New System.Windows.Forms.CheckBox
        Me.chkIsEffect = New System.Windows.Forms.CheckBox
        Me.pnlEffect = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.btnDupliCheckPlay = New System.Windows.Forms.Button
        Me.btnDupliCheckFind = New System.Windows.Forms.Button
        Me.txtDupliCheckFile = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.btnReCheckPlay = New System.Windows.Forms.Button
        Me.btnReCheckFind = New System.Windows.Forms.Button
        Me.txtReCheckFile = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.btnUnRegCardPlay = New System.Windows.Forms.Button
        Me.btnUnRegCardFind = New System.Windows.Forms.Button
        Me.txtUnRegCardFile = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.btnEarlyPlay = New System.Windows.Forms.Button
        Me.btnEarlyFind = New System.Windows.Forms.Button
        Me.btnDelayPlay = New System.Windows.Forms.Button
        Me.btnDelayFind = New System.Windows.Forms.Button
        Me.txtEarlyFile = New System.Windows.Forms.TextBox
        Me.txtDelayFile = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.btnHomePlay = New System.Windows.Forms.Button
        Me.btnHomeFind = New System.Windows.Forms.Button
        Me.btnAttendPlay = New System.Windows.Forms.Button
        Me.btnAttendFind = New System.Windows.Forms.Button
        Me.txtHomeFile = New System.Windows.Forms.TextBox
        Me.txtAttendFile = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkAbsolutePosition = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.chkAlertWindowStatus = New System.Windows.Forms.CheckBox
        Me.chkAutoLogin = New System.Windows.Forms.CheckBox
        Me.chkAutoStart = New System.Windows.Forms.CheckBox
        Me.lblCheckPWD = New System.Windows.Forms.Label
        Me.chkCheckPWD = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkIsSubjectDay = New System.Windows.Forms.CheckBox
        Me.chkIsReservePoint = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtPointEarly = New System.Windows.Forms.TextBox
        Me.txtPointDelay = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPointHome = New System.Windows.Forms.TextBox
        Me.txtPointAttend = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblCIDHelp2 = New System.Windows.Forms.Label
        Me.chkCID = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCIDIP = New System.Windows.Forms.TextBox
        Me.imgSmsType = New System.Windows.Forms.ImageList(Me.components)
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.WaveOpen = New System.Windows.Forms.OpenFileDialog
        Me.chkKeyboardPointTF = New System.Windows.Forms.CheckBox
        Me.grpInfo1.SuspendLayout()
        Me.pnFinger.SuspendLayout()
        CType(Me.nudFingerSecurityLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRederType1.SuspendLayout()
        Me.pnlRederType2.SuspendLayout()
        Me.pnlRederType3.SuspendLayout()
        Me.grpInfo2.SuspendLayout()
        Me.pnlPreviewSkin.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpInfo0_2.SuspendLayout()
        Me.grpInfo0.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpInfo0_1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pnlEffect.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo1
        '
        Me.grpInfo1.Controls.Add(Me.pnFinger)
        Me.grpInfo1.Controls.Add(Me.chkFinger)
        Me.grpInfo1.Controls.Add(Me.pnlRederType1)
        Me.grpInfo1.Controls.Add(Me.btnPortConfirm)
        Me.grpInfo1.Controls.Add(Me.chkReader2)
        Me.grpInfo1.Controls.Add(Me.chkReader1)
        Me.grpInfo1.Controls.Add(Me.pnlRederType2)
        Me.grpInfo1.Controls.Add(Me.chkKeyboard)
        Me.grpInfo1.Controls.Add(Me.pnlRederType3)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(584, 416)
        Me.grpInfo1.TabIndex = 1
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "리더기 설정"
        '
        'pnFinger
        '
        Me.pnFinger.Controls.Add(Me.btnFingerDBFind)
        Me.pnFinger.Controls.Add(Me.txtFingerDBPath)
        Me.pnFinger.Controls.Add(Me.Label46)
        Me.pnFinger.Controls.Add(Me.chkFingerCenter)
        Me.pnFinger.Controls.Add(Me.nudFingerSecurityLevel)
        Me.pnFinger.Controls.Add(Me.lblFingerSecurity)
        Me.pnFinger.Controls.Add(Me.Label49)
        Me.pnFinger.Location = New System.Drawing.Point(24, 232)
        Me.pnFinger.Name = "pnFinger"
        Me.pnFinger.Size = New System.Drawing.Size(552, 104)
        Me.pnFinger.TabIndex = 17
        '
        'btnFingerDBFind
        '
        Me.btnFingerDBFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFingerDBFind.Location = New System.Drawing.Point(456, 71)
        Me.btnFingerDBFind.Name = "btnFingerDBFind"
        Me.btnFingerDBFind.Size = New System.Drawing.Size(88, 24)
        Me.btnFingerDBFind.TabIndex = 6
        Me.btnFingerDBFind.Text = "찾기..."
        '
        'txtFingerDBPath
        '
        Me.txtFingerDBPath.BackColor = System.Drawing.Color.White
        Me.txtFingerDBPath.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFingerDBPath.Location = New System.Drawing.Point(152, 73)
        Me.txtFingerDBPath.MaxLength = 4
        Me.txtFingerDBPath.Name = "txtFingerDBPath"
        Me.txtFingerDBPath.ReadOnly = True
        Me.txtFingerDBPath.Size = New System.Drawing.Size(296, 21)
        Me.txtFingerDBPath.TabIndex = 5
        Me.txtFingerDBPath.Text = ""
        Me.txtFingerDBPath.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(128, 23)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "지문 인시기 보안등급:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFingerCenter
        '
        Me.chkFingerCenter.Checked = True
        Me.chkFingerCenter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFingerCenter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFingerCenter.Location = New System.Drawing.Point(152, 40)
        Me.chkFingerCenter.Name = "chkFingerCenter"
        Me.chkFingerCenter.Size = New System.Drawing.Size(160, 24)
        Me.chkFingerCenter.TabIndex = 3
        Me.chkFingerCenter.Text = "지문 중심 인식"
        '
        'nudFingerSecurityLevel
        '
        Me.nudFingerSecurityLevel.Location = New System.Drawing.Point(152, 8)
        Me.nudFingerSecurityLevel.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudFingerSecurityLevel.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudFingerSecurityLevel.Name = "nudFingerSecurityLevel"
        Me.nudFingerSecurityLevel.Size = New System.Drawing.Size(64, 21)
        Me.nudFingerSecurityLevel.TabIndex = 1
        Me.nudFingerSecurityLevel.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'lblFingerSecurity
        '
        Me.lblFingerSecurity.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblFingerSecurity.Location = New System.Drawing.Point(216, 8)
        Me.lblFingerSecurity.Name = "lblFingerSecurity"
        Me.lblFingerSecurity.Size = New System.Drawing.Size(304, 23)
        Me.lblFingerSecurity.TabIndex = 2
        Me.lblFingerSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 72)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(128, 23)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "지문파일경로:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFinger
        '
        Me.chkFinger.Checked = True
        Me.chkFinger.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFinger.Enabled = False
        Me.chkFinger.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkFinger.Location = New System.Drawing.Point(16, 208)
        Me.chkFinger.Name = "chkFinger"
        Me.chkFinger.Size = New System.Drawing.Size(368, 24)
        Me.chkFinger.TabIndex = 14
        Me.chkFinger.Text = "지문 인식기는 자동으로 인식합니다."
        '
        'pnlRederType1
        '
        Me.pnlRederType1.Controls.Add(Me.rdoCardType1)
        Me.pnlRederType1.Controls.Add(Me.cboCardPort)
        Me.pnlRederType1.Location = New System.Drawing.Point(112, 24)
        Me.pnlRederType1.Name = "pnlRederType1"
        Me.pnlRederType1.Size = New System.Drawing.Size(360, 24)
        Me.pnlRederType1.TabIndex = 13
        '
        'rdoCardType1
        '
        Me.rdoCardType1.Checked = True
        Me.rdoCardType1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoCardType1.Location = New System.Drawing.Point(0, 0)
        Me.rdoCardType1.Name = "rdoCardType1"
        Me.rdoCardType1.Size = New System.Drawing.Size(88, 24)
        Me.rdoCardType1.TabIndex = 2
        Me.rdoCardType1.TabStop = True
        Me.rdoCardType1.Text = "시리얼 방식"
        '
        'cboCardPort
        '
        Me.cboCardPort.BackColor = System.Drawing.SystemColors.Window
        Me.cboCardPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardPort.Items.AddRange(New Object() {"COM 1", "COM 2", "COM 3", "COM 4", "COM 5", "COM 6", "COM 7", "COM 8", "COM 9", "COM 10", "COM 11", "COM 12", "COM 13", "COM 14", "COM 15"})
        Me.cboCardPort.Location = New System.Drawing.Point(208, 2)
        Me.cboCardPort.Name = "cboCardPort"
        Me.cboCardPort.Size = New System.Drawing.Size(136, 20)
        Me.cboCardPort.TabIndex = 5
        '
        'btnPortConfirm
        '
        Me.btnPortConfirm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPortConfirm.Location = New System.Drawing.Point(480, 24)
        Me.btnPortConfirm.Name = "btnPortConfirm"
        Me.btnPortConfirm.Size = New System.Drawing.Size(88, 24)
        Me.btnPortConfirm.TabIndex = 8
        Me.btnPortConfirm.Text = "장치관리자"
        '
        'chkReader2
        '
        Me.chkReader2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkReader2.Location = New System.Drawing.Point(16, 56)
        Me.chkReader2.Name = "chkReader2"
        Me.chkReader2.Size = New System.Drawing.Size(80, 24)
        Me.chkReader2.TabIndex = 9
        Me.chkReader2.Text = "인식장치2"
        '
        'chkReader1
        '
        Me.chkReader1.Checked = True
        Me.chkReader1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReader1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkReader1.Location = New System.Drawing.Point(16, 24)
        Me.chkReader1.Name = "chkReader1"
        Me.chkReader1.Size = New System.Drawing.Size(80, 24)
        Me.chkReader1.TabIndex = 9
        Me.chkReader1.Text = "인식장치1:"
        '
        'pnlRederType2
        '
        Me.pnlRederType2.Controls.Add(Me.rdoCardType2)
        Me.pnlRederType2.Controls.Add(Me.cboCardPort2)
        Me.pnlRederType2.Enabled = False
        Me.pnlRederType2.Location = New System.Drawing.Point(112, 56)
        Me.pnlRederType2.Name = "pnlRederType2"
        Me.pnlRederType2.Size = New System.Drawing.Size(360, 24)
        Me.pnlRederType2.TabIndex = 13
        '
        'rdoCardType2
        '
        Me.rdoCardType2.Checked = True
        Me.rdoCardType2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoCardType2.Location = New System.Drawing.Point(0, 0)
        Me.rdoCardType2.Name = "rdoCardType2"
        Me.rdoCardType2.Size = New System.Drawing.Size(88, 24)
        Me.rdoCardType2.TabIndex = 2
        Me.rdoCardType2.TabStop = True
        Me.rdoCardType2.Text = "시리얼 방식"
        '
        'cboCardPort2
        '
        Me.cboCardPort2.BackColor = System.Drawing.SystemColors.Window
        Me.cboCardPort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardPort2.Items.AddRange(New Object() {"COM 1", "COM 2", "COM 3", "COM 4", "COM 5", "COM 6", "COM 7", "COM 8", "COM 9", "COM 10", "COM 11", "COM 12", "COM 13", "COM 14", "COM 15"})
        Me.cboCardPort2.Location = New System.Drawing.Point(208, 2)
        Me.cboCardPort2.Name = "cboCardPort2"
        Me.cboCardPort2.Size = New System.Drawing.Size(136, 20)
        Me.cboCardPort2.TabIndex = 5
        '
        'chkKeyboard
        '
        Me.chkKeyboard.Checked = True
        Me.chkKeyboard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeyboard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkKeyboard.Location = New System.Drawing.Point(16, 96)
        Me.chkKeyboard.Name = "chkKeyboard"
        Me.chkKeyboard.Size = New System.Drawing.Size(80, 24)
        Me.chkKeyboard.TabIndex = 9
        Me.chkKeyboard.Text = "키보드입력"
        '
        'pnlRederType3
        '
        Me.pnlRederType3.Controls.Add(Me.Label8)
        Me.pnlRederType3.Controls.Add(Me.chkCheckConfirm)
        Me.pnlRederType3.Controls.Add(Me.cboKeyType)
        Me.pnlRederType3.Controls.Add(Me.Label14)
        Me.pnlRederType3.Controls.Add(Me.chkCheckAutoEnter)
        Me.pnlRederType3.Location = New System.Drawing.Point(112, 96)
        Me.pnlRederType3.Name = "pnlRederType3"
        Me.pnlRederType3.Size = New System.Drawing.Size(400, 96)
        Me.pnlRederType3.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(88, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(304, 23)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "*엔터를 입력하지 않아도 인식을 합니다."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCheckConfirm
        '
        Me.chkCheckConfirm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCheckConfirm.Location = New System.Drawing.Point(0, 64)
        Me.chkCheckConfirm.Name = "chkCheckConfirm"
        Me.chkCheckConfirm.Size = New System.Drawing.Size(80, 24)
        Me.chkCheckConfirm.TabIndex = 10
        Me.chkCheckConfirm.Text = "입력 확인"
        '
        'cboKeyType
        '
        Me.cboKeyType.BackColor = System.Drawing.SystemColors.Window
        Me.cboKeyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKeyType.Items.AddRange(New Object() {"주민등록번호 뒷자리(7자리)", "마그네틱카드 번호(8자리)", "마그네틱카드 번호(4자리)", "부모님 휴대전화 번호(8자리)", "RF카드 번호(8자리)"})
        Me.cboKeyType.Location = New System.Drawing.Point(0, 0)
        Me.cboKeyType.Name = "cboKeyType"
        Me.cboKeyType.Size = New System.Drawing.Size(192, 20)
        Me.cboKeyType.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.Location = New System.Drawing.Point(88, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(304, 23)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "*비밀번호 확인 하듯이 두번 입력을 하여야 됩니다."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCheckAutoEnter
        '
        Me.chkCheckAutoEnter.Checked = True
        Me.chkCheckAutoEnter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCheckAutoEnter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCheckAutoEnter.Location = New System.Drawing.Point(0, 32)
        Me.chkCheckAutoEnter.Name = "chkCheckAutoEnter"
        Me.chkCheckAutoEnter.Size = New System.Drawing.Size(80, 24)
        Me.chkCheckAutoEnter.TabIndex = 9
        Me.chkCheckAutoEnter.Text = "자동 입력"
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.chkAutoButtonVisibleTF)
        Me.grpInfo2.Controls.Add(Me.cboFontSize)
        Me.grpInfo2.Controls.Add(Me.Label47)
        Me.grpInfo2.Controls.Add(Me.cboResolution)
        Me.grpInfo2.Controls.Add(Me.chkViewUncollect)
        Me.grpInfo2.Controls.Add(Me.chkViewLevel)
        Me.grpInfo2.Controls.Add(Me.chkViewPhoto)
        Me.grpInfo2.Controls.Add(Me.chkViewPoint)
        Me.grpInfo2.Controls.Add(Me.chkViewClass)
        Me.grpInfo2.Controls.Add(Me.Label6)
        Me.grpInfo2.Controls.Add(Me.chkViewCardNumber)
        Me.grpInfo2.Controls.Add(Me.btnAcaSkinFind)
        Me.grpInfo2.Controls.Add(Me.txtAcaFile)
        Me.grpInfo2.Controls.Add(Me.chkAcaSkin)
        Me.grpInfo2.Controls.Add(Me.cboTitleFont)
        Me.grpInfo2.Controls.Add(Me.colorTitle)
        Me.grpInfo2.Controls.Add(Me.btnPrintColorPickTitle)
        Me.grpInfo2.Controls.Add(Me.lblTitleText)
        Me.grpInfo2.Controls.Add(Me.cboNameFont)
        Me.grpInfo2.Controls.Add(Me.pnlPreviewSkin)
        Me.grpInfo2.Controls.Add(Me.colorBack)
        Me.grpInfo2.Controls.Add(Me.btnPrintColorPickBack)
        Me.grpInfo2.Controls.Add(Me.lblNameText)
        Me.grpInfo2.Controls.Add(Me.lstSkin)
        Me.grpInfo2.Controls.Add(Me.lblRandomSkinDelay2)
        Me.grpInfo2.Controls.Add(Me.cboRandomSkinDelay)
        Me.grpInfo2.Controls.Add(Me.chkRandomSkin)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(584, 416)
        Me.grpInfo2.TabIndex = 0
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "스킨 설정"
        '
        'chkAutoButtonVisibleTF
        '
        Me.chkAutoButtonVisibleTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoButtonVisibleTF.Location = New System.Drawing.Point(472, 319)
        Me.chkAutoButtonVisibleTF.Name = "chkAutoButtonVisibleTF"
        Me.chkAutoButtonVisibleTF.TabIndex = 26
        Me.chkAutoButtonVisibleTF.Text = "버튼 자동 숨김"
        '
        'cboFontSize
        '
        Me.cboFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.cboFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontSize.Items.AddRange(New Object() {"더 크게", "크게", "보통", "작게", "더 작게"})
        Me.cboFontSize.Location = New System.Drawing.Point(376, 25)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(136, 20)
        Me.cboFontSize.TabIndex = 25
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 384)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(112, 23)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "화면 해상도:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboResolution
        '
        Me.cboResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResolution.Items.AddRange(New Object() {"1024 × 768", "1152 × 864", "1280 × 1024", "1024 × 600", "800 × 480"})
        Me.cboResolution.Location = New System.Drawing.Point(136, 385)
        Me.cboResolution.Name = "cboResolution"
        Me.cboResolution.Size = New System.Drawing.Size(192, 20)
        Me.cboResolution.TabIndex = 23
        '
        'chkViewUncollect
        '
        Me.chkViewUncollect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewUncollect.Location = New System.Drawing.Point(360, 351)
        Me.chkViewUncollect.Name = "chkViewUncollect"
        Me.chkViewUncollect.Size = New System.Drawing.Size(112, 24)
        Me.chkViewUncollect.TabIndex = 22
        Me.chkViewUncollect.Text = "미납자 강조"
        '
        'chkViewLevel
        '
        Me.chkViewLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewLevel.Location = New System.Drawing.Point(360, 319)
        Me.chkViewLevel.Name = "chkViewLevel"
        Me.chkViewLevel.Size = New System.Drawing.Size(112, 24)
        Me.chkViewLevel.TabIndex = 19
        Me.chkViewLevel.Text = "학생 등급 표시"
        '
        'chkViewPhoto
        '
        Me.chkViewPhoto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewPhoto.Location = New System.Drawing.Point(248, 319)
        Me.chkViewPhoto.Name = "chkViewPhoto"
        Me.chkViewPhoto.Size = New System.Drawing.Size(112, 24)
        Me.chkViewPhoto.TabIndex = 18
        Me.chkViewPhoto.Text = "학생 사진 표시"
        '
        'chkViewPoint
        '
        Me.chkViewPoint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewPoint.Location = New System.Drawing.Point(248, 351)
        Me.chkViewPoint.Name = "chkViewPoint"
        Me.chkViewPoint.Size = New System.Drawing.Size(112, 24)
        Me.chkViewPoint.TabIndex = 21
        Me.chkViewPoint.Text = "포인트 표시"
        '
        'chkViewClass
        '
        Me.chkViewClass.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewClass.Location = New System.Drawing.Point(136, 351)
        Me.chkViewClass.Name = "chkViewClass"
        Me.chkViewClass.Size = New System.Drawing.Size(112, 24)
        Me.chkViewClass.TabIndex = 20
        Me.chkViewClass.Text = "강의실 표시"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 320)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "화면 표시 설정:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkViewCardNumber
        '
        Me.chkViewCardNumber.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewCardNumber.Location = New System.Drawing.Point(136, 319)
        Me.chkViewCardNumber.Name = "chkViewCardNumber"
        Me.chkViewCardNumber.Size = New System.Drawing.Size(112, 24)
        Me.chkViewCardNumber.TabIndex = 17
        Me.chkViewCardNumber.Text = "카드 번호 표시"
        '
        'btnAcaSkinFind
        '
        Me.btnAcaSkinFind.Enabled = False
        Me.btnAcaSkinFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAcaSkinFind.Location = New System.Drawing.Point(408, 287)
        Me.btnAcaSkinFind.Name = "btnAcaSkinFind"
        Me.btnAcaSkinFind.Size = New System.Drawing.Size(88, 24)
        Me.btnAcaSkinFind.TabIndex = 15
        Me.btnAcaSkinFind.Text = "찾기"
        '
        'txtAcaFile
        '
        Me.txtAcaFile.Enabled = False
        Me.txtAcaFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAcaFile.Location = New System.Drawing.Point(136, 289)
        Me.txtAcaFile.MaxLength = 4
        Me.txtAcaFile.Name = "txtAcaFile"
        Me.txtAcaFile.Size = New System.Drawing.Size(264, 21)
        Me.txtAcaFile.TabIndex = 14
        Me.txtAcaFile.Text = ""
        Me.txtAcaFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkAcaSkin
        '
        Me.chkAcaSkin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAcaSkin.Location = New System.Drawing.Point(16, 287)
        Me.chkAcaSkin.Name = "chkAcaSkin"
        Me.chkAcaSkin.Size = New System.Drawing.Size(120, 24)
        Me.chkAcaSkin.TabIndex = 13
        Me.chkAcaSkin.Text = "개별 스킨 설정:"
        '
        'cboTitleFont
        '
        Me.cboTitleFont.BackColor = System.Drawing.SystemColors.Window
        Me.cboTitleFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitleFont.Location = New System.Drawing.Point(136, 25)
        Me.cboTitleFont.Name = "cboTitleFont"
        Me.cboTitleFont.Size = New System.Drawing.Size(136, 20)
        Me.cboTitleFont.TabIndex = 1
        '
        'colorTitle
        '
        Me.colorTitle.BackColor = System.Drawing.Color.Black
        Me.colorTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colorTitle.Location = New System.Drawing.Point(288, 30)
        Me.colorTitle.Name = "colorTitle"
        Me.colorTitle.Size = New System.Drawing.Size(48, 10)
        Me.colorTitle.TabIndex = 3
        '
        'btnPrintColorPickTitle
        '
        Me.btnPrintColorPickTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrintColorPickTitle.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrintColorPickTitle.Location = New System.Drawing.Point(280, 23)
        Me.btnPrintColorPickTitle.Name = "btnPrintColorPickTitle"
        Me.btnPrintColorPickTitle.Size = New System.Drawing.Size(88, 24)
        Me.btnPrintColorPickTitle.TabIndex = 2
        Me.btnPrintColorPickTitle.Text = "              | ▼"
        '
        'lblTitleText
        '
        Me.lblTitleText.Location = New System.Drawing.Point(16, 24)
        Me.lblTitleText.Name = "lblTitleText"
        Me.lblTitleText.Size = New System.Drawing.Size(112, 23)
        Me.lblTitleText.TabIndex = 0
        Me.lblTitleText.Text = "제목 색상 및 글꼴:"
        Me.lblTitleText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboNameFont
        '
        Me.cboNameFont.BackColor = System.Drawing.SystemColors.Window
        Me.cboNameFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNameFont.Location = New System.Drawing.Point(136, 57)
        Me.cboNameFont.Name = "cboNameFont"
        Me.cboNameFont.Size = New System.Drawing.Size(136, 20)
        Me.cboNameFont.TabIndex = 5
        '
        'pnlPreviewSkin
        '
        Me.pnlPreviewSkin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPreviewSkin.Controls.Add(Me.lblTextAcaname)
        Me.pnlPreviewSkin.Controls.Add(Me.lblTextName)
        Me.pnlPreviewSkin.Controls.Add(Me.picPreviewSkin)
        Me.pnlPreviewSkin.Location = New System.Drawing.Point(272, 88)
        Me.pnlPreviewSkin.Name = "pnlPreviewSkin"
        Me.pnlPreviewSkin.Size = New System.Drawing.Size(296, 160)
        Me.pnlPreviewSkin.TabIndex = 9
        '
        'lblTextAcaname
        '
        Me.lblTextAcaname.BackColor = System.Drawing.Color.Transparent
        Me.lblTextAcaname.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTextAcaname.ForeColor = System.Drawing.Color.Black
        Me.lblTextAcaname.Location = New System.Drawing.Point(60, 6)
        Me.lblTextAcaname.Name = "lblTextAcaname"
        Me.lblTextAcaname.Size = New System.Drawing.Size(176, 56)
        Me.lblTextAcaname.TabIndex = 0
        Me.lblTextAcaname.Text = "elvetia"
        Me.lblTextAcaname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTextName
        '
        Me.lblTextName.BackColor = System.Drawing.Color.Transparent
        Me.lblTextName.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTextName.ForeColor = System.Drawing.Color.Black
        Me.lblTextName.Location = New System.Drawing.Point(86, 72)
        Me.lblTextName.Name = "lblTextName"
        Me.lblTextName.Size = New System.Drawing.Size(176, 56)
        Me.lblTextName.TabIndex = 1
        Me.lblTextName.Text = "홍 길 동"
        Me.lblTextName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picPreviewSkin
        '
        Me.picPreviewSkin.Location = New System.Drawing.Point(0, 0)
        Me.picPreviewSkin.Name = "picPreviewSkin"
        Me.picPreviewSkin.Size = New System.Drawing.Size(296, 192)
        Me.picPreviewSkin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPreviewSkin.TabIndex = 13
        Me.picPreviewSkin.TabStop = False
        '
        'colorBack
        '
        Me.colorBack.BackColor = System.Drawing.Color.Black
        Me.colorBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colorBack.Location = New System.Drawing.Point(288, 62)
        Me.colorBack.Name = "colorBack"
        Me.colorBack.Size = New System.Drawing.Size(48, 10)
        Me.colorBack.TabIndex = 7
        '
        'btnPrintColorPickBack
        '
        Me.btnPrintColorPickBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrintColorPickBack.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrintColorPickBack.Location = New System.Drawing.Point(280, 55)
        Me.btnPrintColorPickBack.Name = "btnPrintColorPickBack"
        Me.btnPrintColorPickBack.Size = New System.Drawing.Size(88, 24)
        Me.btnPrintColorPickBack.TabIndex = 6
        Me.btnPrintColorPickBack.Text = "              | ▼"
        '
        'lblNameText
        '
        Me.lblNameText.Location = New System.Drawing.Point(16, 56)
        Me.lblNameText.Name = "lblNameText"
        Me.lblNameText.Size = New System.Drawing.Size(112, 23)
        Me.lblNameText.TabIndex = 4
        Me.lblNameText.Text = "이름 색상 및 글꼴:"
        Me.lblNameText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstSkin
        '
        Me.lstSkin.CheckOnClick = True
        Me.lstSkin.IntegralHeight = False
        Me.lstSkin.Location = New System.Drawing.Point(16, 88)
        Me.lstSkin.Name = "lstSkin"
        Me.lstSkin.ScrollAlwaysVisible = True
        Me.lstSkin.Size = New System.Drawing.Size(248, 160)
        Me.lstSkin.TabIndex = 8
        '
        'lblRandomSkinDelay2
        '
        Me.lblRandomSkinDelay2.Enabled = False
        Me.lblRandomSkinDelay2.Location = New System.Drawing.Point(208, 256)
        Me.lblRandomSkinDelay2.Name = "lblRandomSkinDelay2"
        Me.lblRandomSkinDelay2.Size = New System.Drawing.Size(136, 23)
        Me.lblRandomSkinDelay2.TabIndex = 12
        Me.lblRandomSkinDelay2.Text = "간격으로 스킨 변경"
        Me.lblRandomSkinDelay2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRandomSkinDelay
        '
        Me.cboRandomSkinDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRandomSkinDelay.Enabled = False
        Me.cboRandomSkinDelay.Items.AddRange(New Object() {"10분", "30분", "1시간"})
        Me.cboRandomSkinDelay.Location = New System.Drawing.Point(136, 257)
        Me.cboRandomSkinDelay.Name = "cboRandomSkinDelay"
        Me.cboRandomSkinDelay.Size = New System.Drawing.Size(72, 20)
        Me.cboRandomSkinDelay.TabIndex = 11
        '
        'chkRandomSkin
        '
        Me.chkRandomSkin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRandomSkin.Location = New System.Drawing.Point(16, 255)
        Me.chkRandomSkin.Name = "chkRandomSkin"
        Me.chkRandomSkin.Size = New System.Drawing.Size(120, 24)
        Me.chkRandomSkin.TabIndex = 10
        Me.chkRandomSkin.Text = "랜덤 스킨 적용:"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(528, 472)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "창 닫기"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(432, 472)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(608, 456)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(600, 431)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "모드 설정"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.rdoAModeMini)
        Me.GroupBox5.Controls.Add(Me.rdoAModeBasic)
        Me.GroupBox5.Controls.Add(Me.PictureBox2)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(584, 416)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "출입 매니져 모드 설정"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label23.Location = New System.Drawing.Point(16, 384)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(552, 24)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "*모드 변경 후 프로그램을 재시작 하여야 적용됩니다."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(232, 112)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(288, 23)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "학원 출입 체크 전용 컴퓨터에 적합(디스플레이용)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(232, 328)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(248, 23)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "사이즈 및 투명도 조정"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(232, 304)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(248, 23)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "출석 체크시 팝업, 출입 리스트 표시"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(232, 280)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(248, 23)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "다른 작업과 동시에 사용하는 컴퓨터에 적합"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(232, 136)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(200, 23)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "안내 멘트, 강의실 및 포인트 표시"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(232, 160)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 23)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "다양한 스킨 적용"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label16.Location = New System.Drawing.Point(224, 232)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(352, 40)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "미니 모드로 다른 작업과 동시에 사용하는 컴퓨터에서 사용하며, 간단한 출결 정보와 출입 리스트를 보" & _
            "여줍니다."
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label15.Location = New System.Drawing.Point(224, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(352, 40)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "elvetia 출입 매니져의 기본 형태로 학원의 데스크나 출입구에 디스플레이용으로 사용할 시에 유용한 모드" & _
            "입니다."
        '
        'rdoAModeMini
        '
        Me.rdoAModeMini.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoAModeMini.Location = New System.Drawing.Point(224, 200)
        Me.rdoAModeMini.Name = "rdoAModeMini"
        Me.rdoAModeMini.Size = New System.Drawing.Size(200, 24)
        Me.rdoAModeMini.TabIndex = 3
        Me.rdoAModeMini.Text = "미니 모드 사용"
        '
        'rdoAModeBasic
        '
        Me.rdoAModeBasic.Checked = True
        Me.rdoAModeBasic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoAModeBasic.Location = New System.Drawing.Point(224, 32)
        Me.rdoAModeBasic.Name = "rdoAModeBasic"
        Me.rdoAModeBasic.Size = New System.Drawing.Size(200, 24)
        Me.rdoAModeBasic.TabIndex = 2
        Me.rdoAModeBasic.TabStop = True
        Me.rdoAModeBasic.Text = "기본형 사용"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 200)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 150)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 150)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.grpInfo1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 21)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(600, 431)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "리더기 설정"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.grpInfo0_2)
        Me.TabPage1.Controls.Add(Me.grpInfo0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(600, 431)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "출입 설정"
        '
        'grpInfo0_2
        '
        Me.grpInfo0_2.Controls.Add(Me.Label34)
        Me.grpInfo0_2.Controls.Add(Me.txtAcademyName)
        Me.grpInfo0_2.Controls.Add(Me.Label3)
        Me.grpInfo0_2.Controls.Add(Me.txtMind)
        Me.grpInfo0_2.Controls.Add(Me.lblMind)
        Me.grpInfo0_2.Controls.Add(Me.txtNotice2)
        Me.grpInfo0_2.Controls.Add(Me.txtNotice1)
        Me.grpInfo0_2.Controls.Add(Me.lblNotice2)
        Me.grpInfo0_2.Controls.Add(Me.lblNotice1)
        Me.grpInfo0_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo0_2.Location = New System.Drawing.Point(8, 232)
        Me.grpInfo0_2.Name = "grpInfo0_2"
        Me.grpInfo0_2.Size = New System.Drawing.Size(584, 192)
        Me.grpInfo0_2.TabIndex = 1
        Me.grpInfo0_2.TabStop = False
        Me.grpInfo0_2.Text = "알림글"
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label34.Location = New System.Drawing.Point(16, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(488, 23)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "*아래의 내용을 수정하면 화면에 표시되는 정보가 수정됩니다."
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAcademyName
        '
        Me.txtAcademyName.BackColor = System.Drawing.SystemColors.Window
        Me.txtAcademyName.Location = New System.Drawing.Point(112, 57)
        Me.txtAcademyName.MaxLength = 30
        Me.txtAcademyName.Name = "txtAcademyName"
        Me.txtAcademyName.Size = New System.Drawing.Size(392, 21)
        Me.txtAcademyName.TabIndex = 8
        Me.txtAcademyName.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "학원명:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMind
        '
        Me.txtMind.BackColor = System.Drawing.SystemColors.Window
        Me.txtMind.Location = New System.Drawing.Point(112, 89)
        Me.txtMind.MaxLength = 30
        Me.txtMind.Name = "txtMind"
        Me.txtMind.Size = New System.Drawing.Size(392, 21)
        Me.txtMind.TabIndex = 2
        Me.txtMind.Text = ""
        '
        'lblMind
        '
        Me.lblMind.Location = New System.Drawing.Point(16, 88)
        Me.lblMind.Name = "lblMind"
        Me.lblMind.Size = New System.Drawing.Size(88, 23)
        Me.lblMind.TabIndex = 1
        Me.lblMind.Text = "원훈:"
        Me.lblMind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotice2
        '
        Me.txtNotice2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotice2.Location = New System.Drawing.Point(112, 153)
        Me.txtNotice2.MaxLength = 30
        Me.txtNotice2.Name = "txtNotice2"
        Me.txtNotice2.Size = New System.Drawing.Size(392, 21)
        Me.txtNotice2.TabIndex = 6
        Me.txtNotice2.Text = ""
        '
        'txtNotice1
        '
        Me.txtNotice1.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotice1.Location = New System.Drawing.Point(112, 121)
        Me.txtNotice1.MaxLength = 30
        Me.txtNotice1.Name = "txtNotice1"
        Me.txtNotice1.Size = New System.Drawing.Size(392, 21)
        Me.txtNotice1.TabIndex = 4
        Me.txtNotice1.Text = ""
        '
        'lblNotice2
        '
        Me.lblNotice2.Location = New System.Drawing.Point(16, 152)
        Me.lblNotice2.Name = "lblNotice2"
        Me.lblNotice2.Size = New System.Drawing.Size(88, 23)
        Me.lblNotice2.TabIndex = 5
        Me.lblNotice2.Text = "알림글 2:"
        Me.lblNotice2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNotice1
        '
        Me.lblNotice1.Location = New System.Drawing.Point(16, 120)
        Me.lblNotice1.Name = "lblNotice1"
        Me.lblNotice1.Size = New System.Drawing.Size(88, 23)
        Me.lblNotice1.TabIndex = 3
        Me.lblNotice1.Text = "알림글 1:"
        Me.lblNotice1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInfo0
        '
        Me.grpInfo0.Controls.Add(Me.Label2)
        Me.grpInfo0.Controls.Add(Me.txtPayText)
        Me.grpInfo0.Controls.Add(Me.lblPayment)
        Me.grpInfo0.Controls.Add(Me.txtBirthText)
        Me.grpInfo0.Controls.Add(Me.lblBirth)
        Me.grpInfo0.Controls.Add(Me.txtDelayText)
        Me.grpInfo0.Controls.Add(Me.lblDelay)
        Me.grpInfo0.Controls.Add(Me.txtHomeText)
        Me.grpInfo0.Controls.Add(Me.lblHome)
        Me.grpInfo0.Controls.Add(Me.txtAttendText)
        Me.grpInfo0.Controls.Add(Me.lblAttend)
        Me.grpInfo0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo0.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo0.Name = "grpInfo0"
        Me.grpInfo0.Size = New System.Drawing.Size(584, 216)
        Me.grpInfo0.TabIndex = 0
        Me.grpInfo0.TabStop = False
        Me.grpInfo0.Text = "멘트 설정"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(488, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "*출입체크시 학생들에게 보여줄 멘트를 입력하세요."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayText
        '
        Me.txtPayText.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayText.Location = New System.Drawing.Point(112, 185)
        Me.txtPayText.MaxLength = 30
        Me.txtPayText.Name = "txtPayText"
        Me.txtPayText.Size = New System.Drawing.Size(392, 21)
        Me.txtPayText.TabIndex = 10
        Me.txtPayText.Text = ""
        '
        'lblPayment
        '
        Me.lblPayment.Location = New System.Drawing.Point(16, 184)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.Size = New System.Drawing.Size(88, 23)
        Me.lblPayment.TabIndex = 9
        Me.lblPayment.Text = "수강료 납부일:"
        Me.lblPayment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBirthText
        '
        Me.txtBirthText.BackColor = System.Drawing.SystemColors.Window
        Me.txtBirthText.Location = New System.Drawing.Point(112, 153)
        Me.txtBirthText.MaxLength = 30
        Me.txtBirthText.Name = "txtBirthText"
        Me.txtBirthText.Size = New System.Drawing.Size(392, 21)
        Me.txtBirthText.TabIndex = 8
        Me.txtBirthText.Text = ""
        '
        'lblBirth
        '
        Me.lblBirth.Location = New System.Drawing.Point(16, 152)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(88, 23)
        Me.lblBirth.TabIndex = 7
        Me.lblBirth.Text = "생일 메시지:"
        Me.lblBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDelayText
        '
        Me.txtDelayText.BackColor = System.Drawing.SystemColors.Window
        Me.txtDelayText.Location = New System.Drawing.Point(112, 89)
        Me.txtDelayText.MaxLength = 30
        Me.txtDelayText.Name = "txtDelayText"
        Me.txtDelayText.Size = New System.Drawing.Size(392, 21)
        Me.txtDelayText.TabIndex = 4
        Me.txtDelayText.Text = ""
        '
        'lblDelay
        '
        Me.lblDelay.Location = New System.Drawing.Point(16, 88)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.Size = New System.Drawing.Size(88, 23)
        Me.lblDelay.TabIndex = 3
        Me.lblDelay.Text = "지각 메시지:"
        Me.lblDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHomeText
        '
        Me.txtHomeText.BackColor = System.Drawing.SystemColors.Window
        Me.txtHomeText.Location = New System.Drawing.Point(112, 121)
        Me.txtHomeText.MaxLength = 30
        Me.txtHomeText.Name = "txtHomeText"
        Me.txtHomeText.Size = New System.Drawing.Size(392, 21)
        Me.txtHomeText.TabIndex = 6
        Me.txtHomeText.Text = ""
        '
        'lblHome
        '
        Me.lblHome.Location = New System.Drawing.Point(16, 120)
        Me.lblHome.Name = "lblHome"
        Me.lblHome.Size = New System.Drawing.Size(88, 23)
        Me.lblHome.TabIndex = 5
        Me.lblHome.Text = "귀가 메시지:"
        Me.lblHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAttendText
        '
        Me.txtAttendText.BackColor = System.Drawing.SystemColors.Window
        Me.txtAttendText.Location = New System.Drawing.Point(112, 57)
        Me.txtAttendText.MaxLength = 30
        Me.txtAttendText.Name = "txtAttendText"
        Me.txtAttendText.Size = New System.Drawing.Size(392, 21)
        Me.txtAttendText.TabIndex = 2
        Me.txtAttendText.Text = ""
        '
        'lblAttend
        '
        Me.lblAttend.Location = New System.Drawing.Point(16, 56)
        Me.lblAttend.Name = "lblAttend"
        Me.lblAttend.Size = New System.Drawing.Size(88, 23)
        Me.lblAttend.TabIndex = 1
        Me.lblAttend.Text = "등원 메시지:"
        Me.lblAttend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.grpInfo0_1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(600, 431)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "시간 설정"
        '
        'grpInfo0_1
        '
        Me.grpInfo0_1.Controls.Add(Me.chkIsAttnedWeekCheck)
        Me.grpInfo0_1.Controls.Add(Me.Label48)
        Me.grpInfo0_1.Controls.Add(Me.Label45)
        Me.grpInfo0_1.Controls.Add(Me.chkHomeRuleTimeCheck)
        Me.grpInfo0_1.Controls.Add(Me.cboHomeRuleTime)
        Me.grpInfo0_1.Controls.Add(Me.Label43)
        Me.grpInfo0_1.Controls.Add(Me.Label44)
        Me.grpInfo0_1.Controls.Add(Me.cboAttendRuleTime)
        Me.grpInfo0_1.Controls.Add(Me.chkAttendRuleTimeCheck)
        Me.grpInfo0_1.Controls.Add(Me.dtpTimeAfter)
        Me.grpInfo0_1.Controls.Add(Me.dtpTimeBefore)
        Me.grpInfo0_1.Controls.Add(Me.Label40)
        Me.grpInfo0_1.Controls.Add(Me.Label39)
        Me.grpInfo0_1.Controls.Add(Me.Label38)
        Me.grpInfo0_1.Controls.Add(Me.chkSmsTimeCheck)
        Me.grpInfo0_1.Controls.Add(Me.Label37)
        Me.grpInfo0_1.Controls.Add(Me.lblAlwaysSMS)
        Me.grpInfo0_1.Controls.Add(Me.Label1)
        Me.grpInfo0_1.Controls.Add(Me.chkAlwaysSMS)
        Me.grpInfo0_1.Controls.Add(Me.lblHomeTime)
        Me.grpInfo0_1.Controls.Add(Me.cboHomeTime)
        Me.grpInfo0_1.Controls.Add(Me.Label5)
        Me.grpInfo0_1.Controls.Add(Me.chkUncollectSMS)
        Me.grpInfo0_1.Controls.Add(Me.Label42)
        Me.grpInfo0_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo0_1.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo0_1.Name = "grpInfo0_1"
        Me.grpInfo0_1.Size = New System.Drawing.Size(584, 416)
        Me.grpInfo0_1.TabIndex = 0
        Me.grpInfo0_1.TabStop = False
        Me.grpInfo0_1.Text = "시간 설정"
        '
        'chkIsAttnedWeekCheck
        '
        Me.chkIsAttnedWeekCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsAttnedWeekCheck.Location = New System.Drawing.Point(112, 376)
        Me.chkIsAttnedWeekCheck.Name = "chkIsAttnedWeekCheck"
        Me.chkIsAttnedWeekCheck.Size = New System.Drawing.Size(448, 24)
        Me.chkIsAttnedWeekCheck.TabIndex = 29
        Me.chkIsAttnedWeekCheck.Text = "수업 일이 아니어도 횟수 차감(횟수제 수업만 적용)"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(16, 376)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(88, 23)
        Me.Label48.TabIndex = 28
        Me.Label48.Text = "횟수 차감:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(112, 336)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(456, 32)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "*설정된 시간이 정확하지 않을 경우 카드를 이용한 출석 체크가 전혀 되지 않을 수 있습니다."
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHomeRuleTimeCheck
        '
        Me.chkHomeRuleTimeCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHomeRuleTimeCheck.Location = New System.Drawing.Point(112, 303)
        Me.chkHomeRuleTimeCheck.Name = "chkHomeRuleTimeCheck"
        Me.chkHomeRuleTimeCheck.Size = New System.Drawing.Size(120, 24)
        Me.chkHomeRuleTimeCheck.TabIndex = 25
        Me.chkHomeRuleTimeCheck.Text = "귀가 시간 제한"
        '
        'cboHomeRuleTime
        '
        Me.cboHomeRuleTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHomeRuleTime.Enabled = False
        Me.cboHomeRuleTime.Items.AddRange(New Object() {"5분 이상", "10분 이상", "20분 이상", "30분 이상"})
        Me.cboHomeRuleTime.Location = New System.Drawing.Point(336, 305)
        Me.cboHomeRuleTime.Name = "cboHomeRuleTime"
        Me.cboHomeRuleTime.Size = New System.Drawing.Size(72, 20)
        Me.cboHomeRuleTime.TabIndex = 23
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(240, 304)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(320, 23)
        Me.Label43.TabIndex = 24
        Me.Label43.Text = "귀가 시간 보다                      늦게 체크시 작동 방지"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 272)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 23)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = "체크 차단:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAttendRuleTime
        '
        Me.cboAttendRuleTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAttendRuleTime.Enabled = False
        Me.cboAttendRuleTime.Items.AddRange(New Object() {"5분 이상", "10분 이상", "20분 이상", "30분 이상"})
        Me.cboAttendRuleTime.Location = New System.Drawing.Point(336, 273)
        Me.cboAttendRuleTime.Name = "cboAttendRuleTime"
        Me.cboAttendRuleTime.Size = New System.Drawing.Size(72, 20)
        Me.cboAttendRuleTime.TabIndex = 19
        '
        'chkAttendRuleTimeCheck
        '
        Me.chkAttendRuleTimeCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAttendRuleTimeCheck.Location = New System.Drawing.Point(112, 271)
        Me.chkAttendRuleTimeCheck.Name = "chkAttendRuleTimeCheck"
        Me.chkAttendRuleTimeCheck.Size = New System.Drawing.Size(120, 24)
        Me.chkAttendRuleTimeCheck.TabIndex = 17
        Me.chkAttendRuleTimeCheck.Text = "등원 시간 제한"
        '
        'dtpTimeAfter
        '
        Me.dtpTimeAfter.CustomFormat = "tt HH시"
        Me.dtpTimeAfter.Enabled = False
        Me.dtpTimeAfter.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTimeAfter.Location = New System.Drawing.Point(240, 233)
        Me.dtpTimeAfter.Name = "dtpTimeAfter"
        Me.dtpTimeAfter.ShowUpDown = True
        Me.dtpTimeAfter.Size = New System.Drawing.Size(104, 21)
        Me.dtpTimeAfter.TabIndex = 16
        '
        'dtpTimeBefore
        '
        Me.dtpTimeBefore.CustomFormat = "tt HH시"
        Me.dtpTimeBefore.Enabled = False
        Me.dtpTimeBefore.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTimeBefore.Location = New System.Drawing.Point(240, 201)
        Me.dtpTimeBefore.Name = "dtpTimeBefore"
        Me.dtpTimeBefore.ShowUpDown = True
        Me.dtpTimeBefore.Size = New System.Drawing.Size(104, 21)
        Me.dtpTimeBefore.TabIndex = 15
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(112, 88)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(456, 23)
        Me.Label40.TabIndex = 14
        Me.Label40.Text = "*장난 방지용으로 평균 수업 시간보다 길면 귀가 체크가 되지 않을 수 있습니다."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(352, 232)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(104, 23)
        Me.Label39.TabIndex = 11
        Me.Label39.Text = "시 이후 전송 차단"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(352, 200)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(104, 23)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "시 이전 전송 차단"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSmsTimeCheck
        '
        Me.chkSmsTimeCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSmsTimeCheck.Location = New System.Drawing.Point(112, 199)
        Me.chkSmsTimeCheck.Name = "chkSmsTimeCheck"
        Me.chkSmsTimeCheck.Size = New System.Drawing.Size(120, 24)
        Me.chkSmsTimeCheck.TabIndex = 7
        Me.chkSmsTimeCheck.Text = "SMS 전송 제한"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(16, 200)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 23)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = "SMS 차단:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlwaysSMS
        '
        Me.lblAlwaysSMS.Location = New System.Drawing.Point(16, 128)
        Me.lblAlwaysSMS.Name = "lblAlwaysSMS"
        Me.lblAlwaysSMS.Size = New System.Drawing.Size(88, 23)
        Me.lblAlwaysSMS.TabIndex = 4
        Me.lblAlwaysSMS.Text = "문자 전송:"
        Me.lblAlwaysSMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(488, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "*기준 시간 및 문자 전송 방법을 설정합니다."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAlwaysSMS
        '
        Me.chkAlwaysSMS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAlwaysSMS.Location = New System.Drawing.Point(112, 128)
        Me.chkAlwaysSMS.Name = "chkAlwaysSMS"
        Me.chkAlwaysSMS.Size = New System.Drawing.Size(392, 24)
        Me.chkAlwaysSMS.TabIndex = 5
        Me.chkAlwaysSMS.Text = "매번 출입 체크시 문자를 전송합니다.(하루 2건 이상 전송)"
        '
        'lblHomeTime
        '
        Me.lblHomeTime.Location = New System.Drawing.Point(16, 56)
        Me.lblHomeTime.Name = "lblHomeTime"
        Me.lblHomeTime.Size = New System.Drawing.Size(88, 23)
        Me.lblHomeTime.TabIndex = 1
        Me.lblHomeTime.Text = "귀가 시간:"
        Me.lblHomeTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboHomeTime
        '
        Me.cboHomeTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHomeTime.Items.AddRange(New Object() {"10분", "20분", "30분", "1시간", "2시간", "3시간"})
        Me.cboHomeTime.Location = New System.Drawing.Point(112, 57)
        Me.cboHomeTime.Name = "cboHomeTime"
        Me.cboHomeTime.Size = New System.Drawing.Size(72, 20)
        Me.cboHomeTime.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(192, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "이후 체크시 귀가로 판단"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUncollectSMS
        '
        Me.chkUncollectSMS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUncollectSMS.Location = New System.Drawing.Point(112, 160)
        Me.chkUncollectSMS.Name = "chkUncollectSMS"
        Me.chkUncollectSMS.Size = New System.Drawing.Size(392, 24)
        Me.chkUncollectSMS.TabIndex = 5
        Me.chkUncollectSMS.Text = "수강료 미납 학생 출입시 문자 전송 차단."
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(240, 272)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(320, 23)
        Me.Label42.TabIndex = 22
        Me.Label42.Text = "등원 시간 보다                      일찍 체크시 작동 방지"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.grpInfo2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(600, 431)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "스킨 변경"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.GroupBox6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(600, 431)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "효과음"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkIsEffectUncollect)
        Me.GroupBox6.Controls.Add(Me.chkIsEffect)
        Me.GroupBox6.Controls.Add(Me.pnlEffect)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(584, 416)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "효과음 설정"
        '
        'chkIsEffectUncollect
        '
        Me.chkIsEffectUncollect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsEffectUncollect.Location = New System.Drawing.Point(16, 336)
        Me.chkIsEffectUncollect.Name = "chkIsEffectUncollect"
        Me.chkIsEffectUncollect.Size = New System.Drawing.Size(232, 24)
        Me.chkIsEffectUncollect.TabIndex = 2
        Me.chkIsEffectUncollect.Text = "수강료 미납 학생 출입시 경고음 사용"
        '
        'chkIsEffect
        '
        Me.chkIsEffect.Checked = True
        Me.chkIsEffect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsEffect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsEffect.Location = New System.Drawing.Point(16, 24)
        Me.chkIsEffect.Name = "chkIsEffect"
        Me.chkIsEffect.Size = New System.Drawing.Size(248, 24)
        Me.chkIsEffect.TabIndex = 0
        Me.chkIsEffect.Text = "출입체크시 효과음 사용"
        '
        'pnlEffect
        '
        Me.pnlEffect.Controls.Add(Me.Label30)
        Me.pnlEffect.Controls.Add(Me.btnDupliCheckPlay)
        Me.pnlEffect.Controls.Add(Me.btnDupliCheckFind)
        Me.pnlEffect.Controls.Add(Me.txtDupliCheckFile)
        Me.pnlEffect.Controls.Add(Me.Label28)
        Me.pnlEffect.Controls.Add(Me.btnReCheckPlay)
        Me.pnlEffect.Controls.Add(Me.btnReCheckFind)
        Me.pnlEffect.Controls.Add(Me.txtReCheckFile)
        Me.pnlEffect.Controls.Add(Me.Label27)
        Me.pnlEffect.Controls.Add(Me.btnUnRegCardPlay)
        Me.pnlEffect.Controls.Add(Me.btnUnRegCardFind)
        Me.pnlEffect.Controls.Add(Me.txtUnRegCardFile)
        Me.pnlEffect.Controls.Add(Me.Label26)
        Me.pnlEffect.Controls.Add(Me.btnEarlyPlay)
        Me.pnlEffect.Controls.Add(Me.btnEarlyFind)
        Me.pnlEffect.Controls.Add(Me.btnDelayPlay)
        Me.pnlEffect.Controls.Add(Me.btnDelayFind)
        Me.pnlEffect.Controls.Add(Me.txtEarlyFile)
        Me.pnlEffect.Controls.Add(Me.txtDelayFile)
        Me.pnlEffect.Controls.Add(Me.Label24)
        Me.pnlEffect.Controls.Add(Me.Label25)
        Me.pnlEffect.Controls.Add(Me.btnHomePlay)
        Me.pnlEffect.Controls.Add(Me.btnHomeFind)
        Me.pnlEffect.Controls.Add(Me.btnAttendPlay)
        Me.pnlEffect.Controls.Add(Me.btnAttendFind)
        Me.pnlEffect.Controls.Add(Me.txtHomeFile)
        Me.pnlEffect.Controls.Add(Me.txtAttendFile)
        Me.pnlEffect.Controls.Add(Me.Label12)
        Me.pnlEffect.Controls.Add(Me.Label4)
        Me.pnlEffect.Location = New System.Drawing.Point(32, 48)
        Me.pnlEffect.Name = "pnlEffect"
        Me.pnlEffect.Size = New System.Drawing.Size(544, 288)
        Me.pnlEffect.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Orange
        Me.Label30.Location = New System.Drawing.Point(8, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(528, 23)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "* 등원 및 귀가 체크시의 효과음을 설정합니다."
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDupliCheckPlay
        '
        Me.btnDupliCheckPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDupliCheckPlay.Location = New System.Drawing.Point(472, 247)
        Me.btnDupliCheckPlay.Name = "btnDupliCheckPlay"
        Me.btnDupliCheckPlay.Size = New System.Drawing.Size(64, 24)
        Me.btnDupliCheckPlay.TabIndex = 28
        Me.btnDupliCheckPlay.Text = "▶ 듣기"
        '
        'btnDupliCheckFind
        '
        Me.btnDupliCheckFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDupliCheckFind.Location = New System.Drawing.Point(376, 247)
        Me.btnDupliCheckFind.Name = "btnDupliCheckFind"
        Me.btnDupliCheckFind.Size = New System.Drawing.Size(88, 24)
        Me.btnDupliCheckFind.TabIndex = 27
        Me.btnDupliCheckFind.Text = "찾기"
        '
        'txtDupliCheckFile
        '
        Me.txtDupliCheckFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDupliCheckFile.Location = New System.Drawing.Point(96, 249)
        Me.txtDupliCheckFile.MaxLength = 4
        Me.txtDupliCheckFile.Name = "txtDupliCheckFile"
        Me.txtDupliCheckFile.Size = New System.Drawing.Size(272, 21)
        Me.txtDupliCheckFile.TabIndex = 26
        Me.txtDupliCheckFile.Text = ""
        Me.txtDupliCheckFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 248)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 23)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "중복체크:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReCheckPlay
        '
        Me.btnReCheckPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReCheckPlay.Location = New System.Drawing.Point(472, 215)
        Me.btnReCheckPlay.Name = "btnReCheckPlay"
        Me.btnReCheckPlay.Size = New System.Drawing.Size(64, 24)
        Me.btnReCheckPlay.TabIndex = 24
        Me.btnReCheckPlay.Text = "▶ 듣기"
        '
        'btnReCheckFind
        '
        Me.btnReCheckFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReCheckFind.Location = New System.Drawing.Point(376, 215)
        Me.btnReCheckFind.Name = "btnReCheckFind"
        Me.btnReCheckFind.Size = New System.Drawing.Size(88, 24)
        Me.btnReCheckFind.TabIndex = 23
        Me.btnReCheckFind.Text = "찾기"
        '
        'txtReCheckFile
        '
        Me.txtReCheckFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtReCheckFile.Location = New System.Drawing.Point(96, 217)
        Me.txtReCheckFile.MaxLength = 4
        Me.txtReCheckFile.Name = "txtReCheckFile"
        Me.txtReCheckFile.Size = New System.Drawing.Size(272, 21)
        Me.txtReCheckFile.TabIndex = 22
        Me.txtReCheckFile.Text = ""
        Me.txtReCheckFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 216)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 23)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "입력확인:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnRegCardPlay
        '
        Me.btnUnRegCardPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUnRegCardPlay.Location = New System.Drawing.Point(472, 183)
        Me.btnUnRegCardPlay.Name = "btnUnRegCardPlay"
        Me.btnUnRegCardPlay.Size = New System.Drawing.Size(64, 24)
        Me.btnUnRegCardPlay.TabIndex = 20
        Me.btnUnRegCardPlay.Text = "▶ 듣기"
        '
        'btnUnRegCardFind
        '
        Me.btnUnRegCardFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUnRegCardFind.Location = New System.Drawing.Point(376, 183)
        Me.btnUnRegCardFind.Name = "btnUnRegCardFind"
        Me.btnUnRegCardFind.Size = New System.Drawing.Size(88, 24)
        Me.btnUnRegCardFind.TabIndex = 19
        Me.btnUnRegCardFind.Text = "찾기"
        '
        'txtUnRegCardFile
        '
        Me.txtUnRegCardFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUnRegCardFile.Location = New System.Drawing.Point(96, 185)
        Me.txtUnRegCardFile.MaxLength = 4
        Me.txtUnRegCardFile.Name = "txtUnRegCardFile"
        Me.txtUnRegCardFile.Size = New System.Drawing.Size(272, 21)
        Me.txtUnRegCardFile.TabIndex = 18
        Me.txtUnRegCardFile.Text = ""
        Me.txtUnRegCardFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 184)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 23)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "미등록카드:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEarlyPlay
        '
        Me.btnEarlyPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEarlyPlay.Location = New System.Drawing.Point(472, 135)
        Me.btnEarlyPlay.Name = "btnEarlyPlay"
        Me.btnEarlyPlay.Size = New System.Drawing.Size(64, 24)
        Me.btnEarlyPlay.TabIndex = 16
        Me.btnEarlyPlay.Text = "▶ 듣기"
        '
        'btnEarlyFind
        '
        Me.btnEarlyFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEarlyFind.Location = New System.Drawing.Point(376, 135)
        Me.btnEarlyFind.Name = "btnEarlyFind"
        Me.btnEarlyFind.Size = New System.Drawing.Size(88, 24)
        Me.btnEarlyFind.TabIndex = 15
        Me.btnEarlyFind.Text = "찾기"
        '
        'btnDelayPlay
        '
        Me.btnDelayPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelayPlay.Location = New System.Drawing.Point(472, 71)
        Me.btnDelayPlay.Name = "btnDelayPlay"
        Me.btnDelayPlay.Size = New System.Drawing.Size(64, 24)
        Me.btnDelayPlay.TabIndex = 8
        Me.btnDelayPlay.Text = "▶ 듣기"
        '
        'btnDelayFind
        '
        Me.btnDelayFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelayFind.Location = New System.Drawing.Point(376, 71)
        Me.btnDelayFind.Name = "btnDelayFind"
        Me.btnDelayFind.Size = New System.Drawing.Size(88, 24)
        Me.btnDelayFind.TabIndex = 7
        Me.btnDelayFind.Text = "찾기"
        '
        'txtEarlyFile
        '
        Me.txtEarlyFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEarlyFile.Location = New System.Drawing.Point(96, 137)
        Me.txtEarlyFile.MaxLength = 4
        Me.txtEarlyFile.Name = "txtEarlyFile"
        Me.txtEarlyFile.Size = New System.Drawing.Size(272, 21)
        Me.txtEarlyFile.TabIndex = 14
        Me.txtEarlyFile.Text = ""
        Me.txtEarlyFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDelayFile
        '
        Me.txtDelayFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDelayFile.Location = New System.Drawing.Point(96, 73)
        Me.txtDelayFile.MaxLength = 4
        Me.txtDelayFile.Name = "txtDelayFile"
        Me.txtDelayFile.Size = New System.Drawing.Size(272, 21)
        Me.txtDelayFile.TabIndex = 6
        Me.txtDelayFile.Text = ""
        Me.txtDelayFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 136)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 23)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "조퇴시:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 23)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "지각시:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnHomePlay
        '
        Me.btnHomePlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHomePlay.Location = New System.Drawing.Point(472, 103)
        Me.btnHomePlay.Name = "btnHomePlay"
        Me.btnHomePlay.Size = New System.Drawing.Size(64, 24)
        Me.btnHomePlay.TabIndex = 12
        Me.btnHomePlay.Text = "▶ 듣기"
        '
        'btnHomeFind
        '
        Me.btnHomeFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHomeFind.Location = New System.Drawing.Point(376, 103)
        Me.btnHomeFind.Name = "btnHomeFind"
        Me.btnHomeFind.Size = New System.Drawing.Size(88, 24)
        Me.btnHomeFind.TabIndex = 11
        Me.btnHomeFind.Text = "찾기"
        '
        'btnAttendPlay
        '
        Me.btnAttendPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAttendPlay.Location = New System.Drawing.Point(472, 39)
        Me.btnAttendPlay.Name = "btnAttendPlay"
        Me.btnAttendPlay.Size = New System.Drawing.Size(64, 24)
        Me.btnAttendPlay.TabIndex = 4
        Me.btnAttendPlay.Text = "▶ 듣기"
        '
        'btnAttendFind
        '
        Me.btnAttendFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAttendFind.Location = New System.Drawing.Point(376, 39)
        Me.btnAttendFind.Name = "btnAttendFind"
        Me.btnAttendFind.Size = New System.Drawing.Size(88, 24)
        Me.btnAttendFind.TabIndex = 3
        Me.btnAttendFind.Text = "찾기"
        '
        'txtHomeFile
        '
        Me.txtHomeFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHomeFile.Location = New System.Drawing.Point(96, 105)
        Me.txtHomeFile.MaxLength = 4
        Me.txtHomeFile.Name = "txtHomeFile"
        Me.txtHomeFile.Size = New System.Drawing.Size(272, 21)
        Me.txtHomeFile.TabIndex = 10
        Me.txtHomeFile.Text = ""
        Me.txtHomeFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAttendFile
        '
        Me.txtAttendFile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAttendFile.Location = New System.Drawing.Point(96, 41)
        Me.txtAttendFile.MaxLength = 4
        Me.txtAttendFile.Name = "txtAttendFile"
        Me.txtAttendFile.Size = New System.Drawing.Size(272, 21)
        Me.txtAttendFile.TabIndex = 2
        Me.txtAttendFile.Text = ""
        Me.txtAttendFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 23)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "귀가시:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "등원시:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(600, 431)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "기타 설정"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkAbsolutePosition)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.chkAlertWindowStatus)
        Me.GroupBox3.Controls.Add(Me.chkAutoLogin)
        Me.GroupBox3.Controls.Add(Me.chkAutoStart)
        Me.GroupBox3.Controls.Add(Me.lblCheckPWD)
        Me.GroupBox3.Controls.Add(Me.chkCheckPWD)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(8, 272)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(584, 152)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "기타 설정"
        '
        'chkAbsolutePosition
        '
        Me.chkAbsolutePosition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAbsolutePosition.Location = New System.Drawing.Point(104, 120)
        Me.chkAbsolutePosition.Name = "chkAbsolutePosition"
        Me.chkAbsolutePosition.Size = New System.Drawing.Size(392, 24)
        Me.chkAbsolutePosition.TabIndex = 8
        Me.chkAbsolutePosition.Text = "화면을 이동할 수 없도록 위치를 고정합니다."
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(16, 120)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(88, 23)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "위치 고정:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 56)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 23)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "미납 표시:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(16, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 23)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "시작 설정:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAlertWindowStatus
        '
        Me.chkAlertWindowStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAlertWindowStatus.Location = New System.Drawing.Point(104, 55)
        Me.chkAlertWindowStatus.Name = "chkAlertWindowStatus"
        Me.chkAlertWindowStatus.Size = New System.Drawing.Size(288, 24)
        Me.chkAlertWindowStatus.TabIndex = 4
        Me.chkAlertWindowStatus.Text = "알림창에 수강생 등록 상태 표시(정상, 미납 표시)"
        '
        'chkAutoLogin
        '
        Me.chkAutoLogin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoLogin.Location = New System.Drawing.Point(272, 23)
        Me.chkAutoLogin.Name = "chkAutoLogin"
        Me.chkAutoLogin.Size = New System.Drawing.Size(192, 24)
        Me.chkAutoLogin.TabIndex = 1
        Me.chkAutoLogin.Text = "출입매니져 시작시 자동 로그인"
        '
        'chkAutoStart
        '
        Me.chkAutoStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoStart.Location = New System.Drawing.Point(104, 23)
        Me.chkAutoStart.Name = "chkAutoStart"
        Me.chkAutoStart.Size = New System.Drawing.Size(160, 24)
        Me.chkAutoStart.TabIndex = 0
        Me.chkAutoStart.Text = "윈도우 시작시 자동 실행"
        '
        'lblCheckPWD
        '
        Me.lblCheckPWD.Location = New System.Drawing.Point(16, 88)
        Me.lblCheckPWD.Name = "lblCheckPWD"
        Me.lblCheckPWD.Size = New System.Drawing.Size(88, 23)
        Me.lblCheckPWD.TabIndex = 1
        Me.lblCheckPWD.Text = "장난 방지:"
        Me.lblCheckPWD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCheckPWD
        '
        Me.chkCheckPWD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCheckPWD.Location = New System.Drawing.Point(104, 87)
        Me.chkCheckPWD.Name = "chkCheckPWD"
        Me.chkCheckPWD.Size = New System.Drawing.Size(392, 24)
        Me.chkCheckPWD.TabIndex = 2
        Me.chkCheckPWD.Text = "모든 버튼 실행시에 비밀번호 확인합니다."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkKeyboardPointTF)
        Me.GroupBox2.Controls.Add(Me.chkIsSubjectDay)
        Me.GroupBox2.Controls.Add(Me.chkIsReservePoint)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.txtPointEarly)
        Me.GroupBox2.Controls.Add(Me.txtPointDelay)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtPointHome)
        Me.GroupBox2.Controls.Add(Me.txtPointAttend)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(584, 160)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "포인트 설정"
        '
        'chkIsSubjectDay
        '
        Me.chkIsSubjectDay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsSubjectDay.Location = New System.Drawing.Point(104, 120)
        Me.chkIsSubjectDay.Name = "chkIsSubjectDay"
        Me.chkIsSubjectDay.Size = New System.Drawing.Size(232, 24)
        Me.chkIsSubjectDay.TabIndex = 14
        Me.chkIsSubjectDay.Text = "수업일이 아닐 경우 포인트 적립 안됨"
        '
        'chkIsReservePoint
        '
        Me.chkIsReservePoint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsReservePoint.Location = New System.Drawing.Point(104, 88)
        Me.chkIsReservePoint.Name = "chkIsReservePoint"
        Me.chkIsReservePoint.Size = New System.Drawing.Size(232, 24)
        Me.chkIsReservePoint.TabIndex = 13
        Me.chkIsReservePoint.Text = "수동 출입시 포인트 적립 안됨"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(440, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 23)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "포인트"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(440, 24)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 23)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "포인트"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPointEarly
        '
        Me.txtPointEarly.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPointEarly.Location = New System.Drawing.Point(360, 57)
        Me.txtPointEarly.MaxLength = 4
        Me.txtPointEarly.Name = "txtPointEarly"
        Me.txtPointEarly.Size = New System.Drawing.Size(72, 21)
        Me.txtPointEarly.TabIndex = 11
        Me.txtPointEarly.Text = ""
        Me.txtPointEarly.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPointDelay
        '
        Me.txtPointDelay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPointDelay.Location = New System.Drawing.Point(360, 25)
        Me.txtPointDelay.MaxLength = 4
        Me.txtPointDelay.Name = "txtPointDelay"
        Me.txtPointDelay.Size = New System.Drawing.Size(72, 21)
        Me.txtPointDelay.TabIndex = 8
        Me.txtPointDelay.Text = ""
        Me.txtPointDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(272, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 23)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "조퇴 적립:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(272, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 23)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "지각 적립:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(184, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 23)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "포인트"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(184, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 23)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "포인트"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPointHome
        '
        Me.txtPointHome.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPointHome.Location = New System.Drawing.Point(104, 57)
        Me.txtPointHome.MaxLength = 4
        Me.txtPointHome.Name = "txtPointHome"
        Me.txtPointHome.Size = New System.Drawing.Size(72, 21)
        Me.txtPointHome.TabIndex = 5
        Me.txtPointHome.Text = ""
        Me.txtPointHome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPointAttend
        '
        Me.txtPointAttend.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPointAttend.Location = New System.Drawing.Point(104, 25)
        Me.txtPointAttend.MaxLength = 4
        Me.txtPointAttend.Name = "txtPointAttend"
        Me.txtPointAttend.Size = New System.Drawing.Size(72, 21)
        Me.txtPointAttend.TabIndex = 2
        Me.txtPointAttend.Text = ""
        Me.txtPointAttend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "귀가 적립:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "등원 적립:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblCIDHelp2)
        Me.GroupBox4.Controls.Add(Me.chkCID)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtCIDIP)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(584, 88)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "실시간 알림"
        '
        'lblCIDHelp2
        '
        Me.lblCIDHelp2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCIDHelp2.Location = New System.Drawing.Point(16, 24)
        Me.lblCIDHelp2.Name = "lblCIDHelp2"
        Me.lblCIDHelp2.Size = New System.Drawing.Size(472, 23)
        Me.lblCIDHelp2.TabIndex = 11
        Me.lblCIDHelp2.Text = "*elvetia CID 매니져가 실행된 컴퓨터의 IP주소를 입력하세요."
        Me.lblCIDHelp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCID
        '
        Me.chkCID.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCID.Location = New System.Drawing.Point(16, 55)
        Me.chkCID.Name = "chkCID"
        Me.chkCID.Size = New System.Drawing.Size(120, 24)
        Me.chkCID.TabIndex = 0
        Me.chkCID.Text = "실시간 알림 사용"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(144, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 23)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "CID IP:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCIDIP
        '
        Me.txtCIDIP.Enabled = False
        Me.txtCIDIP.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCIDIP.Location = New System.Drawing.Point(224, 57)
        Me.txtCIDIP.MaxLength = 15
        Me.txtCIDIP.Name = "txtCIDIP"
        Me.txtCIDIP.Size = New System.Drawing.Size(120, 21)
        Me.txtCIDIP.TabIndex = 2
        Me.txtCIDIP.Text = "127.0.0.1"
        Me.txtCIDIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'imgSmsType
        '
        Me.imgSmsType.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgSmsType.ImageSize = New System.Drawing.Size(28, 28)
        Me.imgSmsType.ImageStream = CType(resources.GetObject("imgSmsType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSmsType.TransparentColor = System.Drawing.Color.Transparent
        '
        'FontDialog
        '
        Me.FontDialog.ShowColor = True
        Me.FontDialog.ShowEffects = False
        '
        'WaveOpen
        '
        Me.WaveOpen.Filter = "Wave Files(*.wav)|*.wav"
        Me.WaveOpen.Title = "Wave 열기"
        '
        'chkKeyboardPointTF
        '
        Me.chkKeyboardPointTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkKeyboardPointTF.Location = New System.Drawing.Point(344, 88)
        Me.chkKeyboardPointTF.Name = "chkKeyboardPointTF"
        Me.chkKeyboardPointTF.Size = New System.Drawing.Size(232, 24)
        Me.chkKeyboardPointTF.TabIndex = 15
        Me.chkKeyboardPointTF.Text = "키보드 출입시 포인트 적립 안됨"
        '
        'frmConfig
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(626, 504)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "환경설정"
        Me.grpInfo1.ResumeLayout(False)
        Me.pnFinger.ResumeLayout(False)
        CType(Me.nudFingerSecurityLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRederType1.ResumeLayout(False)
        Me.pnlRederType2.ResumeLayout(False)
        Me.pnlRederType3.ResumeLayout(False)
        Me.grpInfo2.ResumeLayout(False)
        Me.pnlPreviewSkin.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpInfo0_2.ResumeLayout(False)
        Me.grpInfo0.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.grpInfo0_1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.pnlEffect.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
