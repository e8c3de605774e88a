<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSearch2
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberSearch2))
        Me.Line = New System.Windows.Forms.Label()
        Me.pnlToolbar = New System.Windows.Forms.Panel()
        Me.ucColumnEdit = New ValreTra.NControlButtons()
        Me.ucMemberModify = New ValreTra.NControlButtons()
        Me.ucRefresh = New ValreTra.NControlButtons()
        Me.ucMemberEnd = New ValreTra.NControlButtons()
        Me.ucPaymentAdd = New ValreTra.NControlButtons()
        Me.ucSubjectAdd = New ValreTra.NControlButtons()
        Me.ucEmailSend = New ValreTra.NControlButtons()
        Me.ucSMS = New ValreTra.NControlButtons()
        Me.ucPhoneCall = New ValreTra.NControlButtons()
        Me.ucDirectMail = New ValreTra.NControlButtons()
        Me.ucExcelOutput = New ValreTra.NControlButtons()
        Me.ucPreview = New ValreTra.NControlButtons()
        Me.ucClose = New ValreTra.NControlButtons()
        Me.ucPrint = New ValreTra.NControlButtons()
        Me.tbExt = New System.Windows.Forms.TabControl()
        Me.tbNomal = New System.Windows.Forms.TabPage()
        Me.cboTeacher = New System.Windows.Forms.ComboBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.lblTeacher = New System.Windows.Forms.Label()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.lblMemberDiv = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboLevel = New System.Windows.Forms.ComboBox()
        Me.cboSubjectList = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboSubjectGroup = New System.Windows.Forms.ComboBox()
        Me.tbExtention = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboSchool = New System.Windows.Forms.ComboBox()
        Me.dtpEnddateTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpRegdateTo = New System.Windows.Forms.DateTimePicker()
        Me.chkRegdate = New System.Windows.Forms.CheckBox()
        Me.dtpRegdateFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnddateFrom = New System.Windows.Forms.DateTimePicker()
        Me.chkEnddate = New System.Windows.Forms.CheckBox()
        Me.lblEnddate = New System.Windows.Forms.Label()
        Me.lblRegdate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboSex = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboSimpleStudent = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboSimpleGrade = New System.Windows.Forms.ComboBox()
        Me.tbIndex = New System.Windows.Forms.TabPage()
        Me.btnEng = New System.Windows.Forms.Button()
        Me.btnHa = New System.Windows.Forms.Button()
        Me.btnPa = New System.Windows.Forms.Button()
        Me.btnTa = New System.Windows.Forms.Button()
        Me.btnKa = New System.Windows.Forms.Button()
        Me.btnCha = New System.Windows.Forms.Button()
        Me.btnJa = New System.Windows.Forms.Button()
        Me.btnAa = New System.Windows.Forms.Button()
        Me.btnSa = New System.Windows.Forms.Button()
        Me.btnBa = New System.Windows.Forms.Button()
        Me.btnMa = New System.Windows.Forms.Button()
        Me.btnLa = New System.Windows.Forms.Button()
        Me.btnDa = New System.Windows.Forms.Button()
        Me.btnNa = New System.Windows.Forms.Button()
        Me.btnGa = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.tbEndSubject = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboEndMemberDiv = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboEndSubject = New System.Windows.Forms.ComboBox()
        Me.chkEndEndDate = New System.Windows.Forms.CheckBox()
        Me.dtpEndRegDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.chkEndRegDate = New System.Windows.Forms.CheckBox()
        Me.dtpEndRegDateTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpEndEndDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtpEndEndDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.StatusBar = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel()
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu()
        Me.cmDetail = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.cmSelectAll = New System.Windows.Forms.MenuItem()
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem()
        Me.cmInvertAll = New System.Windows.Forms.MenuItem()
        Me.DataSet = New System.Data.DataSet()
        Me.DataView = New System.Data.DataView()
        Me.dgridScore = New System.Windows.Forms.DataGrid()
        Me.dtMember = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.pnlToolbar.SuspendLayout()
        Me.tbExt.SuspendLayout()
        Me.tbNomal.SuspendLayout()
        Me.tbExtention.SuspendLayout()
        Me.tbIndex.SuspendLayout()
        Me.tbEndSubject.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgridScore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMember, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(1016, 2)
        Me.Line.TabIndex = 4
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucColumnEdit)
        Me.pnlToolbar.Controls.Add(Me.ucMemberModify)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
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
        Me.pnlToolbar.Size = New System.Drawing.Size(1016, 56)
        Me.pnlToolbar.TabIndex = 3
        '
        'ucColumnEdit
        '
        Me.ucColumnEdit.ButtonStyle = CType(4, Short)
        Me.ucColumnEdit.ButtonText = "항목편집"
        Me.ucColumnEdit.Location = New System.Drawing.Point(776, 8)
        Me.ucColumnEdit.Name = "ucColumnEdit"
        Me.ucColumnEdit.Size = New System.Drawing.Size(56, 44)
        Me.ucColumnEdit.TabIndex = 19
        '
        'ucMemberModify
        '
        Me.ucMemberModify.ButtonStyle = CType(1, Short)
        Me.ucMemberModify.ButtonText = "수정"
        Me.ucMemberModify.Location = New System.Drawing.Point(72, 8)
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
        'ucMemberEnd
        '
        Me.ucMemberEnd.ButtonStyle = CType(1, Short)
        Me.ucMemberEnd.ButtonText = "퇴원"
        Me.ucMemberEnd.Location = New System.Drawing.Point(136, 8)
        Me.ucMemberEnd.Name = "ucMemberEnd"
        Me.ucMemberEnd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberEnd.TabIndex = 16
        '
        'ucPaymentAdd
        '
        Me.ucPaymentAdd.ButtonStyle = CType(2, Short)
        Me.ucPaymentAdd.ButtonText = "수납"
        Me.ucPaymentAdd.Location = New System.Drawing.Point(264, 8)
        Me.ucPaymentAdd.Name = "ucPaymentAdd"
        Me.ucPaymentAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucPaymentAdd.TabIndex = 15
        '
        'ucSubjectAdd
        '
        Me.ucSubjectAdd.ButtonStyle = CType(2, Short)
        Me.ucSubjectAdd.ButtonText = "수강등록"
        Me.ucSubjectAdd.Location = New System.Drawing.Point(200, 8)
        Me.ucSubjectAdd.Name = "ucSubjectAdd"
        Me.ucSubjectAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucSubjectAdd.TabIndex = 14
        '
        'ucEmailSend
        '
        Me.ucEmailSend.ButtonStyle = CType(3, Short)
        Me.ucEmailSend.ButtonText = "이메일"
        Me.ucEmailSend.Location = New System.Drawing.Point(456, 8)
        Me.ucEmailSend.Name = "ucEmailSend"
        Me.ucEmailSend.Size = New System.Drawing.Size(56, 44)
        Me.ucEmailSend.TabIndex = 15
        '
        'ucSMS
        '
        Me.ucSMS.ButtonStyle = CType(3, Short)
        Me.ucSMS.ButtonText = "SMS"
        Me.ucSMS.Location = New System.Drawing.Point(328, 8)
        Me.ucSMS.Name = "ucSMS"
        Me.ucSMS.Size = New System.Drawing.Size(56, 44)
        Me.ucSMS.TabIndex = 14
        '
        'ucPhoneCall
        '
        Me.ucPhoneCall.ButtonStyle = CType(3, Short)
        Me.ucPhoneCall.ButtonText = "전화걸기"
        Me.ucPhoneCall.Location = New System.Drawing.Point(392, 8)
        Me.ucPhoneCall.Name = "ucPhoneCall"
        Me.ucPhoneCall.Size = New System.Drawing.Size(56, 44)
        Me.ucPhoneCall.TabIndex = 16
        '
        'ucDirectMail
        '
        Me.ucDirectMail.ButtonStyle = CType(3, Short)
        Me.ucDirectMail.ButtonText = "DM발송"
        Me.ucDirectMail.Location = New System.Drawing.Point(520, 8)
        Me.ucDirectMail.Name = "ucDirectMail"
        Me.ucDirectMail.Size = New System.Drawing.Size(56, 44)
        Me.ucDirectMail.TabIndex = 17
        '
        'ucExcelOutput
        '
        Me.ucExcelOutput.ButtonStyle = CType(4, Short)
        Me.ucExcelOutput.ButtonText = "엑셀변환"
        Me.ucExcelOutput.Location = New System.Drawing.Point(584, 8)
        Me.ucExcelOutput.Name = "ucExcelOutput"
        Me.ucExcelOutput.Size = New System.Drawing.Size(56, 44)
        Me.ucExcelOutput.TabIndex = 14
        '
        'ucPreview
        '
        Me.ucPreview.ButtonStyle = CType(4, Short)
        Me.ucPreview.ButtonText = "미리보기"
        Me.ucPreview.Location = New System.Drawing.Point(712, 8)
        Me.ucPreview.Name = "ucPreview"
        Me.ucPreview.Size = New System.Drawing.Size(56, 44)
        Me.ucPreview.TabIndex = 15
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(840, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 16
        '
        'ucPrint
        '
        Me.ucPrint.ButtonStyle = CType(4, Short)
        Me.ucPrint.ButtonText = "프린트"
        Me.ucPrint.Location = New System.Drawing.Point(648, 8)
        Me.ucPrint.Name = "ucPrint"
        Me.ucPrint.Size = New System.Drawing.Size(56, 44)
        Me.ucPrint.TabIndex = 17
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
        Me.tbExt.Size = New System.Drawing.Size(1000, 88)
        Me.tbExt.TabIndex = 16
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
        Me.tbNomal.Location = New System.Drawing.Point(4, 21)
        Me.tbNomal.Name = "tbNomal"
        Me.tbNomal.Size = New System.Drawing.Size(992, 63)
        Me.tbNomal.TabIndex = 0
        Me.tbNomal.Text = "기본 검색"
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboTeacher.Location = New System.Drawing.Point(560, 33)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(136, 20)
        Me.cboTeacher.TabIndex = 8
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Items.AddRange(New Object() {"강의실 선택"})
        Me.cboClass.Location = New System.Drawing.Point(704, 33)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(136, 20)
        Me.cboClass.TabIndex = 7
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberDiv.DropDownWidth = 144
        Me.cboMemberDiv.Items.AddRange(New Object() {"정상 수강생", "전체 수강생", "미납 수강생", "연기 수강생", "퇴원 수강생", "미등록 수강생"})
        Me.cboMemberDiv.Location = New System.Drawing.Point(8, 33)
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(144, 20)
        Me.cboMemberDiv.TabIndex = 0
        '
        'lblClass
        '
        Me.lblClass.Location = New System.Drawing.Point(704, 8)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(72, 23)
        Me.lblClass.TabIndex = 55
        Me.lblClass.Text = "강의실:"
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTeacher
        '
        Me.lblTeacher.Location = New System.Drawing.Point(560, 8)
        Me.lblTeacher.Name = "lblTeacher"
        Me.lblTeacher.Size = New System.Drawing.Size(72, 23)
        Me.lblTeacher.TabIndex = 54
        Me.lblTeacher.Text = "선생님:"
        Me.lblTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(312, 8)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(72, 23)
        Me.lblSubject.TabIndex = 53
        Me.lblSubject.Text = "수강과목:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemberDiv
        '
        Me.lblMemberDiv.Location = New System.Drawing.Point(8, 8)
        Me.lblMemberDiv.Name = "lblMemberDiv"
        Me.lblMemberDiv.Size = New System.Drawing.Size(72, 23)
        Me.lblMemberDiv.TabIndex = 52
        Me.lblMemberDiv.Text = "등록상태:"
        Me.lblMemberDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(848, 8)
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
        Me.cboLevel.Location = New System.Drawing.Point(848, 33)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(136, 20)
        Me.cboLevel.TabIndex = 7
        '
        'cboSubjectList
        '
        Me.cboSubjectList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubjectList.Location = New System.Drawing.Point(312, 33)
        Me.cboSubjectList.Name = "cboSubjectList"
        Me.cboSubjectList.Size = New System.Drawing.Size(240, 20)
        Me.cboSubjectList.TabIndex = 67
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(160, 8)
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
        Me.cboSubjectGroup.Location = New System.Drawing.Point(160, 33)
        Me.cboSubjectGroup.Name = "cboSubjectGroup"
        Me.cboSubjectGroup.Size = New System.Drawing.Size(144, 20)
        Me.cboSubjectGroup.TabIndex = 67
        '
        'tbExtention
        '
        Me.tbExtention.BackColor = System.Drawing.Color.White
        Me.tbExtention.Controls.Add(Me.Label6)
        Me.tbExtention.Controls.Add(Me.cboSchool)
        Me.tbExtention.Controls.Add(Me.dtpEnddateTo)
        Me.tbExtention.Controls.Add(Me.dtpRegdateTo)
        Me.tbExtention.Controls.Add(Me.chkRegdate)
        Me.tbExtention.Controls.Add(Me.dtpRegdateFrom)
        Me.tbExtention.Controls.Add(Me.dtpEnddateFrom)
        Me.tbExtention.Controls.Add(Me.chkEnddate)
        Me.tbExtention.Controls.Add(Me.lblEnddate)
        Me.tbExtention.Controls.Add(Me.lblRegdate)
        Me.tbExtention.Controls.Add(Me.Label3)
        Me.tbExtention.Controls.Add(Me.cboSex)
        Me.tbExtention.Controls.Add(Me.Label2)
        Me.tbExtention.Controls.Add(Me.cboSimpleStudent)
        Me.tbExtention.Controls.Add(Me.Label4)
        Me.tbExtention.Controls.Add(Me.cboSimpleGrade)
        Me.tbExtention.Location = New System.Drawing.Point(4, 21)
        Me.tbExtention.Name = "tbExtention"
        Me.tbExtention.Size = New System.Drawing.Size(992, 63)
        Me.tbExtention.TabIndex = 1
        Me.tbExtention.Text = "확장 검색"
        Me.tbExtention.Visible = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(160, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "학교:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSchool
        '
        Me.cboSchool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSchool.Items.AddRange(New Object() {"학교 선택"})
        Me.cboSchool.Location = New System.Drawing.Point(160, 33)
        Me.cboSchool.Name = "cboSchool"
        Me.cboSchool.Size = New System.Drawing.Size(136, 20)
        Me.cboSchool.TabIndex = 58
        '
        'dtpEnddateTo
        '
        Me.dtpEnddateTo.Enabled = False
        Me.dtpEnddateTo.Location = New System.Drawing.Point(864, 33)
        Me.dtpEnddateTo.Name = "dtpEnddateTo"
        Me.dtpEnddateTo.Size = New System.Drawing.Size(120, 21)
        Me.dtpEnddateTo.TabIndex = 3
        '
        'dtpRegdateTo
        '
        Me.dtpRegdateTo.Enabled = False
        Me.dtpRegdateTo.Location = New System.Drawing.Point(600, 33)
        Me.dtpRegdateTo.Name = "dtpRegdateTo"
        Me.dtpRegdateTo.Size = New System.Drawing.Size(120, 21)
        Me.dtpRegdateTo.TabIndex = 3
        '
        'chkRegdate
        '
        Me.chkRegdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRegdate.Location = New System.Drawing.Point(464, 8)
        Me.chkRegdate.Name = "chkRegdate"
        Me.chkRegdate.TabIndex = 0
        Me.chkRegdate.Text = "등록일자:"
        '
        'dtpRegdateFrom
        '
        Me.dtpRegdateFrom.Enabled = False
        Me.dtpRegdateFrom.Location = New System.Drawing.Point(464, 33)
        Me.dtpRegdateFrom.Name = "dtpRegdateFrom"
        Me.dtpRegdateFrom.Size = New System.Drawing.Size(120, 21)
        Me.dtpRegdateFrom.TabIndex = 1
        '
        'dtpEnddateFrom
        '
        Me.dtpEnddateFrom.Enabled = False
        Me.dtpEnddateFrom.Location = New System.Drawing.Point(728, 33)
        Me.dtpEnddateFrom.Name = "dtpEnddateFrom"
        Me.dtpEnddateFrom.Size = New System.Drawing.Size(120, 21)
        Me.dtpEnddateFrom.TabIndex = 3
        '
        'chkEnddate
        '
        Me.chkEnddate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEnddate.Location = New System.Drawing.Point(728, 8)
        Me.chkEnddate.Name = "chkEnddate"
        Me.chkEnddate.TabIndex = 2
        Me.chkEnddate.Text = "퇴원일자:"
        '
        'lblEnddate
        '
        Me.lblEnddate.Location = New System.Drawing.Point(848, 32)
        Me.lblEnddate.Name = "lblEnddate"
        Me.lblEnddate.Size = New System.Drawing.Size(32, 23)
        Me.lblEnddate.TabIndex = 57
        Me.lblEnddate.Text = "~"
        Me.lblEnddate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRegdate
        '
        Me.lblRegdate.Location = New System.Drawing.Point(584, 32)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(32, 23)
        Me.lblRegdate.TabIndex = 56
        Me.lblRegdate.Text = "~"
        Me.lblRegdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(384, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "성별:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSex
        '
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.Items.AddRange(New Object() {"성별선택", "남자", "여자"})
        Me.cboSex.Location = New System.Drawing.Point(384, 33)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(72, 20)
        Me.cboSex.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "학생구분:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSimpleStudent
        '
        Me.cboSimpleStudent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSimpleStudent.Items.AddRange(New Object() {"학생구분선택", "유치원생", "초등학생", "중학생", "고등학생", "대학(원)생", "일반인", "주부", "기타"})
        Me.cboSimpleStudent.Location = New System.Drawing.Point(8, 33)
        Me.cboSimpleStudent.Name = "cboSimpleStudent"
        Me.cboSimpleStudent.Size = New System.Drawing.Size(144, 20)
        Me.cboSimpleStudent.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(304, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "학년:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSimpleGrade
        '
        Me.cboSimpleGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSimpleGrade.Items.AddRange(New Object() {"학년선택", "1학년", "2학년", "3학년", "4학년", "5학년", "6학년"})
        Me.cboSimpleGrade.Location = New System.Drawing.Point(304, 33)
        Me.cboSimpleGrade.Name = "cboSimpleGrade"
        Me.cboSimpleGrade.Size = New System.Drawing.Size(72, 20)
        Me.cboSimpleGrade.TabIndex = 7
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
        Me.tbIndex.Location = New System.Drawing.Point(4, 21)
        Me.tbIndex.Name = "tbIndex"
        Me.tbIndex.Size = New System.Drawing.Size(992, 63)
        Me.tbIndex.TabIndex = 2
        Me.tbIndex.Text = "인덱스 검색"
        Me.tbIndex.Visible = False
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
        Me.tbEndSubject.Location = New System.Drawing.Point(4, 21)
        Me.tbEndSubject.Name = "tbEndSubject"
        Me.tbEndSubject.Size = New System.Drawing.Size(992, 63)
        Me.tbEndSubject.TabIndex = 3
        Me.tbEndSubject.Text = "종강검색"
        Me.tbEndSubject.Visible = False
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
        Me.cboEndMemberDiv.Location = New System.Drawing.Point(8, 32)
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
        Me.cboEndSubject.Location = New System.Drawing.Point(160, 32)
        Me.cboEndSubject.Name = "cboEndSubject"
        Me.cboEndSubject.Size = New System.Drawing.Size(240, 20)
        Me.cboEndSubject.TabIndex = 67
        '
        'chkEndEndDate
        '
        Me.chkEndEndDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndEndDate.Location = New System.Drawing.Point(672, 8)
        Me.chkEndEndDate.Name = "chkEndEndDate"
        Me.chkEndEndDate.TabIndex = 2
        Me.chkEndEndDate.Text = "퇴원일자:"
        '
        'dtpEndRegDateFrom
        '
        Me.dtpEndRegDateFrom.Enabled = False
        Me.dtpEndRegDateFrom.Location = New System.Drawing.Point(408, 32)
        Me.dtpEndRegDateFrom.Name = "dtpEndRegDateFrom"
        Me.dtpEndRegDateFrom.Size = New System.Drawing.Size(120, 21)
        Me.dtpEndRegDateFrom.TabIndex = 1
        '
        'chkEndRegDate
        '
        Me.chkEndRegDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndRegDate.Location = New System.Drawing.Point(408, 8)
        Me.chkEndRegDate.Name = "chkEndRegDate"
        Me.chkEndRegDate.TabIndex = 0
        Me.chkEndRegDate.Text = "등록일자:"
        '
        'dtpEndRegDateTo
        '
        Me.dtpEndRegDateTo.Enabled = False
        Me.dtpEndRegDateTo.Location = New System.Drawing.Point(544, 32)
        Me.dtpEndRegDateTo.Name = "dtpEndRegDateTo"
        Me.dtpEndRegDateTo.Size = New System.Drawing.Size(120, 21)
        Me.dtpEndRegDateTo.TabIndex = 3
        '
        'dtpEndEndDateFrom
        '
        Me.dtpEndEndDateFrom.Enabled = False
        Me.dtpEndEndDateFrom.Location = New System.Drawing.Point(672, 32)
        Me.dtpEndEndDateFrom.Name = "dtpEndEndDateFrom"
        Me.dtpEndEndDateFrom.Size = New System.Drawing.Size(120, 21)
        Me.dtpEndEndDateFrom.TabIndex = 3
        '
        'dtpEndEndDateTo
        '
        Me.dtpEndEndDateTo.Enabled = False
        Me.dtpEndEndDateTo.Location = New System.Drawing.Point(808, 32)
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
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 576)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(1016, 22)
        Me.StatusBar.TabIndex = 14
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Width = 450
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Width = 150
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.Width = 150
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.StatusBarPanel4.Width = 250
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmDetail, Me.MenuItem14, Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll})
        '
        'cmDetail
        '
        Me.cmDetail.Index = 0
        Me.cmDetail.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.cmDetail.Text = "상세 정보(&D)..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "-"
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
        'DataSet
        '
        Me.DataSet.DataSetName = "NewDataSet"
        Me.DataSet.Locale = New System.Globalization.CultureInfo("ko-KR")
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.dtMember})
        '
        'DataView
        '
        Me.DataView.AllowNew = False
        Me.DataView.Table = Me.dtMember
        '
        'dgridScore
        '
        Me.dgridScore.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.dgridScore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgridScore.BackColor = System.Drawing.Color.White
        Me.dgridScore.BackgroundColor = System.Drawing.Color.White
        Me.dgridScore.CaptionVisible = False
        Me.dgridScore.DataMember = ""
        Me.dgridScore.DataSource = Me.DataView
        Me.dgridScore.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dgridScore.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgridScore.Location = New System.Drawing.Point(8, 160)
        Me.dgridScore.Name = "dgridScore"
        Me.dgridScore.Size = New System.Drawing.Size(1000, 408)
        Me.dgridScore.TabIndex = 17
        '
        'dtMember
        '
        Me.dtMember.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22})
        Me.dtMember.TableName = "dtMember"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "Code"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "EduCard"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "Name"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "Nickname"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "Level"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "Status"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "Jumin"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "Sex"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "Birth"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "Lunar"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "Tel"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "Mobile1"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "Mobile2"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "Email"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "Zip"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "Address1"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "Address2"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "Student"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "SchoolName"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "SchoolGrade"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "Job"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "RegDate"
        Me.DataColumn22.DataType = GetType(System.DateTime)
        '
        'frmMemberSearch2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1016, 598)
        Me.Controls.Add(Me.dgridScore)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.tbExt)
        Me.Controls.Add(Me.StatusBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMemberSearch2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강생 대장2"
        Me.pnlToolbar.ResumeLayout(False)
        Me.tbExt.ResumeLayout(False)
        Me.tbNomal.ResumeLayout(False)
        Me.tbExtention.ResumeLayout(False)
        Me.tbIndex.ResumeLayout(False)
        Me.tbEndSubject.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgridScore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMember, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents ucMemberModify As ValreTra.NControlButtons
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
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
    Friend WithEvents tbExt As System.Windows.Forms.TabControl
    Friend WithEvents tbNomal As System.Windows.Forms.TabPage
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblMemberDiv As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubjectList As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboSubjectGroup As System.Windows.Forms.ComboBox
    Friend WithEvents tbExtention As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboSchool As System.Windows.Forms.ComboBox
    Friend WithEvents dtpEnddateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpRegdateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkRegdate As System.Windows.Forms.CheckBox
    Friend WithEvents dtpRegdateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnddateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkEnddate As System.Windows.Forms.CheckBox
    Friend WithEvents lblEnddate As System.Windows.Forms.Label
    Friend WithEvents lblRegdate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboSimpleStudent As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSimpleGrade As System.Windows.Forms.ComboBox
    Friend WithEvents tbIndex As System.Windows.Forms.TabPage
    Friend WithEvents btnEng As System.Windows.Forms.Button
    Friend WithEvents btnHa As System.Windows.Forms.Button
    Friend WithEvents btnPa As System.Windows.Forms.Button
    Friend WithEvents btnTa As System.Windows.Forms.Button
    Friend WithEvents btnKa As System.Windows.Forms.Button
    Friend WithEvents btnCha As System.Windows.Forms.Button
    Friend WithEvents btnJa As System.Windows.Forms.Button
    Friend WithEvents btnAa As System.Windows.Forms.Button
    Friend WithEvents btnSa As System.Windows.Forms.Button
    Friend WithEvents btnBa As System.Windows.Forms.Button
    Friend WithEvents btnMa As System.Windows.Forms.Button
    Friend WithEvents btnLa As System.Windows.Forms.Button
    Friend WithEvents btnDa As System.Windows.Forms.Button
    Friend WithEvents btnNa As System.Windows.Forms.Button
    Friend WithEvents btnGa As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents tbEndSubject As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboEndMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboEndSubject As System.Windows.Forms.ComboBox
    Friend WithEvents chkEndEndDate As System.Windows.Forms.CheckBox
    Friend WithEvents dtpEndRegDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkEndRegDate As System.Windows.Forms.CheckBox
    Friend WithEvents dtpEndRegDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEndEndDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEndEndDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmDetail As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmUnselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmInvertAll As System.Windows.Forms.MenuItem
    Friend WithEvents ucColumnEdit As ValreTra.NControlButtons
    Friend WithEvents DataSet As System.Data.DataSet
    Friend WithEvents DataView As System.Data.DataView
    Friend WithEvents dgridScore As System.Windows.Forms.DataGrid
    Friend WithEvents dtMember As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
End Class
