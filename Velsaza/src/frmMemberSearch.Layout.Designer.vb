Option Strict Off
Option Explicit On

Partial Public Class frmMemberSearch
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberSearch))
        Me.Line = New System.Windows.Forms.Label
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.ucMemberModify = New ValreTra.NControlButtons
        Me.ucRefresh = New ValreTra.NControlButtons
        Me.ucMemberRemove = New ValreTra.NControlButtons
        Me.ucMemberAdd = New ValreTra.NControlButtons
        Me.ucMemberEnd = New ValreTra.NControlButtons
        Me.ucPaymentAdd = New ValreTra.NControlButtons
        Me.ucSubjectAdd = New ValreTra.NControlButtons
        Me.ucEmailSend = New ValreTra.NControlButtons
        Me.ucSMS = New ValreTra.NControlButtons
        Me.ucPhoneCall = New ValreTra.NControlButtons
        Me.ucDirectMail = New ValreTra.NControlButtons
        Me.ucExcelOutput = New ValreTra.NControlButtons
        Me.ucPreview = New ValreTra.NControlButtons
        Me.ucClose = New ValreTra.NControlButtons
        Me.ucPrint = New ValreTra.NControlButtons
        Me.cboTeacher = New System.Windows.Forms.ComboBox
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.lvMember = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu
        Me.mnuNameSearch = New System.Windows.Forms.MenuItem
        Me.cmDetail = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.cmSelectAll = New System.Windows.Forms.MenuItem
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem
        Me.cmInvertAll = New System.Windows.Forms.MenuItem
        Me.lblClass = New System.Windows.Forms.Label
        Me.lblTeacher = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.lblMemberDiv = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.cboSubjectList = New System.Windows.Forms.ComboBox
        Me.lblEnddate = New System.Windows.Forms.Label
        Me.lblRegdate = New System.Windows.Forms.Label
        Me.dtpEnddateFrom = New System.Windows.Forms.DateTimePicker
        Me.chkEndDate = New System.Windows.Forms.CheckBox
        Me.dtpRegdateFrom = New System.Windows.Forms.DateTimePicker
        Me.chkRegDate = New System.Windows.Forms.CheckBox
        Me.tbExt = New System.Windows.Forms.TabControl
        Me.tbNomal = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboSubjectGroup = New System.Windows.Forms.ComboBox
        Me.rdoViewDiv1 = New System.Windows.Forms.RadioButton
        Me.rdoViewDiv2 = New System.Windows.Forms.RadioButton
        Me.tbExtention = New System.Windows.Forms.TabPage
        Me.dtpRunDateTo = New System.Windows.Forms.DateTimePicker
        Me.chkRunDate = New System.Windows.Forms.CheckBox
        Me.dtpRunDateFrom = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboSchool = New System.Windows.Forms.ComboBox
        Me.dtpEnddateTo = New System.Windows.Forms.DateTimePicker
        Me.dtpRegdateTo = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboSex = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboSimpleStudent = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboSimpleGrade = New System.Windows.Forms.ComboBox
        Me.tbIndex = New System.Windows.Forms.TabPage
        Me.btnEng = New System.Windows.Forms.Button
        Me.btnHa = New System.Windows.Forms.Button
        Me.btnPa = New System.Windows.Forms.Button
        Me.btnTa = New System.Windows.Forms.Button
        Me.btnKa = New System.Windows.Forms.Button
        Me.btnCha = New System.Windows.Forms.Button
        Me.btnJa = New System.Windows.Forms.Button
        Me.btnAa = New System.Windows.Forms.Button
        Me.btnSa = New System.Windows.Forms.Button
        Me.btnBa = New System.Windows.Forms.Button
        Me.btnMa = New System.Windows.Forms.Button
        Me.btnLa = New System.Windows.Forms.Button
        Me.btnDa = New System.Windows.Forms.Button
        Me.btnNa = New System.Windows.Forms.Button
        Me.btnGa = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.tbEndSubject = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboEndMemberDiv = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboEndSubject = New System.Windows.Forms.ComboBox
        Me.chkEndEndDate = New System.Windows.Forms.CheckBox
        Me.dtpEndRegDateFrom = New System.Windows.Forms.DateTimePicker
        Me.chkEndRegDate = New System.Windows.Forms.CheckBox
        Me.dtpEndRegDateTo = New System.Windows.Forms.DateTimePicker
        Me.dtpEndEndDateFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpEndEndDateTo = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lvMemberExt = New System.Windows.Forms.ListView
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.chReason = New System.Windows.Forms.ColumnHeader
        Me.chAddEtc1 = New System.Windows.Forms.ColumnHeader
        Me.chAddEtc2 = New System.Windows.Forms.ColumnHeader
        Me.chAddEtc3 = New System.Windows.Forms.ColumnHeader
        Me.pnlToolbar.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbExt.SuspendLayout()
        Me.tbNomal.SuspendLayout()
        Me.tbExtention.SuspendLayout()
        Me.tbIndex.SuspendLayout()
        Me.tbEndSubject.SuspendLayout()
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
        Me.pnlToolbar.Controls.Add(Me.ucMemberModify)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Controls.Add(Me.ucMemberRemove)
        Me.pnlToolbar.Controls.Add(Me.ucMemberAdd)
        Me.pnlToolbar.Controls.Add(Me.ucMemberEnd)
        Me.pnlToolbar.Controls.Add(Me.ucPaymentAdd)
        Me.pnlToolbar.Controls.Add(Me.ucSubjectAdd)
        Me.pnlToolbar.Controls.Add(Me.ucEmailSend)
        Me.pnlToolbar.Controls.Add(Me.ucSMS)
        Me.pnlToolbar.Controls.Add(Me.ucPhoneCall)
        Me.pnlToolbar.Controls.Add(Me.ucDirectMail)
        Me.pnlToolbar.Controls.Add(Me.ucExcelOutput)
        Me.pnlToolbar.Controls.Add(Me.ucPreview)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Controls.Add(Me.ucPrint)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(1032, 56)
        Me.pnlToolbar.TabIndex = 0
        '
        'ucMemberModify
        '
        Me.ucMemberModify.ButtonStyle = CType(1, Short)
        Me.ucMemberModify.ButtonText = "수정"
        Me.ucMemberModify.Location = New System.Drawing.Point(136, 8)
        Me.ucMemberModify.Name = "ucMemberModify"
        Me.ucMemberModify.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberModify.TabIndex = 15
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = CType(1, Short)
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(8, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 18
        '
        'ucMemberRemove
        '
        Me.ucMemberRemove.ButtonStyle = CType(1, Short)
        Me.ucMemberRemove.ButtonText = "삭제"
        Me.ucMemberRemove.Location = New System.Drawing.Point(264, 8)
        Me.ucMemberRemove.Name = "ucMemberRemove"
        Me.ucMemberRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberRemove.TabIndex = 17
        '
        'ucMemberAdd
        '
        Me.ucMemberAdd.ButtonStyle = CType(1, Short)
        Me.ucMemberAdd.ButtonText = "신규등록"
        Me.ucMemberAdd.Location = New System.Drawing.Point(72, 8)
        Me.ucMemberAdd.Name = "ucMemberAdd"
        Me.ucMemberAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberAdd.TabIndex = 14
        '
        'ucMemberEnd
        '
        Me.ucMemberEnd.ButtonStyle = CType(1, Short)
        Me.ucMemberEnd.ButtonText = "퇴원"
        Me.ucMemberEnd.Location = New System.Drawing.Point(200, 8)
        Me.ucMemberEnd.Name = "ucMemberEnd"
        Me.ucMemberEnd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberEnd.TabIndex = 16
        '
        'ucPaymentAdd
        '
        Me.ucPaymentAdd.ButtonStyle = CType(2, Short)
        Me.ucPaymentAdd.ButtonText = "수납"
        Me.ucPaymentAdd.Location = New System.Drawing.Point(392, 8)
        Me.ucPaymentAdd.Name = "ucPaymentAdd"
        Me.ucPaymentAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucPaymentAdd.TabIndex = 15
        '
        'ucSubjectAdd
        '
        Me.ucSubjectAdd.ButtonStyle = CType(2, Short)
        Me.ucSubjectAdd.ButtonText = "수강등록"
        Me.ucSubjectAdd.Location = New System.Drawing.Point(328, 8)
        Me.ucSubjectAdd.Name = "ucSubjectAdd"
        Me.ucSubjectAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucSubjectAdd.TabIndex = 14
        '
        'ucEmailSend
        '
        Me.ucEmailSend.ButtonStyle = CType(3, Short)
        Me.ucEmailSend.ButtonText = "이메일"
        Me.ucEmailSend.Location = New System.Drawing.Point(584, 8)
        Me.ucEmailSend.Name = "ucEmailSend"
        Me.ucEmailSend.Size = New System.Drawing.Size(56, 44)
        Me.ucEmailSend.TabIndex = 15
        '
        'ucSMS
        '
        Me.ucSMS.ButtonStyle = CType(3, Short)
        Me.ucSMS.ButtonText = "SMS"
        Me.ucSMS.Location = New System.Drawing.Point(456, 8)
        Me.ucSMS.Name = "ucSMS"
        Me.ucSMS.Size = New System.Drawing.Size(56, 44)
        Me.ucSMS.TabIndex = 14
        '
        'ucPhoneCall
        '
        Me.ucPhoneCall.ButtonStyle = CType(3, Short)
        Me.ucPhoneCall.ButtonText = "전화걸기"
        Me.ucPhoneCall.Location = New System.Drawing.Point(520, 8)
        Me.ucPhoneCall.Name = "ucPhoneCall"
        Me.ucPhoneCall.Size = New System.Drawing.Size(56, 44)
        Me.ucPhoneCall.TabIndex = 16
        '
        'ucDirectMail
        '
        Me.ucDirectMail.ButtonStyle = CType(3, Short)
        Me.ucDirectMail.ButtonText = "DM발송"
        Me.ucDirectMail.Location = New System.Drawing.Point(648, 8)
        Me.ucDirectMail.Name = "ucDirectMail"
        Me.ucDirectMail.Size = New System.Drawing.Size(56, 44)
        Me.ucDirectMail.TabIndex = 17
        '
        'ucExcelOutput
        '
        Me.ucExcelOutput.ButtonStyle = CType(4, Short)
        Me.ucExcelOutput.ButtonText = "엑셀변환"
        Me.ucExcelOutput.Location = New System.Drawing.Point(712, 8)
        Me.ucExcelOutput.Name = "ucExcelOutput"
        Me.ucExcelOutput.Size = New System.Drawing.Size(56, 44)
        Me.ucExcelOutput.TabIndex = 14
        '
        'ucPreview
        '
        Me.ucPreview.ButtonStyle = CType(4, Short)
        Me.ucPreview.ButtonText = "미리보기"
        Me.ucPreview.Location = New System.Drawing.Point(840, 8)
        Me.ucPreview.Name = "ucPreview"
        Me.ucPreview.Size = New System.Drawing.Size(56, 44)
        Me.ucPreview.TabIndex = 15
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(904, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 16
        '
        'ucPrint
        '
        Me.ucPrint.ButtonStyle = CType(4, Short)
        Me.ucPrint.ButtonText = "프린트"
        Me.ucPrint.Location = New System.Drawing.Point(776, 8)
        Me.ucPrint.Name = "ucPrint"
        Me.ucPrint.Size = New System.Drawing.Size(56, 44)
        Me.ucPrint.TabIndex = 17
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboTeacher.Location = New System.Drawing.Point(624, 33)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(120, 20)
        Me.cboTeacher.TabIndex = 8
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Items.AddRange(New Object() {"강의실 선택"})
        Me.cboClass.Location = New System.Drawing.Point(752, 33)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(120, 20)
        Me.cboClass.TabIndex = 7
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberDiv.DropDownWidth = 144
        Me.cboMemberDiv.Location = New System.Drawing.Point(112, 33)
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(128, 20)
        Me.cboMemberDiv.TabIndex = 0
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = -1
        Me.MenuItem2.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = -1
        Me.MenuItem5.Text = "-"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = -1
        Me.MenuItem9.Text = "-"
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 576)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(1032, 22)
        Me.StatusBar.TabIndex = 4
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 465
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
        Me.StatusBarPanel4.Name = "StatusBarPanel4"
        Me.StatusBarPanel4.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.StatusBarPanel4.Width = 250
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = -1
        Me.MenuItem1.Text = ""
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = -1
        Me.MenuItem3.Text = ""
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = -1
        Me.MenuItem4.Text = ""
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = -1
        Me.MenuItem6.Text = ""
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = -1
        Me.MenuItem7.Text = ""
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = -1
        Me.MenuItem8.Text = ""
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = -1
        Me.MenuItem10.Text = ""
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = -1
        Me.MenuItem11.Text = ""
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = -1
        Me.MenuItem12.Text = ""
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = -1
        Me.MenuItem13.Text = ""
        '
        'lvMember
        '
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.CheckBoxes = True
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader4, Me.ColumnHeader13})
        Me.lvMember.ContextMenu = Me.MyContextMenu
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 160)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(1016, 408)
        Me.lvMember.TabIndex = 10
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "학생번호"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "학생명"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.DisplayIndex = 3
        Me.ColumnHeader3.Text = "생년월일"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.DisplayIndex = 4
        Me.ColumnHeader5.Text = "학생 휴대폰"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.DisplayIndex = 5
        Me.ColumnHeader6.Text = "학부모 휴대폰"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.DisplayIndex = 6
        Me.ColumnHeader7.Text = "주소"
        Me.ColumnHeader7.Width = 200
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.DisplayIndex = 7
        Me.ColumnHeader8.Text = "등록일자"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 120
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 8
        Me.ColumnHeader11.Text = "퇴원일자"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 120
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.DisplayIndex = 9
        Me.ColumnHeader12.Text = "이메일"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.DisplayIndex = 10
        Me.ColumnHeader9.Text = ""
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.DisplayIndex = 11
        Me.ColumnHeader10.Text = ""
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.DisplayIndex = 12
        Me.ColumnHeader4.Text = ""
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.DisplayIndex = 2
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 0
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNameSearch, Me.cmDetail, Me.MenuItem14, Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll})
        '
        'mnuNameSearch
        '
        Me.mnuNameSearch.Index = 0
        Me.mnuNameSearch.Text = "이름 검색"
        '
        'cmDetail
        '
        Me.cmDetail.Index = 1
        Me.cmDetail.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.cmDetail.Text = "상세 정보(&D)..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 2
        Me.MenuItem14.Text = "-"
        '
        'cmSelectAll
        '
        Me.cmSelectAll.Index = 3
        Me.cmSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.cmSelectAll.Text = "전체 선택(&A)"
        '
        'cmUnselectAll
        '
        Me.cmUnselectAll.Index = 4
        Me.cmUnselectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        Me.cmUnselectAll.Text = "전체 해제(&U)"
        '
        'cmInvertAll
        '
        Me.cmInvertAll.Index = 5
        Me.cmInvertAll.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.cmInvertAll.Text = "선택 반전(&I)"
        '
        'lblClass
        '
        Me.lblClass.Location = New System.Drawing.Point(752, 8)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(72, 23)
        Me.lblClass.TabIndex = 55
        Me.lblClass.Text = "강의실:"
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeacher
        '
        Me.lblTeacher.Location = New System.Drawing.Point(624, 8)
        Me.lblTeacher.Name = "lblTeacher"
        Me.lblTeacher.Size = New System.Drawing.Size(72, 23)
        Me.lblTeacher.TabIndex = 54
        Me.lblTeacher.Text = "선생님:"
        Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(384, 8)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(72, 23)
        Me.lblSubject.TabIndex = 53
        Me.lblSubject.Text = "수강과목:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemberDiv
        '
        Me.lblMemberDiv.Location = New System.Drawing.Point(112, 8)
        Me.lblMemberDiv.Name = "lblMemberDiv"
        Me.lblMemberDiv.Size = New System.Drawing.Size(72, 23)
        Me.lblMemberDiv.TabIndex = 52
        Me.lblMemberDiv.Text = "등록상태:"
        Me.lblMemberDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(880, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "등급:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.Items.AddRange(New Object() {"등급선택"})
        Me.cboLevel.Location = New System.Drawing.Point(880, 33)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(120, 20)
        Me.cboLevel.TabIndex = 7
        '
        'cboSubjectList
        '
        Me.cboSubjectList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectList.Location = New System.Drawing.Point(384, 33)
        Me.cboSubjectList.Name = "cboSubjectList"
        Me.cboSubjectList.Size = New System.Drawing.Size(232, 20)
        Me.cboSubjectList.TabIndex = 67
        '
        'lblEnddate
        '
        Me.lblEnddate.Location = New System.Drawing.Point(904, 32)
        Me.lblEnddate.Name = "lblEnddate"
        Me.lblEnddate.Size = New System.Drawing.Size(32, 23)
        Me.lblEnddate.TabIndex = 18
        Me.lblEnddate.Text = "~"
        Me.lblEnddate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRegdate
        '
        Me.lblRegdate.Location = New System.Drawing.Point(720, 32)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(32, 23)
        Me.lblRegdate.TabIndex = 14
        Me.lblRegdate.Text = "~"
        Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpEnddateFrom
        '
        Me.dtpEnddateFrom.CustomFormat = "yy/MM/dd"
        Me.dtpEnddateFrom.Enabled = False
        Me.dtpEnddateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnddateFrom.Location = New System.Drawing.Point(824, 33)
        Me.dtpEnddateFrom.Name = "dtpEnddateFrom"
        Me.dtpEnddateFrom.Size = New System.Drawing.Size(80, 21)
        Me.dtpEnddateFrom.TabIndex = 17
        '
        'chkEndDate
        '
        Me.chkEndDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndDate.Location = New System.Drawing.Point(824, 7)
        Me.chkEndDate.Name = "chkEndDate"
        Me.chkEndDate.Size = New System.Drawing.Size(104, 24)
        Me.chkEndDate.TabIndex = 16
        Me.chkEndDate.Text = "퇴원일자:"
        '
        'dtpRegdateFrom
        '
        Me.dtpRegdateFrom.CustomFormat = "yy/MM/dd"
        Me.dtpRegdateFrom.Enabled = False
        Me.dtpRegdateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegdateFrom.Location = New System.Drawing.Point(640, 33)
        Me.dtpRegdateFrom.Name = "dtpRegdateFrom"
        Me.dtpRegdateFrom.Size = New System.Drawing.Size(80, 21)
        Me.dtpRegdateFrom.TabIndex = 13
        '
        'chkRegDate
        '
        Me.chkRegDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRegDate.Location = New System.Drawing.Point(640, 7)
        Me.chkRegDate.Name = "chkRegDate"
        Me.chkRegDate.Size = New System.Drawing.Size(104, 24)
        Me.chkRegDate.TabIndex = 12
        Me.chkRegDate.Text = "등록일자:"
        '
        'tbExt
        '
        Me.tbExt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbExt.Controls.Add(Me.tbNomal)
        Me.tbExt.Controls.Add(Me.tbExtention)
        Me.tbExt.Controls.Add(Me.tbIndex)
        Me.tbExt.Controls.Add(Me.tbEndSubject)
        Me.tbExt.Location = New System.Drawing.Point(8, 64)
        Me.tbExt.Name = "tbExt"
        Me.tbExt.SelectedIndex = 0
        Me.tbExt.Size = New System.Drawing.Size(1016, 88)
        Me.tbExt.TabIndex = 2
        '
        'tbNomal
        '
        Me.tbNomal.BackColor = System.Drawing.Color.White
        Me.tbNomal.Controls.Add(Me.cboTeacher)
        Me.tbNomal.Controls.Add(Me.cboClass)
        Me.tbNomal.Controls.Add(Me.cboMemberDiv)
        Me.tbNomal.Controls.Add(Me.lblClass)
        Me.tbNomal.Controls.Add(Me.lblTeacher)
        Me.tbNomal.Controls.Add(Me.lblSubject)
        Me.tbNomal.Controls.Add(Me.lblMemberDiv)
        Me.tbNomal.Controls.Add(Me.Label1)
        Me.tbNomal.Controls.Add(Me.cboLevel)
        Me.tbNomal.Controls.Add(Me.cboSubjectList)
        Me.tbNomal.Controls.Add(Me.Label5)
        Me.tbNomal.Controls.Add(Me.cboSubjectGroup)
        Me.tbNomal.Controls.Add(Me.rdoViewDiv1)
        Me.tbNomal.Controls.Add(Me.rdoViewDiv2)
        Me.tbNomal.Location = New System.Drawing.Point(4, 22)
        Me.tbNomal.Name = "tbNomal"
        Me.tbNomal.Size = New System.Drawing.Size(1008, 62)
        Me.tbNomal.TabIndex = 0
        Me.tbNomal.Text = "기본 검색"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(248, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "수강그룹:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubjectGroup
        '
        Me.cboSubjectGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectGroup.Items.AddRange(New Object() {"수강그룹선택"})
        Me.cboSubjectGroup.Location = New System.Drawing.Point(248, 33)
        Me.cboSubjectGroup.Name = "cboSubjectGroup"
        Me.cboSubjectGroup.Size = New System.Drawing.Size(128, 20)
        Me.cboSubjectGroup.TabIndex = 67
        '
        'rdoViewDiv1
        '
        Me.rdoViewDiv1.Checked = True
        Me.rdoViewDiv1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewDiv1.Location = New System.Drawing.Point(8, 8)
        Me.rdoViewDiv1.Name = "rdoViewDiv1"
        Me.rdoViewDiv1.Size = New System.Drawing.Size(104, 24)
        Me.rdoViewDiv1.TabIndex = 14
        Me.rdoViewDiv1.TabStop = True
        Me.rdoViewDiv1.Text = "표준리스트"
        '
        'rdoViewDiv2
        '
        Me.rdoViewDiv2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewDiv2.Location = New System.Drawing.Point(8, 33)
        Me.rdoViewDiv2.Name = "rdoViewDiv2"
        Me.rdoViewDiv2.Size = New System.Drawing.Size(104, 24)
        Me.rdoViewDiv2.TabIndex = 15
        Me.rdoViewDiv2.Text = "확장리스트"
        '
        'tbExtention
        '
        Me.tbExtention.BackColor = System.Drawing.Color.White
        Me.tbExtention.Controls.Add(Me.dtpRunDateTo)
        Me.tbExtention.Controls.Add(Me.chkRunDate)
        Me.tbExtention.Controls.Add(Me.dtpRunDateFrom)
        Me.tbExtention.Controls.Add(Me.Label8)
        Me.tbExtention.Controls.Add(Me.Label6)
        Me.tbExtention.Controls.Add(Me.cboSchool)
        Me.tbExtention.Controls.Add(Me.dtpEnddateTo)
        Me.tbExtention.Controls.Add(Me.dtpRegdateTo)
        Me.tbExtention.Controls.Add(Me.chkRegDate)
        Me.tbExtention.Controls.Add(Me.dtpRegdateFrom)
        Me.tbExtention.Controls.Add(Me.dtpEnddateFrom)
        Me.tbExtention.Controls.Add(Me.chkEndDate)
        Me.tbExtention.Controls.Add(Me.lblEnddate)
        Me.tbExtention.Controls.Add(Me.lblRegdate)
        Me.tbExtention.Controls.Add(Me.Label3)
        Me.tbExtention.Controls.Add(Me.cboSex)
        Me.tbExtention.Controls.Add(Me.Label2)
        Me.tbExtention.Controls.Add(Me.cboSimpleStudent)
        Me.tbExtention.Controls.Add(Me.Label4)
        Me.tbExtention.Controls.Add(Me.cboSimpleGrade)
        Me.tbExtention.Location = New System.Drawing.Point(4, 22)
        Me.tbExtention.Name = "tbExtention"
        Me.tbExtention.Size = New System.Drawing.Size(1008, 62)
        Me.tbExtention.TabIndex = 1
        Me.tbExtention.Text = "확장 검색"
        '
        'dtpRunDateTo
        '
        Me.dtpRunDateTo.CustomFormat = "yy/MM/dd"
        Me.dtpRunDateTo.Enabled = False
        Me.dtpRunDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRunDateTo.Location = New System.Drawing.Point(552, 33)
        Me.dtpRunDateTo.Name = "dtpRunDateTo"
        Me.dtpRunDateTo.Size = New System.Drawing.Size(80, 21)
        Me.dtpRunDateTo.TabIndex = 11
        '
        'chkRunDate
        '
        Me.chkRunDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRunDate.Location = New System.Drawing.Point(456, 7)
        Me.chkRunDate.Name = "chkRunDate"
        Me.chkRunDate.Size = New System.Drawing.Size(104, 24)
        Me.chkRunDate.TabIndex = 8
        Me.chkRunDate.Text = "수강기간:"
        '
        'dtpRunDateFrom
        '
        Me.dtpRunDateFrom.CustomFormat = "yy/MM/dd"
        Me.dtpRunDateFrom.Enabled = False
        Me.dtpRunDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRunDateFrom.Location = New System.Drawing.Point(456, 33)
        Me.dtpRunDateFrom.Name = "dtpRunDateFrom"
        Me.dtpRunDateFrom.Size = New System.Drawing.Size(80, 21)
        Me.dtpRunDateFrom.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(536, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 23)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "~"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(152, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "학교:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSchool
        '
        Me.cboSchool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchool.Items.AddRange(New Object() {"학교 선택"})
        Me.cboSchool.Location = New System.Drawing.Point(152, 33)
        Me.cboSchool.Name = "cboSchool"
        Me.cboSchool.Size = New System.Drawing.Size(136, 20)
        Me.cboSchool.TabIndex = 3
        '
        'dtpEnddateTo
        '
        Me.dtpEnddateTo.CustomFormat = "yy/MM/dd"
        Me.dtpEnddateTo.Enabled = False
        Me.dtpEnddateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnddateTo.Location = New System.Drawing.Point(920, 33)
        Me.dtpEnddateTo.Name = "dtpEnddateTo"
        Me.dtpEnddateTo.Size = New System.Drawing.Size(80, 21)
        Me.dtpEnddateTo.TabIndex = 19
        '
        'dtpRegdateTo
        '
        Me.dtpRegdateTo.CustomFormat = "yy/MM/dd"
        Me.dtpRegdateTo.Enabled = False
        Me.dtpRegdateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegdateTo.Location = New System.Drawing.Point(736, 33)
        Me.dtpRegdateTo.Name = "dtpRegdateTo"
        Me.dtpRegdateTo.Size = New System.Drawing.Size(80, 21)
        Me.dtpRegdateTo.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(376, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "성별:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSex
        '
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.Items.AddRange(New Object() {"성별선택", "남자", "여자"})
        Me.cboSex.Location = New System.Drawing.Point(376, 33)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(72, 20)
        Me.cboSex.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "학생구분:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSimpleStudent
        '
        Me.cboSimpleStudent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSimpleStudent.Items.AddRange(New Object() {"학생구분선택", "유치원생", "초등학생", "중학생", "고등학생", "대학(원)생", "일반인", "주부", "기타"})
        Me.cboSimpleStudent.Location = New System.Drawing.Point(8, 33)
        Me.cboSimpleStudent.Name = "cboSimpleStudent"
        Me.cboSimpleStudent.Size = New System.Drawing.Size(136, 20)
        Me.cboSimpleStudent.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(296, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "학년:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSimpleGrade
        '
        Me.cboSimpleGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSimpleGrade.Items.AddRange(New Object() {"학년선택", "1학년", "2학년", "3학년", "4학년", "5학년", "6학년"})
        Me.cboSimpleGrade.Location = New System.Drawing.Point(296, 33)
        Me.cboSimpleGrade.Name = "cboSimpleGrade"
        Me.cboSimpleGrade.Size = New System.Drawing.Size(72, 20)
        Me.cboSimpleGrade.TabIndex = 5
        '
        'tbIndex
        '
        Me.tbIndex.BackColor = System.Drawing.Color.White
        Me.tbIndex.Controls.Add(Me.btnEng)
        Me.tbIndex.Controls.Add(Me.btnHa)
        Me.tbIndex.Controls.Add(Me.btnPa)
        Me.tbIndex.Controls.Add(Me.btnTa)
        Me.tbIndex.Controls.Add(Me.btnKa)
        Me.tbIndex.Controls.Add(Me.btnCha)
        Me.tbIndex.Controls.Add(Me.btnJa)
        Me.tbIndex.Controls.Add(Me.btnAa)
        Me.tbIndex.Controls.Add(Me.btnSa)
        Me.tbIndex.Controls.Add(Me.btnBa)
        Me.tbIndex.Controls.Add(Me.btnMa)
        Me.tbIndex.Controls.Add(Me.btnLa)
        Me.tbIndex.Controls.Add(Me.btnDa)
        Me.tbIndex.Controls.Add(Me.btnNa)
        Me.tbIndex.Controls.Add(Me.btnGa)
        Me.tbIndex.Controls.Add(Me.btnSearch)
        Me.tbIndex.Location = New System.Drawing.Point(4, 22)
        Me.tbIndex.Name = "tbIndex"
        Me.tbIndex.Size = New System.Drawing.Size(1008, 62)
        Me.tbIndex.TabIndex = 2
        Me.tbIndex.Text = "인덱스 검색"
        '
        'btnEng
        '
        Me.btnEng.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnEng.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEng.Location = New System.Drawing.Point(672, 20)
        Me.btnEng.Name = "btnEng"
        Me.btnEng.Size = New System.Drawing.Size(32, 24)
        Me.btnEng.TabIndex = 73
        Me.btnEng.Text = "A"
        '
        'btnHa
        '
        Me.btnHa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnHa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHa.Location = New System.Drawing.Point(632, 20)
        Me.btnHa.Name = "btnHa"
        Me.btnHa.Size = New System.Drawing.Size(32, 24)
        Me.btnHa.TabIndex = 72
        Me.btnHa.Text = "하"
        '
        'btnPa
        '
        Me.btnPa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnPa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPa.Location = New System.Drawing.Point(592, 20)
        Me.btnPa.Name = "btnPa"
        Me.btnPa.Size = New System.Drawing.Size(32, 24)
        Me.btnPa.TabIndex = 71
        Me.btnPa.Text = "파"
        '
        'btnTa
        '
        Me.btnTa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnTa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTa.Location = New System.Drawing.Point(552, 20)
        Me.btnTa.Name = "btnTa"
        Me.btnTa.Size = New System.Drawing.Size(32, 24)
        Me.btnTa.TabIndex = 70
        Me.btnTa.Text = "타"
        '
        'btnKa
        '
        Me.btnKa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnKa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnKa.Location = New System.Drawing.Point(512, 20)
        Me.btnKa.Name = "btnKa"
        Me.btnKa.Size = New System.Drawing.Size(32, 24)
        Me.btnKa.TabIndex = 69
        Me.btnKa.Text = "카"
        '
        'btnCha
        '
        Me.btnCha.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnCha.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCha.Location = New System.Drawing.Point(472, 20)
        Me.btnCha.Name = "btnCha"
        Me.btnCha.Size = New System.Drawing.Size(32, 24)
        Me.btnCha.TabIndex = 68
        Me.btnCha.Text = "차"
        '
        'btnJa
        '
        Me.btnJa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnJa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnJa.Location = New System.Drawing.Point(432, 20)
        Me.btnJa.Name = "btnJa"
        Me.btnJa.Size = New System.Drawing.Size(32, 24)
        Me.btnJa.TabIndex = 67
        Me.btnJa.Text = "자"
        '
        'btnAa
        '
        Me.btnAa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAa.Location = New System.Drawing.Point(392, 20)
        Me.btnAa.Name = "btnAa"
        Me.btnAa.Size = New System.Drawing.Size(32, 24)
        Me.btnAa.TabIndex = 66
        Me.btnAa.Text = "아"
        '
        'btnSa
        '
        Me.btnSa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnSa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSa.Location = New System.Drawing.Point(352, 20)
        Me.btnSa.Name = "btnSa"
        Me.btnSa.Size = New System.Drawing.Size(32, 24)
        Me.btnSa.TabIndex = 65
        Me.btnSa.Text = "사"
        '
        'btnBa
        '
        Me.btnBa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnBa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBa.Location = New System.Drawing.Point(312, 20)
        Me.btnBa.Name = "btnBa"
        Me.btnBa.Size = New System.Drawing.Size(32, 24)
        Me.btnBa.TabIndex = 64
        Me.btnBa.Text = "바"
        '
        'btnMa
        '
        Me.btnMa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnMa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnMa.Location = New System.Drawing.Point(272, 20)
        Me.btnMa.Name = "btnMa"
        Me.btnMa.Size = New System.Drawing.Size(32, 24)
        Me.btnMa.TabIndex = 63
        Me.btnMa.Text = "마"
        '
        'btnLa
        '
        Me.btnLa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnLa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLa.Location = New System.Drawing.Point(232, 20)
        Me.btnLa.Name = "btnLa"
        Me.btnLa.Size = New System.Drawing.Size(32, 24)
        Me.btnLa.TabIndex = 62
        Me.btnLa.Text = "라"
        '
        'btnDa
        '
        Me.btnDa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnDa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDa.Location = New System.Drawing.Point(192, 20)
        Me.btnDa.Name = "btnDa"
        Me.btnDa.Size = New System.Drawing.Size(32, 24)
        Me.btnDa.TabIndex = 61
        Me.btnDa.Text = "다"
        '
        'btnNa
        '
        Me.btnNa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnNa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNa.Location = New System.Drawing.Point(152, 20)
        Me.btnNa.Name = "btnNa"
        Me.btnNa.Size = New System.Drawing.Size(32, 24)
        Me.btnNa.TabIndex = 60
        Me.btnNa.Text = "나"
        '
        'btnGa
        '
        Me.btnGa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnGa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGa.Location = New System.Drawing.Point(112, 20)
        Me.btnGa.Name = "btnGa"
        Me.btnGa.Size = New System.Drawing.Size(32, 24)
        Me.btnGa.TabIndex = 59
        Me.btnGa.Text = "가"
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSearch.Location = New System.Drawing.Point(16, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch.TabIndex = 58
        Me.btnSearch.Text = "전체보기"
        '
        'tbEndSubject
        '
        Me.tbEndSubject.BackColor = System.Drawing.Color.White
        Me.tbEndSubject.Controls.Add(Me.Label10)
        Me.tbEndSubject.Controls.Add(Me.cboEndMemberDiv)
        Me.tbEndSubject.Controls.Add(Me.Label7)
        Me.tbEndSubject.Controls.Add(Me.cboEndSubject)
        Me.tbEndSubject.Controls.Add(Me.chkEndEndDate)
        Me.tbEndSubject.Controls.Add(Me.dtpEndRegDateFrom)
        Me.tbEndSubject.Controls.Add(Me.chkEndRegDate)
        Me.tbEndSubject.Controls.Add(Me.dtpEndRegDateTo)
        Me.tbEndSubject.Controls.Add(Me.dtpEndEndDateFrom)
        Me.tbEndSubject.Controls.Add(Me.dtpEndEndDateTo)
        Me.tbEndSubject.Controls.Add(Me.Label11)
        Me.tbEndSubject.Controls.Add(Me.Label12)
        Me.tbEndSubject.Location = New System.Drawing.Point(4, 22)
        Me.tbEndSubject.Name = "tbEndSubject"
        Me.tbEndSubject.Size = New System.Drawing.Size(1008, 62)
        Me.tbEndSubject.TabIndex = 3
        Me.tbEndSubject.Text = "종강검색"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 23)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "등록상태:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEndMemberDiv
        '
        Me.cboEndMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEndMemberDiv.DropDownWidth = 144
        Me.cboEndMemberDiv.Items.AddRange(New Object() {"정상 수강생", "전체 수강생", "미납 수강생", "연기 수강생", "퇴원 수강생", "미등록 수강생"})
        Me.cboEndMemberDiv.Location = New System.Drawing.Point(8, 33)
        Me.cboEndMemberDiv.Name = "cboEndMemberDiv"
        Me.cboEndMemberDiv.Size = New System.Drawing.Size(144, 20)
        Me.cboEndMemberDiv.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(160, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "수강과목:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEndSubject
        '
        Me.cboEndSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEndSubject.Location = New System.Drawing.Point(160, 33)
        Me.cboEndSubject.Name = "cboEndSubject"
        Me.cboEndSubject.Size = New System.Drawing.Size(240, 20)
        Me.cboEndSubject.TabIndex = 67
        '
        'chkEndEndDate
        '
        Me.chkEndEndDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndEndDate.Location = New System.Drawing.Point(672, 8)
        Me.chkEndEndDate.Name = "chkEndEndDate"
        Me.chkEndEndDate.Size = New System.Drawing.Size(104, 24)
        Me.chkEndEndDate.TabIndex = 2
        Me.chkEndEndDate.Text = "퇴원일자:"
        '
        'dtpEndRegDateFrom
        '
        Me.dtpEndRegDateFrom.Enabled = False
        Me.dtpEndRegDateFrom.Location = New System.Drawing.Point(408, 33)
        Me.dtpEndRegDateFrom.Name = "dtpEndRegDateFrom"
        Me.dtpEndRegDateFrom.Size = New System.Drawing.Size(120, 21)
        Me.dtpEndRegDateFrom.TabIndex = 1
        '
        'chkEndRegDate
        '
        Me.chkEndRegDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndRegDate.Location = New System.Drawing.Point(408, 8)
        Me.chkEndRegDate.Name = "chkEndRegDate"
        Me.chkEndRegDate.Size = New System.Drawing.Size(104, 24)
        Me.chkEndRegDate.TabIndex = 0
        Me.chkEndRegDate.Text = "등록일자:"
        '
        'dtpEndRegDateTo
        '
        Me.dtpEndRegDateTo.Enabled = False
        Me.dtpEndRegDateTo.Location = New System.Drawing.Point(544, 33)
        Me.dtpEndRegDateTo.Name = "dtpEndRegDateTo"
        Me.dtpEndRegDateTo.Size = New System.Drawing.Size(120, 21)
        Me.dtpEndRegDateTo.TabIndex = 3
        '
        'dtpEndEndDateFrom
        '
        Me.dtpEndEndDateFrom.Enabled = False
        Me.dtpEndEndDateFrom.Location = New System.Drawing.Point(672, 33)
        Me.dtpEndEndDateFrom.Name = "dtpEndEndDateFrom"
        Me.dtpEndEndDateFrom.Size = New System.Drawing.Size(120, 21)
        Me.dtpEndEndDateFrom.TabIndex = 3
        '
        'dtpEndEndDateTo
        '
        Me.dtpEndEndDateTo.Enabled = False
        Me.dtpEndEndDateTo.Location = New System.Drawing.Point(808, 33)
        Me.dtpEndEndDateTo.Name = "dtpEndEndDateTo"
        Me.dtpEndEndDateTo.Size = New System.Drawing.Size(120, 21)
        Me.dtpEndEndDateTo.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(792, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 23)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "~"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(528, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 23)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "~"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMemberExt
        '
        Me.lvMemberExt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMemberExt.CheckBoxes = True
        Me.lvMemberExt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.chReason, Me.chAddEtc1, Me.chAddEtc2, Me.chAddEtc3})
        Me.lvMemberExt.ContextMenu = Me.MyContextMenu
        Me.lvMemberExt.FullRowSelect = True
        Me.lvMemberExt.GridLines = True
        Me.lvMemberExt.HideSelection = False
        Me.lvMemberExt.Location = New System.Drawing.Point(8, 160)
        Me.lvMemberExt.MultiSelect = False
        Me.lvMemberExt.Name = "lvMemberExt"
        Me.lvMemberExt.Size = New System.Drawing.Size(1016, 408)
        Me.lvMemberExt.TabIndex = 3
        Me.lvMemberExt.UseCompatibleStateImageBehavior = False
        Me.lvMemberExt.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "학생번호"
        Me.ColumnHeader14.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "학생명"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "상태"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader16.Width = 70
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "별칭"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader17.Width = 90
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "등급"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 90
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "주민번호"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "성별"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 50
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "학교"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 100
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "학년"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader22.Width = 50
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "휴대전화"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 110
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "학부모휴대전화"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader24.Width = 110
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "우편번호"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 70
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "주소"
        Me.ColumnHeader26.Width = 140
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "나머지 주소"
        Me.ColumnHeader27.Width = 140
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "e-메일"
        Me.ColumnHeader28.Width = 120
        '
        'chReason
        '
        Me.chReason.Text = "등록사유"
        Me.chReason.Width = 100
        '
        'chAddEtc1
        '
        Me.chAddEtc1.Text = "chAddEtc1"
        Me.chAddEtc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAddEtc1.Width = 0
        '
        'chAddEtc2
        '
        Me.chAddEtc2.Text = "chAddEtc2"
        Me.chAddEtc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAddEtc2.Width = 0
        '
        'chAddEtc3
        '
        Me.chAddEtc3.Text = "chAddEtc3"
        Me.chAddEtc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAddEtc3.Width = 0
        '
        'frmMemberSearch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1032, 598)
        Me.Controls.Add(Me.tbExt)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.lvMember)
        Me.Controls.Add(Me.lvMemberExt)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.KeyPreview = True
        Me.Name = "frmMemberSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강생 대장"
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbExt.ResumeLayout(False)
        Me.tbNomal.ResumeLayout(False)
        Me.tbExtention.ResumeLayout(False)
        Me.tbIndex.ResumeLayout(False)
        Me.tbEndSubject.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
