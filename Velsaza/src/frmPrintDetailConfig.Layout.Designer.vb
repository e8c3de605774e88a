Partial Class frmPrintDetailConfig
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintDetailConfig))
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chkComOpinion = New System.Windows.Forms.CheckBox
        Me.chkComMemberLevel = New System.Windows.Forms.CheckBox
        Me.chkComStrengthGraph = New System.Windows.Forms.CheckBox
        Me.btnReportPreview = New System.Windows.Forms.Button
        Me.chkComCurrGraph = New System.Windows.Forms.CheckBox
        Me.chkComAttend = New System.Windows.Forms.CheckBox
        Me.chkComRecent = New System.Windows.Forms.CheckBox
        Me.chkComAvg = New System.Windows.Forms.CheckBox
        Me.chkComDojang = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.chkComRank = New System.Windows.Forms.CheckBox
        Me.chkComTeacher = New System.Windows.Forms.CheckBox
        Me.chkComGraph = New System.Windows.Forms.CheckBox
        Me.chkComLevel = New System.Windows.Forms.CheckBox
        Me.rdoComMother1 = New System.Windows.Forms.RadioButton
        Me.rdoComMother2 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkComAttendTime = New System.Windows.Forms.CheckBox
        Me.chkComUserMemo = New System.Windows.Forms.CheckBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.chkComMemo = New System.Windows.Forms.CheckBox
        Me.chkComEduCard = New System.Windows.Forms.CheckBox
        Me.chkComFamily = New System.Windows.Forms.CheckBox
        Me.chkComSubject = New System.Windows.Forms.CheckBox
        Me.chkComAddress = New System.Windows.Forms.CheckBox
        Me.chkComDiv = New System.Windows.Forms.CheckBox
        Me.chkComFriend = New System.Windows.Forms.CheckBox
        Me.chkComCar = New System.Windows.Forms.CheckBox
        Me.chkComLicense = New System.Windows.Forms.CheckBox
        Me.btnPreview = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblPreview5 = New System.Windows.Forms.Label
        Me.lblPreview4 = New System.Windows.Forms.Label
        Me.lblPreview3 = New System.Windows.Forms.Label
        Me.lblPreview2 = New System.Windows.Forms.Label
        Me.lblPreview1 = New System.Windows.Forms.Label
        Me.chkTableContentsBold = New System.Windows.Forms.CheckBox
        Me.chkTableSubTitleBold = New System.Windows.Forms.CheckBox
        Me.chkTableTitleBold = New System.Windows.Forms.CheckBox
        Me.chkPrintTitleBold = New System.Windows.Forms.CheckBox
        Me.cboPrintFooterFontSize = New System.Windows.Forms.ComboBox
        Me.cboTableContentsFontSize = New System.Windows.Forms.ComboBox
        Me.cboTableSubTitleFontSize = New System.Windows.Forms.ComboBox
        Me.cboTableTitleFontSize = New System.Windows.Forms.ComboBox
        Me.cboPrintTitleFontSize = New System.Windows.Forms.ComboBox
        Me.cboPrintFooterFont = New System.Windows.Forms.ComboBox
        Me.cboTableContentsFont = New System.Windows.Forms.ComboBox
        Me.cboTableSubTitleFont = New System.Windows.Forms.ComboBox
        Me.cboTableTitleFont = New System.Windows.Forms.ComboBox
        Me.cboPrintTitleFont = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.rdoLangEnglish = New System.Windows.Forms.RadioButton
        Me.rdoLangKorean = New System.Windows.Forms.RadioButton
        Me.Label45 = New System.Windows.Forms.Label
        Me.chkComAcaName = New System.Windows.Forms.CheckBox
        Me.chkComPrintDate = New System.Windows.Forms.CheckBox
        Me.colTableInLineColor = New System.Windows.Forms.Panel
        Me.btnTableInLineColor = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.colTableOutLineColor = New System.Windows.Forms.Panel
        Me.btnTableOutLineColor = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.colTableSubTitleBackground = New System.Windows.Forms.Panel
        Me.btnTableSubTitleBackground = New System.Windows.Forms.Button
        Me.colTableTitleBackground = New System.Windows.Forms.Panel
        Me.btnTableTitleBackground = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtHorizonMarginLeft = New System.Windows.Forms.TextBox
        Me.txtHorizonMarginTop = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkIsHorizonMargin = New System.Windows.Forms.CheckBox
        Me.txtMarginLeft = New System.Windows.Forms.TextBox
        Me.txtMarginTop = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkIsPrintMargin = New System.Windows.Forms.CheckBox
        Me.btnDefault = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cboTheme = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chkBillAttendTF = New System.Windows.Forms.CheckBox
        Me.rdoBillLayout1 = New System.Windows.Forms.RadioButton
        Me.rdoBillLayout3 = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtBillMent = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtNoticeMent = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rdoExtMobile1 = New System.Windows.Forms.RadioButton
        Me.rdoExtMobile2 = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rdoExtMemberCode1 = New System.Windows.Forms.RadioButton
        Me.rdoExtMemberCode2 = New System.Windows.Forms.RadioButton
        Me.chkExtPayDiv = New System.Windows.Forms.CheckBox
        Me.rdoExtNotice1 = New System.Windows.Forms.RadioButton
        Me.rdoExtNotice2 = New System.Windows.Forms.RadioButton
        Me.btnReceiptPreview = New System.Windows.Forms.Button
        Me.chkExtAttend = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtPrintDocTitle = New System.Windows.Forms.TextBox
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.txtPrintDocTitle)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.chkComOpinion)
        Me.GroupBox7.Controls.Add(Me.chkComMemberLevel)
        Me.GroupBox7.Controls.Add(Me.chkComStrengthGraph)
        Me.GroupBox7.Controls.Add(Me.btnReportPreview)
        Me.GroupBox7.Controls.Add(Me.chkComCurrGraph)
        Me.GroupBox7.Controls.Add(Me.chkComAttend)
        Me.GroupBox7.Controls.Add(Me.chkComRecent)
        Me.GroupBox7.Controls.Add(Me.chkComAvg)
        Me.GroupBox7.Controls.Add(Me.chkComDojang)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.chkComRank)
        Me.GroupBox7.Controls.Add(Me.chkComTeacher)
        Me.GroupBox7.Controls.Add(Me.chkComGraph)
        Me.GroupBox7.Controls.Add(Me.chkComLevel)
        Me.GroupBox7.Controls.Add(Me.rdoComMother1)
        Me.GroupBox7.Controls.Add(Me.rdoComMother2)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(800, 160)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "성적표"
        '
        'chkComOpinion
        '
        Me.chkComOpinion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComOpinion.Location = New System.Drawing.Point(240, 120)
        Me.chkComOpinion.Name = "chkComOpinion"
        Me.chkComOpinion.Size = New System.Drawing.Size(88, 24)
        Me.chkComOpinion.TabIndex = 13
        Me.chkComOpinion.Text = "의견입력"
        '
        'chkComMemberLevel
        '
        Me.chkComMemberLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComMemberLevel.Location = New System.Drawing.Point(144, 56)
        Me.chkComMemberLevel.Name = "chkComMemberLevel"
        Me.chkComMemberLevel.Size = New System.Drawing.Size(88, 24)
        Me.chkComMemberLevel.TabIndex = 3
        Me.chkComMemberLevel.Text = "학생등급"
        '
        'chkComStrengthGraph
        '
        Me.chkComStrengthGraph.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComStrengthGraph.Location = New System.Drawing.Point(528, 56)
        Me.chkComStrengthGraph.Name = "chkComStrengthGraph"
        Me.chkComStrengthGraph.Size = New System.Drawing.Size(88, 24)
        Me.chkComStrengthGraph.TabIndex = 7
        Me.chkComStrengthGraph.Text = "강세 그래프"
        '
        'btnReportPreview
        '
        Me.btnReportPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReportPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReportPreview.Location = New System.Drawing.Point(664, 120)
        Me.btnReportPreview.Name = "btnReportPreview"
        Me.btnReportPreview.Size = New System.Drawing.Size(120, 24)
        Me.btnReportPreview.TabIndex = 17
        Me.btnReportPreview.Text = "성적표 미리보기"
        '
        'chkComCurrGraph
        '
        Me.chkComCurrGraph.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComCurrGraph.Location = New System.Drawing.Point(240, 88)
        Me.chkComCurrGraph.Name = "chkComCurrGraph"
        Me.chkComCurrGraph.Size = New System.Drawing.Size(88, 24)
        Me.chkComCurrGraph.TabIndex = 9
        Me.chkComCurrGraph.Text = "그래프"
        '
        'chkComAttend
        '
        Me.chkComAttend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComAttend.Location = New System.Drawing.Point(432, 88)
        Me.chkComAttend.Name = "chkComAttend"
        Me.chkComAttend.Size = New System.Drawing.Size(88, 24)
        Me.chkComAttend.TabIndex = 11
        Me.chkComAttend.Text = "출석정보"
        '
        'chkComRecent
        '
        Me.chkComRecent.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComRecent.Location = New System.Drawing.Point(144, 88)
        Me.chkComRecent.Name = "chkComRecent"
        Me.chkComRecent.Size = New System.Drawing.Size(88, 24)
        Me.chkComRecent.TabIndex = 8
        Me.chkComRecent.Text = "학력변동"
        '
        'chkComAvg
        '
        Me.chkComAvg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComAvg.Location = New System.Drawing.Point(240, 56)
        Me.chkComAvg.Name = "chkComAvg"
        Me.chkComAvg.Size = New System.Drawing.Size(88, 24)
        Me.chkComAvg.TabIndex = 4
        Me.chkComAvg.Text = "학년평균"
        '
        'chkComDojang
        '
        Me.chkComDojang.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComDojang.Location = New System.Drawing.Point(528, 120)
        Me.chkComDojang.Name = "chkComDojang"
        Me.chkComDojang.Size = New System.Drawing.Size(88, 24)
        Me.chkComDojang.TabIndex = 16
        Me.chkComDojang.Text = "확인도장"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 23)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "인쇄 항목:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkComRank
        '
        Me.chkComRank.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComRank.Location = New System.Drawing.Point(336, 56)
        Me.chkComRank.Name = "chkComRank"
        Me.chkComRank.Size = New System.Drawing.Size(88, 24)
        Me.chkComRank.TabIndex = 5
        Me.chkComRank.Text = "석차"
        '
        'chkComTeacher
        '
        Me.chkComTeacher.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComTeacher.Location = New System.Drawing.Point(144, 120)
        Me.chkComTeacher.Name = "chkComTeacher"
        Me.chkComTeacher.Size = New System.Drawing.Size(88, 24)
        Me.chkComTeacher.TabIndex = 12
        Me.chkComTeacher.Text = "담임의견"
        '
        'chkComGraph
        '
        Me.chkComGraph.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComGraph.Location = New System.Drawing.Point(336, 88)
        Me.chkComGraph.Name = "chkComGraph"
        Me.chkComGraph.Size = New System.Drawing.Size(88, 24)
        Me.chkComGraph.TabIndex = 10
        Me.chkComGraph.Text = "변동그래프"
        '
        'chkComLevel
        '
        Me.chkComLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComLevel.Location = New System.Drawing.Point(432, 56)
        Me.chkComLevel.Name = "chkComLevel"
        Me.chkComLevel.Size = New System.Drawing.Size(88, 24)
        Me.chkComLevel.TabIndex = 6
        Me.chkComLevel.Text = "성취도"
        '
        'rdoComMother1
        '
        Me.rdoComMother1.Checked = True
        Me.rdoComMother1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoComMother1.Location = New System.Drawing.Point(336, 120)
        Me.rdoComMother1.Name = "rdoComMother1"
        Me.rdoComMother1.Size = New System.Drawing.Size(88, 24)
        Me.rdoComMother1.TabIndex = 14
        Me.rdoComMother1.TabStop = True
        Me.rdoComMother1.Text = "가정통신란"
        '
        'rdoComMother2
        '
        Me.rdoComMother2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoComMother2.Location = New System.Drawing.Point(432, 120)
        Me.rdoComMother2.Name = "rdoComMother2"
        Me.rdoComMother2.Size = New System.Drawing.Size(88, 24)
        Me.rdoComMother2.TabIndex = 15
        Me.rdoComMother2.Text = "부모님의견"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.chkComAttendTime)
        Me.GroupBox6.Controls.Add(Me.chkComUserMemo)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.chkComMemo)
        Me.GroupBox6.Controls.Add(Me.chkComEduCard)
        Me.GroupBox6.Controls.Add(Me.chkComFamily)
        Me.GroupBox6.Controls.Add(Me.chkComSubject)
        Me.GroupBox6.Controls.Add(Me.chkComAddress)
        Me.GroupBox6.Controls.Add(Me.chkComDiv)
        Me.GroupBox6.Controls.Add(Me.chkComFriend)
        Me.GroupBox6.Controls.Add(Me.chkComCar)
        Me.GroupBox6.Controls.Add(Me.chkComLicense)
        Me.GroupBox6.Controls.Add(Me.btnPreview)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(800, 96)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "수강 등록 카드"
        '
        'chkComAttendTime
        '
        Me.chkComAttendTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComAttendTime.Location = New System.Drawing.Point(432, 23)
        Me.chkComAttendTime.Name = "chkComAttendTime"
        Me.chkComAttendTime.Size = New System.Drawing.Size(88, 24)
        Me.chkComAttendTime.TabIndex = 4
        Me.chkComAttendTime.Text = "수업시간"
        '
        'chkComUserMemo
        '
        Me.chkComUserMemo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComUserMemo.Location = New System.Drawing.Point(432, 56)
        Me.chkComUserMemo.Name = "chkComUserMemo"
        Me.chkComUserMemo.Size = New System.Drawing.Size(88, 24)
        Me.chkComUserMemo.TabIndex = 10
        Me.chkComUserMemo.Text = "사용자 메모"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(16, 24)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(120, 23)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "인쇄 항목:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkComMemo
        '
        Me.chkComMemo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComMemo.Location = New System.Drawing.Point(528, 56)
        Me.chkComMemo.Name = "chkComMemo"
        Me.chkComMemo.Size = New System.Drawing.Size(88, 24)
        Me.chkComMemo.TabIndex = 11
        Me.chkComMemo.Text = "비고란"
        '
        'chkComEduCard
        '
        Me.chkComEduCard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComEduCard.Location = New System.Drawing.Point(336, 56)
        Me.chkComEduCard.Name = "chkComEduCard"
        Me.chkComEduCard.Size = New System.Drawing.Size(88, 24)
        Me.chkComEduCard.TabIndex = 9
        Me.chkComEduCard.Text = "출입카드"
        '
        'chkComFamily
        '
        Me.chkComFamily.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComFamily.Location = New System.Drawing.Point(528, 23)
        Me.chkComFamily.Name = "chkComFamily"
        Me.chkComFamily.Size = New System.Drawing.Size(88, 24)
        Me.chkComFamily.TabIndex = 5
        Me.chkComFamily.Text = "가족"
        '
        'chkComSubject
        '
        Me.chkComSubject.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComSubject.Location = New System.Drawing.Point(336, 23)
        Me.chkComSubject.Name = "chkComSubject"
        Me.chkComSubject.Size = New System.Drawing.Size(88, 24)
        Me.chkComSubject.TabIndex = 3
        Me.chkComSubject.Text = "수강과목"
        '
        'chkComAddress
        '
        Me.chkComAddress.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComAddress.Location = New System.Drawing.Point(240, 23)
        Me.chkComAddress.Name = "chkComAddress"
        Me.chkComAddress.Size = New System.Drawing.Size(88, 24)
        Me.chkComAddress.TabIndex = 2
        Me.chkComAddress.Text = "연락처"
        '
        'chkComDiv
        '
        Me.chkComDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComDiv.Location = New System.Drawing.Point(144, 23)
        Me.chkComDiv.Name = "chkComDiv"
        Me.chkComDiv.Size = New System.Drawing.Size(88, 24)
        Me.chkComDiv.TabIndex = 1
        Me.chkComDiv.Text = "구분"
        '
        'chkComFriend
        '
        Me.chkComFriend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComFriend.Location = New System.Drawing.Point(240, 56)
        Me.chkComFriend.Name = "chkComFriend"
        Me.chkComFriend.Size = New System.Drawing.Size(88, 24)
        Me.chkComFriend.TabIndex = 8
        Me.chkComFriend.Text = "교우관계"
        '
        'chkComCar
        '
        Me.chkComCar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComCar.Location = New System.Drawing.Point(144, 56)
        Me.chkComCar.Name = "chkComCar"
        Me.chkComCar.Size = New System.Drawing.Size(88, 24)
        Me.chkComCar.TabIndex = 7
        Me.chkComCar.Text = "차량정보"
        '
        'chkComLicense
        '
        Me.chkComLicense.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComLicense.Location = New System.Drawing.Point(624, 23)
        Me.chkComLicense.Name = "chkComLicense"
        Me.chkComLicense.Size = New System.Drawing.Size(88, 24)
        Me.chkComLicense.TabIndex = 6
        Me.chkComLicense.Text = "자격증"
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreview.Location = New System.Drawing.Point(664, 56)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(120, 24)
        Me.btnPreview.TabIndex = 10
        Me.btnPreview.Text = "수강카드 미리보기"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lblPreview5)
        Me.GroupBox4.Controls.Add(Me.lblPreview4)
        Me.GroupBox4.Controls.Add(Me.lblPreview3)
        Me.GroupBox4.Controls.Add(Me.lblPreview2)
        Me.GroupBox4.Controls.Add(Me.lblPreview1)
        Me.GroupBox4.Controls.Add(Me.chkTableContentsBold)
        Me.GroupBox4.Controls.Add(Me.chkTableSubTitleBold)
        Me.GroupBox4.Controls.Add(Me.chkTableTitleBold)
        Me.GroupBox4.Controls.Add(Me.chkPrintTitleBold)
        Me.GroupBox4.Controls.Add(Me.cboPrintFooterFontSize)
        Me.GroupBox4.Controls.Add(Me.cboTableContentsFontSize)
        Me.GroupBox4.Controls.Add(Me.cboTableSubTitleFontSize)
        Me.GroupBox4.Controls.Add(Me.cboTableTitleFontSize)
        Me.GroupBox4.Controls.Add(Me.cboPrintTitleFontSize)
        Me.GroupBox4.Controls.Add(Me.cboPrintFooterFont)
        Me.GroupBox4.Controls.Add(Me.cboTableContentsFont)
        Me.GroupBox4.Controls.Add(Me.cboTableSubTitleFont)
        Me.GroupBox4.Controls.Add(Me.cboTableTitleFont)
        Me.GroupBox4.Controls.Add(Me.cboPrintTitleFont)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(800, 208)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "출력물 공통 설정"
        '
        'lblPreview5
        '
        Me.lblPreview5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPreview5.Location = New System.Drawing.Point(480, 167)
        Me.lblPreview5.Name = "lblPreview5"
        Me.lblPreview5.Size = New System.Drawing.Size(152, 24)
        Me.lblPreview5.TabIndex = 23
        Me.lblPreview5.Text = "가나다 abc 123"
        Me.lblPreview5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPreview4
        '
        Me.lblPreview4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPreview4.Location = New System.Drawing.Point(480, 127)
        Me.lblPreview4.Name = "lblPreview4"
        Me.lblPreview4.Size = New System.Drawing.Size(152, 24)
        Me.lblPreview4.TabIndex = 22
        Me.lblPreview4.Text = "가나다 abc 123"
        Me.lblPreview4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPreview3
        '
        Me.lblPreview3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPreview3.Location = New System.Drawing.Point(480, 95)
        Me.lblPreview3.Name = "lblPreview3"
        Me.lblPreview3.Size = New System.Drawing.Size(152, 24)
        Me.lblPreview3.TabIndex = 21
        Me.lblPreview3.Text = "가나다 abc 123"
        Me.lblPreview3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPreview2
        '
        Me.lblPreview2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPreview2.Location = New System.Drawing.Point(480, 63)
        Me.lblPreview2.Name = "lblPreview2"
        Me.lblPreview2.Size = New System.Drawing.Size(152, 24)
        Me.lblPreview2.TabIndex = 20
        Me.lblPreview2.Text = "가나다 abc 123"
        Me.lblPreview2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPreview1
        '
        Me.lblPreview1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPreview1.Location = New System.Drawing.Point(480, 23)
        Me.lblPreview1.Name = "lblPreview1"
        Me.lblPreview1.Size = New System.Drawing.Size(152, 24)
        Me.lblPreview1.TabIndex = 19
        Me.lblPreview1.Text = "가나다 abc 123"
        Me.lblPreview1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTableContentsBold
        '
        Me.chkTableContentsBold.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkTableContentsBold.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTableContentsBold.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTableContentsBold.Location = New System.Drawing.Point(432, 127)
        Me.chkTableContentsBold.Name = "chkTableContentsBold"
        Me.chkTableContentsBold.Size = New System.Drawing.Size(32, 24)
        Me.chkTableContentsBold.TabIndex = 15
        Me.chkTableContentsBold.Text = "B"
        Me.chkTableContentsBold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTableSubTitleBold
        '
        Me.chkTableSubTitleBold.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkTableSubTitleBold.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTableSubTitleBold.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTableSubTitleBold.Location = New System.Drawing.Point(432, 95)
        Me.chkTableSubTitleBold.Name = "chkTableSubTitleBold"
        Me.chkTableSubTitleBold.Size = New System.Drawing.Size(32, 24)
        Me.chkTableSubTitleBold.TabIndex = 11
        Me.chkTableSubTitleBold.Text = "B"
        Me.chkTableSubTitleBold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTableTitleBold
        '
        Me.chkTableTitleBold.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkTableTitleBold.Checked = True
        Me.chkTableTitleBold.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTableTitleBold.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTableTitleBold.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTableTitleBold.Location = New System.Drawing.Point(432, 63)
        Me.chkTableTitleBold.Name = "chkTableTitleBold"
        Me.chkTableTitleBold.Size = New System.Drawing.Size(32, 24)
        Me.chkTableTitleBold.TabIndex = 7
        Me.chkTableTitleBold.Text = "B"
        Me.chkTableTitleBold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPrintTitleBold
        '
        Me.chkPrintTitleBold.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkPrintTitleBold.Checked = True
        Me.chkPrintTitleBold.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintTitleBold.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrintTitleBold.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkPrintTitleBold.Location = New System.Drawing.Point(432, 23)
        Me.chkPrintTitleBold.Name = "chkPrintTitleBold"
        Me.chkPrintTitleBold.Size = New System.Drawing.Size(32, 24)
        Me.chkPrintTitleBold.TabIndex = 3
        Me.chkPrintTitleBold.Text = "B"
        Me.chkPrintTitleBold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboPrintFooterFontSize
        '
        Me.cboPrintFooterFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.cboPrintFooterFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrintFooterFontSize.Items.AddRange(New Object() {"6", "7", "8", "9", "10"})
        Me.cboPrintFooterFontSize.Location = New System.Drawing.Point(344, 169)
        Me.cboPrintFooterFontSize.Name = "cboPrintFooterFontSize"
        Me.cboPrintFooterFontSize.Size = New System.Drawing.Size(80, 20)
        Me.cboPrintFooterFontSize.TabIndex = 18
        '
        'cboTableContentsFontSize
        '
        Me.cboTableContentsFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.cboTableContentsFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableContentsFontSize.Items.AddRange(New Object() {"7", "8", "9", "10", "11", "12"})
        Me.cboTableContentsFontSize.Location = New System.Drawing.Point(344, 129)
        Me.cboTableContentsFontSize.Name = "cboTableContentsFontSize"
        Me.cboTableContentsFontSize.Size = New System.Drawing.Size(80, 20)
        Me.cboTableContentsFontSize.TabIndex = 14
        '
        'cboTableSubTitleFontSize
        '
        Me.cboTableSubTitleFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.cboTableSubTitleFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableSubTitleFontSize.Items.AddRange(New Object() {"7", "8", "9", "10", "11", "12"})
        Me.cboTableSubTitleFontSize.Location = New System.Drawing.Point(344, 97)
        Me.cboTableSubTitleFontSize.Name = "cboTableSubTitleFontSize"
        Me.cboTableSubTitleFontSize.Size = New System.Drawing.Size(80, 20)
        Me.cboTableSubTitleFontSize.TabIndex = 10
        '
        'cboTableTitleFontSize
        '
        Me.cboTableTitleFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.cboTableTitleFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableTitleFontSize.Items.AddRange(New Object() {"7", "8", "9", "10", "11", "12"})
        Me.cboTableTitleFontSize.Location = New System.Drawing.Point(344, 65)
        Me.cboTableTitleFontSize.Name = "cboTableTitleFontSize"
        Me.cboTableTitleFontSize.Size = New System.Drawing.Size(80, 20)
        Me.cboTableTitleFontSize.TabIndex = 6
        '
        'cboPrintTitleFontSize
        '
        Me.cboPrintTitleFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.cboPrintTitleFontSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrintTitleFontSize.Items.AddRange(New Object() {"14", "16", "18", "20", "22"})
        Me.cboPrintTitleFontSize.Location = New System.Drawing.Point(344, 25)
        Me.cboPrintTitleFontSize.Name = "cboPrintTitleFontSize"
        Me.cboPrintTitleFontSize.Size = New System.Drawing.Size(80, 20)
        Me.cboPrintTitleFontSize.TabIndex = 2
        '
        'cboPrintFooterFont
        '
        Me.cboPrintFooterFont.BackColor = System.Drawing.SystemColors.Window
        Me.cboPrintFooterFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrintFooterFont.Location = New System.Drawing.Point(160, 168)
        Me.cboPrintFooterFont.Name = "cboPrintFooterFont"
        Me.cboPrintFooterFont.Size = New System.Drawing.Size(176, 20)
        Me.cboPrintFooterFont.TabIndex = 17
        '
        'cboTableContentsFont
        '
        Me.cboTableContentsFont.BackColor = System.Drawing.SystemColors.Window
        Me.cboTableContentsFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableContentsFont.Location = New System.Drawing.Point(160, 128)
        Me.cboTableContentsFont.Name = "cboTableContentsFont"
        Me.cboTableContentsFont.Size = New System.Drawing.Size(176, 20)
        Me.cboTableContentsFont.TabIndex = 13
        '
        'cboTableSubTitleFont
        '
        Me.cboTableSubTitleFont.BackColor = System.Drawing.SystemColors.Window
        Me.cboTableSubTitleFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableSubTitleFont.Location = New System.Drawing.Point(160, 96)
        Me.cboTableSubTitleFont.Name = "cboTableSubTitleFont"
        Me.cboTableSubTitleFont.Size = New System.Drawing.Size(176, 20)
        Me.cboTableSubTitleFont.TabIndex = 9
        '
        'cboTableTitleFont
        '
        Me.cboTableTitleFont.BackColor = System.Drawing.SystemColors.Window
        Me.cboTableTitleFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableTitleFont.Location = New System.Drawing.Point(160, 64)
        Me.cboTableTitleFont.Name = "cboTableTitleFont"
        Me.cboTableTitleFont.Size = New System.Drawing.Size(176, 20)
        Me.cboTableTitleFont.TabIndex = 5
        '
        'cboPrintTitleFont
        '
        Me.cboPrintTitleFont.BackColor = System.Drawing.SystemColors.Window
        Me.cboPrintTitleFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrintTitleFont.Location = New System.Drawing.Point(160, 24)
        Me.cboPrintTitleFont.Name = "cboPrintTitleFont"
        Me.cboPrintTitleFont.Size = New System.Drawing.Size(176, 20)
        Me.cboPrintTitleFont.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 168)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 23)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "출력물 꼬리글 폰트:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "테이블 컨텐츠 폰트:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "테이블 부제목 폰트:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "테이블 제목 폰트:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "출력물 제목 폰트:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "인쇄 항목:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label33.Location = New System.Drawing.Point(376, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(264, 23)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "*수강생 카드 및 성적표에만 적용됩니다."
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoLangEnglish
        '
        Me.rdoLangEnglish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoLangEnglish.Location = New System.Drawing.Point(256, 56)
        Me.rdoLangEnglish.Name = "rdoLangEnglish"
        Me.rdoLangEnglish.Size = New System.Drawing.Size(80, 24)
        Me.rdoLangEnglish.TabIndex = 5
        Me.rdoLangEnglish.Text = "English"
        '
        'rdoLangKorean
        '
        Me.rdoLangKorean.Checked = True
        Me.rdoLangKorean.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoLangKorean.Location = New System.Drawing.Point(160, 56)
        Me.rdoLangKorean.Name = "rdoLangKorean"
        Me.rdoLangKorean.Size = New System.Drawing.Size(80, 24)
        Me.rdoLangKorean.TabIndex = 4
        Me.rdoLangKorean.TabStop = True
        Me.rdoLangKorean.Text = "한국어"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 56)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(120, 23)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "언어(베타):"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkComAcaName
        '
        Me.chkComAcaName.Checked = True
        Me.chkComAcaName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkComAcaName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComAcaName.Location = New System.Drawing.Point(256, 24)
        Me.chkComAcaName.Name = "chkComAcaName"
        Me.chkComAcaName.Size = New System.Drawing.Size(80, 24)
        Me.chkComAcaName.TabIndex = 2
        Me.chkComAcaName.Text = "학원 이름"
        '
        'chkComPrintDate
        '
        Me.chkComPrintDate.Checked = True
        Me.chkComPrintDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkComPrintDate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkComPrintDate.Location = New System.Drawing.Point(160, 24)
        Me.chkComPrintDate.Name = "chkComPrintDate"
        Me.chkComPrintDate.Size = New System.Drawing.Size(80, 24)
        Me.chkComPrintDate.TabIndex = 1
        Me.chkComPrintDate.Text = "출력 일자"
        '
        'colTableInLineColor
        '
        Me.colTableInLineColor.BackColor = System.Drawing.Color.Black
        Me.colTableInLineColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colTableInLineColor.Location = New System.Drawing.Point(528, 94)
        Me.colTableInLineColor.Name = "colTableInLineColor"
        Me.colTableInLineColor.Size = New System.Drawing.Size(48, 10)
        Me.colTableInLineColor.TabIndex = 13
        '
        'btnTableInLineColor
        '
        Me.btnTableInLineColor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTableInLineColor.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTableInLineColor.Location = New System.Drawing.Point(520, 87)
        Me.btnTableInLineColor.Name = "btnTableInLineColor"
        Me.btnTableInLineColor.Size = New System.Drawing.Size(88, 24)
        Me.btnTableInLineColor.TabIndex = 12
        Me.btnTableInLineColor.Text = "              | ▼"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(392, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 23)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "테이블 내부선 색상:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colTableOutLineColor
        '
        Me.colTableOutLineColor.BackColor = System.Drawing.Color.Black
        Me.colTableOutLineColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colTableOutLineColor.Location = New System.Drawing.Point(168, 94)
        Me.colTableOutLineColor.Name = "colTableOutLineColor"
        Me.colTableOutLineColor.Size = New System.Drawing.Size(48, 10)
        Me.colTableOutLineColor.TabIndex = 10
        '
        'btnTableOutLineColor
        '
        Me.btnTableOutLineColor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTableOutLineColor.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTableOutLineColor.Location = New System.Drawing.Point(160, 87)
        Me.btnTableOutLineColor.Name = "btnTableOutLineColor"
        Me.btnTableOutLineColor.Size = New System.Drawing.Size(88, 24)
        Me.btnTableOutLineColor.TabIndex = 9
        Me.btnTableOutLineColor.Text = "              | ▼"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "테이블 테두리 색상:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colTableSubTitleBackground
        '
        Me.colTableSubTitleBackground.BackColor = System.Drawing.Color.White
        Me.colTableSubTitleBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colTableSubTitleBackground.Location = New System.Drawing.Point(528, 62)
        Me.colTableSubTitleBackground.Name = "colTableSubTitleBackground"
        Me.colTableSubTitleBackground.Size = New System.Drawing.Size(48, 10)
        Me.colTableSubTitleBackground.TabIndex = 7
        '
        'btnTableSubTitleBackground
        '
        Me.btnTableSubTitleBackground.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTableSubTitleBackground.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTableSubTitleBackground.Location = New System.Drawing.Point(520, 55)
        Me.btnTableSubTitleBackground.Name = "btnTableSubTitleBackground"
        Me.btnTableSubTitleBackground.Size = New System.Drawing.Size(88, 24)
        Me.btnTableSubTitleBackground.TabIndex = 6
        Me.btnTableSubTitleBackground.Text = "              | ▼"
        '
        'colTableTitleBackground
        '
        Me.colTableTitleBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.colTableTitleBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.colTableTitleBackground.Location = New System.Drawing.Point(168, 62)
        Me.colTableTitleBackground.Name = "colTableTitleBackground"
        Me.colTableTitleBackground.Size = New System.Drawing.Size(48, 10)
        Me.colTableTitleBackground.TabIndex = 4
        '
        'btnTableTitleBackground
        '
        Me.btnTableTitleBackground.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTableTitleBackground.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTableTitleBackground.Location = New System.Drawing.Point(160, 55)
        Me.btnTableTitleBackground.Name = "btnTableTitleBackground"
        Me.btnTableTitleBackground.Size = New System.Drawing.Size(88, 24)
        Me.btnTableTitleBackground.TabIndex = 3
        Me.btnTableTitleBackground.Text = "              | ▼"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(392, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "테이블 부제목 배경:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "테이블 제목 배경:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(744, 652)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "확인"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtHorizonMarginLeft)
        Me.GroupBox1.Controls.Add(Me.txtHorizonMarginTop)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.chkIsHorizonMargin)
        Me.GroupBox1.Controls.Add(Me.txtMarginLeft)
        Me.GroupBox1.Controls.Add(Me.txtMarginTop)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.chkIsPrintMargin)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 472)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 128)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "용지 여백 설정"
        '
        'txtHorizonMarginLeft
        '
        Me.txtHorizonMarginLeft.Enabled = False
        Me.txtHorizonMarginLeft.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHorizonMarginLeft.Location = New System.Drawing.Point(584, 57)
        Me.txtHorizonMarginLeft.MaxLength = 3
        Me.txtHorizonMarginLeft.Name = "txtHorizonMarginLeft"
        Me.txtHorizonMarginLeft.Size = New System.Drawing.Size(72, 21)
        Me.txtHorizonMarginLeft.TabIndex = 9
        Me.txtHorizonMarginLeft.Text = "0"
        Me.txtHorizonMarginLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHorizonMarginTop
        '
        Me.txtHorizonMarginTop.Enabled = False
        Me.txtHorizonMarginTop.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHorizonMarginTop.Location = New System.Drawing.Point(584, 25)
        Me.txtHorizonMarginTop.MaxLength = 3
        Me.txtHorizonMarginTop.Name = "txtHorizonMarginTop"
        Me.txtHorizonMarginTop.Size = New System.Drawing.Size(72, 21)
        Me.txtHorizonMarginTop.TabIndex = 7
        Me.txtHorizonMarginTop.Text = "0"
        Me.txtHorizonMarginTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(488, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 23)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "왼쪽(←):"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(488, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 23)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "위쪽(↑):"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIsHorizonMargin
        '
        Me.chkIsHorizonMargin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsHorizonMargin.Location = New System.Drawing.Point(392, 23)
        Me.chkIsHorizonMargin.Name = "chkIsHorizonMargin"
        Me.chkIsHorizonMargin.Size = New System.Drawing.Size(88, 24)
        Me.chkIsHorizonMargin.TabIndex = 5
        Me.chkIsHorizonMargin.Text = "가로 출력물:"
        '
        'txtMarginLeft
        '
        Me.txtMarginLeft.Enabled = False
        Me.txtMarginLeft.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMarginLeft.Location = New System.Drawing.Point(256, 57)
        Me.txtMarginLeft.MaxLength = 3
        Me.txtMarginLeft.Name = "txtMarginLeft"
        Me.txtMarginLeft.Size = New System.Drawing.Size(72, 21)
        Me.txtMarginLeft.TabIndex = 4
        Me.txtMarginLeft.Text = "0"
        Me.txtMarginLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMarginTop
        '
        Me.txtMarginTop.Enabled = False
        Me.txtMarginTop.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMarginTop.Location = New System.Drawing.Point(256, 25)
        Me.txtMarginTop.MaxLength = 3
        Me.txtMarginTop.Name = "txtMarginTop"
        Me.txtMarginTop.Size = New System.Drawing.Size(72, 21)
        Me.txtMarginTop.TabIndex = 2
        Me.txtMarginTop.Text = "0"
        Me.txtMarginTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(160, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 23)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "왼쪽(←):"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(160, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "위쪽(↑):"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIsPrintMargin
        '
        Me.chkIsPrintMargin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsPrintMargin.Location = New System.Drawing.Point(16, 23)
        Me.chkIsPrintMargin.Name = "chkIsPrintMargin"
        Me.chkIsPrintMargin.Size = New System.Drawing.Size(120, 24)
        Me.chkIsPrintMargin.TabIndex = 0
        Me.chkIsPrintMargin.Text = "세로 출력물:"
        '
        'btnDefault
        '
        Me.btnDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDefault.Location = New System.Drawing.Point(8, 652)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(88, 24)
        Me.btnDefault.TabIndex = 3
        Me.btnDefault.Text = "기본값 복원"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(824, 632)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(816, 607)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "공통 설정"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboTheme)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.colTableOutLineColor)
        Me.GroupBox3.Controls.Add(Me.btnTableOutLineColor)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.colTableSubTitleBackground)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.colTableTitleBackground)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.colTableInLineColor)
        Me.GroupBox3.Controls.Add(Me.btnTableInLineColor)
        Me.GroupBox3.Controls.Add(Me.btnTableSubTitleBackground)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.btnTableTitleBackground)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(800, 136)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "테마 선택"
        '
        'cboTheme
        '
        Me.cboTheme.BackColor = System.Drawing.SystemColors.Window
        Me.cboTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTheme.Items.AddRange(New Object() {"사용자 정의 테마", "기본 테마", "레드 테마", "오렌지 테마", "옐로우 테마", "그린 테마", "시안 테마", "블루 테마", "핑크 테마", "그레이 테마"})
        Me.cboTheme.Location = New System.Drawing.Point(160, 25)
        Me.cboTheme.Name = "cboTheme"
        Me.cboTheme.Size = New System.Drawing.Size(224, 20)
        Me.cboTheme.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "테마 선택:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.rdoLangEnglish)
        Me.GroupBox2.Controls.Add(Me.rdoLangKorean)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.chkComAcaName)
        Me.GroupBox2.Controls.Add(Me.chkComPrintDate)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 368)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(800, 96)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "인쇄 항목"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(816, 607)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "인쇄 항목"
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.chkBillAttendTF)
        Me.GroupBox8.Controls.Add(Me.rdoBillLayout1)
        Me.GroupBox8.Controls.Add(Me.rdoBillLayout3)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.txtBillMent)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.Location = New System.Drawing.Point(8, 464)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(800, 136)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "청구서"
        '
        'chkBillAttendTF
        '
        Me.chkBillAttendTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBillAttendTF.Location = New System.Drawing.Point(336, 23)
        Me.chkBillAttendTF.Name = "chkBillAttendTF"
        Me.chkBillAttendTF.Size = New System.Drawing.Size(88, 24)
        Me.chkBillAttendTF.TabIndex = 15
        Me.chkBillAttendTF.Text = "출석정보"
        '
        'rdoBillLayout1
        '
        Me.rdoBillLayout1.Checked = True
        Me.rdoBillLayout1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoBillLayout1.Location = New System.Drawing.Point(144, 23)
        Me.rdoBillLayout1.Name = "rdoBillLayout1"
        Me.rdoBillLayout1.Size = New System.Drawing.Size(88, 24)
        Me.rdoBillLayout1.TabIndex = 13
        Me.rdoBillLayout1.TabStop = True
        Me.rdoBillLayout1.Text = "1단 청구서"
        '
        'rdoBillLayout3
        '
        Me.rdoBillLayout3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoBillLayout3.Location = New System.Drawing.Point(240, 23)
        Me.rdoBillLayout3.Name = "rdoBillLayout3"
        Me.rdoBillLayout3.Size = New System.Drawing.Size(88, 24)
        Me.rdoBillLayout3.TabIndex = 14
        Me.rdoBillLayout3.Text = "3단 청구서"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 23)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "청구서 구분:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 23)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "청구서 안내문 작성:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBillMent
        '
        Me.txtBillMent.AcceptsReturn = True
        Me.txtBillMent.Location = New System.Drawing.Point(144, 56)
        Me.txtBillMent.MaxLength = 300
        Me.txtBillMent.Multiline = True
        Me.txtBillMent.Name = "txtBillMent"
        Me.txtBillMent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBillMent.Size = New System.Drawing.Size(472, 64)
        Me.txtBillMent.TabIndex = 6
        Me.txtBillMent.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtNoticeMent)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.chkExtPayDiv)
        Me.GroupBox5.Controls.Add(Me.rdoExtNotice1)
        Me.GroupBox5.Controls.Add(Me.rdoExtNotice2)
        Me.GroupBox5.Controls.Add(Me.btnReceiptPreview)
        Me.GroupBox5.Controls.Add(Me.chkExtAttend)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox5.Location = New System.Drawing.Point(8, 280)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(800, 176)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "확장형 수강료 영수증"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(16, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 23)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "일괄 알림 사항 작성:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoticeMent
        '
        Me.txtNoticeMent.AcceptsReturn = True
        Me.txtNoticeMent.Enabled = False
        Me.txtNoticeMent.Location = New System.Drawing.Point(144, 88)
        Me.txtNoticeMent.MaxLength = 300
        Me.txtNoticeMent.Multiline = True
        Me.txtNoticeMent.Name = "txtNoticeMent"
        Me.txtNoticeMent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoticeMent.Size = New System.Drawing.Size(472, 72)
        Me.txtNoticeMent.TabIndex = 8
        Me.txtNoticeMent.Text = ""
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdoExtMobile1)
        Me.Panel3.Controls.Add(Me.rdoExtMobile2)
        Me.Panel3.Location = New System.Drawing.Point(336, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(184, 24)
        Me.Panel3.TabIndex = 24
        '
        'rdoExtMobile1
        '
        Me.rdoExtMobile1.Checked = True
        Me.rdoExtMobile1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoExtMobile1.Location = New System.Drawing.Point(0, 0)
        Me.rdoExtMobile1.Name = "rdoExtMobile1"
        Me.rdoExtMobile1.Size = New System.Drawing.Size(88, 24)
        Me.rdoExtMobile1.TabIndex = 0
        Me.rdoExtMobile1.TabStop = True
        Me.rdoExtMobile1.Text = "연락처"
        '
        'rdoExtMobile2
        '
        Me.rdoExtMobile2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoExtMobile2.Location = New System.Drawing.Point(96, 0)
        Me.rdoExtMobile2.Name = "rdoExtMobile2"
        Me.rdoExtMobile2.Size = New System.Drawing.Size(88, 24)
        Me.rdoExtMobile2.TabIndex = 1
        Me.rdoExtMobile2.Text = "수강과목"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdoExtMemberCode1)
        Me.Panel2.Controls.Add(Me.rdoExtMemberCode2)
        Me.Panel2.Location = New System.Drawing.Point(144, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(184, 24)
        Me.Panel2.TabIndex = 23
        '
        'rdoExtMemberCode1
        '
        Me.rdoExtMemberCode1.Checked = True
        Me.rdoExtMemberCode1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoExtMemberCode1.Location = New System.Drawing.Point(0, 0)
        Me.rdoExtMemberCode1.Name = "rdoExtMemberCode1"
        Me.rdoExtMemberCode1.Size = New System.Drawing.Size(88, 24)
        Me.rdoExtMemberCode1.TabIndex = 0
        Me.rdoExtMemberCode1.TabStop = True
        Me.rdoExtMemberCode1.Text = "등록번호"
        '
        'rdoExtMemberCode2
        '
        Me.rdoExtMemberCode2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoExtMemberCode2.Location = New System.Drawing.Point(96, 0)
        Me.rdoExtMemberCode2.Name = "rdoExtMemberCode2"
        Me.rdoExtMemberCode2.Size = New System.Drawing.Size(88, 24)
        Me.rdoExtMemberCode2.TabIndex = 1
        Me.rdoExtMemberCode2.Text = "학교"
        '
        'chkExtPayDiv
        '
        Me.chkExtPayDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkExtPayDiv.Location = New System.Drawing.Point(528, 24)
        Me.chkExtPayDiv.Name = "chkExtPayDiv"
        Me.chkExtPayDiv.Size = New System.Drawing.Size(88, 24)
        Me.chkExtPayDiv.TabIndex = 1
        Me.chkExtPayDiv.Text = "결제 구분"
        '
        'rdoExtNotice1
        '
        Me.rdoExtNotice1.Checked = True
        Me.rdoExtNotice1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoExtNotice1.Location = New System.Drawing.Point(240, 56)
        Me.rdoExtNotice1.Name = "rdoExtNotice1"
        Me.rdoExtNotice1.Size = New System.Drawing.Size(88, 24)
        Me.rdoExtNotice1.TabIndex = 3
        Me.rdoExtNotice1.TabStop = True
        Me.rdoExtNotice1.Text = "개별 알림"
        '
        'rdoExtNotice2
        '
        Me.rdoExtNotice2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoExtNotice2.Location = New System.Drawing.Point(336, 56)
        Me.rdoExtNotice2.Name = "rdoExtNotice2"
        Me.rdoExtNotice2.Size = New System.Drawing.Size(88, 24)
        Me.rdoExtNotice2.TabIndex = 4
        Me.rdoExtNotice2.Text = "일괄 알림"
        '
        'btnReceiptPreview
        '
        Me.btnReceiptPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReceiptPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReceiptPreview.Location = New System.Drawing.Point(664, 136)
        Me.btnReceiptPreview.Name = "btnReceiptPreview"
        Me.btnReceiptPreview.Size = New System.Drawing.Size(120, 24)
        Me.btnReceiptPreview.TabIndex = 9
        Me.btnReceiptPreview.Text = "영수증 미리보기"
        '
        'chkExtAttend
        '
        Me.chkExtAttend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkExtAttend.Location = New System.Drawing.Point(144, 56)
        Me.chkExtAttend.Name = "chkExtAttend"
        Me.chkExtAttend.Size = New System.Drawing.Size(88, 24)
        Me.chkExtAttend.TabIndex = 2
        Me.chkExtAttend.Text = "출석 현황"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "인쇄 항목:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "출력물 제목:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrintDocTitle
        '
        Me.txtPrintDocTitle.Location = New System.Drawing.Point(144, 25)
        Me.txtPrintDocTitle.MaxLength = 20
        Me.txtPrintDocTitle.Name = "txtPrintDocTitle"
        Me.txtPrintDocTitle.Size = New System.Drawing.Size(192, 21)
        Me.txtPrintDocTitle.TabIndex = 1
        Me.txtPrintDocTitle.Text = ""
        '
        'frmPrintDetailConfig
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(842, 684)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintDetailConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "출력물 세부 설정"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
