Partial Class frmMemberInfo2
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberInfo2))
        Me.Line = New System.Windows.Forms.Label
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.ucRefresh = New ValreTra.NControlButtons
        Me.ucBillAdd = New ValreTra.NControlButtons
        Me.ucEmailSend = New ValreTra.NControlButtons
        Me.ucSMS = New ValreTra.NControlButtons
        Me.ucMemberRemove = New ValreTra.NControlButtons
        Me.ucMemberEnd = New ValreTra.NControlButtons
        Me.ucMemberModify = New ValreTra.NControlButtons
        Me.ucMemberAdd = New ValreTra.NControlButtons
        Me.ucMemberAttend = New ValreTra.NControlButtons
        Me.ucPaymentAdd = New ValreTra.NControlButtons
        Me.ucSubjectAdd = New ValreTra.NControlButtons
        Me.ucExcelOutput = New ValreTra.NControlButtons
        Me.ucPrint = New ValreTra.NControlButtons
        Me.ucClose = New ValreTra.NControlButtons
        Me.cboSubjectList = New System.Windows.Forms.ComboBox
        Me.cboBirthDate = New System.Windows.Forms.ComboBox
        Me.btnNewPrev = New System.Windows.Forms.Button
        Me.btnNewNext = New System.Windows.Forms.Button
        Me.dtpNewDate = New System.Windows.Forms.DateTimePicker
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.tabMember = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chkResetPreDate = New System.Windows.Forms.CheckBox
        Me.chkOptionBillView = New System.Windows.Forms.CheckBox
        Me.cboOptionDay = New System.Windows.Forms.ComboBox
        Me.lvMember1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader98 = New System.Windows.Forms.ColumnHeader
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu
        Me.cmDetail = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.cmSelectAll = New System.Windows.Forms.MenuItem
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem
        Me.cmInvertAll = New System.Windows.Forms.MenuItem
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.btnBillPrint = New System.Windows.Forms.Button
        Me.lvMember8 = New System.Windows.Forms.ListView
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader93 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader94 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader95 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader96 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader97 = New System.Windows.Forms.ColumnHeader
        Me.btnBillPrev = New System.Windows.Forms.Button
        Me.btnBillNext = New System.Windows.Forms.Button
        Me.dtpBillDate = New System.Windows.Forms.DateTimePicker
        Me.btnAttendRemove = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lvMember3 = New System.Windows.Forms.ListView
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.dtpEndMember = New System.Windows.Forms.DateTimePicker
        Me.lvMemberEndList = New System.Windows.Forms.ListView
        Me.ColumnHeader99 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader100 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader101 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader103 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader104 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader105 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader109 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader110 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader106 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader107 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader108 = New System.Windows.Forms.ColumnHeader
        Me.btnEndNext = New System.Windows.Forms.Button
        Me.btnEndPre = New System.Windows.Forms.Button
        Me.cboEndReason = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lvMember4 = New System.Windows.Forms.ListView
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader
        Me.btnBirthPrev = New System.Windows.Forms.Button
        Me.btnBirthNext = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lvMember2 = New System.Windows.Forms.ListView
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.lvMember6 = New System.Windows.Forms.ListView
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.lvMember7 = New System.Windows.Forms.ListView
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.cboPayDate = New System.Windows.Forms.ComboBox
        Me.lvMember5 = New System.Windows.Forms.ListView
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader
        Me.btnPayPrev = New System.Windows.Forms.Button
        Me.btnPayNext = New System.Windows.Forms.Button
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader
        Me.grpOption1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboSubjectGroup = New System.Windows.Forms.ComboBox
        Me.cboTeacher = New System.Windows.Forms.ComboBox
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.lblClass = New System.Windows.Forms.Label
        Me.lblTeacher = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboSchool = New System.Windows.Forms.ComboBox
        Me.lblSubject = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.pnlToolbar.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMember.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpOption1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(1008, 2)
        Me.Line.TabIndex = 1
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Controls.Add(Me.ucBillAdd)
        Me.pnlToolbar.Controls.Add(Me.ucEmailSend)
        Me.pnlToolbar.Controls.Add(Me.ucSMS)
        Me.pnlToolbar.Controls.Add(Me.ucMemberRemove)
        Me.pnlToolbar.Controls.Add(Me.ucMemberEnd)
        Me.pnlToolbar.Controls.Add(Me.ucMemberModify)
        Me.pnlToolbar.Controls.Add(Me.ucMemberAdd)
        Me.pnlToolbar.Controls.Add(Me.ucMemberAttend)
        Me.pnlToolbar.Controls.Add(Me.ucPaymentAdd)
        Me.pnlToolbar.Controls.Add(Me.ucSubjectAdd)
        Me.pnlToolbar.Controls.Add(Me.ucExcelOutput)
        Me.pnlToolbar.Controls.Add(Me.ucPrint)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(1008, 56)
        Me.pnlToolbar.TabIndex = 0
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = CType(1, Short)
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(8, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 14
        '
        'ucBillAdd
        '
        Me.ucBillAdd.ButtonStyle = CType(2, Short)
        Me.ucBillAdd.ButtonText = "청구서"
        Me.ucBillAdd.Location = New System.Drawing.Point(520, 8)
        Me.ucBillAdd.Name = "ucBillAdd"
        Me.ucBillAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucBillAdd.TabIndex = 13
        '
        'ucEmailSend
        '
        Me.ucEmailSend.ButtonStyle = CType(3, Short)
        Me.ucEmailSend.ButtonText = "이메일"
        Me.ucEmailSend.Location = New System.Drawing.Point(648, 8)
        Me.ucEmailSend.Name = "ucEmailSend"
        Me.ucEmailSend.Size = New System.Drawing.Size(56, 44)
        Me.ucEmailSend.TabIndex = 9
        '
        'ucSMS
        '
        Me.ucSMS.ButtonStyle = CType(3, Short)
        Me.ucSMS.ButtonText = "SMS"
        Me.ucSMS.Location = New System.Drawing.Point(584, 8)
        Me.ucSMS.Name = "ucSMS"
        Me.ucSMS.Size = New System.Drawing.Size(56, 44)
        Me.ucSMS.TabIndex = 8
        '
        'ucMemberRemove
        '
        Me.ucMemberRemove.ButtonStyle = CType(1, Short)
        Me.ucMemberRemove.ButtonText = "삭제"
        Me.ucMemberRemove.Location = New System.Drawing.Point(264, 8)
        Me.ucMemberRemove.Name = "ucMemberRemove"
        Me.ucMemberRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberRemove.TabIndex = 4
        '
        'ucMemberEnd
        '
        Me.ucMemberEnd.ButtonStyle = CType(1, Short)
        Me.ucMemberEnd.ButtonText = "퇴원"
        Me.ucMemberEnd.Location = New System.Drawing.Point(200, 8)
        Me.ucMemberEnd.Name = "ucMemberEnd"
        Me.ucMemberEnd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberEnd.TabIndex = 3
        '
        'ucMemberModify
        '
        Me.ucMemberModify.ButtonStyle = CType(1, Short)
        Me.ucMemberModify.ButtonText = "수정"
        Me.ucMemberModify.Location = New System.Drawing.Point(136, 8)
        Me.ucMemberModify.Name = "ucMemberModify"
        Me.ucMemberModify.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberModify.TabIndex = 2
        '
        'ucMemberAdd
        '
        Me.ucMemberAdd.ButtonStyle = CType(1, Short)
        Me.ucMemberAdd.ButtonText = "신규등록"
        Me.ucMemberAdd.Location = New System.Drawing.Point(72, 8)
        Me.ucMemberAdd.Name = "ucMemberAdd"
        Me.ucMemberAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberAdd.TabIndex = 1
        '
        'ucMemberAttend
        '
        Me.ucMemberAttend.ButtonStyle = CType(2, Short)
        Me.ucMemberAttend.ButtonText = "출석체크"
        Me.ucMemberAttend.Location = New System.Drawing.Point(328, 8)
        Me.ucMemberAttend.Name = "ucMemberAttend"
        Me.ucMemberAttend.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberAttend.TabIndex = 5
        '
        'ucPaymentAdd
        '
        Me.ucPaymentAdd.ButtonStyle = CType(2, Short)
        Me.ucPaymentAdd.ButtonText = "수납"
        Me.ucPaymentAdd.Location = New System.Drawing.Point(456, 8)
        Me.ucPaymentAdd.Name = "ucPaymentAdd"
        Me.ucPaymentAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucPaymentAdd.TabIndex = 7
        '
        'ucSubjectAdd
        '
        Me.ucSubjectAdd.ButtonStyle = CType(2, Short)
        Me.ucSubjectAdd.ButtonText = "수강등록"
        Me.ucSubjectAdd.Location = New System.Drawing.Point(392, 8)
        Me.ucSubjectAdd.Name = "ucSubjectAdd"
        Me.ucSubjectAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucSubjectAdd.TabIndex = 6
        '
        'ucExcelOutput
        '
        Me.ucExcelOutput.ButtonStyle = CType(4, Short)
        Me.ucExcelOutput.ButtonText = "엑셀변환"
        Me.ucExcelOutput.Location = New System.Drawing.Point(712, 8)
        Me.ucExcelOutput.Name = "ucExcelOutput"
        Me.ucExcelOutput.Size = New System.Drawing.Size(56, 44)
        Me.ucExcelOutput.TabIndex = 10
        '
        'ucPrint
        '
        Me.ucPrint.ButtonStyle = CType(4, Short)
        Me.ucPrint.ButtonText = "프린트"
        Me.ucPrint.Location = New System.Drawing.Point(776, 8)
        Me.ucPrint.Name = "ucPrint"
        Me.ucPrint.Size = New System.Drawing.Size(56, 44)
        Me.ucPrint.TabIndex = 11
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(840, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 12
        '
        'cboSubjectList
        '
        Me.cboSubjectList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectList.Location = New System.Drawing.Point(152, 50)
        Me.cboSubjectList.Name = "cboSubjectList"
        Me.cboSubjectList.Size = New System.Drawing.Size(232, 20)
        Me.cboSubjectList.TabIndex = 3
        '
        'cboBirthDate
        '
        Me.cboBirthDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthDate.Items.AddRange(New Object() {"1월", "2월", "3월", "4월", "5월", "6월", "7월", "8월", "9월", "10월", "11월", "12월"})
        Me.cboBirthDate.Location = New System.Drawing.Point(8, 10)
        Me.cboBirthDate.Name = "cboBirthDate"
        Me.cboBirthDate.Size = New System.Drawing.Size(136, 20)
        Me.cboBirthDate.TabIndex = 92
        '
        'btnNewPrev
        '
        Me.btnNewPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewPrev.BackgroundImage = CType(resources.GetObject("btnNewPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnNewPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNewPrev.Location = New System.Drawing.Point(152, 8)
        Me.btnNewPrev.Name = "btnNewPrev"
        Me.btnNewPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnNewPrev.TabIndex = 33
        '
        'btnNewNext
        '
        Me.btnNewNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewNext.BackgroundImage = CType(resources.GetObject("btnNewNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNewNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNewNext.Location = New System.Drawing.Point(200, 8)
        Me.btnNewNext.Name = "btnNewNext"
        Me.btnNewNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNewNext.TabIndex = 34
        '
        'dtpNewDate
        '
        Me.dtpNewDate.CustomFormat = "yyyy년  MM월"
        Me.dtpNewDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNewDate.Location = New System.Drawing.Point(8, 10)
        Me.dtpNewDate.Name = "dtpNewDate"
        Me.dtpNewDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpNewDate.TabIndex = 87
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 552)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(1008, 22)
        Me.StatusBar.TabIndex = 7
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Width = 350
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Width = 140
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Width = 140
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Width = 140
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel5.Width = 222
        '
        'tabMember
        '
        Me.tabMember.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabMember.Controls.Add(Me.TabPage1)
        Me.tabMember.Controls.Add(Me.TabPage8)
        Me.tabMember.Controls.Add(Me.TabPage3)
        Me.tabMember.Controls.Add(Me.TabPage9)
        Me.tabMember.Controls.Add(Me.TabPage4)
        Me.tabMember.Controls.Add(Me.TabPage2)
        Me.tabMember.Controls.Add(Me.TabPage6)
        Me.tabMember.Controls.Add(Me.TabPage7)
        Me.tabMember.Controls.Add(Me.TabPage5)
        Me.tabMember.Location = New System.Drawing.Point(8, 160)
        Me.tabMember.Name = "tabMember"
        Me.tabMember.SelectedIndex = 0
        Me.tabMember.Size = New System.Drawing.Size(992, 384)
        Me.tabMember.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.chkResetPreDate)
        Me.TabPage1.Controls.Add(Me.chkOptionBillView)
        Me.TabPage1.Controls.Add(Me.cboOptionDay)
        Me.TabPage1.Controls.Add(Me.lvMember1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(984, 359)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "납입 예정 수강생"
        '
        'chkResetPreDate
        '
        Me.chkResetPreDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkResetPreDate.Location = New System.Drawing.Point(176, 9)
        Me.chkResetPreDate.Name = "chkResetPreDate"
        Me.chkResetPreDate.Size = New System.Drawing.Size(120, 24)
        Me.chkResetPreDate.TabIndex = 1
        Me.chkResetPreDate.Text = "지나간 날짜 적용"
        '
        'chkOptionBillView
        '
        Me.chkOptionBillView.Checked = True
        Me.chkOptionBillView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOptionBillView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOptionBillView.Location = New System.Drawing.Point(304, 9)
        Me.chkOptionBillView.Name = "chkOptionBillView"
        Me.chkOptionBillView.Size = New System.Drawing.Size(152, 24)
        Me.chkOptionBillView.TabIndex = 2
        Me.chkOptionBillView.Text = "청구서 전송 수강생 제외"
        '
        'cboOptionDay
        '
        Me.cboOptionDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOptionDay.Items.AddRange(New Object() {"3일 이내 검색", "5일 이내 검색", "7일 이내 검색", "10일 이내 검색"})
        Me.cboOptionDay.Location = New System.Drawing.Point(8, 10)
        Me.cboOptionDay.Name = "cboOptionDay"
        Me.cboOptionDay.Size = New System.Drawing.Size(160, 20)
        Me.cboOptionDay.TabIndex = 0
        '
        'lvMember1
        '
        Me.lvMember1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember1.CheckBoxes = True
        Me.lvMember1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader8, Me.ColumnHeader98})
        Me.lvMember1.ContextMenu = Me.MyContextMenu
        Me.lvMember1.FullRowSelect = True
        Me.lvMember1.GridLines = True
        Me.lvMember1.HideSelection = False
        Me.lvMember1.Location = New System.Drawing.Point(8, 40)
        Me.lvMember1.Name = "lvMember1"
        Me.lvMember1.Size = New System.Drawing.Size(968, 312)
        Me.lvMember1.TabIndex = 3
        Me.lvMember1.View = System.Windows.Forms.View.Details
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
        Me.ColumnHeader3.Text = "수강과목"
        Me.ColumnHeader3.Width = 140
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "강의실"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "선생님"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "수강료"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 90
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "납부일자"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "학생 휴대폰"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "부모님 휴대폰"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "이메일"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "미납금"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 90
        '
        'ColumnHeader98
        '
        Me.ColumnHeader98.Text = "남은 횟수"
        Me.ColumnHeader98.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader98.Width = 80
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmDetail, Me.MenuItem2, Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll})
        '
        'cmDetail
        '
        Me.cmDetail.Index = 0
        Me.cmDetail.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.cmDetail.Text = "상세 정보(&D)..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'cmSelectAll
        '
        Me.cmSelectAll.Index = 2
        Me.cmSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.cmSelectAll.Text = "전체 선택(&A)"
        '
        'cmUnselectAll
        '
        Me.cmUnselectAll.Index = 3
        Me.cmUnselectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        Me.cmUnselectAll.Text = "전체 해제(&U)"
        '
        'cmInvertAll
        '
        Me.cmInvertAll.Index = 4
        Me.cmInvertAll.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.cmInvertAll.Text = "선택 반전(&I)"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.btnBillPrint)
        Me.TabPage8.Controls.Add(Me.lvMember8)
        Me.TabPage8.Controls.Add(Me.btnBillPrev)
        Me.TabPage8.Controls.Add(Me.btnBillNext)
        Me.TabPage8.Controls.Add(Me.dtpBillDate)
        Me.TabPage8.Controls.Add(Me.btnAttendRemove)
        Me.TabPage8.Location = New System.Drawing.Point(4, 21)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(984, 359)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "청구서 현황"
        '
        'btnBillPrint
        '
        Me.btnBillPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnBillPrint.BackgroundImage = CType(resources.GetObject("btnBillPrint.BackgroundImage"), System.Drawing.Image)
        Me.btnBillPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnBillPrint.Location = New System.Drawing.Point(248, 8)
        Me.btnBillPrint.Name = "btnBillPrint"
        Me.btnBillPrint.Size = New System.Drawing.Size(40, 24)
        Me.btnBillPrint.TabIndex = 92
        '
        'lvMember8
        '
        Me.lvMember8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember8.CheckBoxes = True
        Me.lvMember8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader87, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader90, Me.ColumnHeader91, Me.ColumnHeader92, Me.ColumnHeader93, Me.ColumnHeader94, Me.ColumnHeader95, Me.ColumnHeader96, Me.ColumnHeader97})
        Me.lvMember8.ContextMenu = Me.MyContextMenu
        Me.lvMember8.FullRowSelect = True
        Me.lvMember8.GridLines = True
        Me.lvMember8.HideSelection = False
        Me.lvMember8.Location = New System.Drawing.Point(8, 40)
        Me.lvMember8.Name = "lvMember8"
        Me.lvMember8.Size = New System.Drawing.Size(968, 312)
        Me.lvMember8.TabIndex = 90
        Me.lvMember8.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Text = "학생번호"
        Me.ColumnHeader87.Width = 80
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "학생명"
        Me.ColumnHeader88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader88.Width = 80
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "수강과목"
        Me.ColumnHeader89.Width = 140
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = "강의실"
        Me.ColumnHeader90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader90.Width = 100
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = "선생님"
        Me.ColumnHeader91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader91.Width = 100
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Text = "청구금액"
        Me.ColumnHeader92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader92.Width = 90
        '
        'ColumnHeader93
        '
        Me.ColumnHeader93.Text = "납부기한"
        Me.ColumnHeader93.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader93.Width = 120
        '
        'ColumnHeader94
        '
        Me.ColumnHeader94.Text = "학생 휴대폰"
        Me.ColumnHeader94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader94.Width = 0
        '
        'ColumnHeader95
        '
        Me.ColumnHeader95.Text = "학부모 휴대폰"
        Me.ColumnHeader95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader95.Width = 0
        '
        'ColumnHeader96
        '
        Me.ColumnHeader96.Text = "이메일"
        Me.ColumnHeader96.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader96.Width = 0
        '
        'ColumnHeader97
        '
        Me.ColumnHeader97.Text = "발급일자"
        Me.ColumnHeader97.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader97.Width = 120
        '
        'btnBillPrev
        '
        Me.btnBillPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnBillPrev.BackgroundImage = CType(resources.GetObject("btnBillPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnBillPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnBillPrev.Location = New System.Drawing.Point(152, 8)
        Me.btnBillPrev.Name = "btnBillPrev"
        Me.btnBillPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnBillPrev.TabIndex = 88
        '
        'btnBillNext
        '
        Me.btnBillNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnBillNext.BackgroundImage = CType(resources.GetObject("btnBillNext.BackgroundImage"), System.Drawing.Image)
        Me.btnBillNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnBillNext.Location = New System.Drawing.Point(200, 8)
        Me.btnBillNext.Name = "btnBillNext"
        Me.btnBillNext.Size = New System.Drawing.Size(40, 24)
        Me.btnBillNext.TabIndex = 89
        '
        'dtpBillDate
        '
        Me.dtpBillDate.CustomFormat = "yyyy년  MM월"
        Me.dtpBillDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBillDate.Location = New System.Drawing.Point(8, 10)
        Me.dtpBillDate.Name = "dtpBillDate"
        Me.dtpBillDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpBillDate.TabIndex = 91
        '
        'btnAttendRemove
        '
        Me.btnAttendRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendRemove.BackgroundImage = CType(resources.GetObject("btnAttendRemove.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendRemove.Location = New System.Drawing.Point(296, 8)
        Me.btnAttendRemove.Name = "btnAttendRemove"
        Me.btnAttendRemove.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendRemove.TabIndex = 66
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.lvMember3)
        Me.TabPage3.Controls.Add(Me.btnNewPrev)
        Me.TabPage3.Controls.Add(Me.btnNewNext)
        Me.TabPage3.Controls.Add(Me.dtpNewDate)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(984, 359)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "월별 신규 수강생"
        '
        'lvMember3
        '
        Me.lvMember3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember3.CheckBoxes = True
        Me.lvMember3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35})
        Me.lvMember3.ContextMenu = Me.MyContextMenu
        Me.lvMember3.FullRowSelect = True
        Me.lvMember3.GridLines = True
        Me.lvMember3.HideSelection = False
        Me.lvMember3.Location = New System.Drawing.Point(8, 40)
        Me.lvMember3.Name = "lvMember3"
        Me.lvMember3.Size = New System.Drawing.Size(968, 312)
        Me.lvMember3.TabIndex = 86
        Me.lvMember3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "학생번호"
        Me.ColumnHeader26.Width = 80
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "학생명"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader27.Width = 80
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "수강과목"
        Me.ColumnHeader28.Width = 140
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "강의실"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader29.Width = 100
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "선생님"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "수강료"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader31.Width = 90
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "등록일자"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader32.Width = 120
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "학생 휴대폰"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader33.Width = 0
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "학부모 휴대폰"
        Me.ColumnHeader34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader34.Width = 0
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "이메일"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader35.Width = 0
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.White
        Me.TabPage9.Controls.Add(Me.dtpEndMember)
        Me.TabPage9.Controls.Add(Me.lvMemberEndList)
        Me.TabPage9.Controls.Add(Me.btnEndNext)
        Me.TabPage9.Controls.Add(Me.btnEndPre)
        Me.TabPage9.Controls.Add(Me.cboEndReason)
        Me.TabPage9.Location = New System.Drawing.Point(4, 21)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(984, 359)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "월별 퇴원 수강생"
        '
        'dtpEndMember
        '
        Me.dtpEndMember.CustomFormat = "yyyy년  MM월"
        Me.dtpEndMember.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndMember.Location = New System.Drawing.Point(8, 10)
        Me.dtpEndMember.Name = "dtpEndMember"
        Me.dtpEndMember.Size = New System.Drawing.Size(136, 21)
        Me.dtpEndMember.TabIndex = 87
        '
        'lvMemberEndList
        '
        Me.lvMemberEndList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMemberEndList.CheckBoxes = True
        Me.lvMemberEndList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader99, Me.ColumnHeader100, Me.ColumnHeader101, Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104, Me.ColumnHeader105, Me.ColumnHeader109, Me.ColumnHeader110, Me.ColumnHeader106, Me.ColumnHeader107, Me.ColumnHeader108})
        Me.lvMemberEndList.ContextMenu = Me.MyContextMenu
        Me.lvMemberEndList.FullRowSelect = True
        Me.lvMemberEndList.GridLines = True
        Me.lvMemberEndList.HideSelection = False
        Me.lvMemberEndList.Location = New System.Drawing.Point(8, 40)
        Me.lvMemberEndList.Name = "lvMemberEndList"
        Me.lvMemberEndList.Size = New System.Drawing.Size(968, 312)
        Me.lvMemberEndList.TabIndex = 86
        Me.lvMemberEndList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader99
        '
        Me.ColumnHeader99.Text = "학생번호"
        Me.ColumnHeader99.Width = 80
        '
        'ColumnHeader100
        '
        Me.ColumnHeader100.Text = "학생명"
        Me.ColumnHeader100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader100.Width = 80
        '
        'ColumnHeader101
        '
        Me.ColumnHeader101.Text = "수강과목"
        Me.ColumnHeader101.Width = 140
        '
        'ColumnHeader102
        '
        Me.ColumnHeader102.Text = "강의실"
        Me.ColumnHeader102.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader102.Width = 100
        '
        'ColumnHeader103
        '
        Me.ColumnHeader103.Text = "선생님"
        Me.ColumnHeader103.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader103.Width = 100
        '
        'ColumnHeader104
        '
        Me.ColumnHeader104.Text = "수강료"
        Me.ColumnHeader104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader104.Width = 90
        '
        'ColumnHeader105
        '
        Me.ColumnHeader105.Text = "등록일자"
        Me.ColumnHeader105.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader105.Width = 120
        '
        'ColumnHeader109
        '
        Me.ColumnHeader109.Text = "분류"
        Me.ColumnHeader109.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader109.Width = 100
        '
        'ColumnHeader110
        '
        Me.ColumnHeader110.Text = "퇴원일자"
        Me.ColumnHeader110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader110.Width = 120
        '
        'ColumnHeader106
        '
        Me.ColumnHeader106.Text = "학생 휴대폰"
        Me.ColumnHeader106.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader106.Width = 0
        '
        'ColumnHeader107
        '
        Me.ColumnHeader107.Text = "학부모 휴대폰"
        Me.ColumnHeader107.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader107.Width = 0
        '
        'ColumnHeader108
        '
        Me.ColumnHeader108.Text = "이메일"
        Me.ColumnHeader108.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader108.Width = 0
        '
        'btnEndNext
        '
        Me.btnEndNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnEndNext.BackgroundImage = CType(resources.GetObject("btnEndNext.BackgroundImage"), System.Drawing.Image)
        Me.btnEndNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEndNext.Location = New System.Drawing.Point(200, 8)
        Me.btnEndNext.Name = "btnEndNext"
        Me.btnEndNext.Size = New System.Drawing.Size(40, 24)
        Me.btnEndNext.TabIndex = 34
        '
        'btnEndPre
        '
        Me.btnEndPre.BackColor = System.Drawing.SystemColors.Control
        Me.btnEndPre.BackgroundImage = CType(resources.GetObject("btnEndPre.BackgroundImage"), System.Drawing.Image)
        Me.btnEndPre.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEndPre.Location = New System.Drawing.Point(152, 8)
        Me.btnEndPre.Name = "btnEndPre"
        Me.btnEndPre.Size = New System.Drawing.Size(40, 24)
        Me.btnEndPre.TabIndex = 33
        '
        'cboEndReason
        '
        Me.cboEndReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEndReason.Items.AddRange(New Object() {"전체 분류 보기", "수강과목 이수", "교우관계", "선생님", "수강료", "성적", "이사", "기타"})
        Me.cboEndReason.Location = New System.Drawing.Point(248, 10)
        Me.cboEndReason.Name = "cboEndReason"
        Me.cboEndReason.Size = New System.Drawing.Size(184, 20)
        Me.cboEndReason.TabIndex = 89
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.lvMember4)
        Me.TabPage4.Controls.Add(Me.btnBirthPrev)
        Me.TabPage4.Controls.Add(Me.btnBirthNext)
        Me.TabPage4.Controls.Add(Me.cboBirthDate)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(984, 359)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "월별 생일 수강생"
        '
        'lvMember4
        '
        Me.lvMember4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember4.CheckBoxes = True
        Me.lvMember4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45})
        Me.lvMember4.ContextMenu = Me.MyContextMenu
        Me.lvMember4.FullRowSelect = True
        Me.lvMember4.GridLines = True
        Me.lvMember4.HideSelection = False
        Me.lvMember4.Location = New System.Drawing.Point(8, 40)
        Me.lvMember4.Name = "lvMember4"
        Me.lvMember4.Size = New System.Drawing.Size(968, 312)
        Me.lvMember4.TabIndex = 86
        Me.lvMember4.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "학생번호"
        Me.ColumnHeader36.Width = 80
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "학생명"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader37.Width = 80
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "수강과목"
        Me.ColumnHeader38.Width = 140
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "강의실"
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader39.Width = 100
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "선생님"
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader40.Width = 100
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "수강료"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader41.Width = 90
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "생일"
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader42.Width = 120
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "학생 휴대폰"
        Me.ColumnHeader43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader43.Width = 0
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "학부모 휴대폰"
        Me.ColumnHeader44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader44.Width = 0
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "이메일"
        Me.ColumnHeader45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader45.Width = 0
        '
        'btnBirthPrev
        '
        Me.btnBirthPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnBirthPrev.BackgroundImage = CType(resources.GetObject("btnBirthPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnBirthPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnBirthPrev.Location = New System.Drawing.Point(152, 8)
        Me.btnBirthPrev.Name = "btnBirthPrev"
        Me.btnBirthPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnBirthPrev.TabIndex = 91
        '
        'btnBirthNext
        '
        Me.btnBirthNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnBirthNext.BackgroundImage = CType(resources.GetObject("btnBirthNext.BackgroundImage"), System.Drawing.Image)
        Me.btnBirthNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnBirthNext.Location = New System.Drawing.Point(200, 8)
        Me.btnBirthNext.Name = "btnBirthNext"
        Me.btnBirthNext.Size = New System.Drawing.Size(40, 24)
        Me.btnBirthNext.TabIndex = 92
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.lvMember2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(984, 359)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "장기 결석 수강생"
        '
        'lvMember2
        '
        Me.lvMember2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember2.CheckBoxes = True
        Me.lvMember2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25})
        Me.lvMember2.ContextMenu = Me.MyContextMenu
        Me.lvMember2.FullRowSelect = True
        Me.lvMember2.GridLines = True
        Me.lvMember2.HideSelection = False
        Me.lvMember2.Location = New System.Drawing.Point(8, 8)
        Me.lvMember2.Name = "lvMember2"
        Me.lvMember2.Size = New System.Drawing.Size(968, 344)
        Me.lvMember2.TabIndex = 85
        Me.lvMember2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "학생번호"
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "학생명"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader17.Width = 80
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "수강과목"
        Me.ColumnHeader18.Width = 140
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "강의실"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 100
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "선생님"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 100
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "수강료"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 90
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "마지막 출석일"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader22.Width = 120
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "학생 휴대폰"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "학부모 휴대폰"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader24.Width = 0
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "이메일"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 0
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.lvMember6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(984, 359)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "장기 지각 수강생"
        '
        'lvMember6
        '
        Me.lvMember6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember6.CheckBoxes = True
        Me.lvMember6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61, Me.ColumnHeader62, Me.ColumnHeader63, Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader66})
        Me.lvMember6.ContextMenu = Me.MyContextMenu
        Me.lvMember6.FullRowSelect = True
        Me.lvMember6.GridLines = True
        Me.lvMember6.HideSelection = False
        Me.lvMember6.Location = New System.Drawing.Point(8, 8)
        Me.lvMember6.Name = "lvMember6"
        Me.lvMember6.Size = New System.Drawing.Size(968, 344)
        Me.lvMember6.TabIndex = 86
        Me.lvMember6.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "학생번호"
        Me.ColumnHeader57.Width = 80
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "학생명"
        Me.ColumnHeader58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader58.Width = 80
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "수강과목"
        Me.ColumnHeader59.Width = 140
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "강의실"
        Me.ColumnHeader60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader60.Width = 100
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "선생님"
        Me.ColumnHeader61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader61.Width = 100
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "수강료"
        Me.ColumnHeader62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader62.Width = 90
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "지각일수"
        Me.ColumnHeader63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader63.Width = 120
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "학생 휴대폰"
        Me.ColumnHeader64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader64.Width = 0
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "학부모 휴대폰"
        Me.ColumnHeader65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader65.Width = 0
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "이메일"
        Me.ColumnHeader66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader66.Width = 0
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.lvMember7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 21)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(984, 359)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "장기 조퇴 수강생"
        '
        'lvMember7
        '
        Me.lvMember7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember7.CheckBoxes = True
        Me.lvMember7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader77, Me.ColumnHeader78, Me.ColumnHeader79, Me.ColumnHeader80, Me.ColumnHeader81, Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader84, Me.ColumnHeader85, Me.ColumnHeader86})
        Me.lvMember7.ContextMenu = Me.MyContextMenu
        Me.lvMember7.FullRowSelect = True
        Me.lvMember7.GridLines = True
        Me.lvMember7.HideSelection = False
        Me.lvMember7.Location = New System.Drawing.Point(8, 8)
        Me.lvMember7.Name = "lvMember7"
        Me.lvMember7.Size = New System.Drawing.Size(968, 344)
        Me.lvMember7.TabIndex = 86
        Me.lvMember7.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "학생번호"
        Me.ColumnHeader77.Width = 80
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "학생명"
        Me.ColumnHeader78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader78.Width = 80
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "수강과목"
        Me.ColumnHeader79.Width = 140
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "강의실"
        Me.ColumnHeader80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader80.Width = 100
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "선생님"
        Me.ColumnHeader81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader81.Width = 100
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "수강료"
        Me.ColumnHeader82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader82.Width = 90
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "조퇴일수"
        Me.ColumnHeader83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader83.Width = 120
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "학생 휴대폰"
        Me.ColumnHeader84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader84.Width = 0
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = "학부모 휴대폰"
        Me.ColumnHeader85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader85.Width = 0
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "이메일"
        Me.ColumnHeader86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader86.Width = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.cboPayDate)
        Me.TabPage5.Controls.Add(Me.lvMember5)
        Me.TabPage5.Controls.Add(Me.btnPayPrev)
        Me.TabPage5.Controls.Add(Me.btnPayNext)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(984, 359)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "납부일별 수강생"
        '
        'cboPayDate
        '
        Me.cboPayDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDate.Items.AddRange(New Object() {"전체 일자", "1일", "2일", "3일", "4일", "5일", "6일", "7일", "8일", "9일", "10일", "11일", "12일", "13일", "14일", "15일", "16일", "17일", "18일", "19일", "20일", "21일", "22일", "23일", "24일", "25일", "26일", "27일", "28일", "29일", "30일", "31일"})
        Me.cboPayDate.Location = New System.Drawing.Point(8, 10)
        Me.cboPayDate.Name = "cboPayDate"
        Me.cboPayDate.Size = New System.Drawing.Size(136, 20)
        Me.cboPayDate.TabIndex = 91
        '
        'lvMember5
        '
        Me.lvMember5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvMember5.CheckBoxes = True
        Me.lvMember5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader46, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader53})
        Me.lvMember5.ContextMenu = Me.MyContextMenu
        Me.lvMember5.FullRowSelect = True
        Me.lvMember5.GridLines = True
        Me.lvMember5.HideSelection = False
        Me.lvMember5.Location = New System.Drawing.Point(8, 40)
        Me.lvMember5.Name = "lvMember5"
        Me.lvMember5.Size = New System.Drawing.Size(968, 312)
        Me.lvMember5.TabIndex = 86
        Me.lvMember5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "학생번호"
        Me.ColumnHeader47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader47.Width = 80
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "학생명"
        Me.ColumnHeader48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader48.Width = 80
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "납부일자"
        Me.ColumnHeader46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader46.Width = 80
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "수강과목"
        Me.ColumnHeader49.Width = 140
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "강의실"
        Me.ColumnHeader50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader50.Width = 100
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "선생님"
        Me.ColumnHeader51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader51.Width = 100
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "수강료"
        Me.ColumnHeader52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader52.Width = 90
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "학생 휴대폰"
        Me.ColumnHeader54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader54.Width = 0
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "학부모 휴대폰"
        Me.ColumnHeader55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader55.Width = 0
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "이메일"
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader56.Width = 0
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "미납금"
        Me.ColumnHeader53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader53.Width = 90
        '
        'btnPayPrev
        '
        Me.btnPayPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPayPrev.BackgroundImage = CType(resources.GetObject("btnPayPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPayPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPayPrev.Location = New System.Drawing.Point(152, 8)
        Me.btnPayPrev.Name = "btnPayPrev"
        Me.btnPayPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnPayPrev.TabIndex = 88
        '
        'btnPayNext
        '
        Me.btnPayNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnPayNext.BackgroundImage = CType(resources.GetObject("btnPayNext.BackgroundImage"), System.Drawing.Image)
        Me.btnPayNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPayNext.Location = New System.Drawing.Point(200, 8)
        Me.btnPayNext.Name = "btnPayNext"
        Me.btnPayNext.Size = New System.Drawing.Size(40, 24)
        Me.btnPayNext.TabIndex = 89
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "학생번호"
        Me.ColumnHeader13.Width = 90
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "학생명"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "학생 휴대폰"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 0
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "학부모 휴대폰"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader16.Width = 0
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "원생번호"
        Me.ColumnHeader67.Width = 80
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "원생명"
        Me.ColumnHeader68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader68.Width = 80
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "수강과목"
        Me.ColumnHeader69.Width = 140
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "강의실"
        Me.ColumnHeader70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader70.Width = 100
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "선생님"
        Me.ColumnHeader71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader71.Width = 100
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "수강료"
        Me.ColumnHeader72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader72.Width = 90
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "조퇴일수"
        Me.ColumnHeader73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader73.Width = 120
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "학생 휴대폰"
        Me.ColumnHeader74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader74.Width = 0
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "학부모 휴대폰"
        Me.ColumnHeader75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader75.Width = 0
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "이메일"
        Me.ColumnHeader76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader76.Width = 0
        '
        'grpOption1
        '
        Me.grpOption1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpOption1.Controls.Add(Me.Label5)
        Me.grpOption1.Controls.Add(Me.cboSubjectGroup)
        Me.grpOption1.Controls.Add(Me.cboTeacher)
        Me.grpOption1.Controls.Add(Me.cboClass)
        Me.grpOption1.Controls.Add(Me.lblClass)
        Me.grpOption1.Controls.Add(Me.lblTeacher)
        Me.grpOption1.Controls.Add(Me.Label6)
        Me.grpOption1.Controls.Add(Me.cboSchool)
        Me.grpOption1.Controls.Add(Me.lblSubject)
        Me.grpOption1.Controls.Add(Me.Label1)
        Me.grpOption1.Controls.Add(Me.cboLevel)
        Me.grpOption1.Controls.Add(Me.cboSubjectList)
        Me.grpOption1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOption1.Location = New System.Drawing.Point(8, 64)
        Me.grpOption1.Name = "grpOption1"
        Me.grpOption1.Size = New System.Drawing.Size(992, 88)
        Me.grpOption1.TabIndex = 2
        Me.grpOption1.TabStop = False
        Me.grpOption1.Text = "기본 검색"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "수강그룹:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubjectGroup
        '
        Me.cboSubjectGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectGroup.Items.AddRange(New Object() {"수강그룹선택"})
        Me.cboSubjectGroup.Location = New System.Drawing.Point(16, 50)
        Me.cboSubjectGroup.Name = "cboSubjectGroup"
        Me.cboSubjectGroup.Size = New System.Drawing.Size(128, 20)
        Me.cboSubjectGroup.TabIndex = 1
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboTeacher.Location = New System.Drawing.Point(392, 50)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(136, 20)
        Me.cboTeacher.TabIndex = 5
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Items.AddRange(New Object() {"강의실 선택"})
        Me.cboClass.Location = New System.Drawing.Point(536, 50)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(136, 20)
        Me.cboClass.TabIndex = 7
        '
        'lblClass
        '
        Me.lblClass.Location = New System.Drawing.Point(536, 24)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(72, 23)
        Me.lblClass.TabIndex = 6
        Me.lblClass.Text = "강의실:"
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeacher
        '
        Me.lblTeacher.Location = New System.Drawing.Point(392, 24)
        Me.lblTeacher.Name = "lblTeacher"
        Me.lblTeacher.Size = New System.Drawing.Size(72, 23)
        Me.lblTeacher.TabIndex = 4
        Me.lblTeacher.Text = "선생님:"
        Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(680, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "학교:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSchool
        '
        Me.cboSchool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchool.Items.AddRange(New Object() {"학교 선택"})
        Me.cboSchool.Location = New System.Drawing.Point(680, 48)
        Me.cboSchool.Name = "cboSchool"
        Me.cboSchool.Size = New System.Drawing.Size(136, 20)
        Me.cboSchool.TabIndex = 11
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(152, 24)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.TabIndex = 2
        Me.lblSubject.Text = "수강과목:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(832, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "등급:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.Items.AddRange(New Object() {"등급선택"})
        Me.cboLevel.Location = New System.Drawing.Point(824, 50)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(136, 20)
        Me.cboLevel.TabIndex = 9
        '
        'frmMemberInfo2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1008, 574)
        Me.Controls.Add(Me.grpOption1)
        Me.Controls.Add(Me.tabMember)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(944, 608)
        Me.Name = "frmMemberInfo2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강생 예정관리"
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMember.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.grpOption1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
