Partial Class frmOverMember
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOverMember))
        Me.Line = New System.Windows.Forms.Label()
        Me.pnlToolbar = New System.Windows.Forms.Panel()
        Me.ucMemberUnReg = New ValreTra.NControlButtons()
        Me.ucExcelOutput = New ValreTra.NControlButtons()
        Me.ucCounsel = New ValreTra.NControlButtons()
        Me.ucPhotoChange = New ValreTra.NControlButtons()
        Me.ucRefund = New ValreTra.NControlButtons()
        Me.ucSmsDeny = New ValreTra.NControlButtons()
        Me.ucMemberRemove = New ValreTra.NControlButtons()
        Me.ucMemberModify = New ValreTra.NControlButtons()
        Me.ucMemberOverModify = New ValreTra.NControlButtons()
        Me.ucRefresh = New ValreTra.NControlButtons()
        Me.ucPaymentAdd = New ValreTra.NControlButtons()
        Me.ucSubjectAdd = New ValreTra.NControlButtons()
        Me.ucSMS = New ValreTra.NControlButtons()
        Me.ucPhoneCall = New ValreTra.NControlButtons()
        Me.ucClose = New ValreTra.NControlButtons()
        Me.ucMemberCard = New ValreTra.NControlButtons()
        Me.StatusBar = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel()
        Me.grpInfo1 = New System.Windows.Forms.GroupBox()
        Me.btnLevelUp = New System.Windows.Forms.Button()
        Me.txtLevel = New System.Windows.Forms.TextBox()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.btnCardModify = New System.Windows.Forms.Button()
        Me.btnViewMap = New System.Windows.Forms.Button()
        Me.txtJobDiv = New System.Windows.Forms.TextBox()
        Me.cboSchoolName = New System.Windows.Forms.ComboBox()
        Me.cboSchoolGrade = New System.Windows.Forms.ComboBox()
        Me.lblSchoolName = New System.Windows.Forms.Label()
        Me.cboStudentDiv = New System.Windows.Forms.ComboBox()
        Me.lblStudentDiv = New System.Windows.Forms.Label()
        Me.cboLunar = New System.Windows.Forms.ComboBox()
        Me.txtBirth = New System.Windows.Forms.TextBox()
        Me.lblBirth = New System.Windows.Forms.Label()
        Me.txtJumin = New System.Windows.Forms.TextBox()
        Me.cboSex = New System.Windows.Forms.ComboBox()
        Me.lblJumin = New System.Windows.Forms.Label()
        Me.txtEducard = New System.Windows.Forms.TextBox()
        Me.lblEducard = New System.Windows.Forms.Label()
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtUncollect = New System.Windows.Forms.TextBox()
        Me.lblUncollect = New System.Windows.Forms.Label()
        Me.lblEnddate = New System.Windows.Forms.Label()
        Me.lblRegdate = New System.Windows.Forms.Label()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtPMobile = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.lblPMobile = New System.Windows.Forms.Label()
        Me.tabMember = New System.Windows.Forms.TabControl()
        Me.tabInfo = New System.Windows.Forms.TabPage()
        Me.txtEndmemo = New System.Windows.Forms.TextBox()
        Me.lblEndmemo = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.lblMemo = New System.Windows.Forms.Label()
        Me.grpAddInfo = New System.Windows.Forms.GroupBox()
        Me.btnUncollectModify = New System.Windows.Forms.Button()
        Me.txtRegdate = New System.Windows.Forms.TextBox()
        Me.txtEnddate = New System.Windows.Forms.TextBox()
        Me.tabSubject = New System.Windows.Forms.TabPage()
        Me.btnSubjectExcel = New System.Windows.Forms.Button()
        Me.btnSubjectEnd = New System.Windows.Forms.Button()
        Me.btnSubjectChange = New System.Windows.Forms.Button()
        Me.btnSubjectRemove = New System.Windows.Forms.Button()
        Me.lvSubject = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgSubjectIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.tabPayment = New System.Windows.Forms.TabPage()
        Me.btnPayRemove = New System.Windows.Forms.Button()
        Me.btnPayModify = New System.Windows.Forms.Button()
        Me.lvPayment = New System.Windows.Forms.ListView()
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgCreditIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnReceiptYear = New System.Windows.Forms.Button()
        Me.btnReceipt = New System.Windows.Forms.Button()
        Me.tabAttend = New System.Windows.Forms.TabPage()
        Me.rdoView2 = New System.Windows.Forms.RadioButton()
        Me.rdoView1 = New System.Windows.Forms.RadioButton()
        Me.pnlContent = New System.Windows.Forms.Panel()
        Me.dtpAttendDate = New System.Windows.Forms.DateTimePicker()
        Me.btnAttendNext = New System.Windows.Forms.Button()
        Me.btnAttendPrev = New System.Windows.Forms.Button()
        Me.lvAttend = New System.Windows.Forms.ListView()
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgAttendIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.tabCounsel = New System.Windows.Forms.TabPage()
        Me.lvCounsel = New System.Windows.Forms.ListView()
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader39 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgCounselIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.tabSMS = New System.Windows.Forms.TabPage()
        Me.lvSMS = New System.Windows.Forms.ListView()
        Me.ColumnHeader73 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader74 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader75 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader76 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgSmsIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSmsNext = New System.Windows.Forms.Button()
        Me.btnSmsPrev = New System.Windows.Forms.Button()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.tabBook = New System.Windows.Forms.TabPage()
        Me.btnBookSendBack = New System.Windows.Forms.Button()
        Me.btnBookReturn = New System.Windows.Forms.Button()
        Me.btnBookRemove = New System.Windows.Forms.Button()
        Me.btnBookModify = New System.Windows.Forms.Button()
        Me.lvBook = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader48 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader79 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader89 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader50 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader61 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader88 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgBookIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.grpSearch = New System.Windows.Forms.GroupBox()
        Me.chkLastSubjectTF = New System.Windows.Forms.CheckBox()
        Me.cboSubjectList = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkEnddate = New System.Windows.Forms.CheckBox()
        Me.cboEndReason = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtKeyword = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblKeyword = New System.Windows.Forms.Label()
        Me.dtpEnddateEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnddateStart = New System.Windows.Forms.DateTimePicker()
        Me.lvMember = New System.Windows.Forms.ListView()
        Me.ch01Code = New System.Windows.Forms.ColumnHeader()
        Me.ch02Name = New System.Windows.Forms.ColumnHeader()
        Me.ch03Div = New System.Windows.Forms.ColumnHeader()
        Me.ch04RegDate = New System.Windows.Forms.ColumnHeader()
        Me.ch05EndDate = New System.Windows.Forms.ColumnHeader()
        Me.ch06Tel = New System.Windows.Forms.ColumnHeader()
        Me.ch07MobileC = New System.Windows.Forms.ColumnHeader()
        Me.ch08MobileP = New System.Windows.Forms.ColumnHeader()
        Me.ch09NickName = New System.Windows.Forms.ColumnHeader()
        Me.ch10Grade = New System.Windows.Forms.ColumnHeader()
        Me.ch11EndReason = New System.Windows.Forms.ColumnHeader()
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu()
        Me.mnuIs01Code = New System.Windows.Forms.MenuItem()
        Me.mnuIs02Name = New System.Windows.Forms.MenuItem()
        Me.mnuIs03Dvi = New System.Windows.Forms.MenuItem()
        Me.mnuIs04RegDate = New System.Windows.Forms.MenuItem()
        Me.mnuIs05EndDate = New System.Windows.Forms.MenuItem()
        Me.mnuIsTel = New System.Windows.Forms.MenuItem()
        Me.mnuIs06Tel = New System.Windows.Forms.MenuItem()
        Me.mnuIs07Mobile1 = New System.Windows.Forms.MenuItem()
        Me.mnuIs08Mobile2 = New System.Windows.Forms.MenuItem()
        Me.mnuIs09Nickname = New System.Windows.Forms.MenuItem()
        Me.mnuIs10Level = New System.Windows.Forms.MenuItem()
        Me.imgEmoticon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAttendTextIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolbar.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInfo1.SuspendLayout()
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMember.SuspendLayout()
        Me.tabInfo.SuspendLayout()
        Me.grpAddInfo.SuspendLayout()
        Me.tabSubject.SuspendLayout()
        Me.tabPayment.SuspendLayout()
        Me.tabAttend.SuspendLayout()
        Me.tabCounsel.SuspendLayout()
        Me.tabSMS.SuspendLayout()
        Me.tabBook.SuspendLayout()
        Me.grpSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(1032, 2)
        Me.Line.TabIndex = 1
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucMemberUnReg)
        Me.pnlToolbar.Controls.Add(Me.ucExcelOutput)
        Me.pnlToolbar.Controls.Add(Me.ucCounsel)
        Me.pnlToolbar.Controls.Add(Me.ucPhotoChange)
        Me.pnlToolbar.Controls.Add(Me.ucRefund)
        Me.pnlToolbar.Controls.Add(Me.ucSmsDeny)
        Me.pnlToolbar.Controls.Add(Me.ucMemberRemove)
        Me.pnlToolbar.Controls.Add(Me.ucMemberModify)
        Me.pnlToolbar.Controls.Add(Me.ucMemberOverModify)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Controls.Add(Me.ucPaymentAdd)
        Me.pnlToolbar.Controls.Add(Me.ucSubjectAdd)
        Me.pnlToolbar.Controls.Add(Me.ucSMS)
        Me.pnlToolbar.Controls.Add(Me.ucPhoneCall)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Controls.Add(Me.ucMemberCard)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(1032, 56)
        Me.pnlToolbar.TabIndex = 0
        '
        'ucMemberUnReg
        '
        Me.ucMemberUnReg.ButtonStyle = CType(2, Short)
        Me.ucMemberUnReg.ButtonText = "미등록"
        Me.ucMemberUnReg.Location = New System.Drawing.Point(392, 8)
        Me.ucMemberUnReg.Name = "ucMemberUnReg"
        Me.ucMemberUnReg.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberUnReg.TabIndex = 38
        '
        'ucExcelOutput
        '
        Me.ucExcelOutput.ButtonStyle = CType(4, Short)
        Me.ucExcelOutput.ButtonText = "엑셀변환"
        Me.ucExcelOutput.Location = New System.Drawing.Point(840, 8)
        Me.ucExcelOutput.Name = "ucExcelOutput"
        Me.ucExcelOutput.Size = New System.Drawing.Size(56, 44)
        Me.ucExcelOutput.TabIndex = 37
        '
        'ucCounsel
        '
        Me.ucCounsel.ButtonStyle = CType(2, Short)
        Me.ucCounsel.ButtonText = "상담"
        Me.ucCounsel.Location = New System.Drawing.Point(520, 8)
        Me.ucCounsel.Name = "ucCounsel"
        Me.ucCounsel.Size = New System.Drawing.Size(56, 44)
        Me.ucCounsel.TabIndex = 36
        '
        'ucPhotoChange
        '
        Me.ucPhotoChange.ButtonStyle = CType(3, Short)
        Me.ucPhotoChange.ButtonText = "사진변경"
        Me.ucPhotoChange.Location = New System.Drawing.Point(776, 8)
        Me.ucPhotoChange.Name = "ucPhotoChange"
        Me.ucPhotoChange.Size = New System.Drawing.Size(56, 44)
        Me.ucPhotoChange.TabIndex = 35
        '
        'ucRefund
        '
        Me.ucRefund.ButtonStyle = CType(2, Short)
        Me.ucRefund.ButtonText = "환불"
        Me.ucRefund.Location = New System.Drawing.Point(456, 8)
        Me.ucRefund.Name = "ucRefund"
        Me.ucRefund.Size = New System.Drawing.Size(56, 44)
        Me.ucRefund.TabIndex = 34
        '
        'ucSmsDeny
        '
        Me.ucSmsDeny.ButtonStyle = CType(3, Short)
        Me.ucSmsDeny.ButtonText = "수신설정"
        Me.ucSmsDeny.Location = New System.Drawing.Point(648, 8)
        Me.ucSmsDeny.Name = "ucSmsDeny"
        Me.ucSmsDeny.Size = New System.Drawing.Size(56, 44)
        Me.ucSmsDeny.TabIndex = 33
        '
        'ucMemberRemove
        '
        Me.ucMemberRemove.ButtonStyle = CType(1, Short)
        Me.ucMemberRemove.ButtonText = "삭제"
        Me.ucMemberRemove.Location = New System.Drawing.Point(200, 8)
        Me.ucMemberRemove.Name = "ucMemberRemove"
        Me.ucMemberRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberRemove.TabIndex = 22
        '
        'ucMemberModify
        '
        Me.ucMemberModify.ButtonStyle = CType(1, Short)
        Me.ucMemberModify.ButtonText = "수정"
        Me.ucMemberModify.Location = New System.Drawing.Point(72, 8)
        Me.ucMemberModify.Name = "ucMemberModify"
        Me.ucMemberModify.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberModify.TabIndex = 20
        '
        'ucMemberOverModify
        '
        Me.ucMemberOverModify.ButtonStyle = CType(1, Short)
        Me.ucMemberOverModify.ButtonText = "퇴원수정"
        Me.ucMemberOverModify.Location = New System.Drawing.Point(136, 8)
        Me.ucMemberOverModify.Name = "ucMemberOverModify"
        Me.ucMemberOverModify.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberOverModify.TabIndex = 21
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = CType(1, Short)
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(8, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 23
        '
        'ucPaymentAdd
        '
        Me.ucPaymentAdd.ButtonStyle = CType(2, Short)
        Me.ucPaymentAdd.ButtonText = "미납납부"
        Me.ucPaymentAdd.Location = New System.Drawing.Point(264, 8)
        Me.ucPaymentAdd.Name = "ucPaymentAdd"
        Me.ucPaymentAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucPaymentAdd.TabIndex = 18
        '
        'ucSubjectAdd
        '
        Me.ucSubjectAdd.ButtonStyle = CType(2, Short)
        Me.ucSubjectAdd.ButtonText = "재등록"
        Me.ucSubjectAdd.Location = New System.Drawing.Point(328, 8)
        Me.ucSubjectAdd.Name = "ucSubjectAdd"
        Me.ucSubjectAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucSubjectAdd.TabIndex = 16
        '
        'ucSMS
        '
        Me.ucSMS.ButtonStyle = CType(3, Short)
        Me.ucSMS.ButtonText = "SMS"
        Me.ucSMS.Location = New System.Drawing.Point(584, 8)
        Me.ucSMS.Name = "ucSMS"
        Me.ucSMS.Size = New System.Drawing.Size(56, 44)
        Me.ucSMS.TabIndex = 17
        '
        'ucPhoneCall
        '
        Me.ucPhoneCall.ButtonStyle = CType(3, Short)
        Me.ucPhoneCall.ButtonText = "전화걸기"
        Me.ucPhoneCall.Location = New System.Drawing.Point(712, 8)
        Me.ucPhoneCall.Name = "ucPhoneCall"
        Me.ucPhoneCall.Size = New System.Drawing.Size(56, 44)
        Me.ucPhoneCall.TabIndex = 18
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(968, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 32
        '
        'ucMemberCard
        '
        Me.ucMemberCard.ButtonStyle = CType(4, Short)
        Me.ucMemberCard.ButtonText = "출력하기"
        Me.ucMemberCard.Location = New System.Drawing.Point(904, 8)
        Me.ucMemberCard.Name = "ucMemberCard"
        Me.ucMemberCard.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberCard.TabIndex = 31
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 642)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(1032, 22)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.TabIndex = 5
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 300
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 150
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.Name = "StatusBarPanel3"
        Me.StatusBarPanel3.Width = 150
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel4.Name = "StatusBarPanel4"
        Me.StatusBarPanel4.Width = 432
        '
        'grpInfo1
        '
        Me.grpInfo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInfo1.Controls.Add(Me.btnLevelUp)
        Me.grpInfo1.Controls.Add(Me.txtLevel)
        Me.grpInfo1.Controls.Add(Me.lblLevel)
        Me.grpInfo1.Controls.Add(Me.btnCardModify)
        Me.grpInfo1.Controls.Add(Me.btnViewMap)
        Me.grpInfo1.Controls.Add(Me.txtJobDiv)
        Me.grpInfo1.Controls.Add(Me.cboSchoolName)
        Me.grpInfo1.Controls.Add(Me.cboSchoolGrade)
        Me.grpInfo1.Controls.Add(Me.lblSchoolName)
        Me.grpInfo1.Controls.Add(Me.cboStudentDiv)
        Me.grpInfo1.Controls.Add(Me.lblStudentDiv)
        Me.grpInfo1.Controls.Add(Me.cboLunar)
        Me.grpInfo1.Controls.Add(Me.txtBirth)
        Me.grpInfo1.Controls.Add(Me.lblBirth)
        Me.grpInfo1.Controls.Add(Me.txtJumin)
        Me.grpInfo1.Controls.Add(Me.cboSex)
        Me.grpInfo1.Controls.Add(Me.lblJumin)
        Me.grpInfo1.Controls.Add(Me.txtEducard)
        Me.grpInfo1.Controls.Add(Me.lblEducard)
        Me.grpInfo1.Controls.Add(Me.picMemberPhoto)
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.Controls.Add(Me.txtCode)
        Me.grpInfo1.Controls.Add(Me.lblCode)
        Me.grpInfo1.Controls.Add(Me.txtAddress)
        Me.grpInfo1.Controls.Add(Me.lblAddress)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(440, 64)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(584, 280)
        Me.grpInfo1.TabIndex = 4
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "기본 정보"
        '
        'btnLevelUp
        '
        Me.btnLevelUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnLevelUp.BackgroundImage = CType(resources.GetObject("btnLevelUp.BackgroundImage"), System.Drawing.Image)
        Me.btnLevelUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLevelUp.Location = New System.Drawing.Point(528, 23)
        Me.btnLevelUp.Name = "btnLevelUp"
        Me.btnLevelUp.Size = New System.Drawing.Size(40, 24)
        Me.btnLevelUp.TabIndex = 23
        Me.btnLevelUp.UseVisualStyleBackColor = False
        '
        'txtLevel
        '
        Me.txtLevel.BackColor = System.Drawing.SystemColors.Window
        Me.txtLevel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLevel.Location = New System.Drawing.Point(384, 25)
        Me.txtLevel.MaxLength = 20
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.ReadOnly = True
        Me.txtLevel.Size = New System.Drawing.Size(136, 21)
        Me.txtLevel.TabIndex = 22
        Me.txtLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLevel
        '
        Me.lblLevel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLevel.Location = New System.Drawing.Point(320, 24)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(72, 23)
        Me.lblLevel.TabIndex = 21
        Me.lblLevel.Text = "학생등급:"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCardModify
        '
        Me.btnCardModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnCardModify.BackgroundImage = CType(resources.GetObject("btnCardModify.BackgroundImage"), System.Drawing.Image)
        Me.btnCardModify.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCardModify.Location = New System.Drawing.Point(232, 151)
        Me.btnCardModify.Name = "btnCardModify"
        Me.btnCardModify.Size = New System.Drawing.Size(40, 24)
        Me.btnCardModify.TabIndex = 12
        Me.btnCardModify.UseVisualStyleBackColor = False
        '
        'btnViewMap
        '
        Me.btnViewMap.BackColor = System.Drawing.SystemColors.Control
        Me.btnViewMap.BackgroundImage = CType(resources.GetObject("btnViewMap.BackgroundImage"), System.Drawing.Image)
        Me.btnViewMap.Enabled = False
        Me.btnViewMap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnViewMap.Location = New System.Drawing.Point(528, 247)
        Me.btnViewMap.Name = "btnViewMap"
        Me.btnViewMap.Size = New System.Drawing.Size(40, 24)
        Me.btnViewMap.TabIndex = 20
        Me.btnViewMap.UseVisualStyleBackColor = False
        Me.btnViewMap.Visible = False
        '
        'txtJobDiv
        '
        Me.txtJobDiv.BackColor = System.Drawing.SystemColors.Window
        Me.txtJobDiv.Location = New System.Drawing.Point(104, 217)
        Me.txtJobDiv.MaxLength = 10
        Me.txtJobDiv.Name = "txtJobDiv"
        Me.txtJobDiv.Size = New System.Drawing.Size(200, 21)
        Me.txtJobDiv.TabIndex = 16
        Me.txtJobDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJobDiv.Visible = False
        '
        'cboSchoolName
        '
        Me.cboSchoolName.BackColor = System.Drawing.SystemColors.Window
        Me.cboSchoolName.Location = New System.Drawing.Point(104, 217)
        Me.cboSchoolName.Name = "cboSchoolName"
        Me.cboSchoolName.Size = New System.Drawing.Size(104, 20)
        Me.cboSchoolName.TabIndex = 48
        '
        'cboSchoolGrade
        '
        Me.cboSchoolGrade.BackColor = System.Drawing.SystemColors.Window
        Me.cboSchoolGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchoolGrade.Items.AddRange(New Object() {"1학년", "2학년", "3학년", "4학년", "5학년", "6학년"})
        Me.cboSchoolGrade.Location = New System.Drawing.Point(216, 217)
        Me.cboSchoolGrade.Name = "cboSchoolGrade"
        Me.cboSchoolGrade.Size = New System.Drawing.Size(88, 20)
        Me.cboSchoolGrade.TabIndex = 17
        '
        'lblSchoolName
        '
        Me.lblSchoolName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSchoolName.Location = New System.Drawing.Point(16, 216)
        Me.lblSchoolName.Name = "lblSchoolName"
        Me.lblSchoolName.Size = New System.Drawing.Size(72, 23)
        Me.lblSchoolName.TabIndex = 15
        Me.lblSchoolName.Text = "학교/직장:"
        Me.lblSchoolName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStudentDiv
        '
        Me.cboStudentDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboStudentDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStudentDiv.Items.AddRange(New Object() {"유치원생", "초등학생", "중학생", "고등학생", "대학(원)생", "일반인", "주부", "기타"})
        Me.cboStudentDiv.Location = New System.Drawing.Point(104, 185)
        Me.cboStudentDiv.Name = "cboStudentDiv"
        Me.cboStudentDiv.Size = New System.Drawing.Size(200, 20)
        Me.cboStudentDiv.TabIndex = 14
        '
        'lblStudentDiv
        '
        Me.lblStudentDiv.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStudentDiv.Location = New System.Drawing.Point(16, 184)
        Me.lblStudentDiv.Name = "lblStudentDiv"
        Me.lblStudentDiv.Size = New System.Drawing.Size(72, 23)
        Me.lblStudentDiv.TabIndex = 13
        Me.lblStudentDiv.Text = "학생 구분:"
        Me.lblStudentDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLunar
        '
        Me.cboLunar.BackColor = System.Drawing.SystemColors.Window
        Me.cboLunar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLunar.Items.AddRange(New Object() {"양력", "음력"})
        Me.cboLunar.Location = New System.Drawing.Point(232, 121)
        Me.cboLunar.Name = "cboLunar"
        Me.cboLunar.Size = New System.Drawing.Size(72, 20)
        Me.cboLunar.TabIndex = 9
        '
        'txtBirth
        '
        Me.txtBirth.BackColor = System.Drawing.SystemColors.Window
        Me.txtBirth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirth.Location = New System.Drawing.Point(104, 121)
        Me.txtBirth.MaxLength = 8
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.Size = New System.Drawing.Size(120, 21)
        Me.txtBirth.TabIndex = 8
        Me.txtBirth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblBirth
        '
        Me.lblBirth.Location = New System.Drawing.Point(16, 120)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(88, 23)
        Me.lblBirth.TabIndex = 7
        Me.lblBirth.Text = "생년월일:"
        Me.lblBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.SystemColors.Window
        Me.txtJumin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJumin.Location = New System.Drawing.Point(184, 88)
        Me.txtJumin.MaxLength = 20
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(120, 21)
        Me.txtJumin.TabIndex = 5
        Me.txtJumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJumin.Visible = False
        '
        'cboSex
        '
        Me.cboSex.BackColor = System.Drawing.SystemColors.Window
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.Items.AddRange(New Object() {"남자", "여자"})
        Me.cboSex.Location = New System.Drawing.Point(104, 88)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(72, 20)
        Me.cboSex.TabIndex = 6
        '
        'lblJumin
        '
        Me.lblJumin.Location = New System.Drawing.Point(16, 88)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(88, 23)
        Me.lblJumin.TabIndex = 4
        Me.lblJumin.Text = "성별:"
        Me.lblJumin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEducard
        '
        Me.txtEducard.BackColor = System.Drawing.SystemColors.Window
        Me.txtEducard.Location = New System.Drawing.Point(104, 153)
        Me.txtEducard.MaxLength = 14
        Me.txtEducard.Name = "txtEducard"
        Me.txtEducard.ReadOnly = True
        Me.txtEducard.Size = New System.Drawing.Size(120, 21)
        Me.txtEducard.TabIndex = 11
        Me.txtEducard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEducard
        '
        Me.lblEducard.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEducard.Location = New System.Drawing.Point(16, 152)
        Me.lblEducard.Name = "lblEducard"
        Me.lblEducard.Size = New System.Drawing.Size(88, 23)
        Me.lblEducard.TabIndex = 10
        Me.lblEducard.Text = "에듀그램 카드:"
        Me.lblEducard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.BackgroundImage = CType(resources.GetObject("picMemberPhoto.BackgroundImage"), System.Drawing.Image)
        Me.picMemberPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMemberPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMemberPhoto.Location = New System.Drawing.Point(384, 64)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(184, 176)
        Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto.TabIndex = 36
        Me.picMemberPhoto.TabStop = False
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Blue
        Me.txtName.Location = New System.Drawing.Point(104, 57)
        Me.txtName.MaxLength = 6
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(120, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.txtCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCode.ForeColor = System.Drawing.Color.Blue
        Me.txtCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCode.Location = New System.Drawing.Point(104, 25)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(120, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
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
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress.Location = New System.Drawing.Point(104, 249)
        Me.txtAddress.MaxLength = 40
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(416, 21)
        Me.txtAddress.TabIndex = 19
        Me.txtAddress.TabStop = False
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(16, 248)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(88, 23)
        Me.lblAddress.TabIndex = 18
        Me.lblAddress.Text = "주소:"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUncollect
        '
        Me.txtUncollect.BackColor = System.Drawing.SystemColors.Window
        Me.txtUncollect.ForeColor = System.Drawing.Color.Red
        Me.txtUncollect.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUncollect.Location = New System.Drawing.Point(112, 209)
        Me.txtUncollect.MaxLength = 20
        Me.txtUncollect.Name = "txtUncollect"
        Me.txtUncollect.ReadOnly = True
        Me.txtUncollect.Size = New System.Drawing.Size(120, 21)
        Me.txtUncollect.TabIndex = 13
        Me.txtUncollect.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUncollect
        '
        Me.lblUncollect.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUncollect.Location = New System.Drawing.Point(16, 208)
        Me.lblUncollect.Name = "lblUncollect"
        Me.lblUncollect.Size = New System.Drawing.Size(88, 23)
        Me.lblUncollect.TabIndex = 12
        Me.lblUncollect.Text = "미납금:"
        Me.lblUncollect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEnddate
        '
        Me.lblEnddate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnddate.Location = New System.Drawing.Point(16, 176)
        Me.lblEnddate.Name = "lblEnddate"
        Me.lblEnddate.Size = New System.Drawing.Size(88, 23)
        Me.lblEnddate.TabIndex = 10
        Me.lblEnddate.Text = "퇴원일자:"
        Me.lblEnddate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRegdate
        '
        Me.lblRegdate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRegdate.Location = New System.Drawing.Point(16, 144)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(88, 23)
        Me.lblRegdate.TabIndex = 8
        Me.lblRegdate.Text = "등록일자:"
        Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTel
        '
        Me.lblTel.Location = New System.Drawing.Point(16, 48)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(88, 23)
        Me.lblTel.TabIndex = 2
        Me.lblTel.Text = "전화번호:"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel.Location = New System.Drawing.Point(112, 49)
        Me.txtTel.MaxLength = 4
        Me.txtTel.Name = "txtTel"
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(176, 21)
        Me.txtTel.TabIndex = 3
        Me.txtTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.SystemColors.Window
        Me.txtMobile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMobile.Location = New System.Drawing.Point(112, 81)
        Me.txtMobile.MaxLength = 4
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ReadOnly = True
        Me.txtMobile.Size = New System.Drawing.Size(176, 21)
        Me.txtMobile.TabIndex = 5
        Me.txtMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPMobile
        '
        Me.txtPMobile.BackColor = System.Drawing.SystemColors.Window
        Me.txtPMobile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPMobile.Location = New System.Drawing.Point(112, 113)
        Me.txtPMobile.MaxLength = 4
        Me.txtPMobile.Name = "txtPMobile"
        Me.txtPMobile.ReadOnly = True
        Me.txtPMobile.Size = New System.Drawing.Size(176, 21)
        Me.txtPMobile.TabIndex = 7
        Me.txtPMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(16, 16)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(88, 23)
        Me.lblEmail.TabIndex = 0
        Me.lblEmail.Text = "e-메일:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Location = New System.Drawing.Point(112, 17)
        Me.txtEmail.MaxLength = 40
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(176, 21)
        Me.txtEmail.TabIndex = 1
        Me.txtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMobile
        '
        Me.lblMobile.Location = New System.Drawing.Point(16, 80)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(88, 23)
        Me.lblMobile.TabIndex = 4
        Me.lblMobile.Text = "수강생 휴대폰:"
        Me.lblMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPMobile
        '
        Me.lblPMobile.Location = New System.Drawing.Point(16, 112)
        Me.lblPMobile.Name = "lblPMobile"
        Me.lblPMobile.Size = New System.Drawing.Size(88, 23)
        Me.lblPMobile.TabIndex = 6
        Me.lblPMobile.Text = "학부모 휴대폰:"
        Me.lblPMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabMember
        '
        Me.tabMember.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabMember.Controls.Add(Me.tabInfo)
        Me.tabMember.Controls.Add(Me.tabSubject)
        Me.tabMember.Controls.Add(Me.tabPayment)
        Me.tabMember.Controls.Add(Me.tabAttend)
        Me.tabMember.Controls.Add(Me.tabCounsel)
        Me.tabMember.Controls.Add(Me.tabSMS)
        Me.tabMember.Controls.Add(Me.tabBook)
        Me.tabMember.Location = New System.Drawing.Point(440, 352)
        Me.tabMember.Name = "tabMember"
        Me.tabMember.SelectedIndex = 0
        Me.tabMember.Size = New System.Drawing.Size(584, 280)
        Me.tabMember.TabIndex = 5
        '
        'tabInfo
        '
        Me.tabInfo.BackColor = System.Drawing.Color.White
        Me.tabInfo.Controls.Add(Me.txtEndmemo)
        Me.tabInfo.Controls.Add(Me.lblEndmemo)
        Me.tabInfo.Controls.Add(Me.txtMemo)
        Me.tabInfo.Controls.Add(Me.lblMemo)
        Me.tabInfo.Controls.Add(Me.grpAddInfo)
        Me.tabInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabInfo.Name = "tabInfo"
        Me.tabInfo.Size = New System.Drawing.Size(576, 254)
        Me.tabInfo.TabIndex = 7
        Me.tabInfo.Text = "등록정보"
        '
        'txtEndmemo
        '
        Me.txtEndmemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndmemo.BackColor = System.Drawing.SystemColors.Window
        Me.txtEndmemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtEndmemo.Location = New System.Drawing.Point(320, 32)
        Me.txtEndmemo.MaxLength = 200
        Me.txtEndmemo.Multiline = True
        Me.txtEndmemo.Name = "txtEndmemo"
        Me.txtEndmemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEndmemo.Size = New System.Drawing.Size(248, 88)
        Me.txtEndmemo.TabIndex = 2
        Me.txtEndmemo.TabStop = False
        '
        'lblEndmemo
        '
        Me.lblEndmemo.Location = New System.Drawing.Point(320, 8)
        Me.lblEndmemo.Name = "lblEndmemo"
        Me.lblEndmemo.Size = New System.Drawing.Size(100, 23)
        Me.lblEndmemo.TabIndex = 1
        Me.lblEndmemo.Text = "퇴원 사유:"
        Me.lblEndmemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(320, 160)
        Me.txtMemo.MaxLength = 200
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(248, 87)
        Me.txtMemo.TabIndex = 4
        Me.txtMemo.TabStop = False
        '
        'lblMemo
        '
        Me.lblMemo.Location = New System.Drawing.Point(320, 136)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(100, 23)
        Me.lblMemo.TabIndex = 3
        Me.lblMemo.Text = "사용자 메모:"
        Me.lblMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpAddInfo
        '
        Me.grpAddInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpAddInfo.Controls.Add(Me.btnUncollectModify)
        Me.grpAddInfo.Controls.Add(Me.txtRegdate)
        Me.grpAddInfo.Controls.Add(Me.txtEnddate)
        Me.grpAddInfo.Controls.Add(Me.txtPMobile)
        Me.grpAddInfo.Controls.Add(Me.txtUncollect)
        Me.grpAddInfo.Controls.Add(Me.lblUncollect)
        Me.grpAddInfo.Controls.Add(Me.lblEnddate)
        Me.grpAddInfo.Controls.Add(Me.lblRegdate)
        Me.grpAddInfo.Controls.Add(Me.txtEmail)
        Me.grpAddInfo.Controls.Add(Me.lblEmail)
        Me.grpAddInfo.Controls.Add(Me.lblTel)
        Me.grpAddInfo.Controls.Add(Me.txtTel)
        Me.grpAddInfo.Controls.Add(Me.lblMobile)
        Me.grpAddInfo.Controls.Add(Me.lblPMobile)
        Me.grpAddInfo.Controls.Add(Me.txtMobile)
        Me.grpAddInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpAddInfo.Location = New System.Drawing.Point(8, 8)
        Me.grpAddInfo.Name = "grpAddInfo"
        Me.grpAddInfo.Size = New System.Drawing.Size(304, 239)
        Me.grpAddInfo.TabIndex = 0
        Me.grpAddInfo.TabStop = False
        Me.grpAddInfo.Text = "연락처/추가 정보"
        '
        'btnUncollectModify
        '
        Me.btnUncollectModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnUncollectModify.BackgroundImage = CType(resources.GetObject("btnUncollectModify.BackgroundImage"), System.Drawing.Image)
        Me.btnUncollectModify.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUncollectModify.Location = New System.Drawing.Point(240, 207)
        Me.btnUncollectModify.Name = "btnUncollectModify"
        Me.btnUncollectModify.Size = New System.Drawing.Size(40, 24)
        Me.btnUncollectModify.TabIndex = 14
        Me.btnUncollectModify.UseVisualStyleBackColor = False
        '
        'txtRegdate
        '
        Me.txtRegdate.BackColor = System.Drawing.SystemColors.Window
        Me.txtRegdate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRegdate.Location = New System.Drawing.Point(112, 144)
        Me.txtRegdate.MaxLength = 20
        Me.txtRegdate.Name = "txtRegdate"
        Me.txtRegdate.ReadOnly = True
        Me.txtRegdate.Size = New System.Drawing.Size(120, 21)
        Me.txtRegdate.TabIndex = 9
        Me.txtRegdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEnddate
        '
        Me.txtEnddate.BackColor = System.Drawing.SystemColors.Window
        Me.txtEnddate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEnddate.Location = New System.Drawing.Point(112, 176)
        Me.txtEnddate.MaxLength = 20
        Me.txtEnddate.Name = "txtEnddate"
        Me.txtEnddate.ReadOnly = True
        Me.txtEnddate.Size = New System.Drawing.Size(120, 21)
        Me.txtEnddate.TabIndex = 11
        Me.txtEnddate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabSubject
        '
        Me.tabSubject.BackColor = System.Drawing.Color.White
        Me.tabSubject.Controls.Add(Me.btnSubjectExcel)
        Me.tabSubject.Controls.Add(Me.btnSubjectEnd)
        Me.tabSubject.Controls.Add(Me.btnSubjectChange)
        Me.tabSubject.Controls.Add(Me.btnSubjectRemove)
        Me.tabSubject.Controls.Add(Me.lvSubject)
        Me.tabSubject.Location = New System.Drawing.Point(4, 22)
        Me.tabSubject.Name = "tabSubject"
        Me.tabSubject.Size = New System.Drawing.Size(576, 254)
        Me.tabSubject.TabIndex = 1
        Me.tabSubject.Text = "수강 정보"
        Me.tabSubject.Visible = False
        '
        'btnSubjectExcel
        '
        Me.btnSubjectExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectExcel.Location = New System.Drawing.Point(480, 223)
        Me.btnSubjectExcel.Name = "btnSubjectExcel"
        Me.btnSubjectExcel.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectExcel.TabIndex = 30
        Me.btnSubjectExcel.Text = "엑셀변환"
        Me.btnSubjectExcel.UseVisualStyleBackColor = False
        '
        'btnSubjectEnd
        '
        Me.btnSubjectEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectEnd.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectEnd.Location = New System.Drawing.Point(104, 223)
        Me.btnSubjectEnd.Name = "btnSubjectEnd"
        Me.btnSubjectEnd.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectEnd.TabIndex = 27
        Me.btnSubjectEnd.Text = "종료 수정"
        Me.btnSubjectEnd.UseVisualStyleBackColor = False
        '
        'btnSubjectChange
        '
        Me.btnSubjectChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectChange.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectChange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectChange.Location = New System.Drawing.Point(8, 223)
        Me.btnSubjectChange.Name = "btnSubjectChange"
        Me.btnSubjectChange.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectChange.TabIndex = 29
        Me.btnSubjectChange.Text = "수강 수정"
        Me.btnSubjectChange.UseVisualStyleBackColor = False
        '
        'btnSubjectRemove
        '
        Me.btnSubjectRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectRemove.Location = New System.Drawing.Point(200, 223)
        Me.btnSubjectRemove.Name = "btnSubjectRemove"
        Me.btnSubjectRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnSubjectRemove.TabIndex = 28
        Me.btnSubjectRemove.Text = "수강 삭제"
        Me.btnSubjectRemove.UseVisualStyleBackColor = False
        '
        'lvSubject
        '
        Me.lvSubject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader7, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.GridLines = True
        Me.lvSubject.HideSelection = False
        Me.lvSubject.Location = New System.Drawing.Point(8, 8)
        Me.lvSubject.MultiSelect = False
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(560, 207)
        Me.lvSubject.SmallImageList = Me.imgSubjectIcon
        Me.lvSubject.TabIndex = 26
        Me.lvSubject.UseCompatibleStateImageBehavior = False
        Me.lvSubject.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "수강과목"
        Me.ColumnHeader10.Width = 130
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "등록일자"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "종료일자"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "종료사유"
        Me.ColumnHeader12.Width = 150
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "미납금"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 100
        '
        'imgSubjectIcon
        '
        Me.imgSubjectIcon.ImageStream = CType(resources.GetObject("imgSubjectIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubjectIcon.Images.SetKeyName(0, "")
        Me.imgSubjectIcon.Images.SetKeyName(1, "")
        '
        'tabPayment
        '
        Me.tabPayment.BackColor = System.Drawing.Color.White
        Me.tabPayment.Controls.Add(Me.btnPayRemove)
        Me.tabPayment.Controls.Add(Me.btnPayModify)
        Me.tabPayment.Controls.Add(Me.lvPayment)
        Me.tabPayment.Controls.Add(Me.btnReceiptYear)
        Me.tabPayment.Controls.Add(Me.btnReceipt)
        Me.tabPayment.Location = New System.Drawing.Point(4, 22)
        Me.tabPayment.Name = "tabPayment"
        Me.tabPayment.Size = New System.Drawing.Size(576, 254)
        Me.tabPayment.TabIndex = 5
        Me.tabPayment.Text = "결제 정보"
        Me.tabPayment.Visible = False
        '
        'btnPayRemove
        '
        Me.btnPayRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnPayRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPayRemove.Location = New System.Drawing.Point(104, 223)
        Me.btnPayRemove.Name = "btnPayRemove"
        Me.btnPayRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnPayRemove.TabIndex = 29
        Me.btnPayRemove.Text = "결제 삭제"
        Me.btnPayRemove.UseVisualStyleBackColor = False
        '
        'btnPayModify
        '
        Me.btnPayModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnPayModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPayModify.Location = New System.Drawing.Point(8, 223)
        Me.btnPayModify.Name = "btnPayModify"
        Me.btnPayModify.Size = New System.Drawing.Size(88, 24)
        Me.btnPayModify.TabIndex = 28
        Me.btnPayModify.Text = "결제 수정"
        Me.btnPayModify.UseVisualStyleBackColor = False
        '
        'lvPayment
        '
        Me.lvPayment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31})
        Me.lvPayment.FullRowSelect = True
        Me.lvPayment.GridLines = True
        Me.lvPayment.HideSelection = False
        Me.lvPayment.Location = New System.Drawing.Point(8, 8)
        Me.lvPayment.MultiSelect = False
        Me.lvPayment.Name = "lvPayment"
        Me.lvPayment.Size = New System.Drawing.Size(560, 207)
        Me.lvPayment.SmallImageList = Me.imgCreditIcon
        Me.lvPayment.TabIndex = 27
        Me.lvPayment.UseCompatibleStateImageBehavior = False
        Me.lvPayment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "구분"
        Me.ColumnHeader27.Width = 90
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "납입일자"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader28.Width = 90
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "수강과목"
        Me.ColumnHeader29.Width = 140
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "납부금액"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "월분"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader31.Width = 100
        '
        'imgCreditIcon
        '
        Me.imgCreditIcon.ImageStream = CType(resources.GetObject("imgCreditIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCreditIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCreditIcon.Images.SetKeyName(0, "")
        Me.imgCreditIcon.Images.SetKeyName(1, "")
        Me.imgCreditIcon.Images.SetKeyName(2, "")
        Me.imgCreditIcon.Images.SetKeyName(3, "")
        Me.imgCreditIcon.Images.SetKeyName(4, "")
        Me.imgCreditIcon.Images.SetKeyName(5, "")
        Me.imgCreditIcon.Images.SetKeyName(6, "")
        Me.imgCreditIcon.Images.SetKeyName(7, "")
        Me.imgCreditIcon.Images.SetKeyName(8, "")
        '
        'btnReceiptYear
        '
        Me.btnReceiptYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReceiptYear.BackColor = System.Drawing.SystemColors.Control
        Me.btnReceiptYear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReceiptYear.Location = New System.Drawing.Point(384, 223)
        Me.btnReceiptYear.Name = "btnReceiptYear"
        Me.btnReceiptYear.Size = New System.Drawing.Size(88, 24)
        Me.btnReceiptYear.TabIndex = 14
        Me.btnReceiptYear.Text = "납입증명서"
        Me.btnReceiptYear.UseVisualStyleBackColor = False
        '
        'btnReceipt
        '
        Me.btnReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReceipt.BackColor = System.Drawing.SystemColors.Control
        Me.btnReceipt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReceipt.Location = New System.Drawing.Point(480, 223)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.Size = New System.Drawing.Size(88, 24)
        Me.btnReceipt.TabIndex = 13
        Me.btnReceipt.Text = "영수증 출력"
        Me.btnReceipt.UseVisualStyleBackColor = False
        '
        'tabAttend
        '
        Me.tabAttend.BackColor = System.Drawing.Color.White
        Me.tabAttend.Controls.Add(Me.rdoView2)
        Me.tabAttend.Controls.Add(Me.rdoView1)
        Me.tabAttend.Controls.Add(Me.pnlContent)
        Me.tabAttend.Controls.Add(Me.dtpAttendDate)
        Me.tabAttend.Controls.Add(Me.btnAttendNext)
        Me.tabAttend.Controls.Add(Me.btnAttendPrev)
        Me.tabAttend.Controls.Add(Me.lvAttend)
        Me.tabAttend.Location = New System.Drawing.Point(4, 22)
        Me.tabAttend.Name = "tabAttend"
        Me.tabAttend.Size = New System.Drawing.Size(576, 254)
        Me.tabAttend.TabIndex = 6
        Me.tabAttend.Text = "출결 현황"
        '
        'rdoView2
        '
        Me.rdoView2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoView2.Location = New System.Drawing.Point(328, 8)
        Me.rdoView2.Name = "rdoView2"
        Me.rdoView2.Size = New System.Drawing.Size(72, 24)
        Me.rdoView2.TabIndex = 46
        Me.rdoView2.Text = "표 보기"
        '
        'rdoView1
        '
        Me.rdoView1.Checked = True
        Me.rdoView1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoView1.Location = New System.Drawing.Point(248, 8)
        Me.rdoView1.Name = "rdoView1"
        Me.rdoView1.Size = New System.Drawing.Size(72, 24)
        Me.rdoView1.TabIndex = 45
        Me.rdoView1.TabStop = True
        Me.rdoView1.Text = "달력 보기"
        '
        'pnlContent
        '
        Me.pnlContent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnlContent.Location = New System.Drawing.Point(8, 40)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Size = New System.Drawing.Size(560, 207)
        Me.pnlContent.TabIndex = 39
        '
        'dtpAttendDate
        '
        Me.dtpAttendDate.CustomFormat = "yyyy년 MM월"
        Me.dtpAttendDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttendDate.Location = New System.Drawing.Point(8, 10)
        Me.dtpAttendDate.Name = "dtpAttendDate"
        Me.dtpAttendDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpAttendDate.TabIndex = 42
        '
        'btnAttendNext
        '
        Me.btnAttendNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendNext.BackgroundImage = CType(resources.GetObject("btnAttendNext.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendNext.Location = New System.Drawing.Point(200, 8)
        Me.btnAttendNext.Name = "btnAttendNext"
        Me.btnAttendNext.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendNext.TabIndex = 41
        Me.btnAttendNext.UseVisualStyleBackColor = False
        '
        'btnAttendPrev
        '
        Me.btnAttendPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendPrev.BackgroundImage = CType(resources.GetObject("btnAttendPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendPrev.Location = New System.Drawing.Point(152, 8)
        Me.btnAttendPrev.Name = "btnAttendPrev"
        Me.btnAttendPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendPrev.TabIndex = 40
        Me.btnAttendPrev.UseVisualStyleBackColor = False
        '
        'lvAttend
        '
        Me.lvAttend.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvAttend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38})
        Me.lvAttend.FullRowSelect = True
        Me.lvAttend.GridLines = True
        Me.lvAttend.HideSelection = False
        Me.lvAttend.Location = New System.Drawing.Point(8, 40)
        Me.lvAttend.MultiSelect = False
        Me.lvAttend.Name = "lvAttend"
        Me.lvAttend.Size = New System.Drawing.Size(560, 207)
        Me.lvAttend.SmallImageList = Me.imgAttendIcon
        Me.lvAttend.TabIndex = 47
        Me.lvAttend.UseCompatibleStateImageBehavior = False
        Me.lvAttend.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "일자"
        Me.ColumnHeader36.Width = 100
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "시간"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader37.Width = 142
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "출입기록"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader38.Width = 160
        '
        'imgAttendIcon
        '
        Me.imgAttendIcon.ImageStream = CType(resources.GetObject("imgAttendIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendIcon.Images.SetKeyName(0, "")
        Me.imgAttendIcon.Images.SetKeyName(1, "")
        Me.imgAttendIcon.Images.SetKeyName(2, "")
        Me.imgAttendIcon.Images.SetKeyName(3, "")
        '
        'tabCounsel
        '
        Me.tabCounsel.BackColor = System.Drawing.Color.White
        Me.tabCounsel.Controls.Add(Me.lvCounsel)
        Me.tabCounsel.Location = New System.Drawing.Point(4, 22)
        Me.tabCounsel.Name = "tabCounsel"
        Me.tabCounsel.Size = New System.Drawing.Size(576, 254)
        Me.tabCounsel.TabIndex = 8
        Me.tabCounsel.Text = "상담관리"
        '
        'lvCounsel
        '
        Me.lvCounsel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCounsel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader39, Me.ColumnHeader40})
        Me.lvCounsel.FullRowSelect = True
        Me.lvCounsel.GridLines = True
        Me.lvCounsel.HideSelection = False
        Me.lvCounsel.Location = New System.Drawing.Point(8, 8)
        Me.lvCounsel.MultiSelect = False
        Me.lvCounsel.Name = "lvCounsel"
        Me.lvCounsel.Size = New System.Drawing.Size(560, 239)
        Me.lvCounsel.SmallImageList = Me.imgCounselIcon
        Me.lvCounsel.TabIndex = 40
        Me.lvCounsel.UseCompatibleStateImageBehavior = False
        Me.lvCounsel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "상담 일자"
        Me.ColumnHeader34.Width = 120
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "상담 구분"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader35.Width = 100
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "상담 내용"
        Me.ColumnHeader39.Width = 200
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "상담 선생님"
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader40.Width = 100
        '
        'imgCounselIcon
        '
        Me.imgCounselIcon.ImageStream = CType(resources.GetObject("imgCounselIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCounselIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCounselIcon.Images.SetKeyName(0, "")
        Me.imgCounselIcon.Images.SetKeyName(1, "")
        Me.imgCounselIcon.Images.SetKeyName(2, "")
        Me.imgCounselIcon.Images.SetKeyName(3, "")
        Me.imgCounselIcon.Images.SetKeyName(4, "")
        '
        'tabSMS
        '
        Me.tabSMS.BackColor = System.Drawing.Color.White
        Me.tabSMS.Controls.Add(Me.lvSMS)
        Me.tabSMS.Controls.Add(Me.btnSmsNext)
        Me.tabSMS.Controls.Add(Me.btnSmsPrev)
        Me.tabSMS.Controls.Add(Me.dtpDate)
        Me.tabSMS.Location = New System.Drawing.Point(4, 22)
        Me.tabSMS.Name = "tabSMS"
        Me.tabSMS.Size = New System.Drawing.Size(576, 254)
        Me.tabSMS.TabIndex = 9
        Me.tabSMS.Text = "SMS현황"
        '
        'lvSMS
        '
        Me.lvSMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvSMS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader76})
        Me.lvSMS.FullRowSelect = True
        Me.lvSMS.GridLines = True
        Me.lvSMS.HideSelection = False
        Me.lvSMS.Location = New System.Drawing.Point(8, 40)
        Me.lvSMS.MultiSelect = False
        Me.lvSMS.Name = "lvSMS"
        Me.lvSMS.Size = New System.Drawing.Size(560, 207)
        Me.lvSMS.SmallImageList = Me.imgSmsIcon
        Me.lvSMS.TabIndex = 39
        Me.lvSMS.UseCompatibleStateImageBehavior = False
        Me.lvSMS.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "결과"
        Me.ColumnHeader73.Width = 80
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "전송 구분"
        Me.ColumnHeader74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader74.Width = 80
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "메시지"
        Me.ColumnHeader75.Width = 250
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "전송일시"
        Me.ColumnHeader76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader76.Width = 120
        '
        'imgSmsIcon
        '
        Me.imgSmsIcon.ImageStream = CType(resources.GetObject("imgSmsIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSmsIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSmsIcon.Images.SetKeyName(0, "")
        Me.imgSmsIcon.Images.SetKeyName(1, "")
        Me.imgSmsIcon.Images.SetKeyName(2, "")
        '
        'btnSmsNext
        '
        Me.btnSmsNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnSmsNext.BackgroundImage = CType(resources.GetObject("btnSmsNext.BackgroundImage"), System.Drawing.Image)
        Me.btnSmsNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSmsNext.Location = New System.Drawing.Point(200, 8)
        Me.btnSmsNext.Name = "btnSmsNext"
        Me.btnSmsNext.Size = New System.Drawing.Size(40, 24)
        Me.btnSmsNext.TabIndex = 38
        Me.btnSmsNext.UseVisualStyleBackColor = False
        '
        'btnSmsPrev
        '
        Me.btnSmsPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnSmsPrev.BackgroundImage = CType(resources.GetObject("btnSmsPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnSmsPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSmsPrev.Location = New System.Drawing.Point(152, 8)
        Me.btnSmsPrev.Name = "btnSmsPrev"
        Me.btnSmsPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnSmsPrev.TabIndex = 37
        Me.btnSmsPrev.UseVisualStyleBackColor = False
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "yyyy년 MM월"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(8, 10)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpDate.TabIndex = 36
        '
        'tabBook
        '
        Me.tabBook.BackColor = System.Drawing.Color.White
        Me.tabBook.Controls.Add(Me.btnBookSendBack)
        Me.tabBook.Controls.Add(Me.btnBookReturn)
        Me.tabBook.Controls.Add(Me.btnBookRemove)
        Me.tabBook.Controls.Add(Me.btnBookModify)
        Me.tabBook.Controls.Add(Me.lvBook)
        Me.tabBook.Location = New System.Drawing.Point(4, 22)
        Me.tabBook.Name = "tabBook"
        Me.tabBook.Size = New System.Drawing.Size(576, 254)
        Me.tabBook.TabIndex = 10
        Me.tabBook.Text = "교재"
        '
        'btnBookSendBack
        '
        Me.btnBookSendBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookSendBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookSendBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookSendBack.Location = New System.Drawing.Point(200, 223)
        Me.btnBookSendBack.Name = "btnBookSendBack"
        Me.btnBookSendBack.Size = New System.Drawing.Size(88, 24)
        Me.btnBookSendBack.TabIndex = 24
        Me.btnBookSendBack.Text = "반품"
        Me.btnBookSendBack.UseVisualStyleBackColor = False
        '
        'btnBookReturn
        '
        Me.btnBookReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookReturn.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookReturn.Enabled = False
        Me.btnBookReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookReturn.Location = New System.Drawing.Point(8, 223)
        Me.btnBookReturn.Name = "btnBookReturn"
        Me.btnBookReturn.Size = New System.Drawing.Size(88, 24)
        Me.btnBookReturn.TabIndex = 23
        Me.btnBookReturn.Text = "반납"
        Me.btnBookReturn.UseVisualStyleBackColor = False
        '
        'btnBookRemove
        '
        Me.btnBookRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookRemove.Location = New System.Drawing.Point(296, 223)
        Me.btnBookRemove.Name = "btnBookRemove"
        Me.btnBookRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnBookRemove.TabIndex = 22
        Me.btnBookRemove.Text = "삭제"
        Me.btnBookRemove.UseVisualStyleBackColor = False
        '
        'btnBookModify
        '
        Me.btnBookModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookModify.Location = New System.Drawing.Point(104, 223)
        Me.btnBookModify.Name = "btnBookModify"
        Me.btnBookModify.Size = New System.Drawing.Size(88, 24)
        Me.btnBookModify.TabIndex = 21
        Me.btnBookModify.Text = "수정"
        Me.btnBookModify.UseVisualStyleBackColor = False
        '
        'lvBook
        '
        Me.lvBook.AllowColumnReorder = True
        Me.lvBook.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBook.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader48, Me.ColumnHeader79, Me.ColumnHeader89, Me.ColumnHeader50, Me.ColumnHeader61, Me.ColumnHeader88})
        Me.lvBook.FullRowSelect = True
        Me.lvBook.GridLines = True
        Me.lvBook.HideSelection = False
        Me.lvBook.Location = New System.Drawing.Point(8, 8)
        Me.lvBook.Name = "lvBook"
        Me.lvBook.Size = New System.Drawing.Size(560, 207)
        Me.lvBook.SmallImageList = Me.imgBookIcon
        Me.lvBook.TabIndex = 19
        Me.lvBook.Tag = "0"
        Me.lvBook.UseCompatibleStateImageBehavior = False
        Me.lvBook.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "교재명"
        Me.ColumnHeader14.Width = 150
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "구분"
        Me.ColumnHeader48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader48.Width = 80
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "교재비"
        Me.ColumnHeader79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader79.Width = 80
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "납부상태"
        Me.ColumnHeader89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader89.Width = 80
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "납부방법"
        Me.ColumnHeader50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader50.Width = 80
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "대여판매일자"
        Me.ColumnHeader61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader61.Width = 90
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "납부일자"
        Me.ColumnHeader88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader88.Width = 90
        '
        'imgBookIcon
        '
        Me.imgBookIcon.ImageStream = CType(resources.GetObject("imgBookIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBookIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgBookIcon.Images.SetKeyName(0, "")
        Me.imgBookIcon.Images.SetKeyName(1, "")
        Me.imgBookIcon.Images.SetKeyName(2, "")
        Me.imgBookIcon.Images.SetKeyName(3, "")
        Me.imgBookIcon.Images.SetKeyName(4, "")
        '
        'grpSearch
        '
        Me.grpSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSearch.Controls.Add(Me.chkLastSubjectTF)
        Me.grpSearch.Controls.Add(Me.cboSubjectList)
        Me.grpSearch.Controls.Add(Me.Label2)
        Me.grpSearch.Controls.Add(Me.chkEnddate)
        Me.grpSearch.Controls.Add(Me.cboEndReason)
        Me.grpSearch.Controls.Add(Me.Label1)
        Me.grpSearch.Controls.Add(Me.btnSearch)
        Me.grpSearch.Controls.Add(Me.txtKeyword)
        Me.grpSearch.Controls.Add(Me.Label4)
        Me.grpSearch.Controls.Add(Me.lblKeyword)
        Me.grpSearch.Controls.Add(Me.dtpEnddateEnd)
        Me.grpSearch.Controls.Add(Me.dtpEnddateStart)
        Me.grpSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSearch.Location = New System.Drawing.Point(8, 64)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(424, 160)
        Me.grpSearch.TabIndex = 2
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "퇴원생 검색"
        '
        'chkLastSubjectTF
        '
        Me.chkLastSubjectTF.Enabled = False
        Me.chkLastSubjectTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLastSubjectTF.Location = New System.Drawing.Point(312, 23)
        Me.chkLastSubjectTF.Name = "chkLastSubjectTF"
        Me.chkLastSubjectTF.Size = New System.Drawing.Size(104, 24)
        Me.chkLastSubjectTF.TabIndex = 2
        Me.chkLastSubjectTF.Text = "마지막 수강만"
        '
        'cboSubjectList
        '
        Me.cboSubjectList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectList.Location = New System.Drawing.Point(120, 25)
        Me.cboSubjectList.Name = "cboSubjectList"
        Me.cboSubjectList.Size = New System.Drawing.Size(184, 20)
        Me.cboSubjectList.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "수강과목:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEnddate
        '
        Me.chkEnddate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnddate.Location = New System.Drawing.Point(16, 87)
        Me.chkEnddate.Name = "chkEnddate"
        Me.chkEnddate.Size = New System.Drawing.Size(104, 24)
        Me.chkEnddate.TabIndex = 5
        Me.chkEnddate.Text = "퇴원일자:"
        '
        'cboEndReason
        '
        Me.cboEndReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEndReason.Items.AddRange(New Object() {"전체 분류 보기", "수강과목 이수", "교우관계", "선생님", "수강료", "성적", "이사", "기타"})
        Me.cboEndReason.Location = New System.Drawing.Point(120, 57)
        Me.cboEndReason.Name = "cboEndReason"
        Me.cboEndReason.Size = New System.Drawing.Size(184, 20)
        Me.cboEndReason.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "퇴원분류:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch.Location = New System.Drawing.Point(312, 119)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 24)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(120, 121)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(184, 21)
        Me.txtKeyword.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(224, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "~"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKeyword
        '
        Me.lblKeyword.Location = New System.Drawing.Point(16, 120)
        Me.lblKeyword.Name = "lblKeyword"
        Me.lblKeyword.Size = New System.Drawing.Size(100, 23)
        Me.lblKeyword.TabIndex = 9
        Me.lblKeyword.Text = "학생명:"
        Me.lblKeyword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpEnddateEnd
        '
        Me.dtpEnddateEnd.Enabled = False
        Me.dtpEnddateEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEnddateEnd.Location = New System.Drawing.Point(248, 89)
        Me.dtpEnddateEnd.Name = "dtpEnddateEnd"
        Me.dtpEnddateEnd.Size = New System.Drawing.Size(104, 21)
        Me.dtpEnddateEnd.TabIndex = 8
        '
        'dtpEnddateStart
        '
        Me.dtpEnddateStart.Enabled = False
        Me.dtpEnddateStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEnddateStart.Location = New System.Drawing.Point(120, 89)
        Me.dtpEnddateStart.Name = "dtpEnddateStart"
        Me.dtpEnddateStart.Size = New System.Drawing.Size(104, 21)
        Me.dtpEnddateStart.TabIndex = 6
        '
        'lvMember
        '
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch01Code, Me.ch02Name, Me.ch03Div, Me.ch04RegDate, Me.ch05EndDate, Me.ch06Tel, Me.ch07MobileC, Me.ch08MobileP, Me.ch09NickName, Me.ch10Grade, Me.ch11EndReason})
        Me.lvMember.ContextMenu = Me.MyContextMenu
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 232)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(424, 400)
        Me.lvMember.SmallImageList = Me.imgEmoticon
        Me.lvMember.TabIndex = 3
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ch01Code
        '
        Me.ch01Code.Text = "학생번호"
        Me.ch01Code.Width = 80
        '
        'ch02Name
        '
        Me.ch02Name.Text = "학생명"
        Me.ch02Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ch02Name.Width = 80
        '
        'ch03Div
        '
        Me.ch03Div.Text = "분류"
        Me.ch03Div.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ch03Div.Width = 90
        '
        'ch04RegDate
        '
        Me.ch04RegDate.Text = "학원등록일"
        Me.ch04RegDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ch04RegDate.Width = 0
        '
        'ch05EndDate
        '
        Me.ch05EndDate.Text = "퇴원일자"
        Me.ch05EndDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ch05EndDate.Width = 90
        '
        'ch06Tel
        '
        Me.ch06Tel.Text = "전화번호"
        Me.ch06Tel.Width = 0
        '
        'ch07MobileC
        '
        Me.ch07MobileC.Text = "학생폰"
        Me.ch07MobileC.Width = 0
        '
        'ch08MobileP
        '
        Me.ch08MobileP.Text = "학부모폰"
        Me.ch08MobileP.Width = 0
        '
        'ch09NickName
        '
        Me.ch09NickName.Text = "별칭"
        Me.ch09NickName.Width = 0
        '
        'ch10Grade
        '
        Me.ch10Grade.Text = "등급"
        Me.ch10Grade.Width = 0
        '
        'ch11EndReason
        '
        Me.ch11EndReason.Text = "퇴원사유"
        Me.ch11EndReason.Width = 0
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIs01Code, Me.mnuIs02Name, Me.mnuIs03Dvi, Me.mnuIs04RegDate, Me.mnuIs05EndDate, Me.mnuIsTel, Me.mnuIs09Nickname, Me.mnuIs10Level})
        '
        'mnuIs01Code
        '
        Me.mnuIs01Code.Checked = True
        Me.mnuIs01Code.Index = 0
        Me.mnuIs01Code.Text = "학생번호"
        '
        'mnuIs02Name
        '
        Me.mnuIs02Name.Checked = True
        Me.mnuIs02Name.Index = 1
        Me.mnuIs02Name.Text = "학생명"
        '
        'mnuIs03Dvi
        '
        Me.mnuIs03Dvi.Checked = True
        Me.mnuIs03Dvi.Index = 2
        Me.mnuIs03Dvi.Text = "분류"
        '
        'mnuIs04RegDate
        '
        Me.mnuIs04RegDate.Index = 3
        Me.mnuIs04RegDate.Text = "학원등록일"
        '
        'mnuIs05EndDate
        '
        Me.mnuIs05EndDate.Checked = True
        Me.mnuIs05EndDate.Index = 4
        Me.mnuIs05EndDate.Text = "학원퇴원일"
        '
        'mnuIsTel
        '
        Me.mnuIsTel.Index = 5
        Me.mnuIsTel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIs06Tel, Me.mnuIs07Mobile1, Me.mnuIs08Mobile2})
        Me.mnuIsTel.Text = "전화번호"
        '
        'mnuIs06Tel
        '
        Me.mnuIs06Tel.Index = 0
        Me.mnuIs06Tel.Text = "전화번호"
        '
        'mnuIs07Mobile1
        '
        Me.mnuIs07Mobile1.Index = 1
        Me.mnuIs07Mobile1.Text = "학생 핸드폰"
        '
        'mnuIs08Mobile2
        '
        Me.mnuIs08Mobile2.Index = 2
        Me.mnuIs08Mobile2.Text = "학부모 핸드폰"
        '
        'mnuIs09Nickname
        '
        Me.mnuIs09Nickname.Index = 6
        Me.mnuIs09Nickname.Text = "별칭"
        '
        'mnuIs10Level
        '
        Me.mnuIs10Level.Index = 7
        Me.mnuIs10Level.Text = "등급"
        '
        'imgEmoticon
        '
        Me.imgEmoticon.ImageStream = CType(resources.GetObject("imgEmoticon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgEmoticon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgEmoticon.Images.SetKeyName(0, "")
        Me.imgEmoticon.Images.SetKeyName(1, "")
        '
        'imgAttendTextIcon
        '
        Me.imgAttendTextIcon.ImageStream = CType(resources.GetObject("imgAttendTextIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendTextIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendTextIcon.Images.SetKeyName(0, "")
        Me.imgAttendTextIcon.Images.SetKeyName(1, "")
        Me.imgAttendTextIcon.Images.SetKeyName(2, "")
        Me.imgAttendTextIcon.Images.SetKeyName(3, "")
        Me.imgAttendTextIcon.Images.SetKeyName(4, "")
        '
        'frmOverMember
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1032, 664)
        Me.Controls.Add(Me.lvMember)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.tabMember)
        Me.Controls.Add(Me.grpInfo1)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(952, 698)
        Me.Name = "frmOverMember"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "퇴원생 관리"
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInfo1.ResumeLayout(False)
        Me.grpInfo1.PerformLayout()
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMember.ResumeLayout(False)
        Me.tabInfo.ResumeLayout(False)
        Me.tabInfo.PerformLayout()
        Me.grpAddInfo.ResumeLayout(False)
        Me.grpAddInfo.PerformLayout()
        Me.tabSubject.ResumeLayout(False)
        Me.tabPayment.ResumeLayout(False)
        Me.tabAttend.ResumeLayout(False)
        Me.tabCounsel.ResumeLayout(False)
        Me.tabSMS.ResumeLayout(False)
        Me.tabBook.ResumeLayout(False)
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
