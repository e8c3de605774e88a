Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemberInfo))
        '
        'chEtcInfo1
        '
        Me.chEtcInfo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chEtcInfo1.Width = 0
        '
        'chEtcInfo2
        '
        Me.chEtcInfo2.Text = ""
        Me.chEtcInfo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chEtcInfo2.Width = 0
        '
        'chEtcInfo3
        '
        Me.chEtcInfo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chEtcInfo3.Width = 0
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIsCode, Me.mnuIsName, Me.mnuIsNickname, Me.mnuIsSubject, Me.mnuIsTeacher, Me.mnuIsClass, Me.mnuIsSubjectAddInfo, Me.mnuIsSex, Me.mnuIsTel, Me.mnuIsLevel, Me.mnuIsSchool, Me.mnuIsGrade, Me.mnuIsPaydate, Me.mnuIsRegDate, Me.mnuEtcInfo1, Me.mnuEtcInfo2, Me.mnuEtcInfo3})
        '
        'mnuIsCode
        '
        Me.mnuIsCode.Checked = True
        Me.mnuIsCode.Index = 0
        Me.mnuIsCode.Text = "학생번호"
        '
        'mnuIsName
        '
        Me.mnuIsName.Checked = True
        Me.mnuIsName.Index = 1
        Me.mnuIsName.Text = "학생명"
        '
        'mnuIsNickname
        '
        Me.mnuIsNickname.Index = 2
        Me.mnuIsNickname.Text = "별칭"
        '
        'mnuIsSubject
        '
        Me.mnuIsSubject.Index = 3
        Me.mnuIsSubject.Text = "수강과목"
        '
        'mnuIsTeacher
        '
        Me.mnuIsTeacher.Index = 4
        Me.mnuIsTeacher.Text = "선생님"
        '
        'mnuIsClass
        '
        Me.mnuIsClass.Index = 5
        Me.mnuIsClass.Text = "강의실"
        '
        'mnuIsSubjectAddInfo
        '
        Me.mnuIsSubjectAddInfo.Index = 6
        Me.mnuIsSubjectAddInfo.Text = "수업추가정보"
        '
        'mnuIsSex
        '
        Me.mnuIsSex.Index = 7
        Me.mnuIsSex.Text = "성별"
        '
        'mnuIsTel
        '
        Me.mnuIsTel.Index = 8
        Me.mnuIsTel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIsTel2, Me.mnuIsMobile1, Me.mnuIsMobile2})
        Me.mnuIsTel.Text = "전화번호"
        '
        'mnuIsTel2
        '
        Me.mnuIsTel2.Index = 0
        Me.mnuIsTel2.Text = "전화번호"
        '
        'mnuIsMobile1
        '
        Me.mnuIsMobile1.Index = 1
        Me.mnuIsMobile1.Text = "학생 핸드폰"
        '
        'mnuIsMobile2
        '
        Me.mnuIsMobile2.Index = 2
        Me.mnuIsMobile2.Text = "학부모 핸드폰"
        '
        'mnuIsLevel
        '
        Me.mnuIsLevel.Index = 9
        Me.mnuIsLevel.Text = "등급"
        '
        'mnuIsSchool
        '
        Me.mnuIsSchool.Index = 10
        Me.mnuIsSchool.Text = "학교"
        '
        'mnuIsGrade
        '
        Me.mnuIsGrade.Index = 11
        Me.mnuIsGrade.Text = "학년"
        '
        'mnuIsPaydate
        '
        Me.mnuIsPaydate.Index = 12
        Me.mnuIsPaydate.Text = "납부일자"
        '
        'mnuIsRegDate
        '
        Me.mnuIsRegDate.Index = 13
        Me.mnuIsRegDate.Text = "학원등록일"
        '
        'mnuEtcInfo1
        '
        Me.mnuEtcInfo1.Index = 14
        Me.mnuEtcInfo1.Text = "추가입력정보1"
        '
        'mnuEtcInfo2
        '
        Me.mnuEtcInfo2.Index = 15
        Me.mnuEtcInfo2.Text = "추가입력정보2"
        '
        'mnuEtcInfo3
        '
        Me.mnuEtcInfo3.Index = 16
        Me.mnuEtcInfo3.Text = "추가입력정보3"
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMemberDiv.BackColor = System.Drawing.Color.White
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberDiv.ItemHeight = 12
        Me.cboMemberDiv.Items.AddRange(New Object() {"정상 수강생", "전체 수강생", "미납 수강생", "연기 수강생", "미등록 수강생"})
        Me.cboMemberDiv.Location = New System.Drawing.Point(8, 8)
        Me.cboMemberDiv.MaxDropDownItems = 10
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(214, 20)
        Me.cboMemberDiv.TabIndex = 0
        '
        'tabSearch
        '
        Me.tabSearch.BackColor = System.Drawing.Color.White
        Me.tabSearch.Controls.Add(Me.lvSearch)
        Me.tabSearch.Controls.Add(Me.grpKeyword)
        Me.tabSearch.Location = New System.Drawing.Point(4, 22)
        Me.tabSearch.Name = "tabSearch"
        Me.tabSearch.Size = New System.Drawing.Size(230, 392)
        Me.tabSearch.TabIndex = 2
        Me.tabSearch.Text = "수강생 검색"
        '
        'lvSearch
        '
        Me.lvSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSearch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvSearch.FullRowSelect = True
        Me.lvSearch.GridLines = True
        Me.lvSearch.Location = New System.Drawing.Point(8, 144)
        Me.lvSearch.MultiSelect = False
        Me.lvSearch.Name = "lvSearch"
        Me.lvSearch.Size = New System.Drawing.Size(214, 239)
        Me.lvSearch.SmallImageList = Me.imgEmoticon
        Me.lvSearch.TabIndex = 6
        Me.lvSearch.Tag = "0"
        Me.lvSearch.UseCompatibleStateImageBehavior = False
        Me.lvSearch.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "학생번호"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "학생명"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "학생폰"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "학부모폰"
        Me.ColumnHeader7.Width = 0
        '
        'grpKeyword
        '
        Me.grpKeyword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpKeyword.Controls.Add(Me.cboSearchMemberDiv)
        Me.grpKeyword.Controls.Add(Me.btnKeywordSearch)
        Me.grpKeyword.Controls.Add(Me.txtKeyword)
        Me.grpKeyword.Controls.Add(Me.cboSearchDiv)
        Me.grpKeyword.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpKeyword.Location = New System.Drawing.Point(8, 8)
        Me.grpKeyword.Name = "grpKeyword"
        Me.grpKeyword.Size = New System.Drawing.Size(214, 128)
        Me.grpKeyword.TabIndex = 2
        Me.grpKeyword.TabStop = False
        Me.grpKeyword.Text = "검색어"
        '
        'cboSearchMemberDiv
        '
        Me.cboSearchMemberDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSearchMemberDiv.BackColor = System.Drawing.Color.White
        Me.cboSearchMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchMemberDiv.ItemHeight = 12
        Me.cboSearchMemberDiv.Location = New System.Drawing.Point(16, 56)
        Me.cboSearchMemberDiv.MaxDropDownItems = 10
        Me.cboSearchMemberDiv.Name = "cboSearchMemberDiv"
        Me.cboSearchMemberDiv.Size = New System.Drawing.Size(184, 20)
        Me.cboSearchMemberDiv.TabIndex = 2
        '
        'btnKeywordSearch
        '
        Me.btnKeywordSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKeywordSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnKeywordSearch.BackgroundImage = CType(resources.GetObject("btnKeywordSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnKeywordSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnKeywordSearch.Location = New System.Drawing.Point(160, 86)
        Me.btnKeywordSearch.Name = "btnKeywordSearch"
        Me.btnKeywordSearch.Size = New System.Drawing.Size(40, 24)
        Me.btnKeywordSearch.TabIndex = 4
        Me.btnKeywordSearch.UseVisualStyleBackColor = False
        '
        'txtKeyword
        '
        Me.txtKeyword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKeyword.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeyword.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtKeyword.Location = New System.Drawing.Point(16, 88)
        Me.txtKeyword.MaxLength = 12
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(134, 21)
        Me.txtKeyword.TabIndex = 3
        '
        'cboSearchDiv
        '
        Me.cboSearchDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSearchDiv.BackColor = System.Drawing.Color.White
        Me.cboSearchDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchDiv.ItemHeight = 12
        Me.cboSearchDiv.Items.AddRange(New Object() {"통합 검색", "학생이름 검색", "학생번호 검색", "학생주소 검색", "가족이름 검색", "전화번호 검색", "학교이름 검색", "추가필드 검색"})
        Me.cboSearchDiv.Location = New System.Drawing.Point(16, 24)
        Me.cboSearchDiv.MaxDropDownItems = 10
        Me.cboSearchDiv.Name = "cboSearchDiv"
        Me.cboSearchDiv.Size = New System.Drawing.Size(182, 20)
        Me.cboSearchDiv.TabIndex = 1
        '
        'tabAttendList
        '
        Me.tabAttendList.BackColor = System.Drawing.Color.White
        Me.tabAttendList.Controls.Add(Me.lvAttendList)
        Me.tabAttendList.Controls.Add(Me.GroupBox2)
        Me.tabAttendList.Location = New System.Drawing.Point(4, 22)
        Me.tabAttendList.Name = "tabAttendList"
        Me.tabAttendList.Size = New System.Drawing.Size(230, 392)
        Me.tabAttendList.TabIndex = 1
        Me.tabAttendList.Text = "출결 목록"
        '
        'lvAttendList
        '
        Me.lvAttendList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvAttendList.CheckBoxes = True
        Me.lvAttendList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAttendName, Me.chAttendTime, Me.chAttendAttend, Me.chAttendEndTime, Me.chAttendHome, Me.ColumnHeader8, Me.ColumnHeader80, Me.ColumnHeader81})
        Me.lvAttendList.ContextMenu = Me.cmLvSelect
        Me.lvAttendList.FullRowSelect = True
        Me.lvAttendList.GridLines = True
        Me.lvAttendList.HideSelection = False
        Me.lvAttendList.Location = New System.Drawing.Point(8, 80)
        Me.lvAttendList.MultiSelect = False
        Me.lvAttendList.Name = "lvAttendList"
        Me.lvAttendList.Size = New System.Drawing.Size(214, 305)
        Me.lvAttendList.SmallImageList = Me.imgEmoticon
        Me.lvAttendList.TabIndex = 10
        Me.lvAttendList.Tag = "0"
        Me.lvAttendList.UseCompatibleStateImageBehavior = False
        Me.lvAttendList.View = System.Windows.Forms.View.Details
        '
        'chAttendName
        '
        Me.chAttendName.Text = "학생명"
        Me.chAttendName.Width = 90
        '
        'chAttendTime
        '
        Me.chAttendTime.Text = "규정"
        Me.chAttendTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAttendTime.Width = 0
        '
        'chAttendAttend
        '
        Me.chAttendAttend.Text = "등원"
        Me.chAttendAttend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAttendAttend.Width = 50
        '
        'chAttendEndTime
        '
        Me.chAttendEndTime.Text = "규정"
        Me.chAttendEndTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAttendEndTime.Width = 0
        '
        'chAttendHome
        '
        Me.chAttendHome.Text = "귀가"
        Me.chAttendHome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAttendHome.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "code"
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "학생폰"
        Me.ColumnHeader80.Width = 0
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "학부모폰"
        Me.ColumnHeader81.Width = 0
        '
        'cmLvSelect
        '
        Me.cmLvSelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll, Me.MenuItem1, Me.cmLvSelectName, Me.cmLvSelectTime, Me.cmLvSelectAttend, Me.cmLvSelectEndTime, Me.cmLvSelectHome})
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
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'cmLvSelectName
        '
        Me.cmLvSelectName.Checked = True
        Me.cmLvSelectName.Index = 4
        Me.cmLvSelectName.Text = "학생명"
        '
        'cmLvSelectTime
        '
        Me.cmLvSelectTime.Index = 5
        Me.cmLvSelectTime.Text = "규정등원시간"
        '
        'cmLvSelectAttend
        '
        Me.cmLvSelectAttend.Checked = True
        Me.cmLvSelectAttend.Index = 6
        Me.cmLvSelectAttend.Text = "등원"
        '
        'cmLvSelectEndTime
        '
        Me.cmLvSelectEndTime.Index = 7
        Me.cmLvSelectEndTime.Text = "규정귀가시간"
        '
        'cmLvSelectHome
        '
        Me.cmLvSelectHome.Checked = True
        Me.cmLvSelectHome.Index = 8
        Me.cmLvSelectHome.Text = "귀가"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnAttendListNext)
        Me.GroupBox2.Controls.Add(Me.btnAttendListPrev)
        Me.GroupBox2.Controls.Add(Me.dtpAttendListDate)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(214, 64)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "일자"
        '
        'btnAttendListNext
        '
        Me.btnAttendListNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttendListNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendListNext.BackgroundImage = CType(resources.GetObject("btnAttendListNext.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendListNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendListNext.Location = New System.Drawing.Point(160, 24)
        Me.btnAttendListNext.Name = "btnAttendListNext"
        Me.btnAttendListNext.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendListNext.TabIndex = 35
        Me.btnAttendListNext.UseVisualStyleBackColor = False
        '
        'btnAttendListPrev
        '
        Me.btnAttendListPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttendListPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendListPrev.BackgroundImage = CType(resources.GetObject("btnAttendListPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendListPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendListPrev.Location = New System.Drawing.Point(112, 24)
        Me.btnAttendListPrev.Name = "btnAttendListPrev"
        Me.btnAttendListPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendListPrev.TabIndex = 34
        Me.btnAttendListPrev.UseVisualStyleBackColor = False
        '
        'dtpAttendListDate
        '
        Me.dtpAttendListDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpAttendListDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpAttendListDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttendListDate.Location = New System.Drawing.Point(16, 26)
        Me.dtpAttendListDate.Name = "dtpAttendListDate"
        Me.dtpAttendListDate.Size = New System.Drawing.Size(88, 21)
        Me.dtpAttendListDate.TabIndex = 36
        '
        'pnlSplitter
        '
        Me.pnlSplitter.Controls.Add(Me.UcSubjectTop)
        Me.pnlSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSplitter.Location = New System.Drawing.Point(0, 0)
        Me.pnlSplitter.Name = "pnlSplitter"
        Me.pnlSplitter.Padding = New System.Windows.Forms.Padding(8, 6, 8, 0)
        Me.pnlSplitter.Size = New System.Drawing.Size(254, 148)
        Me.pnlSplitter.TabIndex = 0
        '
        'UcSubjectTop
        '
        Me.UcSubjectTop.AllExpand = False
        Me.UcSubjectTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.UcSubjectTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcSubjectTop.Location = New System.Drawing.Point(8, 6)
        Me.UcSubjectTop.Name = "UcSubjectTop"
        Me.UcSubjectTop.Size = New System.Drawing.Size(238, 142)
        Me.UcSubjectTop.TabIndex = 0
        '
        'DataGridTextBoxColumn9
        '
        Me.DataGridTextBoxColumn9.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridTextBoxColumn9.Format = ""
        Me.DataGridTextBoxColumn9.FormatInfo = Nothing
        Me.DataGridTextBoxColumn9.MappingName = "no"
        Me.DataGridTextBoxColumn9.NullText = ""
        Me.DataGridTextBoxColumn9.ReadOnly = True
        Me.DataGridTextBoxColumn9.Width = 0
        '
        'DataGridBoolColumn1
        '
        Me.DataGridBoolColumn1.MappingName = "selected"
        Me.DataGridBoolColumn1.NullText = ""
        Me.DataGridBoolColumn1.ReadOnly = True
        Me.DataGridBoolColumn1.Width = 30
        '
        'DataGridTextBoxColumn7
        '
        Me.DataGridTextBoxColumn7.Format = ""
        Me.DataGridTextBoxColumn7.FormatInfo = Nothing
        Me.DataGridTextBoxColumn7.MappingName = "code"
        Me.DataGridTextBoxColumn7.ReadOnly = True
        Me.DataGridTextBoxColumn7.Width = 0
        '
        'DataGridTextBoxColumn41
        '
        Me.DataGridTextBoxColumn41.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridTextBoxColumn41.Format = ""
        Me.DataGridTextBoxColumn41.FormatInfo = Nothing
        Me.DataGridTextBoxColumn41.HeaderText = "학생명"
        Me.DataGridTextBoxColumn41.MappingName = "name"
        Me.DataGridTextBoxColumn41.NullText = ""
        Me.DataGridTextBoxColumn41.ReadOnly = True
        Me.DataGridTextBoxColumn41.Width = 75
        '
        'DataGridTextBoxColumn42
        '
        Me.DataGridTextBoxColumn42.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.DataGridTextBoxColumn42.Format = "HH시 mm분"
        Me.DataGridTextBoxColumn42.FormatInfo = Nothing
        Me.DataGridTextBoxColumn42.HeaderText = "출입시간"
        Me.DataGridTextBoxColumn42.MappingName = "attendtime"
        Me.DataGridTextBoxColumn42.NullText = ""
        Me.DataGridTextBoxColumn42.ReadOnly = True
        Me.DataGridTextBoxColumn42.Width = 90
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "등록상태"
        Me.ColumnHeader18.Width = 70
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "수강과목"
        Me.ColumnHeader19.Width = 130
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "선생님"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 80
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "강의실"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 80
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "수강료"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 70
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "납부일자"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 90
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "횟수"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "등록일자"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 90
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "idx"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader26.Width = 0
        '
        'DataGridTableStyle9
        '
        Me.DataGridTableStyle9.AlternatingBackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTableStyle9.DataGrid = Nothing
        Me.DataGridTableStyle9.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle9.MappingName = "dtScore"
        Me.DataGridTableStyle9.ReadOnly = True
        Me.DataGridTableStyle9.RowHeadersVisible = False
        '
        'grpInfo1
        '
        Me.grpInfo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInfo1.Controls.Add(Me.txtFinger)
        Me.grpInfo1.Controls.Add(Me.txtSchool)
        Me.grpInfo1.Controls.Add(Me.txtJobDiv)
        Me.grpInfo1.Controls.Add(Me.Label3)
        Me.grpInfo1.Controls.Add(Me.txtGraduate)
        Me.grpInfo1.Controls.Add(Me.btnViewMap)
        Me.grpInfo1.Controls.Add(Me.txtNickname)
        Me.grpInfo1.Controls.Add(Me.Label16)
        Me.grpInfo1.Controls.Add(Me.btnLevelUp)
        Me.grpInfo1.Controls.Add(Me.txtStudentDiv)
        Me.grpInfo1.Controls.Add(Me.txtLevel)
        Me.grpInfo1.Controls.Add(Me.txtLunar)
        Me.grpInfo1.Controls.Add(Me.txtSex)
        Me.grpInfo1.Controls.Add(Me.btnSearch2)
        Me.grpInfo1.Controls.Add(Me.btnSearch1)
        Me.grpInfo1.Controls.Add(Me.txtAddress)
        Me.grpInfo1.Controls.Add(Me.lblLevel)
        Me.grpInfo1.Controls.Add(Me.btnCardModify)
        Me.grpInfo1.Controls.Add(Me.txtBirth)
        Me.grpInfo1.Controls.Add(Me.txtJumin)
        Me.grpInfo1.Controls.Add(Me.txtEducard)
        Me.grpInfo1.Controls.Add(Me.lblEducard)
        Me.grpInfo1.Controls.Add(Me.lblBirth)
        Me.grpInfo1.Controls.Add(Me.lblJumin)
        Me.grpInfo1.Controls.Add(Me.txtName)
        Me.grpInfo1.Controls.Add(Me.lblName)
        Me.grpInfo1.Controls.Add(Me.txtCode)
        Me.grpInfo1.Controls.Add(Me.lblCode)
        Me.grpInfo1.Controls.Add(Me.lblStudentDiv)
        Me.grpInfo1.Controls.Add(Me.lblAddress)
        Me.grpInfo1.Controls.Add(Me.lblSchoolName)
        Me.grpInfo1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo1.Location = New System.Drawing.Point(446, 64)
        Me.grpInfo1.Name = "grpInfo1"
        Me.grpInfo1.Size = New System.Drawing.Size(536, 224)
        Me.grpInfo1.TabIndex = 2
        Me.grpInfo1.TabStop = False
        Me.grpInfo1.Text = "신상정보"
        '
        'txtFinger
        '
        Me.txtFinger.BackColor = System.Drawing.Color.White
        Me.txtFinger.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFinger.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFinger.ImageIndex = 0
        Me.txtFinger.ImageList = Me.imgFinger
        Me.txtFinger.Location = New System.Drawing.Point(424, 25)
        Me.txtFinger.Name = "txtFinger"
        Me.txtFinger.Size = New System.Drawing.Size(48, 21)
        Me.txtFinger.TabIndex = 30
        Me.txtFinger.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgFinger
        '
        Me.imgFinger.ImageStream = CType(resources.GetObject("imgFinger.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFinger.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFinger.Images.SetKeyName(0, "")
        Me.imgFinger.Images.SetKeyName(1, "")
        '
        'txtSchool
        '
        Me.txtSchool.BackColor = System.Drawing.SystemColors.Window
        Me.txtSchool.Location = New System.Drawing.Point(336, 153)
        Me.txtSchool.MaxLength = 10
        Me.txtSchool.Name = "txtSchool"
        Me.txtSchool.ReadOnly = True
        Me.txtSchool.Size = New System.Drawing.Size(184, 21)
        Me.txtSchool.TabIndex = 26
        Me.txtSchool.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJobDiv
        '
        Me.txtJobDiv.BackColor = System.Drawing.SystemColors.Window
        Me.txtJobDiv.Location = New System.Drawing.Point(336, 121)
        Me.txtJobDiv.MaxLength = 10
        Me.txtJobDiv.Name = "txtJobDiv"
        Me.txtJobDiv.ReadOnly = True
        Me.txtJobDiv.Size = New System.Drawing.Size(184, 21)
        Me.txtJobDiv.TabIndex = 24
        Me.txtJobDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(272, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "직업:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGraduate
        '
        Me.txtGraduate.BackColor = System.Drawing.SystemColors.Window
        Me.txtGraduate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGraduate.Location = New System.Drawing.Point(192, 153)
        Me.txtGraduate.MaxLength = 20
        Me.txtGraduate.Name = "txtGraduate"
        Me.txtGraduate.ReadOnly = True
        Me.txtGraduate.Size = New System.Drawing.Size(72, 21)
        Me.txtGraduate.TabIndex = 13
        Me.txtGraduate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnViewMap
        '
        Me.btnViewMap.BackColor = System.Drawing.SystemColors.Control
        Me.btnViewMap.BackgroundImage = CType(resources.GetObject("btnViewMap.BackgroundImage"), System.Drawing.Image)
        Me.btnViewMap.Enabled = False
        Me.btnViewMap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnViewMap.Location = New System.Drawing.Point(480, 183)
        Me.btnViewMap.Name = "btnViewMap"
        Me.btnViewMap.Size = New System.Drawing.Size(40, 24)
        Me.btnViewMap.TabIndex = 29
        Me.btnViewMap.UseVisualStyleBackColor = False
        Me.btnViewMap.Visible = False
        '
        'txtNickname
        '
        Me.txtNickname.BackColor = System.Drawing.SystemColors.Window
        Me.txtNickname.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNickname.Location = New System.Drawing.Point(80, 121)
        Me.txtNickname.MaxLength = 20
        Me.txtNickname.Name = "txtNickname"
        Me.txtNickname.ReadOnly = True
        Me.txtNickname.Size = New System.Drawing.Size(184, 21)
        Me.txtNickname.TabIndex = 10
        Me.txtNickname.TabStop = False
        Me.txtNickname.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 23)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "별칭:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLevelUp
        '
        Me.btnLevelUp.BackColor = System.Drawing.SystemColors.Control
        Me.btnLevelUp.BackgroundImage = CType(resources.GetObject("btnLevelUp.BackgroundImage"), System.Drawing.Image)
        Me.btnLevelUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLevelUp.Location = New System.Drawing.Point(480, 55)
        Me.btnLevelUp.Name = "btnLevelUp"
        Me.btnLevelUp.Size = New System.Drawing.Size(40, 24)
        Me.btnLevelUp.TabIndex = 19
        Me.btnLevelUp.UseVisualStyleBackColor = False
        '
        'txtStudentDiv
        '
        Me.txtStudentDiv.BackColor = System.Drawing.SystemColors.Window
        Me.txtStudentDiv.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtStudentDiv.Location = New System.Drawing.Point(80, 153)
        Me.txtStudentDiv.MaxLength = 20
        Me.txtStudentDiv.Name = "txtStudentDiv"
        Me.txtStudentDiv.ReadOnly = True
        Me.txtStudentDiv.Size = New System.Drawing.Size(104, 21)
        Me.txtStudentDiv.TabIndex = 12
        Me.txtStudentDiv.TabStop = False
        Me.txtStudentDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLevel
        '
        Me.txtLevel.BackColor = System.Drawing.SystemColors.Window
        Me.txtLevel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLevel.Location = New System.Drawing.Point(336, 57)
        Me.txtLevel.MaxLength = 20
        Me.txtLevel.Name = "txtLevel"
        Me.txtLevel.ReadOnly = True
        Me.txtLevel.Size = New System.Drawing.Size(136, 21)
        Me.txtLevel.TabIndex = 18
        Me.txtLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLunar
        '
        Me.txtLunar.BackColor = System.Drawing.SystemColors.Window
        Me.txtLunar.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLunar.Location = New System.Drawing.Point(448, 89)
        Me.txtLunar.MaxLength = 20
        Me.txtLunar.Name = "txtLunar"
        Me.txtLunar.ReadOnly = True
        Me.txtLunar.Size = New System.Drawing.Size(72, 21)
        Me.txtLunar.TabIndex = 22
        Me.txtLunar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.SystemColors.Window
        Me.txtSex.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSex.Location = New System.Drawing.Point(80, 88)
        Me.txtSex.MaxLength = 20
        Me.txtSex.Name = "txtSex"
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(72, 21)
        Me.txtSex.TabIndex = 8
        Me.txtSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSearch2
        '
        Me.btnSearch2.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch2.BackgroundImage = CType(resources.GetObject("btnSearch2.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch2.Location = New System.Drawing.Point(192, 55)
        Me.btnSearch2.Name = "btnSearch2"
        Me.btnSearch2.Size = New System.Drawing.Size(40, 24)
        Me.btnSearch2.TabIndex = 5
        Me.btnSearch2.UseVisualStyleBackColor = False
        '
        'btnSearch1
        '
        Me.btnSearch1.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch1.BackgroundImage = CType(resources.GetObject("btnSearch1.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch1.Location = New System.Drawing.Point(192, 23)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Size = New System.Drawing.Size(40, 24)
        Me.btnSearch1.TabIndex = 2
        Me.btnSearch1.UseVisualStyleBackColor = False
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress.Location = New System.Drawing.Point(80, 185)
        Me.txtAddress.MaxLength = 20
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(392, 21)
        Me.txtAddress.TabIndex = 28
        '
        'lblLevel
        '
        Me.lblLevel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLevel.Location = New System.Drawing.Point(272, 56)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(72, 23)
        Me.lblLevel.TabIndex = 17
        Me.lblLevel.Text = "학생등급:"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCardModify
        '
        Me.btnCardModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnCardModify.BackgroundImage = CType(resources.GetObject("btnCardModify.BackgroundImage"), System.Drawing.Image)
        Me.btnCardModify.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCardModify.Location = New System.Drawing.Point(480, 23)
        Me.btnCardModify.Name = "btnCardModify"
        Me.btnCardModify.Size = New System.Drawing.Size(40, 24)
        Me.btnCardModify.TabIndex = 16
        Me.btnCardModify.UseVisualStyleBackColor = False
        '
        'txtBirth
        '
        Me.txtBirth.BackColor = System.Drawing.SystemColors.Window
        Me.txtBirth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBirth.Location = New System.Drawing.Point(336, 89)
        Me.txtBirth.MaxLength = 8
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.ReadOnly = True
        Me.txtBirth.Size = New System.Drawing.Size(104, 21)
        Me.txtBirth.TabIndex = 21
        Me.txtBirth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.SystemColors.Window
        Me.txtJumin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJumin.Location = New System.Drawing.Point(160, 88)
        Me.txtJumin.MaxLength = 20
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.ReadOnly = True
        Me.txtJumin.Size = New System.Drawing.Size(104, 21)
        Me.txtJumin.TabIndex = 7
        Me.txtJumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtJumin.Visible = False
        '
        'txtEducard
        '
        Me.txtEducard.BackColor = System.Drawing.SystemColors.Window
        Me.txtEducard.Location = New System.Drawing.Point(336, 25)
        Me.txtEducard.MaxLength = 14
        Me.txtEducard.Name = "txtEducard"
        Me.txtEducard.ReadOnly = True
        Me.txtEducard.Size = New System.Drawing.Size(136, 21)
        Me.txtEducard.TabIndex = 15
        Me.txtEducard.TabStop = False
        Me.txtEducard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEducard
        '
        Me.lblEducard.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblEducard.Location = New System.Drawing.Point(272, 24)
        Me.lblEducard.Name = "lblEducard"
        Me.lblEducard.Size = New System.Drawing.Size(72, 23)
        Me.lblEducard.TabIndex = 14
        Me.lblEducard.Text = "출입체크:"
        Me.lblEducard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBirth
        '
        Me.lblBirth.Location = New System.Drawing.Point(272, 88)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(72, 23)
        Me.lblBirth.TabIndex = 20
        Me.lblBirth.Text = "생년월일:"
        Me.lblBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJumin
        '
        Me.lblJumin.Location = New System.Drawing.Point(16, 88)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(72, 23)
        Me.lblJumin.TabIndex = 6
        Me.lblJumin.Text = "성별:"
        Me.lblJumin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Blue
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtName.Location = New System.Drawing.Point(80, 56)
        Me.txtName.MaxLength = 6
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(104, 21)
        Me.txtName.TabIndex = 4
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.SystemColors.Control
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(72, 23)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "학생명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCode.ForeColor = System.Drawing.Color.Blue
        Me.txtCode.Location = New System.Drawing.Point(80, 24)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(104, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.TabStop = False
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'lblStudentDiv
        '
        Me.lblStudentDiv.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblStudentDiv.Location = New System.Drawing.Point(16, 152)
        Me.lblStudentDiv.Name = "lblStudentDiv"
        Me.lblStudentDiv.Size = New System.Drawing.Size(72, 23)
        Me.lblStudentDiv.TabIndex = 11
        Me.lblStudentDiv.Text = "학생구분:"
        Me.lblStudentDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(16, 184)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(88, 23)
        Me.lblAddress.TabIndex = 27
        Me.lblAddress.Text = "주소:"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSchoolName
        '
        Me.lblSchoolName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSchoolName.Location = New System.Drawing.Point(272, 152)
        Me.lblSchoolName.Name = "lblSchoolName"
        Me.lblSchoolName.Size = New System.Drawing.Size(72, 23)
        Me.lblSchoolName.TabIndex = 25
        Me.lblSchoolName.Text = "학교:"
        Me.lblSchoolName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMemberList
        '
        Me.pnlMemberList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMemberList.Controls.Add(Me.pnlList)
        Me.pnlMemberList.Controls.Add(Me.Splitter)
        Me.pnlMemberList.Controls.Add(Me.pnlSplitter)
        Me.pnlMemberList.Location = New System.Drawing.Point(0, 58)
        Me.pnlMemberList.Name = "pnlMemberList"
        Me.pnlMemberList.Size = New System.Drawing.Size(254, 580)
        Me.pnlMemberList.TabIndex = 20
        '
        'pnlList
        '
        Me.pnlList.Controls.Add(Me.tabList)
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlList.Location = New System.Drawing.Point(0, 156)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(254, 424)
        Me.pnlList.TabIndex = 4
        '
        'Splitter
        '
        Me.Splitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter.Location = New System.Drawing.Point(0, 148)
        Me.Splitter.MinExtra = 200
        Me.Splitter.MinSize = 0
        Me.Splitter.Name = "Splitter"
        Me.Splitter.Size = New System.Drawing.Size(254, 8)
        Me.Splitter.TabIndex = 1
        Me.Splitter.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'imgSubjectListLarge
        '
        Me.imgSubjectListLarge.ImageStream = CType(resources.GetObject("imgSubjectListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.imgSubjectListLarge.Images.SetKeyName(0, "")
        Me.imgSubjectListLarge.Images.SetKeyName(1, "")
        Me.imgSubjectListLarge.Images.SetKeyName(2, "")
        Me.imgSubjectListLarge.Images.SetKeyName(3, "")
        Me.imgSubjectListLarge.Images.SetKeyName(4, "")
        Me.imgSubjectListLarge.Images.SetKeyName(5, "")
        Me.imgSubjectListLarge.Images.SetKeyName(6, "")
        Me.imgSubjectListLarge.Images.SetKeyName(7, "")
        Me.imgSubjectListLarge.Images.SetKeyName(8, "")
        Me.imgSubjectListLarge.Images.SetKeyName(9, "")
        Me.imgSubjectListLarge.Images.SetKeyName(10, "")
        Me.imgSubjectListLarge.Images.SetKeyName(11, "")
        Me.imgSubjectListLarge.Images.SetKeyName(12, "")
        Me.imgSubjectListLarge.Images.SetKeyName(13, "")
        Me.imgSubjectListLarge.Images.SetKeyName(14, "")
        Me.imgSubjectListLarge.Images.SetKeyName(15, "")
        Me.imgSubjectListLarge.Images.SetKeyName(16, "")
        Me.imgSubjectListLarge.Images.SetKeyName(17, "")
        Me.imgSubjectListLarge.Images.SetKeyName(18, "")
        Me.imgSubjectListLarge.Images.SetKeyName(19, "")
        Me.imgSubjectListLarge.Images.SetKeyName(20, "")
        Me.imgSubjectListLarge.Images.SetKeyName(21, "")
        Me.imgSubjectListLarge.Images.SetKeyName(22, "")
        Me.imgSubjectListLarge.Images.SetKeyName(23, "")
        Me.imgSubjectListLarge.Images.SetKeyName(24, "")
        Me.imgSubjectListLarge.Images.SetKeyName(25, "")
        Me.imgSubjectListLarge.Images.SetKeyName(26, "")
        Me.imgSubjectListLarge.Images.SetKeyName(27, "")
        Me.imgSubjectListLarge.Images.SetKeyName(28, "")
        Me.imgSubjectListLarge.Images.SetKeyName(29, "")
        Me.imgSubjectListLarge.Images.SetKeyName(30, "")
        Me.imgSubjectListLarge.Images.SetKeyName(31, "")
        Me.imgSubjectListLarge.Images.SetKeyName(32, "")
        Me.imgSubjectListLarge.Images.SetKeyName(33, "")
        Me.imgSubjectListLarge.Images.SetKeyName(34, "")
        Me.imgSubjectListLarge.Images.SetKeyName(35, "")
        Me.imgSubjectListLarge.Images.SetKeyName(36, "")
        Me.imgSubjectListLarge.Images.SetKeyName(37, "")
        Me.imgSubjectListLarge.Images.SetKeyName(38, "")
        Me.imgSubjectListLarge.Images.SetKeyName(39, "")
        Me.imgSubjectListLarge.Images.SetKeyName(40, "")
        Me.imgSubjectListLarge.Images.SetKeyName(41, "")
        Me.imgSubjectListLarge.Images.SetKeyName(42, "")
        Me.imgSubjectListLarge.Images.SetKeyName(43, "")
        Me.imgSubjectListLarge.Images.SetKeyName(44, "")
        Me.imgSubjectListLarge.Images.SetKeyName(45, "")
        '
        'frmMemberInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(990, 662)
        Me.Controls.Add(Me.tabMember)
        Me.Controls.Add(Me.pnlMemberList)
        Me.Controls.Add(Me.grpInfo1)
        Me.Controls.Add(Me.picMbrStatus)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.picMemberPhoto)
        Me.Controls.Add(Me.StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(998, 638)
        Me.Name = "frmMemberInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강생 관리"
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.picMbrStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMember.ResumeLayout(False)
        Me.tabInfo.ResumeLayout(False)
        Me.tabInfo.PerformLayout()
        Me.grpPhoneList.ResumeLayout(False)
        Me.grpPhoneList.PerformLayout()
        Me.pnlEtcField.ResumeLayout(False)
        Me.pnlEtcField.PerformLayout()
        Me.tabSubject.ResumeLayout(False)
        Me.tabPayment.ResumeLayout(False)
        Me.tabPayment.PerformLayout()
        Me.tabBook.ResumeLayout(False)
        Me.tabSms.ResumeLayout(False)
        Me.tabAttend.ResumeLayout(False)
        Me.grpInfo7.ResumeLayout(False)
        Me.grpInfo7.PerformLayout()
        Me.pnlAttendMemo.ResumeLayout(False)
        Me.pnlAttendMemo.PerformLayout()
        Me.tabCounsel.ResumeLayout(False)
        Me.tabExampleSchool.ResumeLayout(False)
        Me.tabFamily.ResumeLayout(False)
        Me.tabLicense.ResumeLayout(False)
        Me.tabCar.ResumeLayout(False)
        Me.tabExpire.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMemberPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabList.ResumeLayout(False)
        Me.tabMemberList.ResumeLayout(False)
        Me.tabSearch.ResumeLayout(False)
        Me.grpKeyword.ResumeLayout(False)
        Me.grpKeyword.PerformLayout()
        Me.tabAttendList.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pnlSplitter.ResumeLayout(False)
        Me.grpInfo1.ResumeLayout(False)
        Me.grpInfo1.PerformLayout()
        Me.pnlMemberList.ResumeLayout(False)
        Me.pnlList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
