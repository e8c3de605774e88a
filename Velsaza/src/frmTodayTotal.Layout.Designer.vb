Partial Class frmTodayTotal
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTodayTotal))
        Me.Line = New System.Windows.Forms.Label
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.btnPrintSetted = New ValreTra.NControlButtons
        Me.ucPreview = New ValreTra.NControlButtons
        Me.ucPrint = New ValreTra.NControlButtons
        Me.btnToday = New System.Windows.Forms.Button
        Me.dtpSDate = New System.Windows.Forms.DateTimePicker
        Me.dtpEDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnMonth = New System.Windows.Forms.Button
        Me.btnWeek = New System.Windows.Forms.Button
        Me.ucRefresh = New ValreTra.NControlButtons
        Me.ucIncomeModify = New ValreTra.NControlButtons
        Me.ucIncomeRemove = New ValreTra.NControlButtons
        Me.ucInputExpense = New ValreTra.NControlButtons
        Me.ucInputIncome = New ValreTra.NControlButtons
        Me.ucExcelOutput = New ValreTra.NControlButtons
        Me.ucClose = New ValreTra.NControlButtons
        Me.lblTotalIncome = New System.Windows.Forms.Label
        Me.lblTotalExpense = New System.Windows.Forms.Label
        Me.lblTotalSum = New System.Windows.Forms.Label
        Me.txtTotalIncome = New System.Windows.Forms.TextBox
        Me.txtTotalExpense = New System.Windows.Forms.TextBox
        Me.txtTotalSum = New System.Windows.Forms.TextBox
        Me.lblEqual = New System.Windows.Forms.Label
        Me.lblMinus = New System.Windows.Forms.Label
        Me.lblPlus = New System.Windows.Forms.Label
        Me.txtTotalExpenseNum = New System.Windows.Forms.TextBox
        Me.txtTotalIncomeNum = New System.Windows.Forms.TextBox
        Me.lstTotalMembers = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgListview = New System.Windows.Forms.ImageList(Me.components)
        Me.txtPayEtc = New System.Windows.Forms.TextBox
        Me.txtPayExam = New System.Windows.Forms.TextBox
        Me.txtPayTool = New System.Windows.Forms.TextBox
        Me.txtPayBook = New System.Windows.Forms.TextBox
        Me.txtPayPrice = New System.Windows.Forms.TextBox
        Me.lblPayEtc = New System.Windows.Forms.Label
        Me.lblPayExam = New System.Windows.Forms.Label
        Me.lblPayTool = New System.Windows.Forms.Label
        Me.lblPayBook = New System.Windows.Forms.Label
        Me.lblPayPrice = New System.Windows.Forms.Label
        Me.lblTotalLine = New System.Windows.Forms.Label
        Me.lblMemo = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.lvIncome = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.grpOption1 = New System.Windows.Forms.GroupBox
        Me.cboCashReceipt = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.chkValidCreditRate = New System.Windows.Forms.CheckBox
        Me.cboPayMethod = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkHighPriceCheck = New System.Windows.Forms.CheckBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkViewOutcome = New System.Windows.Forms.CheckBox
        Me.chkViewIncome = New System.Windows.Forms.CheckBox
        Me.lblSubject = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboTitle1 = New System.Windows.Forms.ComboBox
        Me.cboTitle2 = New System.Windows.Forms.ComboBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtEtcCount = New System.Windows.Forms.TextBox
        Me.txtEtcSum = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtOnlineCount = New System.Windows.Forms.TextBox
        Me.txtOnlineSum = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtCheckCount = New System.Windows.Forms.TextBox
        Me.txtCheckSum = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtReceiptCount = New System.Windows.Forms.TextBox
        Me.txtReceiptSum = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtOutcomeRefund = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtOutcomeEtc = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtOutcomeFood = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtOutcomePay = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtOutcomeTax = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtOutcomeManage = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCardCount = New System.Windows.Forms.TextBox
        Me.txtCashCount = New System.Windows.Forms.TextBox
        Me.txtCardSum = New System.Windows.Forms.TextBox
        Me.txtCashSum = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnlToolbar.SuspendLayout()
        Me.grpOption1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(1104, 2)
        Me.Line.TabIndex = 1
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.btnPrintSetted)
        Me.pnlToolbar.Controls.Add(Me.ucPreview)
        Me.pnlToolbar.Controls.Add(Me.ucPrint)
        Me.pnlToolbar.Controls.Add(Me.btnToday)
        Me.pnlToolbar.Controls.Add(Me.dtpSDate)
        Me.pnlToolbar.Controls.Add(Me.dtpEDate)
        Me.pnlToolbar.Controls.Add(Me.Label1)
        Me.pnlToolbar.Controls.Add(Me.btnMonth)
        Me.pnlToolbar.Controls.Add(Me.btnWeek)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Controls.Add(Me.ucIncomeModify)
        Me.pnlToolbar.Controls.Add(Me.ucIncomeRemove)
        Me.pnlToolbar.Controls.Add(Me.ucInputExpense)
        Me.pnlToolbar.Controls.Add(Me.ucInputIncome)
        Me.pnlToolbar.Controls.Add(Me.ucExcelOutput)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(1104, 56)
        Me.pnlToolbar.TabIndex = 0
        '
        'btnPrintSetted
        '
        Me.btnPrintSetted.ButtonStyle = 4
        Me.btnPrintSetted.ButtonText = "결산표"
        Me.btnPrintSetted.Location = New System.Drawing.Point(848, 8)
        Me.btnPrintSetted.Name = "btnPrintSetted"
        Me.btnPrintSetted.Size = New System.Drawing.Size(56, 44)
        Me.btnPrintSetted.TabIndex = 93
        '
        'ucPreview
        '
        Me.ucPreview.ButtonStyle = 4
        Me.ucPreview.ButtonText = "미리보기"
        Me.ucPreview.Location = New System.Drawing.Point(976, 8)
        Me.ucPreview.Name = "ucPreview"
        Me.ucPreview.Size = New System.Drawing.Size(56, 44)
        Me.ucPreview.TabIndex = 91
        '
        'ucPrint
        '
        Me.ucPrint.ButtonStyle = 4
        Me.ucPrint.ButtonText = "프린트"
        Me.ucPrint.Location = New System.Drawing.Point(912, 8)
        Me.ucPrint.Name = "ucPrint"
        Me.ucPrint.Size = New System.Drawing.Size(56, 44)
        Me.ucPrint.TabIndex = 92
        '
        'btnToday
        '
        Me.btnToday.BackColor = System.Drawing.SystemColors.Control
        Me.btnToday.BackgroundImage = CType(resources.GetObject("btnToday.BackgroundImage"), System.Drawing.Image)
        Me.btnToday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToday.Location = New System.Drawing.Point(320, 16)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(40, 24)
        Me.btnToday.TabIndex = 3
        Me.btnToday.UseVisualStyleBackColor = False
        '
        'dtpSDate
        '
        Me.dtpSDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpSDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSDate.Location = New System.Drawing.Point(16, 18)
        Me.dtpSDate.Name = "dtpSDate"
        Me.dtpSDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpSDate.TabIndex = 0
        '
        'dtpEDate
        '
        Me.dtpEDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpEDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEDate.Location = New System.Drawing.Point(176, 18)
        Me.dtpEDate.Name = "dtpEDate"
        Me.dtpEDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpEDate.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(152, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "~"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMonth
        '
        Me.btnMonth.BackColor = System.Drawing.SystemColors.Control
        Me.btnMonth.BackgroundImage = CType(resources.GetObject("btnMonth.BackgroundImage"), System.Drawing.Image)
        Me.btnMonth.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMonth.Location = New System.Drawing.Point(416, 16)
        Me.btnMonth.Name = "btnMonth"
        Me.btnMonth.Size = New System.Drawing.Size(40, 24)
        Me.btnMonth.TabIndex = 5
        Me.btnMonth.UseVisualStyleBackColor = False
        '
        'btnWeek
        '
        Me.btnWeek.BackColor = System.Drawing.SystemColors.Control
        Me.btnWeek.BackgroundImage = CType(resources.GetObject("btnWeek.BackgroundImage"), System.Drawing.Image)
        Me.btnWeek.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnWeek.Location = New System.Drawing.Point(368, 16)
        Me.btnWeek.Name = "btnWeek"
        Me.btnWeek.Size = New System.Drawing.Size(40, 24)
        Me.btnWeek.TabIndex = 4
        Me.btnWeek.UseVisualStyleBackColor = False
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = 1
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(464, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 62
        '
        'ucIncomeModify
        '
        Me.ucIncomeModify.ButtonStyle = 1
        Me.ucIncomeModify.ButtonText = "수정"
        Me.ucIncomeModify.Location = New System.Drawing.Point(528, 8)
        Me.ucIncomeModify.Name = "ucIncomeModify"
        Me.ucIncomeModify.Size = New System.Drawing.Size(56, 44)
        Me.ucIncomeModify.TabIndex = 60
        '
        'ucIncomeRemove
        '
        Me.ucIncomeRemove.ButtonStyle = 1
        Me.ucIncomeRemove.ButtonText = "삭제"
        Me.ucIncomeRemove.Location = New System.Drawing.Point(592, 8)
        Me.ucIncomeRemove.Name = "ucIncomeRemove"
        Me.ucIncomeRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucIncomeRemove.TabIndex = 61
        '
        'ucInputExpense
        '
        Me.ucInputExpense.ButtonStyle = 2
        Me.ucInputExpense.ButtonText = "지출"
        Me.ucInputExpense.Location = New System.Drawing.Point(720, 8)
        Me.ucInputExpense.Name = "ucInputExpense"
        Me.ucInputExpense.Size = New System.Drawing.Size(56, 44)
        Me.ucInputExpense.TabIndex = 61
        '
        'ucInputIncome
        '
        Me.ucInputIncome.ButtonStyle = 2
        Me.ucInputIncome.ButtonText = "수입"
        Me.ucInputIncome.Location = New System.Drawing.Point(656, 8)
        Me.ucInputIncome.Name = "ucInputIncome"
        Me.ucInputIncome.Size = New System.Drawing.Size(56, 44)
        Me.ucInputIncome.TabIndex = 60
        '
        'ucExcelOutput
        '
        Me.ucExcelOutput.ButtonStyle = 4
        Me.ucExcelOutput.ButtonText = "엑셀변환"
        Me.ucExcelOutput.Location = New System.Drawing.Point(784, 8)
        Me.ucExcelOutput.Name = "ucExcelOutput"
        Me.ucExcelOutput.Size = New System.Drawing.Size(56, 44)
        Me.ucExcelOutput.TabIndex = 60
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = 4
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(1040, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 61
        '
        'lblTotalIncome
        '
        Me.lblTotalIncome.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTotalIncome.ForeColor = System.Drawing.Color.Red
        Me.lblTotalIncome.Location = New System.Drawing.Point(24, 8)
        Me.lblTotalIncome.Name = "lblTotalIncome"
        Me.lblTotalIncome.Size = New System.Drawing.Size(56, 23)
        Me.lblTotalIncome.TabIndex = 1
        Me.lblTotalIncome.Text = "총 수입:"
        Me.lblTotalIncome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalExpense
        '
        Me.lblTotalExpense.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTotalExpense.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalExpense.Location = New System.Drawing.Point(24, 160)
        Me.lblTotalExpense.Name = "lblTotalExpense"
        Me.lblTotalExpense.Size = New System.Drawing.Size(56, 23)
        Me.lblTotalExpense.TabIndex = 5
        Me.lblTotalExpense.Text = "총 지출:"
        Me.lblTotalExpense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalSum
        '
        Me.lblTotalSum.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTotalSum.ForeColor = System.Drawing.Color.Green
        Me.lblTotalSum.Location = New System.Drawing.Point(24, 336)
        Me.lblTotalSum.Name = "lblTotalSum"
        Me.lblTotalSum.Size = New System.Drawing.Size(56, 23)
        Me.lblTotalSum.TabIndex = 9
        Me.lblTotalSum.Text = "잔액:"
        Me.lblTotalSum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalIncome
        '
        Me.txtTotalIncome.BackColor = System.Drawing.Color.White
        Me.txtTotalIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalIncome.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTotalIncome.ForeColor = System.Drawing.Color.Red
        Me.txtTotalIncome.Location = New System.Drawing.Point(104, 12)
        Me.txtTotalIncome.Name = "txtTotalIncome"
        Me.txtTotalIncome.ReadOnly = True
        Me.txtTotalIncome.Size = New System.Drawing.Size(136, 14)
        Me.txtTotalIncome.TabIndex = 2
        Me.txtTotalIncome.Text = "0원"
        Me.txtTotalIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalExpense
        '
        Me.txtTotalExpense.BackColor = System.Drawing.Color.White
        Me.txtTotalExpense.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalExpense.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTotalExpense.ForeColor = System.Drawing.Color.Blue
        Me.txtTotalExpense.Location = New System.Drawing.Point(104, 164)
        Me.txtTotalExpense.Name = "txtTotalExpense"
        Me.txtTotalExpense.ReadOnly = True
        Me.txtTotalExpense.Size = New System.Drawing.Size(136, 14)
        Me.txtTotalExpense.TabIndex = 6
        Me.txtTotalExpense.Text = "0원"
        Me.txtTotalExpense.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSum
        '
        Me.txtTotalSum.BackColor = System.Drawing.Color.White
        Me.txtTotalSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalSum.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTotalSum.ForeColor = System.Drawing.Color.Green
        Me.txtTotalSum.Location = New System.Drawing.Point(104, 338)
        Me.txtTotalSum.Name = "txtTotalSum"
        Me.txtTotalSum.ReadOnly = True
        Me.txtTotalSum.Size = New System.Drawing.Size(136, 18)
        Me.txtTotalSum.TabIndex = 10
        Me.txtTotalSum.Text = "0원"
        Me.txtTotalSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEqual
        '
        Me.lblEqual.ForeColor = System.Drawing.Color.Green
        Me.lblEqual.Location = New System.Drawing.Point(8, 336)
        Me.lblEqual.Name = "lblEqual"
        Me.lblEqual.Size = New System.Drawing.Size(16, 23)
        Me.lblEqual.TabIndex = 8
        Me.lblEqual.Text = "="
        Me.lblEqual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMinus
        '
        Me.lblMinus.ForeColor = System.Drawing.Color.Blue
        Me.lblMinus.Location = New System.Drawing.Point(8, 160)
        Me.lblMinus.Name = "lblMinus"
        Me.lblMinus.Size = New System.Drawing.Size(16, 23)
        Me.lblMinus.TabIndex = 4
        Me.lblMinus.Text = "-"
        Me.lblMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlus
        '
        Me.lblPlus.ForeColor = System.Drawing.Color.Red
        Me.lblPlus.Location = New System.Drawing.Point(8, 8)
        Me.lblPlus.Name = "lblPlus"
        Me.lblPlus.Size = New System.Drawing.Size(16, 23)
        Me.lblPlus.TabIndex = 0
        Me.lblPlus.Text = "+"
        Me.lblPlus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalExpenseNum
        '
        Me.txtTotalExpenseNum.BackColor = System.Drawing.Color.White
        Me.txtTotalExpenseNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalExpenseNum.Location = New System.Drawing.Point(256, 164)
        Me.txtTotalExpenseNum.Name = "txtTotalExpenseNum"
        Me.txtTotalExpenseNum.ReadOnly = True
        Me.txtTotalExpenseNum.Size = New System.Drawing.Size(72, 14)
        Me.txtTotalExpenseNum.TabIndex = 7
        Me.txtTotalExpenseNum.Text = "(0건)"
        '
        'txtTotalIncomeNum
        '
        Me.txtTotalIncomeNum.BackColor = System.Drawing.Color.White
        Me.txtTotalIncomeNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalIncomeNum.Location = New System.Drawing.Point(256, 12)
        Me.txtTotalIncomeNum.Name = "txtTotalIncomeNum"
        Me.txtTotalIncomeNum.ReadOnly = True
        Me.txtTotalIncomeNum.Size = New System.Drawing.Size(72, 14)
        Me.txtTotalIncomeNum.TabIndex = 3
        Me.txtTotalIncomeNum.Text = "(0건)"
        '
        'lstTotalMembers
        '
        Me.lstTotalMembers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTotalMembers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstTotalMembers.FullRowSelect = True
        Me.lstTotalMembers.Location = New System.Drawing.Point(8, 8)
        Me.lstTotalMembers.Name = "lstTotalMembers"
        Me.lstTotalMembers.Size = New System.Drawing.Size(312, 519)
        Me.lstTotalMembers.SmallImageList = Me.imgListview
        Me.lstTotalMembers.TabIndex = 9
        Me.lstTotalMembers.UseCompatibleStateImageBehavior = False
        Me.lstTotalMembers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "수강 과목"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "총원"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 55
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "신규"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "출석"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "출석률"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 50
        '
        'imgListview
        '
        Me.imgListview.ImageStream = CType(resources.GetObject("imgListview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListview.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListview.Images.SetKeyName(0, "")
        Me.imgListview.Images.SetKeyName(1, "")
        '
        'txtPayEtc
        '
        Me.txtPayEtc.BackColor = System.Drawing.Color.White
        Me.txtPayEtc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayEtc.ForeColor = System.Drawing.Color.Black
        Me.txtPayEtc.Location = New System.Drawing.Point(104, 136)
        Me.txtPayEtc.Name = "txtPayEtc"
        Me.txtPayEtc.ReadOnly = True
        Me.txtPayEtc.Size = New System.Drawing.Size(136, 14)
        Me.txtPayEtc.TabIndex = 21
        Me.txtPayEtc.Text = "0원"
        Me.txtPayEtc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayExam
        '
        Me.txtPayExam.BackColor = System.Drawing.Color.White
        Me.txtPayExam.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayExam.ForeColor = System.Drawing.Color.Black
        Me.txtPayExam.Location = New System.Drawing.Point(104, 112)
        Me.txtPayExam.Name = "txtPayExam"
        Me.txtPayExam.ReadOnly = True
        Me.txtPayExam.Size = New System.Drawing.Size(136, 14)
        Me.txtPayExam.TabIndex = 20
        Me.txtPayExam.Text = "0원"
        Me.txtPayExam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayTool
        '
        Me.txtPayTool.BackColor = System.Drawing.Color.White
        Me.txtPayTool.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayTool.ForeColor = System.Drawing.Color.Black
        Me.txtPayTool.Location = New System.Drawing.Point(104, 88)
        Me.txtPayTool.Name = "txtPayTool"
        Me.txtPayTool.ReadOnly = True
        Me.txtPayTool.Size = New System.Drawing.Size(136, 14)
        Me.txtPayTool.TabIndex = 19
        Me.txtPayTool.Text = "0원"
        Me.txtPayTool.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayBook
        '
        Me.txtPayBook.BackColor = System.Drawing.Color.White
        Me.txtPayBook.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayBook.ForeColor = System.Drawing.Color.Black
        Me.txtPayBook.Location = New System.Drawing.Point(104, 64)
        Me.txtPayBook.Name = "txtPayBook"
        Me.txtPayBook.ReadOnly = True
        Me.txtPayBook.Size = New System.Drawing.Size(136, 14)
        Me.txtPayBook.TabIndex = 18
        Me.txtPayBook.Text = "0원"
        Me.txtPayBook.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayPrice
        '
        Me.txtPayPrice.BackColor = System.Drawing.Color.White
        Me.txtPayPrice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPayPrice.Location = New System.Drawing.Point(104, 40)
        Me.txtPayPrice.Name = "txtPayPrice"
        Me.txtPayPrice.ReadOnly = True
        Me.txtPayPrice.Size = New System.Drawing.Size(136, 14)
        Me.txtPayPrice.TabIndex = 17
        Me.txtPayPrice.Text = "0원"
        Me.txtPayPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPayEtc
        '
        Me.lblPayEtc.Location = New System.Drawing.Point(32, 128)
        Me.lblPayEtc.Name = "lblPayEtc"
        Me.lblPayEtc.Size = New System.Drawing.Size(56, 23)
        Me.lblPayEtc.TabIndex = 16
        Me.lblPayEtc.Text = "+기타:"
        Me.lblPayEtc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayExam
        '
        Me.lblPayExam.Location = New System.Drawing.Point(32, 104)
        Me.lblPayExam.Name = "lblPayExam"
        Me.lblPayExam.Size = New System.Drawing.Size(56, 23)
        Me.lblPayExam.TabIndex = 15
        Me.lblPayExam.Text = "+원서비:"
        Me.lblPayExam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayTool
        '
        Me.lblPayTool.Location = New System.Drawing.Point(32, 80)
        Me.lblPayTool.Name = "lblPayTool"
        Me.lblPayTool.Size = New System.Drawing.Size(56, 23)
        Me.lblPayTool.TabIndex = 14
        Me.lblPayTool.Text = "+교구비:"
        Me.lblPayTool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayBook
        '
        Me.lblPayBook.Location = New System.Drawing.Point(32, 56)
        Me.lblPayBook.Name = "lblPayBook"
        Me.lblPayBook.Size = New System.Drawing.Size(56, 23)
        Me.lblPayBook.TabIndex = 13
        Me.lblPayBook.Text = "+교재비:"
        Me.lblPayBook.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayPrice
        '
        Me.lblPayPrice.Location = New System.Drawing.Point(32, 32)
        Me.lblPayPrice.Name = "lblPayPrice"
        Me.lblPayPrice.Size = New System.Drawing.Size(56, 23)
        Me.lblPayPrice.TabIndex = 12
        Me.lblPayPrice.Text = "+수강료:"
        Me.lblPayPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalLine
        '
        Me.lblTotalLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalLine.Location = New System.Drawing.Point(8, 328)
        Me.lblTotalLine.Name = "lblTotalLine"
        Me.lblTotalLine.Size = New System.Drawing.Size(320, 1)
        Me.lblTotalLine.TabIndex = 11
        '
        'lblMemo
        '
        Me.lblMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMemo.Location = New System.Drawing.Point(8, 480)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(136, 23)
        Me.lblMemo.TabIndex = 4
        Me.lblMemo.Text = "메모:"
        Me.lblMemo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.BackColor = System.Drawing.Color.White
        Me.txtMemo.Location = New System.Drawing.Point(8, 504)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ReadOnly = True
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(744, 64)
        Me.txtMemo.TabIndex = 5
        '
        'lvIncome
        '
        Me.lvIncome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvIncome.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader14, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader13, Me.ColumnHeader15, Me.ColumnHeader11, Me.ColumnHeader16, Me.ColumnHeader12})
        Me.lvIncome.FullRowSelect = True
        Me.lvIncome.GridLines = True
        Me.lvIncome.HideSelection = False
        Me.lvIncome.Location = New System.Drawing.Point(8, 8)
        Me.lvIncome.MultiSelect = False
        Me.lvIncome.Name = "lvIncome"
        Me.lvIncome.Size = New System.Drawing.Size(744, 472)
        Me.lvIncome.SmallImageList = Me.imgIcon
        Me.lvIncome.TabIndex = 11
        Me.lvIncome.UseCompatibleStateImageBehavior = False
        Me.lvIncome.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "구분"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "일자"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 85
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "적요"
        Me.ColumnHeader8.Width = 110
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "세부내용"
        Me.ColumnHeader14.Width = 150
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "수입"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 75
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "지출"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 75
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "학생명"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "납부방법"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "카드"
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "현금영수증"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "메모"
        Me.ColumnHeader12.Width = 0
        '
        'imgIcon
        '
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcon.Images.SetKeyName(0, "")
        Me.imgIcon.Images.SetKeyName(1, "")
        Me.imgIcon.Images.SetKeyName(2, "")
        '
        'grpOption1
        '
        Me.grpOption1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpOption1.Controls.Add(Me.cboCashReceipt)
        Me.grpOption1.Controls.Add(Me.Label16)
        Me.grpOption1.Controls.Add(Me.chkValidCreditRate)
        Me.grpOption1.Controls.Add(Me.cboPayMethod)
        Me.grpOption1.Controls.Add(Me.Label13)
        Me.grpOption1.Controls.Add(Me.chkHighPriceCheck)
        Me.grpOption1.Controls.Add(Me.btnSearch)
        Me.grpOption1.Controls.Add(Me.txtKeyword)
        Me.grpOption1.Controls.Add(Me.Label3)
        Me.grpOption1.Controls.Add(Me.chkViewOutcome)
        Me.grpOption1.Controls.Add(Me.chkViewIncome)
        Me.grpOption1.Controls.Add(Me.lblSubject)
        Me.grpOption1.Controls.Add(Me.Label2)
        Me.grpOption1.Controls.Add(Me.cboTitle1)
        Me.grpOption1.Controls.Add(Me.cboTitle2)
        Me.grpOption1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOption1.Location = New System.Drawing.Point(8, 64)
        Me.grpOption1.Name = "grpOption1"
        Me.grpOption1.Size = New System.Drawing.Size(1086, 88)
        Me.grpOption1.TabIndex = 58
        Me.grpOption1.TabStop = False
        Me.grpOption1.Text = "검색"
        '
        'cboCashReceipt
        '
        Me.cboCashReceipt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCashReceipt.DropDownWidth = 128
        Me.cboCashReceipt.Items.AddRange(New Object() {"전체 보기", "발급건 전체 보기", "국세청 등록건 보기", "발급 표기건 보기", "미발급건만 보기"})
        Me.cboCashReceipt.Location = New System.Drawing.Point(688, 50)
        Me.cboCashReceipt.Name = "cboCashReceipt"
        Me.cboCashReceipt.Size = New System.Drawing.Size(128, 20)
        Me.cboCashReceipt.TabIndex = 66
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(688, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 23)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "현금영수증:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkValidCreditRate
        '
        Me.chkValidCreditRate.Checked = True
        Me.chkValidCreditRate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkValidCreditRate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkValidCreditRate.Location = New System.Drawing.Point(136, 52)
        Me.chkValidCreditRate.Name = "chkValidCreditRate"
        Me.chkValidCreditRate.Size = New System.Drawing.Size(112, 24)
        Me.chkValidCreditRate.TabIndex = 64
        Me.chkValidCreditRate.Text = "카드 수수료 적용"
        '
        'cboPayMethod
        '
        Me.cboPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayMethod.DropDownWidth = 128
        Me.cboPayMethod.Items.AddRange(New Object() {"결제 구분", "현금 결제", "카드 결제", "수표 결제", "통장 입금", "자동 이체", "기타 결제", "CMS 입금"})
        Me.cboPayMethod.Location = New System.Drawing.Point(552, 50)
        Me.cboPayMethod.Name = "cboPayMethod"
        Me.cboPayMethod.Size = New System.Drawing.Size(128, 20)
        Me.cboPayMethod.TabIndex = 63
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(552, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 23)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "결제 방법:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHighPriceCheck
        '
        Me.chkHighPriceCheck.Checked = True
        Me.chkHighPriceCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHighPriceCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkHighPriceCheck.Location = New System.Drawing.Point(24, 52)
        Me.chkHighPriceCheck.Name = "chkHighPriceCheck"
        Me.chkHighPriceCheck.Size = New System.Drawing.Size(104, 24)
        Me.chkHighPriceCheck.TabIndex = 61
        Me.chkHighPriceCheck.Text = "고액 내역 강조"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch.Location = New System.Drawing.Point(944, 48)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 24)
        Me.btnSearch.TabIndex = 60
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(832, 50)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(104, 21)
        Me.txtKeyword.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(832, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "세부내용검색:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkViewOutcome
        '
        Me.chkViewOutcome.Checked = True
        Me.chkViewOutcome.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewOutcome.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewOutcome.Location = New System.Drawing.Point(136, 24)
        Me.chkViewOutcome.Name = "chkViewOutcome"
        Me.chkViewOutcome.Size = New System.Drawing.Size(72, 24)
        Me.chkViewOutcome.TabIndex = 57
        Me.chkViewOutcome.Text = "지출보기"
        '
        'chkViewIncome
        '
        Me.chkViewIncome.Checked = True
        Me.chkViewIncome.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewIncome.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewIncome.Location = New System.Drawing.Point(24, 24)
        Me.chkViewIncome.Name = "chkViewIncome"
        Me.chkViewIncome.Size = New System.Drawing.Size(72, 24)
        Me.chkViewIncome.TabIndex = 56
        Me.chkViewIncome.Text = "수입보기"
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(264, 24)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(100, 23)
        Me.lblSubject.TabIndex = 53
        Me.lblSubject.Text = "수입 적요:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(408, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "지출 적요:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTitle1
        '
        Me.cboTitle1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle1.DropDownWidth = 152
        Me.cboTitle1.Items.AddRange(New Object() {"적요선택", "수강료", "교재비", "교구비", "원서비", "기타"})
        Me.cboTitle1.Location = New System.Drawing.Point(264, 50)
        Me.cboTitle1.Name = "cboTitle1"
        Me.cboTitle1.Size = New System.Drawing.Size(136, 20)
        Me.cboTitle1.TabIndex = 51
        '
        'cboTitle2
        '
        Me.cboTitle2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle2.DropDownWidth = 152
        Me.cboTitle2.Items.AddRange(New Object() {"적요선택", "운영", "세금", "급여", "식비", "환불", "교재입고", "기타"})
        Me.cboTitle2.Location = New System.Drawing.Point(408, 50)
        Me.cboTitle2.Name = "cboTitle2"
        Me.cboTitle2.Size = New System.Drawing.Size(136, 20)
        Me.cboTitle2.TabIndex = 51
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(336, 560)
        Me.TabControl1.TabIndex = 59
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.txtEtcCount)
        Me.TabPage1.Controls.Add(Me.txtEtcSum)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txtOnlineCount)
        Me.TabPage1.Controls.Add(Me.txtOnlineSum)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtCheckCount)
        Me.TabPage1.Controls.Add(Me.txtCheckSum)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtReceiptCount)
        Me.TabPage1.Controls.Add(Me.txtReceiptSum)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtOutcomeRefund)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtOutcomeEtc)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtOutcomeFood)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtOutcomePay)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtOutcomeTax)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtOutcomeManage)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtCardCount)
        Me.TabPage1.Controls.Add(Me.txtCashCount)
        Me.TabPage1.Controls.Add(Me.txtCardSum)
        Me.TabPage1.Controls.Add(Me.txtCashSum)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtPayBook)
        Me.TabPage1.Controls.Add(Me.txtTotalIncome)
        Me.TabPage1.Controls.Add(Me.txtPayPrice)
        Me.TabPage1.Controls.Add(Me.lblTotalLine)
        Me.TabPage1.Controls.Add(Me.txtTotalExpenseNum)
        Me.TabPage1.Controls.Add(Me.lblPayEtc)
        Me.TabPage1.Controls.Add(Me.lblTotalIncome)
        Me.TabPage1.Controls.Add(Me.txtTotalIncomeNum)
        Me.TabPage1.Controls.Add(Me.lblTotalExpense)
        Me.TabPage1.Controls.Add(Me.lblPayTool)
        Me.TabPage1.Controls.Add(Me.txtPayEtc)
        Me.TabPage1.Controls.Add(Me.lblTotalSum)
        Me.TabPage1.Controls.Add(Me.lblPayPrice)
        Me.TabPage1.Controls.Add(Me.lblPayExam)
        Me.TabPage1.Controls.Add(Me.txtPayExam)
        Me.TabPage1.Controls.Add(Me.lblPayBook)
        Me.TabPage1.Controls.Add(Me.txtPayTool)
        Me.TabPage1.Controls.Add(Me.txtTotalSum)
        Me.TabPage1.Controls.Add(Me.txtTotalExpense)
        Me.TabPage1.Controls.Add(Me.lblEqual)
        Me.TabPage1.Controls.Add(Me.lblMinus)
        Me.TabPage1.Controls.Add(Me.lblPlus)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(328, 534)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "통계"
        '
        'txtEtcCount
        '
        Me.txtEtcCount.BackColor = System.Drawing.Color.White
        Me.txtEtcCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEtcCount.Location = New System.Drawing.Point(256, 476)
        Me.txtEtcCount.Name = "txtEtcCount"
        Me.txtEtcCount.ReadOnly = True
        Me.txtEtcCount.Size = New System.Drawing.Size(72, 14)
        Me.txtEtcCount.TabIndex = 51
        Me.txtEtcCount.Text = "(0건)"
        '
        'txtEtcSum
        '
        Me.txtEtcSum.BackColor = System.Drawing.Color.White
        Me.txtEtcSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEtcSum.ForeColor = System.Drawing.Color.Black
        Me.txtEtcSum.Location = New System.Drawing.Point(104, 476)
        Me.txtEtcSum.Name = "txtEtcSum"
        Me.txtEtcSum.ReadOnly = True
        Me.txtEtcSum.Size = New System.Drawing.Size(136, 14)
        Me.txtEtcSum.TabIndex = 50
        Me.txtEtcSum.Text = "0원"
        Me.txtEtcSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.Location = New System.Drawing.Point(24, 472)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 23)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "기타:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOnlineCount
        '
        Me.txtOnlineCount.BackColor = System.Drawing.Color.White
        Me.txtOnlineCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOnlineCount.Location = New System.Drawing.Point(256, 452)
        Me.txtOnlineCount.Name = "txtOnlineCount"
        Me.txtOnlineCount.ReadOnly = True
        Me.txtOnlineCount.Size = New System.Drawing.Size(72, 14)
        Me.txtOnlineCount.TabIndex = 48
        Me.txtOnlineCount.Text = "(0건)"
        '
        'txtOnlineSum
        '
        Me.txtOnlineSum.BackColor = System.Drawing.Color.White
        Me.txtOnlineSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOnlineSum.ForeColor = System.Drawing.Color.Black
        Me.txtOnlineSum.Location = New System.Drawing.Point(104, 452)
        Me.txtOnlineSum.Name = "txtOnlineSum"
        Me.txtOnlineSum.ReadOnly = True
        Me.txtOnlineSum.Size = New System.Drawing.Size(136, 14)
        Me.txtOnlineSum.TabIndex = 47
        Me.txtOnlineSum.Text = "0원"
        Me.txtOnlineSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.Location = New System.Drawing.Point(24, 448)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 23)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "통장:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheckCount
        '
        Me.txtCheckCount.BackColor = System.Drawing.Color.White
        Me.txtCheckCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCheckCount.Location = New System.Drawing.Point(256, 428)
        Me.txtCheckCount.Name = "txtCheckCount"
        Me.txtCheckCount.ReadOnly = True
        Me.txtCheckCount.Size = New System.Drawing.Size(72, 14)
        Me.txtCheckCount.TabIndex = 45
        Me.txtCheckCount.Text = "(0건)"
        '
        'txtCheckSum
        '
        Me.txtCheckSum.BackColor = System.Drawing.Color.White
        Me.txtCheckSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCheckSum.ForeColor = System.Drawing.Color.Black
        Me.txtCheckSum.Location = New System.Drawing.Point(104, 428)
        Me.txtCheckSum.Name = "txtCheckSum"
        Me.txtCheckSum.ReadOnly = True
        Me.txtCheckSum.Size = New System.Drawing.Size(136, 14)
        Me.txtCheckSum.TabIndex = 44
        Me.txtCheckSum.Text = "0원"
        Me.txtCheckSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 424)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "수표:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReceiptCount
        '
        Me.txtReceiptCount.BackColor = System.Drawing.Color.White
        Me.txtReceiptCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReceiptCount.Location = New System.Drawing.Point(256, 500)
        Me.txtReceiptCount.Name = "txtReceiptCount"
        Me.txtReceiptCount.ReadOnly = True
        Me.txtReceiptCount.Size = New System.Drawing.Size(72, 14)
        Me.txtReceiptCount.TabIndex = 42
        Me.txtReceiptCount.Text = "(0건)"
        '
        'txtReceiptSum
        '
        Me.txtReceiptSum.BackColor = System.Drawing.Color.White
        Me.txtReceiptSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReceiptSum.ForeColor = System.Drawing.Color.Black
        Me.txtReceiptSum.Location = New System.Drawing.Point(104, 500)
        Me.txtReceiptSum.Name = "txtReceiptSum"
        Me.txtReceiptSum.ReadOnly = True
        Me.txtReceiptSum.Size = New System.Drawing.Size(136, 14)
        Me.txtReceiptSum.TabIndex = 41
        Me.txtReceiptSum.Text = "0원"
        Me.txtReceiptSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label12.Location = New System.Drawing.Point(24, 496)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "현금영수증:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutcomeRefund
        '
        Me.txtOutcomeRefund.BackColor = System.Drawing.Color.White
        Me.txtOutcomeRefund.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOutcomeRefund.ForeColor = System.Drawing.Color.Black
        Me.txtOutcomeRefund.Location = New System.Drawing.Point(104, 284)
        Me.txtOutcomeRefund.Name = "txtOutcomeRefund"
        Me.txtOutcomeRefund.ReadOnly = True
        Me.txtOutcomeRefund.Size = New System.Drawing.Size(136, 14)
        Me.txtOutcomeRefund.TabIndex = 39
        Me.txtOutcomeRefund.Text = "0원"
        Me.txtOutcomeRefund.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(32, 280)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 23)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "+환불:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutcomeEtc
        '
        Me.txtOutcomeEtc.BackColor = System.Drawing.Color.White
        Me.txtOutcomeEtc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOutcomeEtc.ForeColor = System.Drawing.Color.Black
        Me.txtOutcomeEtc.Location = New System.Drawing.Point(104, 308)
        Me.txtOutcomeEtc.Name = "txtOutcomeEtc"
        Me.txtOutcomeEtc.ReadOnly = True
        Me.txtOutcomeEtc.Size = New System.Drawing.Size(136, 14)
        Me.txtOutcomeEtc.TabIndex = 37
        Me.txtOutcomeEtc.Text = "0원"
        Me.txtOutcomeEtc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(32, 304)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "+기타:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutcomeFood
        '
        Me.txtOutcomeFood.BackColor = System.Drawing.Color.White
        Me.txtOutcomeFood.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOutcomeFood.ForeColor = System.Drawing.Color.Black
        Me.txtOutcomeFood.Location = New System.Drawing.Point(104, 260)
        Me.txtOutcomeFood.Name = "txtOutcomeFood"
        Me.txtOutcomeFood.ReadOnly = True
        Me.txtOutcomeFood.Size = New System.Drawing.Size(136, 14)
        Me.txtOutcomeFood.TabIndex = 35
        Me.txtOutcomeFood.Text = "0원"
        Me.txtOutcomeFood.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(32, 256)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "+식비:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutcomePay
        '
        Me.txtOutcomePay.BackColor = System.Drawing.Color.White
        Me.txtOutcomePay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOutcomePay.ForeColor = System.Drawing.Color.Black
        Me.txtOutcomePay.Location = New System.Drawing.Point(104, 236)
        Me.txtOutcomePay.Name = "txtOutcomePay"
        Me.txtOutcomePay.ReadOnly = True
        Me.txtOutcomePay.Size = New System.Drawing.Size(136, 14)
        Me.txtOutcomePay.TabIndex = 33
        Me.txtOutcomePay.Text = "0원"
        Me.txtOutcomePay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(32, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "+급여:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutcomeTax
        '
        Me.txtOutcomeTax.BackColor = System.Drawing.Color.White
        Me.txtOutcomeTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOutcomeTax.ForeColor = System.Drawing.Color.Black
        Me.txtOutcomeTax.Location = New System.Drawing.Point(104, 212)
        Me.txtOutcomeTax.Name = "txtOutcomeTax"
        Me.txtOutcomeTax.ReadOnly = True
        Me.txtOutcomeTax.Size = New System.Drawing.Size(136, 14)
        Me.txtOutcomeTax.TabIndex = 31
        Me.txtOutcomeTax.Text = "0원"
        Me.txtOutcomeTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(32, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "+세금:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutcomeManage
        '
        Me.txtOutcomeManage.BackColor = System.Drawing.Color.White
        Me.txtOutcomeManage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOutcomeManage.ForeColor = System.Drawing.Color.Black
        Me.txtOutcomeManage.Location = New System.Drawing.Point(104, 188)
        Me.txtOutcomeManage.Name = "txtOutcomeManage"
        Me.txtOutcomeManage.ReadOnly = True
        Me.txtOutcomeManage.Size = New System.Drawing.Size(136, 14)
        Me.txtOutcomeManage.TabIndex = 29
        Me.txtOutcomeManage.Text = "0원"
        Me.txtOutcomeManage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "+운영:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCardCount
        '
        Me.txtCardCount.BackColor = System.Drawing.Color.White
        Me.txtCardCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCardCount.Location = New System.Drawing.Point(256, 404)
        Me.txtCardCount.Name = "txtCardCount"
        Me.txtCardCount.ReadOnly = True
        Me.txtCardCount.Size = New System.Drawing.Size(72, 14)
        Me.txtCardCount.TabIndex = 27
        Me.txtCardCount.Text = "(0건)"
        '
        'txtCashCount
        '
        Me.txtCashCount.BackColor = System.Drawing.Color.White
        Me.txtCashCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCashCount.Location = New System.Drawing.Point(256, 380)
        Me.txtCashCount.Name = "txtCashCount"
        Me.txtCashCount.ReadOnly = True
        Me.txtCashCount.Size = New System.Drawing.Size(72, 14)
        Me.txtCashCount.TabIndex = 26
        Me.txtCashCount.Text = "(0건)"
        '
        'txtCardSum
        '
        Me.txtCardSum.BackColor = System.Drawing.Color.White
        Me.txtCardSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCardSum.ForeColor = System.Drawing.Color.Black
        Me.txtCardSum.Location = New System.Drawing.Point(104, 404)
        Me.txtCardSum.Name = "txtCardSum"
        Me.txtCardSum.ReadOnly = True
        Me.txtCardSum.Size = New System.Drawing.Size(136, 14)
        Me.txtCardSum.TabIndex = 25
        Me.txtCardSum.Text = "0원"
        Me.txtCardSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCashSum
        '
        Me.txtCashSum.BackColor = System.Drawing.Color.White
        Me.txtCashSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCashSum.ForeColor = System.Drawing.Color.Black
        Me.txtCashSum.Location = New System.Drawing.Point(104, 380)
        Me.txtCashSum.Name = "txtCashSum"
        Me.txtCashSum.ReadOnly = True
        Me.txtCashSum.Size = New System.Drawing.Size(136, 14)
        Me.txtCashSum.TabIndex = 24
        Me.txtCashSum.Text = "0원"
        Me.txtCashSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 400)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "카드:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 376)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "현금:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.lstTotalMembers)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(328, 534)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "수강생 통계"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(0, 152)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1106, 576)
        Me.Panel1.TabIndex = 60
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lvIncome)
        Me.Panel3.Controls.Add(Me.lblMemo)
        Me.Panel3.Controls.Add(Me.txtMemo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(754, 576)
        Me.Panel3.TabIndex = 62
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(754, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(8, 576)
        Me.Splitter1.TabIndex = 61
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(762, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(344, 576)
        Me.Panel2.TabIndex = 60
        '
        'frmTodayTotal
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(1104, 726)
        Me.Controls.Add(Me.grpOption1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTodayTotal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "일일 마감 현황"
        Me.pnlToolbar.ResumeLayout(False)
        Me.grpOption1.ResumeLayout(False)
        Me.grpOption1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
