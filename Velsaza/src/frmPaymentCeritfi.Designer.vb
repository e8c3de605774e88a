<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPaymentCeritfi
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayJumin As System.Windows.Forms.TextBox
    Friend WithEvents txtPayName As System.Windows.Forms.TextBox
    Friend WithEvents txtDayPerWeek As System.Windows.Forms.TextBox
    Friend WithEvents txtHourPerDay As System.Windows.Forms.TextBox
    Friend WithEvents txtRealation As System.Windows.Forms.TextBox
    Friend WithEvents txtJumin As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtPayAll As System.Windows.Forms.TextBox
    Friend WithEvents txtPay6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay9 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay12 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay11 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay10 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay8 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay7 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPay1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayWhy As System.Windows.Forms.TextBox
    Friend WithEvents dtpYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtPdName As System.Windows.Forms.TextBox
    Friend WithEvents chkIsPrintDojang As System.Windows.Forms.CheckBox

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPaymentCeritfi))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPayJumin = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPayName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpYear = New System.Windows.Forms.DateTimePicker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDayPerWeek = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtHourPerDay = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtRealation = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtJumin = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtPayAll = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPay6 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPay9 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPay3 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtPay12 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPay11 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPay10 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPay8 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtPay7 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPay5 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPay4 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtPay2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtPay1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPayWhy = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtPdName = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.chkIsPrintDojang = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtAddress2)
        Me.GroupBox1.Controls.Add(Me.txtAddress1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtPayJumin)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtPayName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(648, 96)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "신청인 정보"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(352, 57)
        Me.txtAddress2.MaxLength = 40
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(232, 21)
        Me.txtAddress2.TabIndex = 6
        Me.txtAddress2.Text = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(96, 57)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(248, 21)
        Me.txtAddress1.TabIndex = 5
        Me.txtAddress1.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "주소:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayJumin
        '
        Me.txtPayJumin.Location = New System.Drawing.Point(352, 25)
        Me.txtPayJumin.MaxLength = 13
        Me.txtPayJumin.Name = "txtPayJumin"
        Me.txtPayJumin.Size = New System.Drawing.Size(120, 21)
        Me.txtPayJumin.TabIndex = 3
        Me.txtPayJumin.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(232, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "주민번호(납세번호):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayName
        '
        Me.txtPayName.Location = New System.Drawing.Point(96, 25)
        Me.txtPayName.MaxLength = 10
        Me.txtPayName.Name = "txtPayName"
        Me.txtPayName.Size = New System.Drawing.Size(104, 21)
        Me.txtPayName.TabIndex = 1
        Me.txtPayName.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "성명:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "납입증명서 기준 년도를 선택하세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpYear
        '
        Me.dtpYear.CustomFormat = "yyyy년"
        Me.dtpYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpYear.Location = New System.Drawing.Point(240, 9)
        Me.dtpYear.Name = "dtpYear"
        Me.dtpYear.ShowUpDown = True
        Me.dtpYear.Size = New System.Drawing.Size(96, 21)
        Me.dtpYear.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtDayPerWeek)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtHourPerDay)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtRealation)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtJumin)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(648, 96)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "대상 학원생"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(408, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 23)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "일"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(152, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 23)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "시간"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDayPerWeek
        '
        Me.txtDayPerWeek.Location = New System.Drawing.Point(352, 57)
        Me.txtDayPerWeek.MaxLength = 1
        Me.txtDayPerWeek.Name = "txtDayPerWeek"
        Me.txtDayPerWeek.Size = New System.Drawing.Size(56, 21)
        Me.txtDayPerWeek.TabIndex = 10
        Me.txtDayPerWeek.Text = "5"
        Me.txtDayPerWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(232, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 23)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "1주간 수업일수:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHourPerDay
        '
        Me.txtHourPerDay.Location = New System.Drawing.Point(96, 57)
        Me.txtHourPerDay.MaxLength = 2
        Me.txtHourPerDay.Name = "txtHourPerDay"
        Me.txtHourPerDay.Size = New System.Drawing.Size(56, 21)
        Me.txtHourPerDay.TabIndex = 7
        Me.txtHourPerDay.Text = "3"
        Me.txtHourPerDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(16, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 23)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "1일 수업시간:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRealation
        '
        Me.txtRealation.Location = New System.Drawing.Point(568, 25)
        Me.txtRealation.MaxLength = 6
        Me.txtRealation.Name = "txtRealation"
        Me.txtRealation.Size = New System.Drawing.Size(64, 21)
        Me.txtRealation.TabIndex = 5
        Me.txtRealation.Text = "자"
        Me.txtRealation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(480, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "소득자와관계:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJumin
        '
        Me.txtJumin.Location = New System.Drawing.Point(352, 25)
        Me.txtJumin.MaxLength = 13
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(120, 21)
        Me.txtJumin.TabIndex = 3
        Me.txtJumin.Text = ""
        Me.txtJumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(232, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "주민등록번호:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Location = New System.Drawing.Point(96, 25)
        Me.txtName.MaxLength = 10
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(104, 21)
        Me.txtName.TabIndex = 1
        Me.txtName.TabStop = False
        Me.txtName.Text = ""
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "성명:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtPayAll)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtPay6)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txtPay9)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtPay3)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtPay12)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtPay11)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtPay10)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtPay8)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txtPay7)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtPay5)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtPay4)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtPay2)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtPay1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtPayWhy)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(648, 200)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "수강료 납입 금액"
        '
        'txtPayAll
        '
        Me.txtPayAll.BackColor = System.Drawing.Color.White
        Me.txtPayAll.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayAll.ForeColor = System.Drawing.Color.Blue
        Me.txtPayAll.Location = New System.Drawing.Point(96, 161)
        Me.txtPayAll.Name = "txtPayAll"
        Me.txtPayAll.ReadOnly = True
        Me.txtPayAll.Size = New System.Drawing.Size(104, 21)
        Me.txtPayAll.TabIndex = 25
        Me.txtPayAll.TabStop = False
        Me.txtPayAll.Text = "0"
        Me.txtPayAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "연간합계액:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay6
        '
        Me.txtPay6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay6.Location = New System.Drawing.Point(480, 57)
        Me.txtPay6.MaxLength = 8
        Me.txtPay6.Name = "txtPay6"
        Me.txtPay6.Size = New System.Drawing.Size(104, 21)
        Me.txtPay6.TabIndex = 11
        Me.txtPay6.Text = "0"
        Me.txtPay6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(400, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 23)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "6월:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay9
        '
        Me.txtPay9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay9.Location = New System.Drawing.Point(480, 89)
        Me.txtPay9.MaxLength = 8
        Me.txtPay9.Name = "txtPay9"
        Me.txtPay9.Size = New System.Drawing.Size(104, 21)
        Me.txtPay9.TabIndex = 17
        Me.txtPay9.Text = "0"
        Me.txtPay9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(400, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 23)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "9월:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay3
        '
        Me.txtPay3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay3.Location = New System.Drawing.Point(480, 25)
        Me.txtPay3.MaxLength = 8
        Me.txtPay3.Name = "txtPay3"
        Me.txtPay3.Size = New System.Drawing.Size(104, 21)
        Me.txtPay3.TabIndex = 5
        Me.txtPay3.Text = "0"
        Me.txtPay3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(400, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 23)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "3월:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay12
        '
        Me.txtPay12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay12.Location = New System.Drawing.Point(480, 121)
        Me.txtPay12.MaxLength = 8
        Me.txtPay12.Name = "txtPay12"
        Me.txtPay12.Size = New System.Drawing.Size(104, 21)
        Me.txtPay12.TabIndex = 23
        Me.txtPay12.Text = "0"
        Me.txtPay12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(400, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 23)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "12월:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay11
        '
        Me.txtPay11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay11.Location = New System.Drawing.Point(288, 121)
        Me.txtPay11.MaxLength = 8
        Me.txtPay11.Name = "txtPay11"
        Me.txtPay11.Size = New System.Drawing.Size(104, 21)
        Me.txtPay11.TabIndex = 21
        Me.txtPay11.Text = "0"
        Me.txtPay11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(208, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "11월:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay10
        '
        Me.txtPay10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay10.Location = New System.Drawing.Point(96, 121)
        Me.txtPay10.MaxLength = 8
        Me.txtPay10.Name = "txtPay10"
        Me.txtPay10.Size = New System.Drawing.Size(104, 21)
        Me.txtPay10.TabIndex = 19
        Me.txtPay10.Text = "0"
        Me.txtPay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 23)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "10월:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay8
        '
        Me.txtPay8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay8.Location = New System.Drawing.Point(288, 89)
        Me.txtPay8.MaxLength = 8
        Me.txtPay8.Name = "txtPay8"
        Me.txtPay8.Size = New System.Drawing.Size(104, 21)
        Me.txtPay8.TabIndex = 15
        Me.txtPay8.Text = "0"
        Me.txtPay8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(208, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 23)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "8월:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay7
        '
        Me.txtPay7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay7.Location = New System.Drawing.Point(96, 89)
        Me.txtPay7.MaxLength = 8
        Me.txtPay7.Name = "txtPay7"
        Me.txtPay7.Size = New System.Drawing.Size(104, 21)
        Me.txtPay7.TabIndex = 13
        Me.txtPay7.Text = "0"
        Me.txtPay7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 23)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "7월:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay5
        '
        Me.txtPay5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay5.Location = New System.Drawing.Point(288, 57)
        Me.txtPay5.MaxLength = 8
        Me.txtPay5.Name = "txtPay5"
        Me.txtPay5.Size = New System.Drawing.Size(104, 21)
        Me.txtPay5.TabIndex = 9
        Me.txtPay5.Text = "0"
        Me.txtPay5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(208, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "5월:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay4
        '
        Me.txtPay4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay4.Location = New System.Drawing.Point(96, 57)
        Me.txtPay4.MaxLength = 8
        Me.txtPay4.Name = "txtPay4"
        Me.txtPay4.Size = New System.Drawing.Size(104, 21)
        Me.txtPay4.TabIndex = 7
        Me.txtPay4.Text = "0"
        Me.txtPay4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 23)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "4월:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay2
        '
        Me.txtPay2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay2.Location = New System.Drawing.Point(288, 25)
        Me.txtPay2.MaxLength = 8
        Me.txtPay2.Name = "txtPay2"
        Me.txtPay2.Size = New System.Drawing.Size(104, 21)
        Me.txtPay2.TabIndex = 3
        Me.txtPay2.Text = "0"
        Me.txtPay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(208, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "2월:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPay1
        '
        Me.txtPay1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPay1.Location = New System.Drawing.Point(96, 25)
        Me.txtPay1.MaxLength = 8
        Me.txtPay1.Name = "txtPay1"
        Me.txtPay1.Size = New System.Drawing.Size(104, 21)
        Me.txtPay1.TabIndex = 1
        Me.txtPay1.Text = "0"
        Me.txtPay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "1월:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayWhy
        '
        Me.txtPayWhy.Location = New System.Drawing.Point(288, 161)
        Me.txtPayWhy.Name = "txtPayWhy"
        Me.txtPayWhy.Size = New System.Drawing.Size(296, 21)
        Me.txtPayWhy.TabIndex = 27
        Me.txtPayWhy.Text = "소득공제용"
        Me.txtPayWhy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(208, 160)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 23)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "용도:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrint
        '
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Location = New System.Drawing.Point(376, 528)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 24)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "바로출력"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(568, 528)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "창 닫기"
        '
        'btnPreview
        '
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreview.Location = New System.Drawing.Point(472, 528)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(88, 24)
        Me.btnPreview.TabIndex = 3
        Me.btnPreview.Text = "미리보기"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkIsPrintDojang)
        Me.GroupBox4.Controls.Add(Me.txtPdName)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(9, 456)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(648, 64)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "원장님 정보"
        '
        'txtPdName
        '
        Me.txtPdName.Location = New System.Drawing.Point(96, 25)
        Me.txtPdName.MaxLength = 10
        Me.txtPdName.Name = "txtPdName"
        Me.txtPdName.Size = New System.Drawing.Size(104, 21)
        Me.txtPdName.TabIndex = 1
        Me.txtPdName.Text = ""
        Me.txtPdName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(16, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 23)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "성명:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIsPrintDojang
        '
        Me.chkIsPrintDojang.Checked = True
        Me.chkIsPrintDojang.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsPrintDojang.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIsPrintDojang.Location = New System.Drawing.Point(208, 23)
        Me.chkIsPrintDojang.Name = "chkIsPrintDojang"
        Me.chkIsPrintDojang.Size = New System.Drawing.Size(224, 24)
        Me.chkIsPrintDojang.TabIndex = 2
        Me.chkIsPrintDojang.Text = "도장 이미지 출력"
        '
        'frmPaymentCeritfi
        '
        Me.AcceptButton = Me.btnPreview
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(666, 560)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.dtpYear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPaymentCeritfi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강료 납입 증명서 출력"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
