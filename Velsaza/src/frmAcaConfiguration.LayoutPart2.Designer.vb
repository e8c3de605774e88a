Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcaConfiguration))
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("시간표 구성 #1", 0)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("시간표 구성 #2", 0)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("시간표 구성 #3", 0)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("시간표 구성 #4", 0)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("시간표 구성 #5", 0)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("시간표 구성 #6", 0)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("시간표 구성 #7", 0)
        '
        'txtHomepage
        '
        Me.txtHomepage.TabIndex = 19
        Me.txtHomepage.Text = ""
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Location = New System.Drawing.Point(16, 216)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 23)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "홈페이지:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel2
        '
        Me.txtTel2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel2.Location = New System.Drawing.Point(224, 89)
        Me.txtTel2.MaxLength = 4
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(56, 21)
        Me.txtTel2.TabIndex = 6
        Me.txtTel2.Text = ""
        '
        'txtFax3
        '
        Me.txtFax3.BackColor = System.Drawing.SystemColors.Window
        Me.txtFax3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFax3.Location = New System.Drawing.Point(288, 120)
        Me.txtFax3.MaxLength = 4
        Me.txtFax3.Name = "txtFax3"
        Me.txtFax3.Size = New System.Drawing.Size(56, 21)
        Me.txtFax3.TabIndex = 11
        Me.txtFax3.Text = ""
        '
        'txtFax2
        '
        Me.txtFax2.BackColor = System.Drawing.SystemColors.Window
        Me.txtFax2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFax2.Location = New System.Drawing.Point(224, 120)
        Me.txtFax2.MaxLength = 4
        Me.txtFax2.Name = "txtFax2"
        Me.txtFax2.Size = New System.Drawing.Size(56, 21)
        Me.txtFax2.TabIndex = 10
        Me.txtFax2.Text = ""
        '
        'cboFax1
        '
        Me.cboFax1.BackColor = System.Drawing.SystemColors.Window
        Me.cboFax1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFax1.Items.AddRange(New Object() {"02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070"})
        Me.cboFax1.Location = New System.Drawing.Point(144, 120)
        Me.cboFax1.Name = "cboFax1"
        Me.cboFax1.Size = New System.Drawing.Size(72, 20)
        Me.cboFax1.TabIndex = 9
        '
        'lblTelOffice
        '
        Me.lblTelOffice.Location = New System.Drawing.Point(16, 120)
        Me.lblTelOffice.Name = "lblTelOffice"
        Me.lblTelOffice.Size = New System.Drawing.Size(120, 23)
        Me.lblTelOffice.TabIndex = 8
        Me.lblTelOffice.Text = "팩스번호:"
        Me.lblTelOffice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTel3
        '
        Me.txtTel3.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel3.Location = New System.Drawing.Point(288, 89)
        Me.txtTel3.MaxLength = 4
        Me.txtTel3.Name = "txtTel3"
        Me.txtTel3.Size = New System.Drawing.Size(56, 21)
        Me.txtTel3.TabIndex = 7
        Me.txtTel3.Text = ""
        '
        'lblTelHome
        '
        Me.lblTelHome.Location = New System.Drawing.Point(16, 88)
        Me.lblTelHome.Name = "lblTelHome"
        Me.lblTelHome.Size = New System.Drawing.Size(120, 23)
        Me.lblTelHome.TabIndex = 4
        Me.lblTelHome.Text = "전화번호:"
        Me.lblTelHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTel1
        '
        Me.cboTel1.BackColor = System.Drawing.SystemColors.Window
        Me.cboTel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTel1.Items.AddRange(New Object() {"02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070", "0502", "0505"})
        Me.cboTel1.Location = New System.Drawing.Point(144, 89)
        Me.cboTel1.Name = "cboTel1"
        Me.cboTel1.Size = New System.Drawing.Size(72, 20)
        Me.cboTel1.TabIndex = 5
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress2.Location = New System.Drawing.Point(144, 184)
        Me.txtAddress2.MaxLength = 40
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(528, 21)
        Me.txtAddress2.TabIndex = 17
        Me.txtAddress2.Text = ""
        '
        'lblAddress2
        '
        Me.lblAddress2.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddress2.Location = New System.Drawing.Point(16, 184)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(120, 23)
        Me.lblAddress2.TabIndex = 16
        Me.lblAddress2.Text = "나머지 주소:"
        Me.lblAddress2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress1.Location = New System.Drawing.Point(352, 152)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Size = New System.Drawing.Size(320, 21)
        Me.txtAddress1.TabIndex = 15
        Me.txtAddress1.TabStop = False
        Me.txtAddress1.Text = ""
        '
        'btnSearchZip
        '
        Me.btnSearchZip.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchZip.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSearchZip.Location = New System.Drawing.Point(256, 152)
        Me.btnSearchZip.Name = "btnSearchZip"
        Me.btnSearchZip.Size = New System.Drawing.Size(88, 24)
        Me.btnSearchZip.TabIndex = 14
        Me.btnSearchZip.Text = "검색"
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.Location = New System.Drawing.Point(144, 152)
        Me.txtZip.MaxLength = 5
        Me.txtZip.Name = "txtZip"
        Me.txtZip.ReadOnly = True
        Me.txtZip.Size = New System.Drawing.Size(104, 21)
        Me.txtZip.TabIndex = 13
        Me.txtZip.TabStop = False
        Me.txtZip.Text = ""
        Me.txtZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZip
        '
        Me.lblZip.BackColor = System.Drawing.SystemColors.Control
        Me.lblZip.Location = New System.Drawing.Point(16, 152)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(120, 23)
        Me.lblZip.TabIndex = 12
        Me.lblZip.Text = "우편번호:"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtacademy_name
        '
        Me.txtacademy_name.BackColor = System.Drawing.SystemColors.Window
        Me.txtacademy_name.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtacademy_name.ForeColor = System.Drawing.Color.Blue
        Me.txtacademy_name.Location = New System.Drawing.Point(144, 25)
        Me.txtacademy_name.Name = "txtacademy_name"
        Me.txtacademy_name.Size = New System.Drawing.Size(328, 21)
        Me.txtacademy_name.TabIndex = 1
        Me.txtacademy_name.Text = ""
        '
        'lblacademy_name
        '
        Me.lblacademy_name.BackColor = System.Drawing.SystemColors.Control
        Me.lblacademy_name.Location = New System.Drawing.Point(16, 24)
        Me.lblacademy_name.Name = "lblacademy_name"
        Me.lblacademy_name.Size = New System.Drawing.Size(120, 23)
        Me.lblacademy_name.TabIndex = 0
        Me.lblacademy_name.Text = "학원명:"
        Me.lblacademy_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAutoBanking
        '
        Me.btnAutoBanking.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAutoBanking.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAutoBanking.Location = New System.Drawing.Point(216, 552)
        Me.btnAutoBanking.Name = "btnAutoBanking"
        Me.btnAutoBanking.Size = New System.Drawing.Size(96, 24)
        Me.btnAutoBanking.TabIndex = 21
        Me.btnAutoBanking.Text = "자동이체 신청"
        '
        'btnServiceOver
        '
        Me.btnServiceOver.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnServiceOver.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnServiceOver.Location = New System.Drawing.Point(112, 552)
        Me.btnServiceOver.Name = "btnServiceOver"
        Me.btnServiceOver.Size = New System.Drawing.Size(96, 24)
        Me.btnServiceOver.TabIndex = 17
        Me.btnServiceOver.Text = "이용 종료 신청"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(672, 552)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 18
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(768, 552)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "창 닫기"
        '
        'btnChangePwd
        '
        Me.btnChangePwd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChangePwd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangePwd.Location = New System.Drawing.Point(8, 552)
        Me.btnChangePwd.Name = "btnChangePwd"
        Me.btnChangePwd.Size = New System.Drawing.Size(96, 24)
        Me.btnChangePwd.TabIndex = 19
        Me.btnChangePwd.Text = "비밀번호 변경"
        '
        'pnlConfig2
        '
        Me.pnlConfig2.Controls.Add(Me.Label5)
        Me.pnlConfig2.Controls.Add(Me.Label4)
        Me.pnlConfig2.Controls.Add(Me.Label3)
        Me.pnlConfig2.Controls.Add(Me.Label2)
        Me.pnlConfig2.Controls.Add(Me.btnLoginUserAdd)
        Me.pnlConfig2.Controls.Add(Me.Label9)
        Me.pnlConfig2.Controls.Add(Me.lvTeacher)
        Me.pnlConfig2.Controls.Add(Me.btnModify)
        Me.pnlConfig2.Controls.Add(Me.btnRemove)
        Me.pnlConfig2.Controls.Add(Me.btnAdd)
        Me.pnlConfig2.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig2.Name = "pnlConfig2"
        Me.pnlConfig2.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig2.TabIndex = 22
        Me.pnlConfig2.Visible = False
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(16, 464)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(656, 32)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "별도의 계정 없이 단지 학원 관리용으로만 선생님 정보가 필요할 경우에는 단순히 선생님 이름, 전공 정보만 입력하여 관리할 수 있습니다."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(16, 392)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(656, 32)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "로그인 선생님이란 학원의 최종 관리자외에 별도로 아이디를 부여하여 로그인이 가능하며, 다양한 관리를 할 수 있도록 계정을 생성합니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 440)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "선생님:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 368)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "로그인 선생님:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLoginUserAdd
        '
        Me.btnLoginUserAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoginUserAdd.Location = New System.Drawing.Point(232, 336)
        Me.btnLoginUserAdd.Name = "btnLoginUserAdd"
        Me.btnLoginUserAdd.Size = New System.Drawing.Size(128, 24)
        Me.btnLoginUserAdd.TabIndex = 35
        Me.btnLoginUserAdd.Text = "로그인 선생님 등록"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "선생님 설정:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvTeacher
        '
        Me.lvTeacher.AllowColumnReorder = True
        Me.lvTeacher.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lvTeacher.FullRowSelect = True
        Me.lvTeacher.GridLines = True
        Me.lvTeacher.HideSelection = False
        Me.lvTeacher.Location = New System.Drawing.Point(0, 24)
        Me.lvTeacher.MultiSelect = False
        Me.lvTeacher.Name = "lvTeacher"
        Me.lvTeacher.Size = New System.Drawing.Size(688, 304)
        Me.lvTeacher.SmallImageList = Me.imgTeacherIcon
        Me.lvTeacher.TabIndex = 33
        Me.lvTeacher.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "선생님"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "전공"
        Me.ColumnHeader6.Width = 150
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "연락처"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 150
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "구분"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 150
        '
        'imgTeacherIcon
        '
        Me.imgTeacherIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgTeacherIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgTeacherIcon.ImageStream = CType(resources.GetObject("imgTeacherIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTeacherIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnModify
        '
        Me.btnModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnModify.Location = New System.Drawing.Point(504, 336)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(88, 24)
        Me.btnModify.TabIndex = 31
        Me.btnModify.Text = "수정"
        '
        'btnRemove
        '
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemove.Location = New System.Drawing.Point(600, 336)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnRemove.TabIndex = 32
        Me.btnRemove.Text = "삭제"
        '
        'btnAdd
        '
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdd.Location = New System.Drawing.Point(368, 336)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(128, 24)
        Me.btnAdd.TabIndex = 30
        Me.btnAdd.Text = "선생님 등록"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(8, 544)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(848, 2)
        Me.Label1.TabIndex = 23
        '
        'pnlConfig3
        '
        Me.pnlConfig3.Controls.Add(Me.Label46)
        Me.pnlConfig3.Controls.Add(Me.Label47)
        Me.pnlConfig3.Controls.Add(Me.Label10)
        Me.pnlConfig3.Controls.Add(Me.btnClassRemove)
        Me.pnlConfig3.Controls.Add(Me.btnClassModify)
        Me.pnlConfig3.Controls.Add(Me.btnClassAdd)
        Me.pnlConfig3.Controls.Add(Me.lvClass)
        Me.pnlConfig3.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig3.Name = "pnlConfig3"
        Me.pnlConfig3.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig3.TabIndex = 24
        Me.pnlConfig3.Visible = False
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label46.Location = New System.Drawing.Point(16, 392)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(656, 32)
        Me.Label46.TabIndex = 40
        Me.Label46.Text = "강의실 정보를 입력하여 학생을 강의실 별로 관리할 수 있습니다. 별도의 강의실별 관리가 필요없을 경우에는 설정하지 않으셔도 됩니다."
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(0, 368)
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 39
        Me.Label47.Text = "강의실:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "강의실 설정:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClassRemove
        '
        Me.btnClassRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClassRemove.Location = New System.Drawing.Point(600, 336)
        Me.btnClassRemove.Name = "btnClassRemove"
        Me.btnClassRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnClassRemove.TabIndex = 33
        Me.btnClassRemove.Text = "삭제"
        '
        'btnClassModify
        '
        Me.btnClassModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClassModify.Location = New System.Drawing.Point(504, 336)
        Me.btnClassModify.Name = "btnClassModify"
        Me.btnClassModify.Size = New System.Drawing.Size(88, 24)
        Me.btnClassModify.TabIndex = 32
        Me.btnClassModify.Text = "수정"
        '
        'btnClassAdd
        '
        Me.btnClassAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClassAdd.Location = New System.Drawing.Point(408, 336)
        Me.btnClassAdd.Name = "btnClassAdd"
        Me.btnClassAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnClassAdd.TabIndex = 31
        Me.btnClassAdd.Text = "등록"
        '
        'lvClass
        '
        Me.lvClass.AllowColumnReorder = True
        Me.lvClass.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader9})
        Me.lvClass.FullRowSelect = True
        Me.lvClass.GridLines = True
        Me.lvClass.HideSelection = False
        Me.lvClass.Location = New System.Drawing.Point(0, 24)
        Me.lvClass.MultiSelect = False
        Me.lvClass.Name = "lvClass"
        Me.lvClass.Size = New System.Drawing.Size(688, 304)
        Me.lvClass.SmallImageList = Me.imgClassIcon
        Me.lvClass.TabIndex = 34
        Me.lvClass.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "강의실"
        Me.ColumnHeader13.Width = 200
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "강의실 설명"
        Me.ColumnHeader9.Width = 400
        '
        'imgClassIcon
        '
        Me.imgClassIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgClassIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgClassIcon.ImageStream = CType(resources.GetObject("imgClassIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgClassIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'pnlConfig4
        '
        Me.pnlConfig4.Controls.Add(Me.Label50)
        Me.pnlConfig4.Controls.Add(Me.Label48)
        Me.pnlConfig4.Controls.Add(Me.Label26)
        Me.pnlConfig4.Controls.Add(Me.lvExampleSchool)
        Me.pnlConfig4.Controls.Add(Me.btnExampleSchoolModify)
        Me.pnlConfig4.Controls.Add(Me.btnExampleSchoolRemove)
        Me.pnlConfig4.Controls.Add(Me.btnExampleSchoolAdd)
        Me.pnlConfig4.Controls.Add(Me.Label13)
        Me.pnlConfig4.Controls.Add(Me.lvExample)
        Me.pnlConfig4.Controls.Add(Me.btnExampleModify)
        Me.pnlConfig4.Controls.Add(Me.btnExampleRemove)
        Me.pnlConfig4.Controls.Add(Me.btnExampleAdd)
        Me.pnlConfig4.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig4.Name = "pnlConfig4"
        Me.pnlConfig4.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig4.TabIndex = 25
        Me.pnlConfig4.Visible = False
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label50.Location = New System.Drawing.Point(112, 288)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(560, 24)
        Me.Label50.TabIndex = 46
        Me.Label50.Text = "학교에서 치뤄진 시험의 성적 정보를 입력하기 위해서 미리 설정해 두셔야 합니다."
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label48.Location = New System.Drawing.Point(112, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(560, 24)
        Me.Label48.TabIndex = 44
        Me.Label48.Text = "학원 자체적으로 치뤄진 시험의 성적 관리를 위해서 미리 설정해 두셔야 합니다."
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(0, 288)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "내신 시험 설정:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvExampleSchool
        '
        Me.lvExampleSchool.AllowColumnReorder = True
        Me.lvExampleSchool.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36})
        Me.lvExampleSchool.FullRowSelect = True
        Me.lvExampleSchool.GridLines = True
        Me.lvExampleSchool.HideSelection = False
        Me.lvExampleSchool.Location = New System.Drawing.Point(0, 320)
        Me.lvExampleSchool.MultiSelect = False
        Me.lvExampleSchool.Name = "lvExampleSchool"
        Me.lvExampleSchool.Size = New System.Drawing.Size(688, 176)
        Me.lvExampleSchool.SmallImageList = Me.imgExampleIcon
        Me.lvExampleSchool.TabIndex = 41
        Me.lvExampleSchool.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "계열"
        Me.ColumnHeader34.Width = 200
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "과목 수"
        Me.ColumnHeader35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader35.Width = 80
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "idx"
        Me.ColumnHeader36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader36.Width = 0
        '
        'imgExampleIcon
        '
        Me.imgExampleIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgExampleIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgExampleIcon.ImageStream = CType(resources.GetObject("imgExampleIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgExampleIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnExampleSchoolModify
        '
        Me.btnExampleSchoolModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExampleSchoolModify.Location = New System.Drawing.Point(504, 504)
        Me.btnExampleSchoolModify.Name = "btnExampleSchoolModify"
        Me.btnExampleSchoolModify.Size = New System.Drawing.Size(88, 24)
        Me.btnExampleSchoolModify.TabIndex = 39
        Me.btnExampleSchoolModify.Text = "수정"
        '
        'btnExampleSchoolRemove
        '
        Me.btnExampleSchoolRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExampleSchoolRemove.Location = New System.Drawing.Point(600, 504)
        Me.btnExampleSchoolRemove.Name = "btnExampleSchoolRemove"
        Me.btnExampleSchoolRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnExampleSchoolRemove.TabIndex = 40
        Me.btnExampleSchoolRemove.Text = "삭제"
        '
        'btnExampleSchoolAdd
        '
        Me.btnExampleSchoolAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExampleSchoolAdd.Location = New System.Drawing.Point(408, 504)
        Me.btnExampleSchoolAdd.Name = "btnExampleSchoolAdd"
        Me.btnExampleSchoolAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnExampleSchoolAdd.TabIndex = 38
        Me.btnExampleSchoolAdd.Text = "등록"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "시험 설정:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvExample
        '
        Me.lvExample.AllowColumnReorder = True
        Me.lvExample.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader12, Me.ColumnHeader15})
        Me.lvExample.FullRowSelect = True
        Me.lvExample.GridLines = True
        Me.lvExample.HideSelection = False
        Me.lvExample.Location = New System.Drawing.Point(0, 24)
        Me.lvExample.MultiSelect = False
        Me.lvExample.Name = "lvExample"
        Me.lvExample.Size = New System.Drawing.Size(688, 192)
        Me.lvExample.SmallImageList = Me.imgExampleIcon
        Me.lvExample.TabIndex = 34
        Me.lvExample.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "시험명"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "학년구분"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "과목 수"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "idx"
        Me.ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader15.Width = 0
        '
        'btnExampleModify
        '
        Me.btnExampleModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExampleModify.Location = New System.Drawing.Point(504, 224)
        Me.btnExampleModify.Name = "btnExampleModify"
        Me.btnExampleModify.Size = New System.Drawing.Size(88, 24)
        Me.btnExampleModify.TabIndex = 32
        Me.btnExampleModify.Text = "수정"
        '
        'btnExampleRemove
        '
        Me.btnExampleRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExampleRemove.Location = New System.Drawing.Point(600, 224)
        Me.btnExampleRemove.Name = "btnExampleRemove"
        Me.btnExampleRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnExampleRemove.TabIndex = 33
        Me.btnExampleRemove.Text = "삭제"
        '
        'btnExampleAdd
        '
        Me.btnExampleAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExampleAdd.Location = New System.Drawing.Point(408, 224)
        Me.btnExampleAdd.Name = "btnExampleAdd"
        Me.btnExampleAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnExampleAdd.TabIndex = 31
        Me.btnExampleAdd.Text = "등록"
        '
        'pnlConfig5
        '
        Me.pnlConfig5.Controls.Add(Me.Label49)
        Me.pnlConfig5.Controls.Add(Me.Label51)
        Me.pnlConfig5.Controls.Add(Me.Label6)
        Me.pnlConfig5.Controls.Add(Me.lvCar)
        Me.pnlConfig5.Controls.Add(Me.btnCarModify)
        Me.pnlConfig5.Controls.Add(Me.btnCarAdd)
        Me.pnlConfig5.Controls.Add(Me.btnCarRemove)
        Me.pnlConfig5.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig5.Name = "pnlConfig5"
        Me.pnlConfig5.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig5.TabIndex = 26
        Me.pnlConfig5.Visible = False
        '
        'Label49
        '
        Me.Label49.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label49.Location = New System.Drawing.Point(16, 392)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(656, 32)
        Me.Label49.TabIndex = 46
        Me.Label49.Text = "차량 정보를 미리 입력해서, 학원 버스를 이용하는 학생에게 차량별 관리가 용이하게 합니다. 학원 차량을 이용하지 않는 학원에서는 설정하지 않으셔도 됩니다."
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(0, 368)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 45
        Me.Label51.Text = "차량:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "차량 설정:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCar
        '
        Me.lvCar.AllowColumnReorder = True
        Me.lvCar.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.lvCar.FullRowSelect = True
        Me.lvCar.GridLines = True
        Me.lvCar.HideSelection = False
        Me.lvCar.Location = New System.Drawing.Point(0, 24)
        Me.lvCar.MultiSelect = False
        Me.lvCar.Name = "lvCar"
        Me.lvCar.Size = New System.Drawing.Size(688, 304)
        Me.lvCar.SmallImageList = Me.imgCarIcon
        Me.lvCar.TabIndex = 36
        Me.lvCar.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "차량구분"
        Me.ColumnHeader16.Width = 120
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "차번호"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader17.Width = 100
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "주요 경유지1"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 120
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "주요 경유지2"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 120
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "주요 경유지3"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 120
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "운행기사"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 80
        '
        'imgCarIcon
        '
        Me.imgCarIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgCarIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgCarIcon.ImageStream = CType(resources.GetObject("imgCarIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCarIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnCarModify
        '
        Me.btnCarModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCarModify.Location = New System.Drawing.Point(504, 336)
        Me.btnCarModify.Name = "btnCarModify"
        Me.btnCarModify.Size = New System.Drawing.Size(88, 24)
        Me.btnCarModify.TabIndex = 34
        Me.btnCarModify.Text = "수정"
        '
        'btnCarAdd
        '
        Me.btnCarAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCarAdd.Location = New System.Drawing.Point(408, 336)
        Me.btnCarAdd.Name = "btnCarAdd"
        Me.btnCarAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnCarAdd.TabIndex = 33
        Me.btnCarAdd.Text = "등록"
        '
        'btnCarRemove
        '
        Me.btnCarRemove.BackColor = System.Drawing.Color.White
        Me.btnCarRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCarRemove.Location = New System.Drawing.Point(600, 336)
        Me.btnCarRemove.Name = "btnCarRemove"
        Me.btnCarRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnCarRemove.TabIndex = 35
        Me.btnCarRemove.Text = "삭제"
        '
        'pnlConfig6
        '
        Me.pnlConfig6.Controls.Add(Me.Label54)
        Me.pnlConfig6.Controls.Add(Me.Label52)
        Me.pnlConfig6.Controls.Add(Me.Label53)
        Me.pnlConfig6.Controls.Add(Me.btnTimeSelect)
        Me.pnlConfig6.Controls.Add(Me.lvTimediv)
        Me.pnlConfig6.Controls.Add(Me.Label16)
        Me.pnlConfig6.Controls.Add(Me.lvTime)
        Me.pnlConfig6.Controls.Add(Me.btnTimeModify)
        Me.pnlConfig6.Controls.Add(Me.btnTimeRemove)
        Me.pnlConfig6.Controls.Add(Me.btnTimeAdd)
        Me.pnlConfig6.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig6.Name = "pnlConfig6"
        Me.pnlConfig6.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig6.TabIndex = 27
        Me.pnlConfig6.Visible = False
        '
        'Label54
        '
        Me.Label54.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label54.Location = New System.Drawing.Point(16, 432)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(656, 16)
        Me.Label54.TabIndex = 49
        Me.Label54.Text = "시간표 작성을 수업 설정 단계에서 이루어 집니다."
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label52.Location = New System.Drawing.Point(16, 392)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(656, 32)
        Me.Label52.TabIndex = 48
        Me.Label52.Text = "수업 설정시 시간표를 작성하기 위해서 기본이 되는 자료로 학원 수업 시간에 맞게 시간 구성을 미리 설정합니다. 시간표를 이용하지 않는 학원에서는 별도로 구성할 필요가 없습니다."
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(0, 368)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 47
        Me.Label53.Text = "수업시간:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTimeSelect
        '
        Me.btnTimeSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTimeSelect.Location = New System.Drawing.Point(0, 336)
        Me.btnTimeSelect.Name = "btnTimeSelect"
        Me.btnTimeSelect.Size = New System.Drawing.Size(128, 24)
        Me.btnTimeSelect.TabIndex = 44
        Me.btnTimeSelect.Text = "선택 시간표 적용"
        Me.btnTimeSelect.Visible = False
        '
        'lvTimediv
        '
        Me.lvTimediv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader30})
        Me.lvTimediv.FullRowSelect = True
        Me.lvTimediv.HideSelection = False
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        Me.lvTimediv.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9})
        Me.lvTimediv.Location = New System.Drawing.Point(0, 24)
        Me.lvTimediv.MultiSelect = False
        Me.lvTimediv.Name = "lvTimediv"
        Me.lvTimediv.Size = New System.Drawing.Size(176, 304)
        Me.lvTimediv.SmallImageList = Me.imgTimetableIcon
        Me.lvTimediv.TabIndex = 43
        Me.lvTimediv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "타임구분"
        Me.ColumnHeader30.Width = 160
        '
        'imgTimetableIcon
        '
        Me.imgTimetableIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgTimetableIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgTimetableIcon.ImageStream = CType(resources.GetObject("imgTimetableIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTimetableIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "수업시간 설정:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvTime
        '
        Me.lvTime.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.lvTime.FullRowSelect = True
        Me.lvTime.GridLines = True
        Me.lvTime.HideSelection = False
        Me.lvTime.Location = New System.Drawing.Point(184, 24)
        Me.lvTime.MultiSelect = False
        Me.lvTime.Name = "lvTime"
        Me.lvTime.Size = New System.Drawing.Size(504, 304)
        Me.lvTime.SmallImageList = Me.imgTimetableIcon
        Me.lvTime.TabIndex = 41
        Me.lvTime.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "교시"
        Me.ColumnHeader22.Width = 100
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "시작 시간"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 120
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "마치는 시간"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader24.Width = 120
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "idx"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 0
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "stime"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader26.Width = 0
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "etime"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader27.Width = 0
        '
        'btnTimeModify
        '
        Me.btnTimeModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTimeModify.Location = New System.Drawing.Point(504, 336)
        Me.btnTimeModify.Name = "btnTimeModify"
        Me.btnTimeModify.Size = New System.Drawing.Size(88, 24)
        Me.btnTimeModify.TabIndex = 39
        Me.btnTimeModify.Text = "수정"
        '
        'btnTimeRemove
        '
        Me.btnTimeRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTimeRemove.Location = New System.Drawing.Point(600, 336)
        Me.btnTimeRemove.Name = "btnTimeRemove"
        Me.btnTimeRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnTimeRemove.TabIndex = 40
        Me.btnTimeRemove.Text = "삭제"
        '
        'btnTimeAdd
        '
        Me.btnTimeAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTimeAdd.Location = New System.Drawing.Point(408, 336)
        Me.btnTimeAdd.Name = "btnTimeAdd"
        Me.btnTimeAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnTimeAdd.TabIndex = 38
        Me.btnTimeAdd.Text = "등록"
        '
        'pnlConfig7
        '
        Me.pnlConfig7.Controls.Add(Me.Label55)
        Me.pnlConfig7.Controls.Add(Me.Label56)
        Me.pnlConfig7.Controls.Add(Me.lvLevel)
        Me.pnlConfig7.Controls.Add(Me.Label11)
        Me.pnlConfig7.Controls.Add(Me.btnLevelRemove)
        Me.pnlConfig7.Controls.Add(Me.btnLevelModify)
        Me.pnlConfig7.Controls.Add(Me.btnLevelAdd)
        Me.pnlConfig7.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig7.Name = "pnlConfig7"
        Me.pnlConfig7.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig7.TabIndex = 28
        Me.pnlConfig7.Visible = False
        '
        'Label55
        '
        Me.Label55.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label55.Location = New System.Drawing.Point(16, 392)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(656, 32)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "학생의 등급은 학원에서 여러가지로 활용할 수가 있습니다. 예를 들어 학원생을 단순 구분용으로만 이용을 할 수도 있지만, 단계를 설정하여 단계별 등급관리도 가능합니다."
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(0, 368)
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 49
        Me.Label56.Text = "학생등급:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvLevel
        '
        Me.lvLevel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader10, Me.ColumnHeader29, Me.ColumnHeader31, Me.ColumnHeader4})
        Me.lvLevel.FullRowSelect = True
        Me.lvLevel.GridLines = True
        Me.lvLevel.HideSelection = False
        Me.lvLevel.Location = New System.Drawing.Point(0, 24)
        Me.lvLevel.MultiSelect = False
        Me.lvLevel.Name = "lvLevel"
        Me.lvLevel.Size = New System.Drawing.Size(688, 304)
        Me.lvLevel.SmallImageList = Me.imgLevelIcon
        Me.lvLevel.TabIndex = 39
        Me.lvLevel.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "단계"
        Me.ColumnHeader28.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "학생 등급"
        Me.ColumnHeader10.Width = 150
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "수납 포인트"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader29.Width = 90
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "자격증 포인트"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader31.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "등급 설명"
        Me.ColumnHeader4.Width = 250
        '
        'imgLevelIcon
        '
        Me.imgLevelIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgLevelIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgLevelIcon.ImageStream = CType(resources.GetObject("imgLevelIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLevelIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "학생등급 설정:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLevelRemove
        '
        Me.btnLevelRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLevelRemove.Location = New System.Drawing.Point(600, 336)
        Me.btnLevelRemove.Name = "btnLevelRemove"
        Me.btnLevelRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnLevelRemove.TabIndex = 38
        Me.btnLevelRemove.Text = "삭제"
        '
        'btnLevelModify
        '
        Me.btnLevelModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLevelModify.Location = New System.Drawing.Point(504, 336)
        Me.btnLevelModify.Name = "btnLevelModify"
        Me.btnLevelModify.Size = New System.Drawing.Size(88, 24)
        Me.btnLevelModify.TabIndex = 37
        Me.btnLevelModify.Text = "수정"
        '
        'btnLevelAdd
        '
        Me.btnLevelAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLevelAdd.Location = New System.Drawing.Point(408, 336)
        Me.btnLevelAdd.Name = "btnLevelAdd"
        Me.btnLevelAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnLevelAdd.TabIndex = 36
        Me.btnLevelAdd.Text = "등록"
        '
        'pnlConfig8
        '
        Me.pnlConfig8.Controls.Add(Me.btnInOutOrderDown)
        Me.pnlConfig8.Controls.Add(Me.btnInOutOrderUp)
        Me.pnlConfig8.Controls.Add(Me.btnCardOrderDown)
        Me.pnlConfig8.Controls.Add(Me.btnCardOrderUp)
        Me.pnlConfig8.Controls.Add(Me.Label85)
        Me.pnlConfig8.Controls.Add(Me.Label57)
        Me.pnlConfig8.Controls.Add(Me.Label58)
        Me.pnlConfig8.Controls.Add(Me.lvCard)
        Me.pnlConfig8.Controls.Add(Me.Label41)
        Me.pnlConfig8.Controls.Add(Me.btnCardRemove)
        Me.pnlConfig8.Controls.Add(Me.btnCardModify)
        Me.pnlConfig8.Controls.Add(Me.btnCardAdd)
        Me.pnlConfig8.Controls.Add(Me.btnInOutDivRemove)
        Me.pnlConfig8.Controls.Add(Me.lvInOutDiv)
        Me.pnlConfig8.Controls.Add(Me.btnInOutDivModify)
        Me.pnlConfig8.Controls.Add(Me.btnInOutDivAdd)
        Me.pnlConfig8.Controls.Add(Me.Label73)
        Me.pnlConfig8.Controls.Add(Me.Label78)
        Me.pnlConfig8.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig8.Name = "pnlConfig8"
        Me.pnlConfig8.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig8.TabIndex = 29
        Me.pnlConfig8.Visible = False
        '
        'btnInOutOrderDown
        '
        Me.btnInOutOrderDown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInOutOrderDown.Location = New System.Drawing.Point(592, 368)
        Me.btnInOutOrderDown.Name = "btnInOutOrderDown"
        Me.btnInOutOrderDown.Size = New System.Drawing.Size(88, 24)
        Me.btnInOutOrderDown.TabIndex = 57
        Me.btnInOutOrderDown.Text = "▼ 아래로"
        '
        'btnInOutOrderUp
        '
        Me.btnInOutOrderUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInOutOrderUp.Location = New System.Drawing.Point(496, 368)
        Me.btnInOutOrderUp.Name = "btnInOutOrderUp"
        Me.btnInOutOrderUp.Size = New System.Drawing.Size(88, 24)
        Me.btnInOutOrderUp.TabIndex = 56
        Me.btnInOutOrderUp.Text = "▲ 위로"
        '
        'btnCardOrderDown
        '
        Me.btnCardOrderDown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCardOrderDown.Location = New System.Drawing.Point(288, 368)
        Me.btnCardOrderDown.Name = "btnCardOrderDown"
        Me.btnCardOrderDown.Size = New System.Drawing.Size(88, 24)
        Me.btnCardOrderDown.TabIndex = 55
        Me.btnCardOrderDown.Text = "▼ 아래로"
        '
        'btnCardOrderUp
        '
        Me.btnCardOrderUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCardOrderUp.Location = New System.Drawing.Point(192, 368)
        Me.btnCardOrderUp.Name = "btnCardOrderUp"
        Me.btnCardOrderUp.Size = New System.Drawing.Size(88, 24)
        Me.btnCardOrderUp.TabIndex = 54
        Me.btnCardOrderUp.Text = "▲ 위로"
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(384, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.TabIndex = 53
        Me.Label85.Text = "적요:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label57.Location = New System.Drawing.Point(16, 472)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(360, 48)
        Me.Label57.TabIndex = 52
        Me.Label57.Text = "신용카드는 수강료 납부시 카드 결재의 경우 카드사별로 수수료를 미리 설정하여 납부 현황에서 간단히 수수료를 계산할 수 있습니다."
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(0, 448)
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 51
        Me.Label58.Text = "신용카드:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvCard
        '
        Me.lvCard.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader33, Me.ColumnHeader37, Me.ColumnHeader11, Me.ColumnHeader14})
        Me.lvCard.FullRowSelect = True
        Me.lvCard.GridLines = True
        Me.lvCard.HideSelection = False
        Me.lvCard.Location = New System.Drawing.Point(0, 24)
        Me.lvCard.MultiSelect = False
        Me.lvCard.Name = "lvCard"
        Me.lvCard.Size = New System.Drawing.Size(376, 304)
        Me.lvCard.SmallImageList = Me.imgCreditIcon
        Me.lvCard.TabIndex = 46
        Me.lvCard.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "카드명"
        Me.ColumnHeader33.Width = 120
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "수수료"
        Me.ColumnHeader37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader37.Width = 70
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "사용빈도"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "비율"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

End Class
