Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcaConfiguration))
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.lvConfig = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.pnlConfig1 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtCompanyItem = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.txtCompanyAddress = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtCompanyCondition = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtCompanyTitle = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtCompanyNum = New System.Windows.Forms.TextBox
        Me.lblBusiness = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtPayMobile3 = New System.Windows.Forms.TextBox
        Me.txtPayMobile2 = New System.Windows.Forms.TextBox
        Me.cboPayMobile1 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtPayEmail = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtPayName = New System.Windows.Forms.TextBox
        Me.grpInfo1 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.chkAdminSmsReport = New System.Windows.Forms.CheckBox
        Me.btnMobileAuth = New System.Windows.Forms.Button
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkAdminReport = New System.Windows.Forms.CheckBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.lblAdminEmail = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblID = New System.Windows.Forms.Label
        Me.grpInfo2 = New System.Windows.Forms.GroupBox
        Me.lblMemberLimitHelp = New System.Windows.Forms.Label
        Me.txtMemberLimit = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtPDName = New System.Windows.Forms.TextBox
        Me.txtHomepage = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.txtFax3 = New System.Windows.Forms.TextBox
        Me.txtFax2 = New System.Windows.Forms.TextBox
        Me.cboFax1 = New System.Windows.Forms.ComboBox
        Me.lblTelOffice = New System.Windows.Forms.Label
        Me.txtTel3 = New System.Windows.Forms.TextBox
        Me.lblTelHome = New System.Windows.Forms.Label
        Me.cboTel1 = New System.Windows.Forms.ComboBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.lblAddress2 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.btnSearchZip = New System.Windows.Forms.Button
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtacademy_name = New System.Windows.Forms.TextBox
        Me.lblacademy_name = New System.Windows.Forms.Label
        Me.btnAutoBanking = New System.Windows.Forms.Button
        Me.btnServiceOver = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnChangePwd = New System.Windows.Forms.Button
        Me.pnlConfig2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnLoginUserAdd = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.lvTeacher = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.imgTeacherIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnModify = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlConfig3 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnClassRemove = New System.Windows.Forms.Button
        Me.btnClassModify = New System.Windows.Forms.Button
        Me.btnClassAdd = New System.Windows.Forms.Button
        Me.lvClass = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.imgClassIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlConfig4 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lvExampleSchool = New System.Windows.Forms.ListView
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.imgExampleIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnExampleSchoolModify = New System.Windows.Forms.Button
        Me.btnExampleSchoolRemove = New System.Windows.Forms.Button
        Me.btnExampleSchoolAdd = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.lvExample = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.btnExampleModify = New System.Windows.Forms.Button
        Me.btnExampleRemove = New System.Windows.Forms.Button
        Me.btnExampleAdd = New System.Windows.Forms.Button
        Me.pnlConfig5 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lvCar = New System.Windows.Forms.ListView
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.imgCarIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCarModify = New System.Windows.Forms.Button
        Me.btnCarAdd = New System.Windows.Forms.Button
        Me.btnCarRemove = New System.Windows.Forms.Button
        Me.pnlConfig6 = New System.Windows.Forms.Panel
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.btnTimeSelect = New System.Windows.Forms.Button
        Me.lvTimediv = New System.Windows.Forms.ListView
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.imgTimetableIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label16 = New System.Windows.Forms.Label
        Me.lvTime = New System.Windows.Forms.ListView
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.btnTimeModify = New System.Windows.Forms.Button
        Me.btnTimeRemove = New System.Windows.Forms.Button
        Me.btnTimeAdd = New System.Windows.Forms.Button
        Me.pnlConfig7 = New System.Windows.Forms.Panel
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.lvLevel = New System.Windows.Forms.ListView
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.imgLevelIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnLevelRemove = New System.Windows.Forms.Button
        Me.btnLevelModify = New System.Windows.Forms.Button
        Me.btnLevelAdd = New System.Windows.Forms.Button
        Me.pnlConfig8 = New System.Windows.Forms.Panel
        Me.btnInOutOrderDown = New System.Windows.Forms.Button
        Me.btnInOutOrderUp = New System.Windows.Forms.Button
        Me.btnCardOrderDown = New System.Windows.Forms.Button
        Me.btnCardOrderUp = New System.Windows.Forms.Button
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.lvCard = New System.Windows.Forms.ListView
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.imgCreditIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label41 = New System.Windows.Forms.Label
        Me.btnCardRemove = New System.Windows.Forms.Button
        Me.btnCardModify = New System.Windows.Forms.Button
        Me.btnCardAdd = New System.Windows.Forms.Button
        Me.btnInOutDivRemove = New System.Windows.Forms.Button
        Me.lvInOutDiv = New System.Windows.Forms.ListView
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.imgInOutDiv = New System.Windows.Forms.ImageList(Me.components)
        Me.btnInOutDivModify = New System.Windows.Forms.Button
        Me.btnInOutDivAdd = New System.Windows.Forms.Button
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.pnlConfig9 = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.cboEPPayEtc = New System.Windows.Forms.ComboBox
        Me.txtEPPayEtc = New System.Windows.Forms.TextBox
        Me.chkEpPayEtc = New System.Windows.Forms.CheckBox
        Me.cboEPPayExam = New System.Windows.Forms.ComboBox
        Me.txtEPPayExam = New System.Windows.Forms.TextBox
        Me.chkEpPayExam = New System.Windows.Forms.CheckBox
        Me.cboEPPayTool = New System.Windows.Forms.ComboBox
        Me.txtEPPayTool = New System.Windows.Forms.TextBox
        Me.chkEpPayTool = New System.Windows.Forms.CheckBox
        Me.cboEPPayBook = New System.Windows.Forms.ComboBox
        Me.txtEPPayBook = New System.Windows.Forms.TextBox
        Me.chkEpPayBook = New System.Windows.Forms.CheckBox
        Me.cboEPPay0 = New System.Windows.Forms.ComboBox
        Me.chkEpPay0 = New System.Windows.Forms.CheckBox
        Me.txtEPPay0 = New System.Windows.Forms.TextBox
        Me.txtEPPayBookCard = New System.Windows.Forms.TextBox
        Me.txtEPPayExamCard = New System.Windows.Forms.TextBox
        Me.txtEPPay0Card = New System.Windows.Forms.TextBox
        Me.txtEPPayToolCard = New System.Windows.Forms.TextBox
        Me.txtEPPayEtcCard = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkEPisScore = New System.Windows.Forms.CheckBox
        Me.chkEpScore60 = New System.Windows.Forms.CheckBox
        Me.chkEpScore70 = New System.Windows.Forms.CheckBox
        Me.chkEpScore80 = New System.Windows.Forms.CheckBox
        Me.chkEpScore90 = New System.Windows.Forms.CheckBox
        Me.chkEpScore100 = New System.Windows.Forms.CheckBox
        Me.txtEpScore60 = New System.Windows.Forms.TextBox
        Me.txtEpScore70 = New System.Windows.Forms.TextBox
        Me.txtEpScore80 = New System.Windows.Forms.TextBox
        Me.txtEpScore90 = New System.Windows.Forms.TextBox
        Me.txtEpScore100 = New System.Windows.Forms.TextBox
        Me.pnlConfig10 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.lblCIDSettingHP = New System.Windows.Forms.Label
        Me.grpCID = New System.Windows.Forms.GroupBox
        Me.chkAutoServerIpTF = New System.Windows.Forms.CheckBox
        Me.cboCallAdd = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.btnSetIP2 = New System.Windows.Forms.Button
        Me.btnSetIP1 = New System.Windows.Forms.Button
        Me.lblCIDHelp2 = New System.Windows.Forms.Label
        Me.lblCIDHelp1 = New System.Windows.Forms.Label
        Me.cboIsCID = New System.Windows.Forms.ComboBox
        Me.lblIsCID = New System.Windows.Forms.Label
        Me.cboCallUnknown = New System.Windows.Forms.ComboBox
        Me.lblCallUnknown = New System.Windows.Forms.Label
        Me.cboCallStudent = New System.Windows.Forms.ComboBox
        Me.lblCallStudent = New System.Windows.Forms.Label
        Me.txtCIDServerIP = New System.Windows.Forms.TextBox
        Me.lblCIDServerIP = New System.Windows.Forms.Label
        Me.cboATTStudent = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.pnlConfig11 = New System.Windows.Forms.Panel
        Me.grpNet = New System.Windows.Forms.GroupBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.chkOnlineCommTF = New System.Windows.Forms.CheckBox
        Me.pnlOnlineComm = New System.Windows.Forms.Panel
        Me.chkUseCounselTF = New System.Windows.Forms.CheckBox
        Me.chkUseBoardTF = New System.Windows.Forms.CheckBox
        Me.chkUsePointTF = New System.Windows.Forms.CheckBox
        Me.chkUseHomeworkTF = New System.Windows.Forms.CheckBox
        Me.chkUseAttendTF = New System.Windows.Forms.CheckBox
        Me.chkUseEventTF = New System.Windows.Forms.CheckBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.chkUseProgressTF = New System.Windows.Forms.CheckBox
        Me.chkUseSupLessonTF = New System.Windows.Forms.CheckBox
        Me.chkUseNoticeTF = New System.Windows.Forms.CheckBox
        Me.chkUseScoreTF = New System.Windows.Forms.CheckBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblVelsazanetHP = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblHomskoolHP = New System.Windows.Forms.Label
        Me.pnlConfig14 = New System.Windows.Forms.Panel
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.txtEtcTitle3 = New System.Windows.Forms.TextBox
        Me.txtEtcTitle2 = New System.Windows.Forms.TextBox
        Me.txtEtcTitle1 = New System.Windows.Forms.TextBox
        Me.chkEtc2 = New System.Windows.Forms.CheckBox
        Me.chkEtc3 = New System.Windows.Forms.CheckBox
        Me.chkEtc1 = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cboDiscountButton2 = New System.Windows.Forms.ComboBox
        Me.cboDiscountButton1 = New System.Windows.Forms.ComboBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.rdoMemberSimple = New System.Windows.Forms.RadioButton
        Me.rdoMemberDetail = New System.Windows.Forms.RadioButton
        Me.Label45 = New System.Windows.Forms.Label
        Me.chkRegfnfnAddWorking = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chkAutoLogin = New System.Windows.Forms.CheckBox
        Me.chkAutoStart = New System.Windows.Forms.CheckBox
        Me.grpStartInfo = New System.Windows.Forms.GroupBox
        Me.pnStartPopup = New System.Windows.Forms.Panel
        Me.chkStartBoard = New System.Windows.Forms.CheckBox
        Me.chkStartMemberTable = New System.Windows.Forms.CheckBox
        Me.chkStartSchedule = New System.Windows.Forms.CheckBox
        Me.chkStartOvercomeList = New System.Windows.Forms.CheckBox
        Me.chkStartMemberInfo = New System.Windows.Forms.CheckBox
        Me.chkStartJobLog = New System.Windows.Forms.CheckBox
        Me.chkStartLast = New System.Windows.Forms.CheckBox
        Me.grpEtcInfo = New System.Windows.Forms.GroupBox
        Me.chkAutoLogout = New System.Windows.Forms.CheckBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.chkAutoSmsEffect = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cboPhotoView = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cboLockMinutes = New System.Windows.Forms.ComboBox
        Me.txtLock = New System.Windows.Forms.Label
        Me.chkLockWindow = New System.Windows.Forms.CheckBox
        Me.btnBackgroundFind = New System.Windows.Forms.Button
        Me.txtBackgroundDiv = New System.Windows.Forms.TextBox
        Me.cboBackgroundDiv = New System.Windows.Forms.ComboBox
        Me.chkIsBackground = New System.Windows.Forms.CheckBox
        Me.chkIsAutoSmsPC = New System.Windows.Forms.CheckBox
        Me.grpPrivacy = New System.Windows.Forms.GroupBox
        Me.chkCheckPwdTool = New System.Windows.Forms.CheckBox
        Me.chkCheckPwdStatic = New System.Windows.Forms.CheckBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.chkIsMemberSumHidden = New System.Windows.Forms.CheckBox
        Me.cboAutoMemberRemove = New System.Windows.Forms.ComboBox
        Me.chkAutoMemberRemove = New System.Windows.Forms.CheckBox
        Me.chkIsJuminView = New System.Windows.Forms.CheckBox
        Me.grpPayDiv = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cboPaymentDay = New System.Windows.Forms.ComboBox
        Me.rdoPaymentDiv2 = New System.Windows.Forms.RadioButton
        Me.rdoPaymentDiv1 = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.pnlConfig13 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.btnRemoveLogoL = New System.Windows.Forms.Button
        Me.btnRemoveLogoS = New System.Windows.Forms.Button
        Me.picLogoL = New System.Windows.Forms.PictureBox
        Me.picLogoS = New System.Windows.Forms.PictureBox
        Me.btnLogoFileL = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.btnLogoFileS = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.btnPrintDetail = New System.Windows.Forms.Button
        Me.grpReceiptInfo = New System.Windows.Forms.GroupBox
        Me.chkPrintReceiptDiv2 = New System.Windows.Forms.CheckBox
        Me.chkPrintReceiptDiv1 = New System.Windows.Forms.CheckBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.rdoReceiptName2 = New System.Windows.Forms.RadioButton
        Me.rdoReceiptName1 = New System.Windows.Forms.RadioButton
        Me.Label75 = New System.Windows.Forms.Label
        Me.btnRemoveDojang = New System.Windows.Forms.Button
        Me.btnRemoveLogo = New System.Windows.Forms.Button
        Me.picReceiptDojang = New System.Windows.Forms.PictureBox
        Me.picReceiptLogo = New System.Windows.Forms.PictureBox
        Me.btnReceiptDetail = New System.Windows.Forms.Button
        Me.cboPrintReceiptDiv = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.btnDojangFile = New System.Windows.Forms.Button
        Me.btnLogoFile = New System.Windows.Forms.Button
        Me.txtPrintMent = New System.Windows.Forms.TextBox
        Me.lblMent = New System.Windows.Forms.Label
        Me.lblDojangFile = New System.Windows.Forms.Label
        Me.lblLogoFile = New System.Windows.Forms.Label
        Me.DataSet = New System.Data.DataSet
        Me.dtTeacher = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.dtCar = New System.Data.DataTable
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.dtClass = New System.Data.DataTable
        Me.DataColumn22 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.DataColumn26 = New System.Data.DataColumn
        Me.dtLevel = New System.Data.DataTable
        Me.DataColumn24 = New System.Data.DataColumn
        Me.DataColumn25 = New System.Data.DataColumn
        Me.DataColumn27 = New System.Data.DataColumn
        Me.dtExample = New System.Data.DataTable
        Me.DataColumn28 = New System.Data.DataColumn
        Me.DataColumn29 = New System.Data.DataColumn
        Me.DataColumn30 = New System.Data.DataColumn
        Me.DataColumn31 = New System.Data.DataColumn
        Me.DataColumn32 = New System.Data.DataColumn
        Me.DataColumn33 = New System.Data.DataColumn
        Me.DataColumn34 = New System.Data.DataColumn
        Me.DataColumn35 = New System.Data.DataColumn
        Me.DataColumn36 = New System.Data.DataColumn
        Me.DataColumn37 = New System.Data.DataColumn
        Me.DataColumn38 = New System.Data.DataColumn
        Me.DataColumn39 = New System.Data.DataColumn
        Me.DataColumn40 = New System.Data.DataColumn
        Me.DataColumn41 = New System.Data.DataColumn
        Me.DataColumn42 = New System.Data.DataColumn
        Me.DataColumn43 = New System.Data.DataColumn
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.pnlConfig0 = New System.Windows.Forms.Panel
        Me.pnlConfig15 = New System.Windows.Forms.Panel
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lvDiscount = New System.Windows.Forms.ListView
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label81 = New System.Windows.Forms.Label
        Me.btnDiscountRemove = New System.Windows.Forms.Button
        Me.btnDiscountModify = New System.Windows.Forms.Button
        Me.btnDiscountAdd = New System.Windows.Forms.Button
        Me.pnlConfig16 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.txtDacomDate = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.txtDacomBNum = New System.Windows.Forms.Label
        Me.txtDacomName = New System.Windows.Forms.Label
        Me.txtDacomTitle = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.txtDacomID = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.pnlConfig17 = New System.Windows.Forms.Panel
        Me.btnSavedMessageOrderDown = New System.Windows.Forms.Button
        Me.btnSavedMessageOrderUp = New System.Windows.Forms.Button
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.lvSavedMessage = New System.Windows.Forms.ListView
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.Label105 = New System.Windows.Forms.Label
        Me.btnSavedMessageRemove = New System.Windows.Forms.Button
        Me.btnSavedMessageModify = New System.Windows.Forms.Button
        Me.btnSavedMessageAdd = New System.Windows.Forms.Button
        Me.pnlConfig1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpInfo1.SuspendLayout()
        Me.grpInfo2.SuspendLayout()
        Me.pnlConfig2.SuspendLayout()
        Me.pnlConfig3.SuspendLayout()
        Me.pnlConfig4.SuspendLayout()
        Me.pnlConfig5.SuspendLayout()
        Me.pnlConfig6.SuspendLayout()
        Me.pnlConfig7.SuspendLayout()
        Me.pnlConfig8.SuspendLayout()
        Me.pnlConfig9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlConfig10.SuspendLayout()
        Me.grpCID.SuspendLayout()
        Me.pnlConfig11.SuspendLayout()
        Me.grpNet.SuspendLayout()
        Me.pnlOnlineComm.SuspendLayout()
        Me.pnlConfig14.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.grpStartInfo.SuspendLayout()
        Me.pnStartPopup.SuspendLayout()
        Me.grpEtcInfo.SuspendLayout()
        Me.grpPrivacy.SuspendLayout()
        Me.grpPayDiv.SuspendLayout()
        Me.pnlConfig13.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grpReceiptInfo.SuspendLayout()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTeacher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtCar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExample, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfig0.SuspendLayout()
        Me.pnlConfig15.SuspendLayout()
        Me.pnlConfig16.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.pnlConfig17.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgConfigType
        '
        Me.imgConfigType.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgConfigType.ImageSize = New System.Drawing.Size(34, 30)
        Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
        '
        'lvConfig
        '
        Me.lvConfig.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvConfig.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvConfig.HideSelection = False
        Me.lvConfig.Location = New System.Drawing.Point(8, 8)
        Me.lvConfig.MultiSelect = False
        Me.lvConfig.Name = "lvConfig"
        Me.lvConfig.Size = New System.Drawing.Size(152, 528)
        Me.lvConfig.SmallImageList = Me.imgConfigType
        Me.lvConfig.TabIndex = 14
        Me.lvConfig.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "구분"
        Me.ColumnHeader1.Width = 130
        '
        'pnlConfig1
        '
        Me.pnlConfig1.Controls.Add(Me.GroupBox5)
        Me.pnlConfig1.Controls.Add(Me.GroupBox1)
        Me.pnlConfig1.Controls.Add(Me.grpInfo1)
        Me.pnlConfig1.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig1.Name = "pnlConfig1"
        Me.pnlConfig1.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig1.TabIndex = 16
        Me.pnlConfig1.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.txtCompanyItem)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.txtCompanyName)
        Me.GroupBox5.Controls.Add(Me.txtCompanyAddress)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.txtCompanyCondition)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.txtCompanyTitle)
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Controls.Add(Me.txtCompanyNum)
        Me.GroupBox5.Controls.Add(Me.lblBusiness)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(0, 304)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(688, 224)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "사업자 정보"
        '
        'txtCompanyItem
        '
        Me.txtCompanyItem.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyItem.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtCompanyItem.Location = New System.Drawing.Point(144, 153)
        Me.txtCompanyItem.MaxLength = 10
        Me.txtCompanyItem.Name = "txtCompanyItem"
        Me.txtCompanyItem.Size = New System.Drawing.Size(136, 21)
        Me.txtCompanyItem.TabIndex = 21
        Me.txtCompanyItem.Text = ""
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.Location = New System.Drawing.Point(16, 152)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(120, 23)
        Me.Label66.TabIndex = 20
        Me.Label66.Text = "종목:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(16, 56)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 23)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "성명(대표자):"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Control
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyName.Location = New System.Drawing.Point(144, 60)
        Me.txtCompanyName.MaxLength = 8
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.ReadOnly = True
        Me.txtCompanyName.Size = New System.Drawing.Size(200, 14)
        Me.txtCompanyName.TabIndex = 3
        Me.txtCompanyName.TabStop = False
        Me.txtCompanyName.Text = ""
        '
        'txtCompanyAddress
        '
        Me.txtCompanyAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtCompanyAddress.Location = New System.Drawing.Point(144, 185)
        Me.txtCompanyAddress.MaxLength = 40
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Size = New System.Drawing.Size(528, 21)
        Me.txtCompanyAddress.TabIndex = 19
        Me.txtCompanyAddress.Text = ""
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Location = New System.Drawing.Point(16, 184)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(120, 23)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "소재지:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyCondition
        '
        Me.txtCompanyCondition.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyCondition.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtCompanyCondition.Location = New System.Drawing.Point(144, 121)
        Me.txtCompanyCondition.MaxLength = 10
        Me.txtCompanyCondition.Name = "txtCompanyCondition"
        Me.txtCompanyCondition.Size = New System.Drawing.Size(136, 21)
        Me.txtCompanyCondition.TabIndex = 17
        Me.txtCompanyCondition.Text = ""
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.Control
        Me.Label68.Location = New System.Drawing.Point(16, 120)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(120, 23)
        Me.Label68.TabIndex = 16
        Me.Label68.Text = "업태:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyTitle
        '
        Me.txtCompanyTitle.BackColor = System.Drawing.SystemColors.Control
        Me.txtCompanyTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCompanyTitle.ForeColor = System.Drawing.Color.Blue
        Me.txtCompanyTitle.Location = New System.Drawing.Point(144, 28)
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.ReadOnly = True
        Me.txtCompanyTitle.Size = New System.Drawing.Size(328, 14)
        Me.txtCompanyTitle.TabIndex = 1
        Me.txtCompanyTitle.TabStop = False
        Me.txtCompanyTitle.Text = ""
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.SystemColors.Control
        Me.Label70.Location = New System.Drawing.Point(16, 24)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 23)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "상호(단체명):"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompanyNum
        '
        Me.txtCompanyNum.BackColor = System.Drawing.SystemColors.Control
        Me.txtCompanyNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyNum.Location = New System.Drawing.Point(144, 92)
        Me.txtCompanyNum.Name = "txtCompanyNum"
        Me.txtCompanyNum.ReadOnly = True
        Me.txtCompanyNum.Size = New System.Drawing.Size(200, 14)
        Me.txtCompanyNum.TabIndex = 3
        Me.txtCompanyNum.TabStop = False
        Me.txtCompanyNum.Text = ""
        '
        'lblBusiness
        '
        Me.lblBusiness.BackColor = System.Drawing.SystemColors.Control
        Me.lblBusiness.Location = New System.Drawing.Point(16, 88)
        Me.lblBusiness.Name = "lblBusiness"
        Me.lblBusiness.Size = New System.Drawing.Size(120, 23)
        Me.lblBusiness.TabIndex = 2
        Me.lblBusiness.Text = "사업자 등록번호:"
        Me.lblBusiness.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtPayMobile3)
        Me.GroupBox1.Controls.Add(Me.txtPayMobile2)
        Me.GroupBox1.Controls.Add(Me.cboPayMobile1)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.txtPayEmail)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.txtPayName)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(0, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(688, 96)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "요금 납부 책임자"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(16, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 23)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "성명:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayMobile3
        '
        Me.txtPayMobile3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayMobile3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayMobile3.Location = New System.Drawing.Point(616, 57)
        Me.txtPayMobile3.MaxLength = 4
        Me.txtPayMobile3.Name = "txtPayMobile3"
        Me.txtPayMobile3.Size = New System.Drawing.Size(56, 21)
        Me.txtPayMobile3.TabIndex = 7
        Me.txtPayMobile3.Text = ""
        '
        'txtPayMobile2
        '
        Me.txtPayMobile2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayMobile2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPayMobile2.Location = New System.Drawing.Point(552, 57)
        Me.txtPayMobile2.MaxLength = 4
        Me.txtPayMobile2.Name = "txtPayMobile2"
        Me.txtPayMobile2.Size = New System.Drawing.Size(56, 21)
        Me.txtPayMobile2.TabIndex = 6
        Me.txtPayMobile2.Text = ""
        '
        'cboPayMobile1
        '
        Me.cboPayMobile1.BackColor = System.Drawing.SystemColors.Window
        Me.cboPayMobile1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019"})
        Me.cboPayMobile1.Location = New System.Drawing.Point(472, 57)
        Me.cboPayMobile1.Name = "cboPayMobile1"
        Me.cboPayMobile1.Size = New System.Drawing.Size(72, 20)
        Me.cboPayMobile1.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(368, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 23)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "휴대폰:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayEmail
        '
        Me.txtPayEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayEmail.Location = New System.Drawing.Point(144, 57)
        Me.txtPayEmail.MaxLength = 40
        Me.txtPayEmail.Name = "txtPayEmail"
        Me.txtPayEmail.Size = New System.Drawing.Size(200, 21)
        Me.txtPayEmail.TabIndex = 3
        Me.txtPayEmail.Text = ""
        Me.txtPayEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(16, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 23)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "e-메일 주소:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayName
        '
        Me.txtPayName.BackColor = System.Drawing.SystemColors.Window
        Me.txtPayName.Location = New System.Drawing.Point(144, 25)
        Me.txtPayName.MaxLength = 8
        Me.txtPayName.Name = "txtPayName"
        Me.txtPayName.Size = New System.Drawing.Size(136, 21)
        Me.txtPayName.TabIndex = 1
        Me.txtPayName.Text = ""
        Me.txtPayName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpInfo1
        '
        Me.grpInfo1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInfo1.BackColor = System.Drawing.SystemColors.Control
        Me.grpInfo1.Controls.Add(Me.Label44)
        Me.grpInfo1.Controls.Add(Me.chkAdminSmsReport)
        Me.grpInfo1.Controls.Add(Me.btnMobileAuth)
        Me.grpInfo1.Controls.Add(Me.txtMobile)
        Me.grpInfo1.Controls.Add(Me.Label12)
        Me.grpInfo1.Controls.Add(Me.chkAdminReport)
        Me.grpInfo1.Controls.Add(Me.txtID)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.Controls.Add(Me.lblMobile)
        Me.grpInfo1.Controls.Add(Me.txtMail)
        Me.grpInfo1.Controls.Add(Me.lblAdminEmail)
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblID)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(0, 0)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(688, 192)
        Me.grpInfo1.TabIndex = 2
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "계약자 정보"
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label44.Location = New System.Drawing.Point(144, 136)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(528, 40)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "*SMS 소진 예상이란 남은 SMS건수가 10건이 되었을때 SMS로 전송하여 드리는 학원매니저의 서비스입니다."
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAdminSmsReport
        '
        Me.chkAdminSmsReport.Checked = True
        Me.chkAdminSmsReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdminSmsReport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAdminSmsReport.Location = New System.Drawing.Point(16, 136)
        Me.chkAdminSmsReport.Name = "chkAdminSmsReport"
        Me.chkAdminSmsReport.Size = New System.Drawing.Size(120, 24)
        Me.chkAdminSmsReport.TabIndex = 11
        Me.chkAdminSmsReport.Text = "SMS 소진 예상"
        '
        'btnMobileAuth
        '
        Me.btnMobileAuth.BackColor = System.Drawing.SystemColors.Control
        Me.btnMobileAuth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMobileAuth.Location = New System.Drawing.Point(584, 55)
        Me.btnMobileAuth.Name = "btnMobileAuth"
        Me.btnMobileAuth.Size = New System.Drawing.Size(88, 24)
        Me.btnMobileAuth.TabIndex = 8
        Me.btnMobileAuth.Text = "번호 변경"
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.SystemColors.Window
        Me.txtMobile.Location = New System.Drawing.Point(472, 57)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ReadOnly = True
        Me.txtMobile.Size = New System.Drawing.Size(104, 21)
        Me.txtMobile.TabIndex = 7
        Me.txtMobile.TabStop = False
        Me.txtMobile.Text = ""
        Me.txtMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label12.Location = New System.Drawing.Point(144, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(528, 40)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "*전일 마감 알림이란 전일 학원의 정보(신규, 퇴원, 수납, 출결, SMS)를 요약하여 SMS로 전송하여 드리는 학원매니저의 서비스입니다."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAdminReport
        '
        Me.chkAdminReport.Checked = True
        Me.chkAdminReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdminReport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAdminReport.Location = New System.Drawing.Point(16, 88)
        Me.chkAdminReport.Name = "chkAdminReport"
        Me.chkAdminReport.Size = New System.Drawing.Size(120, 24)
        Me.chkAdminReport.TabIndex = 9
        Me.chkAdminReport.Text = "전일 마감 알림"
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.SystemColors.Control
        Me.txtID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtID.Location = New System.Drawing.Point(472, 28)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(120, 14)
        Me.txtID.TabIndex = 3
        Me.txtID.TabStop = False
        Me.txtID.Text = ""
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(16, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(120, 23)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "성명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMobile
        '
        Me.lblMobile.Location = New System.Drawing.Point(368, 56)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(96, 23)
        Me.lblMobile.TabIndex = 6
        Me.lblMobile.Text = "휴대폰:"
        Me.lblMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMail
        '
        Me.txtMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtMail.Location = New System.Drawing.Point(144, 57)
        Me.txtMail.MaxLength = 40
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(200, 21)
        Me.txtMail.TabIndex = 5
        Me.txtMail.Text = ""
        Me.txtMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAdminEmail
        '
        Me.lblAdminEmail.Location = New System.Drawing.Point(16, 56)
        Me.lblAdminEmail.Name = "lblAdminEmail"
        Me.lblAdminEmail.Size = New System.Drawing.Size(120, 23)
        Me.lblAdminEmail.TabIndex = 4
        Me.lblAdminEmail.Text = "e-메일 주소:"
        Me.lblAdminEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Control
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Blue
        Me.txtName.Location = New System.Drawing.Point(144, 28)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(96, 14)
        Me.txtName.TabIndex = 1
        Me.txtName.TabStop = False
        Me.txtName.Text = ""
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(368, 24)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(96, 23)
        Me.lblID.TabIndex = 2
        Me.lblID.Text = "계약자 ID:"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpInfo2
        '
        Me.grpInfo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInfo2.BackColor = System.Drawing.SystemColors.Control
        Me.grpInfo2.Controls.Add(Me.lblMemberLimitHelp)
        Me.grpInfo2.Controls.Add(Me.txtMemberLimit)
        Me.grpInfo2.Controls.Add(Me.Label74)
        Me.grpInfo2.Controls.Add(Me.Label37)
        Me.grpInfo2.Controls.Add(Me.txtPDName)
        Me.grpInfo2.Controls.Add(Me.txtHomepage)
        Me.grpInfo2.Controls.Add(Me.Label21)
        Me.grpInfo2.Controls.Add(Me.txtTel2)
        Me.grpInfo2.Controls.Add(Me.txtFax3)
        Me.grpInfo2.Controls.Add(Me.txtFax2)
        Me.grpInfo2.Controls.Add(Me.cboFax1)
        Me.grpInfo2.Controls.Add(Me.lblTelOffice)
        Me.grpInfo2.Controls.Add(Me.txtTel3)
        Me.grpInfo2.Controls.Add(Me.lblTelHome)
        Me.grpInfo2.Controls.Add(Me.cboTel1)
        Me.grpInfo2.Controls.Add(Me.txtAddress2)
        Me.grpInfo2.Controls.Add(Me.lblAddress2)
        Me.grpInfo2.Controls.Add(Me.txtAddress1)
        Me.grpInfo2.Controls.Add(Me.btnSearchZip)
        Me.grpInfo2.Controls.Add(Me.txtZip)
        Me.grpInfo2.Controls.Add(Me.lblZip)
        Me.grpInfo2.Controls.Add(Me.txtacademy_name)
        Me.grpInfo2.Controls.Add(Me.lblacademy_name)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(0, 0)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(688, 288)
        Me.grpInfo2.TabIndex = 1
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "학원 정보"
        '
        'lblMemberLimitHelp
        '
        Me.lblMemberLimitHelp.ForeColor = System.Drawing.Color.Red
        Me.lblMemberLimitHelp.Location = New System.Drawing.Point(288, 248)
        Me.lblMemberLimitHelp.Name = "lblMemberLimitHelp"
        Me.lblMemberLimitHelp.Size = New System.Drawing.Size(384, 23)
        Me.lblMemberLimitHelp.TabIndex = 22
        Me.lblMemberLimitHelp.Text = "*현재 등록된 수강생이 제한 인원을 초과하였습니다. "
        Me.lblMemberLimitHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMemberLimitHelp.Visible = False
        '
        'txtMemberLimit
        '
        Me.txtMemberLimit.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemberLimit.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMemberLimit.ForeColor = System.Drawing.Color.Green
        Me.txtMemberLimit.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemberLimit.Location = New System.Drawing.Point(144, 249)
        Me.txtMemberLimit.MaxLength = 40
        Me.txtMemberLimit.Name = "txtMemberLimit"
        Me.txtMemberLimit.ReadOnly = True
        Me.txtMemberLimit.Size = New System.Drawing.Size(136, 21)
        Me.txtMemberLimit.TabIndex = 21
        Me.txtMemberLimit.TabStop = False
        Me.txtMemberLimit.Text = ""
        Me.txtMemberLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.Control
        Me.Label74.Location = New System.Drawing.Point(16, 248)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(120, 23)
        Me.Label74.TabIndex = 20
        Me.Label74.Text = "인원제한:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(16, 56)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 23)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "원장님:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPDName
        '
        Me.txtPDName.BackColor = System.Drawing.SystemColors.Window
        Me.txtPDName.Location = New System.Drawing.Point(144, 57)
        Me.txtPDName.MaxLength = 8
        Me.txtPDName.Name = "txtPDName"
        Me.txtPDName.Size = New System.Drawing.Size(136, 21)
        Me.txtPDName.TabIndex = 3
        Me.txtPDName.Text = ""
        Me.txtPDName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHomepage
        '
        Me.txtHomepage.BackColor = System.Drawing.SystemColors.Window
        Me.txtHomepage.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtHomepage.Location = New System.Drawing.Point(144, 216)
        Me.txtHomepage.MaxLength = 40
        Me.txtHomepage.Name = "txtHomepage"
        Me.txtHomepage.Size = New System.Drawing.Size(328, 21)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
