' The layout of frmUserAdd2 (staff account), written from the controls its code uses.
Partial Class frmUserAdd2
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblTeacherDiv As System.Windows.Forms.Label
    Friend WithEvents cboTeacherDiv As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblPermission As System.Windows.Forms.Label
    Friend WithEvents cboPermission As System.Windows.Forms.ComboBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents chkUserOutLogin As System.Windows.Forms.CheckBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents lblRePwd As System.Windows.Forms.Label
    Friend WithEvents txtRePwd As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents txtJumin As System.Windows.Forms.TextBox
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents txtBirth As System.Windows.Forms.TextBox
    Friend WithEvents cboLunar As System.Windows.Forms.ComboBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents cboLastSchool As System.Windows.Forms.ComboBox
    Friend WithEvents txtMajor As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents cboTel1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTel3 As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents cboMobile1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtMobile2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile3 As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchZip As System.Windows.Forms.Button
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents lblRegdate As System.Windows.Forms.Label
    Friend WithEvents dtpRegdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEnddate As System.Windows.Forms.Label
    Friend WithEvents dtpEnddate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents txtEducard As System.Windows.Forms.TextBox
    Friend WithEvents btnCardModify As System.Windows.Forms.Button
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents chkHomeSchoolShow As System.Windows.Forms.CheckBox
    Friend WithEvents picMemberPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents txtSecretMemo As System.Windows.Forms.TextBox
    Friend WithEvents txtPriceAdd2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPriceAdd3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPriceAdd4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPriceAdd5 As System.Windows.Forms.TextBox
    Friend WithEvents cboPriceBank As System.Windows.Forms.ComboBox
    Friend WithEvents txtPriceAcount As System.Windows.Forms.TextBox
    Friend WithEvents lblSun As System.Windows.Forms.Label
    Friend WithEvents chkSun As System.Windows.Forms.CheckBox
    Friend WithEvents dtpSunStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSunEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMon As System.Windows.Forms.Label
    Friend WithEvents chkMon As System.Windows.Forms.CheckBox
    Friend WithEvents dtpMonStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMonEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkTue As System.Windows.Forms.CheckBox
    Friend WithEvents dtpTueStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkWed As System.Windows.Forms.CheckBox
    Friend WithEvents chkThu As System.Windows.Forms.CheckBox
    Friend WithEvents chkFri As System.Windows.Forms.CheckBox
    Friend WithEvents chkSat As System.Windows.Forms.CheckBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents dtpAction As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents txtUserYear As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents txtUserDay As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents txtUserPrice1 As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents txtUserPrice2 As System.Windows.Forms.TextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents txtUserPrice3 As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents txtUserAttend1 As System.Windows.Forms.TextBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents txtUserAttend2 As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents txtUserAttend3 As System.Windows.Forms.TextBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents txtUserLesson1 As System.Windows.Forms.TextBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents txtUserLesson2 As System.Windows.Forms.TextBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents txtUserLesson3 As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents txtUserSum As System.Windows.Forms.TextBox
    Friend WithEvents btnPre As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.lblTeacherDiv = New System.Windows.Forms.Label
        Me.cboTeacherDiv = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblPermission = New System.Windows.Forms.Label
        Me.cboPermission = New System.Windows.Forms.ComboBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.chkUserOutLogin = New System.Windows.Forms.CheckBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.txtPwd = New System.Windows.Forms.TextBox
        Me.lblRePwd = New System.Windows.Forms.Label
        Me.txtRePwd = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.txtJumin = New System.Windows.Forms.TextBox
        Me.cboSex = New System.Windows.Forms.ComboBox
        Me.txtBirth = New System.Windows.Forms.TextBox
        Me.cboLunar = New System.Windows.Forms.ComboBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.cboLastSchool = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSchool = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMajor = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.cboTel1 = New System.Windows.Forms.ComboBox
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.txtTel3 = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.cboMobile1 = New System.Windows.Forms.ComboBox
        Me.txtMobile2 = New System.Windows.Forms.TextBox
        Me.txtMobile3 = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.btnSearchZip = New System.Windows.Forms.Button
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.lblRegdate = New System.Windows.Forms.Label
        Me.dtpRegdate = New System.Windows.Forms.DateTimePicker
        Me.lblEnddate = New System.Windows.Forms.Label
        Me.dtpEnddate = New System.Windows.Forms.DateTimePicker
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtEducard = New System.Windows.Forms.TextBox
        Me.btnCardModify = New System.Windows.Forms.Button
        Me.txtFinger = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.chkIsLoginAttend = New System.Windows.Forms.CheckBox
        Me.chkIsLogoutHome = New System.Windows.Forms.CheckBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.chkHomeSchoolShow = New System.Windows.Forms.CheckBox
        Me.picMemberPhoto = New System.Windows.Forms.PictureBox
        Me.txtSecretMemo = New System.Windows.Forms.TextBox
        Me.lblPriceBase = New System.Windows.Forms.Label
        Me.txtPriceBase = New System.Windows.Forms.TextBox
        Me.lblPriceAdd1 = New System.Windows.Forms.Label
        Me.txtPriceAdd1 = New System.Windows.Forms.TextBox
        Me.lblPriceAdd2 = New System.Windows.Forms.Label
        Me.txtPriceAdd2 = New System.Windows.Forms.TextBox
        Me.lblPriceAdd3 = New System.Windows.Forms.Label
        Me.txtPriceAdd3 = New System.Windows.Forms.TextBox
        Me.lblPriceAdd4 = New System.Windows.Forms.Label
        Me.txtPriceAdd4 = New System.Windows.Forms.TextBox
        Me.lblPriceAdd5 = New System.Windows.Forms.Label
        Me.txtPriceAdd5 = New System.Windows.Forms.TextBox
        Me.lblPriceBank = New System.Windows.Forms.Label
        Me.cboPriceBank = New System.Windows.Forms.ComboBox
        Me.txtPriceAcount = New System.Windows.Forms.TextBox
        Me.lblSun = New System.Windows.Forms.Label
        Me.chkSun = New System.Windows.Forms.CheckBox
        Me.dtpSunStart = New System.Windows.Forms.DateTimePicker
        Me.dtpSunEnd = New System.Windows.Forms.DateTimePicker
        Me.lblMon = New System.Windows.Forms.Label
        Me.chkMon = New System.Windows.Forms.CheckBox
        Me.dtpMonStart = New System.Windows.Forms.DateTimePicker
        Me.dtpMonEnd = New System.Windows.Forms.DateTimePicker
        Me.lblTue = New System.Windows.Forms.Label
        Me.chkTue = New System.Windows.Forms.CheckBox
        Me.dtpTueStart = New System.Windows.Forms.DateTimePicker
        Me.dtpTueEnd = New System.Windows.Forms.DateTimePicker
        Me.lblWed = New System.Windows.Forms.Label
        Me.chkWed = New System.Windows.Forms.CheckBox
        Me.dtpWedStart = New System.Windows.Forms.DateTimePicker
        Me.dtpWedEnd = New System.Windows.Forms.DateTimePicker
        Me.lblThu = New System.Windows.Forms.Label
        Me.chkThu = New System.Windows.Forms.CheckBox
        Me.dtpThuStart = New System.Windows.Forms.DateTimePicker
        Me.dtpThuEnd = New System.Windows.Forms.DateTimePicker
        Me.lblFri = New System.Windows.Forms.Label
        Me.chkFri = New System.Windows.Forms.CheckBox
        Me.dtpFriStart = New System.Windows.Forms.DateTimePicker
        Me.dtpFriEnd = New System.Windows.Forms.DateTimePicker
        Me.lblSat = New System.Windows.Forms.Label
        Me.chkSat = New System.Windows.Forms.CheckBox
        Me.dtpSatStart = New System.Windows.Forms.DateTimePicker
        Me.dtpSatEnd = New System.Windows.Forms.DateTimePicker
        Me.chkSubjectAll = New System.Windows.Forms.CheckBox
        Me.lvSubject = New System.Windows.Forms.ListView
        Me.lvCareer = New System.Windows.Forms.ListView
        Me.btnCareerAdd = New System.Windows.Forms.Button
        Me.btnCareerModify = New System.Windows.Forms.Button
        Me.btnCareerRemove = New System.Windows.Forms.Button
        Me.lvLicense = New System.Windows.Forms.ListView
        Me.btnLicenseAdd = New System.Windows.Forms.Button
        Me.btnLicenseModify = New System.Windows.Forms.Button
        Me.btnLicenseRemove = New System.Windows.Forms.Button
        Me.Label114 = New System.Windows.Forms.Label
        Me.dtpAction = New System.Windows.Forms.DateTimePicker
        Me.Label115 = New System.Windows.Forms.Label
        Me.txtUserYear = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.txtUserDay = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.txtUserPrice1 = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.txtUserPrice2 = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.txtUserPrice3 = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.txtUserAttend1 = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.txtUserAttend2 = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.txtUserAttend3 = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.txtUserLesson1 = New System.Windows.Forms.TextBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.txtUserLesson2 = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.txtUserLesson3 = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.txtUserSum = New System.Windows.Forms.TextBox
        Me.btnPre = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFinger = New System.Windows.Forms.ImageList(Me.components)
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu
        Me.cmSelectAll = New System.Windows.Forms.MenuItem
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem
        Me.cmInvertAll = New System.Windows.Forms.MenuItem
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        Me.ColumnHeader1.Text = "과목"
        Me.ColumnHeader1.Width = 150
        Me.ColumnHeader2.Text = "강의실"
        Me.ColumnHeader2.Width = 100
        Me.ColumnHeader3.Text = "선생님"
        Me.ColumnHeader3.Width = 100
        Me.ColumnHeader4.Text = "수강료"
        Me.ColumnHeader4.Width = 100
        Me.ColumnHeader5.Text = "경력"
        Me.ColumnHeader5.Width = 120
        Me.ColumnHeader6.Text = "기간"
        Me.ColumnHeader6.Width = 140
        Me.ColumnHeader7.Text = "담당"
        Me.ColumnHeader7.Width = 60
        Me.ColumnHeader8.Text = "업무"
        Me.ColumnHeader8.Width = 60
        Me.ColumnHeader9.Text = "급여"
        Me.ColumnHeader9.Width = 50
        Me.ColumnHeader10.Text = "자격증"
        Me.ColumnHeader10.Width = 140
        Me.ColumnHeader11.Text = "등급"
        Me.ColumnHeader11.Width = 80
        Me.ColumnHeader12.Text = "취득일"
        Me.ColumnHeader12.Width = 100
        Me.ColumnHeader13.Text = "발행기관"
        Me.ColumnHeader13.Width = 110
        Me.imgIcon.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgIcon.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imgIcon.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imgFinger.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFinger.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imgFinger.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll})
        Me.cmSelectAll.Index = 0
        Me.cmSelectAll.Text = "전체 선택"
        Me.cmUnselectAll.Index = 1
        Me.cmUnselectAll.Text = "전체 해제"
        Me.cmInvertAll.Index = 2
        Me.cmInvertAll.Text = "선택 반전"
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(0, 0)
        Me.WebBrowser1.Visible = False
        Me.TabControl.Location = New System.Drawing.Point(8, 8)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Size = New System.Drawing.Size(560, 420)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "기본 정보"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "급여 정보"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "근무 시간"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "과목 권한"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "경력/자격증"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "활동 정보"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TabControl.Controls.Add(Me.TabPage6)
        '
        'lblTeacherDiv
        '
        Me.lblTeacherDiv.Location = New System.Drawing.Point(12, 13)
        Me.lblTeacherDiv.Name = "lblTeacherDiv"
        Me.lblTeacherDiv.Size = New System.Drawing.Size(80, 18)
        Me.lblTeacherDiv.Text = "구분"
        Me.TabPage1.Controls.Add(Me.lblTeacherDiv)
        '
        'cboTeacherDiv
        '
        Me.cboTeacherDiv.Location = New System.Drawing.Point(96, 10)
        Me.cboTeacherDiv.Name = "cboTeacherDiv"
        Me.cboTeacherDiv.Size = New System.Drawing.Size(100, 21)
        Me.cboTeacherDiv.Items.AddRange(New Object() {"선생님", "직원"})
        Me.cboTeacherDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.cboTeacherDiv)
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(200, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(40, 21)
        Me.lblStatus.Text = "상태"
        Me.TabPage1.Controls.Add(Me.lblStatus)
        '
        'cboStatus
        '
        Me.cboStatus.Location = New System.Drawing.Point(244, 10)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(80, 21)
        Me.cboStatus.Items.AddRange(New Object() {"재직", "퇴직"})
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.cboStatus)
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(12, 41)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(80, 18)
        Me.Label101.Text = "이름"
        Me.TabPage1.Controls.Add(Me.Label101)
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(96, 38)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(100, 21)
        Me.TabPage1.Controls.Add(Me.txtName)
        '
        'lblPermission
        '
        Me.lblPermission.Location = New System.Drawing.Point(200, 38)
        Me.lblPermission.Name = "lblPermission"
        Me.lblPermission.Size = New System.Drawing.Size(40, 21)
        Me.lblPermission.Text = "권한"
        Me.TabPage1.Controls.Add(Me.lblPermission)
        '
        'cboPermission
        '
        Me.cboPermission.Location = New System.Drawing.Point(244, 38)
        Me.cboPermission.Name = "cboPermission"
        Me.cboPermission.Size = New System.Drawing.Size(120, 21)
        Me.cboPermission.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.cboPermission)
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(12, 69)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(80, 18)
        Me.Label102.Text = "아이디"
        Me.TabPage1.Controls.Add(Me.Label102)
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(96, 66)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(100, 21)
        Me.txtID.MaxLength = 20
        Me.TabPage1.Controls.Add(Me.txtID)
        '
        'chkUserOutLogin
        '
        Me.chkUserOutLogin.Location = New System.Drawing.Point(200, 66)
        Me.chkUserOutLogin.Name = "chkUserOutLogin"
        Me.chkUserOutLogin.Size = New System.Drawing.Size(200, 21)
        Me.chkUserOutLogin.Text = "외부 로그인 차단"
        Me.TabPage1.Controls.Add(Me.chkUserOutLogin)
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(12, 97)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(80, 18)
        Me.Label103.Text = "비밀번호"
        Me.TabPage1.Controls.Add(Me.Label103)
        '
        'txtPwd
        '
        Me.txtPwd.Location = New System.Drawing.Point(96, 94)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(100, 21)
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TabPage1.Controls.Add(Me.txtPwd)
        '
        'lblRePwd
        '
        Me.lblRePwd.Location = New System.Drawing.Point(200, 94)
        Me.lblRePwd.Name = "lblRePwd"
        Me.lblRePwd.Size = New System.Drawing.Size(60, 21)
        Me.lblRePwd.Text = "확인"
        Me.TabPage1.Controls.Add(Me.lblRePwd)
        '
        'txtRePwd
        '
        Me.txtRePwd.Location = New System.Drawing.Point(264, 94)
        Me.txtRePwd.Name = "txtRePwd"
        Me.txtRePwd.Size = New System.Drawing.Size(100, 21)
        Me.txtRePwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TabPage1.Controls.Add(Me.txtRePwd)
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(12, 125)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(80, 18)
        Me.Label104.Text = "주민번호"
        Me.TabPage1.Controls.Add(Me.Label104)
        '
        'txtJumin
        '
        Me.txtJumin.Location = New System.Drawing.Point(96, 122)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(120, 21)
        Me.TabPage1.Controls.Add(Me.txtJumin)
        '
        'cboSex
        '
        Me.cboSex.Location = New System.Drawing.Point(220, 122)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(50, 21)
        Me.cboSex.Items.AddRange(New Object() {"남", "여"})
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.cboSex)
        '
        'txtBirth
        '
        Me.txtBirth.Location = New System.Drawing.Point(274, 122)
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.Size = New System.Drawing.Size(80, 21)
        Me.TabPage1.Controls.Add(Me.txtBirth)
        '
        'cboLunar
        '
        Me.cboLunar.Location = New System.Drawing.Point(358, 122)
        Me.cboLunar.Name = "cboLunar"
        Me.cboLunar.Size = New System.Drawing.Size(60, 21)
        Me.cboLunar.Items.AddRange(New Object() {"양력", "음력"})
        Me.cboLunar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.cboLunar)
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(12, 153)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(80, 18)
        Me.Label105.Text = "최종학력"
        Me.TabPage1.Controls.Add(Me.Label105)
        '
        'cboLastSchool
        '
        Me.cboLastSchool.Location = New System.Drawing.Point(96, 150)
        Me.cboLastSchool.Name = "cboLastSchool"
        Me.cboLastSchool.Size = New System.Drawing.Size(80, 21)
        Me.cboLastSchool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.cboLastSchool)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(180, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 21)
        Me.Label1.Text = "학교"
        Me.TabPage1.Controls.Add(Me.Label1)
        '
        'txtSchool
        '
        Me.txtSchool.Location = New System.Drawing.Point(224, 150)
        Me.txtSchool.Name = "txtSchool"
        Me.txtSchool.Size = New System.Drawing.Size(100, 21)
        Me.TabPage1.Controls.Add(Me.txtSchool)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(328, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 21)
        Me.Label2.Text = "전공"
        Me.TabPage1.Controls.Add(Me.Label2)
        '
        'txtMajor
        '
        Me.txtMajor.Location = New System.Drawing.Point(372, 150)
        Me.txtMajor.Name = "txtMajor"
        Me.txtMajor.Size = New System.Drawing.Size(100, 21)
        Me.TabPage1.Controls.Add(Me.txtMajor)
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(12, 181)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(80, 18)
        Me.Label106.Text = "전화"
        Me.TabPage1.Controls.Add(Me.Label106)
        '
        'cboTel1
        '
        Me.cboTel1.Location = New System.Drawing.Point(96, 178)
        Me.cboTel1.Name = "cboTel1"
        Me.cboTel1.Size = New System.Drawing.Size(60, 21)
        Me.cboTel1.Items.AddRange(New Object() {"02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064", "070"})
        Me.TabPage1.Controls.Add(Me.cboTel1)
        '
        'txtTel2
        '
        Me.txtTel2.Location = New System.Drawing.Point(160, 178)
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(50, 21)
        Me.TabPage1.Controls.Add(Me.txtTel2)
        '
        'txtTel3
        '
        Me.txtTel3.Location = New System.Drawing.Point(214, 178)
        Me.txtTel3.Name = "txtTel3"
        Me.txtTel3.Size = New System.Drawing.Size(50, 21)
        Me.TabPage1.Controls.Add(Me.txtTel3)
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(12, 209)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(80, 18)
        Me.Label107.Text = "휴대폰"
        Me.TabPage1.Controls.Add(Me.Label107)
        '
        'cboMobile1
        '
        Me.cboMobile1.Location = New System.Drawing.Point(96, 206)
        Me.cboMobile1.Name = "cboMobile1"
        Me.cboMobile1.Size = New System.Drawing.Size(60, 21)
        Me.cboMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019"})
        Me.cboMobile1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.cboMobile1)
        '
        'txtMobile2
        '
        Me.txtMobile2.Location = New System.Drawing.Point(160, 206)
        Me.txtMobile2.Name = "txtMobile2"
        Me.txtMobile2.Size = New System.Drawing.Size(50, 21)
        Me.TabPage1.Controls.Add(Me.txtMobile2)
        '
        'txtMobile3
        '
        Me.txtMobile3.Location = New System.Drawing.Point(214, 206)
        Me.txtMobile3.Name = "txtMobile3"
        Me.txtMobile3.Size = New System.Drawing.Size(50, 21)
        Me.TabPage1.Controls.Add(Me.txtMobile3)
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(12, 237)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(80, 18)
        Me.Label108.Text = "이메일"
        Me.TabPage1.Controls.Add(Me.Label108)
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(96, 234)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(200, 21)
        Me.TabPage1.Controls.Add(Me.txtEmail)
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(12, 265)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(80, 18)
        Me.Label109.Text = "주소"
        Me.TabPage1.Controls.Add(Me.Label109)
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(96, 262)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(70, 21)
        Me.TabPage1.Controls.Add(Me.txtZip)
        '
        'btnSearchZip
        '
        Me.btnSearchZip.Location = New System.Drawing.Point(170, 262)
        Me.btnSearchZip.Name = "btnSearchZip"
        Me.btnSearchZip.Size = New System.Drawing.Size(60, 23)
        Me.btnSearchZip.Text = "검색"
        Me.TabPage1.Controls.Add(Me.btnSearchZip)
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(234, 262)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(250, 21)
        Me.TabPage1.Controls.Add(Me.txtAddress1)
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(12, 293)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(80, 18)
        Me.Label110.Text = ""
        Me.TabPage1.Controls.Add(Me.Label110)
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(96, 290)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(388, 21)
        Me.TabPage1.Controls.Add(Me.txtAddress2)
        '
        'lblRegdate
        '
        Me.lblRegdate.Location = New System.Drawing.Point(12, 321)
        Me.lblRegdate.Name = "lblRegdate"
        Me.lblRegdate.Size = New System.Drawing.Size(80, 18)
        Me.lblRegdate.Text = "입사일"
        Me.TabPage1.Controls.Add(Me.lblRegdate)
        '
        'dtpRegdate
        '
        Me.dtpRegdate.Location = New System.Drawing.Point(96, 318)
        Me.dtpRegdate.Name = "dtpRegdate"
        Me.dtpRegdate.Size = New System.Drawing.Size(110, 21)
        Me.dtpRegdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.TabPage1.Controls.Add(Me.dtpRegdate)
        '
        'lblEnddate
        '
        Me.lblEnddate.Location = New System.Drawing.Point(210, 318)
        Me.lblEnddate.Name = "lblEnddate"
        Me.lblEnddate.Size = New System.Drawing.Size(50, 21)
        Me.lblEnddate.Text = "퇴사일"
        Me.TabPage1.Controls.Add(Me.lblEnddate)
        '
        'dtpEnddate
        '
        Me.dtpEnddate.Location = New System.Drawing.Point(264, 318)
        Me.dtpEnddate.Name = "dtpEnddate"
        Me.dtpEnddate.Size = New System.Drawing.Size(110, 21)
        Me.dtpEnddate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.TabPage1.Controls.Add(Me.dtpEnddate)
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(12, 349)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(80, 18)
        Me.Label111.Text = "출입카드"
        Me.TabPage1.Controls.Add(Me.Label111)
        '
        'txtEducard
        '
        Me.txtEducard.Location = New System.Drawing.Point(96, 346)
        Me.txtEducard.Name = "txtEducard"
        Me.txtEducard.Size = New System.Drawing.Size(120, 21)
        Me.txtEducard.ReadOnly = True
        Me.TabPage1.Controls.Add(Me.txtEducard)
        '
        'btnCardModify
        '
        Me.btnCardModify.Location = New System.Drawing.Point(220, 346)
        Me.btnCardModify.Name = "btnCardModify"
        Me.btnCardModify.Size = New System.Drawing.Size(100, 23)
        Me.btnCardModify.Text = "카드/지문 변경"
        Me.TabPage1.Controls.Add(Me.btnCardModify)
        '
        'txtFinger
        '
        Me.txtFinger.Location = New System.Drawing.Point(324, 346)
        Me.txtFinger.Name = "txtFinger"
        Me.txtFinger.Size = New System.Drawing.Size(24, 21)
        Me.txtFinger.ImageList = Me.imgFinger
        Me.txtFinger.ImageIndex = 0
        Me.TabPage1.Controls.Add(Me.txtFinger)
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(12, 377)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(80, 18)
        Me.Label112.Text = ""
        Me.TabPage1.Controls.Add(Me.Label112)
        '
        'chkIsLoginAttend
        '
        Me.chkIsLoginAttend.Location = New System.Drawing.Point(96, 374)
        Me.chkIsLoginAttend.Name = "chkIsLoginAttend"
        Me.chkIsLoginAttend.Size = New System.Drawing.Size(170, 21)
        Me.chkIsLoginAttend.Text = "로그인시 출근 처리"
        Me.TabPage1.Controls.Add(Me.chkIsLoginAttend)
        '
        'chkIsLogoutHome
        '
        Me.chkIsLogoutHome.Location = New System.Drawing.Point(270, 374)
        Me.chkIsLogoutHome.Name = "chkIsLogoutHome"
        Me.chkIsLogoutHome.Size = New System.Drawing.Size(170, 21)
        Me.chkIsLogoutHome.Text = "로그아웃시 퇴근 처리"
        Me.TabPage1.Controls.Add(Me.chkIsLogoutHome)
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(12, 405)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(80, 18)
        Me.Label113.Text = ""
        Me.TabPage1.Controls.Add(Me.Label113)
        '
        'chkHomeSchoolShow
        '
        Me.chkHomeSchoolShow.Location = New System.Drawing.Point(96, 402)
        Me.chkHomeSchoolShow.Name = "chkHomeSchoolShow"
        Me.chkHomeSchoolShow.Size = New System.Drawing.Size(250, 21)
        Me.chkHomeSchoolShow.Text = "온라인 학교에 선생님 표시"
        Me.TabPage1.Controls.Add(Me.chkHomeSchoolShow)
        '
        'picMemberPhoto
        '
        Me.picMemberPhoto.Location = New System.Drawing.Point(430, 10)
        Me.picMemberPhoto.Name = "picMemberPhoto"
        Me.picMemberPhoto.Size = New System.Drawing.Size(110, 140)
        Me.picMemberPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMemberPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TabPage1.Controls.Add(Me.picMemberPhoto)
        '
        'txtSecretMemo
        '
        Me.txtSecretMemo.Location = New System.Drawing.Point(430, 160)
        Me.txtSecretMemo.Name = "txtSecretMemo"
        Me.txtSecretMemo.Size = New System.Drawing.Size(110, 120)
        Me.txtSecretMemo.Multiline = True
        Me.TabPage1.Controls.Add(Me.txtSecretMemo)
        '
        'lblPriceBase
        '
        Me.lblPriceBase.Location = New System.Drawing.Point(12, 13)
        Me.lblPriceBase.Name = "lblPriceBase"
        Me.lblPriceBase.Size = New System.Drawing.Size(80, 18)
        Me.lblPriceBase.Text = "기본급"
        Me.TabPage2.Controls.Add(Me.lblPriceBase)
        '
        'txtPriceBase
        '
        Me.txtPriceBase.Location = New System.Drawing.Point(96, 10)
        Me.txtPriceBase.Name = "txtPriceBase"
        Me.txtPriceBase.Size = New System.Drawing.Size(120, 21)
        Me.txtPriceBase.Text = "0"
        Me.txtPriceBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage2.Controls.Add(Me.txtPriceBase)
        '
        'lblPriceAdd1
        '
        Me.lblPriceAdd1.Location = New System.Drawing.Point(12, 41)
        Me.lblPriceAdd1.Name = "lblPriceAdd1"
        Me.lblPriceAdd1.Size = New System.Drawing.Size(80, 18)
        Me.lblPriceAdd1.Text = "수당 1"
        Me.TabPage2.Controls.Add(Me.lblPriceAdd1)
        '
        'txtPriceAdd1
        '
        Me.txtPriceAdd1.Location = New System.Drawing.Point(96, 38)
        Me.txtPriceAdd1.Name = "txtPriceAdd1"
        Me.txtPriceAdd1.Size = New System.Drawing.Size(120, 21)
        Me.txtPriceAdd1.Text = "0"
        Me.txtPriceAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage2.Controls.Add(Me.txtPriceAdd1)
        '
        'lblPriceAdd2
        '
        Me.lblPriceAdd2.Location = New System.Drawing.Point(12, 69)
        Me.lblPriceAdd2.Name = "lblPriceAdd2"
        Me.lblPriceAdd2.Size = New System.Drawing.Size(80, 18)
        Me.lblPriceAdd2.Text = "수당 2"
        Me.TabPage2.Controls.Add(Me.lblPriceAdd2)
        '
        'txtPriceAdd2
        '
        Me.txtPriceAdd2.Location = New System.Drawing.Point(96, 66)
        Me.txtPriceAdd2.Name = "txtPriceAdd2"
        Me.txtPriceAdd2.Size = New System.Drawing.Size(120, 21)
        Me.txtPriceAdd2.Text = "0"
        Me.txtPriceAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage2.Controls.Add(Me.txtPriceAdd2)
        '
        'lblPriceAdd3
        '
        Me.lblPriceAdd3.Location = New System.Drawing.Point(12, 97)
        Me.lblPriceAdd3.Name = "lblPriceAdd3"
        Me.lblPriceAdd3.Size = New System.Drawing.Size(80, 18)
        Me.lblPriceAdd3.Text = "수당 3"
        Me.TabPage2.Controls.Add(Me.lblPriceAdd3)
        '
        'txtPriceAdd3
        '
        Me.txtPriceAdd3.Location = New System.Drawing.Point(96, 94)
        Me.txtPriceAdd3.Name = "txtPriceAdd3"
        Me.txtPriceAdd3.Size = New System.Drawing.Size(120, 21)
        Me.txtPriceAdd3.Text = "0"
        Me.txtPriceAdd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage2.Controls.Add(Me.txtPriceAdd3)
        '
        'lblPriceAdd4
        '
        Me.lblPriceAdd4.Location = New System.Drawing.Point(12, 125)
        Me.lblPriceAdd4.Name = "lblPriceAdd4"
        Me.lblPriceAdd4.Size = New System.Drawing.Size(80, 18)
        Me.lblPriceAdd4.Text = "수당 4"
        Me.TabPage2.Controls.Add(Me.lblPriceAdd4)
        '
        'txtPriceAdd4
        '
        Me.txtPriceAdd4.Location = New System.Drawing.Point(96, 122)
        Me.txtPriceAdd4.Name = "txtPriceAdd4"
        Me.txtPriceAdd4.Size = New System.Drawing.Size(120, 21)
        Me.txtPriceAdd4.Text = "0"
        Me.txtPriceAdd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage2.Controls.Add(Me.txtPriceAdd4)
        '
        'lblPriceAdd5
        '
        Me.lblPriceAdd5.Location = New System.Drawing.Point(12, 153)
        Me.lblPriceAdd5.Name = "lblPriceAdd5"
        Me.lblPriceAdd5.Size = New System.Drawing.Size(80, 18)
        Me.lblPriceAdd5.Text = "수당 5"
        Me.TabPage2.Controls.Add(Me.lblPriceAdd5)
        '
        'txtPriceAdd5
        '
        Me.txtPriceAdd5.Location = New System.Drawing.Point(96, 150)
        Me.txtPriceAdd5.Name = "txtPriceAdd5"
        Me.txtPriceAdd5.Size = New System.Drawing.Size(120, 21)
        Me.txtPriceAdd5.Text = "0"
        Me.txtPriceAdd5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage2.Controls.Add(Me.txtPriceAdd5)
        '
        'lblPriceBank
        '
        Me.lblPriceBank.Location = New System.Drawing.Point(12, 181)
        Me.lblPriceBank.Name = "lblPriceBank"
        Me.lblPriceBank.Size = New System.Drawing.Size(80, 18)
        Me.lblPriceBank.Text = "은행"
        Me.TabPage2.Controls.Add(Me.lblPriceBank)
        '
        'cboPriceBank
        '
        Me.cboPriceBank.Location = New System.Drawing.Point(96, 178)
        Me.cboPriceBank.Name = "cboPriceBank"
        Me.cboPriceBank.Size = New System.Drawing.Size(100, 21)
        Me.cboPriceBank.Items.AddRange(New Object() {"국민은행", "신한은행", "우리은행", "하나은행", "농협", "기업은행", "우체국"})
        Me.TabPage2.Controls.Add(Me.cboPriceBank)
        '
        'txtPriceAcount
        '
        Me.txtPriceAcount.Location = New System.Drawing.Point(200, 178)
        Me.txtPriceAcount.Name = "txtPriceAcount"
        Me.txtPriceAcount.Size = New System.Drawing.Size(160, 21)
        Me.TabPage2.Controls.Add(Me.txtPriceAcount)
        '
        'lblSun
        '
        Me.lblSun.Location = New System.Drawing.Point(12, 13)
        Me.lblSun.Name = "lblSun"
        Me.lblSun.Size = New System.Drawing.Size(80, 18)
        Me.lblSun.Text = "일요일"
        Me.TabPage3.Controls.Add(Me.lblSun)
        '
        'chkSun
        '
        Me.chkSun.Location = New System.Drawing.Point(96, 10)
        Me.chkSun.Name = "chkSun"
        Me.chkSun.Size = New System.Drawing.Size(60, 21)
        Me.chkSun.Text = "근무"
        Me.TabPage3.Controls.Add(Me.chkSun)
        '
        'dtpSunStart
        '
        Me.dtpSunStart.Location = New System.Drawing.Point(160, 10)
        Me.dtpSunStart.Name = "dtpSunStart"
        Me.dtpSunStart.Size = New System.Drawing.Size(80, 21)
        Me.dtpSunStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSunStart.CustomFormat = "HH:mm"
        Me.dtpSunStart.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpSunStart)
        '
        'dtpSunEnd
        '
        Me.dtpSunEnd.Location = New System.Drawing.Point(244, 10)
        Me.dtpSunEnd.Name = "dtpSunEnd"
        Me.dtpSunEnd.Size = New System.Drawing.Size(80, 21)
        Me.dtpSunEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSunEnd.CustomFormat = "HH:mm"
        Me.dtpSunEnd.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpSunEnd)
        '
        'lblMon
        '
        Me.lblMon.Location = New System.Drawing.Point(12, 41)
        Me.lblMon.Name = "lblMon"
        Me.lblMon.Size = New System.Drawing.Size(80, 18)
        Me.lblMon.Text = "월요일"
        Me.TabPage3.Controls.Add(Me.lblMon)
        '
        'chkMon
        '
        Me.chkMon.Location = New System.Drawing.Point(96, 38)
        Me.chkMon.Name = "chkMon"
        Me.chkMon.Size = New System.Drawing.Size(60, 21)
        Me.chkMon.Text = "근무"
        Me.TabPage3.Controls.Add(Me.chkMon)
        '
        'dtpMonStart
        '
        Me.dtpMonStart.Location = New System.Drawing.Point(160, 38)
        Me.dtpMonStart.Name = "dtpMonStart"
        Me.dtpMonStart.Size = New System.Drawing.Size(80, 21)
        Me.dtpMonStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonStart.CustomFormat = "HH:mm"
        Me.dtpMonStart.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpMonStart)
        '
        'dtpMonEnd
        '
        Me.dtpMonEnd.Location = New System.Drawing.Point(244, 38)
        Me.dtpMonEnd.Name = "dtpMonEnd"
        Me.dtpMonEnd.Size = New System.Drawing.Size(80, 21)
        Me.dtpMonEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonEnd.CustomFormat = "HH:mm"
        Me.dtpMonEnd.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpMonEnd)
        '
        'lblTue
        '
        Me.lblTue.Location = New System.Drawing.Point(12, 69)
        Me.lblTue.Name = "lblTue"
        Me.lblTue.Size = New System.Drawing.Size(80, 18)
        Me.lblTue.Text = "화요일"
        Me.TabPage3.Controls.Add(Me.lblTue)
        '
        'chkTue
        '
        Me.chkTue.Location = New System.Drawing.Point(96, 66)
        Me.chkTue.Name = "chkTue"
        Me.chkTue.Size = New System.Drawing.Size(60, 21)
        Me.chkTue.Text = "근무"
        Me.TabPage3.Controls.Add(Me.chkTue)
        '
        'dtpTueStart
        '
        Me.dtpTueStart.Location = New System.Drawing.Point(160, 66)
        Me.dtpTueStart.Name = "dtpTueStart"
        Me.dtpTueStart.Size = New System.Drawing.Size(80, 21)
        Me.dtpTueStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTueStart.CustomFormat = "HH:mm"
        Me.dtpTueStart.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpTueStart)
        '
        'dtpTueEnd
        '
        Me.dtpTueEnd.Location = New System.Drawing.Point(244, 66)
        Me.dtpTueEnd.Name = "dtpTueEnd"
        Me.dtpTueEnd.Size = New System.Drawing.Size(80, 21)
        Me.dtpTueEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTueEnd.CustomFormat = "HH:mm"
        Me.dtpTueEnd.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpTueEnd)
        '
        'lblWed
        '
        Me.lblWed.Location = New System.Drawing.Point(12, 97)
        Me.lblWed.Name = "lblWed"
        Me.lblWed.Size = New System.Drawing.Size(80, 18)
        Me.lblWed.Text = "수요일"
        Me.TabPage3.Controls.Add(Me.lblWed)
        '
        'chkWed
        '
        Me.chkWed.Location = New System.Drawing.Point(96, 94)
        Me.chkWed.Name = "chkWed"
        Me.chkWed.Size = New System.Drawing.Size(60, 21)
        Me.chkWed.Text = "근무"
        Me.TabPage3.Controls.Add(Me.chkWed)
        '
        'dtpWedStart
        '
        Me.dtpWedStart.Location = New System.Drawing.Point(160, 94)
        Me.dtpWedStart.Name = "dtpWedStart"
        Me.dtpWedStart.Size = New System.Drawing.Size(80, 21)
        Me.dtpWedStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWedStart.CustomFormat = "HH:mm"
        Me.dtpWedStart.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpWedStart)
        '
        'dtpWedEnd
        '
        Me.dtpWedEnd.Location = New System.Drawing.Point(244, 94)
        Me.dtpWedEnd.Name = "dtpWedEnd"
        Me.dtpWedEnd.Size = New System.Drawing.Size(80, 21)
        Me.dtpWedEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpWedEnd.CustomFormat = "HH:mm"
        Me.dtpWedEnd.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpWedEnd)
        '
        'lblThu
        '
        Me.lblThu.Location = New System.Drawing.Point(12, 125)
        Me.lblThu.Name = "lblThu"
        Me.lblThu.Size = New System.Drawing.Size(80, 18)
        Me.lblThu.Text = "목요일"
        Me.TabPage3.Controls.Add(Me.lblThu)
        '
        'chkThu
        '
        Me.chkThu.Location = New System.Drawing.Point(96, 122)
        Me.chkThu.Name = "chkThu"
        Me.chkThu.Size = New System.Drawing.Size(60, 21)
        Me.chkThu.Text = "근무"
        Me.TabPage3.Controls.Add(Me.chkThu)
        '
        'dtpThuStart
        '
        Me.dtpThuStart.Location = New System.Drawing.Point(160, 122)
        Me.dtpThuStart.Name = "dtpThuStart"
        Me.dtpThuStart.Size = New System.Drawing.Size(80, 21)
        Me.dtpThuStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpThuStart.CustomFormat = "HH:mm"
        Me.dtpThuStart.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpThuStart)
        '
        'dtpThuEnd
        '
        Me.dtpThuEnd.Location = New System.Drawing.Point(244, 122)
        Me.dtpThuEnd.Name = "dtpThuEnd"
        Me.dtpThuEnd.Size = New System.Drawing.Size(80, 21)
        Me.dtpThuEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpThuEnd.CustomFormat = "HH:mm"
        Me.dtpThuEnd.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpThuEnd)
        '
        'lblFri
        '
        Me.lblFri.Location = New System.Drawing.Point(12, 153)
        Me.lblFri.Name = "lblFri"
        Me.lblFri.Size = New System.Drawing.Size(80, 18)
        Me.lblFri.Text = "금요일"
        Me.TabPage3.Controls.Add(Me.lblFri)
        '
        'chkFri
        '
        Me.chkFri.Location = New System.Drawing.Point(96, 150)
        Me.chkFri.Name = "chkFri"
        Me.chkFri.Size = New System.Drawing.Size(60, 21)
        Me.chkFri.Text = "근무"
        Me.TabPage3.Controls.Add(Me.chkFri)
        '
        'dtpFriStart
        '
        Me.dtpFriStart.Location = New System.Drawing.Point(160, 150)
        Me.dtpFriStart.Name = "dtpFriStart"
        Me.dtpFriStart.Size = New System.Drawing.Size(80, 21)
        Me.dtpFriStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFriStart.CustomFormat = "HH:mm"
        Me.dtpFriStart.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpFriStart)
        '
        'dtpFriEnd
        '
        Me.dtpFriEnd.Location = New System.Drawing.Point(244, 150)
        Me.dtpFriEnd.Name = "dtpFriEnd"
        Me.dtpFriEnd.Size = New System.Drawing.Size(80, 21)
        Me.dtpFriEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFriEnd.CustomFormat = "HH:mm"
        Me.dtpFriEnd.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpFriEnd)
        '
        'lblSat
        '
        Me.lblSat.Location = New System.Drawing.Point(12, 181)
        Me.lblSat.Name = "lblSat"
        Me.lblSat.Size = New System.Drawing.Size(80, 18)
        Me.lblSat.Text = "토요일"
        Me.TabPage3.Controls.Add(Me.lblSat)
        '
        'chkSat
        '
        Me.chkSat.Location = New System.Drawing.Point(96, 178)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.Size = New System.Drawing.Size(60, 21)
        Me.chkSat.Text = "근무"
        Me.TabPage3.Controls.Add(Me.chkSat)
        '
        'dtpSatStart
        '
        Me.dtpSatStart.Location = New System.Drawing.Point(160, 178)
        Me.dtpSatStart.Name = "dtpSatStart"
        Me.dtpSatStart.Size = New System.Drawing.Size(80, 21)
        Me.dtpSatStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSatStart.CustomFormat = "HH:mm"
        Me.dtpSatStart.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpSatStart)
        '
        'dtpSatEnd
        '
        Me.dtpSatEnd.Location = New System.Drawing.Point(244, 178)
        Me.dtpSatEnd.Name = "dtpSatEnd"
        Me.dtpSatEnd.Size = New System.Drawing.Size(80, 21)
        Me.dtpSatEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSatEnd.CustomFormat = "HH:mm"
        Me.dtpSatEnd.ShowUpDown = True
        Me.TabPage3.Controls.Add(Me.dtpSatEnd)
        '
        'chkSubjectAll
        '
        Me.chkSubjectAll.Location = New System.Drawing.Point(10, 8)
        Me.chkSubjectAll.Name = "chkSubjectAll"
        Me.chkSubjectAll.Size = New System.Drawing.Size(300, 20)
        Me.chkSubjectAll.Text = "모든 과목 허용"
        Me.TabPage4.Controls.Add(Me.chkSubjectAll)
        '
        'lvSubject
        '
        Me.lvSubject.Location = New System.Drawing.Point(10, 32)
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(530, 350)
        Me.lvSubject.CheckBoxes = True
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.View = System.Windows.Forms.View.Details
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvSubject.ContextMenu = Me.MyContextMenu
        Me.TabPage4.Controls.Add(Me.lvSubject)
        '
        'lvCareer
        '
        Me.lvCareer.Location = New System.Drawing.Point(10, 10)
        Me.lvCareer.Name = "lvCareer"
        Me.lvCareer.Size = New System.Drawing.Size(440, 170)
        Me.lvCareer.FullRowSelect = True
        Me.lvCareer.View = System.Windows.Forms.View.Details
        Me.lvCareer.SmallImageList = Me.imgIcon
        Me.lvCareer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.TabPage5.Controls.Add(Me.lvCareer)
        '
        'btnCareerAdd
        '
        Me.btnCareerAdd.Location = New System.Drawing.Point(460, 10)
        Me.btnCareerAdd.Name = "btnCareerAdd"
        Me.btnCareerAdd.Size = New System.Drawing.Size(80, 23)
        Me.btnCareerAdd.Text = "경력 등록"
        Me.TabPage5.Controls.Add(Me.btnCareerAdd)
        '
        'btnCareerModify
        '
        Me.btnCareerModify.Location = New System.Drawing.Point(460, 38)
        Me.btnCareerModify.Name = "btnCareerModify"
        Me.btnCareerModify.Size = New System.Drawing.Size(80, 23)
        Me.btnCareerModify.Text = "수정"
        Me.TabPage5.Controls.Add(Me.btnCareerModify)
        '
        'btnCareerRemove
        '
        Me.btnCareerRemove.Location = New System.Drawing.Point(460, 66)
        Me.btnCareerRemove.Name = "btnCareerRemove"
        Me.btnCareerRemove.Size = New System.Drawing.Size(80, 23)
        Me.btnCareerRemove.Text = "삭제"
        Me.TabPage5.Controls.Add(Me.btnCareerRemove)
        '
        'lvLicense
        '
        Me.lvLicense.Location = New System.Drawing.Point(10, 190)
        Me.lvLicense.Name = "lvLicense"
        Me.lvLicense.Size = New System.Drawing.Size(440, 180)
        Me.lvLicense.FullRowSelect = True
        Me.lvLicense.View = System.Windows.Forms.View.Details
        Me.lvLicense.SmallImageList = Me.imgIcon
        Me.lvLicense.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.TabPage5.Controls.Add(Me.lvLicense)
        '
        'btnLicenseAdd
        '
        Me.btnLicenseAdd.Location = New System.Drawing.Point(460, 190)
        Me.btnLicenseAdd.Name = "btnLicenseAdd"
        Me.btnLicenseAdd.Size = New System.Drawing.Size(80, 23)
        Me.btnLicenseAdd.Text = "자격증 등록"
        Me.TabPage5.Controls.Add(Me.btnLicenseAdd)
        '
        'btnLicenseModify
        '
        Me.btnLicenseModify.Location = New System.Drawing.Point(460, 218)
        Me.btnLicenseModify.Name = "btnLicenseModify"
        Me.btnLicenseModify.Size = New System.Drawing.Size(80, 23)
        Me.btnLicenseModify.Text = "수정"
        Me.TabPage5.Controls.Add(Me.btnLicenseModify)
        '
        'btnLicenseRemove
        '
        Me.btnLicenseRemove.Location = New System.Drawing.Point(460, 246)
        Me.btnLicenseRemove.Name = "btnLicenseRemove"
        Me.btnLicenseRemove.Size = New System.Drawing.Size(80, 23)
        Me.btnLicenseRemove.Text = "삭제"
        Me.TabPage5.Controls.Add(Me.btnLicenseRemove)
        '
        'Label114
        '
        Me.Label114.Location = New System.Drawing.Point(12, 13)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(80, 18)
        Me.Label114.Text = "기준 월"
        Me.TabPage6.Controls.Add(Me.Label114)
        '
        'dtpAction
        '
        Me.dtpAction.Location = New System.Drawing.Point(96, 10)
        Me.dtpAction.Name = "dtpAction"
        Me.dtpAction.Size = New System.Drawing.Size(110, 21)
        Me.dtpAction.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAction.CustomFormat = "yyyy-MM"
        Me.TabPage6.Controls.Add(Me.dtpAction)
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(12, 41)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(80, 18)
        Me.Label115.Text = "근속 연수"
        Me.TabPage6.Controls.Add(Me.Label115)
        '
        'txtUserYear
        '
        Me.txtUserYear.Location = New System.Drawing.Point(96, 38)
        Me.txtUserYear.Name = "txtUserYear"
        Me.txtUserYear.Size = New System.Drawing.Size(80, 21)
        Me.txtUserYear.Text = "0"
        Me.txtUserYear.ReadOnly = True
        Me.txtUserYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserYear)
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(12, 67)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(80, 18)
        Me.Label116.Text = "근무 일수"
        Me.TabPage6.Controls.Add(Me.Label116)
        '
        'txtUserDay
        '
        Me.txtUserDay.Location = New System.Drawing.Point(96, 64)
        Me.txtUserDay.Name = "txtUserDay"
        Me.txtUserDay.Size = New System.Drawing.Size(80, 21)
        Me.txtUserDay.Text = "0"
        Me.txtUserDay.ReadOnly = True
        Me.txtUserDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserDay)
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(12, 93)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(80, 18)
        Me.Label117.Text = "시간표 수"
        Me.TabPage6.Controls.Add(Me.Label117)
        '
        'txtUserPrice1
        '
        Me.txtUserPrice1.Location = New System.Drawing.Point(96, 90)
        Me.txtUserPrice1.Name = "txtUserPrice1"
        Me.txtUserPrice1.Size = New System.Drawing.Size(80, 21)
        Me.txtUserPrice1.Text = "0"
        Me.txtUserPrice1.ReadOnly = True
        Me.txtUserPrice1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserPrice1)
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(12, 119)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(80, 18)
        Me.Label118.Text = "담당 과목"
        Me.TabPage6.Controls.Add(Me.Label118)
        '
        'txtUserPrice2
        '
        Me.txtUserPrice2.Location = New System.Drawing.Point(96, 116)
        Me.txtUserPrice2.Name = "txtUserPrice2"
        Me.txtUserPrice2.Size = New System.Drawing.Size(80, 21)
        Me.txtUserPrice2.Text = "0"
        Me.txtUserPrice2.ReadOnly = True
        Me.txtUserPrice2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserPrice2)
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(12, 145)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(80, 18)
        Me.Label119.Text = "담당 학생"
        Me.TabPage6.Controls.Add(Me.Label119)
        '
        'txtUserPrice3
        '
        Me.txtUserPrice3.Location = New System.Drawing.Point(96, 142)
        Me.txtUserPrice3.Name = "txtUserPrice3"
        Me.txtUserPrice3.Size = New System.Drawing.Size(80, 21)
        Me.txtUserPrice3.Text = "0"
        Me.txtUserPrice3.ReadOnly = True
        Me.txtUserPrice3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserPrice3)
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(12, 171)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(80, 18)
        Me.Label120.Text = "출근"
        Me.TabPage6.Controls.Add(Me.Label120)
        '
        'txtUserAttend1
        '
        Me.txtUserAttend1.Location = New System.Drawing.Point(96, 168)
        Me.txtUserAttend1.Name = "txtUserAttend1"
        Me.txtUserAttend1.Size = New System.Drawing.Size(80, 21)
        Me.txtUserAttend1.Text = "0"
        Me.txtUserAttend1.ReadOnly = True
        Me.txtUserAttend1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserAttend1)
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(12, 197)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(80, 18)
        Me.Label121.Text = "지각"
        Me.TabPage6.Controls.Add(Me.Label121)
        '
        'txtUserAttend2
        '
        Me.txtUserAttend2.Location = New System.Drawing.Point(96, 194)
        Me.txtUserAttend2.Name = "txtUserAttend2"
        Me.txtUserAttend2.Size = New System.Drawing.Size(80, 21)
        Me.txtUserAttend2.Text = "0"
        Me.txtUserAttend2.ReadOnly = True
        Me.txtUserAttend2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserAttend2)
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(12, 223)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(80, 18)
        Me.Label122.Text = "조퇴"
        Me.TabPage6.Controls.Add(Me.Label122)
        '
        'txtUserAttend3
        '
        Me.txtUserAttend3.Location = New System.Drawing.Point(96, 220)
        Me.txtUserAttend3.Name = "txtUserAttend3"
        Me.txtUserAttend3.Size = New System.Drawing.Size(80, 21)
        Me.txtUserAttend3.Text = "0"
        Me.txtUserAttend3.ReadOnly = True
        Me.txtUserAttend3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserAttend3)
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(12, 249)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(80, 18)
        Me.Label123.Text = "보강"
        Me.TabPage6.Controls.Add(Me.Label123)
        '
        'txtUserLesson1
        '
        Me.txtUserLesson1.Location = New System.Drawing.Point(96, 246)
        Me.txtUserLesson1.Name = "txtUserLesson1"
        Me.txtUserLesson1.Size = New System.Drawing.Size(80, 21)
        Me.txtUserLesson1.Text = "0"
        Me.txtUserLesson1.ReadOnly = True
        Me.txtUserLesson1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserLesson1)
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(12, 275)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(80, 18)
        Me.Label124.Text = "과제"
        Me.TabPage6.Controls.Add(Me.Label124)
        '
        'txtUserLesson2
        '
        Me.txtUserLesson2.Location = New System.Drawing.Point(96, 272)
        Me.txtUserLesson2.Name = "txtUserLesson2"
        Me.txtUserLesson2.Size = New System.Drawing.Size(80, 21)
        Me.txtUserLesson2.Text = "0"
        Me.txtUserLesson2.ReadOnly = True
        Me.txtUserLesson2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserLesson2)
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(12, 301)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(80, 18)
        Me.Label125.Text = "상담"
        Me.TabPage6.Controls.Add(Me.Label125)
        '
        'txtUserLesson3
        '
        Me.txtUserLesson3.Location = New System.Drawing.Point(96, 298)
        Me.txtUserLesson3.Name = "txtUserLesson3"
        Me.txtUserLesson3.Size = New System.Drawing.Size(80, 21)
        Me.txtUserLesson3.Text = "0"
        Me.txtUserLesson3.ReadOnly = True
        Me.txtUserLesson3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserLesson3)
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(12, 327)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(80, 18)
        Me.Label126.Text = "활동 점수"
        Me.TabPage6.Controls.Add(Me.Label126)
        '
        'txtUserSum
        '
        Me.txtUserSum.Location = New System.Drawing.Point(96, 324)
        Me.txtUserSum.Name = "txtUserSum"
        Me.txtUserSum.Size = New System.Drawing.Size(80, 21)
        Me.txtUserSum.Text = "0"
        Me.txtUserSum.ReadOnly = True
        Me.txtUserSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TabPage6.Controls.Add(Me.txtUserSum)
        '
        'btnPre
        '
        Me.btnPre.Location = New System.Drawing.Point(8, 436)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.Size = New System.Drawing.Size(75, 25)
        Me.btnPre.Text = "◀ 이전"
        Me.Controls.Add(Me.btnPre)
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(88, 436)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 25)
        Me.btnNext.Text = "다음 ▶"
        Me.Controls.Add(Me.btnNext)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(412, 436)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.Text = "확인"
        Me.Controls.Add(Me.btnOK)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(492, 436)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.Text = "취소"
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.WebBrowser1)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ClientSize = New System.Drawing.Size(576, 470)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserAdd2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사용자 정보"
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
