Partial Class frmRegister
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRegister))
        Me.pnlStep = New System.Windows.Forms.Panel
        Me.lblStepCompanyInfo = New System.Windows.Forms.Label
        Me.lblStepService = New System.Windows.Forms.Label
        Me.lblStepOption = New System.Windows.Forms.Label
        Me.lblStepCmsAgree = New System.Windows.Forms.Label
        Me.lblStepComplete = New System.Windows.Forms.Label
        Me.lblStepPriceInfo = New System.Windows.Forms.Label
        Me.lblStepAcaInfo = New System.Windows.Forms.Label
        Me.lblStepUserInfo = New System.Windows.Forms.Label
        Me.lblStepAgree = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblAgreement = New System.Windows.Forms.Label
        Me.txtAgreement = New System.Windows.Forms.TextBox
        Me.chkAgreement = New System.Windows.Forms.CheckBox
        Me.lblMent1 = New System.Windows.Forms.Label
        Me.lblMent2 = New System.Windows.Forms.Label
        Me.lblMent3 = New System.Windows.Forms.Label
        Me.pnlStepUserInfo = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chkDupProfile = New System.Windows.Forms.CheckBox
        Me.txtPayMobile3 = New System.Windows.Forms.TextBox
        Me.cboPayMobile1 = New System.Windows.Forms.ComboBox
        Me.txtPayMobile2 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtPayEmail = New System.Windows.Forms.TextBox
        Me.txtPayName = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.grpInfo1 = New System.Windows.Forms.GroupBox
        Me.btnRealName = New System.Windows.Forms.Button
        Me.btnMobileAuth = New System.Windows.Forms.Button
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.lblMobile = New System.Windows.Forms.Label
        Me.btnDuplicate = New System.Windows.Forms.Button
        Me.txtRePwd = New System.Windows.Forms.TextBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.txtPwd = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtJumin = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblMail = New System.Windows.Forms.Label
        Me.lblPwd = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.lblJumin = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.txthomepage = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.txtTel3 = New System.Windows.Forms.TextBox
        Me.cboTel1 = New System.Windows.Forms.ComboBox
        Me.pnlStepAcaInfo = New System.Windows.Forms.Panel
        Me.grpInfo2 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPDName = New System.Windows.Forms.TextBox
        Me.btnResellerCofirm = New System.Windows.Forms.Button
        Me.txtResellerID = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboAcaDiv = New System.Windows.Forms.ComboBox
        Me.lblAcaDiv = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.txtFax2 = New System.Windows.Forms.TextBox
        Me.txtFax3 = New System.Windows.Forms.TextBox
        Me.cboFax1 = New System.Windows.Forms.ComboBox
        Me.txtAcademyName = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.btnSearchZip = New System.Windows.Forms.Button
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblacademy_name = New System.Windows.Forms.Label
        Me.txtBusiness3 = New System.Windows.Forms.TextBox
        Me.txtBusiness2 = New System.Windows.Forms.TextBox
        Me.txtBusiness1 = New System.Windows.Forms.TextBox
        Me.lblBusiness = New System.Windows.Forms.Label
        Me.pnlStepPriceInfo = New System.Windows.Forms.Panel
        Me.grpInfo4 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.rdoBankPublic = New System.Windows.Forms.RadioButton
        Me.rdoBankPrivate = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAutoNumber = New System.Windows.Forms.TextBox
        Me.txtAutoName = New System.Windows.Forms.TextBox
        Me.txtAutoAcount = New System.Windows.Forms.TextBox
        Me.cboAutoBank = New System.Windows.Forms.ComboBox
        Me.lblBank = New System.Windows.Forms.Label
        Me.lblAcount = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpInfo3 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboFeeDiv = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtTotalPrice = New System.Windows.Forms.TextBox
        Me.txtBaseSmsPrice = New System.Windows.Forms.TextBox
        Me.cboBaseSmsDiv = New System.Windows.Forms.ComboBox
        Me.lblPayDiv = New System.Windows.Forms.Label
        Me.lblChargeSms = New System.Windows.Forms.Label
        Me.txtBasePrice = New System.Windows.Forms.TextBox
        Me.lblPrice = New System.Windows.Forms.Label
        Me.pnlStepComplete = New System.Windows.Forms.Panel
        Me.grpInfo4_2 = New System.Windows.Forms.GroupBox
        Me.lblEnd5 = New System.Windows.Forms.Label
        Me.lblArrow5 = New System.Windows.Forms.Label
        Me.lblEnd4 = New System.Windows.Forms.Label
        Me.lblArrow4 = New System.Windows.Forms.Label
        Me.lblEnd3 = New System.Windows.Forms.Label
        Me.lblArrow3 = New System.Windows.Forms.Label
        Me.lblEnd2 = New System.Windows.Forms.Label
        Me.lblArrow6 = New System.Windows.Forms.Label
        Me.lblArrow1 = New System.Windows.Forms.Label
        Me.lblEnd6 = New System.Windows.Forms.Label
        Me.lblEnd1 = New System.Windows.Forms.Label
        Me.lblArrow2 = New System.Windows.Forms.Label
        Me.grpInfo4_1 = New System.Windows.Forms.GroupBox
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.lblWorking = New System.Windows.Forms.Label
        Me.pnlStepCmsAgree = New System.Windows.Forms.Panel
        Me.txtCmsAgreement2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkCMSAgreement = New System.Windows.Forms.CheckBox
        Me.txtCmsAgreement = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.pnlStepOption = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlBuyCID = New System.Windows.Forms.Panel
        Me.txtCardCasePrice = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkIsCardCase = New System.Windows.Forms.CheckBox
        Me.chkIsCid = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboCIDNum = New System.Windows.Forms.ComboBox
        Me.txtCIDPrice = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.pnlBuyRF = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtReaderPrice = New System.Windows.Forms.TextBox
        Me.txtFingerPrice = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboFingerNum = New System.Windows.Forms.ComboBox
        Me.chkIsFinger = New System.Windows.Forms.CheckBox
        Me.chkIsRFreader = New System.Windows.Forms.CheckBox
        Me.chkIsRFcard = New System.Windows.Forms.CheckBox
        Me.chkAcaDesign = New System.Windows.Forms.CheckBox
        Me.cboCardNum = New System.Windows.Forms.ComboBox
        Me.txtCardPrice = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtAllPrice = New System.Windows.Forms.TextBox
        Me.pnlStepService = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.chkAdminEventMailTF = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkAdminSmsReport = New System.Windows.Forms.CheckBox
        Me.lblVelsazanetHP = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.chkVelsazanet = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.chkIsEmailBill = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.chkAdminReport = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.btnCouponAuth = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCompanyCondition = New System.Windows.Forms.TextBox
        Me.txtCompanyItem = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.pnlStepCompanyInfo = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtSalesMessage = New System.Windows.Forms.Label
        Me.btnCheckSalesCode = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtSalesCode = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtCompanyAddress = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.txtCompanyTitle = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.pnlStepAgree = New System.Windows.Forms.Panel
        Me.pnlStep.SuspendLayout()
        Me.pnlStepUserInfo.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.grpInfo1.SuspendLayout()
        Me.pnlStepAcaInfo.SuspendLayout()
        Me.grpInfo2.SuspendLayout()
        Me.pnlStepPriceInfo.SuspendLayout()
        Me.grpInfo4.SuspendLayout()
        Me.grpInfo3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlStepComplete.SuspendLayout()
        Me.grpInfo4_2.SuspendLayout()
        Me.grpInfo4_1.SuspendLayout()
        Me.pnlStepCmsAgree.SuspendLayout()
        Me.pnlStepOption.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlBuyCID.SuspendLayout()
        Me.pnlBuyRF.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnlStepService.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pnlStepCompanyInfo.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlStepAgree.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlStep
        '
        Me.pnlStep.BackColor = System.Drawing.Color.White
        Me.pnlStep.BackgroundImage = CType(resources.GetObject("pnlStep.BackgroundImage"), System.Drawing.Image)
        Me.pnlStep.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlStep.Controls.Add(Me.lblStepCompanyInfo)
        Me.pnlStep.Controls.Add(Me.lblStepService)
        Me.pnlStep.Controls.Add(Me.lblStepOption)
        Me.pnlStep.Controls.Add(Me.lblStepCmsAgree)
        Me.pnlStep.Controls.Add(Me.lblStepComplete)
        Me.pnlStep.Controls.Add(Me.lblStepPriceInfo)
        Me.pnlStep.Controls.Add(Me.lblStepAcaInfo)
        Me.pnlStep.Controls.Add(Me.lblStepUserInfo)
        Me.pnlStep.Controls.Add(Me.lblStepAgree)
        Me.pnlStep.Location = New System.Drawing.Point(8, 8)
        Me.pnlStep.Name = "pnlStep"
        Me.pnlStep.Size = New System.Drawing.Size(184, 360)
        Me.pnlStep.TabIndex = 2
        '
        'lblStepCompanyInfo
        '
        Me.lblStepCompanyInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblStepCompanyInfo.Location = New System.Drawing.Point(16, 144)
        Me.lblStepCompanyInfo.Name = "lblStepCompanyInfo"
        Me.lblStepCompanyInfo.Size = New System.Drawing.Size(128, 23)
        Me.lblStepCompanyInfo.TabIndex = 9
        Me.lblStepCompanyInfo.Text = "5 사업자 정보 입력"
        Me.lblStepCompanyInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepService
        '
        Me.lblStepService.BackColor = System.Drawing.Color.Transparent
        Me.lblStepService.Location = New System.Drawing.Point(16, 240)
        Me.lblStepService.Name = "lblStepService"
        Me.lblStepService.Size = New System.Drawing.Size(128, 23)
        Me.lblStepService.TabIndex = 8
        Me.lblStepService.Text = "8 부가서비스 설정"
        Me.lblStepService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepOption
        '
        Me.lblStepOption.BackColor = System.Drawing.Color.Transparent
        Me.lblStepOption.Location = New System.Drawing.Point(16, 208)
        Me.lblStepOption.Name = "lblStepOption"
        Me.lblStepOption.Size = New System.Drawing.Size(128, 23)
        Me.lblStepOption.TabIndex = 7
        Me.lblStepOption.Text = "7 부가 장비 신청"
        Me.lblStepOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepCmsAgree
        '
        Me.lblStepCmsAgree.BackColor = System.Drawing.Color.Transparent
        Me.lblStepCmsAgree.Location = New System.Drawing.Point(16, 48)
        Me.lblStepCmsAgree.Name = "lblStepCmsAgree"
        Me.lblStepCmsAgree.Size = New System.Drawing.Size(128, 23)
        Me.lblStepCmsAgree.TabIndex = 5
        Me.lblStepCmsAgree.Text = "2 CMS 출금이체 약관"
        Me.lblStepCmsAgree.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepComplete
        '
        Me.lblStepComplete.BackColor = System.Drawing.Color.Transparent
        Me.lblStepComplete.Location = New System.Drawing.Point(16, 272)
        Me.lblStepComplete.Name = "lblStepComplete"
        Me.lblStepComplete.Size = New System.Drawing.Size(128, 23)
        Me.lblStepComplete.TabIndex = 4
        Me.lblStepComplete.Text = "9 완료"
        Me.lblStepComplete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepPriceInfo
        '
        Me.lblStepPriceInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblStepPriceInfo.Location = New System.Drawing.Point(16, 176)
        Me.lblStepPriceInfo.Name = "lblStepPriceInfo"
        Me.lblStepPriceInfo.Size = New System.Drawing.Size(128, 23)
        Me.lblStepPriceInfo.TabIndex = 3
        Me.lblStepPriceInfo.Text = "6 납부 정보 입력"
        Me.lblStepPriceInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepAcaInfo
        '
        Me.lblStepAcaInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblStepAcaInfo.Location = New System.Drawing.Point(16, 80)
        Me.lblStepAcaInfo.Name = "lblStepAcaInfo"
        Me.lblStepAcaInfo.Size = New System.Drawing.Size(128, 23)
        Me.lblStepAcaInfo.TabIndex = 2
        Me.lblStepAcaInfo.Text = "3 학원 정보 입력"
        Me.lblStepAcaInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepUserInfo
        '
        Me.lblStepUserInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblStepUserInfo.Location = New System.Drawing.Point(16, 112)
        Me.lblStepUserInfo.Name = "lblStepUserInfo"
        Me.lblStepUserInfo.Size = New System.Drawing.Size(128, 23)
        Me.lblStepUserInfo.TabIndex = 1
        Me.lblStepUserInfo.Text = "4 계약자 정보 입력"
        Me.lblStepUserInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStepAgree
        '
        Me.lblStepAgree.BackColor = System.Drawing.Color.Transparent
        Me.lblStepAgree.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStepAgree.ForeColor = System.Drawing.Color.Red
        Me.lblStepAgree.Location = New System.Drawing.Point(16, 16)
        Me.lblStepAgree.Name = "lblStepAgree"
        Me.lblStepAgree.Size = New System.Drawing.Size(144, 23)
        Me.lblStepAgree.TabIndex = 0
        Me.lblStepAgree.Text = "1 에듀그램 이용자 약관"
        Me.lblStepAgree.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrev
        '
        Me.btnPrev.Enabled = False
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrev.Location = New System.Drawing.Point(360, 376)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(88, 24)
        Me.btnPrev.TabIndex = 37
        Me.btnPrev.Text = "< 이전"
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(456, 376)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(88, 24)
        Me.btnNext.TabIndex = 36
        Me.btnNext.Text = "다음 >"
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(552, 376)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 38
        Me.btnCancel.Text = "창 닫기"
        '
        'lblAgreement
        '
        Me.lblAgreement.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblAgreement.Location = New System.Drawing.Point(0, 0)
        Me.lblAgreement.Name = "lblAgreement"
        Me.lblAgreement.Size = New System.Drawing.Size(136, 24)
        Me.lblAgreement.TabIndex = 39
        Me.lblAgreement.Text = "에듀그램 이용자 약관"
        Me.lblAgreement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAgreement
        '
        Me.txtAgreement.BackColor = System.Drawing.SystemColors.Info
        Me.txtAgreement.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAgreement.ForeColor = System.Drawing.Color.Black
        Me.txtAgreement.Location = New System.Drawing.Point(0, 88)
        Me.txtAgreement.Multiline = True
        Me.txtAgreement.Name = "txtAgreement"
        Me.txtAgreement.ReadOnly = True
        Me.txtAgreement.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAgreement.Size = New System.Drawing.Size(440, 240)
        Me.txtAgreement.TabIndex = 40
        Me.txtAgreement.Text = ""
        '
        'chkAgreement
        '
        Me.chkAgreement.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAgreement.Location = New System.Drawing.Point(0, 336)
        Me.chkAgreement.Name = "chkAgreement"
        Me.chkAgreement.Size = New System.Drawing.Size(416, 24)
        Me.chkAgreement.TabIndex = 41
        Me.chkAgreement.Text = "위의 이용자 약관에 동의합니다."
        '
        'lblMent1
        '
        Me.lblMent1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMent1.Location = New System.Drawing.Point(0, 24)
        Me.lblMent1.Name = "lblMent1"
        Me.lblMent1.Size = New System.Drawing.Size(440, 23)
        Me.lblMent1.TabIndex = 42
        Me.lblMent1.Text = "안녕하세요? 유비쿼터스 학원 관리 솔루션 에듀그램입니다. "
        '
        'lblMent2
        '
        Me.lblMent2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMent2.Location = New System.Drawing.Point(0, 40)
        Me.lblMent2.Name = "lblMent2"
        Me.lblMent2.Size = New System.Drawing.Size(440, 24)
        Me.lblMent2.TabIndex = 43
        Me.lblMent2.Text = "항상 새로운 서비스를 위해 노력하고 있는 에듀그램 회원으로 가입하시면"
        '
        'lblMent3
        '
        Me.lblMent3.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblMent3.Location = New System.Drawing.Point(0, 56)
        Me.lblMent3.Name = "lblMent3"
        Me.lblMent3.Size = New System.Drawing.Size(440, 23)
        Me.lblMent3.TabIndex = 44
        Me.lblMent3.Text = "에듀그램이 제공하는 다양한 서비스를 받으실 수 있습니다."
        '
        'pnlStepUserInfo
        '
        Me.pnlStepUserInfo.Controls.Add(Me.GroupBox7)
        Me.pnlStepUserInfo.Controls.Add(Me.grpInfo1)
        Me.pnlStepUserInfo.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepUserInfo.Name = "pnlStepUserInfo"
        Me.pnlStepUserInfo.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepUserInfo.TabIndex = 45
        Me.pnlStepUserInfo.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkDupProfile)
        Me.GroupBox7.Controls.Add(Me.txtPayMobile3)
        Me.GroupBox7.Controls.Add(Me.cboPayMobile1)
        Me.GroupBox7.Controls.Add(Me.txtPayMobile2)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.txtPayEmail)
        Me.GroupBox7.Controls.Add(Me.txtPayName)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Location = New System.Drawing.Point(0, 232)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(440, 128)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "요금 납부 책임자"
        '
        'chkDupProfile
        '
        Me.chkDupProfile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDupProfile.Location = New System.Drawing.Point(264, 23)
        Me.chkDupProfile.Name = "chkDupProfile"
        Me.chkDupProfile.Size = New System.Drawing.Size(136, 24)
        Me.chkDupProfile.TabIndex = 2
        Me.chkDupProfile.Text = "계약자 정보와 같음"
        '
        'txtPayMobile3
        '
        Me.txtPayMobile3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayMobile3.Location = New System.Drawing.Point(280, 57)
        Me.txtPayMobile3.MaxLength = 20
        Me.txtPayMobile3.Name = "txtPayMobile3"
        Me.txtPayMobile3.ReadOnly = True
        Me.txtPayMobile3.Size = New System.Drawing.Size(72, 21)
        Me.txtPayMobile3.TabIndex = 5
        Me.txtPayMobile3.TabStop = False
        Me.txtPayMobile3.Text = ""
        '
        'cboPayMobile1
        '
        Me.cboPayMobile1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019"})
        Me.cboPayMobile1.Location = New System.Drawing.Point(128, 57)
        Me.cboPayMobile1.Name = "cboPayMobile1"
        Me.cboPayMobile1.Size = New System.Drawing.Size(64, 20)
        Me.cboPayMobile1.TabIndex = 3
        '
        'txtPayMobile2
        '
        Me.txtPayMobile2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayMobile2.Location = New System.Drawing.Point(200, 57)
        Me.txtPayMobile2.MaxLength = 20
        Me.txtPayMobile2.Name = "txtPayMobile2"
        Me.txtPayMobile2.ReadOnly = True
        Me.txtPayMobile2.Size = New System.Drawing.Size(72, 21)
        Me.txtPayMobile2.TabIndex = 4
        Me.txtPayMobile2.TabStop = False
        Me.txtPayMobile2.Text = ""
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(16, 56)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(104, 23)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "휴대폰:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayEmail
        '
        Me.txtPayEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayEmail.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayEmail.Location = New System.Drawing.Point(128, 89)
        Me.txtPayEmail.MaxLength = 35
        Me.txtPayEmail.Name = "txtPayEmail"
        Me.txtPayEmail.Size = New System.Drawing.Size(224, 21)
        Me.txtPayEmail.TabIndex = 6
        Me.txtPayEmail.Text = ""
        '
        'txtPayName
        '
        Me.txtPayName.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtPayName.Location = New System.Drawing.Point(128, 25)
        Me.txtPayName.MaxLength = 5
        Me.txtPayName.Name = "txtPayName"
        Me.txtPayName.Size = New System.Drawing.Size(128, 21)
        Me.txtPayName.TabIndex = 1
        Me.txtPayName.Text = ""
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(16, 88)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 15
        Me.Label41.Text = "e-메일:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "성명:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInfo1
        '
        Me.grpInfo1.Controls.Add(Me.btnRealName)
        Me.grpInfo1.Controls.Add(Me.btnMobileAuth)
        Me.grpInfo1.Controls.Add(Me.txtMobile)
        Me.grpInfo1.Controls.Add(Me.lblMobile)
        Me.grpInfo1.Controls.Add(Me.btnDuplicate)
        Me.grpInfo1.Controls.Add(Me.txtRePwd)
        Me.grpInfo1.Controls.Add(Me.txtMail)
        Me.grpInfo1.Controls.Add(Me.txtPwd)
        Me.grpInfo1.Controls.Add(Me.txtID)
        Me.grpInfo1.Controls.Add(Me.txtJumin)
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblMail)
        Me.grpInfo1.Controls.Add(Me.lblPwd)
        Me.grpInfo1.Controls.Add(Me.lblID)
        Me.grpInfo1.Controls.Add(Me.lblJumin)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(0, 0)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(440, 224)
        Me.grpInfo1.TabIndex = 0
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "계약자 정보"
        '
        'btnRealName
        '
        Me.btnRealName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRealName.Location = New System.Drawing.Point(264, 55)
        Me.btnRealName.Name = "btnRealName"
        Me.btnRealName.Size = New System.Drawing.Size(88, 24)
        Me.btnRealName.TabIndex = 4
        Me.btnRealName.Text = "실명 확인"
        '
        'btnMobileAuth
        '
        Me.btnMobileAuth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMobileAuth.Location = New System.Drawing.Point(264, 151)
        Me.btnMobileAuth.Name = "btnMobileAuth"
        Me.btnMobileAuth.Size = New System.Drawing.Size(88, 24)
        Me.btnMobileAuth.TabIndex = 14
        Me.btnMobileAuth.Text = "휴대폰 인증"
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.SystemColors.Window
        Me.txtMobile.Location = New System.Drawing.Point(128, 153)
        Me.txtMobile.MaxLength = 20
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ReadOnly = True
        Me.txtMobile.Size = New System.Drawing.Size(128, 21)
        Me.txtMobile.TabIndex = 13
        Me.txtMobile.TabStop = False
        Me.txtMobile.Text = ""
        '
        'lblMobile
        '
        Me.lblMobile.Location = New System.Drawing.Point(16, 152)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(104, 23)
        Me.lblMobile.TabIndex = 12
        Me.lblMobile.Text = "휴대폰:"
        Me.lblMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDuplicate
        '
        Me.btnDuplicate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDuplicate.Location = New System.Drawing.Point(264, 88)
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(88, 24)
        Me.btnDuplicate.TabIndex = 7
        Me.btnDuplicate.Text = "중복 확인"
        '
        'txtRePwd
        '
        Me.txtRePwd.BackColor = System.Drawing.SystemColors.Window
        Me.txtRePwd.Location = New System.Drawing.Point(264, 121)
        Me.txtRePwd.MaxLength = 18
        Me.txtRePwd.Name = "txtRePwd"
        Me.txtRePwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtRePwd.Size = New System.Drawing.Size(128, 21)
        Me.txtRePwd.TabIndex = 11
        Me.txtRePwd.Text = ""
        '
        'txtMail
        '
        Me.txtMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtMail.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMail.Location = New System.Drawing.Point(128, 185)
        Me.txtMail.MaxLength = 35
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(224, 21)
        Me.txtMail.TabIndex = 16
        Me.txtMail.Text = ""
        '
        'txtPwd
        '
        Me.txtPwd.BackColor = System.Drawing.SystemColors.Window
        Me.txtPwd.Location = New System.Drawing.Point(128, 121)
        Me.txtPwd.MaxLength = 18
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPwd.Size = New System.Drawing.Size(128, 21)
        Me.txtPwd.TabIndex = 9
        Me.txtPwd.Text = ""
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtID.Location = New System.Drawing.Point(128, 88)
        Me.txtID.MaxLength = 15
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(128, 21)
        Me.txtID.TabIndex = 6
        Me.txtID.Text = ""
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.SystemColors.Window
        Me.txtJumin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJumin.Location = New System.Drawing.Point(128, 57)
        Me.txtJumin.MaxLength = 14
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(128, 21)
        Me.txtJumin.TabIndex = 3
        Me.txtJumin.Text = ""
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtName.Location = New System.Drawing.Point(128, 25)
        Me.txtName.MaxLength = 5
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(128, 21)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(16, 184)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.TabIndex = 15
        Me.lblMail.Text = "e-메일:"
        Me.lblMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwd
        '
        Me.lblPwd.Location = New System.Drawing.Point(16, 120)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.TabIndex = 8
        Me.lblPwd.Text = "비밀번호:"
        Me.lblPwd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(16, 88)
        Me.lblID.Name = "lblID"
        Me.lblID.TabIndex = 5
        Me.lblID.Text = "아이디:"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJumin
        '
        Me.lblJumin.Location = New System.Drawing.Point(16, 56)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.TabIndex = 2
        Me.lblJumin.Text = "주민등록번호:"
        Me.lblJumin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(16, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "성명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txthomepage
        '
        Me.txthomepage.BackColor = System.Drawing.SystemColors.Window
        Me.txthomepage.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txthomepage.Location = New System.Drawing.Point(104, 281)
        Me.txthomepage.MaxLength = 50
        Me.txthomepage.Name = "txthomepage"
        Me.txthomepage.Size = New System.Drawing.Size(224, 21)
        Me.txthomepage.TabIndex = 22
        Me.txthomepage.Text = "http://"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 280)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "홈페이지:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel2
        '
        Me.txtTel2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel2.Location = New System.Drawing.Point(192, 121)
        Me.txtTel2.MaxLength = 4
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(64, 21)
        Me.txtTel2.TabIndex = 9
        Me.txtTel2.Text = ""
        '
        'txtTel3
        '
        Me.txtTel3.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel3.Location = New System.Drawing.Point(264, 121)
        Me.txtTel3.MaxLength = 4
        Me.txtTel3.Name = "txtTel3"
        Me.txtTel3.Size = New System.Drawing.Size(64, 21)
        Me.txtTel3.TabIndex = 10
        Me.txtTel3.Text = ""
        '
        'cboTel1
        '
        Me.cboTel1.BackColor = System.Drawing.SystemColors.Window
        Me.cboTel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTel1.Items.AddRange(New Object() {"02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070", "0502", "0505"})
        Me.cboTel1.Location = New System.Drawing.Point(104, 121)
        Me.cboTel1.Name = "cboTel1"
        Me.cboTel1.Size = New System.Drawing.Size(80, 20)
        Me.cboTel1.TabIndex = 8
        '
        'pnlStepAcaInfo
        '
        Me.pnlStepAcaInfo.Controls.Add(Me.grpInfo2)
        Me.pnlStepAcaInfo.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepAcaInfo.Name = "pnlStepAcaInfo"
        Me.pnlStepAcaInfo.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepAcaInfo.TabIndex = 46
        Me.pnlStepAcaInfo.Visible = False
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.Label22)
        Me.grpInfo2.Controls.Add(Me.txtPDName)
        Me.grpInfo2.Controls.Add(Me.btnResellerCofirm)
        Me.grpInfo2.Controls.Add(Me.txtResellerID)
        Me.grpInfo2.Controls.Add(Me.Label6)
        Me.grpInfo2.Controls.Add(Me.cboAcaDiv)
        Me.grpInfo2.Controls.Add(Me.lblAcaDiv)
        Me.grpInfo2.Controls.Add(Me.lblFax)
        Me.grpInfo2.Controls.Add(Me.txtFax2)
        Me.grpInfo2.Controls.Add(Me.txtFax3)
        Me.grpInfo2.Controls.Add(Me.cboFax1)
        Me.grpInfo2.Controls.Add(Me.txtAcademyName)
        Me.grpInfo2.Controls.Add(Me.lblAddress)
        Me.grpInfo2.Controls.Add(Me.txtAddress2)
        Me.grpInfo2.Controls.Add(Me.txtAddress1)
        Me.grpInfo2.Controls.Add(Me.btnSearchZip)
        Me.grpInfo2.Controls.Add(Me.txtZip)
        Me.grpInfo2.Controls.Add(Me.lblZip)
        Me.grpInfo2.Controls.Add(Me.lblTel)
        Me.grpInfo2.Controls.Add(Me.lblacademy_name)
        Me.grpInfo2.Controls.Add(Me.txtTel2)
        Me.grpInfo2.Controls.Add(Me.txtTel3)
        Me.grpInfo2.Controls.Add(Me.cboTel1)
        Me.grpInfo2.Controls.Add(Me.txthomepage)
        Me.grpInfo2.Controls.Add(Me.Label10)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(0, 0)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(440, 360)
        Me.grpInfo2.TabIndex = 0
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "학원 정보"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 23)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "원장님:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPDName
        '
        Me.txtPDName.BackColor = System.Drawing.SystemColors.Window
        Me.txtPDName.Location = New System.Drawing.Point(104, 57)
        Me.txtPDName.MaxLength = 10
        Me.txtPDName.Name = "txtPDName"
        Me.txtPDName.Size = New System.Drawing.Size(152, 21)
        Me.txtPDName.TabIndex = 4
        Me.txtPDName.Text = ""
        '
        'btnResellerCofirm
        '
        Me.btnResellerCofirm.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnResellerCofirm.Location = New System.Drawing.Point(240, 319)
        Me.btnResellerCofirm.Name = "btnResellerCofirm"
        Me.btnResellerCofirm.Size = New System.Drawing.Size(88, 24)
        Me.btnResellerCofirm.TabIndex = 25
        Me.btnResellerCofirm.Text = "확인"
        Me.btnResellerCofirm.Visible = False
        '
        'txtResellerID
        '
        Me.txtResellerID.BackColor = System.Drawing.SystemColors.Window
        Me.txtResellerID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtResellerID.Location = New System.Drawing.Point(104, 321)
        Me.txtResellerID.MaxLength = 15
        Me.txtResellerID.Name = "txtResellerID"
        Me.txtResellerID.Size = New System.Drawing.Size(128, 21)
        Me.txtResellerID.TabIndex = 24
        Me.txtResellerID.Text = ""
        Me.txtResellerID.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 320)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "추천인 ID:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Visible = False
        '
        'cboAcaDiv
        '
        Me.cboAcaDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboAcaDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcaDiv.Location = New System.Drawing.Point(104, 89)
        Me.cboAcaDiv.Name = "cboAcaDiv"
        Me.cboAcaDiv.Size = New System.Drawing.Size(152, 20)
        Me.cboAcaDiv.TabIndex = 6
        '
        'lblAcaDiv
        '
        Me.lblAcaDiv.Location = New System.Drawing.Point(16, 88)
        Me.lblAcaDiv.Name = "lblAcaDiv"
        Me.lblAcaDiv.Size = New System.Drawing.Size(88, 23)
        Me.lblAcaDiv.TabIndex = 5
        Me.lblAcaDiv.Text = "학원 분류:"
        Me.lblAcaDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(16, 152)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(88, 23)
        Me.lblFax.TabIndex = 11
        Me.lblFax.Text = "팩스번호:"
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax2
        '
        Me.txtFax2.BackColor = System.Drawing.SystemColors.Window
        Me.txtFax2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFax2.Location = New System.Drawing.Point(192, 153)
        Me.txtFax2.MaxLength = 4
        Me.txtFax2.Name = "txtFax2"
        Me.txtFax2.Size = New System.Drawing.Size(64, 21)
        Me.txtFax2.TabIndex = 13
        Me.txtFax2.Text = ""
        '
        'txtFax3
        '
        Me.txtFax3.BackColor = System.Drawing.SystemColors.Window
        Me.txtFax3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFax3.Location = New System.Drawing.Point(264, 153)
        Me.txtFax3.MaxLength = 4
        Me.txtFax3.Name = "txtFax3"
        Me.txtFax3.Size = New System.Drawing.Size(64, 21)
        Me.txtFax3.TabIndex = 14
        Me.txtFax3.Text = ""
        '
        'cboFax1
        '
        Me.cboFax1.BackColor = System.Drawing.SystemColors.Window
        Me.cboFax1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFax1.Items.AddRange(New Object() {"02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070"})
        Me.cboFax1.Location = New System.Drawing.Point(104, 153)
        Me.cboFax1.Name = "cboFax1"
        Me.cboFax1.Size = New System.Drawing.Size(80, 20)
        Me.cboFax1.TabIndex = 12
        '
        'txtAcademyName
        '
        Me.txtAcademyName.BackColor = System.Drawing.SystemColors.Window
        Me.txtAcademyName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAcademyName.ForeColor = System.Drawing.Color.Blue
        Me.txtAcademyName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAcademyName.Location = New System.Drawing.Point(104, 24)
        Me.txtAcademyName.MaxLength = 15
        Me.txtAcademyName.Name = "txtAcademyName"
        Me.txtAcademyName.Size = New System.Drawing.Size(320, 21)
        Me.txtAcademyName.TabIndex = 2
        Me.txtAcademyName.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(16, 248)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(88, 23)
        Me.lblAddress.TabIndex = 19
        Me.lblAddress.Text = "나머지 주소:"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress2.Location = New System.Drawing.Point(104, 249)
        Me.txtAddress2.MaxLength = 20
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(320, 21)
        Me.txtAddress2.TabIndex = 20
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress1.Location = New System.Drawing.Point(104, 216)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Size = New System.Drawing.Size(320, 21)
        Me.txtAddress1.TabIndex = 18
        Me.txtAddress1.TabStop = False
        Me.txtAddress1.Text = ""
        '
        'btnSearchZip
        '
        Me.btnSearchZip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSearchZip.Location = New System.Drawing.Point(192, 183)
        Me.btnSearchZip.Name = "btnSearchZip"
        Me.btnSearchZip.Size = New System.Drawing.Size(88, 24)
        Me.btnSearchZip.TabIndex = 17
        Me.btnSearchZip.Text = "검색"
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip.Location = New System.Drawing.Point(104, 185)
        Me.txtZip.MaxLength = 7
        Me.txtZip.Name = "txtZip"
        Me.txtZip.ReadOnly = True
        Me.txtZip.Size = New System.Drawing.Size(80, 21)
        Me.txtZip.TabIndex = 16
        Me.txtZip.TabStop = False
        Me.txtZip.Text = ""
        Me.txtZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZip
        '
        Me.lblZip.Location = New System.Drawing.Point(16, 184)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(88, 23)
        Me.lblZip.TabIndex = 15
        Me.lblZip.Text = "우편번호:"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTel
        '
        Me.lblTel.Location = New System.Drawing.Point(16, 120)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(88, 23)
        Me.lblTel.TabIndex = 7
        Me.lblTel.Text = "전화번호:"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblacademy_name
        '
        Me.lblacademy_name.Location = New System.Drawing.Point(16, 24)
        Me.lblacademy_name.Name = "lblacademy_name"
        Me.lblacademy_name.Size = New System.Drawing.Size(88, 23)
        Me.lblacademy_name.TabIndex = 1
        Me.lblacademy_name.Text = "학원명:"
        Me.lblacademy_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBusiness3
        '
        Me.txtBusiness3.BackColor = System.Drawing.SystemColors.Window
        Me.txtBusiness3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusiness3.Location = New System.Drawing.Point(224, 89)
        Me.txtBusiness3.MaxLength = 5
        Me.txtBusiness3.Name = "txtBusiness3"
        Me.txtBusiness3.Size = New System.Drawing.Size(80, 21)
        Me.txtBusiness3.TabIndex = 8
        Me.txtBusiness3.Text = ""
        '
        'txtBusiness2
        '
        Me.txtBusiness2.BackColor = System.Drawing.SystemColors.Window
        Me.txtBusiness2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusiness2.Location = New System.Drawing.Point(176, 89)
        Me.txtBusiness2.MaxLength = 2
        Me.txtBusiness2.Name = "txtBusiness2"
        Me.txtBusiness2.Size = New System.Drawing.Size(40, 21)
        Me.txtBusiness2.TabIndex = 7
        Me.txtBusiness2.Text = ""
        '
        'txtBusiness1
        '
        Me.txtBusiness1.BackColor = System.Drawing.SystemColors.Window
        Me.txtBusiness1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBusiness1.Location = New System.Drawing.Point(104, 89)
        Me.txtBusiness1.MaxLength = 3
        Me.txtBusiness1.Name = "txtBusiness1"
        Me.txtBusiness1.Size = New System.Drawing.Size(64, 21)
        Me.txtBusiness1.TabIndex = 6
        Me.txtBusiness1.Text = ""
        '
        'lblBusiness
        '
        Me.lblBusiness.Location = New System.Drawing.Point(16, 88)
        Me.lblBusiness.Name = "lblBusiness"
        Me.lblBusiness.Size = New System.Drawing.Size(88, 23)
        Me.lblBusiness.TabIndex = 5
        Me.lblBusiness.Text = "사업자번호:"
        Me.lblBusiness.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlStepPriceInfo
        '
        Me.pnlStepPriceInfo.Controls.Add(Me.grpInfo4)
        Me.pnlStepPriceInfo.Controls.Add(Me.grpInfo3)
        Me.pnlStepPriceInfo.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepPriceInfo.Name = "pnlStepPriceInfo"
        Me.pnlStepPriceInfo.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepPriceInfo.TabIndex = 47
        Me.pnlStepPriceInfo.Visible = False
        '
        'grpInfo4
        '
        Me.grpInfo4.Controls.Add(Me.Label24)
        Me.grpInfo4.Controls.Add(Me.Label7)
        Me.grpInfo4.Controls.Add(Me.rdoBankPublic)
        Me.grpInfo4.Controls.Add(Me.rdoBankPrivate)
        Me.grpInfo4.Controls.Add(Me.Label9)
        Me.grpInfo4.Controls.Add(Me.txtAutoNumber)
        Me.grpInfo4.Controls.Add(Me.txtAutoName)
        Me.grpInfo4.Controls.Add(Me.txtAutoAcount)
        Me.grpInfo4.Controls.Add(Me.cboAutoBank)
        Me.grpInfo4.Controls.Add(Me.lblBank)
        Me.grpInfo4.Controls.Add(Me.lblAcount)
        Me.grpInfo4.Controls.Add(Me.Label2)
        Me.grpInfo4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo4.Location = New System.Drawing.Point(0, 144)
        Me.grpInfo4.Name = "grpInfo4"
        Me.grpInfo4.Size = New System.Drawing.Size(440, 216)
        Me.grpInfo4.TabIndex = 1
        Me.grpInfo4.TabStop = False
        Me.grpInfo4.Text = "자동이체 신청"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label24.Location = New System.Drawing.Point(264, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(168, 23)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "*법인의 경우 법인명"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "은행:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoBankPublic
        '
        Me.rdoBankPublic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoBankPublic.Location = New System.Drawing.Point(352, 23)
        Me.rdoBankPublic.Name = "rdoBankPublic"
        Me.rdoBankPublic.Size = New System.Drawing.Size(72, 24)
        Me.rdoBankPublic.TabIndex = 3
        Me.rdoBankPublic.Text = "법인통장"
        '
        'rdoBankPrivate
        '
        Me.rdoBankPrivate.Checked = True
        Me.rdoBankPrivate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoBankPrivate.Location = New System.Drawing.Point(272, 23)
        Me.rdoBankPrivate.Name = "rdoBankPrivate"
        Me.rdoBankPrivate.Size = New System.Drawing.Size(72, 24)
        Me.rdoBankPrivate.TabIndex = 2
        Me.rdoBankPrivate.TabStop = True
        Me.rdoBankPrivate.Text = "개인통장"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(264, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(168, 23)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "*법인의 경우 사업자등록번호"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoNumber
        '
        Me.txtAutoNumber.Location = New System.Drawing.Point(120, 121)
        Me.txtAutoNumber.MaxLength = 20
        Me.txtAutoNumber.Name = "txtAutoNumber"
        Me.txtAutoNumber.Size = New System.Drawing.Size(136, 21)
        Me.txtAutoNumber.TabIndex = 6
        Me.txtAutoNumber.Text = ""
        '
        'txtAutoName
        '
        Me.txtAutoName.Location = New System.Drawing.Point(120, 89)
        Me.txtAutoName.MaxLength = 10
        Me.txtAutoName.Name = "txtAutoName"
        Me.txtAutoName.Size = New System.Drawing.Size(136, 21)
        Me.txtAutoName.TabIndex = 5
        Me.txtAutoName.Text = ""
        '
        'txtAutoAcount
        '
        Me.txtAutoAcount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoAcount.Location = New System.Drawing.Point(120, 57)
        Me.txtAutoAcount.MaxLength = 20
        Me.txtAutoAcount.Name = "txtAutoAcount"
        Me.txtAutoAcount.Size = New System.Drawing.Size(200, 21)
        Me.txtAutoAcount.TabIndex = 4
        Me.txtAutoAcount.Text = ""
        '
        'cboAutoBank
        '
        Me.cboAutoBank.BackColor = System.Drawing.SystemColors.Window
        Me.cboAutoBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAutoBank.Items.AddRange(New Object() {"경남은행", "광주은행", "국민은행", "기업은행", "농협", "대구은행", "부산은행", "새마을금고", "신한은행", "씨티은행", "외환은행", "우리은행", "우체국", "전북은행", "제일은행", "조흥은행", "하나은행"})
        Me.cboAutoBank.Location = New System.Drawing.Point(120, 25)
        Me.cboAutoBank.Name = "cboAutoBank"
        Me.cboAutoBank.Size = New System.Drawing.Size(136, 20)
        Me.cboAutoBank.TabIndex = 1
        '
        'lblBank
        '
        Me.lblBank.Location = New System.Drawing.Point(16, 88)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(104, 23)
        Me.lblBank.TabIndex = 15
        Me.lblBank.Text = "예금주:"
        Me.lblBank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAcount
        '
        Me.lblAcount.Location = New System.Drawing.Point(16, 120)
        Me.lblAcount.Name = "lblAcount"
        Me.lblAcount.Size = New System.Drawing.Size(104, 23)
        Me.lblAcount.TabIndex = 13
        Me.lblAcount.Text = "주민등록번호:"
        Me.lblAcount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "계좌번호:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInfo3
        '
        Me.grpInfo3.Controls.Add(Me.Label18)
        Me.grpInfo3.Controls.Add(Me.cboFeeDiv)
        Me.grpInfo3.Controls.Add(Me.Panel1)
        Me.grpInfo3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo3.Location = New System.Drawing.Point(0, 0)
        Me.grpInfo3.Name = "grpInfo3"
        Me.grpInfo3.Size = New System.Drawing.Size(440, 136)
        Me.grpInfo3.TabIndex = 0
        Me.grpInfo3.TabStop = False
        Me.grpInfo3.Text = "요금제"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(16, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(408, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "이용을 원하시는 에듀그램 요금제를 선택하여 주세요."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFeeDiv
        '
        Me.cboFeeDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFeeDiv.Location = New System.Drawing.Point(16, 48)
        Me.cboFeeDiv.Name = "cboFeeDiv"
        Me.cboFeeDiv.Size = New System.Drawing.Size(232, 20)
        Me.cboFeeDiv.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtTotalPrice)
        Me.Panel1.Controls.Add(Me.txtBaseSmsPrice)
        Me.Panel1.Controls.Add(Me.cboBaseSmsDiv)
        Me.Panel1.Controls.Add(Me.lblPayDiv)
        Me.Panel1.Controls.Add(Me.lblChargeSms)
        Me.Panel1.Controls.Add(Me.txtBasePrice)
        Me.Panel1.Controls.Add(Me.lblPrice)
        Me.Panel1.Location = New System.Drawing.Point(16, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 48)
        Me.Panel1.TabIndex = 2
        '
        'txtTotalPrice
        '
        Me.txtTotalPrice.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotalPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTotalPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtTotalPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTotalPrice.Location = New System.Drawing.Point(112, 9)
        Me.txtTotalPrice.MaxLength = 5
        Me.txtTotalPrice.Name = "txtTotalPrice"
        Me.txtTotalPrice.ReadOnly = True
        Me.txtTotalPrice.Size = New System.Drawing.Size(120, 21)
        Me.txtTotalPrice.TabIndex = 6
        Me.txtTotalPrice.TabStop = False
        Me.txtTotalPrice.Text = "40,000원"
        Me.txtTotalPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBaseSmsPrice
        '
        Me.txtBaseSmsPrice.BackColor = System.Drawing.SystemColors.Window
        Me.txtBaseSmsPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBaseSmsPrice.Location = New System.Drawing.Point(240, 72)
        Me.txtBaseSmsPrice.MaxLength = 5
        Me.txtBaseSmsPrice.Name = "txtBaseSmsPrice"
        Me.txtBaseSmsPrice.ReadOnly = True
        Me.txtBaseSmsPrice.Size = New System.Drawing.Size(120, 21)
        Me.txtBaseSmsPrice.TabIndex = 4
        Me.txtBaseSmsPrice.TabStop = False
        Me.txtBaseSmsPrice.Text = "0원"
        Me.txtBaseSmsPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBaseSmsPrice.Visible = False
        '
        'cboBaseSmsDiv
        '
        Me.cboBaseSmsDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboBaseSmsDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaseSmsDiv.Location = New System.Drawing.Point(112, 72)
        Me.cboBaseSmsDiv.Name = "cboBaseSmsDiv"
        Me.cboBaseSmsDiv.Size = New System.Drawing.Size(120, 20)
        Me.cboBaseSmsDiv.TabIndex = 3
        Me.cboBaseSmsDiv.Visible = False
        '
        'lblPayDiv
        '
        Me.lblPayDiv.Location = New System.Drawing.Point(8, 8)
        Me.lblPayDiv.Name = "lblPayDiv"
        Me.lblPayDiv.Size = New System.Drawing.Size(104, 23)
        Me.lblPayDiv.TabIndex = 5
        Me.lblPayDiv.Text = "이용 요금:"
        Me.lblPayDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChargeSms
        '
        Me.lblChargeSms.Location = New System.Drawing.Point(8, 72)
        Me.lblChargeSms.Name = "lblChargeSms"
        Me.lblChargeSms.Size = New System.Drawing.Size(104, 23)
        Me.lblChargeSms.TabIndex = 2
        Me.lblChargeSms.Text = "+기본 SMS 요금:"
        Me.lblChargeSms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblChargeSms.Visible = False
        '
        'txtBasePrice
        '
        Me.txtBasePrice.BackColor = System.Drawing.SystemColors.Window
        Me.txtBasePrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBasePrice.ForeColor = System.Drawing.Color.Black
        Me.txtBasePrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBasePrice.Location = New System.Drawing.Point(112, 40)
        Me.txtBasePrice.MaxLength = 5
        Me.txtBasePrice.Name = "txtBasePrice"
        Me.txtBasePrice.ReadOnly = True
        Me.txtBasePrice.Size = New System.Drawing.Size(120, 21)
        Me.txtBasePrice.TabIndex = 2
        Me.txtBasePrice.TabStop = False
        Me.txtBasePrice.Text = "40,000원"
        Me.txtBasePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBasePrice.Visible = False
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(8, 40)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(104, 23)
        Me.lblPrice.TabIndex = 0
        Me.lblPrice.Text = "+기본 요금:"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPrice.Visible = False
        '
        'pnlStepComplete
        '
        Me.pnlStepComplete.Controls.Add(Me.grpInfo4_2)
        Me.pnlStepComplete.Controls.Add(Me.grpInfo4_1)
        Me.pnlStepComplete.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepComplete.Name = "pnlStepComplete"
        Me.pnlStepComplete.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepComplete.TabIndex = 48
        Me.pnlStepComplete.Visible = False
        '
        'grpInfo4_2
        '
        Me.grpInfo4_2.Controls.Add(Me.lblEnd5)
        Me.grpInfo4_2.Controls.Add(Me.lblArrow5)
        Me.grpInfo4_2.Controls.Add(Me.lblEnd4)
        Me.grpInfo4_2.Controls.Add(Me.lblArrow4)
        Me.grpInfo4_2.Controls.Add(Me.lblEnd3)
        Me.grpInfo4_2.Controls.Add(Me.lblArrow3)
        Me.grpInfo4_2.Controls.Add(Me.lblEnd2)
        Me.grpInfo4_2.Controls.Add(Me.lblArrow6)
        Me.grpInfo4_2.Controls.Add(Me.lblArrow1)
        Me.grpInfo4_2.Controls.Add(Me.lblEnd6)
        Me.grpInfo4_2.Controls.Add(Me.lblEnd1)
        Me.grpInfo4_2.Controls.Add(Me.lblArrow2)
        Me.grpInfo4_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo4_2.Location = New System.Drawing.Point(0, 112)
        Me.grpInfo4_2.Name = "grpInfo4_2"
        Me.grpInfo4_2.Size = New System.Drawing.Size(440, 248)
        Me.grpInfo4_2.TabIndex = 5
        Me.grpInfo4_2.TabStop = False
        '
        'lblEnd5
        '
        Me.lblEnd5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnd5.ForeColor = System.Drawing.Color.Black
        Me.lblEnd5.Location = New System.Drawing.Point(32, 168)
        Me.lblEnd5.Name = "lblEnd5"
        Me.lblEnd5.Size = New System.Drawing.Size(392, 32)
        Me.lblEnd5.TabIndex = 15
        Me.lblEnd5.Text = "에듀그램 이용에 관한 자세한 문의는 에듀그램 홈페이지(www.academy-service.example)를 참조하시거나, 고객센터로 연락바랍니다."
        '
        'lblArrow5
        '
        Me.lblArrow5.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblArrow5.Location = New System.Drawing.Point(16, 168)
        Me.lblArrow5.Name = "lblArrow5"
        Me.lblArrow5.Size = New System.Drawing.Size(16, 16)
        Me.lblArrow5.TabIndex = 14
        Me.lblArrow5.Text = "▶"
        Me.lblArrow5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEnd4
        '
        Me.lblEnd4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnd4.ForeColor = System.Drawing.Color.Black
        Me.lblEnd4.Location = New System.Drawing.Point(32, 144)
        Me.lblEnd4.Name = "lblEnd4"
        Me.lblEnd4.Size = New System.Drawing.Size(392, 16)
        Me.lblEnd4.TabIndex = 13
        Me.lblEnd4.Text = "에듀그램의 이용요금은 매달 선급으로 청구됩니다."
        '
        'lblArrow4
        '
        Me.lblArrow4.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblArrow4.Location = New System.Drawing.Point(16, 144)
        Me.lblArrow4.Name = "lblArrow4"
        Me.lblArrow4.Size = New System.Drawing.Size(16, 16)
        Me.lblArrow4.TabIndex = 12
        Me.lblArrow4.Text = "▶"
        Me.lblArrow4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEnd3
        '
        Me.lblEnd3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnd3.ForeColor = System.Drawing.Color.Black
        Me.lblEnd3.Location = New System.Drawing.Point(32, 104)
        Me.lblEnd3.Name = "lblEnd3"
        Me.lblEnd3.Size = New System.Drawing.Size(392, 32)
        Me.lblEnd3.TabIndex = 11
        Me.lblEnd3.Text = "첫달의 경우 SMS 문자메시지 서비스를 이용하시려면 별도로 충전하여 사용할 수 있습니다."
        '
        'lblArrow3
        '
        Me.lblArrow3.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblArrow3.Location = New System.Drawing.Point(16, 104)
        Me.lblArrow3.Name = "lblArrow3"
        Me.lblArrow3.Size = New System.Drawing.Size(16, 16)
        Me.lblArrow3.TabIndex = 10
        Me.lblArrow3.Text = "▶"
        Me.lblArrow3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEnd2
        '
        Me.lblEnd2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnd2.ForeColor = System.Drawing.Color.Black
        Me.lblEnd2.Location = New System.Drawing.Point(32, 64)
        Me.lblEnd2.Name = "lblEnd2"
        Me.lblEnd2.Size = New System.Drawing.Size(392, 32)
        Me.lblEnd2.TabIndex = 9
        Me.lblEnd2.Text = "에듀그램의 정상 이용은 고객님의 주문하신 부가 장비는 입금 완료 후에 배송됩니다."
        '
        'lblArrow6
        '
        Me.lblArrow6.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblArrow6.Location = New System.Drawing.Point(16, 208)
        Me.lblArrow6.Name = "lblArrow6"
        Me.lblArrow6.Size = New System.Drawing.Size(16, 16)
        Me.lblArrow6.TabIndex = 8
        Me.lblArrow6.Text = "▶"
        Me.lblArrow6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblArrow1
        '
        Me.lblArrow1.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblArrow1.Location = New System.Drawing.Point(16, 24)
        Me.lblArrow1.Name = "lblArrow1"
        Me.lblArrow1.Size = New System.Drawing.Size(16, 16)
        Me.lblArrow1.TabIndex = 6
        Me.lblArrow1.Text = "▶"
        Me.lblArrow1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEnd6
        '
        Me.lblEnd6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnd6.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblEnd6.Location = New System.Drawing.Point(32, 208)
        Me.lblEnd6.Name = "lblEnd6"
        Me.lblEnd6.Size = New System.Drawing.Size(392, 16)
        Me.lblEnd6.TabIndex = 4
        Me.lblEnd6.Text = "고객센터 : 팩스번호 :"
        '
        'lblEnd1
        '
        Me.lblEnd1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnd1.ForeColor = System.Drawing.Color.Red
        Me.lblEnd1.Location = New System.Drawing.Point(32, 24)
        Me.lblEnd1.Name = "lblEnd1"
        Me.lblEnd1.Size = New System.Drawing.Size(392, 32)
        Me.lblEnd1.TabIndex = 1
        Me.lblEnd1.Text = "에듀그램 회원 가입을 축하드립니다. 고객님의 사업자등록증 사본과 자동이체 통장 사본을 팩스 송부바랍니다."
        '
        'lblArrow2
        '
        Me.lblArrow2.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblArrow2.Location = New System.Drawing.Point(16, 64)
        Me.lblArrow2.Name = "lblArrow2"
        Me.lblArrow2.Size = New System.Drawing.Size(16, 16)
        Me.lblArrow2.TabIndex = 7
        Me.lblArrow2.Text = "▶"
        Me.lblArrow2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpInfo4_1
        '
        Me.grpInfo4_1.Controls.Add(Me.ProgressBar)
        Me.grpInfo4_1.Controls.Add(Me.lblWorking)
        Me.grpInfo4_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo4_1.Location = New System.Drawing.Point(0, 0)
        Me.grpInfo4_1.Name = "grpInfo4_1"
        Me.grpInfo4_1.Size = New System.Drawing.Size(440, 100)
        Me.grpInfo4_1.TabIndex = 4
        Me.grpInfo4_1.TabStop = False
        Me.grpInfo4_1.Text = "정보 생성"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(16, 56)
        Me.ProgressBar.Maximum = 55
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(408, 23)
        Me.ProgressBar.Step = 1
        Me.ProgressBar.TabIndex = 0
        '
        'lblWorking
        '
        Me.lblWorking.Location = New System.Drawing.Point(16, 32)
        Me.lblWorking.Name = "lblWorking"
        Me.lblWorking.Size = New System.Drawing.Size(408, 23)
        Me.lblWorking.TabIndex = 3
        Me.lblWorking.Text = "Create Table"
        Me.lblWorking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlStepCmsAgree
        '
        Me.pnlStepCmsAgree.Controls.Add(Me.txtCmsAgreement2)
        Me.pnlStepCmsAgree.Controls.Add(Me.Label1)
        Me.pnlStepCmsAgree.Controls.Add(Me.chkCMSAgreement)
        Me.pnlStepCmsAgree.Controls.Add(Me.txtCmsAgreement)
        Me.pnlStepCmsAgree.Controls.Add(Me.Label12)
        Me.pnlStepCmsAgree.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepCmsAgree.Name = "pnlStepCmsAgree"
        Me.pnlStepCmsAgree.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepCmsAgree.TabIndex = 49
        Me.pnlStepCmsAgree.Visible = False
        '
        'txtCmsAgreement2
        '
        Me.txtCmsAgreement2.BackColor = System.Drawing.SystemColors.Info
        Me.txtCmsAgreement2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCmsAgreement2.ForeColor = System.Drawing.Color.Black
        Me.txtCmsAgreement2.Location = New System.Drawing.Point(0, 264)
        Me.txtCmsAgreement2.Multiline = True
        Me.txtCmsAgreement2.Name = "txtCmsAgreement2"
        Me.txtCmsAgreement2.ReadOnly = True
        Me.txtCmsAgreement2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCmsAgreement2.Size = New System.Drawing.Size(440, 72)
        Me.txtCmsAgreement2.TabIndex = 49
        Me.txtCmsAgreement2.Text = "본 신청과 관련하여 본인은 다음 금융거래정보(거래은행명, 계좌번호)를 출금이체를 신규 신청하는 때로부터 해지 신청할 때까지 상기 수납기관에 제공하는 것에 대하여 「금융실명거래 및 비밀보장에 관한 긴급제정경제명령」의 규" & _
            "정에 따라 동의합니다."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 24)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "금융거래정보의 제공 동의서"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCMSAgreement
        '
        Me.chkCMSAgreement.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCMSAgreement.Location = New System.Drawing.Point(0, 336)
        Me.chkCMSAgreement.Name = "chkCMSAgreement"
        Me.chkCMSAgreement.Size = New System.Drawing.Size(416, 24)
        Me.chkCMSAgreement.TabIndex = 50
        Me.chkCMSAgreement.Text = "위의 출금이체 약관 및 금융거래정보의 제공 동의서에 동의합니다."
        '
        'txtCmsAgreement
        '
        Me.txtCmsAgreement.BackColor = System.Drawing.SystemColors.Info
        Me.txtCmsAgreement.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCmsAgreement.ForeColor = System.Drawing.Color.Black
        Me.txtCmsAgreement.Location = New System.Drawing.Point(0, 24)
        Me.txtCmsAgreement.Multiline = True
        Me.txtCmsAgreement.Name = "txtCmsAgreement"
        Me.txtCmsAgreement.ReadOnly = True
        Me.txtCmsAgreement.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCmsAgreement.Size = New System.Drawing.Size(440, 208)
        Me.txtCmsAgreement.TabIndex = 46
        Me.txtCmsAgreement.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 24)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "CMS 출금이체 약관"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlStepOption
        '
        Me.pnlStepOption.Controls.Add(Me.GroupBox1)
        Me.pnlStepOption.Controls.Add(Me.GroupBox5)
        Me.pnlStepOption.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepOption.Name = "pnlStepOption"
        Me.pnlStepOption.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepOption.TabIndex = 0
        Me.pnlStepOption.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlBuyCID)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.pnlBuyRF)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 304)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "부가 장비 신청"
        '
        'pnlBuyCID
        '
        Me.pnlBuyCID.BackColor = System.Drawing.Color.White
        Me.pnlBuyCID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBuyCID.Controls.Add(Me.txtCardCasePrice)
        Me.pnlBuyCID.Controls.Add(Me.Label11)
        Me.pnlBuyCID.Controls.Add(Me.chkIsCardCase)
        Me.pnlBuyCID.Controls.Add(Me.chkIsCid)
        Me.pnlBuyCID.Controls.Add(Me.Label20)
        Me.pnlBuyCID.Controls.Add(Me.cboCIDNum)
        Me.pnlBuyCID.Controls.Add(Me.txtCIDPrice)
        Me.pnlBuyCID.Controls.Add(Me.Label31)
        Me.pnlBuyCID.Location = New System.Drawing.Point(16, 184)
        Me.pnlBuyCID.Name = "pnlBuyCID"
        Me.pnlBuyCID.Size = New System.Drawing.Size(408, 104)
        Me.pnlBuyCID.TabIndex = 54
        '
        'txtCardCasePrice
        '
        Me.txtCardCasePrice.BackColor = System.Drawing.Color.White
        Me.txtCardCasePrice.Enabled = False
        Me.txtCardCasePrice.ForeColor = System.Drawing.Color.Blue
        Me.txtCardCasePrice.Location = New System.Drawing.Point(200, 65)
        Me.txtCardCasePrice.Name = "txtCardCasePrice"
        Me.txtCardCasePrice.ReadOnly = True
        Me.txtCardCasePrice.Size = New System.Drawing.Size(80, 21)
        Me.txtCardCasePrice.TabIndex = 6
        Me.txtCardCasePrice.TabStop = False
        Me.txtCardCasePrice.Text = "110,000"
        Me.txtCardCasePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(280, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 23)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "원"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIsCardCase
        '
        Me.chkIsCardCase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsCardCase.Location = New System.Drawing.Point(8, 63)
        Me.chkIsCardCase.Name = "chkIsCardCase"
        Me.chkIsCardCase.TabIndex = 4
        Me.chkIsCardCase.Text = "카드보관함:"
        '
        'chkIsCid
        '
        Me.chkIsCid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsCid.Location = New System.Drawing.Point(8, 7)
        Me.chkIsCid.Name = "chkIsCid"
        Me.chkIsCid.TabIndex = 1
        Me.chkIsCid.Text = "발신번호표시:"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label20.Location = New System.Drawing.Point(8, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(344, 23)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "*KT, 하나로등에 발신번호표시 서비스를 신청하여야 합니다."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCIDNum
        '
        Me.cboCIDNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCIDNum.Enabled = False
        Me.cboCIDNum.Items.AddRange(New Object() {"1회선", "2회선", "4회선"})
        Me.cboCIDNum.Location = New System.Drawing.Point(120, 9)
        Me.cboCIDNum.Name = "cboCIDNum"
        Me.cboCIDNum.Size = New System.Drawing.Size(72, 20)
        Me.cboCIDNum.TabIndex = 2
        '
        'txtCIDPrice
        '
        Me.txtCIDPrice.BackColor = System.Drawing.Color.White
        Me.txtCIDPrice.Enabled = False
        Me.txtCIDPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtCIDPrice.Location = New System.Drawing.Point(200, 9)
        Me.txtCIDPrice.Name = "txtCIDPrice"
        Me.txtCIDPrice.ReadOnly = True
        Me.txtCIDPrice.Size = New System.Drawing.Size(80, 21)
        Me.txtCIDPrice.TabIndex = 3
        Me.txtCIDPrice.TabStop = False
        Me.txtCIDPrice.Text = "77,000"
        Me.txtCIDPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(280, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 23)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "원"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(16, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(408, 23)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "그 밖의 편리한 장치를 이용하시겠습니까?"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBuyRF
        '
        Me.pnlBuyRF.BackColor = System.Drawing.Color.White
        Me.pnlBuyRF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBuyRF.Controls.Add(Me.Label17)
        Me.pnlBuyRF.Controls.Add(Me.txtReaderPrice)
        Me.pnlBuyRF.Controls.Add(Me.txtFingerPrice)
        Me.pnlBuyRF.Controls.Add(Me.Label13)
        Me.pnlBuyRF.Controls.Add(Me.cboFingerNum)
        Me.pnlBuyRF.Controls.Add(Me.chkIsFinger)
        Me.pnlBuyRF.Controls.Add(Me.chkIsRFreader)
        Me.pnlBuyRF.Controls.Add(Me.chkIsRFcard)
        Me.pnlBuyRF.Controls.Add(Me.chkAcaDesign)
        Me.pnlBuyRF.Controls.Add(Me.cboCardNum)
        Me.pnlBuyRF.Controls.Add(Me.txtCardPrice)
        Me.pnlBuyRF.Controls.Add(Me.Label33)
        Me.pnlBuyRF.Location = New System.Drawing.Point(16, 48)
        Me.pnlBuyRF.Name = "pnlBuyRF"
        Me.pnlBuyRF.Size = New System.Drawing.Size(408, 104)
        Me.pnlBuyRF.TabIndex = 51
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(280, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 23)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "원"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReaderPrice
        '
        Me.txtReaderPrice.BackColor = System.Drawing.Color.White
        Me.txtReaderPrice.Enabled = False
        Me.txtReaderPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtReaderPrice.Location = New System.Drawing.Point(200, 9)
        Me.txtReaderPrice.Name = "txtReaderPrice"
        Me.txtReaderPrice.ReadOnly = True
        Me.txtReaderPrice.Size = New System.Drawing.Size(80, 21)
        Me.txtReaderPrice.TabIndex = 59
        Me.txtReaderPrice.TabStop = False
        Me.txtReaderPrice.Text = "1"
        Me.txtReaderPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFingerPrice
        '
        Me.txtFingerPrice.BackColor = System.Drawing.Color.White
        Me.txtFingerPrice.Enabled = False
        Me.txtFingerPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtFingerPrice.Location = New System.Drawing.Point(200, 73)
        Me.txtFingerPrice.Name = "txtFingerPrice"
        Me.txtFingerPrice.ReadOnly = True
        Me.txtFingerPrice.Size = New System.Drawing.Size(80, 21)
        Me.txtFingerPrice.TabIndex = 8
        Me.txtFingerPrice.TabStop = False
        Me.txtFingerPrice.Text = "0"
        Me.txtFingerPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(280, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 23)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "원"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFingerNum
        '
        Me.cboFingerNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFingerNum.Enabled = False
        Me.cboFingerNum.Items.AddRange(New Object() {"1대", "2대"})
        Me.cboFingerNum.Location = New System.Drawing.Point(120, 73)
        Me.cboFingerNum.Name = "cboFingerNum"
        Me.cboFingerNum.Size = New System.Drawing.Size(72, 20)
        Me.cboFingerNum.TabIndex = 7
        '
        'chkIsFinger
        '
        Me.chkIsFinger.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsFinger.Location = New System.Drawing.Point(8, 71)
        Me.chkIsFinger.Name = "chkIsFinger"
        Me.chkIsFinger.TabIndex = 6
        Me.chkIsFinger.Text = "지문인식기:"
        '
        'chkIsRFreader
        '
        Me.chkIsRFreader.BackColor = System.Drawing.Color.White
        Me.chkIsRFreader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsRFreader.Location = New System.Drawing.Point(8, 7)
        Me.chkIsRFreader.Name = "chkIsRFreader"
        Me.chkIsRFreader.TabIndex = 0
        Me.chkIsRFreader.Text = "RF카드 리더기"
        '
        'chkIsRFcard
        '
        Me.chkIsRFcard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsRFcard.Location = New System.Drawing.Point(8, 39)
        Me.chkIsRFcard.Name = "chkIsRFcard"
        Me.chkIsRFcard.TabIndex = 2
        Me.chkIsRFcard.Text = "RF카드:"
        '
        'chkAcaDesign
        '
        Me.chkAcaDesign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAcaDesign.Location = New System.Drawing.Point(312, 39)
        Me.chkAcaDesign.Name = "chkAcaDesign"
        Me.chkAcaDesign.Size = New System.Drawing.Size(80, 24)
        Me.chkAcaDesign.TabIndex = 5
        Me.chkAcaDesign.Text = "별도디자인"
        '
        'cboCardNum
        '
        Me.cboCardNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCardNum.Items.AddRange(New Object() {"500장", "200장", "100장"})
        Me.cboCardNum.Location = New System.Drawing.Point(120, 41)
        Me.cboCardNum.Name = "cboCardNum"
        Me.cboCardNum.Size = New System.Drawing.Size(72, 20)
        Me.cboCardNum.TabIndex = 3
        '
        'txtCardPrice
        '
        Me.txtCardPrice.BackColor = System.Drawing.Color.White
        Me.txtCardPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtCardPrice.Location = New System.Drawing.Point(200, 41)
        Me.txtCardPrice.Name = "txtCardPrice"
        Me.txtCardPrice.ReadOnly = True
        Me.txtCardPrice.Size = New System.Drawing.Size(80, 21)
        Me.txtCardPrice.TabIndex = 4
        Me.txtCardPrice.TabStop = False
        Me.txtCardPrice.Text = "250,000"
        Me.txtCardPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(280, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 23)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "원"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(408, 23)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "출결 관리 시스템을 도입하시려면 아래의 카드 및 리더기를 선택하세요!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.txtAllPrice)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(0, 304)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(440, 56)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(216, 23)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "주문 합계 금액:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(400, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 23)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "원"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAllPrice
        '
        Me.txtAllPrice.BackColor = System.Drawing.Color.White
        Me.txtAllPrice.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAllPrice.ForeColor = System.Drawing.Color.Blue
        Me.txtAllPrice.Location = New System.Drawing.Point(232, 22)
        Me.txtAllPrice.Name = "txtAllPrice"
        Me.txtAllPrice.ReadOnly = True
        Me.txtAllPrice.Size = New System.Drawing.Size(168, 26)
        Me.txtAllPrice.TabIndex = 7
        Me.txtAllPrice.TabStop = False
        Me.txtAllPrice.Text = "0"
        Me.txtAllPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlStepService
        '
        Me.pnlStepService.Controls.Add(Me.GroupBox6)
        Me.pnlStepService.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepService.Name = "pnlStepService"
        Me.pnlStepService.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepService.TabIndex = 51
        Me.pnlStepService.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.chkAdminEventMailTF)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.chkAdminSmsReport)
        Me.GroupBox6.Controls.Add(Me.lblVelsazanetHP)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.chkVelsazanet)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.chkIsEmailBill)
        Me.GroupBox6.Controls.Add(Me.PictureBox1)
        Me.GroupBox6.Controls.Add(Me.chkAdminReport)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(440, 360)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "부가 서비스"
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label26.Location = New System.Drawing.Point(152, 320)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(280, 23)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = "에듀그램 관련 각종 팁을 전송하여 드립니다."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAdminEventMailTF
        '
        Me.chkAdminEventMailTF.Checked = True
        Me.chkAdminEventMailTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdminEventMailTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAdminEventMailTF.Location = New System.Drawing.Point(16, 320)
        Me.chkAdminEventMailTF.Name = "chkAdminEventMailTF"
        Me.chkAdminEventMailTF.TabIndex = 28
        Me.chkAdminEventMailTF.Text = "e-메일 소식지"
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label14.Location = New System.Drawing.Point(152, 296)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(280, 23)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "매월 10일 청구서를 메일로 전송하여 드립니다."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAdminSmsReport
        '
        Me.chkAdminSmsReport.Checked = True
        Me.chkAdminSmsReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdminSmsReport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAdminSmsReport.Location = New System.Drawing.Point(16, 272)
        Me.chkAdminSmsReport.Name = "chkAdminSmsReport"
        Me.chkAdminSmsReport.Size = New System.Drawing.Size(136, 24)
        Me.chkAdminSmsReport.TabIndex = 8
        Me.chkAdminSmsReport.Text = "SMS 소진 예상 알림"
        '
        'lblVelsazanetHP
        '
        Me.lblVelsazanetHP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVelsazanetHP.Font = New System.Drawing.Font("굴림", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblVelsazanetHP.ForeColor = System.Drawing.Color.Blue
        Me.lblVelsazanetHP.Location = New System.Drawing.Point(272, 120)
        Me.lblVelsazanetHP.Name = "lblVelsazanetHP"
        Me.lblVelsazanetHP.Size = New System.Drawing.Size(152, 23)
        Me.lblVelsazanetHP.TabIndex = 4
        Me.lblVelsazanetHP.Text = "에듀그램넷 사이트로 이동"
        Me.lblVelsazanetHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(152, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(272, 48)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "학원 커뮤니티 포탈 사이트로 에듀그램과 연동하여 출결, 성적등의 다양한 정보를 별도의 학원 홈페이지 없이 연동하는 서비스입니다."
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(152, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "에듀그램넷이란?"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(24, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(120, 88)
        Me.PictureBox2.TabIndex = 27
        Me.PictureBox2.TabStop = False
        '
        'chkVelsazanet
        '
        Me.chkVelsazanet.Checked = True
        Me.chkVelsazanet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVelsazanet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVelsazanet.Location = New System.Drawing.Point(16, 24)
        Me.chkVelsazanet.Name = "chkVelsazanet"
        Me.chkVelsazanet.Size = New System.Drawing.Size(184, 24)
        Me.chkVelsazanet.TabIndex = 1
        Me.chkVelsazanet.Text = "온라인 연동 서비스"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(120, 192)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(312, 64)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "에듀그램에 입력된 데이터를 바탕으로 매일(영업일) 오전 11시 30분에 시스템이 일괄적으로 관리자의 휴대폰으로 전날의 학원 마감 상태를 전송하여 드리" & _
            "는 에듀그램만의 특별한 서비스입니다."
        '
        'chkIsEmailBill
        '
        Me.chkIsEmailBill.Checked = True
        Me.chkIsEmailBill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsEmailBill.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsEmailBill.Location = New System.Drawing.Point(16, 296)
        Me.chkIsEmailBill.Name = "chkIsEmailBill"
        Me.chkIsEmailBill.TabIndex = 10
        Me.chkIsEmailBill.Text = "e-메일 청구서"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 168)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 99)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'chkAdminReport
        '
        Me.chkAdminReport.Checked = True
        Me.chkAdminReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdminReport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAdminReport.Location = New System.Drawing.Point(16, 144)
        Me.chkAdminReport.Name = "chkAdminReport"
        Me.chkAdminReport.Size = New System.Drawing.Size(184, 24)
        Me.chkAdminReport.TabIndex = 5
        Me.chkAdminReport.Text = "학원 전일 마감 알림 서비스"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label39.Location = New System.Drawing.Point(120, 168)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(88, 23)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "마감알림이란?"
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label44.Location = New System.Drawing.Point(152, 272)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(280, 23)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "남은 SMS가 10건이되면 SMS로 알려드립니다."
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCouponAuth
        '
        Me.btnCouponAuth.Enabled = False
        Me.btnCouponAuth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCouponAuth.Location = New System.Drawing.Point(8, 376)
        Me.btnCouponAuth.Name = "btnCouponAuth"
        Me.btnCouponAuth.Size = New System.Drawing.Size(96, 24)
        Me.btnCouponAuth.TabIndex = 52
        Me.btnCouponAuth.Text = "쿠폰 인증"
        Me.btnCouponAuth.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "업태:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyCondition
        '
        Me.txtCompanyCondition.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyCondition.Location = New System.Drawing.Point(104, 121)
        Me.txtCompanyCondition.MaxLength = 10
        Me.txtCompanyCondition.Name = "txtCompanyCondition"
        Me.txtCompanyCondition.Size = New System.Drawing.Size(152, 21)
        Me.txtCompanyCondition.TabIndex = 10
        Me.txtCompanyCondition.Text = "서비스"
        '
        'txtCompanyItem
        '
        Me.txtCompanyItem.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyItem.Location = New System.Drawing.Point(104, 153)
        Me.txtCompanyItem.MaxLength = 10
        Me.txtCompanyItem.Name = "txtCompanyItem"
        Me.txtCompanyItem.Size = New System.Drawing.Size(152, 21)
        Me.txtCompanyItem.TabIndex = 12
        Me.txtCompanyItem.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 152)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "종목:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlStepCompanyInfo
        '
        Me.pnlStepCompanyInfo.Controls.Add(Me.GroupBox3)
        Me.pnlStepCompanyInfo.Controls.Add(Me.GroupBox2)
        Me.pnlStepCompanyInfo.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepCompanyInfo.Name = "pnlStepCompanyInfo"
        Me.pnlStepCompanyInfo.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepCompanyInfo.TabIndex = 53
        Me.pnlStepCompanyInfo.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtSalesMessage)
        Me.GroupBox3.Controls.Add(Me.btnCheckSalesCode)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtSalesCode)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(0, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(440, 128)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "담당자 입력"
        '
        'txtSalesMessage
        '
        Me.txtSalesMessage.ForeColor = System.Drawing.Color.Blue
        Me.txtSalesMessage.Location = New System.Drawing.Point(16, 88)
        Me.txtSalesMessage.Name = "txtSalesMessage"
        Me.txtSalesMessage.Size = New System.Drawing.Size(408, 23)
        Me.txtSalesMessage.TabIndex = 54
        Me.txtSalesMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCheckSalesCode
        '
        Me.btnCheckSalesCode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCheckSalesCode.Location = New System.Drawing.Point(224, 63)
        Me.btnCheckSalesCode.Name = "btnCheckSalesCode"
        Me.btnCheckSalesCode.Size = New System.Drawing.Size(96, 24)
        Me.btnCheckSalesCode.TabIndex = 53
        Me.btnCheckSalesCode.Text = "코드 확인"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label25.Location = New System.Drawing.Point(16, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(408, 32)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "학원의 담당 영업 직원의 코드를 입력하여 주세요. 별도의 담당자가 없을 경우 입력하지 않으셔도 됩니다."
        '
        'txtSalesCode
        '
        Me.txtSalesCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtSalesCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSalesCode.Location = New System.Drawing.Point(104, 65)
        Me.txtSalesCode.MaxLength = 6
        Me.txtSalesCode.Name = "txtSalesCode"
        Me.txtSalesCode.Size = New System.Drawing.Size(112, 21)
        Me.txtSalesCode.TabIndex = 2
        Me.txtSalesCode.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(16, 64)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 23)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "영업 코드:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtCompanyAddress)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtCompanyName)
        Me.GroupBox2.Controls.Add(Me.txtCompanyTitle)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.lblBusiness)
        Me.GroupBox2.Controls.Add(Me.txtBusiness3)
        Me.GroupBox2.Controls.Add(Me.txtBusiness2)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtCompanyItem)
        Me.GroupBox2.Controls.Add(Me.txtCompanyCondition)
        Me.GroupBox2.Controls.Add(Me.txtBusiness1)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 224)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "사업자 정보"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(16, 184)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(88, 23)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "소재지:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtCompanyAddress.Location = New System.Drawing.Point(104, 185)
        Me.txtCompanyAddress.MaxLength = 40
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Size = New System.Drawing.Size(320, 21)
        Me.txtCompanyAddress.TabIndex = 14
        Me.txtCompanyAddress.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 23)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "성명:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyName.Location = New System.Drawing.Point(104, 57)
        Me.txtCompanyName.MaxLength = 10
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.ReadOnly = True
        Me.txtCompanyName.Size = New System.Drawing.Size(152, 21)
        Me.txtCompanyName.TabIndex = 4
        Me.txtCompanyName.TabStop = False
        Me.txtCompanyName.Text = ""
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyTitle.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtCompanyTitle.Location = New System.Drawing.Point(104, 25)
        Me.txtCompanyTitle.MaxLength = 20
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.Size = New System.Drawing.Size(320, 21)
        Me.txtCompanyTitle.TabIndex = 2
        Me.txtCompanyTitle.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 23)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "상호:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlStepAgree
        '
        Me.pnlStepAgree.Controls.Add(Me.txtAgreement)
        Me.pnlStepAgree.Controls.Add(Me.lblMent3)
        Me.pnlStepAgree.Controls.Add(Me.lblMent2)
        Me.pnlStepAgree.Controls.Add(Me.lblMent1)
        Me.pnlStepAgree.Controls.Add(Me.lblAgreement)
        Me.pnlStepAgree.Controls.Add(Me.chkAgreement)
        Me.pnlStepAgree.Location = New System.Drawing.Point(200, 8)
        Me.pnlStepAgree.Name = "pnlStepAgree"
        Me.pnlStepAgree.Size = New System.Drawing.Size(440, 368)
        Me.pnlStepAgree.TabIndex = 54
        '
        'frmRegister
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(650, 408)
        Me.Controls.Add(Me.btnCouponAuth)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlStep)
        Me.Controls.Add(Me.pnlStepPriceInfo)
        Me.Controls.Add(Me.pnlStepAgree)
        Me.Controls.Add(Me.pnlStepAcaInfo)
        Me.Controls.Add(Me.pnlStepComplete)
        Me.Controls.Add(Me.pnlStepCompanyInfo)
        Me.Controls.Add(Me.pnlStepService)
        Me.Controls.Add(Me.pnlStepUserInfo)
        Me.Controls.Add(Me.pnlStepCmsAgree)
        Me.Controls.Add(Me.pnlStepOption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "학원 등록"
        Me.pnlStep.ResumeLayout(False)
        Me.pnlStepUserInfo.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.grpInfo1.ResumeLayout(False)
        Me.pnlStepAcaInfo.ResumeLayout(False)
        Me.grpInfo2.ResumeLayout(False)
        Me.pnlStepPriceInfo.ResumeLayout(False)
        Me.grpInfo4.ResumeLayout(False)
        Me.grpInfo3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlStepComplete.ResumeLayout(False)
        Me.grpInfo4_2.ResumeLayout(False)
        Me.grpInfo4_1.ResumeLayout(False)
        Me.pnlStepCmsAgree.ResumeLayout(False)
        Me.pnlStepOption.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlBuyCID.ResumeLayout(False)
        Me.pnlBuyRF.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.pnlStepService.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.pnlStepCompanyInfo.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pnlStepAgree.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
