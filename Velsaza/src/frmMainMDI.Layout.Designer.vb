Partial Class frmMainMDI
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMDI))
        Me.MainMenu = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuBox0 = New System.Windows.Forms.MenuItem
        Me.mnuSchedule = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuBizLog = New System.Windows.Forms.MenuItem
        Me.mnuAdverManager = New System.Windows.Forms.MenuItem
        Me.mnuAcaEventManager = New System.Windows.Forms.MenuItem
        Me.MenuItem37 = New System.Windows.Forms.MenuItem
        Me.mnuAcaBoard = New System.Windows.Forms.MenuItem
        Me.mnuHomeschool = New System.Windows.Forms.MenuItem
        Me.mnuHomepage = New System.Windows.Forms.MenuItem
        Me.mnuReportData = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuLock = New System.Windows.Forms.MenuItem
        Me.mnuExitReserve = New System.Windows.Forms.MenuItem
        Me.mnuLogout = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuBox1 = New System.Windows.Forms.MenuItem
        Me.mnuMemberAdd = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.mnuMemberInfo = New System.Windows.Forms.MenuItem
        Me.mnuMemberInfo2 = New System.Windows.Forms.MenuItem
        Me.mnuMemberWeeklySchedule = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.mnuMemberTable = New System.Windows.Forms.MenuItem
        Me.mnuTimetablePrivate = New System.Windows.Forms.MenuItem
        Me.mnuTimetable = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnuMemberAlbum = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.mnuSearch = New System.Windows.Forms.MenuItem
        Me.mnuMemberInfo3 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.mnuOverMember = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.mnuPointSearch = New System.Windows.Forms.MenuItem
        Me.mnuCarSearch = New System.Windows.Forms.MenuItem
        Me.mnuLevelManager = New System.Windows.Forms.MenuItem
        Me.mnuEducardRegister = New System.Windows.Forms.MenuItem
        Me.mnuHiddenLine = New System.Windows.Forms.MenuItem
        Me.mnuFamilyManager = New System.Windows.Forms.MenuItem
        Me.mnuMemberIDManager = New System.Windows.Forms.MenuItem
        Me.mnuBox2 = New System.Windows.Forms.MenuItem
        Me.mnuCounselManager = New System.Windows.Forms.MenuItem
        Me.mnuSubjectPlan = New System.Windows.Forms.MenuItem
        Me.mnuSupLesson = New System.Windows.Forms.MenuItem
        Me.mnuHomework = New System.Windows.Forms.MenuItem
        Me.mnuLicenseManager = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuScoreInput = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.mnuScoreManage = New System.Windows.Forms.MenuItem
        Me.mnuScorePersonal = New System.Windows.Forms.MenuItem
        Me.mnuScoreRank = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuScoreSchoolManager = New System.Windows.Forms.MenuItem
        Me.mnuScoreSchoolManager2 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuBookManager = New System.Windows.Forms.MenuItem
        Me.mnuBookSellManager = New System.Windows.Forms.MenuItem
        Me.mnuBookButManager = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.mnuPrizeManager = New System.Windows.Forms.MenuItem
        Me.mnuBox3 = New System.Windows.Forms.MenuItem
        Me.mnuSmsListSend = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.mnuSmsList = New System.Windows.Forms.MenuItem
        Me.mnuSmsList2 = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.mnuAutoSmsConfig = New System.Windows.Forms.MenuItem
        Me.mnuSmsDeny = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.mnuSmsRecharge = New System.Windows.Forms.MenuItem
        Me.mnuSmsRechargeList = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuPhoneBook = New System.Windows.Forms.MenuItem
        Me.mnuPhoneCIDList = New System.Windows.Forms.MenuItem
        Me.mnuMobileAddressBook = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.mnuMailList = New System.Windows.Forms.MenuItem
        Me.mnuDMList = New System.Windows.Forms.MenuItem
        Me.mnuBox8 = New System.Windows.Forms.MenuItem
        Me.mnuTodayTotal = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.mnuStaUncollect = New System.Windows.Forms.MenuItem
        Me.mnuStaPayment = New System.Windows.Forms.MenuItem
        Me.mnuStaPaymentPredict = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuCashReceiptAdd = New System.Windows.Forms.MenuItem
        Me.mnuCashReceiptList = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuCMSManager = New System.Windows.Forms.MenuItem
        Me.mnuCMSRequestList = New System.Windows.Forms.MenuItem
        Me.mnuBox9 = New System.Windows.Forms.MenuItem
        Me.mnuStaTimeAttend = New System.Windows.Forms.MenuItem
        Me.mnuStaDaily = New System.Windows.Forms.MenuItem
        Me.MenuItem33 = New System.Windows.Forms.MenuItem
        Me.mnuStaMonthly = New System.Windows.Forms.MenuItem
        Me.mnuStaMonthlyB = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.mnuAttendRules = New System.Windows.Forms.MenuItem
        Me.MenuItem35 = New System.Windows.Forms.MenuItem
        Me.mnuStaAttendPay = New System.Windows.Forms.MenuItem
        Me.mnuBox4 = New System.Windows.Forms.MenuItem
        Me.mnuStaNew = New System.Windows.Forms.MenuItem
        Me.mnuStaReNew = New System.Windows.Forms.MenuItem
        Me.mnuUnLine3 = New System.Windows.Forms.MenuItem
        Me.mnuStaPoint = New System.Windows.Forms.MenuItem
        Me.mnuStaUsage = New System.Windows.Forms.MenuItem
        Me.mnuUnLine4 = New System.Windows.Forms.MenuItem
        Me.mnuStaArea = New System.Windows.Forms.MenuItem
        Me.mnuRegreasonList = New System.Windows.Forms.MenuItem
        Me.mnuStaSchool = New System.Windows.Forms.MenuItem
        Me.mnuStaAge = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.mnuMSta = New System.Windows.Forms.MenuItem
        Me.mnuMStaMember = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.mnuMStaMemberRate = New System.Windows.Forms.MenuItem
        Me.mnuMStaMemberRate2 = New System.Windows.Forms.MenuItem
        Me.mnuMStaMemberRate3 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuMStaPoint = New System.Windows.Forms.MenuItem
        Me.mnuMStaSms = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.mnuMStaPayment = New System.Windows.Forms.MenuItem
        Me.mnuMStaIncome = New System.Windows.Forms.MenuItem
        Me.mnuBox5 = New System.Windows.Forms.MenuItem
        Me.mnuConfig = New System.Windows.Forms.MenuItem
        Me.mnuSubjectConfig = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.mnuUserConfig = New System.Windows.Forms.MenuItem
        Me.mnuUserAttend = New System.Windows.Forms.MenuItem
        Me.mnuUserAttendRuleTime = New System.Windows.Forms.MenuItem
        Me.mnuUserAutoSmsConfig = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.mnuPermission = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.mnuToolSubjectMove = New System.Windows.Forms.MenuItem
        Me.mnuToolPayDateMove = New System.Windows.Forms.MenuItem
        Me.mnuToolTimetableMove = New System.Windows.Forms.MenuItem
        Me.mnuToolGradeMove = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuPayment = New System.Windows.Forms.MenuItem
        Me.mnuEducard = New System.Windows.Forms.MenuItem
        Me.mnuServiceBill = New System.Windows.Forms.MenuItem
        Me.mnuTaxList = New System.Windows.Forms.MenuItem
        Me.mnuBox6 = New System.Windows.Forms.MenuItem
        Me.mnuIsToolbar = New System.Windows.Forms.MenuItem
        Me.mnuToolbar1 = New System.Windows.Forms.MenuItem
        Me.mnuToolbar2 = New System.Windows.Forms.MenuItem
        Me.mnuToolbar3 = New System.Windows.Forms.MenuItem
        Me.mnuIsInfoWindow = New System.Windows.Forms.MenuItem
        Me.mnuIsStatus = New System.Windows.Forms.MenuItem
        Me.mnuIsSMS = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.mnuArrangeA = New System.Windows.Forms.MenuItem
        Me.mnuArrangeB = New System.Windows.Forms.MenuItem
        Me.mnuArrangeC = New System.Windows.Forms.MenuItem
        Me.mnuArrangeD = New System.Windows.Forms.MenuItem
        Me.mnuBox7 = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuErrorReport = New System.Windows.Forms.MenuItem
        Me.mnuUpdateInfo = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuService = New System.Windows.Forms.MenuItem
        Me.mnuFaq = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.mnuAcaHP = New System.Windows.Forms.MenuItem
        Me.mnuEdu3000Home = New System.Windows.Forms.MenuItem
        Me.mnuTalnemexBlog = New System.Windows.Forms.MenuItem
        Me.mnuVelsazaHP = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.mnuECreditUrl = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.mnuInfo = New System.Windows.Forms.MenuItem
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.sbpHelp = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.sbpSMS = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel6 = New System.Windows.Forms.StatusBarPanel
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.iconMenuUncollect = New System.Windows.Forms.PictureBox
        Me.iconMenuAttendList = New System.Windows.Forms.PictureBox
        Me.iconMenuSMSListSend = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.iconCounselManager = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.iconMenuTable = New System.Windows.Forms.PictureBox
        Me.iconMenuCID = New System.Windows.Forms.PictureBox
        Me.iconMenuExit = New System.Windows.Forms.PictureBox
        Me.iconMenuSMSList = New System.Windows.Forms.PictureBox
        Me.iconMenuSchedule = New System.Windows.Forms.PictureBox
        Me.iconMenuMemInfo2 = New System.Windows.Forms.PictureBox
        Me.iconMenuAttend = New System.Windows.Forms.PictureBox
        Me.iconMenuScoreManager = New System.Windows.Forms.PictureBox
        Me.iconMenuLogOff = New System.Windows.Forms.PictureBox
        Me.iconMenuConfig = New System.Windows.Forms.PictureBox
        Me.iconMenuMemInfo1 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.imgMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.imgIconOver = New System.Windows.Forms.ImageList(Me.components)
        Me.imgIconNo = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.iconRefresh = New System.Windows.Forms.Label
        Me.iconClose = New System.Windows.Forms.Label
        Me.iconConfig = New System.Windows.Forms.Label
        Me.btnSavedMessage = New System.Windows.Forms.Button
        Me.txtSender = New System.Windows.Forms.TextBox
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox
        Me.btnSendSMS = New System.Windows.Forms.Button
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.btnPhoneBook = New System.Windows.Forms.Button
        Me.TimerCID = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.pnlFastSMS = New System.Windows.Forms.Panel
        Me.txtSmsLength = New System.Windows.Forms.TextBox
        Me.rdoMember2 = New System.Windows.Forms.RadioButton
        Me.rdoMember1 = New System.Windows.Forms.RadioButton
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox
        Me.lvFastSMS = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.DataSet1 = New System.Data.DataSet
        Me.dtSchedule = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.Button1 = New System.Windows.Forms.Button
        Me.InfoWindow = New System.Windows.Forms.Panel
        Me.Splitter5 = New System.Windows.Forms.Splitter
        Me.pnlInfoMemo = New System.Windows.Forms.Panel
        Me.pnlSimpleMemo = New System.Windows.Forms.Panel
        Me.txtSimpleMemo = New System.Windows.Forms.TextBox
        Me.FolderMemo = New System.Windows.Forms.Label
        Me.imgPanUpDown = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.pnlInfoNews = New System.Windows.Forms.Panel
        Me.lvNews = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.imgArrow = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderNews = New System.Windows.Forms.Label
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.pnlInfoMember = New System.Windows.Forms.Panel
        Me.lvMember = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.FolderMember = New System.Windows.Forms.Label
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.pnlInfoNotice = New System.Windows.Forms.Panel
        Me.lvNotice = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.FolderNotice = New System.Windows.Forms.Label
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.pnlInfoSchedule = New System.Windows.Forms.Panel
        Me.lvToday = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.FolderToday = New System.Windows.Forms.Label
        Me.pnlInfoDate = New System.Windows.Forms.Panel
        Me.iconWeather = New System.Windows.Forms.Label
        Me.imgWeather = New System.Windows.Forms.ImageList(Me.components)
        Me.txtInfoWeather = New System.Windows.Forms.Label
        Me.lblInfoToday = New System.Windows.Forms.Label
        Me.ToolBar = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.tbbSmsSend = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.tbbAttendList = New System.Windows.Forms.ToolBarButton
        Me.tbbUncollect = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.MenuItem38 = New System.Windows.Forms.MenuItem
        CType(Me.sbpHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlToolbar.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuUncollect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuAttendList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuSMSListSend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconCounselManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuCID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuSMSList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuMemInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuAttend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuScoreManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuLogOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconMenuMemInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFastSMS.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoWindow.SuspendLayout()
        Me.pnlInfoMemo.SuspendLayout()
        Me.pnlSimpleMemo.SuspendLayout()
        Me.pnlInfoNews.SuspendLayout()
        Me.pnlInfoMember.SuspendLayout()
        Me.pnlInfoNotice.SuspendLayout()
        Me.pnlInfoSchedule.SuspendLayout()
        Me.pnlInfoDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBox0, Me.mnuBox1, Me.mnuBox2, Me.mnuBox3, Me.mnuBox8, Me.mnuBox9, Me.mnuBox4, Me.mnuBox5, Me.mnuBox6, Me.mnuBox7})
        '
        'mnuBox0
        '
        Me.mnuBox0.Index = 0
        Me.mnuBox0.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSchedule, Me.MenuItem5, Me.mnuBizLog, Me.mnuAdverManager, Me.mnuAcaEventManager, Me.MenuItem37, Me.mnuAcaBoard, Me.mnuHomeschool, Me.mnuHomepage, Me.mnuReportData, Me.MenuItem3, Me.mnuLock, Me.mnuExitReserve, Me.mnuLogout, Me.mnuExit})
        Me.mnuBox0.Text = "학원업무(&J)"
        '
        'mnuSchedule
        '
        Me.mnuSchedule.Index = 0
        Me.mnuSchedule.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.mnuSchedule.Text = "스케줄(H)..."
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "-"
        '
        'mnuBizLog
        '
        Me.mnuBizLog.Index = 2
        Me.mnuBizLog.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF2
        Me.mnuBizLog.Text = "업무 일지(&P)..."
        '
        'mnuAdverManager
        '
        Me.mnuAdverManager.Index = 3
        Me.mnuAdverManager.Text = "학원 광고 관리..."
        '
        'mnuAcaEventManager
        '
        Me.mnuAcaEventManager.Index = 4
        Me.mnuAcaEventManager.Text = "학원 이벤트 관리..."
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 5
        Me.MenuItem37.Text = "-"
        '
        'mnuAcaBoard
        '
        Me.mnuAcaBoard.Index = 6
        Me.mnuAcaBoard.Text = "학원 게시판..."
        '
        'mnuHomeschool
        '
        Me.mnuHomeschool.Index = 7
        Me.mnuHomeschool.Shortcut = System.Windows.Forms.Shortcut.CtrlF2
        Me.mnuHomeschool.Text = "온라인 연동 관리..."
        '
        'mnuHomepage
        '
        Me.mnuHomepage.Index = 8
        Me.mnuHomepage.Text = "홈페이지 관리..."
        Me.mnuHomepage.Visible = False
        '
        'mnuReportData
        '
        Me.mnuReportData.Index = 9
        Me.mnuReportData.Text = "보고용 자료..."
        Me.mnuReportData.Visible = False
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 10
        Me.MenuItem3.Text = "-"
        '
        'mnuLock
        '
        Me.mnuLock.Index = 11
        Me.mnuLock.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.mnuLock.Text = "화면잠금"
        '
        'mnuExitReserve
        '
        Me.mnuExitReserve.Index = 12
        Me.mnuExitReserve.Shortcut = System.Windows.Forms.Shortcut.CtrlF12
        Me.mnuExitReserve.Text = "예약종료"
        '
        'mnuLogout
        '
        Me.mnuLogout.Index = 13
        Me.mnuLogout.Text = "로그오프"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 14
        Me.mnuExit.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.mnuExit.Text = "프로그램 종료(&X)"
        '
        'mnuBox1
        '
        Me.mnuBox1.Index = 1
        Me.mnuBox1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMemberAdd, Me.MenuItem28, Me.mnuMemberInfo, Me.mnuMemberInfo2, Me.mnuMemberWeeklySchedule, Me.MenuItem22, Me.mnuMemberTable, Me.mnuTimetablePrivate, Me.mnuTimetable, Me.MenuItem9, Me.mnuMemberAlbum, Me.MenuItem17, Me.mnuSearch, Me.mnuMemberInfo3, Me.MenuItem25, Me.mnuOverMember, Me.MenuItem26, Me.mnuPointSearch, Me.mnuCarSearch, Me.mnuLevelManager, Me.mnuEducardRegister, Me.mnuHiddenLine, Me.mnuFamilyManager, Me.mnuMemberIDManager})
        Me.mnuBox1.Text = "수강생업무(&F)"
        '
        'mnuMemberAdd
        '
        Me.mnuMemberAdd.Index = 0
        Me.mnuMemberAdd.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuMemberAdd.Text = "신규등록(&N)..."
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 1
        Me.MenuItem28.Text = "-"
        '
        'mnuMemberInfo
        '
        Me.mnuMemberInfo.Index = 2
        Me.mnuMemberInfo.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mnuMemberInfo.Text = "수강생 관리(&A)..."
        '
        'mnuMemberInfo2
        '
        Me.mnuMemberInfo2.Index = 3
        Me.mnuMemberInfo2.Shortcut = System.Windows.Forms.Shortcut.CtrlF5
        Me.mnuMemberInfo2.Text = "수강생 예정관리(&R)..."
        '
        'mnuMemberWeeklySchedule
        '
        Me.mnuMemberWeeklySchedule.Index = 4
        Me.mnuMemberWeeklySchedule.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF5
        Me.mnuMemberWeeklySchedule.Text = "수강생 주간일정(H)..."
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 5
        Me.MenuItem22.Text = "-"
        '
        'mnuMemberTable
        '
        Me.mnuMemberTable.Index = 6
        Me.mnuMemberTable.Shortcut = System.Windows.Forms.Shortcut.F6
        Me.mnuMemberTable.Text = "반편성표..."
        '
        'mnuTimetablePrivate
        '
        Me.mnuTimetablePrivate.Index = 7
        Me.mnuTimetablePrivate.Shortcut = System.Windows.Forms.Shortcut.CtrlF6
        Me.mnuTimetablePrivate.Text = "개인 시간표..."
        '
        'mnuTimetable
        '
        Me.mnuTimetable.Index = 8
        Me.mnuTimetable.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF6
        Me.mnuTimetable.Text = "요일별 시간표..."
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 9
        Me.MenuItem9.Text = "-"
        '
        'mnuMemberAlbum
        '
        Me.mnuMemberAlbum.Index = 10
        Me.mnuMemberAlbum.Text = "수강생 앨범(&P)..."
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 11
        Me.MenuItem17.Text = "-"
        '
        'mnuSearch
        '
        Me.mnuSearch.Index = 12
        Me.mnuSearch.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.mnuSearch.Text = "수강생 대장(&S)..."
        '
        'mnuMemberInfo3
        '
        Me.mnuMemberInfo3.Index = 13
        Me.mnuMemberInfo3.Shortcut = System.Windows.Forms.Shortcut.CtrlF3
        Me.mnuMemberInfo3.Text = "수강생 전체작업(&F)..."
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 14
        Me.MenuItem25.Text = "-"
        '
        'mnuOverMember
        '
        Me.mnuOverMember.Index = 15
        Me.mnuOverMember.Text = "퇴원생 관리(&E)..."
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 16
        Me.MenuItem26.Text = "-"
        '
        'mnuPointSearch
        '
        Me.mnuPointSearch.Index = 17
        Me.mnuPointSearch.Text = "포인트 현황(&M)..."
        '
        'mnuCarSearch
        '
        Me.mnuCarSearch.Index = 18
        Me.mnuCarSearch.Text = "차량 이용 현황(&C)..."
        '
        'mnuLevelManager
        '
        Me.mnuLevelManager.Index = 19
        Me.mnuLevelManager.Text = "등급 변동 현황(&L)..."
        '
        'mnuEducardRegister
        '
        Me.mnuEducardRegister.Index = 20
        Me.mnuEducardRegister.Text = "카드 등록 현황(&D)..."
        '
        'mnuHiddenLine
        '
        Me.mnuHiddenLine.Index = 21
        Me.mnuHiddenLine.Text = "-"
        '
        'mnuFamilyManager
        '
        Me.mnuFamilyManager.Index = 22
        Me.mnuFamilyManager.Text = "가족 등록 현황(&F)..."
        '
        'mnuMemberIDManager
        '
        Me.mnuMemberIDManager.Index = 23
        Me.mnuMemberIDManager.Text = "수강생 아이디 관리"
        Me.mnuMemberIDManager.Visible = False
        '
        'mnuBox2
        '
        Me.mnuBox2.Index = 2
        Me.mnuBox2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCounselManager, Me.mnuSubjectPlan, Me.mnuSupLesson, Me.mnuHomework, Me.mnuLicenseManager, Me.MenuItem8, Me.mnuScoreInput, Me.MenuItem21, Me.mnuScoreManage, Me.mnuScorePersonal, Me.mnuScoreRank, Me.MenuItem4, Me.mnuScoreSchoolManager, Me.mnuScoreSchoolManager2, Me.MenuItem6, Me.mnuBookManager, Me.mnuBookSellManager, Me.mnuBookButManager, Me.MenuItem16, Me.mnuPrizeManager})
        Me.mnuBox2.Text = "학업관리(C)"
        '
        'mnuCounselManager
        '
        Me.mnuCounselManager.Index = 0
        Me.mnuCounselManager.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftO
        Me.mnuCounselManager.Text = "상담 관리(&C)..."
        '
        'mnuSubjectPlan
        '
        Me.mnuSubjectPlan.Index = 1
        Me.mnuSubjectPlan.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.mnuSubjectPlan.Text = "진도 관리(&P)..."
        '
        'mnuSupLesson
        '
        Me.mnuSupLesson.Index = 2
        Me.mnuSupLesson.Shortcut = System.Windows.Forms.Shortcut.CtrlF4
        Me.mnuSupLesson.Text = "보강 관리(&S)..."
        '
        'mnuHomework
        '
        Me.mnuHomework.Index = 3
        Me.mnuHomework.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF4
        Me.mnuHomework.Text = "과제 관리(&W)..."
        '
        'mnuLicenseManager
        '
        Me.mnuLicenseManager.Index = 4
        Me.mnuLicenseManager.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftL
        Me.mnuLicenseManager.Text = "자격증 관리(&L)..."
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "-"
        '
        'mnuScoreInput
        '
        Me.mnuScoreInput.Index = 6
        Me.mnuScoreInput.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftR
        Me.mnuScoreInput.Text = "성적 입력 마법사"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 7
        Me.MenuItem21.Text = "-"
        '
        'mnuScoreManage
        '
        Me.mnuScoreManage.Index = 8
        Me.mnuScoreManage.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        Me.mnuScoreManage.Text = "성적 관리(&S)..."
        '
        'mnuScorePersonal
        '
        Me.mnuScorePersonal.Index = 9
        Me.mnuScorePersonal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftY
        Me.mnuScorePersonal.Text = "개인 성적 관리(Y)..."
        '
        'mnuScoreRank
        '
        Me.mnuScoreRank.Index = 10
        Me.mnuScoreRank.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        Me.mnuScoreRank.Text = "전체 성적 관리(&A)..."
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 11
        Me.MenuItem4.Text = "-"
        '
        'mnuScoreSchoolManager
        '
        Me.mnuScoreSchoolManager.Index = 12
        Me.mnuScoreSchoolManager.Text = "내신 관리..."
        '
        'mnuScoreSchoolManager2
        '
        Me.mnuScoreSchoolManager2.Index = 13
        Me.mnuScoreSchoolManager2.Text = "전체 내신 관리..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 14
        Me.MenuItem6.Text = "-"
        '
        'mnuBookManager
        '
        Me.mnuBookManager.Index = 15
        Me.mnuBookManager.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftB
        Me.mnuBookManager.Text = "교재 관리(&B)..."
        '
        'mnuBookSellManager
        '
        Me.mnuBookSellManager.Index = 16
        Me.mnuBookSellManager.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftE
        Me.mnuBookSellManager.Text = "교재 대여판매 관리(&E)..."
        '
        'mnuBookButManager
        '
        Me.mnuBookButManager.Index = 17
        Me.mnuBookButManager.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftK
        Me.mnuBookButManager.Text = "교재 입고 관리(&K)..."
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 18
        Me.MenuItem16.Text = "-"
        '
        'mnuPrizeManager
        '
        Me.mnuPrizeManager.Index = 19
        Me.mnuPrizeManager.Text = "상장 관리..."
        '
        'mnuBox3
        '
        Me.mnuBox3.Index = 3
        Me.mnuBox3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSmsListSend, Me.MenuItem23, Me.mnuSmsList, Me.mnuSmsList2, Me.MenuItem36, Me.mnuAutoSmsConfig, Me.mnuSmsDeny, Me.MenuItem15, Me.mnuSmsRecharge, Me.mnuSmsRechargeList, Me.MenuItem1, Me.mnuPhoneBook, Me.mnuPhoneCIDList, Me.mnuMobileAddressBook, Me.MenuItem12, Me.mnuMailList, Me.mnuDMList})
        Me.mnuBox3.Text = "메시지관리(&S)"
        '
        'mnuSmsListSend
        '
        Me.mnuSmsListSend.Index = 0
        Me.mnuSmsListSend.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.mnuSmsListSend.Text = "SMS 단체 전송..."
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 1
        Me.MenuItem23.Text = "-"
        '
        'mnuSmsList
        '
        Me.mnuSmsList.Index = 2
        Me.mnuSmsList.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.mnuSmsList.Text = "SMS 발신 현황..."
        '
        'mnuSmsList2
        '
        Me.mnuSmsList2.Enabled = False
        Me.mnuSmsList2.Index = 3
        Me.mnuSmsList2.Text = "SMS 발신 현황2(&M)..."
        Me.mnuSmsList2.Visible = False
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 4
        Me.MenuItem36.Text = "-"
        '
        'mnuAutoSmsConfig
        '
        Me.mnuAutoSmsConfig.Index = 5
        Me.mnuAutoSmsConfig.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuAutoSmsConfig.Text = "SMS 발신 설정..."
        '
        'mnuSmsDeny
        '
        Me.mnuSmsDeny.Index = 6
        Me.mnuSmsDeny.Text = "SMS 수신 거부 현황..."
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 7
        Me.MenuItem15.Text = "-"
        '
        'mnuSmsRecharge
        '
        Me.mnuSmsRecharge.Index = 8
        Me.mnuSmsRecharge.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.mnuSmsRecharge.Text = "SMS 충전"
        '
        'mnuSmsRechargeList
        '
        Me.mnuSmsRechargeList.Index = 9
        Me.mnuSmsRechargeList.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftH
        Me.mnuSmsRechargeList.Text = "SMS 충전 내역..."
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 10
        Me.MenuItem1.Text = "-"
        '
        'mnuPhoneBook
        '
        Me.mnuPhoneBook.Index = 11
        Me.mnuPhoneBook.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.mnuPhoneBook.Text = "주소록..."
        '
        'mnuPhoneCIDList
        '
        Me.mnuPhoneCIDList.Index = 12
        Me.mnuPhoneCIDList.Shortcut = System.Windows.Forms.Shortcut.CtrlF9
        Me.mnuPhoneCIDList.Text = "통화목록..."
        '
        'mnuMobileAddressBook
        '
        Me.mnuMobileAddressBook.Index = 13
        Me.mnuMobileAddressBook.Text = "폰북 내보내기..."
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 14
        Me.MenuItem12.Text = "-"
        '
        'mnuMailList
        '
        Me.mnuMailList.Index = 15
        Me.mnuMailList.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftM
        Me.mnuMailList.Text = "이메일 발송 현황..."
        '
        'mnuDMList
        '
        Me.mnuDMList.Index = 16
        Me.mnuDMList.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftD
        Me.mnuDMList.Text = "DM 발송 현황..."
        '
        'mnuBox8
        '
        Me.mnuBox8.Index = 4
        Me.mnuBox8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTodayTotal, Me.MenuItem19, Me.mnuStaUncollect, Me.mnuStaPayment, Me.mnuStaPaymentPredict, Me.MenuItem2, Me.mnuCashReceiptAdd, Me.mnuCashReceiptList, Me.MenuItem13, Me.mnuCMSManager, Me.mnuCMSRequestList})
        Me.mnuBox8.Text = "회계(&P)"
        '
        'mnuTodayTotal
        '
        Me.mnuTodayTotal.Index = 0
        Me.mnuTodayTotal.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.mnuTodayTotal.Text = "일일 마감..."
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 1
        Me.MenuItem19.Text = "-"
        '
        'mnuStaUncollect
        '
        Me.mnuStaUncollect.Index = 2
        Me.mnuStaUncollect.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.mnuStaUncollect.Text = "미납 현황..."
        '
        'mnuStaPayment
        '
        Me.mnuStaPayment.Index = 3
        Me.mnuStaPayment.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.mnuStaPayment.Text = "일별 수납 현황..."
        '
        'mnuStaPaymentPredict
        '
        Me.mnuStaPaymentPredict.Index = 4
        Me.mnuStaPaymentPredict.Text = "월별 예상 수납..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'mnuCashReceiptAdd
        '
        Me.mnuCashReceiptAdd.Index = 6
        Me.mnuCashReceiptAdd.Text = "현금 영수증 발행..."
        Me.mnuCashReceiptAdd.Visible = False
        '
        'mnuCashReceiptList
        '
        Me.mnuCashReceiptList.Index = 7
        Me.mnuCashReceiptList.Text = "현금 영수증 조회..."
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 8
        Me.MenuItem13.Text = "-"
        '
        'mnuCMSManager
        '
        Me.mnuCMSManager.Index = 9
        Me.mnuCMSManager.Text = "CMS 자동이체 관리..."
        '
        'mnuCMSRequestList
        '
        Me.mnuCMSRequestList.Index = 10
        Me.mnuCMSRequestList.Text = "CMS 출금 현황..."
        '
        'mnuBox9
        '
        Me.mnuBox9.Index = 5
        Me.mnuBox9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuStaTimeAttend, Me.mnuStaDaily, Me.MenuItem33, Me.mnuStaMonthly, Me.mnuStaMonthlyB, Me.MenuItem34, Me.mnuAttendRules, Me.MenuItem35, Me.mnuStaAttendPay})
        Me.mnuBox9.Text = "출결(&E)"
        '
        'mnuStaTimeAttend
        '
        Me.mnuStaTimeAttend.Index = 0
        Me.mnuStaTimeAttend.Text = "시간별 출입 현황..."
        '
        'mnuStaDaily
        '
        Me.mnuStaDaily.Index = 1
        Me.mnuStaDaily.Shortcut = System.Windows.Forms.Shortcut.CtrlW
        Me.mnuStaDaily.Text = "일별 출결 현황..."
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 2
        Me.MenuItem33.Text = "-"
        '
        'mnuStaMonthly
        '
        Me.mnuStaMonthly.Index = 3
        Me.mnuStaMonthly.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.mnuStaMonthly.Text = "월별 출결 현황-전체..."
        '
        'mnuStaMonthlyB
        '
        Me.mnuStaMonthlyB.Index = 4
        Me.mnuStaMonthlyB.Shortcut = System.Windows.Forms.Shortcut.CtrlY
        Me.mnuStaMonthlyB.Text = "월별 출결 현황-개인..."
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 5
        Me.MenuItem34.Text = "-"
        '
        'mnuAttendRules
        '
        Me.mnuAttendRules.Index = 6
        Me.mnuAttendRules.Text = "규정 출입 시간..."
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 7
        Me.MenuItem35.Text = "-"
        '
        'mnuStaAttendPay
        '
        Me.mnuStaAttendPay.Index = 8
        Me.mnuStaAttendPay.Text = "출석 및 등록현황..."
        '
        'mnuBox4
        '
        Me.mnuBox4.Index = 6
        Me.mnuBox4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuStaNew, Me.mnuStaReNew, Me.mnuUnLine3, Me.mnuStaPoint, Me.mnuStaUsage, Me.mnuUnLine4, Me.mnuStaArea, Me.mnuRegreasonList, Me.mnuStaSchool, Me.mnuStaAge, Me.MenuItem31, Me.mnuMSta})
        Me.mnuBox4.Text = "통계(&A)"
        '
        'mnuStaNew
        '
        Me.mnuStaNew.Index = 0
        Me.mnuStaNew.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftN
        Me.mnuStaNew.Text = "신규등록 현황..."
        '
        'mnuStaReNew
        '
        Me.mnuStaReNew.Index = 1
        Me.mnuStaReNew.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftG
        Me.mnuStaReNew.Text = "재등록 현황..."
        '
        'mnuUnLine3
        '
        Me.mnuUnLine3.Index = 2
        Me.mnuUnLine3.Text = "-"
        '
        'mnuStaPoint
        '
        Me.mnuStaPoint.Index = 3
        Me.mnuStaPoint.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.mnuStaPoint.Text = "포인트 사용 현황..."
        '
        'mnuStaUsage
        '
        Me.mnuStaUsage.Index = 4
        Me.mnuStaUsage.Text = "계정별 작업 현황..."
        '
        'mnuUnLine4
        '
        Me.mnuUnLine4.Index = 5
        Me.mnuUnLine4.Text = "-"
        '
        'mnuStaArea
        '
        Me.mnuStaArea.Index = 6
        Me.mnuStaArea.Text = "지역별 등록 현황..."
        '
        'mnuRegreasonList
        '
        Me.mnuRegreasonList.Index = 7
        Me.mnuRegreasonList.Text = "동기별 등록 현황..."
        '
        'mnuStaSchool
        '
        Me.mnuStaSchool.Index = 8
        Me.mnuStaSchool.Text = "학교별 등록 현황..."
        '
        'mnuStaAge
        '
        Me.mnuStaAge.Index = 9
        Me.mnuStaAge.Text = "연령별 등록 현황..."
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 10
        Me.MenuItem31.Text = "-"
        '
        'mnuMSta
        '
        Me.mnuMSta.Index = 11
        Me.mnuMSta.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMStaMember, Me.MenuItem24, Me.mnuMStaMemberRate, Me.mnuMStaMemberRate2, Me.mnuMStaMemberRate3, Me.MenuItem10, Me.mnuMStaPoint, Me.mnuMStaSms, Me.MenuItem20, Me.mnuMStaPayment, Me.mnuMStaIncome})
        Me.mnuMSta.Text = "그래프"
        '
        'mnuMStaMember
        '
        Me.mnuMStaMember.Index = 0
        Me.mnuMStaMember.Text = "수강생 현황..."
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 1
        Me.MenuItem24.Text = "-"
        '
        'mnuMStaMemberRate
        '
        Me.mnuMStaMemberRate.Index = 2
        Me.mnuMStaMemberRate.Text = "남여 비율..."
        '
        'mnuMStaMemberRate2
        '
        Me.mnuMStaMemberRate2.Index = 3
        Me.mnuMStaMemberRate2.Text = "연령별 비율..."
        '
        'mnuMStaMemberRate3
        '
        Me.mnuMStaMemberRate3.Index = 4
        Me.mnuMStaMemberRate3.Text = "학년별 비율..."
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.Text = "-"
        '
        'mnuMStaPoint
        '
        Me.mnuMStaPoint.Index = 6
        Me.mnuMStaPoint.Text = "포인트 사용 현황..."
        '
        'mnuMStaSms
        '
        Me.mnuMStaSms.Index = 7
        Me.mnuMStaSms.Text = "SMS 사용 현황..."
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 8
        Me.MenuItem20.Text = "-"
        '
        'mnuMStaPayment
        '
        Me.mnuMStaPayment.Index = 9
        Me.mnuMStaPayment.Text = "납입금 현황..."
        '
        'mnuMStaIncome
        '
        Me.mnuMStaIncome.Index = 10
        Me.mnuMStaIncome.Text = "수입지출 현황..."
        '
        'mnuBox5
        '
        Me.mnuBox5.Index = 7
        Me.mnuBox5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuConfig, Me.mnuSubjectConfig, Me.MenuItem29, Me.mnuUserConfig, Me.mnuUserAttend, Me.mnuUserAttendRuleTime, Me.mnuUserAutoSmsConfig, Me.MenuItem30, Me.mnuPermission, Me.MenuItem14, Me.mnuToolSubjectMove, Me.mnuToolPayDateMove, Me.mnuToolTimetableMove, Me.mnuToolGradeMove, Me.MenuItem7, Me.mnuPayment, Me.mnuEducard, Me.mnuServiceBill, Me.mnuTaxList, Me.MenuItem38})
        Me.mnuBox5.Text = "도구(&T)"
        '
        'mnuConfig
        '
        Me.mnuConfig.Index = 0
        Me.mnuConfig.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.mnuConfig.Text = "환경 설정..."
        '
        'mnuSubjectConfig
        '
        Me.mnuSubjectConfig.Index = 1
        Me.mnuSubjectConfig.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.mnuSubjectConfig.Text = "수업 설정..."
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 2
        Me.MenuItem29.Text = "-"
        '
        'mnuUserConfig
        '
        Me.mnuUserConfig.Index = 3
        Me.mnuUserConfig.Shortcut = System.Windows.Forms.Shortcut.CtrlU
        Me.mnuUserConfig.Text = "사용자 설정..."
        '
        'mnuUserAttend
        '
        Me.mnuUserAttend.Index = 4
        Me.mnuUserAttend.Text = "사용자 근태 현황..."
        '
        'mnuUserAttendRuleTime
        '
        Me.mnuUserAttendRuleTime.Index = 5
        Me.mnuUserAttendRuleTime.Text = "사용자 규정 시간..."
        '
        'mnuUserAutoSmsConfig
        '
        Me.mnuUserAutoSmsConfig.Index = 6
        Me.mnuUserAutoSmsConfig.Text = "사용자 SMS 설정..."
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 7
        Me.MenuItem30.Text = "-"
        '
        'mnuPermission
        '
        Me.mnuPermission.Index = 8
        Me.mnuPermission.Text = "권한 설정..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 9
        Me.MenuItem14.Text = "-"
        '
        'mnuToolSubjectMove
        '
        Me.mnuToolSubjectMove.Index = 10
        Me.mnuToolSubjectMove.Text = "수강과목 일괄 변경(반 이동)..."
        '
        'mnuToolPayDateMove
        '
        Me.mnuToolPayDateMove.Index = 11
        Me.mnuToolPayDateMove.Text = "납부일자 일괄 변경..."
        '
        'mnuToolTimetableMove
        '
        Me.mnuToolTimetableMove.Index = 12
        Me.mnuToolTimetableMove.Text = "시간표 일괄 변경..."
        '
        'mnuToolGradeMove
        '
        Me.mnuToolGradeMove.Index = 13
        Me.mnuToolGradeMove.Text = "학년 일괄 이동..."
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 14
        Me.MenuItem7.Text = "-"
        '
        'mnuPayment
        '
        Me.mnuPayment.Index = 15
        Me.mnuPayment.Text = "요금 정보..."
        '
        'mnuEducard
        '
        Me.mnuEducard.Index = 16
        Me.mnuEducard.Text = "부가장비 신청..."
        '
        'mnuServiceBill
        '
        Me.mnuServiceBill.Index = 17
        Me.mnuServiceBill.Text = "이용료 납부 현황..."
        Me.mnuServiceBill.Visible = False
        '
        'mnuTaxList
        '
        Me.mnuTaxList.Index = 18
        Me.mnuTaxList.Text = "세금계산서 발급 현황..."
        '
        'mnuBox6
        '
        Me.mnuBox6.Index = 8
        Me.mnuBox6.MdiList = True
        Me.mnuBox6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIsToolbar, Me.mnuIsInfoWindow, Me.mnuIsStatus, Me.mnuIsSMS, Me.MenuItem32, Me.mnuArrangeA, Me.mnuArrangeB, Me.mnuArrangeC, Me.mnuArrangeD})
        Me.mnuBox6.Text = "창(&W)"
        '
        'mnuIsToolbar
        '
        Me.mnuIsToolbar.Index = 0
        Me.mnuIsToolbar.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolbar1, Me.mnuToolbar2, Me.mnuToolbar3})
        Me.mnuIsToolbar.Text = "도구모음"
        '
        'mnuToolbar1
        '
        Me.mnuToolbar1.Index = 0
        Me.mnuToolbar1.RadioCheck = True
        Me.mnuToolbar1.Text = "기본 도구 모음"
        '
        'mnuToolbar2
        '
        Me.mnuToolbar2.Index = 1
        Me.mnuToolbar2.RadioCheck = True
        Me.mnuToolbar2.Text = "미니 도구 모음"
        '
        'mnuToolbar3
        '
        Me.mnuToolbar3.Index = 2
        Me.mnuToolbar3.RadioCheck = True
        Me.mnuToolbar3.Text = "도구 모음 없음"
        '
        'mnuIsInfoWindow
        '
        Me.mnuIsInfoWindow.Checked = True
        Me.mnuIsInfoWindow.Index = 1
        Me.mnuIsInfoWindow.Text = "정보창"
        '
        'mnuIsStatus
        '
        Me.mnuIsStatus.Checked = True
        Me.mnuIsStatus.Index = 2
        Me.mnuIsStatus.Text = "상황선"
        '
        'mnuIsSMS
        '
        Me.mnuIsSMS.Checked = True
        Me.mnuIsSMS.Index = 3
        Me.mnuIsSMS.Text = "빠른 SMS"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 4
        Me.MenuItem32.Text = "-"
        '
        'mnuArrangeA
        '
        Me.mnuArrangeA.Index = 5
        Me.mnuArrangeA.Text = "계단식 배열(&C)"
        '
        'mnuArrangeB
        '
        Me.mnuArrangeB.Index = 6
        Me.mnuArrangeB.Text = "아이콘 정렬(&A)"
        '
        'mnuArrangeC
        '
        Me.mnuArrangeC.Index = 7
        Me.mnuArrangeC.Text = "수평 바둑판식 배열(&H)"
        '
        'mnuArrangeD
        '
        Me.mnuArrangeD.Index = 8
        Me.mnuArrangeD.Text = "수직 바둑판식 배열(&T)"
        '
        'mnuBox7
        '
        Me.mnuBox7.Index = 9
        Me.mnuBox7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp, Me.mnuErrorReport, Me.mnuUpdateInfo, Me.MenuItem11, Me.mnuService, Me.mnuFaq, Me.MenuItem18, Me.mnuAcaHP, Me.mnuEdu3000Home, Me.mnuTalnemexBlog, Me.mnuVelsazaHP, Me.MenuItem39, Me.mnuECreditUrl, Me.MenuItem27, Me.mnuInfo})
        Me.mnuBox7.Text = "도움말(&H)"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuHelp.Text = "도움말"
        '
        'mnuErrorReport
        '
        Me.mnuErrorReport.Index = 1
        Me.mnuErrorReport.Text = "기능 개선 및 오류 신고..."
        '
        'mnuUpdateInfo
        '
        Me.mnuUpdateInfo.Index = 2
        Me.mnuUpdateInfo.Text = "에듀그램 업데이트 정보..."
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 3
        Me.MenuItem11.Text = "-"
        '
        'mnuService
        '
        Me.mnuService.Index = 4
        Me.mnuService.Text = "고객 상담"
        '
        'mnuFaq
        '
        Me.mnuFaq.Index = 5
        Me.mnuFaq.Text = "자주 묻는 질문(FAQ)"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 6
        Me.MenuItem18.Text = "-"
        '
        'mnuAcaHP
        '
        Me.mnuAcaHP.Index = 7
        Me.mnuAcaHP.Text = "학원 홈페이지"
        '
        'mnuEdu3000Home
        '
        Me.mnuEdu3000Home.Index = 8
        Me.mnuEdu3000Home.Text = "에듀그램 홈페이지"
        '
        'mnuTalnemexBlog
        '
        Me.mnuTalnemexBlog.Index = 9
        Me.mnuTalnemexBlog.Text = "엔그램 공식블로그"
        '
        'mnuVelsazaHP
        '
        Me.mnuVelsazaHP.Index = 10
        Me.mnuVelsazaHP.Text = "에듀그램넷 홈페이지"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 11
        Me.MenuItem39.Text = "-"
        '
        'mnuECreditUrl
        '
        Me.mnuECreditUrl.Index = 12
        Me.mnuECreditUrl.Text = "신용카드전표 조회"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 13
        Me.MenuItem27.Text = "-"
        '
        'mnuInfo
        '
        Me.mnuInfo.Index = 14
        Me.mnuInfo.Text = "에듀그램 정보..."
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 731)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpHelp, Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.sbpSMS, Me.StatusBarPanel5, Me.StatusBarPanel6})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(1016, 22)
        Me.StatusBar.TabIndex = 1
        '
        'sbpHelp
        '
        Me.sbpHelp.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbpHelp.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.sbpHelp.MinWidth = 88
        Me.sbpHelp.Name = "sbpHelp"
        Me.sbpHelp.Text = "오류신고"
        Me.sbpHelp.ToolTipText = "에듀그램에게 문제점이나 건의사항을 보냅니다."
        Me.sbpHelp.Width = 88
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 160
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 180
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.Name = "StatusBarPanel3"
        Me.StatusBarPanel3.Width = 150
        '
        'sbpSMS
        '
        Me.sbpSMS.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbpSMS.Name = "sbpSMS"
        Me.sbpSMS.Width = 150
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel5.Name = "StatusBarPanel5"
        Me.StatusBarPanel5.Width = 40
        '
        'StatusBarPanel6
        '
        Me.StatusBarPanel6.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.StatusBarPanel6.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel6.MinWidth = 0
        Me.StatusBarPanel6.Name = "StatusBarPanel6"
        Me.StatusBarPanel6.Text = "고객센터 1500-0000     "
        Me.StatusBarPanel6.Width = 231
        '
        'Timer
        '
        Me.Timer.Interval = 1000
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
        Me.imgIcon.Images.SetKeyName(10, "")
        Me.imgIcon.Images.SetKeyName(11, "")
        Me.imgIcon.Images.SetKeyName(12, "")
        Me.imgIcon.Images.SetKeyName(13, "")
        Me.imgIcon.Images.SetKeyName(14, "")
        Me.imgIcon.Images.SetKeyName(15, "")
        Me.imgIcon.Images.SetKeyName(16, "")
        Me.imgIcon.Images.SetKeyName(17, "")
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.PictureBox8)
        Me.pnlToolbar.Controls.Add(Me.iconMenuUncollect)
        Me.pnlToolbar.Controls.Add(Me.iconMenuAttendList)
        Me.pnlToolbar.Controls.Add(Me.iconMenuSMSListSend)
        Me.pnlToolbar.Controls.Add(Me.PictureBox7)
        Me.pnlToolbar.Controls.Add(Me.PictureBox6)
        Me.pnlToolbar.Controls.Add(Me.PictureBox5)
        Me.pnlToolbar.Controls.Add(Me.iconCounselManager)
        Me.pnlToolbar.Controls.Add(Me.PictureBox3)
        Me.pnlToolbar.Controls.Add(Me.iconMenuTable)
        Me.pnlToolbar.Controls.Add(Me.iconMenuCID)
        Me.pnlToolbar.Controls.Add(Me.iconMenuExit)
        Me.pnlToolbar.Controls.Add(Me.iconMenuSMSList)
        Me.pnlToolbar.Controls.Add(Me.iconMenuSchedule)
        Me.pnlToolbar.Controls.Add(Me.iconMenuMemInfo2)
        Me.pnlToolbar.Controls.Add(Me.iconMenuAttend)
        Me.pnlToolbar.Controls.Add(Me.iconMenuScoreManager)
        Me.pnlToolbar.Controls.Add(Me.iconMenuLogOff)
        Me.pnlToolbar.Controls.Add(Me.iconMenuConfig)
        Me.pnlToolbar.Controls.Add(Me.iconMenuMemInfo1)
        Me.pnlToolbar.Controls.Add(Me.PictureBox1)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 34)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(1016, 64)
        Me.pnlToolbar.TabIndex = 4
        '
        'PictureBox8
        '
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(796, 0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(4, 64)
        Me.PictureBox8.TabIndex = 38
        Me.PictureBox8.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox8, "홈스쿨 관리 <Ctrl + F2>")
        '
        'iconMenuUncollect
        '
        Me.iconMenuUncollect.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuUncollect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuUncollect.Location = New System.Drawing.Point(728, 0)
        Me.iconMenuUncollect.Name = "iconMenuUncollect"
        Me.iconMenuUncollect.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuUncollect.TabIndex = 37
        Me.iconMenuUncollect.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuUncollect, "미납 현황 <Ctrl + G>")
        '
        'iconMenuAttendList
        '
        Me.iconMenuAttendList.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuAttendList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuAttendList.Location = New System.Drawing.Point(664, 0)
        Me.iconMenuAttendList.Name = "iconMenuAttendList"
        Me.iconMenuAttendList.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuAttendList.TabIndex = 36
        Me.iconMenuAttendList.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuAttendList, "시간별 출입 현황")
        '
        'iconMenuSMSListSend
        '
        Me.iconMenuSMSListSend.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuSMSListSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuSMSListSend.Location = New System.Drawing.Point(464, 0)
        Me.iconMenuSMSListSend.Name = "iconMenuSMSListSend"
        Me.iconMenuSMSListSend.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuSMSListSend.TabIndex = 35
        Me.iconMenuSMSListSend.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuSMSListSend, "SMS 단체 전송 <F7>")
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(864, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(4, 64)
        Me.PictureBox7.TabIndex = 34
        Me.PictureBox7.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox7, "홈스쿨 관리 <Ctrl + F2>")
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(656, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(4, 64)
        Me.PictureBox6.TabIndex = 33
        Me.PictureBox6.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox6, "홈스쿨 관리 <Ctrl + F2>")
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(460, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(4, 64)
        Me.PictureBox5.TabIndex = 32
        Me.PictureBox5.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox5, "홈스쿨 관리 <Ctrl + F2>")
        '
        'iconCounselManager
        '
        Me.iconCounselManager.BackColor = System.Drawing.Color.Transparent
        Me.iconCounselManager.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconCounselManager.Location = New System.Drawing.Point(396, 0)
        Me.iconCounselManager.Name = "iconCounselManager"
        Me.iconCounselManager.Size = New System.Drawing.Size(64, 64)
        Me.iconCounselManager.TabIndex = 31
        Me.iconCounselManager.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconCounselManager, "성적 관리 <Ctrl + Shift + S>")
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(332, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(4, 64)
        Me.PictureBox3.TabIndex = 30
        Me.PictureBox3.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox3, "홈스쿨 관리 <Ctrl + F2>")
        '
        'iconMenuTable
        '
        Me.iconMenuTable.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuTable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuTable.Location = New System.Drawing.Point(204, 0)
        Me.iconMenuTable.Name = "iconMenuTable"
        Me.iconMenuTable.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuTable.TabIndex = 28
        Me.iconMenuTable.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuTable, "수강생 반편성표 <F6>")
        '
        'iconMenuCID
        '
        Me.iconMenuCID.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuCID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuCID.Location = New System.Drawing.Point(592, 0)
        Me.iconMenuCID.Name = "iconMenuCID"
        Me.iconMenuCID.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuCID.TabIndex = 27
        Me.iconMenuCID.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuCID, "전화번호 통화목록 <Ctrl + F9>")
        '
        'iconMenuExit
        '
        Me.iconMenuExit.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuExit.Location = New System.Drawing.Point(936, 0)
        Me.iconMenuExit.Name = "iconMenuExit"
        Me.iconMenuExit.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuExit.TabIndex = 22
        Me.iconMenuExit.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuExit, "에듀그램 종료 <Ctrl + X>")
        '
        'iconMenuSMSList
        '
        Me.iconMenuSMSList.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuSMSList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuSMSList.Location = New System.Drawing.Point(528, 0)
        Me.iconMenuSMSList.Name = "iconMenuSMSList"
        Me.iconMenuSMSList.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuSMSList.TabIndex = 21
        Me.iconMenuSMSList.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuSMSList, "SMS 전송 현황 <Ctrl + S>")
        '
        'iconMenuSchedule
        '
        Me.iconMenuSchedule.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuSchedule.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuSchedule.Location = New System.Drawing.Point(268, 0)
        Me.iconMenuSchedule.Name = "iconMenuSchedule"
        Me.iconMenuSchedule.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuSchedule.TabIndex = 20
        Me.iconMenuSchedule.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuSchedule, "학원 스케줄 <F2>")
        '
        'iconMenuMemInfo2
        '
        Me.iconMenuMemInfo2.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuMemInfo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuMemInfo2.Location = New System.Drawing.Point(140, 0)
        Me.iconMenuMemInfo2.Name = "iconMenuMemInfo2"
        Me.iconMenuMemInfo2.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuMemInfo2.TabIndex = 19
        Me.iconMenuMemInfo2.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuMemInfo2, "수강생 예정관리 <Ctrl + F5>")
        '
        'iconMenuAttend
        '
        Me.iconMenuAttend.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuAttend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuAttend.Location = New System.Drawing.Point(8, 0)
        Me.iconMenuAttend.Name = "iconMenuAttend"
        Me.iconMenuAttend.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuAttend.TabIndex = 17
        Me.iconMenuAttend.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuAttend, "출입 체크")
        '
        'iconMenuScoreManager
        '
        Me.iconMenuScoreManager.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuScoreManager.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuScoreManager.Location = New System.Drawing.Point(332, 0)
        Me.iconMenuScoreManager.Name = "iconMenuScoreManager"
        Me.iconMenuScoreManager.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuScoreManager.TabIndex = 14
        Me.iconMenuScoreManager.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuScoreManager, "성적 관리 <Ctrl + Shift + S>")
        '
        'iconMenuLogOff
        '
        Me.iconMenuLogOff.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuLogOff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuLogOff.Location = New System.Drawing.Point(872, 0)
        Me.iconMenuLogOff.Name = "iconMenuLogOff"
        Me.iconMenuLogOff.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuLogOff.TabIndex = 11
        Me.iconMenuLogOff.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuLogOff, "로그오프")
        '
        'iconMenuConfig
        '
        Me.iconMenuConfig.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuConfig.Location = New System.Drawing.Point(800, 0)
        Me.iconMenuConfig.Name = "iconMenuConfig"
        Me.iconMenuConfig.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuConfig.TabIndex = 10
        Me.iconMenuConfig.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuConfig, "학원 환경 설정 <Ctrl + Shift + C>")
        '
        'iconMenuMemInfo1
        '
        Me.iconMenuMemInfo1.BackColor = System.Drawing.Color.Transparent
        Me.iconMenuMemInfo1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconMenuMemInfo1.Location = New System.Drawing.Point(76, 0)
        Me.iconMenuMemInfo1.Name = "iconMenuMemInfo1"
        Me.iconMenuMemInfo1.Size = New System.Drawing.Size(64, 64)
        Me.iconMenuMemInfo1.TabIndex = 1
        Me.iconMenuMemInfo1.TabStop = False
        Me.ToolTip.SetToolTip(Me.iconMenuMemInfo1, "수강생 관리 <F5>")
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(72, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(4, 64)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox1, "홈스쿨 관리 <Ctrl + F2>")
        '
        'imgMenu
        '
        Me.imgMenu.ImageStream = CType(resources.GetObject("imgMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMenu.Images.SetKeyName(0, "")
        Me.imgMenu.Images.SetKeyName(1, "")
        Me.imgMenu.Images.SetKeyName(2, "")
        Me.imgMenu.Images.SetKeyName(3, "")
        Me.imgMenu.Images.SetKeyName(4, "")
        Me.imgMenu.Images.SetKeyName(5, "")
        Me.imgMenu.Images.SetKeyName(6, "")
        Me.imgMenu.Images.SetKeyName(7, "")
        Me.imgMenu.Images.SetKeyName(8, "")
        Me.imgMenu.Images.SetKeyName(9, "")
        Me.imgMenu.Images.SetKeyName(10, "")
        Me.imgMenu.Images.SetKeyName(11, "")
        Me.imgMenu.Images.SetKeyName(12, "")
        Me.imgMenu.Images.SetKeyName(13, "")
        Me.imgMenu.Images.SetKeyName(14, "")
        '
        'imgIconOver
        '
        Me.imgIconOver.ImageStream = CType(resources.GetObject("imgIconOver.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconOver.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconOver.Images.SetKeyName(0, "")
        Me.imgIconOver.Images.SetKeyName(1, "")
        Me.imgIconOver.Images.SetKeyName(2, "")
        Me.imgIconOver.Images.SetKeyName(3, "")
        Me.imgIconOver.Images.SetKeyName(4, "")
        Me.imgIconOver.Images.SetKeyName(5, "")
        Me.imgIconOver.Images.SetKeyName(6, "")
        Me.imgIconOver.Images.SetKeyName(7, "")
        Me.imgIconOver.Images.SetKeyName(8, "")
        Me.imgIconOver.Images.SetKeyName(9, "")
        Me.imgIconOver.Images.SetKeyName(10, "")
        Me.imgIconOver.Images.SetKeyName(11, "")
        Me.imgIconOver.Images.SetKeyName(12, "")
        Me.imgIconOver.Images.SetKeyName(13, "")
        Me.imgIconOver.Images.SetKeyName(14, "")
        Me.imgIconOver.Images.SetKeyName(15, "")
        Me.imgIconOver.Images.SetKeyName(16, "")
        Me.imgIconOver.Images.SetKeyName(17, "")
        '
        'imgIconNo
        '
        Me.imgIconNo.ImageStream = CType(resources.GetObject("imgIconNo.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconNo.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconNo.Images.SetKeyName(0, "")
        Me.imgIconNo.Images.SetKeyName(1, "")
        Me.imgIconNo.Images.SetKeyName(2, "")
        Me.imgIconNo.Images.SetKeyName(3, "")
        Me.imgIconNo.Images.SetKeyName(4, "")
        Me.imgIconNo.Images.SetKeyName(5, "")
        Me.imgIconNo.Images.SetKeyName(6, "")
        Me.imgIconNo.Images.SetKeyName(7, "")
        Me.imgIconNo.Images.SetKeyName(8, "")
        Me.imgIconNo.Images.SetKeyName(9, "")
        Me.imgIconNo.Images.SetKeyName(10, "")
        Me.imgIconNo.Images.SetKeyName(11, "")
        Me.imgIconNo.Images.SetKeyName(12, "")
        Me.imgIconNo.Images.SetKeyName(13, "")
        Me.imgIconNo.Images.SetKeyName(14, "")
        Me.imgIconNo.Images.SetKeyName(15, "")
        Me.imgIconNo.Images.SetKeyName(16, "")
        Me.imgIconNo.Images.SetKeyName(17, "")
        '
        'ToolTip
        '
        Me.ToolTip.AutomaticDelay = 0
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 0
        Me.ToolTip.ReshowDelay = 0
        '
        'iconRefresh
        '
        Me.iconRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconRefresh.Image = CType(resources.GetObject("iconRefresh.Image"), System.Drawing.Image)
        Me.iconRefresh.Location = New System.Drawing.Point(160, 12)
        Me.iconRefresh.Name = "iconRefresh"
        Me.iconRefresh.Size = New System.Drawing.Size(16, 16)
        Me.iconRefresh.TabIndex = 1
        Me.iconRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.iconRefresh, "정보창 새로고침")
        '
        'iconClose
        '
        Me.iconClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconClose.Image = CType(resources.GetObject("iconClose.Image"), System.Drawing.Image)
        Me.iconClose.Location = New System.Drawing.Point(176, 12)
        Me.iconClose.Name = "iconClose"
        Me.iconClose.Size = New System.Drawing.Size(16, 16)
        Me.iconClose.TabIndex = 4
        Me.iconClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.iconClose, "창 닫기")
        '
        'iconConfig
        '
        Me.iconConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iconConfig.Image = CType(resources.GetObject("iconConfig.Image"), System.Drawing.Image)
        Me.iconConfig.Location = New System.Drawing.Point(136, 16)
        Me.iconConfig.Name = "iconConfig"
        Me.iconConfig.Size = New System.Drawing.Size(16, 16)
        Me.iconConfig.TabIndex = 5
        Me.iconConfig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip.SetToolTip(Me.iconConfig, "정보창 환경설정")
        Me.iconConfig.Visible = False
        '
        'btnSavedMessage
        '
        Me.btnSavedMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSavedMessage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSavedMessage.Location = New System.Drawing.Point(976, 7)
        Me.btnSavedMessage.Name = "btnSavedMessage"
        Me.btnSavedMessage.Size = New System.Drawing.Size(32, 24)
        Me.btnSavedMessage.TabIndex = 9
        Me.btnSavedMessage.Text = "S"
        Me.ToolTip.SetToolTip(Me.btnSavedMessage, "저장 메시지 불러오기")
        '
        'txtSender
        '
        Me.txtSender.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSender.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSender.Location = New System.Drawing.Point(768, 9)
        Me.txtSender.MaxLength = 15
        Me.txtSender.Name = "txtSender"
        Me.txtSender.Size = New System.Drawing.Size(104, 21)
        Me.txtSender.TabIndex = 8
        Me.txtSender.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.txtSender, "발신번호")
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPhoneNumber.Location = New System.Drawing.Point(136, 9)
        Me.txtPhoneNumber.MaxLength = 15
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(104, 21)
        Me.txtPhoneNumber.TabIndex = 2
        Me.txtPhoneNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.txtPhoneNumber, "수신번호")
        '
        'btnSendSMS
        '
        Me.btnSendSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendSMS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSendSMS.Location = New System.Drawing.Point(880, 7)
        Me.btnSendSMS.Name = "btnSendSMS"
        Me.btnSendSMS.Size = New System.Drawing.Size(88, 24)
        Me.btnSendSMS.TabIndex = 6
        Me.btnSendSMS.Text = "SMS 전송"
        Me.ToolTip.SetToolTip(Me.btnSendSMS, "SMS 전송")
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Location = New System.Drawing.Point(288, 9)
        Me.txtMessage.MaxLength = 100
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(368, 21)
        Me.txtMessage.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.txtMessage, "SMS 메시지를 작성하여 주세요.")
        '
        'btnPhoneBook
        '
        Me.btnPhoneBook.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPhoneBook.Location = New System.Drawing.Point(248, 7)
        Me.btnPhoneBook.Name = "btnPhoneBook"
        Me.btnPhoneBook.Size = New System.Drawing.Size(32, 24)
        Me.btnPhoneBook.TabIndex = 5
        Me.btnPhoneBook.Text = "B"
        Me.ToolTip.SetToolTip(Me.btnPhoneBook, "주소록 선택")
        '
        'pnlFastSMS
        '
        Me.pnlFastSMS.Controls.Add(Me.btnPhoneBook)
        Me.pnlFastSMS.Controls.Add(Me.txtPhoneNumber)
        Me.pnlFastSMS.Controls.Add(Me.btnSavedMessage)
        Me.pnlFastSMS.Controls.Add(Me.txtSender)
        Me.pnlFastSMS.Controls.Add(Me.txtSmsLength)
        Me.pnlFastSMS.Controls.Add(Me.btnSendSMS)
        Me.pnlFastSMS.Controls.Add(Me.txtMessage)
        Me.pnlFastSMS.Controls.Add(Me.rdoMember2)
        Me.pnlFastSMS.Controls.Add(Me.rdoMember1)
        Me.pnlFastSMS.Controls.Add(Me.cboMemberDiv)
        Me.pnlFastSMS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFastSMS.Location = New System.Drawing.Point(0, 691)
        Me.pnlFastSMS.Name = "pnlFastSMS"
        Me.pnlFastSMS.Size = New System.Drawing.Size(1016, 40)
        Me.pnlFastSMS.TabIndex = 0
        '
        'txtSmsLength
        '
        Me.txtSmsLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSmsLength.BackColor = System.Drawing.Color.White
        Me.txtSmsLength.ForeColor = System.Drawing.Color.Green
        Me.txtSmsLength.Location = New System.Drawing.Point(664, 9)
        Me.txtSmsLength.MaxLength = 100
        Me.txtSmsLength.Name = "txtSmsLength"
        Me.txtSmsLength.ReadOnly = True
        Me.txtSmsLength.Size = New System.Drawing.Size(96, 21)
        Me.txtSmsLength.TabIndex = 7
        Me.txtSmsLength.Text = "0 / 80 Bytes"
        Me.txtSmsLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rdoMember2
        '
        Me.rdoMember2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoMember2.Location = New System.Drawing.Point(216, 7)
        Me.rdoMember2.Name = "rdoMember2"
        Me.rdoMember2.Size = New System.Drawing.Size(48, 24)
        Me.rdoMember2.TabIndex = 4
        Me.rdoMember2.Text = "학생"
        Me.rdoMember2.Visible = False
        '
        'rdoMember1
        '
        Me.rdoMember1.Checked = True
        Me.rdoMember1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoMember1.Location = New System.Drawing.Point(136, 7)
        Me.rdoMember1.Name = "rdoMember1"
        Me.rdoMember1.Size = New System.Drawing.Size(64, 24)
        Me.rdoMember1.TabIndex = 3
        Me.rdoMember1.TabStop = True
        Me.rdoMember1.Text = "학부모"
        Me.rdoMember1.Visible = False
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberDiv.Items.AddRange(New Object() {"전화번호 입력", "전체 수강생", "미납 수강생", "퇴원생"})
        Me.cboMemberDiv.Location = New System.Drawing.Point(8, 9)
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(121, 20)
        Me.cboMemberDiv.TabIndex = 0
        '
        'lvFastSMS
        '
        Me.lvFastSMS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvFastSMS.Location = New System.Drawing.Point(8, 536)
        Me.lvFastSMS.Name = "lvFastSMS"
        Me.lvFastSMS.Size = New System.Drawing.Size(280, 72)
        Me.lvFastSMS.TabIndex = 9
        Me.lvFastSMS.UseCompatibleStateImageBehavior = False
        Me.lvFastSMS.View = System.Windows.Forms.View.Details
        Me.lvFastSMS.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "code"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "name"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "mobile1"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "mobile2"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("ko-KR")
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.dtSchedule})
        '
        'dtSchedule
        '
        Me.dtSchedule.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9})
        Me.dtSchedule.TableName = "dtSchedule"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "sch_title"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "sch_date"
        Me.DataColumn2.DataType = GetType(Date)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "r_enddate"
        Me.DataColumn3.DataType = GetType(Date)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "r_unlimited"
        Me.DataColumn4.DataType = GetType(Boolean)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "r_value1"
        Me.DataColumn5.DataType = GetType(Integer)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "r_value2"
        Me.DataColumn6.DataType = GetType(Integer)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "r_value3"
        Me.DataColumn7.DataType = GetType(Integer)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "r_div"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "sch_alert"
        Me.DataColumn9.DataType = GetType(Integer)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(296, 536)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'InfoWindow
        '
        Me.InfoWindow.BackColor = System.Drawing.Color.White
        Me.InfoWindow.Controls.Add(Me.Splitter5)
        Me.InfoWindow.Controls.Add(Me.pnlInfoMemo)
        Me.InfoWindow.Controls.Add(Me.Splitter4)
        Me.InfoWindow.Controls.Add(Me.pnlInfoNews)
        Me.InfoWindow.Controls.Add(Me.Splitter3)
        Me.InfoWindow.Controls.Add(Me.pnlInfoMember)
        Me.InfoWindow.Controls.Add(Me.Splitter2)
        Me.InfoWindow.Controls.Add(Me.pnlInfoNotice)
        Me.InfoWindow.Controls.Add(Me.Splitter1)
        Me.InfoWindow.Controls.Add(Me.pnlInfoSchedule)
        Me.InfoWindow.Controls.Add(Me.pnlInfoDate)
        Me.InfoWindow.Dock = System.Windows.Forms.DockStyle.Right
        Me.InfoWindow.Location = New System.Drawing.Point(816, 98)
        Me.InfoWindow.Name = "InfoWindow"
        Me.InfoWindow.Size = New System.Drawing.Size(200, 593)
        Me.InfoWindow.TabIndex = 13
        '
        'Splitter5
        '
        Me.Splitter5.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter5.Location = New System.Drawing.Point(0, 576)
        Me.Splitter5.MinExtra = 24
        Me.Splitter5.MinSize = 24
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(200, 8)
        Me.Splitter5.TabIndex = 10
        Me.Splitter5.TabStop = False
        '
        'pnlInfoMemo
        '
        Me.pnlInfoMemo.Controls.Add(Me.pnlSimpleMemo)
        Me.pnlInfoMemo.Controls.Add(Me.FolderMemo)
        Me.pnlInfoMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfoMemo.Location = New System.Drawing.Point(0, 496)
        Me.pnlInfoMemo.Name = "pnlInfoMemo"
        Me.pnlInfoMemo.Size = New System.Drawing.Size(200, 80)
        Me.pnlInfoMemo.TabIndex = 4
        '
        'pnlSimpleMemo
        '
        Me.pnlSimpleMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSimpleMemo.BackColor = System.Drawing.SystemColors.Control
        Me.pnlSimpleMemo.Controls.Add(Me.txtSimpleMemo)
        Me.pnlSimpleMemo.Location = New System.Drawing.Point(8, 24)
        Me.pnlSimpleMemo.Name = "pnlSimpleMemo"
        Me.pnlSimpleMemo.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlSimpleMemo.Size = New System.Drawing.Size(184, 56)
        Me.pnlSimpleMemo.TabIndex = 1
        '
        'txtSimpleMemo
        '
        Me.txtSimpleMemo.AcceptsReturn = True
        Me.txtSimpleMemo.BackColor = System.Drawing.SystemColors.Info
        Me.txtSimpleMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSimpleMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSimpleMemo.Location = New System.Drawing.Point(1, 1)
        Me.txtSimpleMemo.MaxLength = 800
        Me.txtSimpleMemo.Multiline = True
        Me.txtSimpleMemo.Name = "txtSimpleMemo"
        Me.txtSimpleMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSimpleMemo.Size = New System.Drawing.Size(182, 54)
        Me.txtSimpleMemo.TabIndex = 1
        '
        'FolderMemo
        '
        Me.FolderMemo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FolderMemo.ImageIndex = 1
        Me.FolderMemo.ImageList = Me.imgPanUpDown
        Me.FolderMemo.Location = New System.Drawing.Point(8, 0)
        Me.FolderMemo.Name = "FolderMemo"
        Me.FolderMemo.Size = New System.Drawing.Size(184, 25)
        Me.FolderMemo.TabIndex = 0
        Me.FolderMemo.Text = " 메모"
        Me.FolderMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgPanUpDown
        '
        Me.imgPanUpDown.ImageStream = CType(resources.GetObject("imgPanUpDown.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPanUpDown.TransparentColor = System.Drawing.Color.Transparent
        Me.imgPanUpDown.Images.SetKeyName(0, "")
        Me.imgPanUpDown.Images.SetKeyName(1, "")
        '
        'Splitter4
        '
        Me.Splitter4.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(0, 488)
        Me.Splitter4.MinExtra = 24
        Me.Splitter4.MinSize = 24
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(200, 8)
        Me.Splitter4.TabIndex = 9
        Me.Splitter4.TabStop = False
        '
        'pnlInfoNews
        '
        Me.pnlInfoNews.Controls.Add(Me.lvNews)
        Me.pnlInfoNews.Controls.Add(Me.FolderNews)
        Me.pnlInfoNews.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfoNews.Location = New System.Drawing.Point(0, 416)
        Me.pnlInfoNews.Name = "pnlInfoNews"
        Me.pnlInfoNews.Size = New System.Drawing.Size(200, 72)
        Me.pnlInfoNews.TabIndex = 5
        '
        'lvNews
        '
        Me.lvNews.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvNews.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvNews.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8})
        Me.lvNews.FullRowSelect = True
        Me.lvNews.GridLines = True
        Me.lvNews.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvNews.Location = New System.Drawing.Point(8, 24)
        Me.lvNews.Name = "lvNews"
        Me.lvNews.Scrollable = False
        Me.lvNews.Size = New System.Drawing.Size(184, 48)
        Me.lvNews.SmallImageList = Me.imgArrow
        Me.lvNews.TabIndex = 2
        Me.lvNews.UseCompatibleStateImageBehavior = False
        Me.lvNews.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "제목"
        Me.ColumnHeader8.Width = 184
        '
        'imgArrow
        '
        Me.imgArrow.ImageStream = CType(resources.GetObject("imgArrow.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgArrow.TransparentColor = System.Drawing.Color.Transparent
        Me.imgArrow.Images.SetKeyName(0, "")
        Me.imgArrow.Images.SetKeyName(1, "")
        Me.imgArrow.Images.SetKeyName(2, "")
        '
        'FolderNews
        '
        Me.FolderNews.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FolderNews.ImageIndex = 1
        Me.FolderNews.ImageList = Me.imgPanUpDown
        Me.FolderNews.Location = New System.Drawing.Point(8, 0)
        Me.FolderNews.Name = "FolderNews"
        Me.FolderNews.Size = New System.Drawing.Size(184, 25)
        Me.FolderNews.TabIndex = 0
        Me.FolderNews.Text = " 뉴스"
        Me.FolderNews.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Splitter3
        '
        Me.Splitter3.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 408)
        Me.Splitter3.MinExtra = 24
        Me.Splitter3.MinSize = 24
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(200, 8)
        Me.Splitter3.TabIndex = 8
        Me.Splitter3.TabStop = False
        '
        'pnlInfoMember
        '
        Me.pnlInfoMember.Controls.Add(Me.lvMember)
        Me.pnlInfoMember.Controls.Add(Me.FolderMember)
        Me.pnlInfoMember.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfoMember.Location = New System.Drawing.Point(0, 208)
        Me.pnlInfoMember.Name = "pnlInfoMember"
        Me.pnlInfoMember.Size = New System.Drawing.Size(200, 200)
        Me.pnlInfoMember.TabIndex = 3
        '
        'lvMember
        '
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader12, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvMember.Location = New System.Drawing.Point(8, 24)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Scrollable = False
        Me.lvMember.Size = New System.Drawing.Size(184, 176)
        Me.lvMember.SmallImageList = Me.imgArrow
        Me.lvMember.TabIndex = 2
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "학생명"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 64
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "학생번호"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "학생폰"
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "학부모폰"
        Me.ColumnHeader11.Width = 0
        '
        'FolderMember
        '
        Me.FolderMember.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FolderMember.ImageIndex = 1
        Me.FolderMember.ImageList = Me.imgPanUpDown
        Me.FolderMember.Location = New System.Drawing.Point(8, 0)
        Me.FolderMember.Name = "FolderMember"
        Me.FolderMember.Size = New System.Drawing.Size(184, 25)
        Me.FolderMember.TabIndex = 0
        Me.FolderMember.Text = " 출입 수강생"
        Me.FolderMember.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Splitter2
        '
        Me.Splitter2.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 200)
        Me.Splitter2.MinExtra = 24
        Me.Splitter2.MinSize = 24
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(200, 8)
        Me.Splitter2.TabIndex = 7
        Me.Splitter2.TabStop = False
        '
        'pnlInfoNotice
        '
        Me.pnlInfoNotice.Controls.Add(Me.lvNotice)
        Me.pnlInfoNotice.Controls.Add(Me.FolderNotice)
        Me.pnlInfoNotice.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfoNotice.Location = New System.Drawing.Point(0, 136)
        Me.pnlInfoNotice.Name = "pnlInfoNotice"
        Me.pnlInfoNotice.Size = New System.Drawing.Size(200, 64)
        Me.pnlInfoNotice.TabIndex = 2
        '
        'lvNotice
        '
        Me.lvNotice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvNotice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvNotice.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6})
        Me.lvNotice.FullRowSelect = True
        Me.lvNotice.GridLines = True
        Me.lvNotice.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvNotice.Location = New System.Drawing.Point(8, 24)
        Me.lvNotice.Name = "lvNotice"
        Me.lvNotice.Scrollable = False
        Me.lvNotice.Size = New System.Drawing.Size(184, 40)
        Me.lvNotice.SmallImageList = Me.imgArrow
        Me.lvNotice.TabIndex = 2
        Me.lvNotice.UseCompatibleStateImageBehavior = False
        Me.lvNotice.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "제목"
        Me.ColumnHeader6.Width = 184
        '
        'FolderNotice
        '
        Me.FolderNotice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FolderNotice.ImageIndex = 1
        Me.FolderNotice.ImageList = Me.imgPanUpDown
        Me.FolderNotice.Location = New System.Drawing.Point(8, 0)
        Me.FolderNotice.Name = "FolderNotice"
        Me.FolderNotice.Size = New System.Drawing.Size(184, 25)
        Me.FolderNotice.TabIndex = 0
        Me.FolderNotice.Text = " 업무일지"
        Me.FolderNotice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Splitter1
        '
        Me.Splitter1.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 128)
        Me.Splitter1.MinExtra = 24
        Me.Splitter1.MinSize = 24
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(200, 8)
        Me.Splitter1.TabIndex = 6
        Me.Splitter1.TabStop = False
        '
        'pnlInfoSchedule
        '
        Me.pnlInfoSchedule.Controls.Add(Me.lvToday)
        Me.pnlInfoSchedule.Controls.Add(Me.FolderToday)
        Me.pnlInfoSchedule.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfoSchedule.Location = New System.Drawing.Point(0, 64)
        Me.pnlInfoSchedule.Name = "pnlInfoSchedule"
        Me.pnlInfoSchedule.Size = New System.Drawing.Size(200, 64)
        Me.pnlInfoSchedule.TabIndex = 1
        '
        'lvToday
        '
        Me.lvToday.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvToday.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvToday.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5})
        Me.lvToday.FullRowSelect = True
        Me.lvToday.GridLines = True
        Me.lvToday.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvToday.Location = New System.Drawing.Point(8, 24)
        Me.lvToday.Name = "lvToday"
        Me.lvToday.Scrollable = False
        Me.lvToday.Size = New System.Drawing.Size(184, 40)
        Me.lvToday.SmallImageList = Me.imgArrow
        Me.lvToday.TabIndex = 1
        Me.lvToday.UseCompatibleStateImageBehavior = False
        Me.lvToday.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "제목"
        Me.ColumnHeader5.Width = 184
        '
        'FolderToday
        '
        Me.FolderToday.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FolderToday.ImageIndex = 1
        Me.FolderToday.ImageList = Me.imgPanUpDown
        Me.FolderToday.Location = New System.Drawing.Point(8, 0)
        Me.FolderToday.Name = "FolderToday"
        Me.FolderToday.Size = New System.Drawing.Size(184, 25)
        Me.FolderToday.TabIndex = 0
        Me.FolderToday.Text = " 투데이"
        Me.FolderToday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlInfoDate
        '
        Me.pnlInfoDate.Controls.Add(Me.iconConfig)
        Me.pnlInfoDate.Controls.Add(Me.iconClose)
        Me.pnlInfoDate.Controls.Add(Me.iconWeather)
        Me.pnlInfoDate.Controls.Add(Me.txtInfoWeather)
        Me.pnlInfoDate.Controls.Add(Me.iconRefresh)
        Me.pnlInfoDate.Controls.Add(Me.lblInfoToday)
        Me.pnlInfoDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfoDate.Location = New System.Drawing.Point(0, 0)
        Me.pnlInfoDate.Name = "pnlInfoDate"
        Me.pnlInfoDate.Size = New System.Drawing.Size(200, 64)
        Me.pnlInfoDate.TabIndex = 0
        '
        'iconWeather
        '
        Me.iconWeather.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.iconWeather.ImageList = Me.imgWeather
        Me.iconWeather.Location = New System.Drawing.Point(8, 37)
        Me.iconWeather.Name = "iconWeather"
        Me.iconWeather.Size = New System.Drawing.Size(16, 16)
        Me.iconWeather.TabIndex = 2
        Me.iconWeather.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgWeather
        '
        Me.imgWeather.ImageStream = CType(resources.GetObject("imgWeather.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgWeather.TransparentColor = System.Drawing.Color.Transparent
        Me.imgWeather.Images.SetKeyName(0, "")
        Me.imgWeather.Images.SetKeyName(1, "")
        Me.imgWeather.Images.SetKeyName(2, "")
        Me.imgWeather.Images.SetKeyName(3, "")
        Me.imgWeather.Images.SetKeyName(4, "")
        Me.imgWeather.Images.SetKeyName(5, "")
        '
        'txtInfoWeather
        '
        Me.txtInfoWeather.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtInfoWeather.ForeColor = System.Drawing.Color.Gray
        Me.txtInfoWeather.Location = New System.Drawing.Point(24, 40)
        Me.txtInfoWeather.Name = "txtInfoWeather"
        Me.txtInfoWeather.Size = New System.Drawing.Size(176, 16)
        Me.txtInfoWeather.TabIndex = 3
        '
        'lblInfoToday
        '
        Me.lblInfoToday.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblInfoToday.ForeColor = System.Drawing.Color.Blue
        Me.lblInfoToday.Location = New System.Drawing.Point(8, 10)
        Me.lblInfoToday.Name = "lblInfoToday"
        Me.lblInfoToday.Size = New System.Drawing.Size(120, 24)
        Me.lblInfoToday.TabIndex = 0
        Me.lblInfoToday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolBar
        '
        Me.ToolBar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9, Me.ToolBarButton10, Me.ToolBarButton11, Me.tbbSmsSend, Me.ToolBarButton13, Me.ToolBarButton14, Me.tbbAttendList, Me.tbbUncollect, Me.ToolBarButton17, Me.ToolBarButton18, Me.ToolBarButton19, Me.ToolBarButton20, Me.ToolBarButton21})
        Me.ToolBar.DropDownArrows = True
        Me.ToolBar.ImageList = Me.imgMenu
        Me.ToolBar.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.ShowToolTips = True
        Me.ToolBar.Size = New System.Drawing.Size(1016, 34)
        Me.ToolBar.TabIndex = 15
        Me.ToolBar.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBar.Wrappable = False
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Tag = "0"
        Me.ToolBarButton1.ToolTipText = "에듀그램 출입 매니져 시작"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 1
        Me.ToolBarButton3.Name = "ToolBarButton3"
        Me.ToolBarButton3.Tag = "1"
        Me.ToolBarButton3.Text = "수강생정보"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 2
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Tag = "2"
        Me.ToolBarButton4.ToolTipText = "예정관리"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 3
        Me.ToolBarButton5.Name = "ToolBarButton5"
        Me.ToolBarButton5.Tag = "3"
        Me.ToolBarButton5.ToolTipText = "반편성표"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 4
        Me.ToolBarButton6.Name = "ToolBarButton6"
        Me.ToolBarButton6.Tag = "4"
        Me.ToolBarButton6.ToolTipText = "스케줄"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Name = "ToolBarButton7"
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.ImageIndex = 5
        Me.ToolBarButton8.Name = "ToolBarButton8"
        Me.ToolBarButton8.Tag = "5"
        Me.ToolBarButton8.Text = "성적관리"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.ImageIndex = 6
        Me.ToolBarButton9.Name = "ToolBarButton9"
        Me.ToolBarButton9.Tag = "6"
        Me.ToolBarButton9.ToolTipText = "상담관리"
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Name = "ToolBarButton10"
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.ImageIndex = 7
        Me.ToolBarButton11.Name = "ToolBarButton11"
        Me.ToolBarButton11.Tag = "7"
        Me.ToolBarButton11.Text = "SMS전송"
        '
        'tbbSmsSend
        '
        Me.tbbSmsSend.ImageIndex = 8
        Me.tbbSmsSend.Name = "tbbSmsSend"
        Me.tbbSmsSend.Tag = "8"
        Me.tbbSmsSend.ToolTipText = "SMS 전송 현황"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.ImageIndex = 9
        Me.ToolBarButton13.Name = "ToolBarButton13"
        Me.ToolBarButton13.Tag = "9"
        Me.ToolBarButton13.ToolTipText = "통화목록"
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.Name = "ToolBarButton14"
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbAttendList
        '
        Me.tbbAttendList.ImageIndex = 13
        Me.tbbAttendList.Name = "tbbAttendList"
        Me.tbbAttendList.Tag = "13"
        Me.tbbAttendList.Text = "출입현황"
        '
        'tbbUncollect
        '
        Me.tbbUncollect.ImageIndex = 14
        Me.tbbUncollect.Name = "tbbUncollect"
        Me.tbbUncollect.Tag = "14"
        Me.tbbUncollect.Text = "미납현황"
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.Name = "ToolBarButton17"
        Me.ToolBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.ImageIndex = 10
        Me.ToolBarButton18.Name = "ToolBarButton18"
        Me.ToolBarButton18.Tag = "10"
        Me.ToolBarButton18.Text = "환경설정"
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.Name = "ToolBarButton19"
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton20
        '
        Me.ToolBarButton20.ImageIndex = 11
        Me.ToolBarButton20.Name = "ToolBarButton20"
        Me.ToolBarButton20.Tag = "11"
        Me.ToolBarButton20.ToolTipText = "로그아웃"
        '
        'ToolBarButton21
        '
        Me.ToolBarButton21.ImageIndex = 12
        Me.ToolBarButton21.Name = "ToolBarButton21"
        Me.ToolBarButton21.Tag = "12"
        Me.ToolBarButton21.ToolTipText = "프로그램 종료"
        '
        'MenuItem38
        '
        Me.MenuItem38.Index = 19
        Me.MenuItem38.Text = "요금결제"
        '
        'frmMainMDI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1016, 753)
        Me.Controls.Add(Me.InfoWindow)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lvFastSMS)
        Me.Controls.Add(Me.pnlFastSMS)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.ToolBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(1024, 740)
        Me.Name = "frmMainMDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "쉽고 편리한 학원관리 - 에듀그램"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.sbpHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuUncollect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuAttendList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuSMSListSend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconCounselManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuCID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuSMSList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuMemInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuAttend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuScoreManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuLogOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuConfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconMenuMemInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFastSMS.ResumeLayout(False)
        Me.pnlFastSMS.PerformLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoWindow.ResumeLayout(False)
        Me.pnlInfoMemo.ResumeLayout(False)
        Me.pnlSimpleMemo.ResumeLayout(False)
        Me.pnlSimpleMemo.PerformLayout()
        Me.pnlInfoNews.ResumeLayout(False)
        Me.pnlInfoMember.ResumeLayout(False)
        Me.pnlInfoNotice.ResumeLayout(False)
        Me.pnlInfoSchedule.ResumeLayout(False)
        Me.pnlInfoDate.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
