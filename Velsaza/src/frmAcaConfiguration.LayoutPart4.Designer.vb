Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcaConfiguration))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(224, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 184)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'lblHomskoolHP
        '
        Me.lblHomskoolHP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHomskoolHP.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblHomskoolHP.ForeColor = System.Drawing.Color.Black
        Me.lblHomskoolHP.Location = New System.Drawing.Point(224, 232)
        Me.lblHomskoolHP.Name = "lblHomskoolHP"
        Me.lblHomskoolHP.Size = New System.Drawing.Size(200, 23)
        Me.lblHomskoolHP.TabIndex = 3
        Me.lblHomskoolHP.Text = "홈스쿨 사이트로 이동"
        Me.lblHomskoolHP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlConfig14
        '
        Me.pnlConfig14.Controls.Add(Me.GroupBox9)
        Me.pnlConfig14.Controls.Add(Me.GroupBox6)
        Me.pnlConfig14.Controls.Add(Me.GroupBox8)
        Me.pnlConfig14.Controls.Add(Me.grpStartInfo)
        Me.pnlConfig14.Controls.Add(Me.grpEtcInfo)
        Me.pnlConfig14.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig14.Name = "pnlConfig14"
        Me.pnlConfig14.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig14.TabIndex = 34
        Me.pnlConfig14.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.txtEtcTitle3)
        Me.GroupBox9.Controls.Add(Me.txtEtcTitle2)
        Me.GroupBox9.Controls.Add(Me.txtEtcTitle1)
        Me.GroupBox9.Controls.Add(Me.chkEtc2)
        Me.GroupBox9.Controls.Add(Me.chkEtc3)
        Me.GroupBox9.Controls.Add(Me.chkEtc1)
        Me.GroupBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox9.Location = New System.Drawing.Point(0, 272)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(688, 96)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "수강생 추가 입력 필드"
        '
        'txtEtcTitle3
        '
        Me.txtEtcTitle3.Enabled = False
        Me.txtEtcTitle3.Location = New System.Drawing.Point(168, 56)
        Me.txtEtcTitle3.MaxLength = 10
        Me.txtEtcTitle3.Name = "txtEtcTitle3"
        Me.txtEtcTitle3.Size = New System.Drawing.Size(136, 21)
        Me.txtEtcTitle3.TabIndex = 5
        Me.txtEtcTitle3.Text = ""
        '
        'txtEtcTitle2
        '
        Me.txtEtcTitle2.Enabled = False
        Me.txtEtcTitle2.Location = New System.Drawing.Point(480, 24)
        Me.txtEtcTitle2.MaxLength = 10
        Me.txtEtcTitle2.Name = "txtEtcTitle2"
        Me.txtEtcTitle2.Size = New System.Drawing.Size(136, 21)
        Me.txtEtcTitle2.TabIndex = 3
        Me.txtEtcTitle2.Text = ""
        '
        'txtEtcTitle1
        '
        Me.txtEtcTitle1.Enabled = False
        Me.txtEtcTitle1.Location = New System.Drawing.Point(168, 24)
        Me.txtEtcTitle1.MaxLength = 10
        Me.txtEtcTitle1.Name = "txtEtcTitle1"
        Me.txtEtcTitle1.Size = New System.Drawing.Size(136, 21)
        Me.txtEtcTitle1.TabIndex = 1
        Me.txtEtcTitle1.Text = ""
        '
        'chkEtc2
        '
        Me.chkEtc2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEtc2.Location = New System.Drawing.Point(328, 24)
        Me.chkEtc2.Name = "chkEtc2"
        Me.chkEtc2.Size = New System.Drawing.Size(144, 24)
        Me.chkEtc2.TabIndex = 2
        Me.chkEtc2.Text = "필드2 사용     필드명:"
        '
        'chkEtc3
        '
        Me.chkEtc3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEtc3.Location = New System.Drawing.Point(16, 56)
        Me.chkEtc3.Name = "chkEtc3"
        Me.chkEtc3.Size = New System.Drawing.Size(144, 24)
        Me.chkEtc3.TabIndex = 4
        Me.chkEtc3.Text = "필드3 사용     필드명:"
        '
        'chkEtc1
        '
        Me.chkEtc1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEtc1.Location = New System.Drawing.Point(16, 24)
        Me.chkEtc1.Name = "chkEtc1"
        Me.chkEtc1.Size = New System.Drawing.Size(144, 24)
        Me.chkEtc1.TabIndex = 0
        Me.chkEtc1.Text = "필드1 사용     필드명:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.cboDiscountButton2)
        Me.GroupBox6.Controls.Add(Me.cboDiscountButton1)
        Me.GroupBox6.Controls.Add(Me.Label69)
        Me.GroupBox6.Controls.Add(Me.rdoMemberSimple)
        Me.GroupBox6.Controls.Add(Me.rdoMemberDetail)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.chkRegfnfnAddWorking)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox6.Location = New System.Drawing.Point(0, 168)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(688, 96)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "편리 환경 설정"
        '
        'cboDiscountButton2
        '
        Me.cboDiscountButton2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiscountButton2.Items.AddRange(New Object() {"사용안함", "3% 할인", "5% 할인", "10% 할인", "30% 할인", "1천원 할인", "1만원 할인", "3만원 할인"})
        Me.cboDiscountButton2.Location = New System.Drawing.Point(448, 56)
        Me.cboDiscountButton2.Name = "cboDiscountButton2"
        Me.cboDiscountButton2.Size = New System.Drawing.Size(128, 20)
        Me.cboDiscountButton2.TabIndex = 73
        Me.cboDiscountButton2.Visible = False
        '
        'cboDiscountButton1
        '
        Me.cboDiscountButton1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiscountButton1.Items.AddRange(New Object() {"사용안함", "3% 할인", "5% 할인", "10% 할인", "30% 할인", "1천원 할인", "1만원 할인", "3만원 할인"})
        Me.cboDiscountButton1.Location = New System.Drawing.Point(448, 24)
        Me.cboDiscountButton1.Name = "cboDiscountButton1"
        Me.cboDiscountButton1.Size = New System.Drawing.Size(128, 20)
        Me.cboDiscountButton1.TabIndex = 72
        Me.cboDiscountButton1.Visible = False
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(16, 56)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(192, 23)
        Me.Label69.TabIndex = 68
        Me.Label69.Text = "신규 등록시 추가 정보 입력:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoMemberSimple
        '
        Me.rdoMemberSimple.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoMemberSimple.Location = New System.Drawing.Point(328, 23)
        Me.rdoMemberSimple.Name = "rdoMemberSimple"
        Me.rdoMemberSimple.TabIndex = 67
        Me.rdoMemberSimple.Text = "간단히 보기"
        '
        'rdoMemberDetail
        '
        Me.rdoMemberDetail.Checked = True
        Me.rdoMemberDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoMemberDetail.Location = New System.Drawing.Point(216, 23)
        Me.rdoMemberDetail.Name = "rdoMemberDetail"
        Me.rdoMemberDetail.TabIndex = 66
        Me.rdoMemberDetail.TabStop = True
        Me.rdoMemberDetail.Text = "자세히 보기"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(144, 23)
        Me.Label45.TabIndex = 65
        Me.Label45.Text = "등록 창 표시 방법:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkRegfnfnAddWorking
        '
        Me.chkRegfnfnAddWorking.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRegfnfnAddWorking.Location = New System.Drawing.Point(216, 55)
        Me.chkRegfnfnAddWorking.Name = "chkRegfnfnAddWorking"
        Me.chkRegfnfnAddWorking.Size = New System.Drawing.Size(144, 24)
        Me.chkRegfnfnAddWorking.TabIndex = 55
        Me.chkRegfnfnAddWorking.Text = "추가 정보 입력창 사용"
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.chkAutoLogin)
        Me.GroupBox8.Controls.Add(Me.chkAutoStart)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox8.Location = New System.Drawing.Point(0, 96)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(688, 64)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "프로그램 시작 설정"
        '
        'chkAutoLogin
        '
        Me.chkAutoLogin.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoLogin.Location = New System.Drawing.Point(216, 24)
        Me.chkAutoLogin.Name = "chkAutoLogin"
        Me.chkAutoLogin.Size = New System.Drawing.Size(200, 24)
        Me.chkAutoLogin.TabIndex = 61
        Me.chkAutoLogin.Text = "에듀그램 시작시 자동 로그인"
        '
        'chkAutoStart
        '
        Me.chkAutoStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoStart.Location = New System.Drawing.Point(16, 24)
        Me.chkAutoStart.Name = "chkAutoStart"
        Me.chkAutoStart.Size = New System.Drawing.Size(200, 24)
        Me.chkAutoStart.TabIndex = 60
        Me.chkAutoStart.Text = "윈도우 시작시 자동 실행"
        '
        'grpStartInfo
        '
        Me.grpStartInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpStartInfo.Controls.Add(Me.pnStartPopup)
        Me.grpStartInfo.Controls.Add(Me.chkStartLast)
        Me.grpStartInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpStartInfo.Location = New System.Drawing.Point(0, 0)
        Me.grpStartInfo.Name = "grpStartInfo"
        Me.grpStartInfo.Size = New System.Drawing.Size(688, 88)
        Me.grpStartInfo.TabIndex = 1
        Me.grpStartInfo.TabStop = False
        Me.grpStartInfo.Text = "프로그램 시작 설정"
        '
        'pnStartPopup
        '
        Me.pnStartPopup.Controls.Add(Me.chkStartBoard)
        Me.pnStartPopup.Controls.Add(Me.chkStartMemberTable)
        Me.pnStartPopup.Controls.Add(Me.chkStartSchedule)
        Me.pnStartPopup.Controls.Add(Me.chkStartOvercomeList)
        Me.pnStartPopup.Controls.Add(Me.chkStartMemberInfo)
        Me.pnStartPopup.Controls.Add(Me.chkStartJobLog)
        Me.pnStartPopup.Location = New System.Drawing.Point(8, 56)
        Me.pnStartPopup.Name = "pnStartPopup"
        Me.pnStartPopup.Size = New System.Drawing.Size(664, 24)
        Me.pnStartPopup.TabIndex = 60
        '
        'chkStartBoard
        '
        Me.chkStartBoard.Checked = True
        Me.chkStartBoard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartBoard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartBoard.Location = New System.Drawing.Point(552, 0)
        Me.chkStartBoard.Name = "chkStartBoard"
        Me.chkStartBoard.Size = New System.Drawing.Size(72, 24)
        Me.chkStartBoard.TabIndex = 59
        Me.chkStartBoard.Text = "게시판"
        '
        'chkStartMemberTable
        '
        Me.chkStartMemberTable.Checked = True
        Me.chkStartMemberTable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartMemberTable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartMemberTable.Location = New System.Drawing.Point(224, 0)
        Me.chkStartMemberTable.Name = "chkStartMemberTable"
        Me.chkStartMemberTable.Size = New System.Drawing.Size(112, 24)
        Me.chkStartMemberTable.TabIndex = 58
        Me.chkStartMemberTable.Text = "수강생 반편성표"
        '
        'chkStartSchedule
        '
        Me.chkStartSchedule.Checked = True
        Me.chkStartSchedule.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartSchedule.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartSchedule.Location = New System.Drawing.Point(344, 0)
        Me.chkStartSchedule.Name = "chkStartSchedule"
        Me.chkStartSchedule.Size = New System.Drawing.Size(120, 24)
        Me.chkStartSchedule.TabIndex = 57
        Me.chkStartSchedule.Text = "학원 스케줄 관리"
        '
        'chkStartOvercomeList
        '
        Me.chkStartOvercomeList.Checked = True
        Me.chkStartOvercomeList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartOvercomeList.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartOvercomeList.Location = New System.Drawing.Point(104, 0)
        Me.chkStartOvercomeList.Name = "chkStartOvercomeList"
        Me.chkStartOvercomeList.Size = New System.Drawing.Size(112, 24)
        Me.chkStartOvercomeList.TabIndex = 56
        Me.chkStartOvercomeList.Text = "수강생 예정관리"
        '
        'chkStartMemberInfo
        '
        Me.chkStartMemberInfo.Checked = True
        Me.chkStartMemberInfo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartMemberInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartMemberInfo.Location = New System.Drawing.Point(8, 0)
        Me.chkStartMemberInfo.Name = "chkStartMemberInfo"
        Me.chkStartMemberInfo.Size = New System.Drawing.Size(88, 24)
        Me.chkStartMemberInfo.TabIndex = 55
        Me.chkStartMemberInfo.Text = "수강생 관리"
        '
        'chkStartJobLog
        '
        Me.chkStartJobLog.Checked = True
        Me.chkStartJobLog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartJobLog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartJobLog.Location = New System.Drawing.Point(472, 0)
        Me.chkStartJobLog.Name = "chkStartJobLog"
        Me.chkStartJobLog.Size = New System.Drawing.Size(72, 24)
        Me.chkStartJobLog.TabIndex = 57
        Me.chkStartJobLog.Text = "업무일지"
        '
        'chkStartLast
        '
        Me.chkStartLast.Checked = True
        Me.chkStartLast.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartLast.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStartLast.Location = New System.Drawing.Point(16, 24)
        Me.chkStartLast.Name = "chkStartLast"
        Me.chkStartLast.Size = New System.Drawing.Size(192, 24)
        Me.chkStartLast.TabIndex = 59
        Me.chkStartLast.Text = "마지막에 실행한 창 뛰우기"
        '
        'grpEtcInfo
        '
        Me.grpEtcInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpEtcInfo.Controls.Add(Me.chkAutoLogout)
        Me.grpEtcInfo.Controls.Add(Me.Label106)
        Me.grpEtcInfo.Controls.Add(Me.chkAutoSmsEffect)
        Me.grpEtcInfo.Controls.Add(Me.Label28)
        Me.grpEtcInfo.Controls.Add(Me.cboPhotoView)
        Me.grpEtcInfo.Controls.Add(Me.Label27)
        Me.grpEtcInfo.Controls.Add(Me.cboLockMinutes)
        Me.grpEtcInfo.Controls.Add(Me.txtLock)
        Me.grpEtcInfo.Controls.Add(Me.chkLockWindow)
        Me.grpEtcInfo.Controls.Add(Me.btnBackgroundFind)
        Me.grpEtcInfo.Controls.Add(Me.txtBackgroundDiv)
        Me.grpEtcInfo.Controls.Add(Me.cboBackgroundDiv)
        Me.grpEtcInfo.Controls.Add(Me.chkIsBackground)
        Me.grpEtcInfo.Controls.Add(Me.chkIsAutoSmsPC)
        Me.grpEtcInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpEtcInfo.Location = New System.Drawing.Point(0, 376)
        Me.grpEtcInfo.Name = "grpEtcInfo"
        Me.grpEtcInfo.Size = New System.Drawing.Size(688, 152)
        Me.grpEtcInfo.TabIndex = 5
        Me.grpEtcInfo.TabStop = False
        Me.grpEtcInfo.Text = "기타 설정"
        '
        'chkAutoLogout
        '
        Me.chkAutoLogout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoLogout.Location = New System.Drawing.Point(504, 87)
        Me.chkAutoLogout.Name = "chkAutoLogout"
        Me.chkAutoLogout.TabIndex = 69
        Me.chkAutoLogout.Text = "자동 로그아웃"
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(16, 88)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(144, 23)
        Me.Label106.TabIndex = 68
        Me.Label106.Text = "잠금 설정"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoSmsEffect
        '
        Me.chkAutoSmsEffect.Enabled = False
        Me.chkAutoSmsEffect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoSmsEffect.Location = New System.Drawing.Point(216, 24)
        Me.chkAutoSmsEffect.Name = "chkAutoSmsEffect"
        Me.chkAutoSmsEffect.Size = New System.Drawing.Size(144, 24)
        Me.chkAutoSmsEffect.TabIndex = 67
        Me.chkAutoSmsEffect.Text = "자동 발신 효과음 사용"
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label28.Location = New System.Drawing.Point(472, 120)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(200, 23)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "*최적의 사이즈는 184×176입니다."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPhotoView
        '
        Me.cboPhotoView.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPhotoView.Items.AddRange(New Object() {"화면 가운데로 정렬", "창의 크기로 늘림(비율 유지 안됨)"})
        Me.cboPhotoView.Location = New System.Drawing.Point(216, 120)
        Me.cboPhotoView.Name = "cboPhotoView"
        Me.cboPhotoView.Size = New System.Drawing.Size(248, 20)
        Me.cboPhotoView.TabIndex = 65
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(16, 120)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 23)
        Me.Label27.TabIndex = 64
        Me.Label27.Text = "수강생 사진 표시 방법:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLockMinutes
        '
        Me.cboLockMinutes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLockMinutes.Enabled = False
        Me.cboLockMinutes.Items.AddRange(New Object() {"1", "5", "10", "30", "60"})
        Me.cboLockMinutes.Location = New System.Drawing.Point(216, 89)
        Me.cboLockMinutes.Name = "cboLockMinutes"
        Me.cboLockMinutes.Size = New System.Drawing.Size(64, 20)
        Me.cboLockMinutes.TabIndex = 63
        '
        'txtLock
        '
        Me.txtLock.Enabled = False
        Me.txtLock.Location = New System.Drawing.Point(280, 88)
        Me.txtLock.Name = "txtLock"
        Me.txtLock.Size = New System.Drawing.Size(104, 23)
        Me.txtLock.TabIndex = 62
        Me.txtLock.Text = "분 동안 미사용시"
        Me.txtLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkLockWindow
        '
        Me.chkLockWindow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLockWindow.Location = New System.Drawing.Point(392, 87)
        Me.chkLockWindow.Name = "chkLockWindow"
        Me.chkLockWindow.TabIndex = 60
        Me.chkLockWindow.Text = "화면 잠금 사용"
        '
        'btnBackgroundFind
        '
        Me.btnBackgroundFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackgroundFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBackgroundFind.Location = New System.Drawing.Point(584, 56)
        Me.btnBackgroundFind.Name = "btnBackgroundFind"
        Me.btnBackgroundFind.Size = New System.Drawing.Size(88, 24)
        Me.btnBackgroundFind.TabIndex = 59
        Me.btnBackgroundFind.Text = "찾아보기..."
        '
        'txtBackgroundDiv
        '
        Me.txtBackgroundDiv.Location = New System.Drawing.Point(352, 58)
        Me.txtBackgroundDiv.Name = "txtBackgroundDiv"
        Me.txtBackgroundDiv.Size = New System.Drawing.Size(224, 21)
        Me.txtBackgroundDiv.TabIndex = 58
        Me.txtBackgroundDiv.Text = ""
        '
        'cboBackgroundDiv
        '
        Me.cboBackgroundDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBackgroundDiv.Items.AddRange(New Object() {"기본 배경 화면", "사용자 지정 배경"})
        Me.cboBackgroundDiv.Location = New System.Drawing.Point(216, 58)
        Me.cboBackgroundDiv.Name = "cboBackgroundDiv"
        Me.cboBackgroundDiv.Size = New System.Drawing.Size(128, 20)
        Me.cboBackgroundDiv.TabIndex = 57
        '
        'chkIsBackground
        '
        Me.chkIsBackground.Checked = True
        Me.chkIsBackground.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsBackground.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsBackground.Location = New System.Drawing.Point(16, 56)
        Me.chkIsBackground.Name = "chkIsBackground"
        Me.chkIsBackground.Size = New System.Drawing.Size(200, 24)
        Me.chkIsBackground.TabIndex = 56
        Me.chkIsBackground.Text = "프로그램 배경 화면 사용"
        '
        'chkIsAutoSmsPC
        '
        Me.chkIsAutoSmsPC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsAutoSmsPC.Location = New System.Drawing.Point(16, 24)
        Me.chkIsAutoSmsPC.Name = "chkIsAutoSmsPC"
        Me.chkIsAutoSmsPC.Size = New System.Drawing.Size(200, 24)
        Me.chkIsAutoSmsPC.TabIndex = 55
        Me.chkIsAutoSmsPC.Text = "SMS 자동 발신 컴퓨터로 사용"
        '
        'grpPrivacy
        '
        Me.grpPrivacy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPrivacy.Controls.Add(Me.chkCheckPwdTool)
        Me.grpPrivacy.Controls.Add(Me.chkCheckPwdStatic)
        Me.grpPrivacy.Controls.Add(Me.Label77)
        Me.grpPrivacy.Controls.Add(Me.Label76)
        Me.grpPrivacy.Controls.Add(Me.Label67)
        Me.grpPrivacy.Controls.Add(Me.chkIsMemberSumHidden)
        Me.grpPrivacy.Controls.Add(Me.cboAutoMemberRemove)
        Me.grpPrivacy.Controls.Add(Me.chkAutoMemberRemove)
        Me.grpPrivacy.Controls.Add(Me.chkIsJuminView)
        Me.grpPrivacy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPrivacy.Location = New System.Drawing.Point(0, 400)
        Me.grpPrivacy.Name = "grpPrivacy"
        Me.grpPrivacy.Size = New System.Drawing.Size(688, 128)
        Me.grpPrivacy.TabIndex = 3
        Me.grpPrivacy.TabStop = False
        Me.grpPrivacy.Text = "개인정보 보호"
        '
        'chkCheckPwdTool
        '
        Me.chkCheckPwdTool.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCheckPwdTool.Location = New System.Drawing.Point(360, 87)
        Me.chkCheckPwdTool.Name = "chkCheckPwdTool"
        Me.chkCheckPwdTool.Size = New System.Drawing.Size(168, 24)
        Me.chkCheckPwdTool.TabIndex = 8
        Me.chkCheckPwdTool.Text = "도구 메뉴 암호 확인"
        '
        'chkCheckPwdStatic
        '
        Me.chkCheckPwdStatic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCheckPwdStatic.Location = New System.Drawing.Point(184, 87)
        Me.chkCheckPwdStatic.Name = "chkCheckPwdStatic"
        Me.chkCheckPwdStatic.Size = New System.Drawing.Size(168, 24)
        Me.chkCheckPwdStatic.TabIndex = 7
        Me.chkCheckPwdStatic.Text = "통계 메뉴 암호 확인"
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(16, 88)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(168, 23)
        Me.Label77.TabIndex = 6
        Me.Label77.Text = "메뉴 보안 설정:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(16, 56)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(168, 23)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "퇴원생 정보 보호:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(16, 24)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(168, 23)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "수강생 관리 보기 방법:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIsMemberSumHidden
        '
        Me.chkIsMemberSumHidden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsMemberSumHidden.Location = New System.Drawing.Point(360, 23)
        Me.chkIsMemberSumHidden.Name = "chkIsMemberSumHidden"
        Me.chkIsMemberSumHidden.Size = New System.Drawing.Size(160, 24)
        Me.chkIsMemberSumHidden.TabIndex = 2
        Me.chkIsMemberSumHidden.Text = "인원 통계 표시 하지 않음"
        '
        'cboAutoMemberRemove
        '
        Me.cboAutoMemberRemove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAutoMemberRemove.Enabled = False
        Me.cboAutoMemberRemove.Items.AddRange(New Object() {"퇴원 후 1년 경과 자료 자동 삭제", "퇴원 후 3년 경과 자료 자동 삭제", "퇴원 후 5년 경과 자료 자동 삭제"})
        Me.cboAutoMemberRemove.Location = New System.Drawing.Point(360, 57)
        Me.cboAutoMemberRemove.Name = "cboAutoMemberRemove"
        Me.cboAutoMemberRemove.Size = New System.Drawing.Size(248, 20)
        Me.cboAutoMemberRemove.TabIndex = 5
        '
        'chkAutoMemberRemove
        '
        Me.chkAutoMemberRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoMemberRemove.Location = New System.Drawing.Point(184, 55)
        Me.chkAutoMemberRemove.Name = "chkAutoMemberRemove"
        Me.chkAutoMemberRemove.Size = New System.Drawing.Size(168, 24)
        Me.chkAutoMemberRemove.TabIndex = 4
        Me.chkAutoMemberRemove.Text = "퇴원생 정보 자동 삭제"
        '
        'chkIsJuminView
        '
        Me.chkIsJuminView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsJuminView.Location = New System.Drawing.Point(184, 23)
        Me.chkIsJuminView.Name = "chkIsJuminView"
        Me.chkIsJuminView.Size = New System.Drawing.Size(168, 24)
        Me.chkIsJuminView.TabIndex = 1
        Me.chkIsJuminView.Text = "주민등록번호 바로 보여줌"
        '
        'grpPayDiv
        '
        Me.grpPayDiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPayDiv.Controls.Add(Me.Label24)
        Me.grpPayDiv.Controls.Add(Me.Label23)
        Me.grpPayDiv.Controls.Add(Me.cboPaymentDay)
        Me.grpPayDiv.Controls.Add(Me.rdoPaymentDiv2)
        Me.grpPayDiv.Controls.Add(Me.rdoPaymentDiv1)
        Me.grpPayDiv.Controls.Add(Me.Label22)
        Me.grpPayDiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPayDiv.Location = New System.Drawing.Point(0, 296)
        Me.grpPayDiv.Name = "grpPayDiv"
        Me.grpPayDiv.Size = New System.Drawing.Size(688, 96)
        Me.grpPayDiv.TabIndex = 2
        Me.grpPayDiv.TabStop = False
        Me.grpPayDiv.Text = "기준일자 설정"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label24.Location = New System.Drawing.Point(384, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(288, 23)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "*기준일 이후 납부시 다음달로 월분을 기록합니다."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label23.Location = New System.Drawing.Point(384, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(288, 23)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "*일반 학원에서 사용하는 설정입니다."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPaymentDay
        '
        Me.cboPaymentDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaymentDay.Items.AddRange(New Object() {"1일", "2일", "3일", "4일", "5일", "6일", "7일", "8일", "9일", "10일", "11일", "12일", "13일", "14일", "15일", "16일", "17일", "18일", "19일", "20일", "21일", "22일", "23일", "24일", "25일", "26일", "27일", "28일", "29일", "30일"})
        Me.cboPaymentDay.Location = New System.Drawing.Point(288, 57)
        Me.cboPaymentDay.Name = "cboPaymentDay"
        Me.cboPaymentDay.Size = New System.Drawing.Size(88, 20)
        Me.cboPaymentDay.TabIndex = 3
        '
        'rdoPaymentDiv2
        '
        Me.rdoPaymentDiv2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoPaymentDiv2.Location = New System.Drawing.Point(184, 55)
        Me.rdoPaymentDiv2.Name = "rdoPaymentDiv2"
        Me.rdoPaymentDiv2.TabIndex = 2
        Me.rdoPaymentDiv2.Text = "기준일자 설정"
        '
        'rdoPaymentDiv1
        '
        Me.rdoPaymentDiv1.Checked = True
        Me.rdoPaymentDiv1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoPaymentDiv1.Location = New System.Drawing.Point(184, 23)
        Me.rdoPaymentDiv1.Name = "rdoPaymentDiv1"
        Me.rdoPaymentDiv1.TabIndex = 1
        Me.rdoPaymentDiv1.TabStop = True
        Me.rdoPaymentDiv1.Text = "납부일자 기준"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(168, 23)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "수강료 납부시 월분 기준일:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlConfig13
        '
        Me.pnlConfig13.Controls.Add(Me.GroupBox4)
        Me.pnlConfig13.Controls.Add(Me.grpReceiptInfo)
        Me.pnlConfig13.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig13.Name = "pnlConfig13"
        Me.pnlConfig13.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig13.TabIndex = 35
        Me.pnlConfig13.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.btnRemoveLogoL)
        Me.GroupBox4.Controls.Add(Me.btnRemoveLogoS)
        Me.GroupBox4.Controls.Add(Me.picLogoL)
        Me.GroupBox4.Controls.Add(Me.picLogoS)
        Me.GroupBox4.Controls.Add(Me.btnLogoFileL)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.btnLogoFileS)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.btnPrintDetail)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(688, 240)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "일반 출력물 설정"
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label33.Location = New System.Drawing.Point(16, 192)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(464, 23)
        Me.Label33.TabIndex = 30
        Me.Label33.Text = "출력물 세부 설정으로 각 항목별 폰트 및 테이블의 색상등의 설정이 가능합니다."
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label36.Location = New System.Drawing.Point(568, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(96, 23)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "*480×480 권장"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label35.Location = New System.Drawing.Point(232, 88)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(96, 23)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "*120×120 권장"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRemoveLogoL
        '
        Me.btnRemoveLogoL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveLogoL.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRemoveLogoL.Location = New System.Drawing.Point(568, 56)
        Me.btnRemoveLogoL.Name = "btnRemoveLogoL"
        Me.btnRemoveLogoL.Size = New System.Drawing.Size(88, 24)
        Me.btnRemoveLogoL.TabIndex = 10
        Me.btnRemoveLogoL.Text = "로고 삭제"
        '
        'btnRemoveLogoS
        '
        Me.btnRemoveLogoS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveLogoS.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRemoveLogoS.Location = New System.Drawing.Point(232, 56)
        Me.btnRemoveLogoS.Name = "btnRemoveLogoS"
        Me.btnRemoveLogoS.Size = New System.Drawing.Size(88, 24)
        Me.btnRemoveLogoS.TabIndex = 6
        Me.btnRemoveLogoS.Text = "로고 삭제"
        '
        'picLogoL
        '
        Me.picLogoL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLogoL.Location = New System.Drawing.Point(440, 24)
        Me.picLogoL.Name = "picLogoL"
        Me.picLogoL.Size = New System.Drawing.Size(120, 120)
        Me.picLogoL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogoL.TabIndex = 29
        Me.picLogoL.TabStop = False
        '
        'picLogoS
        '
        Me.picLogoS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLogoS.Location = New System.Drawing.Point(104, 24)
        Me.picLogoS.Name = "picLogoS"
        Me.picLogoS.Size = New System.Drawing.Size(120, 120)
        Me.picLogoS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogoS.TabIndex = 28
        Me.picLogoS.TabStop = False
        '
        'btnLogoFileL
        '
        Me.btnLogoFileL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogoFileL.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnLogoFileL.Location = New System.Drawing.Point(568, 24)
        Me.btnLogoFileL.Name = "btnLogoFileL"
        Me.btnLogoFileL.Size = New System.Drawing.Size(88, 24)
        Me.btnLogoFileL.TabIndex = 9
        Me.btnLogoFileL.Text = "파일 찾기..."
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(352, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 23)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "학원 로고(L):"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLogoFileS
        '
        Me.btnLogoFileS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogoFileS.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnLogoFileS.Location = New System.Drawing.Point(232, 24)
        Me.btnLogoFileS.Name = "btnLogoFileS"
        Me.btnLogoFileS.Size = New System.Drawing.Size(88, 24)
        Me.btnLogoFileS.TabIndex = 5
        Me.btnLogoFileS.Text = "파일 찾기..."
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 23)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "학원 로고(S):"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(16, 168)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(464, 23)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "출력물에 대해서 폰트 및 색상 등 보다 세부적인 항목을 설정을 적용하시겠습니까?"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrintDetail
        '
        Me.btnPrintDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrintDetail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrintDetail.Location = New System.Drawing.Point(496, 192)
        Me.btnPrintDetail.Name = "btnPrintDetail"
        Me.btnPrintDetail.Size = New System.Drawing.Size(160, 24)
        Me.btnPrintDetail.TabIndex = 10
        Me.btnPrintDetail.Text = "출력물 세부 설정"
        '
        'grpReceiptInfo
        '
        Me.grpReceiptInfo.Controls.Add(Me.chkPrintReceiptDiv2)
        Me.grpReceiptInfo.Controls.Add(Me.chkPrintReceiptDiv1)
        Me.grpReceiptInfo.Controls.Add(Me.Label71)
        Me.grpReceiptInfo.Controls.Add(Me.rdoReceiptName2)
        Me.grpReceiptInfo.Controls.Add(Me.rdoReceiptName1)
        Me.grpReceiptInfo.Controls.Add(Me.Label75)
        Me.grpReceiptInfo.Controls.Add(Me.btnRemoveDojang)
        Me.grpReceiptInfo.Controls.Add(Me.btnRemoveLogo)
        Me.grpReceiptInfo.Controls.Add(Me.picReceiptDojang)
        Me.grpReceiptInfo.Controls.Add(Me.picReceiptLogo)
        Me.grpReceiptInfo.Controls.Add(Me.btnReceiptDetail)
        Me.grpReceiptInfo.Controls.Add(Me.cboPrintReceiptDiv)
        Me.grpReceiptInfo.Controls.Add(Me.Label43)
        Me.grpReceiptInfo.Controls.Add(Me.Label20)
        Me.grpReceiptInfo.Controls.Add(Me.Label29)
        Me.grpReceiptInfo.Controls.Add(Me.btnDojangFile)
        Me.grpReceiptInfo.Controls.Add(Me.btnLogoFile)
        Me.grpReceiptInfo.Controls.Add(Me.txtPrintMent)
        Me.grpReceiptInfo.Controls.Add(Me.lblMent)
        Me.grpReceiptInfo.Controls.Add(Me.lblDojangFile)
        Me.grpReceiptInfo.Controls.Add(Me.lblLogoFile)
        Me.grpReceiptInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpReceiptInfo.Location = New System.Drawing.Point(0, 248)
        Me.grpReceiptInfo.Name = "grpReceiptInfo"
        Me.grpReceiptInfo.Size = New System.Drawing.Size(688, 280)
        Me.grpReceiptInfo.TabIndex = 5
        Me.grpReceiptInfo.TabStop = False
        Me.grpReceiptInfo.Text = "수강료 영수증"
        '
        'chkPrintReceiptDiv2
        '
        Me.chkPrintReceiptDiv2.Checked = True
        Me.chkPrintReceiptDiv2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintReceiptDiv2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrintReceiptDiv2.Location = New System.Drawing.Point(232, 135)
        Me.chkPrintReceiptDiv2.Name = "chkPrintReceiptDiv2"
        Me.chkPrintReceiptDiv2.Size = New System.Drawing.Size(120, 24)
        Me.chkPrintReceiptDiv2.TabIndex = 39
        Me.chkPrintReceiptDiv2.Text = "학원 보관용 출력"
        '
        'chkPrintReceiptDiv1
        '
        Me.chkPrintReceiptDiv1.Checked = True
        Me.chkPrintReceiptDiv1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintReceiptDiv1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPrintReceiptDiv1.Location = New System.Drawing.Point(104, 135)
        Me.chkPrintReceiptDiv1.Name = "chkPrintReceiptDiv1"
        Me.chkPrintReceiptDiv1.Size = New System.Drawing.Size(120, 24)
        Me.chkPrintReceiptDiv1.TabIndex = 38
        Me.chkPrintReceiptDiv1.Text = "학생 보관용 출력"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(16, 136)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(80, 23)
        Me.Label71.TabIndex = 37
        Me.Label71.Text = "출력 설정:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoReceiptName2
        '
        Me.rdoReceiptName2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoReceiptName2.Location = New System.Drawing.Point(240, 55)
        Me.rdoReceiptName2.Name = "rdoReceiptName2"
        Me.rdoReceiptName2.TabIndex = 36
        Me.rdoReceiptName2.Text = "원장님 이름"
        '
        'rdoReceiptName1
        '
        Me.rdoReceiptName1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoReceiptName1.Location = New System.Drawing.Point(104, 55)
        Me.rdoReceiptName1.Name = "rdoReceiptName1"
        Me.rdoReceiptName1.Size = New System.Drawing.Size(128, 24)
        Me.rdoReceiptName1.TabIndex = 35
        Me.rdoReceiptName1.Text = "로그인 사용자 이름"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(16, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(80, 23)
        Me.Label75.TabIndex = 34
        Me.Label75.Text = "영수인:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRemoveDojang
        '
        Me.btnRemoveDojang.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveDojang.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRemoveDojang.Location = New System.Drawing.Point(512, 208)
        Me.btnRemoveDojang.Name = "btnRemoveDojang"
        Me.btnRemoveDojang.Size = New System.Drawing.Size(88, 24)
        Me.btnRemoveDojang.TabIndex = 33
        Me.btnRemoveDojang.Text = "로고 삭제"
        '
        'btnRemoveLogo
        '
        Me.btnRemoveLogo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveLogo.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRemoveLogo.Location = New System.Drawing.Point(176, 208)
        Me.btnRemoveLogo.Name = "btnRemoveLogo"
        Me.btnRemoveLogo.Size = New System.Drawing.Size(88, 24)
        Me.btnRemoveLogo.TabIndex = 32
        Me.btnRemoveLogo.Text = "로고 삭제"
        '
        'picReceiptDojang
        '
        Me.picReceiptDojang.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picReceiptDojang.Location = New System.Drawing.Point(440, 176)
        Me.picReceiptDojang.Name = "picReceiptDojang"
        Me.picReceiptDojang.Size = New System.Drawing.Size(60, 60)
        Me.picReceiptDojang.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picReceiptDojang.TabIndex = 31
        Me.picReceiptDojang.TabStop = False
        '
        'picReceiptLogo
        '
        Me.picReceiptLogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picReceiptLogo.Location = New System.Drawing.Point(104, 176)
        Me.picReceiptLogo.Name = "picReceiptLogo"
        Me.picReceiptLogo.Size = New System.Drawing.Size(60, 60)
        Me.picReceiptLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picReceiptLogo.TabIndex = 29
        Me.picReceiptLogo.TabStop = False
        '
        'btnReceiptDetail
        '
        Me.btnReceiptDetail.Enabled = False
        Me.btnReceiptDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReceiptDetail.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReceiptDetail.Location = New System.Drawing.Point(424, 23)
        Me.btnReceiptDetail.Name = "btnReceiptDetail"
        Me.btnReceiptDetail.Size = New System.Drawing.Size(88, 24)
        Me.btnReceiptDetail.TabIndex = 12
        Me.btnReceiptDetail.Text = "세부 설정"
        '
        'cboPrintReceiptDiv
        '
        Me.cboPrintReceiptDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrintReceiptDiv.Items.AddRange(New Object() {"확장된 수강료 영수증을 출력합니다.", "학원에 맞는 양식지를 사용합니다.", "표준 수강료 영수증을 출력합니다.", "영수증 프린트를 사용합니다."})
        Me.cboPrintReceiptDiv.Location = New System.Drawing.Point(104, 25)
        Me.cboPrintReceiptDiv.Name = "cboPrintReceiptDiv"
        Me.cboPrintReceiptDiv.Size = New System.Drawing.Size(312, 20)
        Me.cboPrintReceiptDiv.TabIndex = 11
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(16, 24)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(80, 23)
        Me.Label43.TabIndex = 10
        Me.Label43.Text = "출력 방법:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label20.Location = New System.Drawing.Point(512, 240)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 23)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "*60×60 권장"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label29.Location = New System.Drawing.Point(176, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 23)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "*60×60 권장"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDojangFile
        '
        Me.btnDojangFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDojangFile.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDojangFile.Location = New System.Drawing.Point(512, 176)
        Me.btnDojangFile.Name = "btnDojangFile"
        Me.btnDojangFile.Size = New System.Drawing.Size(88, 24)
        Me.btnDojangFile.TabIndex = 6
        Me.btnDojangFile.Text = "파일 찾기..."
        '
        'btnLogoFile
        '
        Me.btnLogoFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogoFile.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnLogoFile.Location = New System.Drawing.Point(176, 176)
        Me.btnLogoFile.Name = "btnLogoFile"
        Me.btnLogoFile.Size = New System.Drawing.Size(88, 24)
        Me.btnLogoFile.TabIndex = 2
        Me.btnLogoFile.Text = "파일 찾기..."
        '
        'txtPrintMent
        '
        Me.txtPrintMent.BackColor = System.Drawing.Color.White
        Me.txtPrintMent.Location = New System.Drawing.Point(104, 88)
        Me.txtPrintMent.MaxLength = 60
        Me.txtPrintMent.Multiline = True
        Me.txtPrintMent.Name = "txtPrintMent"
        Me.txtPrintMent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrintMent.Size = New System.Drawing.Size(312, 32)
        Me.txtPrintMent.TabIndex = 9
        Me.txtPrintMent.Text = ""
        '
        'lblMent
        '
        Me.lblMent.Location = New System.Drawing.Point(16, 88)
        Me.lblMent.Name = "lblMent"
        Me.lblMent.Size = New System.Drawing.Size(80, 23)
        Me.lblMent.TabIndex = 8
        Me.lblMent.Text = "안내 문구:"
        Me.lblMent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDojangFile
        '
        Me.lblDojangFile.Location = New System.Drawing.Point(352, 176)
        Me.lblDojangFile.Name = "lblDojangFile"
        Me.lblDojangFile.Size = New System.Drawing.Size(80, 23)
        Me.lblDojangFile.TabIndex = 4
        Me.lblDojangFile.Text = "학원 도장:"
        Me.lblDojangFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLogoFile
        '
        Me.lblLogoFile.Location = New System.Drawing.Point(16, 176)
    End Sub

End Class
