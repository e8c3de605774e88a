<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAllControl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents chk As System.Windows.Forms.CheckBox
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ttToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmUnselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmInvertAll As System.Windows.Forms.MenuItem
    Friend WithEvents ucMemberModify As ValreTra.NControlButtons
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
    Friend WithEvents ucMemberRemove As ValreTra.NControlButtons
    Friend WithEvents ucMemberAdd As ValreTra.NControlButtons
    Friend WithEvents ucMemberEnd As ValreTra.NControlButtons
    Friend WithEvents ucPaymentAdd As ValreTra.NControlButtons
    Friend WithEvents ucSubjectAdd As ValreTra.NControlButtons
    Friend WithEvents ucEmailSend As ValreTra.NControlButtons
    Friend WithEvents ucSMS As ValreTra.NControlButtons
    Friend WithEvents ucPhoneCall As ValreTra.NControlButtons
    Friend WithEvents ucDirectMail As ValreTra.NControlButtons
    Friend WithEvents ucExcelOutput As ValreTra.NControlButtons
    Friend WithEvents ucPreview As ValreTra.NControlButtons
    Friend WithEvents ucClose As ValreTra.NControlButtons
    Friend WithEvents ucPrint As ValreTra.NControlButtons
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblMemberDiv As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubjectList As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboSubjectGroup As System.Windows.Forms.ComboBox
    Friend WithEvents cboMemberStatus As System.Windows.Forms.ComboBox
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnPriceInit As System.Windows.Forms.Button
    Friend WithEvents btnPrice1000 As System.Windows.Forms.Button
    Friend WithEvents btnPrice1 As System.Windows.Forms.Button
    Friend WithEvents btnPrice10 As System.Windows.Forms.Button
    Friend WithEvents btnSearch1 As System.Windows.Forms.Button
    Friend WithEvents btnToday As System.Windows.Forms.Button
    Friend WithEvents btnMonth As System.Windows.Forms.Button
    Friend WithEvents btnWeek As System.Windows.Forms.Button
    Friend WithEvents btn As System.Windows.Forms.Button
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents imgSubjectIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgCarIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgCounselIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgBookIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgExampleIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgFinger As System.Windows.Forms.ImageList
    Friend WithEvents imgCreditIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgSmsIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgEmoticon As System.Windows.Forms.ImageList
    Friend WithEvents imgSubjectList As System.Windows.Forms.ImageList
    Friend WithEvents imgCidIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgDelayIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgStatus As System.Windows.Forms.ImageList
    Friend WithEvents imgAttendIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgAttendTextIcon As System.Windows.Forms.ImageList
    Friend WithEvents imgLicenseIcon As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents lblStatus1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnAttendRemove As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAllControl))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chk = New System.Windows.Forms.CheckBox
        Me.dtp = New System.Windows.Forms.DateTimePicker
        Me.lvList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ttToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu
        Me.cmSelectAll = New System.Windows.Forms.MenuItem
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem
        Me.cmInvertAll = New System.Windows.Forms.MenuItem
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
        Me.cboMemberStatus = New System.Windows.Forms.ComboBox
        Me.lblClass = New System.Windows.Forms.Label
        Me.lblTeacher = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.lblMemberDiv = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.cboSubjectList = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboSubjectGroup = New System.Windows.Forms.ComboBox
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.lblStatus1 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus2 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus3 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus4 = New System.Windows.Forms.StatusBarPanel
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnPriceInit = New System.Windows.Forms.Button
        Me.btnPrice1000 = New System.Windows.Forms.Button
        Me.btnPrice1 = New System.Windows.Forms.Button
        Me.btnPrice10 = New System.Windows.Forms.Button
        Me.btnSearch1 = New System.Windows.Forms.Button
        Me.btnToday = New System.Windows.Forms.Button
        Me.btnMonth = New System.Windows.Forms.Button
        Me.btnWeek = New System.Windows.Forms.Button
        Me.btn = New System.Windows.Forms.Button
        Me.imgSubjectIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgCarIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgCounselIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBookIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgExampleIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFinger = New System.Windows.Forms.ImageList(Me.components)
        Me.imgCreditIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgSmsIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgEmoticon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgSubjectList = New System.Windows.Forms.ImageList(Me.components)
        Me.imgCidIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgDelayIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgStatus = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAttendIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgAttendTextIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgLicenseIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.btnAttendRemove = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.lblStatus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 64)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "무슨 정보"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Location = New System.Drawing.Point(120, 25)
        Me.txtName.MaxLength = 10
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(176, 21)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "레이블:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(136, 96)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(232, 96)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "창 닫기"
        '
        'chk
        '
        Me.chk.Location = New System.Drawing.Point(16, 152)
        Me.chk.Name = "chk"
        Me.chk.Size = New System.Drawing.Size(96, 24)
        Me.chk.TabIndex = 7
        Me.chk.Text = "체크박스"
        '
        'dtp
        '
        Me.dtp.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp.Location = New System.Drawing.Point(128, 152)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(128, 21)
        Me.dtp.TabIndex = 6
        '
        'lvList
        '
        Me.lvList.AllowColumnReorder = True
        Me.lvList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvList.CheckBoxes = True
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(40, 192)
        Me.lvList.MultiSelect = False
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(152, 96)
        Me.lvList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvList.TabIndex = 8
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "학생번호"
        Me.ColumnHeader1.Width = 80
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll})
        '
        'cmSelectAll
        '
        Me.cmSelectAll.Index = 0
        Me.cmSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.cmSelectAll.Text = "전체 선택(&A)"
        '
        'cmUnselectAll
        '
        Me.cmUnselectAll.Index = 1
        Me.cmUnselectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        Me.cmUnselectAll.Text = "전체 해제(&U)"
        '
        'cmInvertAll
        '
        Me.cmInvertAll.Index = 2
        Me.cmInvertAll.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.cmInvertAll.Text = "선택 반전(&I)"
        '
        'ucMemberModify
        '
        Me.ucMemberModify.ButtonStyle = CType(1, Short)
        Me.ucMemberModify.ButtonText = "수정"
        Me.ucMemberModify.Location = New System.Drawing.Point(464, 8)
        Me.ucMemberModify.Name = "ucMemberModify"
        Me.ucMemberModify.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberModify.TabIndex = 25
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = CType(1, Short)
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(336, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 33
        '
        'ucMemberRemove
        '
        Me.ucMemberRemove.ButtonStyle = CType(1, Short)
        Me.ucMemberRemove.ButtonText = "삭제"
        Me.ucMemberRemove.Location = New System.Drawing.Point(592, 8)
        Me.ucMemberRemove.Name = "ucMemberRemove"
        Me.ucMemberRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberRemove.TabIndex = 31
        '
        'ucMemberAdd
        '
        Me.ucMemberAdd.ButtonStyle = CType(1, Short)
        Me.ucMemberAdd.ButtonText = "신규등록"
        Me.ucMemberAdd.Location = New System.Drawing.Point(400, 8)
        Me.ucMemberAdd.Name = "ucMemberAdd"
        Me.ucMemberAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberAdd.TabIndex = 19
        '
        'ucMemberEnd
        '
        Me.ucMemberEnd.ButtonStyle = CType(1, Short)
        Me.ucMemberEnd.ButtonText = "퇴원"
        Me.ucMemberEnd.Location = New System.Drawing.Point(528, 8)
        Me.ucMemberEnd.Name = "ucMemberEnd"
        Me.ucMemberEnd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberEnd.TabIndex = 29
        '
        'ucPaymentAdd
        '
        Me.ucPaymentAdd.ButtonStyle = CType(2, Short)
        Me.ucPaymentAdd.ButtonText = "수납"
        Me.ucPaymentAdd.Location = New System.Drawing.Point(720, 8)
        Me.ucPaymentAdd.Name = "ucPaymentAdd"
        Me.ucPaymentAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucPaymentAdd.TabIndex = 26
        '
        'ucSubjectAdd
        '
        Me.ucSubjectAdd.ButtonStyle = CType(2, Short)
        Me.ucSubjectAdd.ButtonText = "수강등록"
        Me.ucSubjectAdd.Location = New System.Drawing.Point(656, 8)
        Me.ucSubjectAdd.Name = "ucSubjectAdd"
        Me.ucSubjectAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucSubjectAdd.TabIndex = 20
        '
        'ucEmailSend
        '
        Me.ucEmailSend.ButtonStyle = CType(3, Short)
        Me.ucEmailSend.ButtonText = "이메일"
        Me.ucEmailSend.Location = New System.Drawing.Point(464, 56)
        Me.ucEmailSend.Name = "ucEmailSend"
        Me.ucEmailSend.Size = New System.Drawing.Size(56, 44)
        Me.ucEmailSend.TabIndex = 24
        '
        'ucSMS
        '
        Me.ucSMS.ButtonStyle = CType(3, Short)
        Me.ucSMS.ButtonText = "SMS"
        Me.ucSMS.Location = New System.Drawing.Point(336, 56)
        Me.ucSMS.Name = "ucSMS"
        Me.ucSMS.Size = New System.Drawing.Size(56, 44)
        Me.ucSMS.TabIndex = 21
        '
        'ucPhoneCall
        '
        Me.ucPhoneCall.ButtonStyle = CType(3, Short)
        Me.ucPhoneCall.ButtonText = "전화걸기"
        Me.ucPhoneCall.Location = New System.Drawing.Point(400, 56)
        Me.ucPhoneCall.Name = "ucPhoneCall"
        Me.ucPhoneCall.Size = New System.Drawing.Size(56, 44)
        Me.ucPhoneCall.TabIndex = 28
        '
        'ucDirectMail
        '
        Me.ucDirectMail.ButtonStyle = CType(3, Short)
        Me.ucDirectMail.ButtonText = "DM발송"
        Me.ucDirectMail.Location = New System.Drawing.Point(528, 56)
        Me.ucDirectMail.Name = "ucDirectMail"
        Me.ucDirectMail.Size = New System.Drawing.Size(56, 44)
        Me.ucDirectMail.TabIndex = 32
        '
        'ucExcelOutput
        '
        Me.ucExcelOutput.ButtonStyle = CType(4, Short)
        Me.ucExcelOutput.ButtonText = "엑셀변환"
        Me.ucExcelOutput.Location = New System.Drawing.Point(592, 56)
        Me.ucExcelOutput.Name = "ucExcelOutput"
        Me.ucExcelOutput.Size = New System.Drawing.Size(56, 44)
        Me.ucExcelOutput.TabIndex = 22
        '
        'ucPreview
        '
        Me.ucPreview.ButtonStyle = CType(4, Short)
        Me.ucPreview.ButtonText = "미리보기"
        Me.ucPreview.Location = New System.Drawing.Point(720, 56)
        Me.ucPreview.Name = "ucPreview"
        Me.ucPreview.Size = New System.Drawing.Size(56, 44)
        Me.ucPreview.TabIndex = 23
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(784, 56)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 27
        '
        'ucPrint
        '
        Me.ucPrint.ButtonStyle = CType(4, Short)
        Me.ucPrint.ButtonText = "프린트"
        Me.ucPrint.Location = New System.Drawing.Point(656, 56)
        Me.ucPrint.Name = "ucPrint"
        Me.ucPrint.Size = New System.Drawing.Size(56, 44)
        Me.ucPrint.TabIndex = 30
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboTeacher.Location = New System.Drawing.Point(344, 184)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(120, 20)
        Me.cboTeacher.TabIndex = 71
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Items.AddRange(New Object() {"강의실 선택"})
        Me.cboClass.Location = New System.Drawing.Point(472, 184)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(120, 20)
        Me.cboClass.TabIndex = 70
        '
        'cboMemberStatus
        '
        Me.cboMemberStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberStatus.DropDownWidth = 144
        Me.cboMemberStatus.Items.AddRange(New Object() {"정상 수강생", "전체 수강생", "미납 수강생", "연기 수강생", "퇴원 수강생", "미등록 수강생"})
        Me.cboMemberStatus.Location = New System.Drawing.Point(344, 128)
        Me.cboMemberStatus.Name = "cboMemberStatus"
        Me.cboMemberStatus.Size = New System.Drawing.Size(128, 20)
        Me.cboMemberStatus.TabIndex = 68
        '
        'lblClass
        '
        Me.lblClass.Location = New System.Drawing.Point(472, 160)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(72, 23)
        Me.lblClass.TabIndex = 76
        Me.lblClass.Text = "강의실:"
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeacher
        '
        Me.lblTeacher.Location = New System.Drawing.Point(344, 160)
        Me.lblTeacher.Name = "lblTeacher"
        Me.lblTeacher.Size = New System.Drawing.Size(72, 23)
        Me.lblTeacher.TabIndex = 75
        Me.lblTeacher.Text = "선생님:"
        Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(616, 104)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(72, 23)
        Me.lblSubject.TabIndex = 74
        Me.lblSubject.Text = "수강과목:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemberDiv
        '
        Me.lblMemberDiv.Location = New System.Drawing.Point(344, 104)
        Me.lblMemberDiv.Name = "lblMemberDiv"
        Me.lblMemberDiv.Size = New System.Drawing.Size(72, 23)
        Me.lblMemberDiv.TabIndex = 72
        Me.lblMemberDiv.Text = "등록상태:"
        Me.lblMemberDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(600, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "등급:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.Items.AddRange(New Object() {"등급선택"})
        Me.cboLevel.Location = New System.Drawing.Point(600, 184)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(120, 20)
        Me.cboLevel.TabIndex = 69
        '
        'cboSubjectList
        '
        Me.cboSubjectList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectList.Location = New System.Drawing.Point(616, 128)
        Me.cboSubjectList.Name = "cboSubjectList"
        Me.cboSubjectList.Size = New System.Drawing.Size(232, 20)
        Me.cboSubjectList.TabIndex = 79
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(480, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "수강그룹:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubjectGroup
        '
        Me.cboSubjectGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectGroup.Items.AddRange(New Object() {"수강그룹선택"})
        Me.cboSubjectGroup.Location = New System.Drawing.Point(480, 128)
        Me.cboSubjectGroup.Name = "cboSubjectGroup"
        Me.cboSubjectGroup.Size = New System.Drawing.Size(128, 20)
        Me.cboSubjectGroup.TabIndex = 78
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 626)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.lblStatus1, Me.lblStatus2, Me.lblStatus3, Me.lblStatus4})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(1018, 22)
        Me.StatusBar.TabIndex = 80
        '
        'lblStatus1
        '
        Me.lblStatus1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.lblStatus1.Width = 452
        '
        'lblStatus2
        '
        Me.lblStatus2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblStatus2.Width = 150
        '
        'lblStatus3
        '
        Me.lblStatus3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblStatus3.Width = 150
        '
        'lblStatus4
        '
        Me.lblStatus4.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.lblStatus4.Width = 250
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Location = New System.Drawing.Point(64, 304)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 82
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrev.Location = New System.Drawing.Point(16, 304)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnPrev.TabIndex = 81
        '
        'btnPriceInit
        '
        Me.btnPriceInit.BackColor = System.Drawing.SystemColors.Control
        Me.btnPriceInit.BackgroundImage = CType(resources.GetObject("btnPriceInit.BackgroundImage"), System.Drawing.Image)
        Me.btnPriceInit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPriceInit.Location = New System.Drawing.Point(160, 336)
        Me.btnPriceInit.Name = "btnPriceInit"
        Me.btnPriceInit.Size = New System.Drawing.Size(40, 24)
        Me.btnPriceInit.TabIndex = 86
        Me.btnPriceInit.TabStop = False
        '
        'btnPrice1000
        '
        Me.btnPrice1000.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrice1000.BackgroundImage = CType(resources.GetObject("btnPrice1000.BackgroundImage"), System.Drawing.Image)
        Me.btnPrice1000.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrice1000.Location = New System.Drawing.Point(112, 336)
        Me.btnPrice1000.Name = "btnPrice1000"
        Me.btnPrice1000.Size = New System.Drawing.Size(40, 24)
        Me.btnPrice1000.TabIndex = 85
        Me.btnPrice1000.TabStop = False
        '
        'btnPrice1
        '
        Me.btnPrice1.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrice1.BackgroundImage = CType(resources.GetObject("btnPrice1.BackgroundImage"), System.Drawing.Image)
        Me.btnPrice1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrice1.Location = New System.Drawing.Point(64, 336)
        Me.btnPrice1.Name = "btnPrice1"
        Me.btnPrice1.Size = New System.Drawing.Size(40, 24)
        Me.btnPrice1.TabIndex = 84
        Me.btnPrice1.TabStop = False
        '
        'btnPrice10
        '
        Me.btnPrice10.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrice10.BackgroundImage = CType(resources.GetObject("btnPrice10.BackgroundImage"), System.Drawing.Image)
        Me.btnPrice10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrice10.Location = New System.Drawing.Point(16, 336)
        Me.btnPrice10.Name = "btnPrice10"
        Me.btnPrice10.Size = New System.Drawing.Size(40, 24)
        Me.btnPrice10.TabIndex = 83
        Me.btnPrice10.TabStop = False
        '
        'btnSearch1
        '
        Me.btnSearch1.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch1.BackgroundImage = CType(resources.GetObject("btnSearch1.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch1.Location = New System.Drawing.Point(208, 336)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Size = New System.Drawing.Size(40, 24)
        Me.btnSearch1.TabIndex = 87
        '
        'btnToday
        '
        Me.btnToday.BackColor = System.Drawing.SystemColors.Control
        Me.btnToday.BackgroundImage = CType(resources.GetObject("btnToday.BackgroundImage"), System.Drawing.Image)
        Me.btnToday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToday.Location = New System.Drawing.Point(112, 304)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(40, 24)
        Me.btnToday.TabIndex = 88
        '
        'btnMonth
        '
        Me.btnMonth.BackColor = System.Drawing.SystemColors.Control
        Me.btnMonth.BackgroundImage = CType(resources.GetObject("btnMonth.BackgroundImage"), System.Drawing.Image)
        Me.btnMonth.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMonth.Location = New System.Drawing.Point(208, 304)
        Me.btnMonth.Name = "btnMonth"
        Me.btnMonth.Size = New System.Drawing.Size(40, 24)
        Me.btnMonth.TabIndex = 90
        '
        'btnWeek
        '
        Me.btnWeek.BackColor = System.Drawing.SystemColors.Control
        Me.btnWeek.BackgroundImage = CType(resources.GetObject("btnWeek.BackgroundImage"), System.Drawing.Image)
        Me.btnWeek.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnWeek.Location = New System.Drawing.Point(160, 304)
        Me.btnWeek.Name = "btnWeek"
        Me.btnWeek.Size = New System.Drawing.Size(40, 24)
        Me.btnWeek.TabIndex = 89
        '
        'btn
        '
        Me.btn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn.Location = New System.Drawing.Point(32, 96)
        Me.btn.Name = "btn"
        Me.btn.Size = New System.Drawing.Size(88, 24)
        Me.btn.TabIndex = 91
        Me.btn.Text = "버튼"
        '
        'imgSubjectIcon
        '
        Me.imgSubjectIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgSubjectIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgSubjectIcon.ImageStream = CType(resources.GetObject("imgSubjectIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgCarIcon
        '
        Me.imgCarIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgCarIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgCarIcon.ImageStream = CType(resources.GetObject("imgCarIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCarIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgCounselIcon
        '
        Me.imgCounselIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgCounselIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgCounselIcon.ImageStream = CType(resources.GetObject("imgCounselIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCounselIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBookIcon
        '
        Me.imgBookIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBookIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgBookIcon.ImageStream = CType(resources.GetObject("imgBookIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBookIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgExampleIcon
        '
        Me.imgExampleIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgExampleIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgExampleIcon.ImageStream = CType(resources.GetObject("imgExampleIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgExampleIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgFinger
        '
        Me.imgFinger.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgFinger.ImageSize = New System.Drawing.Size(44, 17)
        Me.imgFinger.ImageStream = CType(resources.GetObject("imgFinger.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFinger.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgCreditIcon
        '
        Me.imgCreditIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgCreditIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgCreditIcon.ImageStream = CType(resources.GetObject("imgCreditIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCreditIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgSmsIcon
        '
        Me.imgSmsIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgSmsIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgSmsIcon.ImageStream = CType(resources.GetObject("imgSmsIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSmsIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgEmoticon
        '
        Me.imgEmoticon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgEmoticon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgEmoticon.ImageStream = CType(resources.GetObject("imgEmoticon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgEmoticon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgSubjectList
        '
        Me.imgSubjectList.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgSubjectList.ImageSize = New System.Drawing.Size(50, 50)
        Me.imgSubjectList.ImageStream = CType(resources.GetObject("imgSubjectList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectList.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgCidIcon
        '
        Me.imgCidIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgCidIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgCidIcon.ImageStream = CType(resources.GetObject("imgCidIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCidIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgDelayIcon
        '
        Me.imgDelayIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgDelayIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgDelayIcon.ImageStream = CType(resources.GetObject("imgDelayIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDelayIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgStatus
        '
        Me.imgStatus.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgStatus.ImageSize = New System.Drawing.Size(184, 40)
        Me.imgStatus.ImageStream = CType(resources.GetObject("imgStatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStatus.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgAttendIcon
        '
        Me.imgAttendIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgAttendIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgAttendIcon.ImageStream = CType(resources.GetObject("imgAttendIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgAttendTextIcon
        '
        Me.imgAttendTextIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgAttendTextIcon.ImageSize = New System.Drawing.Size(34, 18)
        Me.imgAttendTextIcon.ImageStream = CType(resources.GetObject("imgAttendTextIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendTextIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgLicenseIcon
        '
        Me.imgLicenseIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgLicenseIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgLicenseIcon.ImageStream = CType(resources.GetObject("imgLicenseIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLicenseIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(336, 232)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 128)
        Me.Panel1.TabIndex = 92
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ToolBar1)
        Me.Panel2.Location = New System.Drawing.Point(552, 232)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 128)
        Me.Panel2.TabIndex = 92
        '
        'ToolBar1
        '
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(200, 42)
        Me.ToolBar1.TabIndex = 10
        '
        'btnAttendRemove
        '
        Me.btnAttendRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendRemove.BackgroundImage = CType(resources.GetObject("btnAttendRemove.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendRemove.Location = New System.Drawing.Point(16, 368)
        Me.btnAttendRemove.Name = "btnAttendRemove"
        Me.btnAttendRemove.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendRemove.TabIndex = 93
        '
        'frmAllControl
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(1018, 648)
        Me.Controls.Add(Me.btnAttendRemove)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn)
        Me.Controls.Add(Me.btnMonth)
        Me.Controls.Add(Me.btnWeek)
        Me.Controls.Add(Me.btnToday)
        Me.Controls.Add(Me.btnSearch1)
        Me.Controls.Add(Me.btnPriceInit)
        Me.Controls.Add(Me.btnPrice1000)
        Me.Controls.Add(Me.btnPrice1)
        Me.Controls.Add(Me.btnPrice10)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.cboTeacher)
        Me.Controls.Add(Me.cboClass)
        Me.Controls.Add(Me.cboMemberStatus)
        Me.Controls.Add(Me.lblClass)
        Me.Controls.Add(Me.lblTeacher)
        Me.Controls.Add(Me.lblSubject)
        Me.Controls.Add(Me.lblMemberDiv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboLevel)
        Me.Controls.Add(Me.cboSubjectList)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboSubjectGroup)
        Me.Controls.Add(Me.ucMemberModify)
        Me.Controls.Add(Me.ucRefresh)
        Me.Controls.Add(Me.ucMemberRemove)
        Me.Controls.Add(Me.ucMemberAdd)
        Me.Controls.Add(Me.ucMemberEnd)
        Me.Controls.Add(Me.ucPaymentAdd)
        Me.Controls.Add(Me.ucSubjectAdd)
        Me.Controls.Add(Me.ucEmailSend)
        Me.Controls.Add(Me.ucSMS)
        Me.Controls.Add(Me.ucPhoneCall)
        Me.Controls.Add(Me.ucDirectMail)
        Me.Controls.Add(Me.ucExcelOutput)
        Me.Controls.Add(Me.ucPreview)
        Me.Controls.Add(Me.ucClose)
        Me.Controls.Add(Me.ucPrint)
        Me.Controls.Add(Me.lvList)
        Me.Controls.Add(Me.chk)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAllControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "다이얼로그 상자 모델"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.lblStatus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
