<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm0AllControl
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm0AllControl))
        Me.lblStatus2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.lblStatus3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatus1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnExcel = New ValreTra.NControlButtons
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnPrint = New ValreTra.NControlButtons
        Me.lblStatus4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.pn = New System.Windows.Forms.Panel
        Me.tcTabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.nud = New System.Windows.Forms.NumericUpDown
        Me.btnRefresh = New ValreTra.NControlButtons
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblStatus5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.rdo1 = New System.Windows.Forms.RadioButton
        Me.rdo2 = New System.Windows.Forms.RadioButton
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.VistaPanel4 = New VistaControls.VistaPanel
        Me.VistaPanel3 = New VistaControls.VistaPanel
        Me.VistaPanel2 = New VistaControls.VistaPanel
        Me.btnCancel = New VistaControls.VistaButton
        Me.cbo = New System.Windows.Forms.ComboBox
        Me.btnOK = New VistaControls.VistaButton
        Me.lv = New VistaControls.VistaList
        Me.ncStart = New ValreTra.NControlStarValue
        Me.txtPhone = New ValreTra.NControlPhoneValue
        Me.timerSecond = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMoney = New VistaControls.VistaBox
        Me.txtRight = New VistaControls.VistaBox
        Me.txtCenter = New VistaControls.VistaBox
        Me.txtMemo = New VistaControls.VistaBox
        Me.txtLeft = New VistaControls.VistaBox
        Me.dtpDate1 = New ValreTra.NControlDateTermPicker
        Me.btnClose = New ValreTra.NControlButtons
        Me.btn4 = New ValreTra.NControlButtons
        Me.btn3 = New ValreTra.NControlButtons
        Me.btn2 = New ValreTra.NControlButtons
        Me.btn1 = New ValreTra.NControlButtons
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnItemAdd = New VistaControls.VistaButton
        Me.btnItemModify = New VistaControls.VistaButton
        Me.btnItemDel = New VistaControls.VistaButton
        Me.VistaPanel5 = New VistaControls.VistaPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.VistaPanel6 = New VistaControls.VistaPanel
        Me.btnAddress = New VistaControls.VistaButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAddress1 = New VistaControls.VistaBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtZip = New VistaControls.VistaBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtAddress2 = New VistaControls.VistaBox
        Me.VistaPanel7 = New VistaControls.VistaPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.VistaBox1 = New VistaControls.VistaBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.VistaBox3 = New VistaControls.VistaBox
        Me.NcontrolEmailValue1 = New NcontrolEmailValue
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.btnOrderUp = New VistaControls.VistaButton
        Me.btnOrderDown = New VistaControls.VistaButton
        Me.txtJumin = New ValreTra.NControlJumin
        Me.txtBirthday = New ValreTra.NControlBirthday
        Me.lblPasswordLevel = New ValreTra.NControlPasswordLevel
        Me.dtpDate2 = New ValreTra.NControlDateTermPicker
        Me.txtPwd = New VistaControls.VistaBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFile = New VistaControls.VistaBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtSmsLength = New System.Windows.Forms.Label
        Me.txtMessage = New VistaControls.VistaBox
        Me.btnFileSearch = New ValreTra.NControlMiniButton
        Me.UcEmoticon1 = New ValreTra.ucEmoticon
        Me.btnPhoto = New ValreTra.NControlMiniButton
        Me.btnOpen = New ValreTra.NControlMiniButton
        Me.btn1Man = New ValreTra.NControlMiniButton
        Me.btnModity = New ValreTra.NControlMiniButton
        Me.btnAll = New ValreTra.NControlMiniButton
        Me.btn10Man = New ValreTra.NControlMiniButton
        Me.btnMiniClose = New ValreTra.NControlMiniButton
        Me.btn1Chun = New ValreTra.NControlMiniButton
        Me.btnAdd = New ValreTra.NControlMiniButton
        Me.btnMap = New ValreTra.NControlMiniButton
        Me.btnMiniOK = New ValreTra.NControlMiniButton
        Me.btnDelete = New ValreTra.NControlMiniButton
        Me.btnOneMonth = New ValreTra.NControlMiniButton
        Me.btnChange = New ValreTra.NControlMiniButton
        Me.btnOneWeek = New ValreTra.NControlMiniButton
        Me.btnToday = New ValreTra.NControlMiniButton
        Me.btnDiscount = New ValreTra.NControlMiniButton
        Me.btnNext = New ValreTra.NControlMiniButton
        Me.btnTremMonth = New ValreTra.NControlMiniButton
        Me.btnPre = New ValreTra.NControlMiniButton
        Me.btnTerm = New ValreTra.NControlMiniButton
        Me.btnSearch = New ValreTra.NControlMiniButton
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.btnFont = New VistaControls.VistaButton
        Me.btnColor = New VistaControls.VistaButton
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.NcontrolColorSelecter1 = New NcontrolColorSelecter
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemTop = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnMnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.btnMnuSelectUnAll = New System.Windows.Forms.ToolStripMenuItem
        Me.btnMnuSelectReverse = New System.Windows.Forms.ToolStripMenuItem
        Me.picNoCam = New System.Windows.Forms.PictureBox
        Me.picNoCam1 = New System.Windows.Forms.PictureBox
        Me.NControlMiniButton1 = New ValreTra.NControlMiniButton
        Me.tcTabControl.SuspendLayout()
        CType(Me.nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.VistaPanel5.SuspendLayout()
        Me.VistaPanel6.SuspendLayout()
        Me.VistaPanel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.picNoCam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNoCam1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStatus2
        '
        Me.lblStatus2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus2.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(54, 19)
        Me.lblStatus2.Text = "레이블2"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "컬럼1"
        Me.ColumnHeader2.Width = 100
        '
        'lblStatus3
        '
        Me.lblStatus3.AutoSize = False
        Me.lblStatus3.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus3.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(200, 19)
        Me.lblStatus3.Text = "레이블3"
        '
        'lblStatus1
        '
        Me.lblStatus1.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus1.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(54, 19)
        Me.lblStatus1.Text = "레이블1"
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExcel
        '
        Me.btnExcel.ButtonStyle = 4
        Me.btnExcel.ButtonText = "엑셀출력"
        Me.btnExcel.Location = New System.Drawing.Point(208, 8)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(56, 32)
        Me.btnExcel.TabIndex = 65
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "tag_blue.gif")
        Me.imgList.Images.SetKeyName(1, "tag_red.gif")
        Me.imgList.Images.SetKeyName(2, "tag_violet.gif")
        Me.imgList.Images.SetKeyName(3, "i_1.gif")
        Me.imgList.Images.SetKeyName(4, "sh1.gif")
        Me.imgList.Images.SetKeyName(5, "sh2.gif")
        Me.imgList.Images.SetKeyName(6, "sh3.gif")
        Me.imgList.Images.SetKeyName(7, "subject1.gif")
        Me.imgList.Images.SetKeyName(8, "subject2.gif")
        Me.imgList.Images.SetKeyName(9, "subject3.gif")
        Me.imgList.Images.SetKeyName(10, "attend1.gif")
        Me.imgList.Images.SetKeyName(11, "attend2.gif")
        Me.imgList.Images.SetKeyName(12, "book1.gif")
        Me.imgList.Images.SetKeyName(13, "book3.gif")
        Me.imgList.Images.SetKeyName(14, "cash1.gif")
        Me.imgList.Images.SetKeyName(15, "cash2.gif")
        '
        'btnPrint
        '
        Me.btnPrint.ButtonStyle = 4
        Me.btnPrint.ButtonText = "출력"
        Me.btnPrint.Location = New System.Drawing.Point(144, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(56, 32)
        Me.btnPrint.TabIndex = 64
        '
        'lblStatus4
        '
        Me.lblStatus4.AutoSize = False
        Me.lblStatus4.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus4.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus4.Name = "lblStatus4"
        Me.lblStatus4.Size = New System.Drawing.Size(100, 19)
        Me.lblStatus4.Text = "레이블4"
        '
        'pn
        '
        Me.pn.BackColor = System.Drawing.Color.Transparent
        Me.pn.Location = New System.Drawing.Point(16, 392)
        Me.pn.Name = "pn"
        Me.pn.Size = New System.Drawing.Size(144, 80)
        Me.pn.TabIndex = 0
        '
        'tcTabControl
        '
        Me.tcTabControl.Controls.Add(Me.TabPage1)
        Me.tcTabControl.Controls.Add(Me.TabPage2)
        Me.tcTabControl.Location = New System.Drawing.Point(624, 248)
        Me.tcTabControl.Name = "tcTabControl"
        Me.tcTabControl.SelectedIndex = 0
        Me.tcTabControl.Size = New System.Drawing.Size(144, 104)
        Me.tcTabControl.TabIndex = 62
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(136, 78)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(136, 78)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'nud
        '
        Me.nud.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.nud.Location = New System.Drawing.Point(464, 216)
        Me.nud.Name = "nud"
        Me.nud.Size = New System.Drawing.Size(120, 23)
        Me.nud.TabIndex = 60
        '
        'btnRefresh
        '
        Me.btnRefresh.ButtonStyle = 1
        Me.btnRefresh.ButtonText = "새로고침"
        Me.btnRefresh.Location = New System.Drawing.Point(16, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(56, 32)
        Me.btnRefresh.TabIndex = 61
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "컬럼0"
        Me.ColumnHeader1.Width = 100
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus1, Me.lblStatus2, Me.lblStatus3, Me.lblStatus4, Me.lblStatus5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 736)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1013, 24)
        Me.StatusStrip1.TabIndex = 59
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus5
        '
        Me.lblStatus5.AutoSize = False
        Me.lblStatus5.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus5.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.lblStatus5.Name = "lblStatus5"
        Me.lblStatus5.Size = New System.Drawing.Size(596, 17)
        Me.lblStatus5.Spring = True
        Me.lblStatus5.Text = "레이블5:긴 설명"
        Me.lblStatus5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk1
        '
        Me.chk1.BackColor = System.Drawing.Color.Transparent
        Me.chk1.Checked = True
        Me.chk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1.Location = New System.Drawing.Point(256, 216)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(104, 24)
        Me.chk1.TabIndex = 46
        Me.chk1.Text = "CheckBox1"
        Me.chk1.UseVisualStyleBackColor = False
        '
        'rdo1
        '
        Me.rdo1.BackColor = System.Drawing.Color.Transparent
        Me.rdo1.Checked = True
        Me.rdo1.Location = New System.Drawing.Point(360, 216)
        Me.rdo1.Name = "rdo1"
        Me.rdo1.Size = New System.Drawing.Size(104, 24)
        Me.rdo1.TabIndex = 48
        Me.rdo1.TabStop = True
        Me.rdo1.Text = "RadioButton1"
        Me.rdo1.UseVisualStyleBackColor = False
        '
        'rdo2
        '
        Me.rdo2.BackColor = System.Drawing.Color.Transparent
        Me.rdo2.Location = New System.Drawing.Point(360, 248)
        Me.rdo2.Name = "rdo2"
        Me.rdo2.Size = New System.Drawing.Size(104, 24)
        Me.rdo2.TabIndex = 47
        Me.rdo2.Text = "RadioButton1"
        Me.rdo2.UseVisualStyleBackColor = False
        '
        'chk2
        '
        Me.chk2.BackColor = System.Drawing.Color.Transparent
        Me.chk2.Location = New System.Drawing.Point(256, 248)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(104, 24)
        Me.chk2.TabIndex = 44
        Me.chk2.Text = "CheckBox1"
        Me.chk2.UseVisualStyleBackColor = False
        '
        'VistaPanel4
        '
        Me.VistaPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel4.Location = New System.Drawing.Point(472, 288)
        Me.VistaPanel4.Name = "VistaPanel4"
        Me.VistaPanel4.Size = New System.Drawing.Size(144, 96)
        Me.VistaPanel4.Style3D = False
        Me.VistaPanel4.StyleNo = False
        Me.VistaPanel4.StyleNoOutLine = True
        Me.VistaPanel4.StyleToolBar = True
        Me.VistaPanel4.TabIndex = 0
        '
        'VistaPanel3
        '
        Me.VistaPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel3.Location = New System.Drawing.Point(320, 288)
        Me.VistaPanel3.Name = "VistaPanel3"
        Me.VistaPanel3.Size = New System.Drawing.Size(144, 96)
        Me.VistaPanel3.Style3D = False
        Me.VistaPanel3.StyleNo = False
        Me.VistaPanel3.StyleNoOutLine = True
        Me.VistaPanel3.StyleToolBar = False
        Me.VistaPanel3.TabIndex = 0
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel2.Location = New System.Drawing.Point(168, 288)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(144, 96)
        Me.VistaPanel2.Style3D = False
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnCancel.Location = New System.Drawing.Point(112, 248)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetImageXGap = 0
        Me.btnCancel.SetImageYGap = 0
        Me.btnCancel.SetXGap = 0
        Me.btnCancel.SetYGap = 0
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "창 닫기"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cbo
        '
        Me.cbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbo.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cbo.FormattingEnabled = True
        Me.cbo.Location = New System.Drawing.Point(464, 248)
        Me.cbo.Name = "cbo"
        Me.cbo.Size = New System.Drawing.Size(120, 21)
        Me.cbo.TabIndex = 55
        '
        'btnOK
        '
        Me.btnOK.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnOK.Location = New System.Drawing.Point(16, 248)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.SetImageXGap = 0
        Me.btnOK.SetImageYGap = 0
        Me.btnOK.SetXGap = 0
        Me.btnOK.SetYGap = 0
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 54
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lv
        '
        Me.lv.AllowColumnReorder = True
        Me.lv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv.AutoSizeColumn = False
        Me.lv.AutoSort = True
        Me.lv.AutoSortEndUpdate = True
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lv.fnSetColumnSizeSaveTF = True
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(16, 48)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(216, 56)
        Me.lv.SmallImageList = Me.imgList
        Me.lv.TabIndex = 56
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.vcCurrentIndex = -1
        Me.lv.vcCurrentListItemKey = ""
        Me.lv.vcSelectedIndex = -1
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ncStart
        '
        Me.ncStart.Location = New System.Drawing.Point(16, 216)
        Me.ncStart.Name = "ncStart"
        Me.ncStart.Size = New System.Drawing.Size(152, 24)
        Me.ncStart.TabIndex = 58
        Me.ncStart.Tag = ""
        Me.ncStart.Value = 3
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnNumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtPhone.fnReadOnly = False
        Me.txtPhone.fnSetEnterToTabTF = False
        Me.txtPhone.fnSetLocalCodeDirectTF = False
        Me.txtPhone.fnSetNumber = "010--"
        Me.txtPhone.Location = New System.Drawing.Point(104, 152)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.NumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtPhone.SetNumber = "010--"
        Me.txtPhone.Size = New System.Drawing.Size(232, 23)
        Me.txtPhone.TabIndex = 57
        '
        'timerSecond
        '
        Me.timerSecond.Interval = 1000
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(576, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "메모:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMoney
        '
        Me.txtMoney.fnSetEnterToTabTF = False
        Me.txtMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMoney.InputAutoComma = True
        Me.txtMoney.InputDecimalPoint = False
        Me.txtMoney.InputMinus = False
        Me.txtMoney.InputNumber = True
        Me.txtMoney.InputPlus = False
        Me.txtMoney.InputRequire = False
        Me.txtMoney.Location = New System.Drawing.Point(680, 16)
        Me.txtMoney.MaxLength = 10
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.SetBackColorChange = True
        Me.txtMoney.Size = New System.Drawing.Size(96, 21)
        Me.txtMoney.TabIndex = 22
        Me.txtMoney.Text = "1,000,000"
        Me.txtMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMoney.TextDefault = ""
        '
        'txtRight
        '
        Me.txtRight.fnSetEnterToTabTF = False
        Me.txtRight.InputAutoComma = False
        Me.txtRight.InputDecimalPoint = False
        Me.txtRight.InputMinus = False
        Me.txtRight.InputNumber = False
        Me.txtRight.InputPlus = False
        Me.txtRight.InputRequire = False
        Me.txtRight.Location = New System.Drawing.Point(784, 32)
        Me.txtRight.MaxLength = 100
        Me.txtRight.Name = "txtRight"
        Me.txtRight.SetBackColorChange = True
        Me.txtRight.Size = New System.Drawing.Size(96, 21)
        Me.txtRight.TabIndex = 13
        Me.txtRight.Text = "문자열"
        Me.txtRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRight.TextDefault = ""
        '
        'txtCenter
        '
        Me.txtCenter.fnSetEnterToTabTF = False
        Me.txtCenter.InputAutoComma = False
        Me.txtCenter.InputDecimalPoint = False
        Me.txtCenter.InputMinus = False
        Me.txtCenter.InputNumber = False
        Me.txtCenter.InputPlus = False
        Me.txtCenter.InputRequire = False
        Me.txtCenter.Location = New System.Drawing.Point(784, 88)
        Me.txtCenter.MaxLength = 100
        Me.txtCenter.Name = "txtCenter"
        Me.txtCenter.SetBackColorChange = True
        Me.txtCenter.Size = New System.Drawing.Size(96, 21)
        Me.txtCenter.TabIndex = 12
        Me.txtCenter.Text = "문자열"
        Me.txtCenter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCenter.TextDefault = ""
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.fnSetEnterToTabTF = False
        Me.txtMemo.InputAutoComma = False
        Me.txtMemo.InputDecimalPoint = False
        Me.txtMemo.InputMinus = False
        Me.txtMemo.InputNumber = False
        Me.txtMemo.InputPlus = False
        Me.txtMemo.InputRequire = False
        Me.txtMemo.Location = New System.Drawing.Point(688, 128)
        Me.txtMemo.MaxLength = 100
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.SetBackColorChange = True
        Me.txtMemo.Size = New System.Drawing.Size(288, 48)
        Me.txtMemo.TabIndex = 11
        Me.txtMemo.TextDefault = ""
        '
        'txtLeft
        '
        Me.txtLeft.fnSetEnterToTabTF = False
        Me.txtLeft.InputAutoComma = False
        Me.txtLeft.InputDecimalPoint = False
        Me.txtLeft.InputMinus = False
        Me.txtLeft.InputNumber = False
        Me.txtLeft.InputPlus = False
        Me.txtLeft.InputRequire = False
        Me.txtLeft.Location = New System.Drawing.Point(784, 8)
        Me.txtLeft.MaxLength = 100
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.SetBackColorChange = True
        Me.txtLeft.Size = New System.Drawing.Size(96, 21)
        Me.txtLeft.TabIndex = 14
        Me.txtLeft.Text = "문자열"
        Me.txtLeft.TextDefault = ""
        '
        'dtpDate1
        '
        Me.dtpDate1.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate1.fnSetCustomFormat = "yyyy년 MM월"
        Me.dtpDate1.fnSetCustomFormatUseTF = False
        Me.dtpDate1.fnSetEnterToTabTF = False
        Me.dtpDate1.Location = New System.Drawing.Point(16, 56)
        Me.dtpDate1.Name = "dtpDate1"
        Me.dtpDate1.SetCalendarEnentEnabled = False
        Me.dtpDate1.SetMaxTerm = 60
        Me.dtpDate1.SetPreNextTerm = ValreTra.NControlDateTermPicker.PreNextTermDiv.TermOneMonth
        Me.dtpDate1.SetViewDefaultTerm = True
        Me.dtpDate1.SetViewTermEnabled = True
        Me.dtpDate1.Size = New System.Drawing.Size(252, 21)
        Me.dtpDate1.TabIndex = 25
        '
        'btnClose
        '
        Me.btnClose.ButtonStyle = 4
        Me.btnClose.ButtonText = "닫기"
        Me.btnClose.Location = New System.Drawing.Point(80, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(56, 32)
        Me.btnClose.TabIndex = 28
        '
        'btn4
        '
        Me.btn4.ButtonStyle = 4
        Me.btn4.ButtonText = "Button1"
        Me.btn4.Location = New System.Drawing.Point(528, 16)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(56, 32)
        Me.btn4.TabIndex = 31
        '
        'btn3
        '
        Me.btn3.ButtonStyle = 3
        Me.btn3.ButtonText = "Button1"
        Me.btn3.Location = New System.Drawing.Point(464, 16)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(56, 32)
        Me.btn3.TabIndex = 30
        '
        'btn2
        '
        Me.btn2.ButtonStyle = 2
        Me.btn2.ButtonText = "Button1"
        Me.btn2.Location = New System.Drawing.Point(400, 16)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(56, 32)
        Me.btn2.TabIndex = 29
        '
        'btn1
        '
        Me.btn1.ButtonStyle = 1
        Me.btn1.ButtonText = "Button1"
        Me.btn1.Location = New System.Drawing.Point(336, 16)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(56, 32)
        Me.btn1.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Location = New System.Drawing.Point(168, 392)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(616, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 23)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "%"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(632, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 23)
        Me.Label16.TabIndex = 68
        Me.Label16.Text = "℃"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnItemAdd.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnItemAdd.Location = New System.Drawing.Point(16, 504)
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnItemAdd.SetImageXGap = 0
        Me.btnItemAdd.SetImageYGap = 0
        Me.btnItemAdd.SetXGap = 0
        Me.btnItemAdd.SetYGap = 0
        Me.btnItemAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnItemAdd.TabIndex = 71
        Me.btnItemAdd.Text = "추가"
        Me.btnItemAdd.UseVisualStyleBackColor = True
        '
        'btnItemModify
        '
        Me.btnItemModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnItemModify.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnItemModify.Location = New System.Drawing.Point(112, 504)
        Me.btnItemModify.Name = "btnItemModify"
        Me.btnItemModify.SetImageXGap = 0
        Me.btnItemModify.SetImageYGap = 0
        Me.btnItemModify.SetXGap = 0
        Me.btnItemModify.SetYGap = 0
        Me.btnItemModify.Size = New System.Drawing.Size(88, 24)
        Me.btnItemModify.TabIndex = 70
        Me.btnItemModify.Text = "수정"
        Me.btnItemModify.UseVisualStyleBackColor = True
        '
        'btnItemDel
        '
        Me.btnItemDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnItemDel.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnItemDel.Location = New System.Drawing.Point(208, 504)
        Me.btnItemDel.Name = "btnItemDel"
        Me.btnItemDel.SetImageXGap = 0
        Me.btnItemDel.SetImageYGap = 0
        Me.btnItemDel.SetXGap = 0
        Me.btnItemDel.SetYGap = 0
        Me.btnItemDel.Size = New System.Drawing.Size(88, 24)
        Me.btnItemDel.TabIndex = 69
        Me.btnItemDel.Text = "삭제"
        Me.btnItemDel.UseVisualStyleBackColor = True
        '
        'VistaPanel5
        '
        Me.VistaPanel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel5.Controls.Add(Me.Label3)
        Me.VistaPanel5.Controls.Add(Me.lv)
        Me.VistaPanel5.Location = New System.Drawing.Point(360, 552)
        Me.VistaPanel5.Name = "VistaPanel5"
        Me.VistaPanel5.Size = New System.Drawing.Size(248, 120)
        Me.VistaPanel5.Style3D = True
        Me.VistaPanel5.StyleNo = False
        Me.VistaPanel5.StyleNoOutLine = False
        Me.VistaPanel5.StyleToolBar = False
        Me.VistaPanel5.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "학생정보"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(360, 680)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 23)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "패널과 리스트의 가로 차이는 16(좌우8)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel6
        '
        Me.VistaPanel6.Controls.Add(Me.btnAddress)
        Me.VistaPanel6.Controls.Add(Me.Label9)
        Me.VistaPanel6.Controls.Add(Me.txtAddress1)
        Me.VistaPanel6.Controls.Add(Me.Label8)
        Me.VistaPanel6.Controls.Add(Me.txtZip)
        Me.VistaPanel6.Controls.Add(Me.Label12)
        Me.VistaPanel6.Controls.Add(Me.txtAddress2)
        Me.VistaPanel6.Location = New System.Drawing.Point(16, 560)
        Me.VistaPanel6.Name = "VistaPanel6"
        Me.VistaPanel6.Size = New System.Drawing.Size(336, 144)
        Me.VistaPanel6.Style3D = True
        Me.VistaPanel6.StyleNo = False
        Me.VistaPanel6.StyleNoOutLine = False
        Me.VistaPanel6.StyleToolBar = False
        Me.VistaPanel6.TabIndex = 72
        '
        'btnAddress
        '
        Me.btnAddress.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnAddress.Location = New System.Drawing.Point(192, 71)
        Me.btnAddress.Name = "btnAddress"
        Me.btnAddress.SetImageXGap = 0
        Me.btnAddress.SetImageYGap = 0
        Me.btnAddress.SetXGap = 0
        Me.btnAddress.SetYGap = 0
        Me.btnAddress.Size = New System.Drawing.Size(88, 24)
        Me.btnAddress.TabIndex = 76
        Me.btnAddress.Text = "검색"
        Me.btnAddress.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(16, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(280, 23)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "학생정보란 어쩌구 저쩌구 요렇게 표현"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.White
        Me.txtAddress1.fnSetEnterToTabTF = False
        Me.txtAddress1.ForeColor = System.Drawing.Color.Black
        Me.txtAddress1.InputAutoComma = False
        Me.txtAddress1.InputDecimalPoint = False
        Me.txtAddress1.InputMinus = False
        Me.txtAddress1.InputNumber = False
        Me.txtAddress1.InputPlus = False
        Me.txtAddress1.InputRequire = False
        Me.txtAddress1.Location = New System.Drawing.Point(288, 73)
        Me.txtAddress1.MaxLength = 100
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.SetBackColorChange = True
        Me.txtAddress1.Size = New System.Drawing.Size(216, 21)
        Me.txtAddress1.TabIndex = 77
        Me.txtAddress1.TabStop = False
        Me.txtAddress1.TextDefault = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(16, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "학생정보"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.Color.White
        Me.txtZip.fnSetEnterToTabTF = False
        Me.txtZip.ForeColor = System.Drawing.Color.Black
        Me.txtZip.InputAutoComma = False
        Me.txtZip.InputDecimalPoint = False
        Me.txtZip.InputMinus = False
        Me.txtZip.InputNumber = False
        Me.txtZip.InputPlus = False
        Me.txtZip.InputRequire = False
        Me.txtZip.Location = New System.Drawing.Point(112, 73)
        Me.txtZip.MaxLength = 100
        Me.txtZip.Name = "txtZip"
        Me.txtZip.ReadOnly = True
        Me.txtZip.SetBackColorChange = True
        Me.txtZip.Size = New System.Drawing.Size(72, 21)
        Me.txtZip.TabIndex = 75
        Me.txtZip.TabStop = False
        Me.txtZip.TextDefault = ""
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(16, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 23)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "주소:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.fnSetEnterToTabTF = False
        Me.txtAddress2.InputAutoComma = False
        Me.txtAddress2.InputDecimalPoint = False
        Me.txtAddress2.InputMinus = False
        Me.txtAddress2.InputNumber = False
        Me.txtAddress2.InputPlus = False
        Me.txtAddress2.InputRequire = False
        Me.txtAddress2.Location = New System.Drawing.Point(112, 105)
        Me.txtAddress2.MaxLength = 100
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.SetBackColorChange = True
        Me.txtAddress2.Size = New System.Drawing.Size(392, 21)
        Me.txtAddress2.TabIndex = 78
        Me.txtAddress2.TextDefault = ""
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Controls.Add(Me.VistaBox1)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Location = New System.Drawing.Point(16, 288)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(144, 96)
        Me.VistaPanel7.Style3D = True
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "학생정보"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaBox1
        '
        Me.VistaBox1.fnSetEnterToTabTF = False
        Me.VistaBox1.InputAutoComma = False
        Me.VistaBox1.InputDecimalPoint = False
        Me.VistaBox1.InputMinus = False
        Me.VistaBox1.InputNumber = False
        Me.VistaBox1.InputPlus = False
        Me.VistaBox1.InputRequire = False
        Me.VistaBox1.Location = New System.Drawing.Point(48, 48)
        Me.VistaBox1.MaxLength = 100
        Me.VistaBox1.Name = "VistaBox1"
        Me.VistaBox1.SetBackColorChange = True
        Me.VistaBox1.Size = New System.Drawing.Size(96, 21)
        Me.VistaBox1.TabIndex = 14
        Me.VistaBox1.Text = "문자열"
        Me.VistaBox1.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "메모:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaBox3
        '
        Me.VistaBox3.fnSetEnterToTabTF = False
        Me.VistaBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.VistaBox3.InputAutoComma = True
        Me.VistaBox3.InputDecimalPoint = False
        Me.VistaBox3.InputMinus = False
        Me.VistaBox3.InputNumber = True
        Me.VistaBox3.InputPlus = False
        Me.VistaBox3.InputRequire = False
        Me.VistaBox3.Location = New System.Drawing.Point(680, 40)
        Me.VistaBox3.MaxLength = 10
        Me.VistaBox3.Name = "VistaBox3"
        Me.VistaBox3.SetBackColorChange = True
        Me.VistaBox3.Size = New System.Drawing.Size(96, 21)
        Me.VistaBox3.TabIndex = 22
        Me.VistaBox3.Text = "+10000"
        Me.VistaBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.VistaBox3.TextDefault = ""
        '
        'NcontrolEmailValue1
        '
        Me.NcontrolEmailValue1.BackColor = System.Drawing.Color.White
        Me.NcontrolEmailValue1.fnSetEmailAddress = ""
        Me.NcontrolEmailValue1.fnSetEnterToTabTF = False
        Me.NcontrolEmailValue1.fnSetMailServer = ""
        Me.NcontrolEmailValue1.fnSetUserID = ""
        Me.NcontrolEmailValue1.Location = New System.Drawing.Point(104, 184)
        Me.NcontrolEmailValue1.Name = "NcontrolEmailValue1"
        Me.NcontrolEmailValue1.SetEmailAddress = ""
        Me.NcontrolEmailValue1.SetMailServer = ""
        Me.NcontrolEmailValue1.SetUserID = ""
        Me.NcontrolEmailValue1.Size = New System.Drawing.Size(347, 22)
        Me.NcontrolEmailValue1.TabIndex = 73
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "휴대폰번호:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(16, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "e-메일:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "yyyy-MM-dd tt hh:mm"
        Me.dtpDate.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(584, 96)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.ShowUpDown = True
        Me.dtpDate.Size = New System.Drawing.Size(192, 23)
        Me.dtpDate.TabIndex = 88
        '
        'btnOrderUp
        '
        Me.btnOrderUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrderUp.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnOrderUp.Location = New System.Drawing.Point(16, 528)
        Me.btnOrderUp.Name = "btnOrderUp"
        Me.btnOrderUp.SetImageXGap = 0
        Me.btnOrderUp.SetImageYGap = 0
        Me.btnOrderUp.SetXGap = 0
        Me.btnOrderUp.SetYGap = 0
        Me.btnOrderUp.Size = New System.Drawing.Size(88, 24)
        Me.btnOrderUp.TabIndex = 69
        Me.btnOrderUp.Text = "▲"
        Me.btnOrderUp.UseVisualStyleBackColor = True
        '
        'btnOrderDown
        '
        Me.btnOrderDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrderDown.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnOrderDown.Location = New System.Drawing.Point(112, 528)
        Me.btnOrderDown.Name = "btnOrderDown"
        Me.btnOrderDown.SetImageXGap = 0
        Me.btnOrderDown.SetImageYGap = 0
        Me.btnOrderDown.SetXGap = 0
        Me.btnOrderDown.SetYGap = 0
        Me.btnOrderDown.Size = New System.Drawing.Size(88, 24)
        Me.btnOrderDown.TabIndex = 69
        Me.btnOrderDown.Text = "▼"
        Me.btnOrderDown.UseVisualStyleBackColor = True
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.Color.Transparent
        Me.txtJumin.fnSetEnterToTabTF = False
        Me.txtJumin.fnSetPasswordModeTF = False
        Me.txtJumin.fnSetReadNameCheckTF = True
        Me.txtJumin.fnSetSexCombo = Nothing
        Me.txtJumin.fnSetTextBox = Nothing
        Me.txtJumin.Location = New System.Drawing.Point(376, 400)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(242, 24)
        Me.txtJumin.TabIndex = 89
        '
        'txtBirthday
        '
        Me.txtBirthday.BackColor = System.Drawing.Color.Transparent
        Me.txtBirthday.fnSetEnterToTabTF = False
        Me.txtBirthday.fnSetSplitChar = "-"
        Me.txtBirthday.Location = New System.Drawing.Point(376, 432)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.Size = New System.Drawing.Size(232, 21)
        Me.txtBirthday.TabIndex = 90
        '
        'lblPasswordLevel
        '
        Me.lblPasswordLevel.Location = New System.Drawing.Point(376, 464)
        Me.lblPasswordLevel.Name = "lblPasswordLevel"
        Me.lblPasswordLevel.SetTextBox = Nothing
        Me.lblPasswordLevel.Size = New System.Drawing.Size(160, 21)
        Me.lblPasswordLevel.TabIndex = 91
        '
        'dtpDate2
        '
        Me.dtpDate2.BackColor = System.Drawing.Color.Transparent
        Me.dtpDate2.fnSetCustomFormat = "yyyy-MM-dd"
        Me.dtpDate2.fnSetCustomFormatUseTF = False
        Me.dtpDate2.fnSetEnterToTabTF = False
        Me.dtpDate2.Location = New System.Drawing.Point(272, 56)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.SetCalendarEnentEnabled = False
        Me.dtpDate2.SetMaxTerm = 60
        Me.dtpDate2.SetPreNextTerm = ValreTra.NControlDateTermPicker.PreNextTermDiv.TermOneDay
        Me.dtpDate2.SetViewDefaultTerm = False
        Me.dtpDate2.SetViewTermEnabled = True
        Me.dtpDate2.Size = New System.Drawing.Size(248, 21)
        Me.dtpDate2.TabIndex = 25
        '
        'txtPwd
        '
        Me.txtPwd.fnSetEnterToTabTF = False
        Me.txtPwd.InputAutoComma = False
        Me.txtPwd.InputDecimalPoint = False
        Me.txtPwd.InputMinus = False
        Me.txtPwd.InputNumber = False
        Me.txtPwd.InputPlus = False
        Me.txtPwd.InputRequire = False
        Me.txtPwd.Location = New System.Drawing.Point(784, 64)
        Me.txtPwd.MaxLength = 100
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPwd.SetBackColorChange = True
        Me.txtPwd.Size = New System.Drawing.Size(96, 21)
        Me.txtPwd.TabIndex = 12
        Me.txtPwd.Text = "문자열"
        Me.txtPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPwd.TextDefault = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(464, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 23)
        Me.Label10.TabIndex = 93
        Me.Label10.Text = "파일찾기:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFile
        '
        Me.txtFile.AcceptsReturn = True
        Me.txtFile.BackColor = System.Drawing.Color.White
        Me.txtFile.fnSetEnterToTabTF = False
        Me.txtFile.ForeColor = System.Drawing.Color.Black
        Me.txtFile.InputAutoComma = False
        Me.txtFile.InputDecimalPoint = False
        Me.txtFile.InputMinus = False
        Me.txtFile.InputNumber = False
        Me.txtFile.InputPlus = False
        Me.txtFile.InputRequire = False
        Me.txtFile.Location = New System.Drawing.Point(544, 184)
        Me.txtFile.MaxLength = 50
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFile.SetBackColorChange = True
        Me.txtFile.Size = New System.Drawing.Size(89, 21)
        Me.txtFile.TabIndex = 94
        Me.txtFile.TextDefault = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label13.Location = New System.Drawing.Point(360, 520)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(248, 23)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "아스키코드:http://blog.example/162"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.txtSmsLength)
        Me.Panel1.Controls.Add(Me.txtMessage)
        Me.Panel1.Location = New System.Drawing.Point(776, 256)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 232)
        Me.Panel1.TabIndex = 96
        '
        'txtSmsLength
        '
        Me.txtSmsLength.BackColor = System.Drawing.Color.Transparent
        Me.txtSmsLength.Location = New System.Drawing.Point(24, 189)
        Me.txtSmsLength.Name = "txtSmsLength"
        Me.txtSmsLength.Size = New System.Drawing.Size(176, 23)
        Me.txtSmsLength.TabIndex = 1
        Me.txtSmsLength.Text = "0 / 80 Bytes"
        Me.txtSmsLength.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsReturn = True
        Me.txtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMessage.fnSetEnterToTabTF = False
        Me.txtMessage.InputAutoComma = False
        Me.txtMessage.InputDecimalPoint = False
        Me.txtMessage.InputMinus = False
        Me.txtMessage.InputNumber = False
        Me.txtMessage.InputPlus = False
        Me.txtMessage.InputRequire = False
        Me.txtMessage.Location = New System.Drawing.Point(64, 64)
        Me.txtMessage.MaxLength = 160
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.SetBackColorChange = True
        Me.txtMessage.Size = New System.Drawing.Size(96, 96)
        Me.txtMessage.TabIndex = 0
        Me.txtMessage.TextDefault = ""
        '
        'btnFileSearch
        '
        Me.btnFileSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnFileSearch.BackgroundImage = CType(resources.GetObject("btnFileSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnFileSearch.ButtonEnabled = True
        Me.btnFileSearch.ButtonType = 0
        Me.btnFileSearch.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeSearch
        Me.btnFileSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFileSearch.Location = New System.Drawing.Point(632, 184)
        Me.btnFileSearch.Name = "btnFileSearch"
        Me.btnFileSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnFileSearch.TabIndex = 95
        '
        'UcEmoticon1
        '
        Me.UcEmoticon1.BackgroundImage = CType(resources.GetObject("UcEmoticon1.BackgroundImage"), System.Drawing.Image)
        Me.UcEmoticon1.fnGetMessage = "내용"
        Me.UcEmoticon1.fnGetTitle = "제목"
        Me.UcEmoticon1.Location = New System.Drawing.Point(640, 360)
        Me.UcEmoticon1.Name = "UcEmoticon1"
        Me.UcEmoticon1.Size = New System.Drawing.Size(120, 135)
        Me.UcEmoticon1.TabIndex = 92
        '
        'btnPhoto
        '
        Me.btnPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.btnPhoto.BackgroundImage = CType(resources.GetObject("btnPhoto.BackgroundImage"), System.Drawing.Image)
        Me.btnPhoto.ButtonEnabled = True
        Me.btnPhoto.ButtonType = 12
        Me.btnPhoto.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeDiscount
        Me.btnPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPhoto.Location = New System.Drawing.Point(64, 120)
        Me.btnPhoto.Name = "btnPhoto"
        Me.btnPhoto.Size = New System.Drawing.Size(40, 21)
        Me.btnPhoto.TabIndex = 50
        '
        'btnOpen
        '
        Me.btnOpen.BackColor = System.Drawing.SystemColors.Control
        Me.btnOpen.BackgroundImage = CType(resources.GetObject("btnOpen.BackgroundImage"), System.Drawing.Image)
        Me.btnOpen.ButtonEnabled = True
        Me.btnOpen.ButtonType = 19
        Me.btnOpen.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeClose
        Me.btnOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpen.Location = New System.Drawing.Point(400, 120)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(40, 21)
        Me.btnOpen.TabIndex = 49
        '
        'btn1Man
        '
        Me.btn1Man.BackColor = System.Drawing.SystemColors.Control
        Me.btn1Man.BackgroundImage = CType(resources.GetObject("btn1Man.BackgroundImage"), System.Drawing.Image)
        Me.btn1Man.ButtonEnabled = True
        Me.btn1Man.ButtonType = 8
        Me.btn1Man.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.Type1Milion
        Me.btn1Man.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn1Man.Location = New System.Drawing.Point(400, 88)
        Me.btn1Man.Name = "btn1Man"
        Me.btn1Man.Size = New System.Drawing.Size(40, 21)
        Me.btn1Man.TabIndex = 51
        '
        'btnModity
        '
        Me.btnModity.BackColor = System.Drawing.SystemColors.Control
        Me.btnModity.BackgroundImage = CType(resources.GetObject("btnModity.BackgroundImage"), System.Drawing.Image)
        Me.btnModity.ButtonEnabled = True
        Me.btnModity.ButtonType = 11
        Me.btnModity.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypePhoto
        Me.btnModity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModity.Location = New System.Drawing.Point(16, 120)
        Me.btnModity.Name = "btnModity"
        Me.btnModity.Size = New System.Drawing.Size(40, 21)
        Me.btnModity.TabIndex = 52
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.SystemColors.Control
        Me.btnAll.BackgroundImage = CType(resources.GetObject("btnAll.BackgroundImage"), System.Drawing.Image)
        Me.btnAll.ButtonEnabled = True
        Me.btnAll.ButtonType = 18
        Me.btnAll.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeOpen
        Me.btnAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAll.Location = New System.Drawing.Point(352, 120)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(40, 21)
        Me.btnAll.TabIndex = 45
        '
        'btn10Man
        '
        Me.btn10Man.BackColor = System.Drawing.SystemColors.Control
        Me.btn10Man.BackgroundImage = CType(resources.GetObject("btn10Man.BackgroundImage"), System.Drawing.Image)
        Me.btn10Man.ButtonEnabled = True
        Me.btn10Man.ButtonType = 7
        Me.btn10Man.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.Type10Milion
        Me.btn10Man.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn10Man.Location = New System.Drawing.Point(352, 88)
        Me.btn10Man.Name = "btn10Man"
        Me.btn10Man.Size = New System.Drawing.Size(40, 21)
        Me.btn10Man.TabIndex = 19
        '
        'btnMiniClose
        '
        Me.btnMiniClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnMiniClose.BackgroundImage = CType(resources.GetObject("btnMiniClose.BackgroundImage"), System.Drawing.Image)
        Me.btnMiniClose.ButtonEnabled = True
        Me.btnMiniClose.ButtonType = 20
        Me.btnMiniClose.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeTerm
        Me.btnMiniClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMiniClose.Location = New System.Drawing.Point(448, 120)
        Me.btnMiniClose.Name = "btnMiniClose"
        Me.btnMiniClose.Size = New System.Drawing.Size(40, 21)
        Me.btnMiniClose.TabIndex = 18
        '
        'btn1Chun
        '
        Me.btn1Chun.BackColor = System.Drawing.SystemColors.Control
        Me.btn1Chun.BackgroundImage = CType(resources.GetObject("btn1Chun.BackgroundImage"), System.Drawing.Image)
        Me.btn1Chun.ButtonEnabled = True
        Me.btn1Chun.ButtonType = 9
        Me.btn1Chun.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.Type1Thousand
        Me.btn1Chun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn1Chun.Location = New System.Drawing.Point(448, 88)
        Me.btn1Chun.Name = "btn1Chun"
        Me.btn1Chun.Size = New System.Drawing.Size(40, 21)
        Me.btn1Chun.TabIndex = 21
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdd.BackgroundImage = CType(resources.GetObject("btnAdd.BackgroundImage"), System.Drawing.Image)
        Me.btnAdd.ButtonEnabled = True
        Me.btnAdd.ButtonType = 17
        Me.btnAdd.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeAll
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Location = New System.Drawing.Point(304, 120)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(40, 21)
        Me.btnAdd.TabIndex = 24
        '
        'btnMap
        '
        Me.btnMap.BackColor = System.Drawing.SystemColors.Control
        Me.btnMap.BackgroundImage = CType(resources.GetObject("btnMap.BackgroundImage"), System.Drawing.Image)
        Me.btnMap.ButtonEnabled = True
        Me.btnMap.ButtonType = 6
        Me.btnMap.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeMap
        Me.btnMap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMap.Location = New System.Drawing.Point(304, 88)
        Me.btnMap.Name = "btnMap"
        Me.btnMap.Size = New System.Drawing.Size(40, 21)
        Me.btnMap.TabIndex = 23
        '
        'btnMiniOK
        '
        Me.btnMiniOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnMiniOK.BackgroundImage = CType(resources.GetObject("btnMiniOK.BackgroundImage"), System.Drawing.Image)
        Me.btnMiniOK.ButtonEnabled = True
        Me.btnMiniOK.ButtonType = 16
        Me.btnMiniOK.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeAdd
        Me.btnMiniOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMiniOK.Location = New System.Drawing.Point(256, 120)
        Me.btnMiniOK.Name = "btnMiniOK"
        Me.btnMiniOK.Size = New System.Drawing.Size(40, 21)
        Me.btnMiniOK.TabIndex = 17
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.BackgroundImage = CType(resources.GetObject("btnDelete.BackgroundImage"), System.Drawing.Image)
        Me.btnDelete.ButtonEnabled = True
        Me.btnDelete.ButtonType = 5
        Me.btnDelete.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeRemove
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Location = New System.Drawing.Point(256, 88)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(40, 21)
        Me.btnDelete.TabIndex = 16
        '
        'btnOneMonth
        '
        Me.btnOneMonth.BackColor = System.Drawing.SystemColors.Control
        Me.btnOneMonth.BackgroundImage = CType(resources.GetObject("btnOneMonth.BackgroundImage"), System.Drawing.Image)
        Me.btnOneMonth.ButtonEnabled = True
        Me.btnOneMonth.ButtonType = 15
        Me.btnOneMonth.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeOK
        Me.btnOneMonth.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOneMonth.Location = New System.Drawing.Point(208, 120)
        Me.btnOneMonth.Name = "btnOneMonth"
        Me.btnOneMonth.Size = New System.Drawing.Size(40, 21)
        Me.btnOneMonth.TabIndex = 15
        '
        'btnChange
        '
        Me.btnChange.BackColor = System.Drawing.SystemColors.Control
        Me.btnChange.BackgroundImage = CType(resources.GetObject("btnChange.BackgroundImage"), System.Drawing.Image)
        Me.btnChange.ButtonEnabled = True
        Me.btnChange.ButtonType = 4
        Me.btnChange.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeModify
        Me.btnChange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChange.Location = New System.Drawing.Point(208, 88)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(40, 21)
        Me.btnChange.TabIndex = 34
        '
        'btnOneWeek
        '
        Me.btnOneWeek.BackColor = System.Drawing.SystemColors.Control
        Me.btnOneWeek.BackgroundImage = CType(resources.GetObject("btnOneWeek.BackgroundImage"), System.Drawing.Image)
        Me.btnOneWeek.ButtonEnabled = True
        Me.btnOneWeek.ButtonType = 14
        Me.btnOneWeek.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeMonth
        Me.btnOneWeek.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOneWeek.Location = New System.Drawing.Point(160, 120)
        Me.btnOneWeek.Name = "btnOneWeek"
        Me.btnOneWeek.Size = New System.Drawing.Size(40, 21)
        Me.btnOneWeek.TabIndex = 33
        '
        'btnToday
        '
        Me.btnToday.BackColor = System.Drawing.SystemColors.Control
        Me.btnToday.BackgroundImage = CType(resources.GetObject("btnToday.BackgroundImage"), System.Drawing.Image)
        Me.btnToday.ButtonEnabled = True
        Me.btnToday.ButtonType = 3
        Me.btnToday.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeToday
        Me.btnToday.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToday.Location = New System.Drawing.Point(160, 88)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(40, 21)
        Me.btnToday.TabIndex = 32
        '
        'btnDiscount
        '
        Me.btnDiscount.BackColor = System.Drawing.SystemColors.Control
        Me.btnDiscount.BackgroundImage = CType(resources.GetObject("btnDiscount.BackgroundImage"), System.Drawing.Image)
        Me.btnDiscount.ButtonEnabled = True
        Me.btnDiscount.ButtonType = 13
        Me.btnDiscount.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeWeek
        Me.btnDiscount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDiscount.Location = New System.Drawing.Point(112, 120)
        Me.btnDiscount.Name = "btnDiscount"
        Me.btnDiscount.Size = New System.Drawing.Size(40, 21)
        Me.btnDiscount.TabIndex = 35
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.ButtonEnabled = True
        Me.btnNext.ButtonType = 2
        Me.btnNext.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeNext
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Location = New System.Drawing.Point(112, 88)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 21)
        Me.btnNext.TabIndex = 38
        '
        'btnTremMonth
        '
        Me.btnTremMonth.BackColor = System.Drawing.SystemColors.Control
        Me.btnTremMonth.BackgroundImage = CType(resources.GetObject("btnTremMonth.BackgroundImage"), System.Drawing.Image)
        Me.btnTremMonth.ButtonEnabled = True
        Me.btnTremMonth.ButtonType = 21
        Me.btnTremMonth.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeTermMonth
        Me.btnTremMonth.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTremMonth.Location = New System.Drawing.Point(496, 120)
        Me.btnTremMonth.Name = "btnTremMonth"
        Me.btnTremMonth.Size = New System.Drawing.Size(40, 21)
        Me.btnTremMonth.TabIndex = 37
        '
        'btnPre
        '
        Me.btnPre.BackColor = System.Drawing.SystemColors.Control
        Me.btnPre.BackgroundImage = CType(resources.GetObject("btnPre.BackgroundImage"), System.Drawing.Image)
        Me.btnPre.ButtonEnabled = True
        Me.btnPre.ButtonType = 1
        Me.btnPre.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypePrev
        Me.btnPre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPre.Location = New System.Drawing.Point(64, 88)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.Size = New System.Drawing.Size(40, 21)
        Me.btnPre.TabIndex = 36
        '
        'btnTerm
        '
        Me.btnTerm.BackColor = System.Drawing.SystemColors.Control
        Me.btnTerm.BackgroundImage = CType(resources.GetObject("btnTerm.BackgroundImage"), System.Drawing.Image)
        Me.btnTerm.ButtonEnabled = True
        Me.btnTerm.ButtonType = 10
        Me.btnTerm.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeReset
        Me.btnTerm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTerm.Location = New System.Drawing.Point(496, 88)
        Me.btnTerm.Name = "btnTerm"
        Me.btnTerm.Size = New System.Drawing.Size(40, 21)
        Me.btnTerm.TabIndex = 27
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = 0
        Me.btnSearch.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeSearch
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(16, 88)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 26
        '
        'FontDialog
        '
        Me.FontDialog.ShowColor = True
        Me.FontDialog.ShowEffects = False
        '
        'btnFont
        '
        Me.btnFont.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnFont.Location = New System.Drawing.Point(888, 88)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.SetImageXGap = 0
        Me.btnFont.SetImageYGap = 0
        Me.btnFont.SetXGap = 0
        Me.btnFont.SetYGap = 0
        Me.btnFont.Size = New System.Drawing.Size(88, 24)
        Me.btnFont.TabIndex = 54
        Me.btnFont.Text = "폰트변경"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'btnColor
        '
        Me.btnColor.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnColor.Location = New System.Drawing.Point(888, 56)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.SetImageXGap = 0
        Me.btnColor.SetImageYGap = 0
        Me.btnColor.SetXGap = 0
        Me.btnColor.SetYGap = 0
        Me.btnColor.Size = New System.Drawing.Size(88, 24)
        Me.btnColor.TabIndex = 54
        Me.btnColor.Text = "색변경"
        Me.btnColor.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "yyyy-MM-dd tt hh:mm"
        Me.DateTimePicker1.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(584, 64)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(192, 23)
        Me.DateTimePicker1.TabIndex = 88
        '
        'NcontrolColorSelecter1
        '
        Me.NcontrolColorSelecter1.BackColor = System.Drawing.Color.Transparent
        Me.NcontrolColorSelecter1.fnSetColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NcontrolColorSelecter1.fnSetColorArge = -16777216
        Me.NcontrolColorSelecter1.Location = New System.Drawing.Point(888, 24)
        Me.NcontrolColorSelecter1.Name = "NcontrolColorSelecter1"
        Me.NcontrolColorSelecter1.Size = New System.Drawing.Size(88, 24)
        Me.NcontrolColorSelecter1.TabIndex = 97
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemTop, Me.ToolStripMenuItem1, Me.btnMnuSelectAll, Me.btnMnuSelectUnAll, Me.btnMnuSelectReverse})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(182, 98)
        '
        'MenuItemTop
        '
        Me.MenuItemTop.Name = "MenuItemTop"
        Me.MenuItemTop.Size = New System.Drawing.Size(181, 22)
        Me.MenuItemTop.Text = "전체: 0건, 선택: 0건"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(178, 6)
        '
        'btnMnuSelectAll
        '
        Me.btnMnuSelectAll.Name = "btnMnuSelectAll"
        Me.btnMnuSelectAll.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuSelectAll.Text = "전체 선택"
        '
        'btnMnuSelectUnAll
        '
        Me.btnMnuSelectUnAll.Name = "btnMnuSelectUnAll"
        Me.btnMnuSelectUnAll.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuSelectUnAll.Text = "전체 해제"
        '
        'btnMnuSelectReverse
        '
        Me.btnMnuSelectReverse.Name = "btnMnuSelectReverse"
        Me.btnMnuSelectReverse.Size = New System.Drawing.Size(181, 22)
        Me.btnMnuSelectReverse.Text = "선택 반전"
        '
        'picNoCam
        '
        Me.picNoCam.Image = CType(resources.GetObject("picNoCam.Image"), System.Drawing.Image)
        Me.picNoCam.Location = New System.Drawing.Point(816, 504)
        Me.picNoCam.Name = "picNoCam"
        Me.picNoCam.Size = New System.Drawing.Size(180, 216)
        Me.picNoCam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNoCam.TabIndex = 98
        Me.picNoCam.TabStop = False
        '
        'picNoCam1
        '
        Me.picNoCam1.Image = CType(resources.GetObject("picNoCam1.Image"), System.Drawing.Image)
        Me.picNoCam1.Location = New System.Drawing.Point(624, 544)
        Me.picNoCam1.Name = "picNoCam1"
        Me.picNoCam1.Size = New System.Drawing.Size(182, 174)
        Me.picNoCam1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNoCam1.TabIndex = 99
        Me.picNoCam1.TabStop = False
        '
        'NControlMiniButton1
        '
        Me.NControlMiniButton1.BackColor = System.Drawing.SystemColors.Control
        Me.NControlMiniButton1.BackgroundImage = CType(resources.GetObject("NControlMiniButton1.BackgroundImage"), System.Drawing.Image)
        Me.NControlMiniButton1.ButtonEnabled = True
        Me.NControlMiniButton1.ButtonType = 22
        Me.NControlMiniButton1.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeOption
        Me.NControlMiniButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NControlMiniButton1.Location = New System.Drawing.Point(528, 56)
        Me.NControlMiniButton1.Name = "NControlMiniButton1"
        Me.NControlMiniButton1.Size = New System.Drawing.Size(40, 21)
        Me.NControlMiniButton1.TabIndex = 37
        '
        'frm0AllControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1013, 760)
        Me.Controls.Add(Me.picNoCam1)
        Me.Controls.Add(Me.picNoCam)
        Me.Controls.Add(Me.NcontrolColorSelecter1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnFileSearch)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblPasswordLevel)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtBirthday)
        Me.Controls.Add(Me.txtJumin)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.NcontrolEmailValue1)
        Me.Controls.Add(Me.UcEmoticon1)
        Me.Controls.Add(Me.VistaPanel6)
        Me.Controls.Add(Me.btnItemAdd)
        Me.Controls.Add(Me.btnItemModify)
        Me.Controls.Add(Me.btnItemDel)
        Me.Controls.Add(Me.btnOrderDown)
        Me.Controls.Add(Me.btnOrderUp)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.pn)
        Me.Controls.Add(Me.nud)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.chk1)
        Me.Controls.Add(Me.rdo1)
        Me.Controls.Add(Me.tcTabControl)
        Me.Controls.Add(Me.chk2)
        Me.Controls.Add(Me.rdo2)
        Me.Controls.Add(Me.VistaPanel4)
        Me.Controls.Add(Me.VistaPanel3)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Controls.Add(Me.VistaPanel5)
        Me.Controls.Add(Me.VistaPanel7)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cbo)
        Me.Controls.Add(Me.btnColor)
        Me.Controls.Add(Me.btnFont)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.ncStart)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.btnPhoto)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btn1Man)
        Me.Controls.Add(Me.btnModity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnAll)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn10Man)
        Me.Controls.Add(Me.btnMiniClose)
        Me.Controls.Add(Me.btn1Chun)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnMap)
        Me.Controls.Add(Me.txtRight)
        Me.Controls.Add(Me.VistaBox3)
        Me.Controls.Add(Me.txtMoney)
        Me.Controls.Add(Me.txtPwd)
        Me.Controls.Add(Me.txtCenter)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.txtLeft)
        Me.Controls.Add(Me.btnMiniOK)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnOneMonth)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnOneWeek)
        Me.Controls.Add(Me.btnToday)
        Me.Controls.Add(Me.btnDiscount)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnTremMonth)
        Me.Controls.Add(Me.btnPre)
        Me.Controls.Add(Me.NControlMiniButton1)
        Me.Controls.Add(Me.btnTerm)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.dtpDate1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Name = "frm0AllControl"
        Me.Text = "frm0AllControl"
        Me.tcTabControl.ResumeLayout(False)
        CType(Me.nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.VistaPanel5.ResumeLayout(False)
        Me.VistaPanel6.ResumeLayout(False)
        Me.VistaPanel6.PerformLayout()
        Me.VistaPanel7.ResumeLayout(False)
        Me.VistaPanel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.picNoCam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNoCam1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblStatus3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnExcel As ValreTra.NControlButtons
    Public WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents btnPrint As ValreTra.NControlButtons
    Friend WithEvents lblStatus4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pn As System.Windows.Forms.Panel
    Friend WithEvents tcTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnRefresh As ValreTra.NControlButtons
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents rdo1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo2 As System.Windows.Forms.RadioButton
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend VistaPanel4 As VistaControls.VistaPanel
    Friend VistaPanel3 As VistaControls.VistaPanel
    Friend VistaPanel2 As VistaControls.VistaPanel
    Public WithEvents btnCancel As VistaControls.VistaButton
    Friend WithEvents cbo As System.Windows.Forms.ComboBox
    Public WithEvents btnOK As VistaControls.VistaButton
    Public WithEvents lv As VistaControls.VistaList
    Friend WithEvents ncStart As ValreTra.NControlStarValue
    Friend WithEvents txtPhone As ValreTra.NControlPhoneValue
    Friend WithEvents btnPhoto As ValreTra.NControlMiniButton
    Friend WithEvents btnOpen As ValreTra.NControlMiniButton
    Friend WithEvents btn1Man As ValreTra.NControlMiniButton
    Friend WithEvents timerSecond As System.Windows.Forms.Timer
    Friend WithEvents btnModity As ValreTra.NControlMiniButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAll As ValreTra.NControlMiniButton
    Friend WithEvents btn10Man As ValreTra.NControlMiniButton
    Friend WithEvents btnMiniClose As ValreTra.NControlMiniButton
    Friend WithEvents btn1Chun As ValreTra.NControlMiniButton
    Friend WithEvents btnAdd As ValreTra.NControlMiniButton
    Friend WithEvents btnMap As ValreTra.NControlMiniButton
    Friend WithEvents txtMoney As VistaControls.VistaBox
    Friend WithEvents txtRight As VistaControls.VistaBox
    Friend WithEvents txtCenter As VistaControls.VistaBox
    Friend WithEvents txtMemo As VistaControls.VistaBox
    Friend WithEvents txtLeft As VistaControls.VistaBox
    Friend WithEvents btnMiniOK As ValreTra.NControlMiniButton
    Friend WithEvents btnDelete As ValreTra.NControlMiniButton
    Friend WithEvents btnOneMonth As ValreTra.NControlMiniButton
    Friend WithEvents btnChange As ValreTra.NControlMiniButton
    Friend WithEvents btnOneWeek As ValreTra.NControlMiniButton
    Friend WithEvents btnToday As ValreTra.NControlMiniButton
    Friend WithEvents btnDiscount As ValreTra.NControlMiniButton
    Friend WithEvents btnNext As ValreTra.NControlMiniButton
    Friend WithEvents btnTremMonth As ValreTra.NControlMiniButton
    Friend WithEvents btnPre As ValreTra.NControlMiniButton
    Friend WithEvents btnTerm As ValreTra.NControlMiniButton
    Friend WithEvents btnSearch As ValreTra.NControlMiniButton
    Friend WithEvents dtpDate1 As ValreTra.NControlDateTermPicker
    Friend WithEvents btnClose As ValreTra.NControlButtons
    Friend WithEvents btn4 As ValreTra.NControlButtons
    Friend WithEvents btn3 As ValreTra.NControlButtons
    Friend WithEvents btn2 As ValreTra.NControlButtons
    Friend WithEvents btn1 As ValreTra.NControlButtons
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents btnItemAdd As VistaControls.VistaButton
    Public WithEvents btnItemModify As VistaControls.VistaButton
    Public WithEvents btnItemDel As VistaControls.VistaButton
    Friend VistaPanel5 As VistaControls.VistaPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend VistaPanel6 As VistaControls.VistaPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend VistaPanel7 As VistaControls.VistaPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents VistaBox3 As VistaControls.VistaBox
    Friend WithEvents NcontrolEmailValue1 As NcontrolEmailValue
    Public WithEvents btnAddress As VistaControls.VistaButton
    Friend WithEvents txtAddress1 As VistaControls.VistaBox
    Friend WithEvents txtZip As VistaControls.VistaBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As VistaControls.VistaBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Public WithEvents btnOrderUp As VistaControls.VistaButton
    Public WithEvents btnOrderDown As VistaControls.VistaButton
    Friend WithEvents txtJumin As ValreTra.NControlJumin
    Friend WithEvents txtBirthday As ValreTra.NControlBirthday
    Friend WithEvents lblPasswordLevel As ValreTra.NControlPasswordLevel
    Friend WithEvents UcEmoticon1 As ValreTra.ucEmoticon
    Friend WithEvents dtpDate2 As ValreTra.NControlDateTermPicker
    Friend txtPwd As VistaControls.VistaBox
    Friend WithEvents btnFileSearch As ValreTra.NControlMiniButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend txtFile As VistaControls.VistaBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSmsLength As System.Windows.Forms.Label
    Friend WithEvents txtMessage As VistaControls.VistaBox
    Friend VistaBox1 As VistaControls.VistaBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Public WithEvents btnFont As VistaControls.VistaButton
    Public WithEvents btnColor As VistaControls.VistaButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents NcontrolColorSelecter1 As NcontrolColorSelecter
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnMnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuSelectUnAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuSelectReverse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picNoCam As System.Windows.Forms.PictureBox
    Friend WithEvents picNoCam1 As System.Windows.Forms.PictureBox
    Friend WithEvents NControlMiniButton1 As ValreTra.NControlMiniButton
End Class
