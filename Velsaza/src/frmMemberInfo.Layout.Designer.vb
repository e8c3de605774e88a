Partial Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
        '수정하려면 Windows Form 디자이너를 사용하십시오. 
        '코드 편집기를 사용하여 수정하지 마십시오.
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberInfo))
        Me.pnlToolbar = New System.Windows.Forms.Panel()
        Me.ucMemberRemove = New ValreTra.NControlButtons()
        Me.ucMemberEnd = New ValreTra.NControlButtons()
        Me.ucMemberModify = New ValreTra.NControlButtons()
        Me.ucMemberAdd = New ValreTra.NControlButtons()
        Me.ucCounsel = New ValreTra.NControlButtons()
        Me.ucPaymentAdd = New ValreTra.NControlButtons()
        Me.ucSubjectAdd = New ValreTra.NControlButtons()
        Me.ucMemberAttend = New ValreTra.NControlButtons()
        Me.ucPoint = New ValreTra.NControlButtons()
        Me.ucPhotoChange = New ValreTra.NControlButtons()
        Me.ucPhoneCall = New ValreTra.NControlButtons()
        Me.ucSMS = New ValreTra.NControlButtons()
        Me.ucClose = New ValreTra.NControlButtons()
        Me.ucAcaHP = New ValreTra.NControlButtons()
        Me.ucMemberCard = New ValreTra.NControlButtons()
        Me.Line = New System.Windows.Forms.Label()
        Me.picMbrStatus = New System.Windows.Forms.PictureBox()
        Me.tabMember = New System.Windows.Forms.TabControl()
        Me.tabInfo = New System.Windows.Forms.TabPage()
        Me.btnMemoModify = New ValreTra.VistaControls.VistaButton()
        Me.rdoEtcView2 = New System.Windows.Forms.RadioButton()
        Me.rdoEtcView1 = New System.Windows.Forms.RadioButton()
        Me.lblMemoStatus = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.grpPhoneList = New System.Windows.Forms.GroupBox()
        Me.txtPayDateCount = New System.Windows.Forms.TextBox()
        Me.btnPointDetail = New System.Windows.Forms.Button()
        Me.txtPoint = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnUncollectModify = New System.Windows.Forms.Button()
        Me.txtRegreason = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtPMobile = New System.Windows.Forms.TextBox()
        Me.txtEnddate = New System.Windows.Forms.TextBox()
        Me.txtRegdate = New System.Windows.Forms.TextBox()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.lblPMobile = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtUncollect = New System.Windows.Forms.TextBox()
        Me.lblRegdate = New System.Windows.Forms.Label()
        Me.lblUncollect = New System.Windows.Forms.Label()
        Me.lblEnddate = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.btnMemoSave = New System.Windows.Forms.Label()
        Me.lstSubject = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader51 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader52 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgSubjectList = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlEtcField = New System.Windows.Forms.GroupBox()
        Me.txtEtc2 = New System.Windows.Forms.TextBox()
        Me.lblEtcTitle2 = New System.Windows.Forms.Label()
        Me.txtEtc3 = New System.Windows.Forms.TextBox()
        Me.lblEtcTitle3 = New System.Windows.Forms.Label()
        Me.lblEtcTitle1 = New System.Windows.Forms.Label()
        Me.txtEtc1 = New System.Windows.Forms.TextBox()
        Me.tabSubject = New System.Windows.Forms.TabPage()
        Me.btnSubjectMove = New System.Windows.Forms.Button()
        Me.btnTimetablePreview = New System.Windows.Forms.Button()
        Me.chkIsViewSubject = New System.Windows.Forms.CheckBox()
        Me.btnSubjectPlan = New System.Windows.Forms.Button()
        Me.btnAttendHomeTime = New System.Windows.Forms.Button()
        Me.lvSubject = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader180 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgSubjectIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSubjectEnd = New System.Windows.Forms.Button()
        Me.btnSubjectChange = New System.Windows.Forms.Button()
        Me.btnSubjectRemove = New System.Windows.Forms.Button()
        Me.btnSubjectRegister = New System.Windows.Forms.Button()
        Me.tabPayment = New System.Windows.Forms.TabPage()
        Me.btnEducation = New System.Windows.Forms.Button()
        Me.btnPaymentSearch = New System.Windows.Forms.Button()
        Me.txtPaymentKeyword = New System.Windows.Forms.TextBox()
        Me.btnPaymentRefund = New System.Windows.Forms.Button()
        Me.chkViewEtcPrice = New System.Windows.Forms.CheckBox()
        Me.chkViewToolPrice = New System.Windows.Forms.CheckBox()
        Me.chkViewExamPrice = New System.Windows.Forms.CheckBox()
        Me.chkViewBookPrice = New System.Windows.Forms.CheckBox()
        Me.chkViewPrice = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dtpPayEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpPayStart = New System.Windows.Forms.DateTimePicker()
        Me.lvPayment = New System.Windows.Forms.ListView()
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgCreditIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnReceiptYear = New System.Windows.Forms.Button()
        Me.btnReceipt = New System.Windows.Forms.Button()
        Me.btnPayRemove = New System.Windows.Forms.Button()
        Me.btnPay = New System.Windows.Forms.Button()
        Me.btnPayModify = New System.Windows.Forms.Button()
        Me.btnPayExcel = New System.Windows.Forms.Button()
        Me.tabBook = New System.Windows.Forms.TabPage()
        Me.btnBookExcel = New System.Windows.Forms.Button()
        Me.btnBookSendBack = New System.Windows.Forms.Button()
        Me.btnBookReturn = New System.Windows.Forms.Button()
        Me.btnBookRemove = New System.Windows.Forms.Button()
        Me.btnBookSell = New System.Windows.Forms.Button()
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
        Me.tabSms = New System.Windows.Forms.TabPage()
        Me.lvSMS = New System.Windows.Forms.ListView()
        Me.ColumnHeader73 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader74 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader91 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader75 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader76 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgSmsIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSmsNext = New System.Windows.Forms.Button()
        Me.btnSmsPrev = New System.Windows.Forms.Button()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.tabAttend = New System.Windows.Forms.TabPage()
        Me.btnAttendModify = New System.Windows.Forms.Button()
        Me.rdoView3 = New System.Windows.Forms.RadioButton()
        Me.btnAttendRemove = New System.Windows.Forms.Button()
        Me.rdoView2 = New System.Windows.Forms.RadioButton()
        Me.rdoView1 = New System.Windows.Forms.RadioButton()
        Me.dtpAttendDate = New System.Windows.Forms.DateTimePicker()
        Me.btnAttendNext = New System.Windows.Forms.Button()
        Me.btnAttendPrev = New System.Windows.Forms.Button()
        Me.grpInfo7 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.imgAttendTextIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.lblAttendReason = New System.Windows.Forms.Label()
        Me.txtAttDate = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtHomeTime = New System.Windows.Forms.TextBox()
        Me.lblHomeTime = New System.Windows.Forms.Label()
        Me.txtAttendTime = New System.Windows.Forms.TextBox()
        Me.txtAttendDay = New System.Windows.Forms.TextBox()
        Me.lblAttendTime = New System.Windows.Forms.Label()
        Me.lblAttendDay = New System.Windows.Forms.Label()
        Me.pnlContent = New System.Windows.Forms.Panel()
        Me.lvAttend = New System.Windows.Forms.ListView()
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader90 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgAttendIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlAttendMemo = New System.Windows.Forms.Panel()
        Me.btnAttendMemoSave = New System.Windows.Forms.Button()
        Me.lblAttendMemo = New System.Windows.Forms.Label()
        Me.txtAttendMemo = New System.Windows.Forms.TextBox()
        Me.tabCounsel = New System.Windows.Forms.TabPage()
        Me.cboCounselTeacher = New System.Windows.Forms.ComboBox()
        Me.rdoViewCID = New System.Windows.Forms.RadioButton()
        Me.rdoViewCounsel = New System.Windows.Forms.RadioButton()
        Me.btnCounselPrint = New System.Windows.Forms.Button()
        Me.btnCounselModify = New System.Windows.Forms.Button()
        Me.btnCounselRemove = New System.Windows.Forms.Button()
        Me.btnCounselAdd = New System.Windows.Forms.Button()
        Me.lvCidList = New System.Windows.Forms.ListView()
        Me.ColumnHeader60 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader66 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader77 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader78 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgCidIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.lvCounsel = New System.Windows.Forms.ListView()
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader39 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgCounselIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.tabExampleSchool = New System.Windows.Forms.TabPage()
        Me.lvExampleSchool = New System.Windows.Forms.ListView()
        Me.ColumnHeader82 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader83 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader84 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader85 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader86 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader93 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader94 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgExampleIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.rdoViewExampleSchool = New System.Windows.Forms.RadioButton()
        Me.rdoViewExampleAcademy = New System.Windows.Forms.RadioButton()
        Me.dtpScoreDate = New System.Windows.Forms.DateTimePicker()
        Me.btnScoreNext = New System.Windows.Forms.Button()
        Me.btnScorePrev = New System.Windows.Forms.Button()
        Me.btnScoreExampleModify = New System.Windows.Forms.Button()
        Me.btnScoreExampleRemove = New System.Windows.Forms.Button()
        Me.btnScoreExampleAdd = New System.Windows.Forms.Button()
        Me.tabFamily = New System.Windows.Forms.TabPage()
        Me.lvFamily = New System.Windows.Forms.ListView()
        Me.ColumnHeader42 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader43 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader44 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader45 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader87 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader46 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader47 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgEmoticon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnFamilyRemove = New System.Windows.Forms.Button()
        Me.btnFamilyModify = New System.Windows.Forms.Button()
        Me.btnFamilyAdd = New System.Windows.Forms.Button()
        Me.tabLicense = New System.Windows.Forms.TabPage()
        Me.btnLicenseModify = New System.Windows.Forms.Button()
        Me.lvLicense = New System.Windows.Forms.ListView()
        Me.ColumnHeader53 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader54 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader55 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader56 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader57 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader58 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgLicenseIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnLicenseManager = New System.Windows.Forms.Button()
        Me.btnLicenseRemove = New System.Windows.Forms.Button()
        Me.btnLicenseRegister = New System.Windows.Forms.Button()
        Me.tabCar = New System.Windows.Forms.TabPage()
        Me.lvCar = New System.Windows.Forms.ListView()
        Me.ColumnHeader62 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader63 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader64 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader65 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader59 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader49 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgCarIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCarModify = New System.Windows.Forms.Button()
        Me.btnCarRemove = New System.Windows.Forms.Button()
        Me.btnCarRegister = New System.Windows.Forms.Button()
        Me.tabExpire = New System.Windows.Forms.TabPage()
        Me.btnExpireRemove = New System.Windows.Forms.Button()
        Me.btnExpireDelete = New System.Windows.Forms.Button()
        Me.btnExpireModify = New System.Windows.Forms.Button()
        Me.lvExpire = New System.Windows.Forms.ListView()
        Me.ColumnHeader67 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader68 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader92 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader69 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader70 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader71 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader72 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader95 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgDelayIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnExpireCancel = New System.Windows.Forms.Button()
        Me.cboExpireDiv = New System.Windows.Forms.ComboBox()
        Me.btnExtend = New System.Windows.Forms.Button()
        Me.btnExpire = New System.Windows.Forms.Button()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel6 = New System.Windows.Forms.StatusBarPanel()
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox()
        Me.imgStatus = New System.Windows.Forms.ImageList(Me.components)
        Me.tabList = New System.Windows.Forms.TabControl()
        Me.tabMemberList = New System.Windows.Forms.TabPage()
        Me.lvMember = New System.Windows.Forms.ListView()
        Me.chCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNickname = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMemberSubject = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTeacher = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chClass = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSubjectAddinfo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMobile1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMobile2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLevel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSchool = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chGrade = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPayDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRegDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEtcInfo1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEtcInfo2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEtcInfo3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu()
        Me.mnuIsCode = New System.Windows.Forms.MenuItem()
        Me.mnuIsName = New System.Windows.Forms.MenuItem()
        Me.mnuIsNickname = New System.Windows.Forms.MenuItem()
        Me.mnuIsSubject = New System.Windows.Forms.MenuItem()
        Me.mnuIsTeacher = New System.Windows.Forms.MenuItem()
        Me.mnuIsClass = New System.Windows.Forms.MenuItem()
        Me.mnuIsSubjectAddInfo = New System.Windows.Forms.MenuItem()
        Me.mnuIsSex = New System.Windows.Forms.MenuItem()
        Me.mnuIsTel = New System.Windows.Forms.MenuItem()
        Me.mnuIsTel2 = New System.Windows.Forms.MenuItem()
        Me.mnuIsMobile1 = New System.Windows.Forms.MenuItem()
        Me.mnuIsMobile2 = New System.Windows.Forms.MenuItem()
        Me.mnuIsLevel = New System.Windows.Forms.MenuItem()
        Me.mnuIsSchool = New System.Windows.Forms.MenuItem()
        Me.mnuIsGrade = New System.Windows.Forms.MenuItem()
        Me.mnuIsPaydate = New System.Windows.Forms.MenuItem()
        Me.mnuIsRegDate = New System.Windows.Forms.MenuItem()
        Me.mnuEtcInfo1 = New System.Windows.Forms.MenuItem()
        Me.mnuEtcInfo2 = New System.Windows.Forms.MenuItem()
        Me.mnuEtcInfo3 = New System.Windows.Forms.MenuItem()
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox()
        Me.tabSearch = New System.Windows.Forms.TabPage()
        Me.lvSearch = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.grpKeyword = New System.Windows.Forms.GroupBox()
        Me.cboSearchMemberDiv = New System.Windows.Forms.ComboBox()
        Me.btnKeywordSearch = New System.Windows.Forms.Button()
        Me.txtKeyword = New System.Windows.Forms.TextBox()
        Me.cboSearchDiv = New System.Windows.Forms.ComboBox()
        Me.tabAttendList = New System.Windows.Forms.TabPage()
        Me.lvAttendList = New System.Windows.Forms.ListView()
        Me.chAttendName = New System.Windows.Forms.ColumnHeader()
        Me.chAttendTime = New System.Windows.Forms.ColumnHeader()
        Me.chAttendAttend = New System.Windows.Forms.ColumnHeader()
        Me.chAttendEndTime = New System.Windows.Forms.ColumnHeader()
        Me.chAttendHome = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader80 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader81 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmLvSelect = New System.Windows.Forms.ContextMenu()
        Me.cmSelectAll = New System.Windows.Forms.MenuItem()
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem()
        Me.cmInvertAll = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmLvSelectName = New System.Windows.Forms.MenuItem()
        Me.cmLvSelectTime = New System.Windows.Forms.MenuItem()
        Me.cmLvSelectAttend = New System.Windows.Forms.MenuItem()
        Me.cmLvSelectEndTime = New System.Windows.Forms.MenuItem()
        Me.cmLvSelectHome = New System.Windows.Forms.MenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnAttendListNext = New System.Windows.Forms.Button()
        Me.btnAttendListPrev = New System.Windows.Forms.Button()
        Me.dtpAttendListDate = New System.Windows.Forms.DateTimePicker()
        Me.pnlSplitter = New System.Windows.Forms.Panel()
        Me.UcSubjectTop = New ucSubjectTop()
        Me.DataGridTextBoxColumn9 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridBoolColumn1 = New System.Windows.Forms.DataGridBoolColumn()
        Me.DataGridTextBoxColumn7 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn41 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DataGridTextBoxColumn42 = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DataGridTableStyle9 = New System.Windows.Forms.DataGridTableStyle()
        Me.grpInfo1 = New System.Windows.Forms.GroupBox()
        Me.txtFinger = New System.Windows.Forms.Label()
        Me.imgFinger = New System.Windows.Forms.ImageList(Me.components)
        Me.txtSchool = New System.Windows.Forms.TextBox()
        Me.txtJobDiv = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGraduate = New System.Windows.Forms.TextBox()
        Me.btnViewMap = New System.Windows.Forms.Button()
        Me.txtNickname = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnLevelUp = New System.Windows.Forms.Button()
        Me.txtStudentDiv = New System.Windows.Forms.TextBox()
        Me.txtLevel = New System.Windows.Forms.TextBox()
        Me.txtLunar = New System.Windows.Forms.TextBox()
        Me.txtSex = New System.Windows.Forms.TextBox()
        Me.btnSearch2 = New System.Windows.Forms.Button()
        Me.btnSearch1 = New System.Windows.Forms.Button()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.btnCardModify = New System.Windows.Forms.Button()
        Me.txtBirth = New System.Windows.Forms.TextBox()
        Me.txtJumin = New System.Windows.Forms.TextBox()
        Me.txtEducard = New System.Windows.Forms.TextBox()
        Me.lblEducard = New System.Windows.Forms.Label()
        Me.lblBirth = New System.Windows.Forms.Label()
        Me.lblJumin = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblStudentDiv = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblSchoolName = New System.Windows.Forms.Label()
        Me.pnlMemberList = New System.Windows.Forms.Panel()
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.Splitter = New System.Windows.Forms.Splitter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.imgSubjectListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolbar.SuspendLayout()
        CType(Me.picMbrStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMember.SuspendLayout()
        Me.tabInfo.SuspendLayout()
        Me.grpPhoneList.SuspendLayout()
        Me.pnlEtcField.SuspendLayout()
        Me.tabSubject.SuspendLayout()
        Me.tabPayment.SuspendLayout()
        Me.tabBook.SuspendLayout()
        Me.tabSms.SuspendLayout()
        Me.tabAttend.SuspendLayout()
        Me.grpInfo7.SuspendLayout()
        Me.pnlAttendMemo.SuspendLayout()
        Me.tabCounsel.SuspendLayout()
        Me.tabExampleSchool.SuspendLayout()
        Me.tabFamily.SuspendLayout()
        Me.tabLicense.SuspendLayout()
        Me.tabCar.SuspendLayout()
        Me.tabExpire.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabList.SuspendLayout()
        Me.tabMemberList.SuspendLayout()
        Me.tabSearch.SuspendLayout()
        Me.grpKeyword.SuspendLayout()
        Me.tabAttendList.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlSplitter.SuspendLayout()
        Me.grpInfo1.SuspendLayout()
        Me.pnlMemberList.SuspendLayout()
        Me.pnlList.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucMemberRemove)
        Me.pnlToolbar.Controls.Add(Me.ucMemberEnd)
        Me.pnlToolbar.Controls.Add(Me.ucMemberModify)
        Me.pnlToolbar.Controls.Add(Me.ucMemberAdd)
        Me.pnlToolbar.Controls.Add(Me.ucCounsel)
        Me.pnlToolbar.Controls.Add(Me.ucPaymentAdd)
        Me.pnlToolbar.Controls.Add(Me.ucSubjectAdd)
        Me.pnlToolbar.Controls.Add(Me.ucMemberAttend)
        Me.pnlToolbar.Controls.Add(Me.ucPoint)
        Me.pnlToolbar.Controls.Add(Me.ucPhotoChange)
        Me.pnlToolbar.Controls.Add(Me.ucPhoneCall)
        Me.pnlToolbar.Controls.Add(Me.ucSMS)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Controls.Add(Me.ucAcaHP)
        Me.pnlToolbar.Controls.Add(Me.ucMemberCard)
        Me.pnlToolbar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(990, 56)
        Me.pnlToolbar.TabIndex = 0
        '
        'ucMemberRemove
        '
        Me.ucMemberRemove.ButtonStyle = CType(1, Short)
        Me.ucMemberRemove.ButtonText = "삭제"
        Me.ucMemberRemove.Location = New System.Drawing.Point(960, 8)
        Me.ucMemberRemove.Name = "ucMemberRemove"
        Me.ucMemberRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberRemove.TabIndex = 19
        Me.ucMemberRemove.Visible = False
        '
        'ucMemberEnd
        '
        Me.ucMemberEnd.ButtonStyle = CType(1, Short)
        Me.ucMemberEnd.ButtonText = "퇴원"
        Me.ucMemberEnd.Location = New System.Drawing.Point(136, 8)
        Me.ucMemberEnd.Name = "ucMemberEnd"
        Me.ucMemberEnd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberEnd.TabIndex = 18
        '
        'ucMemberModify
        '
        Me.ucMemberModify.ButtonStyle = CType(1, Short)
        Me.ucMemberModify.ButtonText = "수정"
        Me.ucMemberModify.Location = New System.Drawing.Point(72, 8)
        Me.ucMemberModify.Name = "ucMemberModify"
        Me.ucMemberModify.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberModify.TabIndex = 17
        '
        'ucMemberAdd
        '
        Me.ucMemberAdd.ButtonStyle = CType(1, Short)
        Me.ucMemberAdd.ButtonText = "신규등록"
        Me.ucMemberAdd.Location = New System.Drawing.Point(8, 8)
        Me.ucMemberAdd.Name = "ucMemberAdd"
        Me.ucMemberAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberAdd.TabIndex = 16
        '
        'ucCounsel
        '
        Me.ucCounsel.ButtonStyle = CType(2, Short)
        Me.ucCounsel.ButtonText = "상담"
        Me.ucCounsel.Location = New System.Drawing.Point(392, 8)
        Me.ucCounsel.Name = "ucCounsel"
        Me.ucCounsel.Size = New System.Drawing.Size(56, 44)
        Me.ucCounsel.TabIndex = 24
        '
        'ucPaymentAdd
        '
        Me.ucPaymentAdd.ButtonStyle = CType(2, Short)
        Me.ucPaymentAdd.ButtonText = "수납"
        Me.ucPaymentAdd.Location = New System.Drawing.Point(328, 8)
        Me.ucPaymentAdd.Name = "ucPaymentAdd"
        Me.ucPaymentAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucPaymentAdd.TabIndex = 23
        '
        'ucSubjectAdd
        '
        Me.ucSubjectAdd.ButtonStyle = CType(2, Short)
        Me.ucSubjectAdd.ButtonText = "수강등록"
        Me.ucSubjectAdd.Location = New System.Drawing.Point(264, 8)
        Me.ucSubjectAdd.Name = "ucSubjectAdd"
        Me.ucSubjectAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucSubjectAdd.TabIndex = 22
        '
        'ucMemberAttend
        '
        Me.ucMemberAttend.ButtonStyle = CType(2, Short)
        Me.ucMemberAttend.ButtonText = "출석체크"
        Me.ucMemberAttend.Location = New System.Drawing.Point(200, 8)
        Me.ucMemberAttend.Name = "ucMemberAttend"
        Me.ucMemberAttend.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberAttend.TabIndex = 21
        '
        'ucPoint
        '
        Me.ucPoint.ButtonStyle = CType(3, Short)
        Me.ucPoint.ButtonText = "포인트"
        Me.ucPoint.Location = New System.Drawing.Point(648, 8)
        Me.ucPoint.Name = "ucPoint"
        Me.ucPoint.Size = New System.Drawing.Size(56, 44)
        Me.ucPoint.TabIndex = 28
        '
        'ucPhotoChange
        '
        Me.ucPhotoChange.ButtonStyle = CType(3, Short)
        Me.ucPhotoChange.ButtonText = "사진변경"
        Me.ucPhotoChange.Location = New System.Drawing.Point(584, 8)
        Me.ucPhotoChange.Name = "ucPhotoChange"
        Me.ucPhotoChange.Size = New System.Drawing.Size(56, 44)
        Me.ucPhotoChange.TabIndex = 27
        '
        'ucPhoneCall
        '
        Me.ucPhoneCall.ButtonStyle = CType(3, Short)
        Me.ucPhoneCall.ButtonText = "전화걸기"
        Me.ucPhoneCall.Location = New System.Drawing.Point(520, 8)
        Me.ucPhoneCall.Name = "ucPhoneCall"
        Me.ucPhoneCall.Size = New System.Drawing.Size(56, 44)
        Me.ucPhoneCall.TabIndex = 26
        '
        'ucSMS
        '
        Me.ucSMS.ButtonStyle = CType(3, Short)
        Me.ucSMS.ButtonText = "SMS"
        Me.ucSMS.Location = New System.Drawing.Point(456, 8)
        Me.ucSMS.Name = "ucSMS"
        Me.ucSMS.Size = New System.Drawing.Size(56, 44)
        Me.ucSMS.TabIndex = 25
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(840, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 30
        '
        'ucAcaHP
        '
        Me.ucAcaHP.ButtonStyle = CType(4, Short)
        Me.ucAcaHP.ButtonText = "홈페이지"
        Me.ucAcaHP.Location = New System.Drawing.Point(776, 8)
        Me.ucAcaHP.Name = "ucAcaHP"
        Me.ucAcaHP.Size = New System.Drawing.Size(56, 44)
        Me.ucAcaHP.TabIndex = 29
        '
        'ucMemberCard
        '
        Me.ucMemberCard.ButtonStyle = CType(4, Short)
        Me.ucMemberCard.ButtonText = "출력하기"
        Me.ucMemberCard.Location = New System.Drawing.Point(712, 8)
        Me.ucMemberCard.Name = "ucMemberCard"
        Me.ucMemberCard.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberCard.TabIndex = 28
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(990, 2)
        Me.Line.TabIndex = 1
        '
        'picMbrStatus
        '
        Me.picMbrStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picMbrStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMbrStatus.Location = New System.Drawing.Point(254, 66)
        Me.picMbrStatus.Name = "picMbrStatus"
        Me.picMbrStatus.Size = New System.Drawing.Size(184, 40)
        Me.picMbrStatus.TabIndex = 9
        Me.picMbrStatus.TabStop = False
        '
        'tabMember
        '
        Me.tabMember.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabMember.Controls.Add(Me.tabInfo)
        Me.tabMember.Controls.Add(Me.tabSubject)
        Me.tabMember.Controls.Add(Me.tabPayment)
        Me.tabMember.Controls.Add(Me.tabBook)
        Me.tabMember.Controls.Add(Me.tabSms)
        Me.tabMember.Controls.Add(Me.tabAttend)
        Me.tabMember.Controls.Add(Me.tabCounsel)
        Me.tabMember.Controls.Add(Me.tabExampleSchool)
        Me.tabMember.Controls.Add(Me.tabFamily)
        Me.tabMember.Controls.Add(Me.tabLicense)
        Me.tabMember.Controls.Add(Me.tabCar)
        Me.tabMember.Controls.Add(Me.tabExpire)
        Me.tabMember.Location = New System.Drawing.Point(254, 296)
        Me.tabMember.Name = "tabMember"
        Me.tabMember.SelectedIndex = 0
        Me.tabMember.Size = New System.Drawing.Size(728, 336)
        Me.tabMember.TabIndex = 4
        '
        'tabInfo
        '
        Me.tabInfo.BackColor = System.Drawing.Color.White
        Me.tabInfo.Controls.Add(Me.btnMemoModify)
        Me.tabInfo.Controls.Add(Me.rdoEtcView2)
        Me.tabInfo.Controls.Add(Me.rdoEtcView1)
        Me.tabInfo.Controls.Add(Me.lblMemoStatus)
        Me.tabInfo.Controls.Add(Me.Label12)
        Me.tabInfo.Controls.Add(Me.grpPhoneList)
        Me.tabInfo.Controls.Add(Me.txtMemo)
        Me.tabInfo.Controls.Add(Me.btnMemoSave)
        Me.tabInfo.Controls.Add(Me.lstSubject)
        Me.tabInfo.Controls.Add(Me.pnlEtcField)
        Me.tabInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabInfo.Name = "tabInfo"
        Me.tabInfo.Size = New System.Drawing.Size(720, 310)
        Me.tabInfo.TabIndex = 0
        Me.tabInfo.Text = "등록정보"
        '
        'btnMemoModify
        '
        Me.btnMemoModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemoModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnMemoModify.ButtonColorType = ValreTra.VistaControls.VistaButton.ColorType.Normal
        Me.btnMemoModify.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMemoModify.Location = New System.Drawing.Point(648, 158)
        Me.btnMemoModify.Name = "btnMemoModify"
        Me.btnMemoModify.SetImageXGap = 0
        Me.btnMemoModify.SetImageYGap = 0
        Me.btnMemoModify.SetXGap = 0
        Me.btnMemoModify.SetYGap = 0
        Me.btnMemoModify.Size = New System.Drawing.Size(64, 16)
        Me.btnMemoModify.TabIndex = 16
        Me.btnMemoModify.Text = "수정"
        Me.btnMemoModify.UseVisualStyleBackColor = False
        Me.btnMemoModify.Visible = False
        '
        'rdoEtcView2
        '
        Me.rdoEtcView2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoEtcView2.Location = New System.Drawing.Point(400, 8)
        Me.rdoEtcView2.Name = "rdoEtcView2"
        Me.rdoEtcView2.Size = New System.Drawing.Size(104, 24)
        Me.rdoEtcView2.TabIndex = 10
        Me.rdoEtcView2.Text = "추가입력정보"
        '
        'rdoEtcView1
        '
        Me.rdoEtcView1.Checked = True
        Me.rdoEtcView1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoEtcView1.Location = New System.Drawing.Point(296, 8)
        Me.rdoEtcView1.Name = "rdoEtcView1"
        Me.rdoEtcView1.Size = New System.Drawing.Size(104, 24)
        Me.rdoEtcView1.TabIndex = 9
        Me.rdoEtcView1.TabStop = True
        Me.rdoEtcView1.Text = "수강등록정보"
        '
        'lblMemoStatus
        '
        Me.lblMemoStatus.Location = New System.Drawing.Point(424, 152)
        Me.lblMemoStatus.Name = "lblMemoStatus"
        Me.lblMemoStatus.Size = New System.Drawing.Size(100, 23)
        Me.lblMemoStatus.TabIndex = 6
        Me.lblMemoStatus.Text = "(저장됨)"
        Me.lblMemoStatus.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblMemoStatus.Visible = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(296, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "사용자 메모"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'grpPhoneList
        '
        Me.grpPhoneList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpPhoneList.Controls.Add(Me.txtPayDateCount)
        Me.grpPhoneList.Controls.Add(Me.btnPointDetail)
        Me.grpPhoneList.Controls.Add(Me.txtPoint)
        Me.grpPhoneList.Controls.Add(Me.Label5)
        Me.grpPhoneList.Controls.Add(Me.btnUncollectModify)
        Me.grpPhoneList.Controls.Add(Me.txtRegreason)
        Me.grpPhoneList.Controls.Add(Me.Label14)
        Me.grpPhoneList.Controls.Add(Me.txtTel)
        Me.grpPhoneList.Controls.Add(Me.txtMobile)
        Me.grpPhoneList.Controls.Add(Me.txtPMobile)
        Me.grpPhoneList.Controls.Add(Me.txtEnddate)
        Me.grpPhoneList.Controls.Add(Me.txtRegdate)
        Me.grpPhoneList.Controls.Add(Me.lblTel)
        Me.grpPhoneList.Controls.Add(Me.lblMobile)
        Me.grpPhoneList.Controls.Add(Me.lblPMobile)
        Me.grpPhoneList.Controls.Add(Me.lblEmail)
        Me.grpPhoneList.Controls.Add(Me.txtEmail)
        Me.grpPhoneList.Controls.Add(Me.txtUncollect)
        Me.grpPhoneList.Controls.Add(Me.lblRegdate)
        Me.grpPhoneList.Controls.Add(Me.lblUncollect)
        Me.grpPhoneList.Controls.Add(Me.lblEnddate)
        Me.grpPhoneList.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPhoneList.Location = New System.Drawing.Point(8, 8)
        Me.grpPhoneList.Name = "grpPhoneList"
        Me.grpPhoneList.Size = New System.Drawing.Size(280, 295)
        Me.grpPhoneList.TabIndex = 0
        Me.grpPhoneList.TabStop = False
        Me.grpPhoneList.Text = "연락처/추가 정보"
        '
        'txtPayDateCount
        '
        Me.txtPayDateCount.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayDateCount.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayDateCount.Location = New System.Drawing.Point(224, 199)
        Me.txtPayDateCount.MaxLength = 20
        Me.txtPayDateCount.Name = "txtPayDateCount"
        Me.txtPayDateCount.ReadOnly = True
        Me.txtPayDateCount.Size = New System.Drawing.Size(40, 21)
        Me.txtPayDateCount.TabIndex = 26
        Me.txtPayDateCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnPointDetail
        '
        Me.btnPointDetail.BackColor = System.Drawing.SystemColors.Control
        Me.btnPointDetail.BackgroundImage = CType(resources.GetObject("btnPointDetail.BackgroundImage"), System.Drawing.Image)
        Me.btnPointDetail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPointDetail.Location = New System.Drawing.Point(224, 255)
        Me.btnPointDetail.Name = "btnPointDetail"
        Me.btnPointDetail.Size = New System.Drawing.Size(40, 24)
        Me.btnPointDetail.TabIndex = 25
        Me.btnPointDetail.UseVisualStyleBackColor = False
        '
        'txtPoint
        '
        Me.txtPoint.BackColor = System.Drawing.SystemColors.Window
        Me.txtPoint.ForeColor = System.Drawing.Color.Red
        Me.txtPoint.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPoint.Location = New System.Drawing.Point(104, 257)
        Me.txtPoint.MaxLength = 20
        Me.txtPoint.Name = "txtPoint"
        Me.txtPoint.ReadOnly = True
        Me.txtPoint.Size = New System.Drawing.Size(112, 21)
        Me.txtPoint.TabIndex = 24
        Me.txtPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "포인트:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUncollectModify
        '
        Me.btnUncollectModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnUncollectModify.BackgroundImage = CType(resources.GetObject("btnUncollectModify.BackgroundImage"), System.Drawing.Image)
        Me.btnUncollectModify.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUncollectModify.Location = New System.Drawing.Point(224, 226)
        Me.btnUncollectModify.Name = "btnUncollectModify"
        Me.btnUncollectModify.Size = New System.Drawing.Size(40, 24)
        Me.btnUncollectModify.TabIndex = 22
        Me.btnUncollectModify.UseVisualStyleBackColor = False
        '
        'txtRegreason
        '
        Me.txtRegreason.BackColor = System.Drawing.SystemColors.Window
        Me.txtRegreason.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRegreason.Location = New System.Drawing.Point(104, 170)
        Me.txtRegreason.MaxLength = 20
        Me.txtRegreason.Name = "txtRegreason"
        Me.txtRegreason.ReadOnly = True
        Me.txtRegreason.Size = New System.Drawing.Size(160, 21)
        Me.txtRegreason.TabIndex = 21
        Me.txtRegreason.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 169)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 23)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "등록동기:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel.Location = New System.Drawing.Point(104, 54)
        Me.txtTel.MaxLength = 4
        Me.txtTel.Name = "txtTel"
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(160, 21)
        Me.txtTel.TabIndex = 5
        Me.txtTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.SystemColors.Window
        Me.txtMobile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMobile.Location = New System.Drawing.Point(104, 83)
        Me.txtMobile.MaxLength = 4
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ReadOnly = True
        Me.txtMobile.Size = New System.Drawing.Size(160, 21)
        Me.txtMobile.TabIndex = 9
        Me.txtMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPMobile
        '
        Me.txtPMobile.BackColor = System.Drawing.SystemColors.Window
        Me.txtPMobile.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPMobile.Location = New System.Drawing.Point(104, 112)
        Me.txtPMobile.MaxLength = 4
        Me.txtPMobile.Name = "txtPMobile"
        Me.txtPMobile.ReadOnly = True
        Me.txtPMobile.Size = New System.Drawing.Size(160, 21)
        Me.txtPMobile.TabIndex = 13
        Me.txtPMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEnddate
        '
        Me.txtEnddate.BackColor = System.Drawing.SystemColors.Window
        Me.txtEnddate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEnddate.Location = New System.Drawing.Point(104, 199)
        Me.txtEnddate.MaxLength = 20
        Me.txtEnddate.Name = "txtEnddate"
        Me.txtEnddate.ReadOnly = True
        Me.txtEnddate.Size = New System.Drawing.Size(112, 21)
        Me.txtEnddate.TabIndex = 17
        Me.txtEnddate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRegdate
        '
        Me.txtRegdate.BackColor = System.Drawing.SystemColors.Window
        Me.txtRegdate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRegdate.Location = New System.Drawing.Point(104, 141)
        Me.txtRegdate.MaxLength = 20
        Me.txtRegdate.Name = "txtRegdate"
        Me.txtRegdate.ReadOnly = True
        Me.txtRegdate.Size = New System.Drawing.Size(160, 21)
        Me.txtRegdate.TabIndex = 15
        Me.txtRegdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTel
        '
        Me.lblTel.Location = New System.Drawing.Point(16, 53)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(88, 23)
        Me.lblTel.TabIndex = 2
        Me.lblTel.Text = "전화번호:"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMobile
        '
        Me.lblMobile.Location = New System.Drawing.Point(16, 82)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(88, 23)
        Me.lblMobile.TabIndex = 6
        Me.lblMobile.Text = "학생:"
        Me.lblMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPMobile
        '
        Me.lblPMobile.Location = New System.Drawing.Point(16, 111)
        Me.lblPMobile.Name = "lblPMobile"
        Me.lblPMobile.Size = New System.Drawing.Size(88, 23)
        Me.lblPMobile.TabIndex = 10
        Me.lblPMobile.Text = "학부모:"
        Me.lblPMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(16, 24)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(88, 23)
        Me.lblEmail.TabIndex = 0
        Me.lblEmail.Text = "e-메일:"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Location = New System.Drawing.Point(104, 25)
        Me.txtEmail.MaxLength = 25
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(160, 21)
        Me.txtEmail.TabIndex = 1
        Me.txtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtUncollect
        '
        Me.txtUncollect.BackColor = System.Drawing.SystemColors.Window
        Me.txtUncollect.ForeColor = System.Drawing.Color.Red
        Me.txtUncollect.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUncollect.Location = New System.Drawing.Point(104, 228)
        Me.txtUncollect.MaxLength = 20
        Me.txtUncollect.Name = "txtUncollect"
        Me.txtUncollect.ReadOnly = True
        Me.txtUncollect.Size = New System.Drawing.Size(112, 21)
        Me.txtUncollect.TabIndex = 19
        Me.txtUncollect.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRegdate
        '
        Me.lblRegdate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRegdate.Location = New System.Drawing.Point(16, 140)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(88, 23)
        Me.lblRegdate.TabIndex = 14
        Me.lblRegdate.Text = "학원등록일:"
        Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUncollect
        '
        Me.lblUncollect.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUncollect.Location = New System.Drawing.Point(16, 227)
        Me.lblUncollect.Name = "lblUncollect"
        Me.lblUncollect.Size = New System.Drawing.Size(88, 23)
        Me.lblUncollect.TabIndex = 18
        Me.lblUncollect.Text = "미납금:"
        Me.lblUncollect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEnddate
        '
        Me.lblEnddate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEnddate.Location = New System.Drawing.Point(16, 198)
        Me.lblEnddate.Name = "lblEnddate"
        Me.lblEnddate.Size = New System.Drawing.Size(88, 23)
        Me.lblEnddate.TabIndex = 16
        Me.lblEnddate.Text = "다음납부일:"
        Me.lblEnddate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(296, 176)
        Me.txtMemo.MaxLength = 2000
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ReadOnly = True
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(416, 127)
        Me.txtMemo.TabIndex = 4
        Me.txtMemo.TabStop = False
        '
        'btnMemoSave
        '
        Me.btnMemoSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMemoSave.BackColor = System.Drawing.Color.Transparent
        Me.btnMemoSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMemoSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMemoSave.Font = New System.Drawing.Font("굴림", 8.0!)
        Me.btnMemoSave.Location = New System.Drawing.Point(528, 160)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub
End Class
