Partial Class frmPayment
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPayment))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpInfo1 = New System.Windows.Forms.GroupBox
        Me.dtpCmsPayDate = New System.Windows.Forms.DateTimePicker
        Me.lblCMS = New System.Windows.Forms.Label
        Me.btnInitDiscount = New System.Windows.Forms.Button
        Me.btnDiscount = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtRecentPay = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPrePay = New System.Windows.Forms.ComboBox
        Me.lblPrePay = New System.Windows.Forms.Label
        Me.dtpPaydate = New System.Windows.Forms.DateTimePicker
        Me.lblPaydate = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtPriceTotal = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboPayDiv = New System.Windows.Forms.ComboBox
        Me.lblPriceSubject = New System.Windows.Forms.Label
        Me.txtPriceSubject = New System.Windows.Forms.TextBox
        Me.txtPriceBook = New System.Windows.Forms.TextBox
        Me.lblPriceBook = New System.Windows.Forms.Label
        Me.lblPriceEtc = New System.Windows.Forms.Label
        Me.txtPriceEtc = New System.Windows.Forms.TextBox
        Me.chkSms = New System.Windows.Forms.CheckBox
        Me.chkPrint = New System.Windows.Forms.CheckBox
        Me.dgridUncollect = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridBoolColumn1 = New System.Windows.Forms.DataGridBoolColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.grpInfo2 = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboPayDivEtc = New System.Windows.Forms.ComboBox
        Me.cboPayDivExam = New System.Windows.Forms.ComboBox
        Me.cboPayDivTool = New System.Windows.Forms.ComboBox
        Me.cboPayDivBook = New System.Windows.Forms.ComboBox
        Me.lblUncollect = New System.Windows.Forms.Label
        Me.txtUncollect = New System.Windows.Forms.TextBox
        Me.lblPriceExam = New System.Windows.Forms.Label
        Me.txtPriceExam = New System.Windows.Forms.TextBox
        Me.lblPriceTool = New System.Windows.Forms.Label
        Me.txtPriceTool = New System.Windows.Forms.TextBox
        Me.btnUncollectMemo = New System.Windows.Forms.Button
        Me.cboPayCard = New System.Windows.Forms.ComboBox
        Me.chkCashReceipt = New System.Windows.Forms.CheckBox
        Me.lvUncollect = New System.Windows.Forms.ListView
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu
        Me.cmSelectAll = New System.Windows.Forms.MenuItem
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem
        Me.cmInvertAll = New System.Windows.Forms.MenuItem
        Me.btnToDetail = New System.Windows.Forms.Button
        Me.pnlDetail = New System.Windows.Forms.Panel
        Me.btnToSimple = New System.Windows.Forms.Button
        Me.grpSmsPreview = New System.Windows.Forms.GroupBox
        Me.txtSmsPreview = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pnlSimple = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSimplePriceTotal = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtSimpleName = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtSimpleCode = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.btnSimpleOK = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.imgDisButton = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnHelpPageView = New System.Windows.Forms.Label
        Me.grpInfo1.SuspendLayout()
        CType(Me.dgridUncollect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInfo2.SuspendLayout()
        Me.pnlDetail.SuspendLayout()
        Me.grpSmsPreview.SuspendLayout()
        Me.pnlSimple.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(384, 312)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(480, 312)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "취소"
        '
        'grpInfo1
        '
        Me.grpInfo1.Controls.Add(Me.dtpCmsPayDate)
        Me.grpInfo1.Controls.Add(Me.lblCMS)
        Me.grpInfo1.Controls.Add(Me.btnInitDiscount)
        Me.grpInfo1.Controls.Add(Me.btnDiscount)
        Me.grpInfo1.Controls.Add(Me.Label5)
        Me.grpInfo1.Controls.Add(Me.txtRecentPay)
        Me.grpInfo1.Controls.Add(Me.Label2)
        Me.grpInfo1.Controls.Add(Me.cboPrePay)
        Me.grpInfo1.Controls.Add(Me.lblPrePay)
        Me.grpInfo1.Controls.Add(Me.dtpPaydate)
        Me.grpInfo1.Controls.Add(Me.lblPaydate)
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.Controls.Add(Me.txtCode)
        Me.grpInfo1.Controls.Add(Me.lblCode)
        Me.grpInfo1.Controls.Add(Me.txtPriceTotal)
        Me.grpInfo1.Controls.Add(Me.Label1)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(0, 8)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(280, 224)
        Me.grpInfo1.TabIndex = 1
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "납부자"
        '
        'dtpCmsPayDate
        '
        Me.dtpCmsPayDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpCmsPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCmsPayDate.Location = New System.Drawing.Point(88, 152)
        Me.dtpCmsPayDate.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.dtpCmsPayDate.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpCmsPayDate.Name = "dtpCmsPayDate"
        Me.dtpCmsPayDate.Size = New System.Drawing.Size(128, 21)
        Me.dtpCmsPayDate.TabIndex = 5
        Me.dtpCmsPayDate.Visible = False
        '
        'lblCMS
        '
        Me.lblCMS.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCMS.Location = New System.Drawing.Point(16, 152)
        Me.lblCMS.Name = "lblCMS"
        Me.lblCMS.Size = New System.Drawing.Size(72, 24)
        Me.lblCMS.TabIndex = 8
        Me.lblCMS.Text = "CMS출금일:"
        Me.lblCMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnInitDiscount
        '
        Me.btnInitDiscount.BackColor = System.Drawing.SystemColors.Control
        Me.btnInitDiscount.BackgroundImage = CType(resources.GetObject("btnInitDiscount.BackgroundImage"), System.Drawing.Image)
        Me.btnInitDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnInitDiscount.ImageIndex = 0
        Me.btnInitDiscount.Location = New System.Drawing.Point(224, 119)
        Me.btnInitDiscount.Name = "btnInitDiscount"
        Me.btnInitDiscount.Size = New System.Drawing.Size(40, 24)
        Me.btnInitDiscount.TabIndex = 20
        Me.btnInitDiscount.Tag = "1"
        '
        'btnDiscount
        '
        Me.btnDiscount.BackColor = System.Drawing.SystemColors.Control
        Me.btnDiscount.BackgroundImage = CType(resources.GetObject("btnDiscount.BackgroundImage"), System.Drawing.Image)
        Me.btnDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDiscount.ImageIndex = 0
        Me.btnDiscount.Location = New System.Drawing.Point(176, 119)
        Me.btnDiscount.Name = "btnDiscount"
        Me.btnDiscount.Size = New System.Drawing.Size(40, 24)
        Me.btnDiscount.TabIndex = 19
        Me.btnDiscount.Tag = "1"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(240, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 24)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRecentPay
        '
        Me.txtRecentPay.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRecentPay.Location = New System.Drawing.Point(88, 152)
        Me.txtRecentPay.Name = "txtRecentPay"
        Me.txtRecentPay.Size = New System.Drawing.Size(184, 23)
        Me.txtRecentPay.TabIndex = 11
        Me.txtRecentPay.Text = "납부 내역이 없습니다."
        Me.txtRecentPay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "최근납부:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPrePay
        '
        Me.cboPrePay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrePay.Items.AddRange(New Object() {"없음", "1개월", "2개월", "3개월", "4개월", "5개월", "6개월", "7개월", "8개월", "9개월", "10개월", "11개월", "12개월"})
        Me.cboPrePay.Location = New System.Drawing.Point(88, 121)
        Me.cboPrePay.Name = "cboPrePay"
        Me.cboPrePay.Size = New System.Drawing.Size(80, 20)
        Me.cboPrePay.TabIndex = 7
        '
        'lblPrePay
        '
        Me.lblPrePay.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPrePay.Location = New System.Drawing.Point(16, 120)
        Me.lblPrePay.Name = "lblPrePay"
        Me.lblPrePay.Size = New System.Drawing.Size(72, 23)
        Me.lblPrePay.TabIndex = 6
        Me.lblPrePay.Text = "선납옵션:"
        Me.lblPrePay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPaydate
        '
        Me.dtpPaydate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpPaydate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPaydate.Location = New System.Drawing.Point(88, 89)
        Me.dtpPaydate.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.dtpPaydate.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpPaydate.Name = "dtpPaydate"
        Me.dtpPaydate.Size = New System.Drawing.Size(128, 21)
        Me.dtpPaydate.TabIndex = 5
        '
        'lblPaydate
        '
        Me.lblPaydate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPaydate.Location = New System.Drawing.Point(16, 88)
        Me.lblPaydate.Name = "lblPaydate"
        Me.lblPaydate.Size = New System.Drawing.Size(72, 23)
        Me.lblPaydate.TabIndex = 4
        Me.lblPaydate.Text = "납부일자:"
        Me.lblPaydate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Control
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.Location = New System.Drawing.Point(96, 60)
        Me.txtName.MaxLength = 6
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(104, 14)
        Me.txtName.TabIndex = 3
        Me.txtName.TabStop = False
        Me.txtName.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(72, 23)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "학생명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Control
        Me.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCode.Location = New System.Drawing.Point(96, 28)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(104, 14)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        Me.txtCode.Text = ""
        '
        'lblCode
        '
        Me.lblCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCode.Location = New System.Drawing.Point(16, 24)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(72, 23)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "학생번호:"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceTotal
        '
        Me.txtPriceTotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtPriceTotal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.txtPriceTotal.Font = New System.Drawing.Font("돋움", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPriceTotal.ForeColor = System.Drawing.Color.Red
        Me.txtPriceTotal.Location = New System.Drawing.Point(88, 184)
        Me.txtPriceTotal.Name = "txtPriceTotal"
        Me.txtPriceTotal.Size = New System.Drawing.Size(144, 24)
        Me.txtPriceTotal.TabIndex = 9
        Me.txtPriceTotal.Text = "0"
        Me.txtPriceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "총 납부금:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPayDiv
        '
        Me.cboPayDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDiv.Items.AddRange(New Object() {"현금 결제", "카드 결제", "수표 결제", "통장 입금", "자동 이체", "기타 납부"})
        Me.cboPayDiv.Location = New System.Drawing.Point(192, 26)
        Me.cboPayDiv.Name = "cboPayDiv"
        Me.cboPayDiv.Size = New System.Drawing.Size(88, 20)
        Me.cboPayDiv.TabIndex = 2
        Me.cboPayDiv.TabStop = False
        '
        'lblPriceSubject
        '
        Me.lblPriceSubject.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPriceSubject.Location = New System.Drawing.Point(16, 24)
        Me.lblPriceSubject.Name = "lblPriceSubject"
        Me.lblPriceSubject.Size = New System.Drawing.Size(80, 24)
        Me.lblPriceSubject.TabIndex = 0
        Me.lblPriceSubject.Text = "수강료:"
        Me.lblPriceSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceSubject
        '
        Me.txtPriceSubject.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriceSubject.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriceSubject.Location = New System.Drawing.Point(96, 26)
        Me.txtPriceSubject.MaxLength = 6
        Me.txtPriceSubject.Name = "txtPriceSubject"
        Me.txtPriceSubject.ReadOnly = True
        Me.txtPriceSubject.Size = New System.Drawing.Size(88, 21)
        Me.txtPriceSubject.TabIndex = 1
        Me.txtPriceSubject.Tag = "0"
        Me.txtPriceSubject.Text = "0"
        Me.txtPriceSubject.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPriceBook
        '
        Me.txtPriceBook.BackColor = System.Drawing.Color.White
        Me.txtPriceBook.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriceBook.Location = New System.Drawing.Point(96, 58)
        Me.txtPriceBook.MaxLength = 6
        Me.txtPriceBook.Name = "txtPriceBook"
        Me.txtPriceBook.ReadOnly = True
        Me.txtPriceBook.Size = New System.Drawing.Size(88, 21)
        Me.txtPriceBook.TabIndex = 4
        Me.txtPriceBook.Tag = "0"
        Me.txtPriceBook.Text = "0"
        Me.txtPriceBook.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPriceBook
        '
        Me.lblPriceBook.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPriceBook.Location = New System.Drawing.Point(16, 56)
        Me.lblPriceBook.Name = "lblPriceBook"
        Me.lblPriceBook.Size = New System.Drawing.Size(80, 24)
        Me.lblPriceBook.TabIndex = 3
        Me.lblPriceBook.Text = "교재비:"
        Me.lblPriceBook.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriceEtc
        '
        Me.lblPriceEtc.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPriceEtc.Location = New System.Drawing.Point(16, 152)
        Me.lblPriceEtc.Name = "lblPriceEtc"
        Me.lblPriceEtc.Size = New System.Drawing.Size(80, 24)
        Me.lblPriceEtc.TabIndex = 12
        Me.lblPriceEtc.Text = "기타:"
        Me.lblPriceEtc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceEtc
        '
        Me.txtPriceEtc.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriceEtc.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriceEtc.Location = New System.Drawing.Point(96, 154)
        Me.txtPriceEtc.MaxLength = 6
        Me.txtPriceEtc.Name = "txtPriceEtc"
        Me.txtPriceEtc.Size = New System.Drawing.Size(88, 21)
        Me.txtPriceEtc.TabIndex = 13
        Me.txtPriceEtc.Tag = "0"
        Me.txtPriceEtc.Text = "0"
        Me.txtPriceEtc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkSms
        '
        Me.chkSms.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.chkSms.Checked = True
        Me.chkSms.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSms.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSms.Location = New System.Drawing.Point(136, 312)
        Me.chkSms.Name = "chkSms"
        Me.chkSms.Size = New System.Drawing.Size(136, 24)
        Me.chkSms.TabIndex = 5
        Me.chkSms.Text = "납부 알림 SMS 발송"
        '
        'chkPrint
        '
        Me.chkPrint.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.chkPrint.Checked = True
        Me.chkPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrint.Location = New System.Drawing.Point(40, 312)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(88, 24)
        Me.chkPrint.TabIndex = 4
        Me.chkPrint.Text = "영수증 인쇄"
        '
        'dgridUncollect
        '
        Me.dgridUncollect.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgridUncollect.CaptionVisible = False
        Me.dgridUncollect.DataMember = ""
        Me.dgridUncollect.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgridUncollect.Location = New System.Drawing.Point(8, 8)
        Me.dgridUncollect.Name = "dgridUncollect"
        Me.dgridUncollect.ParentRowsVisible = False
        Me.dgridUncollect.ReadOnly = True
        Me.dgridUncollect.RowHeadersVisible = False
        Me.dgridUncollect.Size = New System.Drawing.Size(664, 112)
        Me.dgridUncollect.TabIndex = 2
        Me.dgridUncollect.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        Me.dgridUncollect.TabStop = False
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.AllowSorting = False
        Me.DataGridTableStyle1.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTableStyle1.ColumnHeadersVisible = False
        Me.DataGridTableStyle1.DataGrid = Me.dgridUncollect
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridBoolColumn1, Me.DataGridTextBoxColumn2, Me.DataGridTextBoxColumn5, Me.DataGridTextBoxColumn3, Me.DataGridTextBoxColumn4})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = "dtUncollect"
        Me.DataGridTableStyle1.RowHeadersVisible = False
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.MappingName = "no"
        Me.DataGridTextBoxColumn1.NullText = ""
        Me.DataGridTextBoxColumn1.ReadOnly = True
        Me.DataGridTextBoxColumn1.Width = 40
        '
        'DataGridBoolColumn1
        '
        Me.DataGridBoolColumn1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridBoolColumn1.FalseValue = False
        Me.DataGridBoolColumn1.HeaderText = "선택"
        Me.DataGridBoolColumn1.MappingName = "selected"
        Me.DataGridBoolColumn1.NullText = ""
        Me.DataGridBoolColumn1.NullValue = CType(resources.GetObject("DataGridBoolColumn1.NullValue"), Object)
        Me.DataGridBoolColumn1.TrueValue = True
        Me.DataGridBoolColumn1.Width = 40
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "수강 과목"
        Me.DataGridTextBoxColumn2.MappingName = "pricetitle"
        Me.DataGridTextBoxColumn2.NullText = ""
        Me.DataGridTextBoxColumn2.ReadOnly = True
        Me.DataGridTextBoxColumn2.Width = 200
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridTextBoxColumn5.Format = "##월분"
        Me.DataGridTextBoxColumn5.FormatInfo = Nothing
        Me.DataGridTextBoxColumn5.HeaderText = "월분"
        Me.DataGridTextBoxColumn5.MappingName = "paymonth"
        Me.DataGridTextBoxColumn5.NullText = ""
        Me.DataGridTextBoxColumn5.ReadOnly = True
        Me.DataGridTextBoxColumn5.Width = 60
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridTextBoxColumn3.Format = "#,###원"
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "수강료"
        Me.DataGridTextBoxColumn3.MappingName = "price"
        Me.DataGridTextBoxColumn3.NullText = ""
        Me.DataGridTextBoxColumn3.ReadOnly = True
        Me.DataGridTextBoxColumn3.Width = 110
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridTextBoxColumn4.Format = "yy년 MM월 dd일"
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.HeaderText = "납부일"
        Me.DataGridTextBoxColumn4.MappingName = "paydate"
        Me.DataGridTextBoxColumn4.NullText = ""
        Me.DataGridTextBoxColumn4.ReadOnly = True
        Me.DataGridTextBoxColumn4.Width = 110
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.btnSearch)
        Me.grpInfo2.Controls.Add(Me.cboPayDivEtc)
        Me.grpInfo2.Controls.Add(Me.cboPayDivExam)
        Me.grpInfo2.Controls.Add(Me.cboPayDivTool)
        Me.grpInfo2.Controls.Add(Me.cboPayDivBook)
        Me.grpInfo2.Controls.Add(Me.lblUncollect)
        Me.grpInfo2.Controls.Add(Me.txtUncollect)
        Me.grpInfo2.Controls.Add(Me.lblPriceExam)
        Me.grpInfo2.Controls.Add(Me.txtPriceExam)
        Me.grpInfo2.Controls.Add(Me.lblPriceTool)
        Me.grpInfo2.Controls.Add(Me.txtPriceTool)
        Me.grpInfo2.Controls.Add(Me.lblPriceSubject)
        Me.grpInfo2.Controls.Add(Me.txtPriceSubject)
        Me.grpInfo2.Controls.Add(Me.lblPriceEtc)
        Me.grpInfo2.Controls.Add(Me.txtPriceBook)
        Me.grpInfo2.Controls.Add(Me.lblPriceBook)
        Me.grpInfo2.Controls.Add(Me.txtPriceEtc)
        Me.grpInfo2.Controls.Add(Me.cboPayDiv)
        Me.grpInfo2.Controls.Add(Me.btnUncollectMemo)
        Me.grpInfo2.Controls.Add(Me.cboPayCard)
        Me.grpInfo2.Controls.Add(Me.chkCashReceipt)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(288, 8)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(376, 224)
        Me.grpInfo2.TabIndex = 2
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "납부 내역"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch.Location = New System.Drawing.Point(288, 56)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 24)
        Me.btnSearch.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnSearch, "교재 선택")
        '
        'cboPayDivEtc
        '
        Me.cboPayDivEtc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDivEtc.Items.AddRange(New Object() {"현금 결제", "현금영수증", "카드 결제", "수표 결제", "통장 입금", "자동 이체", "기타 납부"})
        Me.cboPayDivEtc.Location = New System.Drawing.Point(192, 154)
        Me.cboPayDivEtc.Name = "cboPayDivEtc"
        Me.cboPayDivEtc.Size = New System.Drawing.Size(88, 20)
        Me.cboPayDivEtc.TabIndex = 14
        Me.cboPayDivEtc.TabStop = False
        '
        'cboPayDivExam
        '
        Me.cboPayDivExam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDivExam.Items.AddRange(New Object() {"현금 결제", "현금영수증", "카드 결제", "수표 결제", "통장 입금", "자동 이체", "기타 납부"})
        Me.cboPayDivExam.Location = New System.Drawing.Point(192, 122)
        Me.cboPayDivExam.Name = "cboPayDivExam"
        Me.cboPayDivExam.Size = New System.Drawing.Size(88, 20)
        Me.cboPayDivExam.TabIndex = 11
        Me.cboPayDivExam.TabStop = False
        '
        'cboPayDivTool
        '
        Me.cboPayDivTool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDivTool.Items.AddRange(New Object() {"현금 결제", "현금영수증", "카드 결제", "수표 결제", "통장 입금", "자동 이체", "기타 납부"})
        Me.cboPayDivTool.Location = New System.Drawing.Point(192, 90)
        Me.cboPayDivTool.Name = "cboPayDivTool"
        Me.cboPayDivTool.Size = New System.Drawing.Size(88, 20)
        Me.cboPayDivTool.TabIndex = 8
        Me.cboPayDivTool.TabStop = False
        '
        'cboPayDivBook
        '
        Me.cboPayDivBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayDivBook.Items.AddRange(New Object() {"현금 결제", "현금영수증", "카드 결제", "수표 결제", "통장 입금", "자동 이체", "기타 납부"})
        Me.cboPayDivBook.Location = New System.Drawing.Point(192, 58)
        Me.cboPayDivBook.Name = "cboPayDivBook"
        Me.cboPayDivBook.Size = New System.Drawing.Size(88, 20)
        Me.cboPayDivBook.TabIndex = 5
        Me.cboPayDivBook.TabStop = False
        '
        'lblUncollect
        '
        Me.lblUncollect.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUncollect.ForeColor = System.Drawing.Color.Red
        Me.lblUncollect.Location = New System.Drawing.Point(16, 184)
        Me.lblUncollect.Name = "lblUncollect"
        Me.lblUncollect.Size = New System.Drawing.Size(80, 24)
        Me.lblUncollect.TabIndex = 15
        Me.lblUncollect.Text = "미납금:"
        Me.lblUncollect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUncollect
        '
        Me.txtUncollect.BackColor = System.Drawing.SystemColors.Window
        Me.txtUncollect.ForeColor = System.Drawing.Color.Black
        Me.txtUncollect.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUncollect.Location = New System.Drawing.Point(96, 186)
        Me.txtUncollect.MaxLength = 7
        Me.txtUncollect.Name = "txtUncollect"
        Me.txtUncollect.Size = New System.Drawing.Size(88, 21)
        Me.txtUncollect.TabIndex = 16
        Me.txtUncollect.Tag = "0"
        Me.txtUncollect.Text = "0"
        Me.txtUncollect.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPriceExam
        '
        Me.lblPriceExam.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPriceExam.Location = New System.Drawing.Point(16, 120)
        Me.lblPriceExam.Name = "lblPriceExam"
        Me.lblPriceExam.Size = New System.Drawing.Size(80, 24)
        Me.lblPriceExam.TabIndex = 9
        Me.lblPriceExam.Text = "원서비:"
        Me.lblPriceExam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceExam
        '
        Me.txtPriceExam.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriceExam.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriceExam.Location = New System.Drawing.Point(96, 122)
        Me.txtPriceExam.MaxLength = 6
        Me.txtPriceExam.Name = "txtPriceExam"
        Me.txtPriceExam.Size = New System.Drawing.Size(88, 21)
        Me.txtPriceExam.TabIndex = 10
        Me.txtPriceExam.Tag = "0"
        Me.txtPriceExam.Text = "0"
        Me.txtPriceExam.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPriceTool
        '
        Me.lblPriceTool.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPriceTool.Location = New System.Drawing.Point(16, 88)
        Me.lblPriceTool.Name = "lblPriceTool"
        Me.lblPriceTool.Size = New System.Drawing.Size(80, 24)
        Me.lblPriceTool.TabIndex = 6
        Me.lblPriceTool.Text = "교구비:"
        Me.lblPriceTool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPriceTool
        '
        Me.txtPriceTool.BackColor = System.Drawing.SystemColors.Window
        Me.txtPriceTool.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPriceTool.Location = New System.Drawing.Point(96, 90)
        Me.txtPriceTool.MaxLength = 6
        Me.txtPriceTool.Name = "txtPriceTool"
        Me.txtPriceTool.Size = New System.Drawing.Size(88, 21)
        Me.txtPriceTool.TabIndex = 7
        Me.txtPriceTool.Tag = "0"
        Me.txtPriceTool.Text = "0"
        Me.txtPriceTool.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnUncollectMemo
        '
        Me.btnUncollectMemo.BackColor = System.Drawing.SystemColors.Control
        Me.btnUncollectMemo.BackgroundImage = CType(resources.GetObject("btnUncollectMemo.BackgroundImage"), System.Drawing.Image)
        Me.btnUncollectMemo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUncollectMemo.Location = New System.Drawing.Point(192, 184)
        Me.btnUncollectMemo.Name = "btnUncollectMemo"
        Me.btnUncollectMemo.Size = New System.Drawing.Size(40, 24)
        Me.btnUncollectMemo.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnUncollectMemo, "미납금 메모 수정")
        '
        'cboPayCard
        '
        Me.cboPayCard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayCard.Location = New System.Drawing.Point(288, 26)
        Me.cboPayCard.Name = "cboPayCard"
        Me.cboPayCard.Size = New System.Drawing.Size(72, 20)
        Me.cboPayCard.TabIndex = 18
        Me.cboPayCard.TabStop = False
        '
        'chkCashReceipt
        '
        Me.chkCashReceipt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCashReceipt.Location = New System.Drawing.Point(288, 24)
        Me.chkCashReceipt.Name = "chkCashReceipt"
        Me.chkCashReceipt.Size = New System.Drawing.Size(80, 24)
        Me.chkCashReceipt.TabIndex = 19
        Me.chkCashReceipt.Text = "현금영수증"
        '
        'lvUncollect
        '
        Me.lvUncollect.CheckBoxes = True
        Me.lvUncollect.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lvUncollect.ContextMenu = Me.MyContextMenu
        Me.lvUncollect.FullRowSelect = True
        Me.lvUncollect.HideSelection = False
        Me.lvUncollect.LabelEdit = True
        Me.lvUncollect.Location = New System.Drawing.Point(8, 8)
        Me.lvUncollect.Name = "lvUncollect"
        Me.lvUncollect.Size = New System.Drawing.Size(664, 128)
        Me.lvUncollect.TabIndex = 0
        Me.lvUncollect.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "구분"
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "수강과목"
        Me.ColumnHeader1.Width = 180
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "월분"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "금액"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "납부일"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 110
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "다음 납부일"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 110
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "pricenum"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "pricebase"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "payyear"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "paymonth"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 0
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
        'btnToDetail
        '
        Me.btnToDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnToDetail.Location = New System.Drawing.Point(576, 112)
        Me.btnToDetail.Name = "btnToDetail"
        Me.btnToDetail.Size = New System.Drawing.Size(88, 24)
        Me.btnToDetail.TabIndex = 8
        Me.btnToDetail.Text = "자세히 >>"
        '
        'pnlDetail
        '
        Me.pnlDetail.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left))
        Me.pnlDetail.Controls.Add(Me.chkSms)
        Me.pnlDetail.Controls.Add(Me.chkPrint)
        Me.pnlDetail.Controls.Add(Me.btnOK)
        Me.pnlDetail.Controls.Add(Me.btnCancel)
        Me.pnlDetail.Controls.Add(Me.btnToSimple)
        Me.pnlDetail.Controls.Add(Me.grpSmsPreview)
        Me.pnlDetail.Controls.Add(Me.grpInfo2)
        Me.pnlDetail.Controls.Add(Me.grpInfo1)
        Me.pnlDetail.Location = New System.Drawing.Point(8, 136)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(664, 336)
        Me.pnlDetail.TabIndex = 9
        Me.pnlDetail.Visible = False
        '
        'btnToSimple
        '
        Me.btnToSimple.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnToSimple.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnToSimple.Location = New System.Drawing.Point(576, 312)
        Me.btnToSimple.Name = "btnToSimple"
        Me.btnToSimple.Size = New System.Drawing.Size(88, 24)
        Me.btnToSimple.TabIndex = 8
        Me.btnToSimple.Text = "간단히 <<"
        '
        'grpSmsPreview
        '
        Me.grpSmsPreview.Controls.Add(Me.txtSmsPreview)
        Me.grpSmsPreview.Controls.Add(Me.Label6)
        Me.grpSmsPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpSmsPreview.Location = New System.Drawing.Point(0, 240)
        Me.grpSmsPreview.Name = "grpSmsPreview"
        Me.grpSmsPreview.Size = New System.Drawing.Size(664, 64)
        Me.grpSmsPreview.TabIndex = 9
        Me.grpSmsPreview.TabStop = False
        Me.grpSmsPreview.Text = "SMS 미리보기"
        '
        'txtSmsPreview
        '
        Me.txtSmsPreview.ForeColor = System.Drawing.Color.Blue
        Me.txtSmsPreview.Location = New System.Drawing.Point(128, 24)
        Me.txtSmsPreview.Name = "txtSmsPreview"
        Me.txtSmsPreview.Size = New System.Drawing.Size(528, 23)
        Me.txtSmsPreview.TabIndex = 1
        Me.txtSmsPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "납부알림 SMS :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSimple
        '
        Me.pnlSimple.Controls.Add(Me.GroupBox1)
        Me.pnlSimple.Controls.Add(Me.GroupBox2)
        Me.pnlSimple.Controls.Add(Me.btnSimpleOK)
        Me.pnlSimple.Controls.Add(Me.Button3)
        Me.pnlSimple.Controls.Add(Me.btnToDetail)
        Me.pnlSimple.Location = New System.Drawing.Point(8, 136)
        Me.pnlSimple.Name = "pnlSimple"
        Me.pnlSimple.Size = New System.Drawing.Size(672, 144)
        Me.pnlSimple.TabIndex = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSimplePriceTotal)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(288, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 96)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "납부 내역"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(232, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 24)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "원"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 24)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "(교재비등 상세납부를 하려면 [자세히>>]를 클릭하세요.)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtSimplePriceTotal
        '
        Me.txtSimplePriceTotal.BackColor = System.Drawing.SystemColors.Control
        Me.txtSimplePriceTotal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.txtSimplePriceTotal.Font = New System.Drawing.Font("돋움", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSimplePriceTotal.ForeColor = System.Drawing.Color.Red
        Me.txtSimplePriceTotal.Location = New System.Drawing.Point(104, 32)
        Me.txtSimplePriceTotal.Name = "txtSimplePriceTotal"
        Me.txtSimplePriceTotal.Size = New System.Drawing.Size(120, 24)
        Me.txtSimplePriceTotal.TabIndex = 9
        Me.txtSimplePriceTotal.Text = "0"
        Me.txtSimplePriceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 24)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "납부금:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSimpleName)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtSimpleCode)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(0, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 96)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "납부자"
        '
        'txtSimpleName
        '
        Me.txtSimpleName.BackColor = System.Drawing.SystemColors.Control
        Me.txtSimpleName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSimpleName.Location = New System.Drawing.Point(96, 60)
        Me.txtSimpleName.MaxLength = 6
        Me.txtSimpleName.Name = "txtSimpleName"
        Me.txtSimpleName.ReadOnly = True
        Me.txtSimpleName.Size = New System.Drawing.Size(96, 14)
        Me.txtSimpleName.TabIndex = 3
        Me.txtSimpleName.TabStop = False
        Me.txtSimpleName.Text = ""
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 23)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "학생명:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSimpleCode
        '
        Me.txtSimpleCode.BackColor = System.Drawing.SystemColors.Control
        Me.txtSimpleCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSimpleCode.Location = New System.Drawing.Point(96, 28)
        Me.txtSimpleCode.MaxLength = 20
        Me.txtSimpleCode.Name = "txtSimpleCode"
        Me.txtSimpleCode.ReadOnly = True
        Me.txtSimpleCode.Size = New System.Drawing.Size(96, 14)
        Me.txtSimpleCode.TabIndex = 1
        Me.txtSimpleCode.TabStop = False
        Me.txtSimpleCode.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "학생번호:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSimpleOK
        '
        Me.btnSimpleOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSimpleOK.Location = New System.Drawing.Point(384, 112)
        Me.btnSimpleOK.Name = "btnSimpleOK"
        Me.btnSimpleOK.Size = New System.Drawing.Size(88, 24)
        Me.btnSimpleOK.TabIndex = 6
        Me.btnSimpleOK.Text = "확인"
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Location = New System.Drawing.Point(480, 112)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 24)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "취소"
        '
        'imgDisButton
        '
        Me.imgDisButton.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgDisButton.ImageSize = New System.Drawing.Size(40, 24)
        Me.imgDisButton.ImageStream = CType(resources.GetObject("imgDisButton.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDisButton.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnHelpPageView
        '
        Me.btnHelpPageView.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnHelpPageView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelpPageView.Image = CType(resources.GetObject("btnHelpPageView.Image"), System.Drawing.Image)
        Me.btnHelpPageView.Location = New System.Drawing.Point(8, 448)
        Me.btnHelpPageView.Name = "btnHelpPageView"
        Me.btnHelpPageView.Size = New System.Drawing.Size(32, 24)
        Me.btnHelpPageView.TabIndex = 22
        Me.btnHelpPageView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPayment
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(682, 480)
        Me.Controls.Add(Me.btnHelpPageView)
        Me.Controls.Add(Me.lvUncollect)
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.dgridUncollect)
        Me.Controls.Add(Me.pnlSimple)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수납"
        Me.grpInfo1.ResumeLayout(False)
        CType(Me.dgridUncollect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInfo2.ResumeLayout(False)
        Me.pnlDetail.ResumeLayout(False)
        Me.grpSmsPreview.ResumeLayout(False)
        Me.pnlSimple.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
