Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberInfo))
        Me.txtAttendDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAttendDay.Location = New System.Drawing.Point(88, 28)
        Me.txtAttendDay.MaxLength = 20
        Me.txtAttendDay.Name = "txtAttendDay"
        Me.txtAttendDay.ReadOnly = True
        Me.txtAttendDay.Size = New System.Drawing.Size(96, 14)
        Me.txtAttendDay.TabIndex = 32
        Me.txtAttendDay.TabStop = False
        Me.txtAttendDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblAttendTime
        '
        Me.lblAttendTime.BackColor = System.Drawing.Color.White
        Me.lblAttendTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendTime.ImageIndex = 0
        Me.lblAttendTime.ImageList = Me.imgAttendTextIcon
        Me.lblAttendTime.Location = New System.Drawing.Point(16, 88)
        Me.lblAttendTime.Name = "lblAttendTime"
        Me.lblAttendTime.Size = New System.Drawing.Size(64, 23)
        Me.lblAttendTime.TabIndex = 33
        Me.lblAttendTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttendDay
        '
        Me.lblAttendDay.BackColor = System.Drawing.Color.White
        Me.lblAttendDay.Location = New System.Drawing.Point(16, 24)
        Me.lblAttendDay.Name = "lblAttendDay"
        Me.lblAttendDay.Size = New System.Drawing.Size(64, 23)
        Me.lblAttendDay.TabIndex = 31
        Me.lblAttendDay.Text = "출석 일수:"
        Me.lblAttendDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlContent
        '
        Me.pnlContent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnlContent.Location = New System.Drawing.Point(8, 40)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Size = New System.Drawing.Size(496, 263)
        Me.pnlContent.TabIndex = 20
        '
        'lvAttend
        '
        Me.lvAttend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvAttend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader90})
        Me.lvAttend.FullRowSelect = True
        Me.lvAttend.GridLines = True
        Me.lvAttend.HideSelection = False
        Me.lvAttend.Location = New System.Drawing.Point(8, 40)
        Me.lvAttend.MultiSelect = False
        Me.lvAttend.Name = "lvAttend"
        Me.lvAttend.Size = New System.Drawing.Size(496, 263)
        Me.lvAttend.SmallImageList = Me.imgAttendIcon
        Me.lvAttend.TabIndex = 37
        Me.lvAttend.Tag = "0"
        Me.lvAttend.UseCompatibleStateImageBehavior = False
        Me.lvAttend.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "일자"
        Me.ColumnHeader36.Width = 70
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "시간"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader37.Width = 100
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "출입기록"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader38.Width = 80
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = "메모"
        Me.ColumnHeader90.Width = 200
        '
        'imgAttendIcon
        '
        Me.imgAttendIcon.ImageStream = CType(resources.GetObject("imgAttendIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAttendIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAttendIcon.Images.SetKeyName(0, "")
        Me.imgAttendIcon.Images.SetKeyName(1, "")
        Me.imgAttendIcon.Images.SetKeyName(2, "")
        Me.imgAttendIcon.Images.SetKeyName(3, "")
        '
        'pnlAttendMemo
        '
        Me.pnlAttendMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAttendMemo.Controls.Add(Me.btnAttendMemoSave)
        Me.pnlAttendMemo.Controls.Add(Me.lblAttendMemo)
        Me.pnlAttendMemo.Controls.Add(Me.txtAttendMemo)
        Me.pnlAttendMemo.Location = New System.Drawing.Point(8, 40)
        Me.pnlAttendMemo.Name = "pnlAttendMemo"
        Me.pnlAttendMemo.Size = New System.Drawing.Size(496, 263)
        Me.pnlAttendMemo.TabIndex = 45
        Me.pnlAttendMemo.Visible = False
        '
        'btnAttendMemoSave
        '
        Me.btnAttendMemoSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAttendMemoSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendMemoSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAttendMemoSave.Location = New System.Drawing.Point(0, 239)
        Me.btnAttendMemoSave.Name = "btnAttendMemoSave"
        Me.btnAttendMemoSave.Size = New System.Drawing.Size(88, 24)
        Me.btnAttendMemoSave.TabIndex = 97
        Me.btnAttendMemoSave.Text = "저장"
        Me.btnAttendMemoSave.UseVisualStyleBackColor = False
        '
        'lblAttendMemo
        '
        Me.lblAttendMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAttendMemo.Location = New System.Drawing.Point(0, 0)
        Me.lblAttendMemo.Name = "lblAttendMemo"
        Me.lblAttendMemo.Size = New System.Drawing.Size(112, 23)
        Me.lblAttendMemo.TabIndex = 95
        Me.lblAttendMemo.Text = "학원 알림 사항:"
        Me.lblAttendMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAttendMemo
        '
        Me.txtAttendMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAttendMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAttendMemo.Location = New System.Drawing.Point(0, 24)
        Me.txtAttendMemo.MaxLength = 1000
        Me.txtAttendMemo.Multiline = True
        Me.txtAttendMemo.Name = "txtAttendMemo"
        Me.txtAttendMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAttendMemo.Size = New System.Drawing.Size(496, 207)
        Me.txtAttendMemo.TabIndex = 96
        '
        'tabCounsel
        '
        Me.tabCounsel.BackColor = System.Drawing.Color.White
        Me.tabCounsel.Controls.Add(Me.cboCounselTeacher)
        Me.tabCounsel.Controls.Add(Me.rdoViewCID)
        Me.tabCounsel.Controls.Add(Me.rdoViewCounsel)
        Me.tabCounsel.Controls.Add(Me.btnCounselPrint)
        Me.tabCounsel.Controls.Add(Me.btnCounselModify)
        Me.tabCounsel.Controls.Add(Me.btnCounselRemove)
        Me.tabCounsel.Controls.Add(Me.btnCounselAdd)
        Me.tabCounsel.Controls.Add(Me.lvCidList)
        Me.tabCounsel.Controls.Add(Me.lvCounsel)
        Me.tabCounsel.Location = New System.Drawing.Point(4, 22)
        Me.tabCounsel.Name = "tabCounsel"
        Me.tabCounsel.Size = New System.Drawing.Size(720, 310)
        Me.tabCounsel.TabIndex = 10
        Me.tabCounsel.Text = "상담관리"
        '
        'cboCounselTeacher
        '
        Me.cboCounselTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCounselTeacher.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboCounselTeacher.Location = New System.Drawing.Point(8, 10)
        Me.cboCounselTeacher.Name = "cboCounselTeacher"
        Me.cboCounselTeacher.Size = New System.Drawing.Size(136, 20)
        Me.cboCounselTeacher.TabIndex = 35
        '
        'rdoViewCID
        '
        Me.rdoViewCID.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewCID.Location = New System.Drawing.Point(232, 8)
        Me.rdoViewCID.Name = "rdoViewCID"
        Me.rdoViewCID.Size = New System.Drawing.Size(72, 24)
        Me.rdoViewCID.TabIndex = 33
        Me.rdoViewCID.Text = "통화 기록"
        '
        'rdoViewCounsel
        '
        Me.rdoViewCounsel.Checked = True
        Me.rdoViewCounsel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewCounsel.Location = New System.Drawing.Point(152, 8)
        Me.rdoViewCounsel.Name = "rdoViewCounsel"
        Me.rdoViewCounsel.Size = New System.Drawing.Size(72, 24)
        Me.rdoViewCounsel.TabIndex = 32
        Me.rdoViewCounsel.TabStop = True
        Me.rdoViewCounsel.Text = "상담 기록"
        '
        'btnCounselPrint
        '
        Me.btnCounselPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCounselPrint.BackColor = System.Drawing.SystemColors.Control
        Me.btnCounselPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCounselPrint.Location = New System.Drawing.Point(296, 279)
        Me.btnCounselPrint.Name = "btnCounselPrint"
        Me.btnCounselPrint.Size = New System.Drawing.Size(88, 24)
        Me.btnCounselPrint.TabIndex = 30
        Me.btnCounselPrint.Text = "상담일지 출력"
        Me.btnCounselPrint.UseVisualStyleBackColor = False
        Me.btnCounselPrint.Visible = False
        '
        'btnCounselModify
        '
        Me.btnCounselModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCounselModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnCounselModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCounselModify.Location = New System.Drawing.Point(104, 279)
        Me.btnCounselModify.Name = "btnCounselModify"
        Me.btnCounselModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCounselModify.TabIndex = 29
        Me.btnCounselModify.Text = "상담 수정"
        Me.btnCounselModify.UseVisualStyleBackColor = False
        '
        'btnCounselRemove
        '
        Me.btnCounselRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCounselRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnCounselRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCounselRemove.Location = New System.Drawing.Point(200, 279)
        Me.btnCounselRemove.Name = "btnCounselRemove"
        Me.btnCounselRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCounselRemove.TabIndex = 28
        Me.btnCounselRemove.Text = "상담 삭제"
        Me.btnCounselRemove.UseVisualStyleBackColor = False
        '
        'btnCounselAdd
        '
        Me.btnCounselAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCounselAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnCounselAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCounselAdd.Location = New System.Drawing.Point(8, 279)
        Me.btnCounselAdd.Name = "btnCounselAdd"
        Me.btnCounselAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCounselAdd.TabIndex = 27
        Me.btnCounselAdd.Text = "상담 등록"
        Me.btnCounselAdd.UseVisualStyleBackColor = False
        '
        'lvCidList
        '
        Me.lvCidList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCidList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader60, Me.ColumnHeader66, Me.ColumnHeader77, Me.ColumnHeader78})
        Me.lvCidList.FullRowSelect = True
        Me.lvCidList.GridLines = True
        Me.lvCidList.HideSelection = False
        Me.lvCidList.Location = New System.Drawing.Point(8, 40)
        Me.lvCidList.MultiSelect = False
        Me.lvCidList.Name = "lvCidList"
        Me.lvCidList.Size = New System.Drawing.Size(704, 231)
        Me.lvCidList.SmallImageList = Me.imgCidIcon
        Me.lvCidList.TabIndex = 34
        Me.lvCidList.Tag = "0"
        Me.lvCidList.UseCompatibleStateImageBehavior = False
        Me.lvCidList.View = System.Windows.Forms.View.Details
        Me.lvCidList.Visible = False
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "통화일자"
        Me.ColumnHeader60.Width = 120
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "발신번호"
        Me.ColumnHeader66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader66.Width = 100
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "통화메모"
        Me.ColumnHeader77.Width = 350
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "수신 선생님"
        Me.ColumnHeader78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader78.Width = 100
        '
        'imgCidIcon
        '
        Me.imgCidIcon.ImageStream = CType(resources.GetObject("imgCidIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCidIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCidIcon.Images.SetKeyName(0, "")
        Me.imgCidIcon.Images.SetKeyName(1, "")
        Me.imgCidIcon.Images.SetKeyName(2, "")
        Me.imgCidIcon.Images.SetKeyName(3, "")
        '
        'lvCounsel
        '
        Me.lvCounsel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCounsel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader33, Me.ColumnHeader39, Me.ColumnHeader40})
        Me.lvCounsel.FullRowSelect = True
        Me.lvCounsel.GridLines = True
        Me.lvCounsel.HideSelection = False
        Me.lvCounsel.Location = New System.Drawing.Point(8, 40)
        Me.lvCounsel.MultiSelect = False
        Me.lvCounsel.Name = "lvCounsel"
        Me.lvCounsel.Size = New System.Drawing.Size(704, 231)
        Me.lvCounsel.SmallImageList = Me.imgCounselIcon
        Me.lvCounsel.TabIndex = 31
        Me.lvCounsel.Tag = "0"
        Me.lvCounsel.UseCompatibleStateImageBehavior = False
        Me.lvCounsel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "상담 일자"
        Me.ColumnHeader34.Width = 120
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "상담 구분"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader35.Width = 100
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "상담 방법"
        Me.ColumnHeader33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader33.Width = 100
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "상담 내용"
        Me.ColumnHeader39.Width = 250
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "상담 선생님"
        Me.ColumnHeader40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader40.Width = 100
        '
        'imgCounselIcon
        '
        Me.imgCounselIcon.ImageStream = CType(resources.GetObject("imgCounselIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCounselIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCounselIcon.Images.SetKeyName(0, "")
        Me.imgCounselIcon.Images.SetKeyName(1, "")
        Me.imgCounselIcon.Images.SetKeyName(2, "")
        Me.imgCounselIcon.Images.SetKeyName(3, "")
        Me.imgCounselIcon.Images.SetKeyName(4, "")
        '
        'tabExampleSchool
        '
        Me.tabExampleSchool.BackColor = System.Drawing.Color.White
        Me.tabExampleSchool.Controls.Add(Me.lvExampleSchool)
        Me.tabExampleSchool.Controls.Add(Me.rdoViewExampleSchool)
        Me.tabExampleSchool.Controls.Add(Me.rdoViewExampleAcademy)
        Me.tabExampleSchool.Controls.Add(Me.dtpScoreDate)
        Me.tabExampleSchool.Controls.Add(Me.btnScoreNext)
        Me.tabExampleSchool.Controls.Add(Me.btnScorePrev)
        Me.tabExampleSchool.Controls.Add(Me.btnScoreExampleModify)
        Me.tabExampleSchool.Controls.Add(Me.btnScoreExampleRemove)
        Me.tabExampleSchool.Controls.Add(Me.btnScoreExampleAdd)
        Me.tabExampleSchool.Location = New System.Drawing.Point(4, 22)
        Me.tabExampleSchool.Name = "tabExampleSchool"
        Me.tabExampleSchool.Size = New System.Drawing.Size(720, 310)
        Me.tabExampleSchool.TabIndex = 12
        Me.tabExampleSchool.Text = "성적관리"
        '
        'lvExampleSchool
        '
        Me.lvExampleSchool.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvExampleSchool.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader84, Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader93, Me.ColumnHeader94})
        Me.lvExampleSchool.FullRowSelect = True
        Me.lvExampleSchool.GridLines = True
        Me.lvExampleSchool.HideSelection = False
        Me.lvExampleSchool.Location = New System.Drawing.Point(8, 40)
        Me.lvExampleSchool.MultiSelect = False
        Me.lvExampleSchool.Name = "lvExampleSchool"
        Me.lvExampleSchool.Size = New System.Drawing.Size(704, 231)
        Me.lvExampleSchool.SmallImageList = Me.imgExampleIcon
        Me.lvExampleSchool.TabIndex = 6
        Me.lvExampleSchool.Tag = "0"
        Me.lvExampleSchool.UseCompatibleStateImageBehavior = False
        Me.lvExampleSchool.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "시험명"
        Me.ColumnHeader82.Width = 260
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "총점"
        Me.ColumnHeader83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader83.Width = 65
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "평균"
        Me.ColumnHeader84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader84.Width = 65
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = "평어"
        Me.ColumnHeader85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader85.Width = 65
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "등수"
        Me.ColumnHeader86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader86.Width = 65
        '
        'ColumnHeader93
        '
        Me.ColumnHeader93.Text = "재적"
        Me.ColumnHeader93.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader93.Width = 65
        '
        'ColumnHeader94
        '
        Me.ColumnHeader94.Text = "시험일자"
        Me.ColumnHeader94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader94.Width = 90
        '
        'imgExampleIcon
        '
        Me.imgExampleIcon.ImageStream = CType(resources.GetObject("imgExampleIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgExampleIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgExampleIcon.Images.SetKeyName(0, "")
        Me.imgExampleIcon.Images.SetKeyName(1, "")
        '
        'rdoViewExampleSchool
        '
        Me.rdoViewExampleSchool.Checked = True
        Me.rdoViewExampleSchool.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewExampleSchool.Location = New System.Drawing.Point(248, 8)
        Me.rdoViewExampleSchool.Name = "rdoViewExampleSchool"
        Me.rdoViewExampleSchool.Size = New System.Drawing.Size(72, 24)
        Me.rdoViewExampleSchool.TabIndex = 4
        Me.rdoViewExampleSchool.TabStop = True
        Me.rdoViewExampleSchool.Text = "내신 성적"
        '
        'rdoViewExampleAcademy
        '
        Me.rdoViewExampleAcademy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewExampleAcademy.Location = New System.Drawing.Point(328, 8)
        Me.rdoViewExampleAcademy.Name = "rdoViewExampleAcademy"
        Me.rdoViewExampleAcademy.Size = New System.Drawing.Size(72, 24)
        Me.rdoViewExampleAcademy.TabIndex = 5
        Me.rdoViewExampleAcademy.Text = "성적"
        '
        'dtpScoreDate
        '
        Me.dtpScoreDate.CustomFormat = "yyyy학년도"
        Me.dtpScoreDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpScoreDate.Location = New System.Drawing.Point(8, 10)
        Me.dtpScoreDate.Name = "dtpScoreDate"
        Me.dtpScoreDate.ShowUpDown = True
        Me.dtpScoreDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpScoreDate.TabIndex = 1
        '
        'btnScoreNext
        '
        Me.btnScoreNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnScoreNext.BackgroundImage = CType(resources.GetObject("btnScoreNext.BackgroundImage"), System.Drawing.Image)
        Me.btnScoreNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnScoreNext.Location = New System.Drawing.Point(200, 8)
        Me.btnScoreNext.Name = "btnScoreNext"
        Me.btnScoreNext.Size = New System.Drawing.Size(40, 24)
        Me.btnScoreNext.TabIndex = 3
        Me.btnScoreNext.UseVisualStyleBackColor = False
        '
        'btnScorePrev
        '
        Me.btnScorePrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnScorePrev.BackgroundImage = CType(resources.GetObject("btnScorePrev.BackgroundImage"), System.Drawing.Image)
        Me.btnScorePrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnScorePrev.Location = New System.Drawing.Point(152, 8)
        Me.btnScorePrev.Name = "btnScorePrev"
        Me.btnScorePrev.Size = New System.Drawing.Size(40, 24)
        Me.btnScorePrev.TabIndex = 2
        Me.btnScorePrev.UseVisualStyleBackColor = False
        '
        'btnScoreExampleModify
        '
        Me.btnScoreExampleModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnScoreExampleModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnScoreExampleModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnScoreExampleModify.Location = New System.Drawing.Point(104, 278)
        Me.btnScoreExampleModify.Name = "btnScoreExampleModify"
        Me.btnScoreExampleModify.Size = New System.Drawing.Size(88, 24)
        Me.btnScoreExampleModify.TabIndex = 8
        Me.btnScoreExampleModify.Text = "내신성적 수정"
        Me.btnScoreExampleModify.UseVisualStyleBackColor = False
        '
        'btnScoreExampleRemove
        '
        Me.btnScoreExampleRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnScoreExampleRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnScoreExampleRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnScoreExampleRemove.Location = New System.Drawing.Point(200, 278)
        Me.btnScoreExampleRemove.Name = "btnScoreExampleRemove"
        Me.btnScoreExampleRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnScoreExampleRemove.TabIndex = 9
        Me.btnScoreExampleRemove.Text = "내신성적 삭제"
        Me.btnScoreExampleRemove.UseVisualStyleBackColor = False
        '
        'btnScoreExampleAdd
        '
        Me.btnScoreExampleAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnScoreExampleAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnScoreExampleAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnScoreExampleAdd.Location = New System.Drawing.Point(8, 278)
        Me.btnScoreExampleAdd.Name = "btnScoreExampleAdd"
        Me.btnScoreExampleAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnScoreExampleAdd.TabIndex = 7
        Me.btnScoreExampleAdd.Text = "내신성적 입력"
        Me.btnScoreExampleAdd.UseVisualStyleBackColor = False
        '
        'tabFamily
        '
        Me.tabFamily.BackColor = System.Drawing.Color.White
        Me.tabFamily.Controls.Add(Me.lvFamily)
        Me.tabFamily.Controls.Add(Me.btnFamilyRemove)
        Me.tabFamily.Controls.Add(Me.btnFamilyModify)
        Me.tabFamily.Controls.Add(Me.btnFamilyAdd)
        Me.tabFamily.Location = New System.Drawing.Point(4, 22)
        Me.tabFamily.Name = "tabFamily"
        Me.tabFamily.Size = New System.Drawing.Size(720, 310)
        Me.tabFamily.TabIndex = 11
        Me.tabFamily.Text = "가족정보"
        '
        'lvFamily
        '
        Me.lvFamily.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvFamily.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader87, Me.ColumnHeader46, Me.ColumnHeader47})
        Me.lvFamily.FullRowSelect = True
        Me.lvFamily.GridLines = True
        Me.lvFamily.HideSelection = False
        Me.lvFamily.Location = New System.Drawing.Point(8, 8)
        Me.lvFamily.MultiSelect = False
        Me.lvFamily.Name = "lvFamily"
        Me.lvFamily.Size = New System.Drawing.Size(704, 263)
        Me.lvFamily.SmallImageList = Me.imgEmoticon
        Me.lvFamily.TabIndex = 33
        Me.lvFamily.Tag = "0"
        Me.lvFamily.UseCompatibleStateImageBehavior = False
        Me.lvFamily.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "관계"
        Me.ColumnHeader42.Width = 100
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "성명"
        Me.ColumnHeader43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader43.Width = 100
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "생년월일"
        Me.ColumnHeader44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader44.Width = 100
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "연락처"
        Me.ColumnHeader45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader45.Width = 130
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Text = "직업"
        Me.ColumnHeader87.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader87.Width = 120
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "이메일"
        Me.ColumnHeader46.Width = 130
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "idx"
        Me.ColumnHeader47.Width = 0
        '
        'imgEmoticon
        '
        Me.imgEmoticon.ImageStream = CType(resources.GetObject("imgEmoticon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgEmoticon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgEmoticon.Images.SetKeyName(0, "")
        Me.imgEmoticon.Images.SetKeyName(1, "")
        Me.imgEmoticon.Images.SetKeyName(2, "")
        Me.imgEmoticon.Images.SetKeyName(3, "")
        Me.imgEmoticon.Images.SetKeyName(4, "")
        Me.imgEmoticon.Images.SetKeyName(5, "")
        Me.imgEmoticon.Images.SetKeyName(6, "")
        Me.imgEmoticon.Images.SetKeyName(7, "")
        '
        'btnFamilyRemove
        '
        Me.btnFamilyRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFamilyRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFamilyRemove.Location = New System.Drawing.Point(200, 279)
        Me.btnFamilyRemove.Name = "btnFamilyRemove"
        Me.btnFamilyRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnFamilyRemove.TabIndex = 8
        Me.btnFamilyRemove.Text = "삭제"
        '
        'btnFamilyModify
        '
        Me.btnFamilyModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFamilyModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFamilyModify.Location = New System.Drawing.Point(104, 279)
        Me.btnFamilyModify.Name = "btnFamilyModify"
        Me.btnFamilyModify.Size = New System.Drawing.Size(88, 24)
        Me.btnFamilyModify.TabIndex = 7
        Me.btnFamilyModify.Text = "정보 수정"
        '
        'btnFamilyAdd
        '
        Me.btnFamilyAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFamilyAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFamilyAdd.Location = New System.Drawing.Point(8, 279)
        Me.btnFamilyAdd.Name = "btnFamilyAdd"
        Me.btnFamilyAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnFamilyAdd.TabIndex = 6
        Me.btnFamilyAdd.Text = "가족 등록"
        '
        'tabLicense
        '
        Me.tabLicense.BackColor = System.Drawing.Color.White
        Me.tabLicense.Controls.Add(Me.btnLicenseModify)
        Me.tabLicense.Controls.Add(Me.lvLicense)
        Me.tabLicense.Controls.Add(Me.btnLicenseManager)
        Me.tabLicense.Controls.Add(Me.btnLicenseRemove)
        Me.tabLicense.Controls.Add(Me.btnLicenseRegister)
        Me.tabLicense.Location = New System.Drawing.Point(4, 22)
        Me.tabLicense.Name = "tabLicense"
        Me.tabLicense.Size = New System.Drawing.Size(720, 310)
        Me.tabLicense.TabIndex = 6
        Me.tabLicense.Text = "자격증"
        '
        'btnLicenseModify
        '
        Me.btnLicenseModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLicenseModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnLicenseModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLicenseModify.Location = New System.Drawing.Point(200, 279)
        Me.btnLicenseModify.Name = "btnLicenseModify"
        Me.btnLicenseModify.Size = New System.Drawing.Size(88, 24)
        Me.btnLicenseModify.TabIndex = 33
        Me.btnLicenseModify.Text = "자격증 수정"
        Me.btnLicenseModify.UseVisualStyleBackColor = False
        '
        'lvLicense
        '
        Me.lvLicense.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvLicense.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader41})
        Me.lvLicense.FullRowSelect = True
        Me.lvLicense.GridLines = True
        Me.lvLicense.HideSelection = False
        Me.lvLicense.Location = New System.Drawing.Point(8, 8)
        Me.lvLicense.MultiSelect = False
        Me.lvLicense.Name = "lvLicense"
        Me.lvLicense.Size = New System.Drawing.Size(704, 263)
        Me.lvLicense.SmallImageList = Me.imgLicenseIcon
        Me.lvLicense.TabIndex = 32
        Me.lvLicense.Tag = "0"
        Me.lvLicense.UseCompatibleStateImageBehavior = False
        Me.lvLicense.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "현재상태"
        Me.ColumnHeader53.Width = 90
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "자격증 종목"
        Me.ColumnHeader54.Width = 150
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "합격여부"
        Me.ColumnHeader55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader55.Width = 90
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "접수일자"
        Me.ColumnHeader56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader56.Width = 95
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "시험일자"
        Me.ColumnHeader57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader57.Width = 95
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "발표일자"
        Me.ColumnHeader58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader58.Width = 95
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "포인트"
        Me.ColumnHeader41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'imgLicenseIcon
        '
        Me.imgLicenseIcon.ImageStream = CType(resources.GetObject("imgLicenseIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLicenseIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgLicenseIcon.Images.SetKeyName(0, "")
        '
        'btnLicenseManager
        '
        Me.btnLicenseManager.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLicenseManager.BackColor = System.Drawing.SystemColors.Control
        Me.btnLicenseManager.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLicenseManager.Location = New System.Drawing.Point(8, 279)
        Me.btnLicenseManager.Name = "btnLicenseManager"
        Me.btnLicenseManager.Size = New System.Drawing.Size(88, 24)
        Me.btnLicenseManager.TabIndex = 26
        Me.btnLicenseManager.Text = "자격증 관리"
        Me.btnLicenseManager.UseVisualStyleBackColor = False
        '
        'btnLicenseRemove
        '
        Me.btnLicenseRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLicenseRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnLicenseRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLicenseRemove.Location = New System.Drawing.Point(296, 279)
        Me.btnLicenseRemove.Name = "btnLicenseRemove"
        Me.btnLicenseRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnLicenseRemove.TabIndex = 25
        Me.btnLicenseRemove.Text = "자격증 삭제"
        Me.btnLicenseRemove.UseVisualStyleBackColor = False
        '
        'btnLicenseRegister
        '
        Me.btnLicenseRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLicenseRegister.BackColor = System.Drawing.SystemColors.Control
        Me.btnLicenseRegister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLicenseRegister.Location = New System.Drawing.Point(104, 279)
        Me.btnLicenseRegister.Name = "btnLicenseRegister"
        Me.btnLicenseRegister.Size = New System.Drawing.Size(88, 24)
        Me.btnLicenseRegister.TabIndex = 24
        Me.btnLicenseRegister.Text = "자격증 등록"
        Me.btnLicenseRegister.UseVisualStyleBackColor = False
        '
        'tabCar
        '
        Me.tabCar.BackColor = System.Drawing.Color.White
        Me.tabCar.Controls.Add(Me.lvCar)
        Me.tabCar.Controls.Add(Me.btnCarModify)
        Me.tabCar.Controls.Add(Me.btnCarRemove)
        Me.tabCar.Controls.Add(Me.btnCarRegister)
        Me.tabCar.Location = New System.Drawing.Point(4, 22)
        Me.tabCar.Name = "tabCar"
        Me.tabCar.Size = New System.Drawing.Size(720, 310)
        Me.tabCar.TabIndex = 8
        Me.tabCar.Text = "차량정보"
        '
        'lvCar
        '
        Me.lvCar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvCar.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader62, Me.ColumnHeader63, Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader59, Me.ColumnHeader49})
        Me.lvCar.FullRowSelect = True
        Me.lvCar.GridLines = True
        Me.lvCar.HideSelection = False
        Me.lvCar.Location = New System.Drawing.Point(8, 8)
        Me.lvCar.MultiSelect = False
        Me.lvCar.Name = "lvCar"
        Me.lvCar.Size = New System.Drawing.Size(704, 263)
        Me.lvCar.SmallImageList = Me.imgCarIcon
        Me.lvCar.TabIndex = 33
        Me.lvCar.Tag = "0"
        Me.lvCar.UseCompatibleStateImageBehavior = False
        Me.lvCar.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "구분"
        Me.ColumnHeader62.Width = 100
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "차량"
        Me.ColumnHeader63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader63.Width = 120
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "승차시간"
        Me.ColumnHeader64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader64.Width = 100
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "승하차 장소"
        Me.ColumnHeader65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader65.Width = 120
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "탑승요일"
        Me.ColumnHeader59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader59.Width = 100
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "비고"
        Me.ColumnHeader49.Width = 140
        '
        'imgCarIcon
        '
        Me.imgCarIcon.ImageStream = CType(resources.GetObject("imgCarIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCarIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCarIcon.Images.SetKeyName(0, "")
        '
        'btnCarModify
        '
        Me.btnCarModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCarModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnCarModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCarModify.Location = New System.Drawing.Point(104, 279)
        Me.btnCarModify.Name = "btnCarModify"
        Me.btnCarModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCarModify.TabIndex = 30
        Me.btnCarModify.Text = "정보 수정"
        Me.btnCarModify.UseVisualStyleBackColor = False
        '
        'btnCarRemove
        '
        Me.btnCarRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCarRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnCarRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCarRemove.Location = New System.Drawing.Point(200, 279)
        Me.btnCarRemove.Name = "btnCarRemove"
        Me.btnCarRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCarRemove.TabIndex = 28
        Me.btnCarRemove.Text = "차량 삭제"
        Me.btnCarRemove.UseVisualStyleBackColor = False
        '
        'btnCarRegister
        '
        Me.btnCarRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCarRegister.BackColor = System.Drawing.SystemColors.Control
        Me.btnCarRegister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCarRegister.Location = New System.Drawing.Point(8, 279)
        Me.btnCarRegister.Name = "btnCarRegister"
        Me.btnCarRegister.Size = New System.Drawing.Size(88, 24)
        Me.btnCarRegister.TabIndex = 26
        Me.btnCarRegister.Text = "차량 등록"
        Me.btnCarRegister.UseVisualStyleBackColor = False
        '
        'tabExpire
        '
        Me.tabExpire.BackColor = System.Drawing.Color.White
        Me.tabExpire.Controls.Add(Me.btnExpireRemove)
        Me.tabExpire.Controls.Add(Me.btnExpireDelete)
        Me.tabExpire.Controls.Add(Me.btnExpireModify)
        Me.tabExpire.Controls.Add(Me.lvExpire)
        Me.tabExpire.Controls.Add(Me.btnExpireCancel)
        Me.tabExpire.Controls.Add(Me.cboExpireDiv)
        Me.tabExpire.Controls.Add(Me.btnExtend)
        Me.tabExpire.Controls.Add(Me.btnExpire)
        Me.tabExpire.Location = New System.Drawing.Point(4, 22)
        Me.tabExpire.Name = "tabExpire"
        Me.tabExpire.Size = New System.Drawing.Size(720, 310)
        Me.tabExpire.TabIndex = 7
        Me.tabExpire.Text = "연기정보"
        '
        'btnExpireRemove
        '
        Me.btnExpireRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExpireRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnExpireRemove.Enabled = False
        Me.btnExpireRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExpireRemove.Location = New System.Drawing.Point(624, 279)
        Me.btnExpireRemove.Name = "btnExpireRemove"
        Me.btnExpireRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnExpireRemove.TabIndex = 30
        Me.btnExpireRemove.Text = "연기 해제(x)"
        Me.btnExpireRemove.UseVisualStyleBackColor = False
        Me.btnExpireRemove.Visible = False
        '
        'btnExpireDelete
        '
        Me.btnExpireDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExpireDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnExpireDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExpireDelete.Location = New System.Drawing.Point(528, 279)
        Me.btnExpireDelete.Name = "btnExpireDelete"
        Me.btnExpireDelete.Size = New System.Drawing.Size(88, 24)
        Me.btnExpireDelete.TabIndex = 36
        Me.btnExpireDelete.Text = "삭제"
        Me.btnExpireDelete.UseVisualStyleBackColor = False
        '
        'btnExpireModify
        '
        Me.btnExpireModify.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExpireModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnExpireModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExpireModify.Location = New System.Drawing.Point(432, 279)
        Me.btnExpireModify.Name = "btnExpireModify"
        Me.btnExpireModify.Size = New System.Drawing.Size(88, 24)
        Me.btnExpireModify.TabIndex = 35
        Me.btnExpireModify.Text = "수정"
        Me.btnExpireModify.UseVisualStyleBackColor = False
        '
        'lvExpire
        '
        Me.lvExpire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvExpire.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader67, Me.ColumnHeader68, Me.ColumnHeader92, Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader95})
        Me.lvExpire.FullRowSelect = True
        Me.lvExpire.GridLines = True
        Me.lvExpire.HideSelection = False
        Me.lvExpire.Location = New System.Drawing.Point(8, 8)
        Me.lvExpire.MultiSelect = False
        Me.lvExpire.Name = "lvExpire"
        Me.lvExpire.Size = New System.Drawing.Size(704, 263)
        Me.lvExpire.SmallImageList = Me.imgDelayIcon
        Me.lvExpire.TabIndex = 34
        Me.lvExpire.Tag = "0"
        Me.lvExpire.UseCompatibleStateImageBehavior = False
        Me.lvExpire.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "구분"
        Me.ColumnHeader67.Width = 80
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "신청일자"
        Me.ColumnHeader68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader68.Width = 80
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Text = "수강과목"
        Me.ColumnHeader92.Width = 150
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "사유"
        Me.ColumnHeader69.Width = 150
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "시작일"
        Me.ColumnHeader70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader70.Width = 80
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "종료일"
        Me.ColumnHeader71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader71.Width = 80
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "기간"
        Me.ColumnHeader72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader72.Width = 50
        '
        'ColumnHeader95
        '
        Me.ColumnHeader95.Text = "작업자"
        Me.ColumnHeader95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader95.Width = 100
        '
        'imgDelayIcon
        '
        Me.imgDelayIcon.ImageStream = CType(resources.GetObject("imgDelayIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDelayIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgDelayIcon.Images.SetKeyName(0, "")
        '
        'btnExpireCancel
        '
        Me.btnExpireCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExpireCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnExpireCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExpireCancel.Location = New System.Drawing.Point(336, 279)
        Me.btnExpireCancel.Name = "btnExpireCancel"
        Me.btnExpireCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnExpireCancel.TabIndex = 29
        Me.btnExpireCancel.Text = "연기 취소"
        Me.btnExpireCancel.UseVisualStyleBackColor = False
        '
        'cboExpireDiv
        '
        Me.cboExpireDiv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboExpireDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboExpireDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExpireDiv.Items.AddRange(New Object() {"개인 수강생 적용", "전체 수강생 적용"})
        Me.cboExpireDiv.Location = New System.Drawing.Point(8, 281)
        Me.cboExpireDiv.Name = "cboExpireDiv"
        Me.cboExpireDiv.Size = New System.Drawing.Size(128, 20)
        Me.cboExpireDiv.TabIndex = 28
        '
        'btnExtend
        '
        Me.btnExtend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExtend.BackColor = System.Drawing.SystemColors.Control
        Me.btnExtend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExtend.Location = New System.Drawing.Point(240, 279)
        Me.btnExtend.Name = "btnExtend"
        Me.btnExtend.Size = New System.Drawing.Size(88, 24)
        Me.btnExtend.TabIndex = 25
        Me.btnExtend.Text = "납부일 연장"
        Me.btnExtend.UseVisualStyleBackColor = False
        '
        'btnExpire
        '
        Me.btnExpire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExpire.BackColor = System.Drawing.SystemColors.Control
        Me.btnExpire.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExpire.Location = New System.Drawing.Point(144, 279)
        Me.btnExpire.Name = "btnExpire"
        Me.btnExpire.Size = New System.Drawing.Size(88, 24)
        Me.btnExpire.TabIndex = 24
        Me.btnExpire.Text = "납부일 연기"
        Me.btnExpire.UseVisualStyleBackColor = False
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 640)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5, Me.StatusBarPanel6})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(990, 22)
        Me.StatusBar1.TabIndex = 19
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel1.MinWidth = 0
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 300
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.MinWidth = 0
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 140
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.MinWidth = 0
        Me.StatusBarPanel3.Name = "StatusBarPanel3"
        Me.StatusBarPanel3.Width = 140
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel4.MinWidth = 0
        Me.StatusBarPanel4.Name = "StatusBarPanel4"
        Me.StatusBarPanel4.Width = 140
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel5.MinWidth = 0
        Me.StatusBarPanel5.Name = "StatusBarPanel5"
        Me.StatusBarPanel5.Width = 140
        '
        'StatusBarPanel6
        '
        Me.StatusBarPanel6.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel6.MinWidth = 0
        Me.StatusBarPanel6.Name = "StatusBarPanel6"
        Me.StatusBarPanel6.Width = 113
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picMemberPhoto.BackgroundImage = CType(resources.GetObject("picMemberPhoto.BackgroundImage"), System.Drawing.Image)
        Me.picMemberPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMemberPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMemberPhoto.Location = New System.Drawing.Point(254, 112)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(184, 176)
        Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMemberPhoto.TabIndex = 19
        Me.picMemberPhoto.TabStop = False
        '
        'imgStatus
        '
        Me.imgStatus.ImageStream = CType(resources.GetObject("imgStatus.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgStatus.TransparentColor = System.Drawing.Color.Transparent
        Me.imgStatus.Images.SetKeyName(0, "")
        Me.imgStatus.Images.SetKeyName(1, "")
        Me.imgStatus.Images.SetKeyName(2, "")
        Me.imgStatus.Images.SetKeyName(3, "")
        Me.imgStatus.Images.SetKeyName(4, "")
        Me.imgStatus.Images.SetKeyName(5, "")
        Me.imgStatus.Images.SetKeyName(6, "")
        Me.imgStatus.Images.SetKeyName(7, "")
        '
        'tabList
        '
        Me.tabList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabList.Controls.Add(Me.tabMemberList)
        Me.tabList.Controls.Add(Me.tabSearch)
        Me.tabList.Controls.Add(Me.tabAttendList)
        Me.tabList.Location = New System.Drawing.Point(8, 0)
        Me.tabList.Name = "tabList"
        Me.tabList.SelectedIndex = 0
        Me.tabList.Size = New System.Drawing.Size(238, 418)
        Me.tabList.TabIndex = 0
        '
        'tabMemberList
        '
        Me.tabMemberList.BackColor = System.Drawing.Color.White
        Me.tabMemberList.Controls.Add(Me.lvMember)
        Me.tabMemberList.Controls.Add(Me.cboMemberDiv)
        Me.tabMemberList.Location = New System.Drawing.Point(4, 22)
        Me.tabMemberList.Name = "tabMemberList"
        Me.tabMemberList.Size = New System.Drawing.Size(230, 392)
        Me.tabMemberList.TabIndex = 0
        Me.tabMemberList.Text = "수강생 목록"
        '
        'lvMember
        '
        Me.lvMember.AllowColumnReorder = True
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCode, Me.chName, Me.chNickname, Me.chMemberSubject, Me.chTeacher, Me.chClass, Me.chSubjectAddinfo, Me.chSex, Me.chTel, Me.chMobile1, Me.chMobile2, Me.chLevel, Me.chSchool, Me.chGrade, Me.chPayDate, Me.chRegDate, Me.chEtcInfo1, Me.chEtcInfo2, Me.chEtcInfo3})
        Me.lvMember.ContextMenu = Me.MyContextMenu
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 32)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(214, 353)
        Me.lvMember.SmallImageList = Me.imgEmoticon
        Me.lvMember.TabIndex = 2
        Me.lvMember.Tag = "0"
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'chCode
        '
        Me.chCode.Text = "학생번호"
        Me.chCode.Width = 80
        '
        'chName
        '
        Me.chName.Text = "학생명"
        Me.chName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chName.Width = 80
        '
        'chNickname
        '
        Me.chNickname.Text = "별칭"
        Me.chNickname.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chNickname.Width = 0
        '
        'chMemberSubject
        '
        Me.chMemberSubject.Text = "수강과목"
        Me.chMemberSubject.Width = 0
        '
        'chTeacher
        '
        Me.chTeacher.Text = "선생님"
        Me.chTeacher.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTeacher.Width = 0
        '
        'chClass
        '
        Me.chClass.Text = "강의실"
        Me.chClass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chClass.Width = 0
        '
        'chSubjectAddinfo
        '
        Me.chSubjectAddinfo.Text = "수업추가정보"
        Me.chSubjectAddinfo.Width = 0
        '
        'chSex
        '
        Me.chSex.Text = "성별"
        Me.chSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chSex.Width = 0
        '
        'chTel
        '
        Me.chTel.Text = "전화번호"
        Me.chTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTel.Width = 0
        '
        'chMobile1
        '
        Me.chMobile1.Text = "학생 핸드폰"
        Me.chMobile1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chMobile1.Width = 0
        '
        'chMobile2
        '
        Me.chMobile2.Text = "학부모 핸드폰"
        Me.chMobile2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chMobile2.Width = 0
        '
        'chLevel
        '
        Me.chLevel.Text = "등급"
        Me.chLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chLevel.Width = 0
        '
        'chSchool
        '
        Me.chSchool.Text = "학교"
        Me.chSchool.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chSchool.Width = 0
        '
        'chGrade
        '
        Me.chGrade.Text = "학년"
        Me.chGrade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chGrade.Width = 50
        '
        'chPayDate
        '
        Me.chPayDate.Text = "납부일자"
        Me.chPayDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPayDate.Width = 0
        '
        'chRegDate
        '
        Me.chRegDate.Text = "학원등록일"
        Me.chRegDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chRegDate.Width = 0
        '
        'chEtcInfo1
        '
        Me.chEtcInfo1.Text = ""
    End Sub

End Class
