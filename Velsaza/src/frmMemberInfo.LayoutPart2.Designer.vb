Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberInfo))
        '
        'btnMemoSave
        '
        Me.btnMemoSave.Name = "btnMemoSave"
        Me.btnMemoSave.Size = New System.Drawing.Size(64, 16)
        Me.btnMemoSave.TabIndex = 5
        Me.btnMemoSave.Text = "바로저장(&A)"
        Me.btnMemoSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMemoSave.Visible = False
        '
        'lstSubject
        '
        Me.lstSubject.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.lstSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstSubject.BackColor = System.Drawing.Color.White
        Me.lstSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader51, Me.ColumnHeader52})
        Me.lstSubject.GridLines = True
        Me.lstSubject.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstSubject.HideSelection = False
        Me.lstSubject.LargeImageList = Me.imgSubjectList
        Me.lstSubject.Location = New System.Drawing.Point(296, 32)
        Me.lstSubject.MultiSelect = False
        Me.lstSubject.Name = "lstSubject"
        Me.lstSubject.Size = New System.Drawing.Size(416, 112)
        Me.lstSubject.TabIndex = 2
        Me.lstSubject.UseCompatibleStateImageBehavior = False
        '
        'imgSubjectList
        '
        Me.imgSubjectList.ImageStream = CType(resources.GetObject("imgSubjectList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubjectList.Images.SetKeyName(0, "")
        Me.imgSubjectList.Images.SetKeyName(1, "")
        Me.imgSubjectList.Images.SetKeyName(2, "")
        Me.imgSubjectList.Images.SetKeyName(3, "")
        Me.imgSubjectList.Images.SetKeyName(4, "")
        Me.imgSubjectList.Images.SetKeyName(5, "")
        Me.imgSubjectList.Images.SetKeyName(6, "")
        Me.imgSubjectList.Images.SetKeyName(7, "")
        Me.imgSubjectList.Images.SetKeyName(8, "")
        Me.imgSubjectList.Images.SetKeyName(9, "")
        Me.imgSubjectList.Images.SetKeyName(10, "")
        Me.imgSubjectList.Images.SetKeyName(11, "")
        Me.imgSubjectList.Images.SetKeyName(12, "")
        Me.imgSubjectList.Images.SetKeyName(13, "")
        Me.imgSubjectList.Images.SetKeyName(14, "")
        Me.imgSubjectList.Images.SetKeyName(15, "")
        Me.imgSubjectList.Images.SetKeyName(16, "")
        Me.imgSubjectList.Images.SetKeyName(17, "")
        Me.imgSubjectList.Images.SetKeyName(18, "")
        Me.imgSubjectList.Images.SetKeyName(19, "")
        Me.imgSubjectList.Images.SetKeyName(20, "")
        Me.imgSubjectList.Images.SetKeyName(21, "")
        Me.imgSubjectList.Images.SetKeyName(22, "")
        Me.imgSubjectList.Images.SetKeyName(23, "")
        Me.imgSubjectList.Images.SetKeyName(24, "")
        Me.imgSubjectList.Images.SetKeyName(25, "")
        Me.imgSubjectList.Images.SetKeyName(26, "")
        Me.imgSubjectList.Images.SetKeyName(27, "")
        Me.imgSubjectList.Images.SetKeyName(28, "")
        Me.imgSubjectList.Images.SetKeyName(29, "")
        Me.imgSubjectList.Images.SetKeyName(30, "")
        Me.imgSubjectList.Images.SetKeyName(31, "")
        Me.imgSubjectList.Images.SetKeyName(32, "")
        Me.imgSubjectList.Images.SetKeyName(33, "")
        Me.imgSubjectList.Images.SetKeyName(34, "")
        Me.imgSubjectList.Images.SetKeyName(35, "")
        Me.imgSubjectList.Images.SetKeyName(36, "")
        Me.imgSubjectList.Images.SetKeyName(37, "")
        Me.imgSubjectList.Images.SetKeyName(38, "")
        Me.imgSubjectList.Images.SetKeyName(39, "")
        Me.imgSubjectList.Images.SetKeyName(40, "")
        Me.imgSubjectList.Images.SetKeyName(41, "")
        Me.imgSubjectList.Images.SetKeyName(42, "")
        Me.imgSubjectList.Images.SetKeyName(43, "")
        Me.imgSubjectList.Images.SetKeyName(44, "")
        Me.imgSubjectList.Images.SetKeyName(45, "")
        '
        'pnlEtcField
        '
        Me.pnlEtcField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlEtcField.Controls.Add(Me.txtEtc2)
        Me.pnlEtcField.Controls.Add(Me.lblEtcTitle2)
        Me.pnlEtcField.Controls.Add(Me.txtEtc3)
        Me.pnlEtcField.Controls.Add(Me.lblEtcTitle3)
        Me.pnlEtcField.Controls.Add(Me.lblEtcTitle1)
        Me.pnlEtcField.Controls.Add(Me.txtEtc1)
        Me.pnlEtcField.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.pnlEtcField.Location = New System.Drawing.Point(296, 26)
        Me.pnlEtcField.Name = "pnlEtcField"
        Me.pnlEtcField.Size = New System.Drawing.Size(416, 109)
        Me.pnlEtcField.TabIndex = 11
        Me.pnlEtcField.TabStop = False
        '
        'txtEtc2
        '
        Me.txtEtc2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEtc2.BackColor = System.Drawing.SystemColors.Window
        Me.txtEtc2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEtc2.Location = New System.Drawing.Point(96, 49)
        Me.txtEtc2.MaxLength = 4
        Me.txtEtc2.Name = "txtEtc2"
        Me.txtEtc2.ReadOnly = True
        Me.txtEtc2.Size = New System.Drawing.Size(308, 21)
        Me.txtEtc2.TabIndex = 5
        Me.txtEtc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEtcTitle2
        '
        Me.lblEtcTitle2.Location = New System.Drawing.Point(8, 48)
        Me.lblEtcTitle2.Name = "lblEtcTitle2"
        Me.lblEtcTitle2.Size = New System.Drawing.Size(88, 23)
        Me.lblEtcTitle2.TabIndex = 2
        Me.lblEtcTitle2.Text = "추가2:"
        Me.lblEtcTitle2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtc3
        '
        Me.txtEtc3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEtc3.BackColor = System.Drawing.SystemColors.Window
        Me.txtEtc3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtEtc3.Location = New System.Drawing.Point(96, 81)
        Me.txtEtc3.MaxLength = 4
        Me.txtEtc3.Name = "txtEtc3"
        Me.txtEtc3.ReadOnly = True
        Me.txtEtc3.Size = New System.Drawing.Size(308, 21)
        Me.txtEtc3.TabIndex = 9
        Me.txtEtc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEtcTitle3
        '
        Me.lblEtcTitle3.Location = New System.Drawing.Point(8, 80)
        Me.lblEtcTitle3.Name = "lblEtcTitle3"
        Me.lblEtcTitle3.Size = New System.Drawing.Size(88, 23)
        Me.lblEtcTitle3.TabIndex = 6
        Me.lblEtcTitle3.Text = "추가3:"
        Me.lblEtcTitle3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEtcTitle1
        '
        Me.lblEtcTitle1.Location = New System.Drawing.Point(8, 16)
        Me.lblEtcTitle1.Name = "lblEtcTitle1"
        Me.lblEtcTitle1.Size = New System.Drawing.Size(88, 23)
        Me.lblEtcTitle1.TabIndex = 0
        Me.lblEtcTitle1.Text = "추가1:"
        Me.lblEtcTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEtc1
        '
        Me.txtEtc1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEtc1.BackColor = System.Drawing.SystemColors.Window
        Me.txtEtc1.Location = New System.Drawing.Point(96, 17)
        Me.txtEtc1.MaxLength = 25
        Me.txtEtc1.Name = "txtEtc1"
        Me.txtEtc1.ReadOnly = True
        Me.txtEtc1.Size = New System.Drawing.Size(308, 21)
        Me.txtEtc1.TabIndex = 1
        Me.txtEtc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabSubject
        '
        Me.tabSubject.BackColor = System.Drawing.Color.White
        Me.tabSubject.Controls.Add(Me.btnSubjectMove)
        Me.tabSubject.Controls.Add(Me.btnTimetablePreview)
        Me.tabSubject.Controls.Add(Me.chkIsViewSubject)
        Me.tabSubject.Controls.Add(Me.btnSubjectPlan)
        Me.tabSubject.Controls.Add(Me.btnAttendHomeTime)
        Me.tabSubject.Controls.Add(Me.lvSubject)
        Me.tabSubject.Controls.Add(Me.btnSubjectEnd)
        Me.tabSubject.Controls.Add(Me.btnSubjectChange)
        Me.tabSubject.Controls.Add(Me.btnSubjectRemove)
        Me.tabSubject.Controls.Add(Me.btnSubjectRegister)
        Me.tabSubject.Location = New System.Drawing.Point(4, 22)
        Me.tabSubject.Name = "tabSubject"
        Me.tabSubject.Size = New System.Drawing.Size(720, 310)
        Me.tabSubject.TabIndex = 1
        Me.tabSubject.Text = "수강정보"
        '
        'btnSubjectMove
        '
        Me.btnSubjectMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectMove.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectMove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectMove.Location = New System.Drawing.Point(184, 279)
        Me.btnSubjectMove.Name = "btnSubjectMove"
        Me.btnSubjectMove.Size = New System.Drawing.Size(80, 24)
        Me.btnSubjectMove.TabIndex = 22
        Me.btnSubjectMove.Text = "반 이동"
        Me.btnSubjectMove.UseVisualStyleBackColor = False
        '
        'btnTimetablePreview
        '
        Me.btnTimetablePreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTimetablePreview.BackColor = System.Drawing.SystemColors.Control
        Me.btnTimetablePreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTimetablePreview.Location = New System.Drawing.Point(640, 279)
        Me.btnTimetablePreview.Name = "btnTimetablePreview"
        Me.btnTimetablePreview.Size = New System.Drawing.Size(72, 24)
        Me.btnTimetablePreview.TabIndex = 27
        Me.btnTimetablePreview.Text = "시간표"
        Me.btnTimetablePreview.UseVisualStyleBackColor = False
        '
        'chkIsViewSubject
        '
        Me.chkIsViewSubject.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsViewSubject.Location = New System.Drawing.Point(8, 8)
        Me.chkIsViewSubject.Name = "chkIsViewSubject"
        Me.chkIsViewSubject.Size = New System.Drawing.Size(144, 24)
        Me.chkIsViewSubject.TabIndex = 29
        Me.chkIsViewSubject.Text = "종료된 수강 정보 표시"
        '
        'btnSubjectPlan
        '
        Me.btnSubjectPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectPlan.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectPlan.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectPlan.Location = New System.Drawing.Point(560, 279)
        Me.btnSubjectPlan.Name = "btnSubjectPlan"
        Me.btnSubjectPlan.Size = New System.Drawing.Size(72, 24)
        Me.btnSubjectPlan.TabIndex = 26
        Me.btnSubjectPlan.Text = "강의계획표"
        Me.btnSubjectPlan.UseVisualStyleBackColor = False
        '
        'btnAttendHomeTime
        '
        Me.btnAttendHomeTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAttendHomeTime.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendHomeTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAttendHomeTime.Location = New System.Drawing.Point(480, 279)
        Me.btnAttendHomeTime.Name = "btnAttendHomeTime"
        Me.btnAttendHomeTime.Size = New System.Drawing.Size(72, 24)
        Me.btnAttendHomeTime.TabIndex = 25
        Me.btnAttendHomeTime.Text = "출입설정"
        Me.btnAttendHomeTime.UseVisualStyleBackColor = False
        '
        'lvSubject
        '
        Me.lvSubject.AllowColumnReorder = True
        Me.lvSubject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader180})
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.GridLines = True
        Me.lvSubject.HideSelection = False
        Me.lvSubject.Location = New System.Drawing.Point(8, 40)
        Me.lvSubject.MultiSelect = False
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(704, 231)
        Me.lvSubject.SmallImageList = Me.imgSubjectIcon
        Me.lvSubject.TabIndex = 26
        Me.lvSubject.Tag = "0"
        Me.lvSubject.UseCompatibleStateImageBehavior = False
        Me.lvSubject.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "등록상태"
        Me.ColumnHeader9.Width = 70
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "수강과목"
        Me.ColumnHeader10.Width = 130
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "선생님"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "강의실"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "수강료"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 70
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "다음납부일"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 90
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "횟수"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "미납금"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 90
        '
        'ColumnHeader180
        '
        Me.ColumnHeader180.Text = "추가정보"
        Me.ColumnHeader180.Width = 80
        '
        'imgSubjectIcon
        '
        Me.imgSubjectIcon.ImageStream = CType(resources.GetObject("imgSubjectIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubjectIcon.Images.SetKeyName(0, "")
        Me.imgSubjectIcon.Images.SetKeyName(1, "")
        Me.imgSubjectIcon.Images.SetKeyName(2, "")
        Me.imgSubjectIcon.Images.SetKeyName(3, "")
        '
        'btnSubjectEnd
        '
        Me.btnSubjectEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectEnd.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectEnd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectEnd.Location = New System.Drawing.Point(272, 279)
        Me.btnSubjectEnd.Name = "btnSubjectEnd"
        Me.btnSubjectEnd.Size = New System.Drawing.Size(80, 24)
        Me.btnSubjectEnd.TabIndex = 23
        Me.btnSubjectEnd.Text = "수강 종료"
        Me.btnSubjectEnd.UseVisualStyleBackColor = False
        '
        'btnSubjectChange
        '
        Me.btnSubjectChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectChange.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectChange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectChange.Location = New System.Drawing.Point(96, 279)
        Me.btnSubjectChange.Name = "btnSubjectChange"
        Me.btnSubjectChange.Size = New System.Drawing.Size(80, 24)
        Me.btnSubjectChange.TabIndex = 21
        Me.btnSubjectChange.Text = "수강 수정"
        Me.btnSubjectChange.UseVisualStyleBackColor = False
        '
        'btnSubjectRemove
        '
        Me.btnSubjectRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectRemove.Location = New System.Drawing.Point(360, 279)
        Me.btnSubjectRemove.Name = "btnSubjectRemove"
        Me.btnSubjectRemove.Size = New System.Drawing.Size(80, 24)
        Me.btnSubjectRemove.TabIndex = 24
        Me.btnSubjectRemove.Text = "수강 삭제"
        Me.btnSubjectRemove.UseVisualStyleBackColor = False
        '
        'btnSubjectRegister
        '
        Me.btnSubjectRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSubjectRegister.BackColor = System.Drawing.SystemColors.Control
        Me.btnSubjectRegister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSubjectRegister.Location = New System.Drawing.Point(8, 279)
        Me.btnSubjectRegister.Name = "btnSubjectRegister"
        Me.btnSubjectRegister.Size = New System.Drawing.Size(80, 24)
        Me.btnSubjectRegister.TabIndex = 20
        Me.btnSubjectRegister.Text = "수강 등록"
        Me.btnSubjectRegister.UseVisualStyleBackColor = False
        '
        'tabPayment
        '
        Me.tabPayment.BackColor = System.Drawing.Color.White
        Me.tabPayment.Controls.Add(Me.btnEducation)
        Me.tabPayment.Controls.Add(Me.btnPaymentSearch)
        Me.tabPayment.Controls.Add(Me.txtPaymentKeyword)
        Me.tabPayment.Controls.Add(Me.btnPaymentRefund)
        Me.tabPayment.Controls.Add(Me.chkViewEtcPrice)
        Me.tabPayment.Controls.Add(Me.chkViewToolPrice)
        Me.tabPayment.Controls.Add(Me.chkViewExamPrice)
        Me.tabPayment.Controls.Add(Me.chkViewBookPrice)
        Me.tabPayment.Controls.Add(Me.chkViewPrice)
        Me.tabPayment.Controls.Add(Me.Label13)
        Me.tabPayment.Controls.Add(Me.dtpPayEnd)
        Me.tabPayment.Controls.Add(Me.dtpPayStart)
        Me.tabPayment.Controls.Add(Me.lvPayment)
        Me.tabPayment.Controls.Add(Me.btnReceiptYear)
        Me.tabPayment.Controls.Add(Me.btnReceipt)
        Me.tabPayment.Controls.Add(Me.btnPayRemove)
        Me.tabPayment.Controls.Add(Me.btnPay)
        Me.tabPayment.Controls.Add(Me.btnPayModify)
        Me.tabPayment.Controls.Add(Me.btnPayExcel)
        Me.tabPayment.Location = New System.Drawing.Point(4, 22)
        Me.tabPayment.Name = "tabPayment"
        Me.tabPayment.Size = New System.Drawing.Size(720, 310)
        Me.tabPayment.TabIndex = 5
        Me.tabPayment.Text = "결제정보"
        '
        'btnEducation
        '
        Me.btnEducation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEducation.BackColor = System.Drawing.SystemColors.Control
        Me.btnEducation.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEducation.Location = New System.Drawing.Point(432, 280)
        Me.btnEducation.Name = "btnEducation"
        Me.btnEducation.Size = New System.Drawing.Size(88, 24)
        Me.btnEducation.TabIndex = 36
        Me.btnEducation.Text = "교육청"
        Me.btnEducation.UseVisualStyleBackColor = False
        '
        'btnPaymentSearch
        '
        Me.btnPaymentSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnPaymentSearch.BackgroundImage = CType(resources.GetObject("btnPaymentSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnPaymentSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPaymentSearch.Location = New System.Drawing.Point(440, 7)
        Me.btnPaymentSearch.Name = "btnPaymentSearch"
        Me.btnPaymentSearch.Size = New System.Drawing.Size(40, 24)
        Me.btnPaymentSearch.TabIndex = 35
        Me.btnPaymentSearch.UseVisualStyleBackColor = False
        '
        'txtPaymentKeyword
        '
        Me.txtPaymentKeyword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPaymentKeyword.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtPaymentKeyword.Location = New System.Drawing.Point(280, 9)
        Me.txtPaymentKeyword.MaxLength = 10
        Me.txtPaymentKeyword.Name = "txtPaymentKeyword"
        Me.txtPaymentKeyword.Size = New System.Drawing.Size(152, 21)
        Me.txtPaymentKeyword.TabIndex = 34
        Me.txtPaymentKeyword.TabStop = False
        '
        'btnPaymentRefund
        '
        Me.btnPaymentRefund.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPaymentRefund.BackColor = System.Drawing.SystemColors.Control
        Me.btnPaymentRefund.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPaymentRefund.Location = New System.Drawing.Point(296, 279)
        Me.btnPaymentRefund.Name = "btnPaymentRefund"
        Me.btnPaymentRefund.Size = New System.Drawing.Size(88, 24)
        Me.btnPaymentRefund.TabIndex = 15
        Me.btnPaymentRefund.Text = "환불"
        Me.btnPaymentRefund.UseVisualStyleBackColor = False
        '
        'chkViewEtcPrice
        '
        Me.chkViewEtcPrice.Checked = True
        Me.chkViewEtcPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewEtcPrice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewEtcPrice.Location = New System.Drawing.Point(640, 8)
        Me.chkViewEtcPrice.Name = "chkViewEtcPrice"
        Me.chkViewEtcPrice.Size = New System.Drawing.Size(72, 24)
        Me.chkViewEtcPrice.TabIndex = 8
        Me.chkViewEtcPrice.Text = "기타"
        Me.chkViewEtcPrice.Visible = False
        '
        'chkViewToolPrice
        '
        Me.chkViewToolPrice.Checked = True
        Me.chkViewToolPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewToolPrice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewToolPrice.Location = New System.Drawing.Point(624, 8)
        Me.chkViewToolPrice.Name = "chkViewToolPrice"
        Me.chkViewToolPrice.Size = New System.Drawing.Size(72, 24)
        Me.chkViewToolPrice.TabIndex = 6
        Me.chkViewToolPrice.Text = "교구비"
        Me.chkViewToolPrice.Visible = False
        '
        'chkViewExamPrice
        '
        Me.chkViewExamPrice.Checked = True
        Me.chkViewExamPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewExamPrice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewExamPrice.Location = New System.Drawing.Point(616, 8)
        Me.chkViewExamPrice.Name = "chkViewExamPrice"
        Me.chkViewExamPrice.Size = New System.Drawing.Size(72, 24)
        Me.chkViewExamPrice.TabIndex = 7
        Me.chkViewExamPrice.Text = "원서비"
        Me.chkViewExamPrice.Visible = False
        '
        'chkViewBookPrice
        '
        Me.chkViewBookPrice.Checked = True
        Me.chkViewBookPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewBookPrice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewBookPrice.Location = New System.Drawing.Point(632, 8)
        Me.chkViewBookPrice.Name = "chkViewBookPrice"
        Me.chkViewBookPrice.Size = New System.Drawing.Size(72, 24)
        Me.chkViewBookPrice.TabIndex = 5
        Me.chkViewBookPrice.Text = "교재비"
        Me.chkViewBookPrice.Visible = False
        '
        'chkViewPrice
        '
        Me.chkViewPrice.Checked = True
        Me.chkViewPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewPrice.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkViewPrice.Location = New System.Drawing.Point(640, 8)
        Me.chkViewPrice.Name = "chkViewPrice"
        Me.chkViewPrice.Size = New System.Drawing.Size(72, 24)
        Me.chkViewPrice.TabIndex = 4
        Me.chkViewPrice.Text = "수강료"
        Me.chkViewPrice.Visible = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(128, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 23)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "~"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpPayEnd
        '
        Me.dtpPayEnd.Location = New System.Drawing.Point(152, 9)
        Me.dtpPayEnd.Name = "dtpPayEnd"
        Me.dtpPayEnd.Size = New System.Drawing.Size(120, 21)
        Me.dtpPayEnd.TabIndex = 3
        '
        'dtpPayStart
        '
        Me.dtpPayStart.Location = New System.Drawing.Point(8, 9)
        Me.dtpPayStart.Name = "dtpPayStart"
        Me.dtpPayStart.Size = New System.Drawing.Size(120, 21)
        Me.dtpPayStart.TabIndex = 1
        '
        'lvPayment
        '
        Me.lvPayment.AllowColumnReorder = True
        Me.lvPayment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvPayment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader5})
        Me.lvPayment.FullRowSelect = True
        Me.lvPayment.GridLines = True
        Me.lvPayment.HideSelection = False
        Me.lvPayment.Location = New System.Drawing.Point(8, 40)
        Me.lvPayment.Name = "lvPayment"
        Me.lvPayment.Size = New System.Drawing.Size(704, 231)
        Me.lvPayment.SmallImageList = Me.imgCreditIcon
        Me.lvPayment.TabIndex = 9
        Me.lvPayment.Tag = "0"
        Me.lvPayment.UseCompatibleStateImageBehavior = False
        Me.lvPayment.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "구분"
        Me.ColumnHeader27.Width = 90
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "납입일자"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader28.Width = 100
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "수강과목"
        Me.ColumnHeader29.Width = 150
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "납부금액"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "월분"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader31.Width = 110
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "납부방법"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader32.Width = 110
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "수납자"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 80
        '
        'imgCreditIcon
        '
        Me.imgCreditIcon.ImageStream = CType(resources.GetObject("imgCreditIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCreditIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCreditIcon.Images.SetKeyName(0, "")
        Me.imgCreditIcon.Images.SetKeyName(1, "")
        Me.imgCreditIcon.Images.SetKeyName(2, "")
        Me.imgCreditIcon.Images.SetKeyName(3, "")
        Me.imgCreditIcon.Images.SetKeyName(4, "")
        Me.imgCreditIcon.Images.SetKeyName(5, "")
        Me.imgCreditIcon.Images.SetKeyName(6, "")
        Me.imgCreditIcon.Images.SetKeyName(7, "")
        Me.imgCreditIcon.Images.SetKeyName(8, "")
        Me.imgCreditIcon.Images.SetKeyName(9, "")
        Me.imgCreditIcon.Images.SetKeyName(10, "")
        '
        'btnReceiptYear
        '
        Me.btnReceiptYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReceiptYear.BackColor = System.Drawing.SystemColors.Control
        Me.btnReceiptYear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReceiptYear.Location = New System.Drawing.Point(528, 279)
        Me.btnReceiptYear.Name = "btnReceiptYear"
        Me.btnReceiptYear.Size = New System.Drawing.Size(88, 24)
        Me.btnReceiptYear.TabIndex = 14
        Me.btnReceiptYear.Text = "납입증명서"
        Me.btnReceiptYear.UseVisualStyleBackColor = False
        '
        'btnReceipt
        '
        Me.btnReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReceipt.BackColor = System.Drawing.SystemColors.Control
        Me.btnReceipt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReceipt.Location = New System.Drawing.Point(624, 279)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.Size = New System.Drawing.Size(88, 24)
        Me.btnReceipt.TabIndex = 13
        Me.btnReceipt.Text = "영수증 출력"
        Me.btnReceipt.UseVisualStyleBackColor = False
        '
        'btnPayRemove
        '
        Me.btnPayRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnPayRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPayRemove.Location = New System.Drawing.Point(200, 279)
        Me.btnPayRemove.Name = "btnPayRemove"
        Me.btnPayRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnPayRemove.TabIndex = 12
        Me.btnPayRemove.Text = "결제 삭제"
        Me.btnPayRemove.UseVisualStyleBackColor = False
        '
        'btnPay
        '
        Me.btnPay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPay.BackColor = System.Drawing.SystemColors.Control
        Me.btnPay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPay.Location = New System.Drawing.Point(8, 279)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(88, 24)
        Me.btnPay.TabIndex = 10
        Me.btnPay.Text = "수납 처리"
        Me.btnPay.UseVisualStyleBackColor = False
        '
        'btnPayModify
        '
        Me.btnPayModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnPayModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPayModify.Location = New System.Drawing.Point(104, 279)
        Me.btnPayModify.Name = "btnPayModify"
        Me.btnPayModify.Size = New System.Drawing.Size(88, 24)
        Me.btnPayModify.TabIndex = 11
        Me.btnPayModify.Text = "결제 수정"
        Me.btnPayModify.UseVisualStyleBackColor = False
        '
        'btnPayExcel
        '
        Me.btnPayExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPayExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnPayExcel.Enabled = False
        Me.btnPayExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPayExcel.Location = New System.Drawing.Point(488, 8)
        Me.btnPayExcel.Name = "btnPayExcel"
        Me.btnPayExcel.Size = New System.Drawing.Size(88, 24)
        Me.btnPayExcel.TabIndex = 15
        Me.btnPayExcel.Text = "엑셀변환"
        Me.btnPayExcel.UseVisualStyleBackColor = False
        Me.btnPayExcel.Visible = False
        '
        'tabBook
        '
        Me.tabBook.BackColor = System.Drawing.Color.White
        Me.tabBook.Controls.Add(Me.btnBookExcel)
        Me.tabBook.Controls.Add(Me.btnBookSendBack)
        Me.tabBook.Controls.Add(Me.btnBookReturn)
        Me.tabBook.Controls.Add(Me.btnBookRemove)
        Me.tabBook.Controls.Add(Me.btnBookSell)
        Me.tabBook.Controls.Add(Me.btnBookModify)
        Me.tabBook.Controls.Add(Me.lvBook)
        Me.tabBook.Location = New System.Drawing.Point(4, 22)
        Me.tabBook.Name = "tabBook"
        Me.tabBook.Size = New System.Drawing.Size(720, 310)
        Me.tabBook.TabIndex = 13
        Me.tabBook.Text = "교재"
        '
        'btnBookExcel
        '
        Me.btnBookExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookExcel.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookExcel.Location = New System.Drawing.Point(624, 279)
        Me.btnBookExcel.Name = "btnBookExcel"
        Me.btnBookExcel.Size = New System.Drawing.Size(88, 24)
        Me.btnBookExcel.TabIndex = 19
        Me.btnBookExcel.Text = "엑셀변환"
        Me.btnBookExcel.UseVisualStyleBackColor = False
        '
        'btnBookSendBack
        '
        Me.btnBookSendBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookSendBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookSendBack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookSendBack.Location = New System.Drawing.Point(296, 279)
        Me.btnBookSendBack.Name = "btnBookSendBack"
        Me.btnBookSendBack.Size = New System.Drawing.Size(88, 24)
        Me.btnBookSendBack.TabIndex = 18
        Me.btnBookSendBack.Text = "반품"
        Me.btnBookSendBack.UseVisualStyleBackColor = False
        '
        'btnBookReturn
        '
        Me.btnBookReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookReturn.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookReturn.Enabled = False
        Me.btnBookReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookReturn.Location = New System.Drawing.Point(104, 279)
        Me.btnBookReturn.Name = "btnBookReturn"
        Me.btnBookReturn.Size = New System.Drawing.Size(88, 24)
        Me.btnBookReturn.TabIndex = 17
        Me.btnBookReturn.Text = "반납"
        Me.btnBookReturn.UseVisualStyleBackColor = False
        '
        'btnBookRemove
        '
        Me.btnBookRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookRemove.Location = New System.Drawing.Point(392, 279)
        Me.btnBookRemove.Name = "btnBookRemove"
        Me.btnBookRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnBookRemove.TabIndex = 16
        Me.btnBookRemove.Text = "삭제"
        Me.btnBookRemove.UseVisualStyleBackColor = False
        '
        'btnBookSell
        '
        Me.btnBookSell.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookSell.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookSell.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookSell.Location = New System.Drawing.Point(8, 279)
        Me.btnBookSell.Name = "btnBookSell"
        Me.btnBookSell.Size = New System.Drawing.Size(88, 24)
        Me.btnBookSell.TabIndex = 14
        Me.btnBookSell.Text = "대여판매"
        Me.btnBookSell.UseVisualStyleBackColor = False
        '
        'btnBookModify
        '
        Me.btnBookModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnBookModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBookModify.Location = New System.Drawing.Point(200, 279)
        Me.btnBookModify.Name = "btnBookModify"
        Me.btnBookModify.Size = New System.Drawing.Size(88, 24)
        Me.btnBookModify.TabIndex = 15
        Me.btnBookModify.Text = "수정"
        Me.btnBookModify.UseVisualStyleBackColor = False
        '
        'lvBook
        '
        Me.lvBook.AllowColumnReorder = True
        Me.lvBook.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBook.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader48, Me.ColumnHeader79, Me.ColumnHeader89, Me.ColumnHeader50, Me.ColumnHeader61, Me.ColumnHeader88})
        Me.lvBook.FullRowSelect = True
        Me.lvBook.GridLines = True
        Me.lvBook.HideSelection = False
        Me.lvBook.Location = New System.Drawing.Point(8, 8)
        Me.lvBook.Name = "lvBook"
        Me.lvBook.Size = New System.Drawing.Size(704, 263)
        Me.lvBook.SmallImageList = Me.imgBookIcon
        Me.lvBook.TabIndex = 13
        Me.lvBook.Tag = "0"
        Me.lvBook.UseCompatibleStateImageBehavior = False
        Me.lvBook.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "교재명"
        Me.ColumnHeader14.Width = 180
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "구분"
        Me.ColumnHeader48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader48.Width = 80
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "교재비"
        Me.ColumnHeader79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader79.Width = 80
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "납부상태"
        Me.ColumnHeader89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader89.Width = 80
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "납부방법"
        Me.ColumnHeader50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader50.Width = 80
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "대여판매일자"
        Me.ColumnHeader61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader61.Width = 90
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "납부일자"
        Me.ColumnHeader88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader88.Width = 90
        '
        'imgBookIcon
        '
        Me.imgBookIcon.ImageStream = CType(resources.GetObject("imgBookIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBookIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgBookIcon.Images.SetKeyName(0, "")
        Me.imgBookIcon.Images.SetKeyName(1, "")
        Me.imgBookIcon.Images.SetKeyName(2, "")
        Me.imgBookIcon.Images.SetKeyName(3, "")
        Me.imgBookIcon.Images.SetKeyName(4, "")
        '
        'tabSms
        '
        Me.tabSms.BackColor = System.Drawing.Color.White
        Me.tabSms.Controls.Add(Me.lvSMS)
        Me.tabSms.Controls.Add(Me.btnSmsNext)
        Me.tabSms.Controls.Add(Me.btnSmsPrev)
        Me.tabSms.Controls.Add(Me.dtpDate)
        Me.tabSms.Location = New System.Drawing.Point(4, 22)
        Me.tabSms.Name = "tabSms"
        Me.tabSms.Size = New System.Drawing.Size(720, 310)
        Me.tabSms.TabIndex = 9
        Me.tabSms.Text = "SMS현황"
        '
        'lvSMS
        '
        Me.lvSMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvSMS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader91, Me.ColumnHeader75, Me.ColumnHeader76})
        Me.lvSMS.FullRowSelect = True
        Me.lvSMS.GridLines = True
        Me.lvSMS.HideSelection = False
        Me.lvSMS.Location = New System.Drawing.Point(8, 40)
        Me.lvSMS.MultiSelect = False
        Me.lvSMS.Name = "lvSMS"
        Me.lvSMS.Size = New System.Drawing.Size(704, 263)
        Me.lvSMS.SmallImageList = Me.imgSmsIcon
        Me.lvSMS.TabIndex = 35
        Me.lvSMS.Tag = "0"
        Me.lvSMS.UseCompatibleStateImageBehavior = False
        Me.lvSMS.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "결과"
        Me.ColumnHeader73.Width = 80
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "전송 구분"
        Me.ColumnHeader74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader74.Width = 80
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = "수신번호"
        Me.ColumnHeader91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader91.Width = 120
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "메시지"
        Me.ColumnHeader75.Width = 280
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "전송일시"
        Me.ColumnHeader76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader76.Width = 120
        '
        'imgSmsIcon
        '
        Me.imgSmsIcon.ImageStream = CType(resources.GetObject("imgSmsIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSmsIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSmsIcon.Images.SetKeyName(0, "")
        Me.imgSmsIcon.Images.SetKeyName(1, "")
        Me.imgSmsIcon.Images.SetKeyName(2, "")
        '
        'btnSmsNext
        '
        Me.btnSmsNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnSmsNext.BackgroundImage = CType(resources.GetObject("btnSmsNext.BackgroundImage"), System.Drawing.Image)
        Me.btnSmsNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSmsNext.Location = New System.Drawing.Point(200, 8)
        Me.btnSmsNext.Name = "btnSmsNext"
        Me.btnSmsNext.Size = New System.Drawing.Size(40, 24)
        Me.btnSmsNext.TabIndex = 34
        Me.btnSmsNext.UseVisualStyleBackColor = False
        '
        'btnSmsPrev
        '
        Me.btnSmsPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnSmsPrev.BackgroundImage = CType(resources.GetObject("btnSmsPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnSmsPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSmsPrev.Location = New System.Drawing.Point(152, 8)
        Me.btnSmsPrev.Name = "btnSmsPrev"
        Me.btnSmsPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnSmsPrev.TabIndex = 33
        Me.btnSmsPrev.UseVisualStyleBackColor = False
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "yyyy년 MM월"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(8, 10)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpDate.TabIndex = 8
        '
        'tabAttend
        '
        Me.tabAttend.BackColor = System.Drawing.Color.White
        Me.tabAttend.Controls.Add(Me.btnAttendModify)
        Me.tabAttend.Controls.Add(Me.rdoView3)
        Me.tabAttend.Controls.Add(Me.btnAttendRemove)
        Me.tabAttend.Controls.Add(Me.rdoView2)
        Me.tabAttend.Controls.Add(Me.rdoView1)
        Me.tabAttend.Controls.Add(Me.dtpAttendDate)
        Me.tabAttend.Controls.Add(Me.btnAttendNext)
        Me.tabAttend.Controls.Add(Me.btnAttendPrev)
        Me.tabAttend.Controls.Add(Me.grpInfo7)
        Me.tabAttend.Controls.Add(Me.pnlContent)
        Me.tabAttend.Controls.Add(Me.lvAttend)
        Me.tabAttend.Controls.Add(Me.pnlAttendMemo)
        Me.tabAttend.Location = New System.Drawing.Point(4, 22)
        Me.tabAttend.Name = "tabAttend"
        Me.tabAttend.Size = New System.Drawing.Size(720, 310)
        Me.tabAttend.TabIndex = 4
        Me.tabAttend.Text = "출결현황"
        '
        'btnAttendModify
        '
        Me.btnAttendModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendModify.BackgroundImage = CType(resources.GetObject("btnAttendModify.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendModify.Enabled = False
        Me.btnAttendModify.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendModify.Location = New System.Drawing.Point(528, 8)
        Me.btnAttendModify.Name = "btnAttendModify"
        Me.btnAttendModify.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendModify.TabIndex = 87
        Me.btnAttendModify.TabStop = False
        Me.btnAttendModify.UseVisualStyleBackColor = False
        Me.btnAttendModify.Visible = False
        '
        'rdoView3
        '
        Me.rdoView3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoView3.Location = New System.Drawing.Point(160, 8)
        Me.rdoView3.Name = "rdoView3"
        Me.rdoView3.Size = New System.Drawing.Size(72, 24)
        Me.rdoView3.TabIndex = 43
        Me.rdoView3.Text = "알림 사항"
        '
        'btnAttendRemove
        '
        Me.btnAttendRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendRemove.BackgroundImage = CType(resources.GetObject("btnAttendRemove.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendRemove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendRemove.Location = New System.Drawing.Point(480, 8)
        Me.btnAttendRemove.Name = "btnAttendRemove"
        Me.btnAttendRemove.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendRemove.TabIndex = 42
        Me.btnAttendRemove.UseVisualStyleBackColor = False
        '
        'rdoView2
        '
        Me.rdoView2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoView2.Location = New System.Drawing.Point(88, 8)
        Me.rdoView2.Name = "rdoView2"
        Me.rdoView2.Size = New System.Drawing.Size(72, 24)
        Me.rdoView2.TabIndex = 41
        Me.rdoView2.Text = "표 보기"
        '
        'rdoView1
        '
        Me.rdoView1.Checked = True
        Me.rdoView1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoView1.Location = New System.Drawing.Point(8, 8)
        Me.rdoView1.Name = "rdoView1"
        Me.rdoView1.Size = New System.Drawing.Size(72, 24)
        Me.rdoView1.TabIndex = 40
        Me.rdoView1.TabStop = True
        Me.rdoView1.Text = "달력 보기"
        '
        'dtpAttendDate
        '
        Me.dtpAttendDate.CustomFormat = "yyyy년 MM월"
        Me.dtpAttendDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttendDate.Location = New System.Drawing.Point(240, 10)
        Me.dtpAttendDate.Name = "dtpAttendDate"
        Me.dtpAttendDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpAttendDate.TabIndex = 33
        '
        'btnAttendNext
        '
        Me.btnAttendNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendNext.BackgroundImage = CType(resources.GetObject("btnAttendNext.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendNext.Location = New System.Drawing.Point(432, 8)
        Me.btnAttendNext.Name = "btnAttendNext"
        Me.btnAttendNext.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendNext.TabIndex = 32
        Me.btnAttendNext.UseVisualStyleBackColor = False
        '
        'btnAttendPrev
        '
        Me.btnAttendPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendPrev.BackgroundImage = CType(resources.GetObject("btnAttendPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendPrev.Location = New System.Drawing.Point(384, 8)
        Me.btnAttendPrev.Name = "btnAttendPrev"
        Me.btnAttendPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendPrev.TabIndex = 31
        Me.btnAttendPrev.UseVisualStyleBackColor = False
        '
        'grpInfo7
        '
        Me.grpInfo7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInfo7.BackColor = System.Drawing.Color.White
        Me.grpInfo7.Controls.Add(Me.Label17)
        Me.grpInfo7.Controls.Add(Me.lblAttendReason)
        Me.grpInfo7.Controls.Add(Me.txtAttDate)
        Me.grpInfo7.Controls.Add(Me.Label15)
        Me.grpInfo7.Controls.Add(Me.txtHomeTime)
        Me.grpInfo7.Controls.Add(Me.lblHomeTime)
        Me.grpInfo7.Controls.Add(Me.txtAttendTime)
        Me.grpInfo7.Controls.Add(Me.txtAttendDay)
        Me.grpInfo7.Controls.Add(Me.lblAttendTime)
        Me.grpInfo7.Controls.Add(Me.lblAttendDay)
        Me.grpInfo7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.grpInfo7.Location = New System.Drawing.Point(512, 40)
        Me.grpInfo7.Name = "grpInfo7"
        Me.grpInfo7.Size = New System.Drawing.Size(200, 263)
        Me.grpInfo7.TabIndex = 30
        Me.grpInfo7.TabStop = False
        Me.grpInfo7.Text = "상세 정보"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.ImageIndex = 3
        Me.Label17.ImageList = Me.imgAttendTextIcon
        Me.Label17.Location = New System.Drawing.Point(16, 152)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 23)
        Me.Label17.TabIndex = 44
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgAttendTextIcon
        '
        Me.imgAttendTextIcon.ImageStream = CType(resources.GetObject("imgAttendTextIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendTextIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendTextIcon.Images.SetKeyName(0, "")
        Me.imgAttendTextIcon.Images.SetKeyName(1, "")
        Me.imgAttendTextIcon.Images.SetKeyName(2, "")
        Me.imgAttendTextIcon.Images.SetKeyName(3, "")
        Me.imgAttendTextIcon.Images.SetKeyName(4, "")
        '
        'lblAttendReason
        '
        Me.lblAttendReason.BackColor = System.Drawing.Color.White
        Me.lblAttendReason.Location = New System.Drawing.Point(80, 151)
        Me.lblAttendReason.Name = "lblAttendReason"
        Me.lblAttendReason.Size = New System.Drawing.Size(112, 24)
        Me.lblAttendReason.TabIndex = 43
        Me.lblAttendReason.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAttDate
        '
        Me.txtAttDate.BackColor = System.Drawing.Color.White
        Me.txtAttDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAttDate.Location = New System.Drawing.Point(88, 60)
        Me.txtAttDate.MaxLength = 20
        Me.txtAttDate.Name = "txtAttDate"
        Me.txtAttDate.ReadOnly = True
        Me.txtAttDate.Size = New System.Drawing.Size(96, 14)
        Me.txtAttDate.TabIndex = 42
        Me.txtAttDate.TabStop = False
        Me.txtAttDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(16, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 23)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "선택 날짜:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHomeTime
        '
        Me.txtHomeTime.BackColor = System.Drawing.Color.White
        Me.txtHomeTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHomeTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHomeTime.Location = New System.Drawing.Point(88, 124)
        Me.txtHomeTime.MaxLength = 20
        Me.txtHomeTime.Name = "txtHomeTime"
        Me.txtHomeTime.ReadOnly = True
        Me.txtHomeTime.Size = New System.Drawing.Size(96, 14)
        Me.txtHomeTime.TabIndex = 36
        Me.txtHomeTime.TabStop = False
        Me.txtHomeTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHomeTime
        '
        Me.lblHomeTime.BackColor = System.Drawing.Color.White
        Me.lblHomeTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHomeTime.ImageIndex = 4
        Me.lblHomeTime.ImageList = Me.imgAttendTextIcon
        Me.lblHomeTime.Location = New System.Drawing.Point(16, 120)
        Me.lblHomeTime.Name = "lblHomeTime"
        Me.lblHomeTime.Size = New System.Drawing.Size(64, 23)
        Me.lblHomeTime.TabIndex = 35
        Me.lblHomeTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAttendTime
        '
        Me.txtAttendTime.BackColor = System.Drawing.Color.White
        Me.txtAttendTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttendTime.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAttendTime.Location = New System.Drawing.Point(88, 92)
        Me.txtAttendTime.MaxLength = 20
        Me.txtAttendTime.Name = "txtAttendTime"
        Me.txtAttendTime.ReadOnly = True
        Me.txtAttendTime.Size = New System.Drawing.Size(96, 14)
        Me.txtAttendTime.TabIndex = 34
        Me.txtAttendTime.TabStop = False
        Me.txtAttendTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAttendDay
        '
        Me.txtAttendDay.BackColor = System.Drawing.Color.White
        Me.txtAttendDay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttendDay.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    End Sub

End Class
