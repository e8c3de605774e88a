Partial Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcaConfiguration))
        Me.ColumnHeader14.Width = 80
        Me.imgCreditIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgCreditIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgCreditIcon.ImageStream = CType(resources.GetObject("imgCreditIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCreditIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 47
        Me.Label41.Text = "신용카드 설정:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCardRemove
        '
        Me.btnCardRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCardRemove.Location = New System.Drawing.Point(288, 336)
        Me.btnCardRemove.Name = "btnCardRemove"
        Me.btnCardRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCardRemove.TabIndex = 45
        Me.btnCardRemove.Text = "삭제"
        '
        'btnCardModify
        '
        Me.btnCardModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCardModify.Location = New System.Drawing.Point(192, 336)
        Me.btnCardModify.Name = "btnCardModify"
        Me.btnCardModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCardModify.TabIndex = 44
        Me.btnCardModify.Text = "수정"
        '
        'btnCardAdd
        '
        Me.btnCardAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCardAdd.Location = New System.Drawing.Point(96, 336)
        Me.btnCardAdd.Name = "btnCardAdd"
        Me.btnCardAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCardAdd.TabIndex = 43
        Me.btnCardAdd.Text = "등록"
        '
        'btnInOutDivRemove
        '
        Me.btnInOutDivRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInOutDivRemove.Location = New System.Drawing.Point(592, 336)
        Me.btnInOutDivRemove.Name = "btnInOutDivRemove"
        Me.btnInOutDivRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnInOutDivRemove.TabIndex = 45
        Me.btnInOutDivRemove.Text = "삭제"
        '
        'lvInOutDiv
        '
        Me.lvInOutDiv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader40, Me.ColumnHeader41})
        Me.lvInOutDiv.FullRowSelect = True
        Me.lvInOutDiv.GridLines = True
        Me.lvInOutDiv.HideSelection = False
        Me.lvInOutDiv.Location = New System.Drawing.Point(384, 24)
        Me.lvInOutDiv.MultiSelect = False
        Me.lvInOutDiv.Name = "lvInOutDiv"
        Me.lvInOutDiv.Size = New System.Drawing.Size(296, 304)
        Me.lvInOutDiv.SmallImageList = Me.imgInOutDiv
        Me.lvInOutDiv.TabIndex = 46
        Me.lvInOutDiv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "구분"
        Me.ColumnHeader40.Width = 80
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "적요명"
        Me.ColumnHeader41.Width = 190
        '
        'imgInOutDiv
        '
        Me.imgInOutDiv.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgInOutDiv.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgInOutDiv.ImageStream = CType(resources.GetObject("imgInOutDiv.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgInOutDiv.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnInOutDivModify
        '
        Me.btnInOutDivModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInOutDivModify.Location = New System.Drawing.Point(496, 336)
        Me.btnInOutDivModify.Name = "btnInOutDivModify"
        Me.btnInOutDivModify.Size = New System.Drawing.Size(88, 24)
        Me.btnInOutDivModify.TabIndex = 44
        Me.btnInOutDivModify.Text = "수정"
        '
        'btnInOutDivAdd
        '
        Me.btnInOutDivAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInOutDivAdd.Location = New System.Drawing.Point(400, 336)
        Me.btnInOutDivAdd.Name = "btnInOutDivAdd"
        Me.btnInOutDivAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnInOutDivAdd.TabIndex = 43
        Me.btnInOutDivAdd.Text = "등록"
        '
        'Label73
        '
        Me.Label73.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label73.Location = New System.Drawing.Point(400, 472)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(280, 48)
        Me.Label73.TabIndex = 52
        Me.Label73.Text = "일일마감에 적요를 설정합니다. 기본값은 수정 할 수 없습니다. 수정할 경우 기존에 입력된 정보도 함께 수정됩니다."
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(384, 448)
        Me.Label78.Name = "Label78"
        Me.Label78.TabIndex = 51
        Me.Label78.Text = "적요:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlConfig9
        '
        Me.pnlConfig9.Controls.Add(Me.Label59)
        Me.pnlConfig9.Controls.Add(Me.Label62)
        Me.pnlConfig9.Controls.Add(Me.GroupBox3)
        Me.pnlConfig9.Controls.Add(Me.GroupBox2)
        Me.pnlConfig9.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig9.Name = "pnlConfig9"
        Me.pnlConfig9.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig9.TabIndex = 30
        Me.pnlConfig9.Visible = False
        '
        'Label59
        '
        Me.Label59.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label59.Location = New System.Drawing.Point(16, 464)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(656, 24)
        Me.Label59.TabIndex = 54
        Me.Label59.Text = "수강생에게 자동으로 포인트가 적립될 상황을 미리 설정합니다."
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(0, 440)
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 53
        Me.Label62.Text = "포인트:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.cboEPPayEtc)
        Me.GroupBox3.Controls.Add(Me.txtEPPayEtc)
        Me.GroupBox3.Controls.Add(Me.chkEpPayEtc)
        Me.GroupBox3.Controls.Add(Me.cboEPPayExam)
        Me.GroupBox3.Controls.Add(Me.txtEPPayExam)
        Me.GroupBox3.Controls.Add(Me.chkEpPayExam)
        Me.GroupBox3.Controls.Add(Me.cboEPPayTool)
        Me.GroupBox3.Controls.Add(Me.txtEPPayTool)
        Me.GroupBox3.Controls.Add(Me.chkEpPayTool)
        Me.GroupBox3.Controls.Add(Me.cboEPPayBook)
        Me.GroupBox3.Controls.Add(Me.txtEPPayBook)
        Me.GroupBox3.Controls.Add(Me.chkEpPayBook)
        Me.GroupBox3.Controls.Add(Me.cboEPPay0)
        Me.GroupBox3.Controls.Add(Me.chkEpPay0)
        Me.GroupBox3.Controls.Add(Me.txtEPPay0)
        Me.GroupBox3.Controls.Add(Me.txtEPPayBookCard)
        Me.GroupBox3.Controls.Add(Me.txtEPPayExamCard)
        Me.GroupBox3.Controls.Add(Me.txtEPPay0Card)
        Me.GroupBox3.Controls.Add(Me.txtEPPayToolCard)
        Me.GroupBox3.Controls.Add(Me.txtEPPayEtcCard)
        Me.GroupBox3.Controls.Add(Me.Label94)
        Me.GroupBox3.Controls.Add(Me.Label95)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.Label97)
        Me.GroupBox3.Controls.Add(Me.Label98)
        Me.GroupBox3.Controls.Add(Me.Label99)
        Me.GroupBox3.Controls.Add(Me.Label100)
        Me.GroupBox3.Controls.Add(Me.Label101)
        Me.GroupBox3.Controls.Add(Me.Label102)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(0, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(688, 200)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "수강료납부 포인트 설정"
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(224, 24)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(48, 23)
        Me.Label93.TabIndex = 2
        Me.Label93.Text = "현금:"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEPPayEtc
        '
        Me.cboEPPayEtc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEPPayEtc.Items.AddRange(New Object() {"포인트", "퍼센트"})
        Me.cboEPPayEtc.Location = New System.Drawing.Point(128, 162)
        Me.cboEPPayEtc.Name = "cboEPPayEtc"
        Me.cboEPPayEtc.Size = New System.Drawing.Size(80, 20)
        Me.cboEPPayEtc.TabIndex = 25
        '
        'txtEPPayEtc
        '
        Me.txtEPPayEtc.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayEtc.Location = New System.Drawing.Point(280, 160)
        Me.txtEPPayEtc.MaxLength = 5
        Me.txtEPPayEtc.Name = "txtEPPayEtc"
        Me.txtEPPayEtc.TabIndex = 27
        Me.txtEPPayEtc.Text = ""
        '
        'chkEpPayEtc
        '
        Me.chkEpPayEtc.Checked = True
        Me.chkEpPayEtc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpPayEtc.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpPayEtc.Location = New System.Drawing.Point(16, 160)
        Me.chkEpPayEtc.Name = "chkEpPayEtc"
        Me.chkEpPayEtc.TabIndex = 24
        Me.chkEpPayEtc.Text = "기타 납입시:"
        '
        'cboEPPayExam
        '
        Me.cboEPPayExam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEPPayExam.Items.AddRange(New Object() {"포인트", "퍼센트"})
        Me.cboEPPayExam.Location = New System.Drawing.Point(128, 130)
        Me.cboEPPayExam.Name = "cboEPPayExam"
        Me.cboEPPayExam.Size = New System.Drawing.Size(80, 20)
        Me.cboEPPayExam.TabIndex = 19
        '
        'txtEPPayExam
        '
        Me.txtEPPayExam.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayExam.Location = New System.Drawing.Point(280, 128)
        Me.txtEPPayExam.MaxLength = 5
        Me.txtEPPayExam.Name = "txtEPPayExam"
        Me.txtEPPayExam.TabIndex = 21
        Me.txtEPPayExam.Text = ""
        '
        'chkEpPayExam
        '
        Me.chkEpPayExam.Checked = True
        Me.chkEpPayExam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpPayExam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpPayExam.Location = New System.Drawing.Point(16, 128)
        Me.chkEpPayExam.Name = "chkEpPayExam"
        Me.chkEpPayExam.TabIndex = 18
        Me.chkEpPayExam.Text = "원서비:"
        '
        'cboEPPayTool
        '
        Me.cboEPPayTool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEPPayTool.Items.AddRange(New Object() {"포인트", "퍼센트"})
        Me.cboEPPayTool.Location = New System.Drawing.Point(128, 98)
        Me.cboEPPayTool.Name = "cboEPPayTool"
        Me.cboEPPayTool.Size = New System.Drawing.Size(80, 20)
        Me.cboEPPayTool.TabIndex = 13
        '
        'txtEPPayTool
        '
        Me.txtEPPayTool.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayTool.Location = New System.Drawing.Point(280, 96)
        Me.txtEPPayTool.MaxLength = 5
        Me.txtEPPayTool.Name = "txtEPPayTool"
        Me.txtEPPayTool.TabIndex = 15
        Me.txtEPPayTool.Text = ""
        '
        'chkEpPayTool
        '
        Me.chkEpPayTool.Checked = True
        Me.chkEpPayTool.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpPayTool.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpPayTool.Location = New System.Drawing.Point(16, 96)
        Me.chkEpPayTool.Name = "chkEpPayTool"
        Me.chkEpPayTool.TabIndex = 12
        Me.chkEpPayTool.Text = "교구비:"
        '
        'cboEPPayBook
        '
        Me.cboEPPayBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEPPayBook.Items.AddRange(New Object() {"포인트", "퍼센트"})
        Me.cboEPPayBook.Location = New System.Drawing.Point(128, 66)
        Me.cboEPPayBook.Name = "cboEPPayBook"
        Me.cboEPPayBook.Size = New System.Drawing.Size(80, 20)
        Me.cboEPPayBook.TabIndex = 7
        '
        'txtEPPayBook
        '
        Me.txtEPPayBook.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayBook.Location = New System.Drawing.Point(280, 64)
        Me.txtEPPayBook.MaxLength = 5
        Me.txtEPPayBook.Name = "txtEPPayBook"
        Me.txtEPPayBook.TabIndex = 9
        Me.txtEPPayBook.Text = ""
        '
        'chkEpPayBook
        '
        Me.chkEpPayBook.Checked = True
        Me.chkEpPayBook.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpPayBook.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpPayBook.Location = New System.Drawing.Point(16, 64)
        Me.chkEpPayBook.Name = "chkEpPayBook"
        Me.chkEpPayBook.TabIndex = 6
        Me.chkEpPayBook.Text = "교재비:"
        '
        'cboEPPay0
        '
        Me.cboEPPay0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEPPay0.Items.AddRange(New Object() {"포인트", "퍼센트"})
        Me.cboEPPay0.Location = New System.Drawing.Point(128, 26)
        Me.cboEPPay0.Name = "cboEPPay0"
        Me.cboEPPay0.Size = New System.Drawing.Size(80, 20)
        Me.cboEPPay0.TabIndex = 1
        '
        'chkEpPay0
        '
        Me.chkEpPay0.Checked = True
        Me.chkEpPay0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpPay0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpPay0.Location = New System.Drawing.Point(16, 24)
        Me.chkEpPay0.Name = "chkEpPay0"
        Me.chkEpPay0.Size = New System.Drawing.Size(120, 24)
        Me.chkEpPay0.TabIndex = 0
        Me.chkEpPay0.Text = "수강료 납입시:"
        '
        'txtEPPay0
        '
        Me.txtEPPay0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPay0.Location = New System.Drawing.Point(280, 24)
        Me.txtEPPay0.MaxLength = 5
        Me.txtEPPay0.Name = "txtEPPay0"
        Me.txtEPPay0.TabIndex = 3
        Me.txtEPPay0.Text = ""
        '
        'txtEPPayBookCard
        '
        Me.txtEPPayBookCard.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayBookCard.Location = New System.Drawing.Point(456, 64)
        Me.txtEPPayBookCard.MaxLength = 5
        Me.txtEPPayBookCard.Name = "txtEPPayBookCard"
        Me.txtEPPayBookCard.TabIndex = 11
        Me.txtEPPayBookCard.Text = ""
        '
        'txtEPPayExamCard
        '
        Me.txtEPPayExamCard.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayExamCard.Location = New System.Drawing.Point(456, 128)
        Me.txtEPPayExamCard.MaxLength = 5
        Me.txtEPPayExamCard.Name = "txtEPPayExamCard"
        Me.txtEPPayExamCard.TabIndex = 23
        Me.txtEPPayExamCard.Text = ""
        '
        'txtEPPay0Card
        '
        Me.txtEPPay0Card.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPay0Card.Location = New System.Drawing.Point(456, 24)
        Me.txtEPPay0Card.MaxLength = 5
        Me.txtEPPay0Card.Name = "txtEPPay0Card"
        Me.txtEPPay0Card.TabIndex = 5
        Me.txtEPPay0Card.Text = ""
        '
        'txtEPPayToolCard
        '
        Me.txtEPPayToolCard.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayToolCard.Location = New System.Drawing.Point(456, 96)
        Me.txtEPPayToolCard.MaxLength = 5
        Me.txtEPPayToolCard.Name = "txtEPPayToolCard"
        Me.txtEPPayToolCard.TabIndex = 17
        Me.txtEPPayToolCard.Text = ""
        '
        'txtEPPayEtcCard
        '
        Me.txtEPPayEtcCard.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEPPayEtcCard.Location = New System.Drawing.Point(456, 160)
        Me.txtEPPayEtcCard.MaxLength = 5
        Me.txtEPPayEtcCard.Name = "txtEPPayEtcCard"
        Me.txtEPPayEtcCard.TabIndex = 29
        Me.txtEPPayEtcCard.Text = ""
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(400, 24)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(48, 23)
        Me.Label94.TabIndex = 4
        Me.Label94.Text = "카드:"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(224, 64)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(48, 23)
        Me.Label95.TabIndex = 8
        Me.Label95.Text = "현금:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(224, 96)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(48, 23)
        Me.Label96.TabIndex = 14
        Me.Label96.Text = "현금:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(224, 128)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(48, 23)
        Me.Label97.TabIndex = 20
        Me.Label97.Text = "현금:"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(224, 160)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(48, 23)
        Me.Label98.TabIndex = 26
        Me.Label98.Text = "현금:"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(400, 64)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 23)
        Me.Label99.TabIndex = 10
        Me.Label99.Text = "카드:"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(400, 96)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(48, 23)
        Me.Label100.TabIndex = 16
        Me.Label100.Text = "카드:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(400, 128)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(48, 23)
        Me.Label101.TabIndex = 22
        Me.Label101.Text = "카드:"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(400, 160)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 23)
        Me.Label102.TabIndex = 28
        Me.Label102.Text = "카드:"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.chkEPisScore)
        Me.GroupBox2.Controls.Add(Me.chkEpScore60)
        Me.GroupBox2.Controls.Add(Me.chkEpScore70)
        Me.GroupBox2.Controls.Add(Me.chkEpScore80)
        Me.GroupBox2.Controls.Add(Me.chkEpScore90)
        Me.GroupBox2.Controls.Add(Me.chkEpScore100)
        Me.GroupBox2.Controls.Add(Me.txtEpScore60)
        Me.GroupBox2.Controls.Add(Me.txtEpScore70)
        Me.GroupBox2.Controls.Add(Me.txtEpScore80)
        Me.GroupBox2.Controls.Add(Me.txtEpScore90)
        Me.GroupBox2.Controls.Add(Me.txtEpScore100)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(688, 224)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "성적입력 포인트 설정"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(240, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "포인트"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(240, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "포인트"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(240, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "포인트"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(240, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 23)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "포인트"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(240, 57)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 23)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "포인트"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEPisScore
        '
        Me.chkEPisScore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEPisScore.Location = New System.Drawing.Point(16, 24)
        Me.chkEPisScore.Name = "chkEPisScore"
        Me.chkEPisScore.Size = New System.Drawing.Size(216, 24)
        Me.chkEPisScore.TabIndex = 15
        Me.chkEPisScore.Text = "점수에 관계없이 포인트 적립(&S)"
        '
        'chkEpScore60
        '
        Me.chkEpScore60.Checked = True
        Me.chkEpScore60.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpScore60.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpScore60.Location = New System.Drawing.Point(16, 184)
        Me.chkEpScore60.Name = "chkEpScore60"
        Me.chkEpScore60.Size = New System.Drawing.Size(112, 24)
        Me.chkEpScore60.TabIndex = 14
        Me.chkEpScore60.Text = "60점이상 입력:"
        '
        'chkEpScore70
        '
        Me.chkEpScore70.Checked = True
        Me.chkEpScore70.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpScore70.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpScore70.Location = New System.Drawing.Point(16, 152)
        Me.chkEpScore70.Name = "chkEpScore70"
        Me.chkEpScore70.Size = New System.Drawing.Size(112, 24)
        Me.chkEpScore70.TabIndex = 13
        Me.chkEpScore70.Text = "70점이상 입력:"
        '
        'chkEpScore80
        '
        Me.chkEpScore80.Checked = True
        Me.chkEpScore80.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpScore80.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpScore80.Location = New System.Drawing.Point(16, 120)
        Me.chkEpScore80.Name = "chkEpScore80"
        Me.chkEpScore80.Size = New System.Drawing.Size(112, 24)
        Me.chkEpScore80.TabIndex = 12
        Me.chkEpScore80.Text = "80점이상 입력:"
        '
        'chkEpScore90
        '
        Me.chkEpScore90.Checked = True
        Me.chkEpScore90.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpScore90.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpScore90.Location = New System.Drawing.Point(16, 88)
        Me.chkEpScore90.Name = "chkEpScore90"
        Me.chkEpScore90.Size = New System.Drawing.Size(112, 24)
        Me.chkEpScore90.TabIndex = 11
        Me.chkEpScore90.Text = "90점이상 입력:"
        '
        'chkEpScore100
        '
        Me.chkEpScore100.Checked = True
        Me.chkEpScore100.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEpScore100.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEpScore100.Location = New System.Drawing.Point(16, 56)
        Me.chkEpScore100.Name = "chkEpScore100"
        Me.chkEpScore100.Size = New System.Drawing.Size(112, 24)
        Me.chkEpScore100.TabIndex = 10
        Me.chkEpScore100.Text = "100점 입력:"
        '
        'txtEpScore60
        '
        Me.txtEpScore60.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEpScore60.Location = New System.Drawing.Point(136, 186)
        Me.txtEpScore60.MaxLength = 5
        Me.txtEpScore60.Name = "txtEpScore60"
        Me.txtEpScore60.TabIndex = 9
        Me.txtEpScore60.Text = ""
        '
        'txtEpScore70
        '
        Me.txtEpScore70.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEpScore70.Location = New System.Drawing.Point(136, 154)
        Me.txtEpScore70.MaxLength = 5
        Me.txtEpScore70.Name = "txtEpScore70"
        Me.txtEpScore70.TabIndex = 7
        Me.txtEpScore70.Text = ""
        '
        'txtEpScore80
        '
        Me.txtEpScore80.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEpScore80.Location = New System.Drawing.Point(136, 122)
        Me.txtEpScore80.MaxLength = 5
        Me.txtEpScore80.Name = "txtEpScore80"
        Me.txtEpScore80.TabIndex = 5
        Me.txtEpScore80.Text = ""
        '
        'txtEpScore90
        '
        Me.txtEpScore90.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEpScore90.Location = New System.Drawing.Point(136, 90)
        Me.txtEpScore90.MaxLength = 5
        Me.txtEpScore90.Name = "txtEpScore90"
        Me.txtEpScore90.TabIndex = 3
        Me.txtEpScore90.Text = ""
        '
        'txtEpScore100
        '
        Me.txtEpScore100.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEpScore100.Location = New System.Drawing.Point(136, 58)
        Me.txtEpScore100.MaxLength = 5
        Me.txtEpScore100.Name = "txtEpScore100"
        Me.txtEpScore100.TabIndex = 1
        Me.txtEpScore100.Text = ""
        '
        'pnlConfig10
        '
        Me.pnlConfig10.Controls.Add(Me.Label63)
        Me.pnlConfig10.Controls.Add(Me.Label60)
        Me.pnlConfig10.Controls.Add(Me.Label61)
        Me.pnlConfig10.Controls.Add(Me.lblCIDSettingHP)
        Me.pnlConfig10.Controls.Add(Me.grpCID)
        Me.pnlConfig10.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig10.Name = "pnlConfig10"
        Me.pnlConfig10.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig10.TabIndex = 31
        Me.pnlConfig10.Visible = False
        '
        'Label63
        '
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Label63.Location = New System.Drawing.Point(16, 376)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(656, 24)
        Me.Label63.TabIndex = 67
        Me.Label63.Text = "이 기능의 정상적인 작동을 위해서 KT 또는 하나로통신의 발신번호표시 서비스를 반드시 신청하여야 합니다."
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label60.Location = New System.Drawing.Point(16, 336)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(656, 32)
        Me.Label60.TabIndex = 66
        Me.Label60.Text = "발신자 번호 표시 장치를 이용하는 학원에서는 장치의 사용을 위해서 위의 구성으로 전화가 걸려왔을때의 작동을 설정할 수 있습니다."
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(0, 312)
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 65
        Me.Label61.Text = "실시간 알림:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCIDSettingHP
        '
        Me.lblCIDSettingHP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCIDSettingHP.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCIDSettingHP.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCIDSettingHP.Location = New System.Drawing.Point(16, 416)
        Me.lblCIDSettingHP.Name = "lblCIDSettingHP"
        Me.lblCIDSettingHP.Size = New System.Drawing.Size(152, 23)
        Me.lblCIDSettingHP.TabIndex = 64
        Me.lblCIDSettingHP.Text = "장치 설치 방법 바로가기"
        Me.lblCIDSettingHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpCID
        '
        Me.grpCID.Controls.Add(Me.chkAutoServerIpTF)
        Me.grpCID.Controls.Add(Me.cboCallAdd)
        Me.grpCID.Controls.Add(Me.Label72)
        Me.grpCID.Controls.Add(Me.btnSetIP2)
        Me.grpCID.Controls.Add(Me.btnSetIP1)
        Me.grpCID.Controls.Add(Me.lblCIDHelp2)
        Me.grpCID.Controls.Add(Me.lblCIDHelp1)
        Me.grpCID.Controls.Add(Me.cboIsCID)
        Me.grpCID.Controls.Add(Me.lblIsCID)
        Me.grpCID.Controls.Add(Me.cboCallUnknown)
        Me.grpCID.Controls.Add(Me.lblCallUnknown)
        Me.grpCID.Controls.Add(Me.cboCallStudent)
        Me.grpCID.Controls.Add(Me.lblCallStudent)
        Me.grpCID.Controls.Add(Me.txtCIDServerIP)
        Me.grpCID.Controls.Add(Me.lblCIDServerIP)
        Me.grpCID.Controls.Add(Me.cboATTStudent)
        Me.grpCID.Controls.Add(Me.Label25)
        Me.grpCID.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCID.Location = New System.Drawing.Point(0, 0)
        Me.grpCID.Name = "grpCID"
        Me.grpCID.Size = New System.Drawing.Size(688, 304)
        Me.grpCID.TabIndex = 63
        Me.grpCID.TabStop = False
        Me.grpCID.Text = "실시간 알림(CID/출입) 설정"
        '
        'chkAutoServerIpTF
        '
        Me.chkAutoServerIpTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoServerIpTF.Location = New System.Drawing.Point(320, 55)
        Me.chkAutoServerIpTF.Name = "chkAutoServerIpTF"
        Me.chkAutoServerIpTF.Size = New System.Drawing.Size(88, 24)
        Me.chkAutoServerIpTF.TabIndex = 23
        Me.chkAutoServerIpTF.Text = "자동접속"
        '
        'cboCallAdd
        '
        Me.cboCallAdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCallAdd.Items.AddRange(New Object() {"학생 정보 창 보여줌", "통화 메모 창 보여줌", "사용 안 함"})
        Me.cboCallAdd.Location = New System.Drawing.Point(120, 241)
        Me.cboCallAdd.Name = "cboCallAdd"
        Me.cboCallAdd.Size = New System.Drawing.Size(192, 20)
        Me.cboCallAdd.TabIndex = 22
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(16, 240)
        Me.Label72.Name = "Label72"
        Me.Label72.TabIndex = 21
        Me.Label72.Text = "전화 걸기:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSetIP2
        '
        Me.btnSetIP2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSetIP2.Location = New System.Drawing.Point(512, 55)
        Me.btnSetIP2.Name = "btnSetIP2"
        Me.btnSetIP2.Size = New System.Drawing.Size(88, 24)
        Me.btnSetIP2.TabIndex = 20
        Me.btnSetIP2.Text = "로컬호스트"
        '
        'btnSetIP1
        '
        Me.btnSetIP1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSetIP1.Location = New System.Drawing.Point(416, 55)
        Me.btnSetIP1.Name = "btnSetIP1"
        Me.btnSetIP1.Size = New System.Drawing.Size(88, 24)
        Me.btnSetIP1.TabIndex = 19
        Me.btnSetIP1.Text = "컴퓨터 IP"
        '
        'lblCIDHelp2
        '
        Me.lblCIDHelp2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCIDHelp2.Location = New System.Drawing.Point(120, 88)
        Me.lblCIDHelp2.Name = "lblCIDHelp2"
        Me.lblCIDHelp2.Size = New System.Drawing.Size(344, 23)
        Me.lblCIDHelp2.TabIndex = 10
        Me.lblCIDHelp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCIDHelp1
        '
        Me.lblCIDHelp1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCIDHelp1.Location = New System.Drawing.Point(320, 24)
        Me.lblCIDHelp1.Name = "lblCIDHelp1"
        Me.lblCIDHelp1.Size = New System.Drawing.Size(344, 23)
        Me.lblCIDHelp1.TabIndex = 9
        Me.lblCIDHelp1.Text = "*발신 번호 표시를 사용하지 않습니다."
        Me.lblCIDHelp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboIsCID
        '
        Me.cboIsCID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIsCID.Items.AddRange(New Object() {"알림 구성 없음", "발신번호표시 사용"})
        Me.cboIsCID.Location = New System.Drawing.Point(120, 25)
        Me.cboIsCID.Name = "cboIsCID"
        Me.cboIsCID.Size = New System.Drawing.Size(192, 20)
        Me.cboIsCID.TabIndex = 8
        '
        'lblIsCID
        '
        Me.lblIsCID.Location = New System.Drawing.Point(16, 24)
        Me.lblIsCID.Name = "lblIsCID"
        Me.lblIsCID.TabIndex = 7
        Me.lblIsCID.Text = "알림 구성:"
        Me.lblIsCID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCallUnknown
        '
        Me.cboCallUnknown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCallUnknown.Items.AddRange(New Object() {"수신 현황 창 바로 보여줌", "알림창으로 알려주기"})
        Me.cboCallUnknown.Location = New System.Drawing.Point(120, 161)
        Me.cboCallUnknown.Name = "cboCallUnknown"
        Me.cboCallUnknown.Size = New System.Drawing.Size(192, 20)
        Me.cboCallUnknown.TabIndex = 6
        '
        'lblCallUnknown
        '
        Me.lblCallUnknown.Location = New System.Drawing.Point(16, 160)
        Me.lblCallUnknown.Name = "lblCallUnknown"
        Me.lblCallUnknown.TabIndex = 5
        Me.lblCallUnknown.Text = "기타 전화:"
        Me.lblCallUnknown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCallStudent
        '
        Me.cboCallStudent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCallStudent.Items.AddRange(New Object() {"학생 정보 창 바로 보여줌", "알림창으로 알려주기"})
        Me.cboCallStudent.Location = New System.Drawing.Point(120, 129)
        Me.cboCallStudent.Name = "cboCallStudent"
        Me.cboCallStudent.Size = New System.Drawing.Size(192, 20)
        Me.cboCallStudent.TabIndex = 4
        '
        'lblCallStudent
        '
        Me.lblCallStudent.Location = New System.Drawing.Point(16, 128)
        Me.lblCallStudent.Name = "lblCallStudent"
        Me.lblCallStudent.TabIndex = 3
        Me.lblCallStudent.Text = "학생 전화:"
        Me.lblCallStudent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCIDServerIP
        '
        Me.txtCIDServerIP.Location = New System.Drawing.Point(120, 57)
        Me.txtCIDServerIP.Name = "txtCIDServerIP"
        Me.txtCIDServerIP.Size = New System.Drawing.Size(192, 21)
        Me.txtCIDServerIP.TabIndex = 1
        Me.txtCIDServerIP.Text = ""
        Me.txtCIDServerIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCIDServerIP
        '
        Me.lblCIDServerIP.Location = New System.Drawing.Point(16, 56)
        Me.lblCIDServerIP.Name = "lblCIDServerIP"
        Me.lblCIDServerIP.TabIndex = 0
        Me.lblCIDServerIP.Text = "서버 IP 주소:"
        Me.lblCIDServerIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboATTStudent
        '
        Me.cboATTStudent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboATTStudent.Items.AddRange(New Object() {"학생 정보 창 바로 보여줌", "알림창으로 알려주기", "사용 안 함"})
        Me.cboATTStudent.Location = New System.Drawing.Point(120, 193)
        Me.cboATTStudent.Name = "cboATTStudent"
        Me.cboATTStudent.Size = New System.Drawing.Size(192, 20)
        Me.cboATTStudent.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 192)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "출입 알림:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlConfig11
        '
        Me.pnlConfig11.Controls.Add(Me.grpNet)
        Me.pnlConfig11.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig11.Name = "pnlConfig11"
        Me.pnlConfig11.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig11.TabIndex = 32
        Me.pnlConfig11.Visible = False
        '
        'grpNet
        '
        Me.grpNet.Controls.Add(Me.Label86)
        Me.grpNet.Controls.Add(Me.chkOnlineCommTF)
        Me.grpNet.Controls.Add(Me.pnlOnlineComm)
        Me.grpNet.Controls.Add(Me.Label92)
        Me.grpNet.Controls.Add(Me.Label39)
        Me.grpNet.Controls.Add(Me.Label18)
        Me.grpNet.Controls.Add(Me.Label40)
        Me.grpNet.Controls.Add(Me.Label19)
        Me.grpNet.Controls.Add(Me.PictureBox1)
        Me.grpNet.Controls.Add(Me.lblVelsazanetHP)
        Me.grpNet.Controls.Add(Me.PictureBox2)
        Me.grpNet.Controls.Add(Me.lblHomskoolHP)
        Me.grpNet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpNet.Location = New System.Drawing.Point(0, 0)
        Me.grpNet.Name = "grpNet"
        Me.grpNet.Size = New System.Drawing.Size(688, 528)
        Me.grpNet.TabIndex = 64
        Me.grpNet.TabStop = False
        Me.grpNet.Text = "온라인 연동 설정"
        '
        'Label86
        '
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label86.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(16, 312)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(104, 23)
        Me.Label86.TabIndex = 7
        Me.Label86.Text = "연동 설정:"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkOnlineCommTF
        '
        Me.chkOnlineCommTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkOnlineCommTF.Location = New System.Drawing.Point(128, 311)
        Me.chkOnlineCommTF.Name = "chkOnlineCommTF"
        Me.chkOnlineCommTF.Size = New System.Drawing.Size(208, 24)
        Me.chkOnlineCommTF.TabIndex = 8
        Me.chkOnlineCommTF.Text = "온라인 연동 설정"
        '
        'pnlOnlineComm
        '
        Me.pnlOnlineComm.Controls.Add(Me.chkUseCounselTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseBoardTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUsePointTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseHomeworkTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseAttendTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseEventTF)
        Me.pnlOnlineComm.Controls.Add(Me.Label90)
        Me.pnlOnlineComm.Controls.Add(Me.Label87)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseProgressTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseSupLessonTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseNoticeTF)
        Me.pnlOnlineComm.Controls.Add(Me.chkUseScoreTF)
        Me.pnlOnlineComm.Controls.Add(Me.Label89)
        Me.pnlOnlineComm.Location = New System.Drawing.Point(8, 336)
        Me.pnlOnlineComm.Name = "pnlOnlineComm"
        Me.pnlOnlineComm.Size = New System.Drawing.Size(664, 168)
        Me.pnlOnlineComm.TabIndex = 9
        '
        'chkUseCounselTF
        '
        Me.chkUseCounselTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseCounselTF.Location = New System.Drawing.Point(504, 39)
        Me.chkUseCounselTF.Name = "chkUseCounselTF"
        Me.chkUseCounselTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseCounselTF.TabIndex = 8
        Me.chkUseCounselTF.Text = "상담"
        '
        'chkUseBoardTF
        '
        Me.chkUseBoardTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseBoardTF.Location = New System.Drawing.Point(312, 7)
        Me.chkUseBoardTF.Name = "chkUseBoardTF"
        Me.chkUseBoardTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseBoardTF.TabIndex = 3
        Me.chkUseBoardTF.Text = "게시판"
        '
        'chkUsePointTF
        '
        Me.chkUsePointTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUsePointTF.Location = New System.Drawing.Point(120, 71)
        Me.chkUsePointTF.Name = "chkUsePointTF"
        Me.chkUsePointTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUsePointTF.TabIndex = 10
        Me.chkUsePointTF.Text = "포인트"
        '
        'chkUseHomeworkTF
        '
        Me.chkUseHomeworkTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseHomeworkTF.Location = New System.Drawing.Point(408, 39)
        Me.chkUseHomeworkTF.Name = "chkUseHomeworkTF"
        Me.chkUseHomeworkTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseHomeworkTF.TabIndex = 7
        Me.chkUseHomeworkTF.Text = "과제"
        '
        'chkUseAttendTF
        '
        Me.chkUseAttendTF.Checked = True
        Me.chkUseAttendTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseAttendTF.Enabled = False
        Me.chkUseAttendTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseAttendTF.Location = New System.Drawing.Point(120, 39)
        Me.chkUseAttendTF.Name = "chkUseAttendTF"
        Me.chkUseAttendTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseAttendTF.TabIndex = 4
        Me.chkUseAttendTF.Text = "출석"
        '
        'chkUseEventTF
        '
        Me.chkUseEventTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseEventTF.Location = New System.Drawing.Point(216, 7)
        Me.chkUseEventTF.Name = "chkUseEventTF"
        Me.chkUseEventTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseEventTF.TabIndex = 2
        Me.chkUseEventTF.Text = "이벤트"
        '
        'Label90
        '
        Me.Label90.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label90.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(8, 72)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(104, 23)
        Me.Label90.TabIndex = 9
        Me.Label90.Text = "에듀그램넷 전용:"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label87.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(8, 8)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(104, 23)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "연동 항목:"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseProgressTF
        '
        Me.chkUseProgressTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseProgressTF.Location = New System.Drawing.Point(120, 103)
        Me.chkUseProgressTF.Name = "chkUseProgressTF"
        Me.chkUseProgressTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseProgressTF.TabIndex = 12
        Me.chkUseProgressTF.Text = "진도"
        '
        'chkUseSupLessonTF
        '
        Me.chkUseSupLessonTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseSupLessonTF.Location = New System.Drawing.Point(312, 39)
        Me.chkUseSupLessonTF.Name = "chkUseSupLessonTF"
        Me.chkUseSupLessonTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseSupLessonTF.TabIndex = 6
        Me.chkUseSupLessonTF.Text = "보강"
        '
        'chkUseNoticeTF
        '
        Me.chkUseNoticeTF.Checked = True
        Me.chkUseNoticeTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseNoticeTF.Enabled = False
        Me.chkUseNoticeTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseNoticeTF.Location = New System.Drawing.Point(120, 7)
        Me.chkUseNoticeTF.Name = "chkUseNoticeTF"
        Me.chkUseNoticeTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseNoticeTF.TabIndex = 1
        Me.chkUseNoticeTF.Text = "공지사항"
        '
        'chkUseScoreTF
        '
        Me.chkUseScoreTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUseScoreTF.Location = New System.Drawing.Point(216, 39)
        Me.chkUseScoreTF.Name = "chkUseScoreTF"
        Me.chkUseScoreTF.Size = New System.Drawing.Size(88, 24)
        Me.chkUseScoreTF.TabIndex = 5
        Me.chkUseScoreTF.Text = "성적"
        '
        'Label89
        '
        Me.Label89.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label89.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(8, 104)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(104, 23)
        Me.Label89.TabIndex = 11
        Me.Label89.Text = "홈스쿨 전용:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label92.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label92.Location = New System.Drawing.Point(16, 280)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(656, 23)
        Me.Label92.TabIndex = 6
        Me.Label92.Text = "온라인 연동시 항목별로 사용 여부를 설정할 수 있습니다."
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(432, 96)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(240, 48)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "홈스쿨은 학부모님께서 가정등의 PC에 홈스쿨 전용 프로그램을 설치하여 사용하는 메신져형 프로그램입니다."
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(432, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(240, 32)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "에듀그램넷은 별도의 홈페이지없이 다양한 조회 서비스를 제공합니다."
        '
        'Label40
        '
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label40.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label40.Location = New System.Drawing.Point(224, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(152, 23)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "홈스쿨"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label19.Location = New System.Drawing.Point(16, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(152, 23)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "에듀그램넷"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 184)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'lblVelsazanetHP
        '
        Me.lblVelsazanetHP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVelsazanetHP.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblVelsazanetHP.ForeColor = System.Drawing.Color.Black
        Me.lblVelsazanetHP.Location = New System.Drawing.Point(16, 232)
        Me.lblVelsazanetHP.Name = "lblVelsazanetHP"
        Me.lblVelsazanetHP.Size = New System.Drawing.Size(200, 23)
        Me.lblVelsazanetHP.TabIndex = 2
        Me.lblVelsazanetHP.Text = "에듀그램넷 사이트로 이동"
        Me.lblVelsazanetHP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
