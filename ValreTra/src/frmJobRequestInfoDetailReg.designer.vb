<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJobRequestInfoDetailReg
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJobRequestInfoDetailReg))
        Me.pnFeedBack = New VistaControls.VistaPanel
        Me.rdoTestD = New System.Windows.Forms.RadioButton
        Me.rdoTestC = New System.Windows.Forms.RadioButton
        Me.rdoTestB = New System.Windows.Forms.RadioButton
        Me.rdoTestA = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFeedBack = New VistaControls.VistaBox
        Me.lblTargetVersion = New System.Windows.Forms.Label
        Me.lblAnswer = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTargetVersion = New VistaControls.VistaBox
        Me.txtAnswer = New VistaControls.VistaBox
        Me.txtTargetMember = New VistaControls.VistaBox
        Me.txtErrorRout = New VistaControls.VistaBox
        Me.txtRequest = New VistaControls.VistaBox
        Me.txtRequester = New VistaControls.VistaBox
        Me.btnFeedBack = New VistaControls.VistaButton
        Me.VistaPanel7 = New VistaControls.VistaPanel
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFormText = New VistaControls.VistaBox
        Me.txtTitle = New VistaControls.VistaBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnCancel = New VistaControls.VistaButton
        Me.btnOK = New VistaControls.VistaButton
        Me.pn = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.btnStatusUpdate = New VistaControls.VistaButton
        Me.pnFeedBack.SuspendLayout()
        Me.VistaPanel7.SuspendLayout()
        Me.pn.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnFeedBack
        '
        Me.pnFeedBack.Controls.Add(Me.rdoTestD)
        Me.pnFeedBack.Controls.Add(Me.rdoTestC)
        Me.pnFeedBack.Controls.Add(Me.rdoTestB)
        Me.pnFeedBack.Controls.Add(Me.rdoTestA)
        Me.pnFeedBack.Controls.Add(Me.Label1)
        Me.pnFeedBack.Controls.Add(Me.Label6)
        Me.pnFeedBack.Controls.Add(Me.Label10)
        Me.pnFeedBack.Controls.Add(Me.Label9)
        Me.pnFeedBack.Controls.Add(Me.Label12)
        Me.pnFeedBack.Controls.Add(Me.Label4)
        Me.pnFeedBack.Controls.Add(Me.txtFeedBack)
        Me.pnFeedBack.Controls.Add(Me.lblTargetVersion)
        Me.pnFeedBack.Controls.Add(Me.lblAnswer)
        Me.pnFeedBack.Controls.Add(Me.Label5)
        Me.pnFeedBack.Controls.Add(Me.txtTargetVersion)
        Me.pnFeedBack.Controls.Add(Me.txtAnswer)
        Me.pnFeedBack.Controls.Add(Me.txtTargetMember)
        Me.pnFeedBack.Controls.Add(Me.txtErrorRout)
        Me.pnFeedBack.Controls.Add(Me.txtRequest)
        Me.pnFeedBack.Controls.Add(Me.txtRequester)
        Me.pnFeedBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnFeedBack.Location = New System.Drawing.Point(0, 128)
        Me.pnFeedBack.Name = "pnFeedBack"
        Me.pnFeedBack.Size = New System.Drawing.Size(674, 470)
        Me.pnFeedBack.Style3D = True
        Me.pnFeedBack.StyleNo = False
        Me.pnFeedBack.StyleNoOutLine = False
        Me.pnFeedBack.StyleToolBar = False
        Me.pnFeedBack.TabIndex = 2
        '
        'rdoTestD
        '
        Me.rdoTestD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoTestD.BackColor = System.Drawing.Color.Transparent
        Me.rdoTestD.Location = New System.Drawing.Point(480, 363)
        Me.rdoTestD.Name = "rdoTestD"
        Me.rdoTestD.Size = New System.Drawing.Size(104, 24)
        Me.rdoTestD.TabIndex = 17
        Me.rdoTestD.Text = "테스트불필요"
        Me.rdoTestD.UseVisualStyleBackColor = False
        '
        'rdoTestC
        '
        Me.rdoTestC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoTestC.BackColor = System.Drawing.Color.Transparent
        Me.rdoTestC.Location = New System.Drawing.Point(368, 363)
        Me.rdoTestC.Name = "rdoTestC"
        Me.rdoTestC.Size = New System.Drawing.Size(104, 24)
        Me.rdoTestC.TabIndex = 16
        Me.rdoTestC.Text = "재연불가"
        Me.rdoTestC.UseVisualStyleBackColor = False
        '
        'rdoTestB
        '
        Me.rdoTestB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoTestB.BackColor = System.Drawing.Color.Transparent
        Me.rdoTestB.Location = New System.Drawing.Point(232, 363)
        Me.rdoTestB.Name = "rdoTestB"
        Me.rdoTestB.Size = New System.Drawing.Size(128, 24)
        Me.rdoTestB.TabIndex = 15
        Me.rdoTestB.Text = "접수자는 이상없음"
        Me.rdoTestB.UseVisualStyleBackColor = False
        '
        'rdoTestA
        '
        Me.rdoTestA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rdoTestA.BackColor = System.Drawing.Color.Transparent
        Me.rdoTestA.Location = New System.Drawing.Point(104, 363)
        Me.rdoTestA.Name = "rdoTestA"
        Me.rdoTestA.Size = New System.Drawing.Size(120, 24)
        Me.rdoTestA.TabIndex = 14
        Me.rdoTestA.Text = "접수자 동일증상"
        Me.rdoTestA.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "요청 메모"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 395)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "피드백:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(16, 254)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "재연방법:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "대상:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(16, 363)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 23)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "접수자테스트:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "메모:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFeedBack
        '
        Me.txtFeedBack.AcceptsReturn = True
        Me.txtFeedBack.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFeedBack.BackColor = System.Drawing.Color.White
        Me.txtFeedBack.fnSetEnterToTabTF = False
        Me.txtFeedBack.ForeColor = System.Drawing.Color.Black
        Me.txtFeedBack.InputAutoComma = False
        Me.txtFeedBack.InputDecimalPoint = False
        Me.txtFeedBack.InputMinus = False
        Me.txtFeedBack.InputNumber = False
        Me.txtFeedBack.InputPlus = False
        Me.txtFeedBack.InputRequire = False
        Me.txtFeedBack.Location = New System.Drawing.Point(104, 395)
        Me.txtFeedBack.MaxLength = 1000
        Me.txtFeedBack.Multiline = True
        Me.txtFeedBack.Name = "txtFeedBack"
        Me.txtFeedBack.ReadOnly = True
        Me.txtFeedBack.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFeedBack.SetBackColorChange = True
        Me.txtFeedBack.Size = New System.Drawing.Size(554, 59)
        Me.txtFeedBack.TabIndex = 19
        Me.txtFeedBack.TextDefault = ""
        '
        'lblTargetVersion
        '
        Me.lblTargetVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblTargetVersion.Location = New System.Drawing.Point(240, 48)
        Me.lblTargetVersion.Name = "lblTargetVersion"
        Me.lblTargetVersion.Size = New System.Drawing.Size(72, 23)
        Me.lblTargetVersion.TabIndex = 3
        Me.lblTargetVersion.Text = "적용버전:"
        Me.lblTargetVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTargetVersion.Visible = False
        '
        'lblAnswer
        '
        Me.lblAnswer.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer.Location = New System.Drawing.Point(440, 48)
        Me.lblAnswer.Name = "lblAnswer"
        Me.lblAnswer.Size = New System.Drawing.Size(72, 23)
        Me.lblAnswer.TabIndex = 5
        Me.lblAnswer.Text = "답변자:"
        Me.lblAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAnswer.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(16, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "작성자:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTargetVersion
        '
        Me.txtTargetVersion.BackColor = System.Drawing.Color.White
        Me.txtTargetVersion.fnSetEnterToTabTF = False
        Me.txtTargetVersion.ForeColor = System.Drawing.Color.Black
        Me.txtTargetVersion.InputAutoComma = False
        Me.txtTargetVersion.InputDecimalPoint = False
        Me.txtTargetVersion.InputMinus = False
        Me.txtTargetVersion.InputNumber = False
        Me.txtTargetVersion.InputPlus = False
        Me.txtTargetVersion.InputRequire = False
        Me.txtTargetVersion.Location = New System.Drawing.Point(320, 49)
        Me.txtTargetVersion.MaxLength = 100
        Me.txtTargetVersion.Name = "txtTargetVersion"
        Me.txtTargetVersion.SetBackColorChange = True
        Me.txtTargetVersion.Size = New System.Drawing.Size(104, 21)
        Me.txtTargetVersion.TabIndex = 4
        Me.txtTargetVersion.TextDefault = ""
        Me.txtTargetVersion.Visible = False
        '
        'txtAnswer
        '
        Me.txtAnswer.BackColor = System.Drawing.Color.White
        Me.txtAnswer.fnSetEnterToTabTF = False
        Me.txtAnswer.ForeColor = System.Drawing.Color.Black
        Me.txtAnswer.InputAutoComma = False
        Me.txtAnswer.InputDecimalPoint = False
        Me.txtAnswer.InputMinus = False
        Me.txtAnswer.InputNumber = False
        Me.txtAnswer.InputPlus = False
        Me.txtAnswer.InputRequire = False
        Me.txtAnswer.Location = New System.Drawing.Point(512, 49)
        Me.txtAnswer.MaxLength = 100
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.SetBackColorChange = True
        Me.txtAnswer.Size = New System.Drawing.Size(80, 21)
        Me.txtAnswer.TabIndex = 6
        Me.txtAnswer.Text = "홍길동"
        Me.txtAnswer.TextDefault = ""
        Me.txtAnswer.Visible = False
        '
        'txtTargetMember
        '
        Me.txtTargetMember.AcceptsReturn = True
        Me.txtTargetMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTargetMember.BackColor = System.Drawing.Color.White
        Me.txtTargetMember.fnSetEnterToTabTF = False
        Me.txtTargetMember.ForeColor = System.Drawing.Color.Black
        Me.txtTargetMember.InputAutoComma = False
        Me.txtTargetMember.InputDecimalPoint = False
        Me.txtTargetMember.InputMinus = False
        Me.txtTargetMember.InputNumber = False
        Me.txtTargetMember.InputPlus = False
        Me.txtTargetMember.InputRequire = False
        Me.txtTargetMember.Location = New System.Drawing.Point(104, 80)
        Me.txtTargetMember.MaxLength = 3000
        Me.txtTargetMember.Name = "txtTargetMember"
        Me.txtTargetMember.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTargetMember.SetBackColorChange = True
        Me.txtTargetMember.Size = New System.Drawing.Size(554, 21)
        Me.txtTargetMember.TabIndex = 8
        Me.txtTargetMember.TextDefault = ""
        '
        'txtErrorRout
        '
        Me.txtErrorRout.AcceptsReturn = True
        Me.txtErrorRout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtErrorRout.BackColor = System.Drawing.Color.White
        Me.txtErrorRout.fnSetEnterToTabTF = False
        Me.txtErrorRout.ForeColor = System.Drawing.Color.Black
        Me.txtErrorRout.InputAutoComma = False
        Me.txtErrorRout.InputDecimalPoint = False
        Me.txtErrorRout.InputMinus = False
        Me.txtErrorRout.InputNumber = False
        Me.txtErrorRout.InputPlus = False
        Me.txtErrorRout.InputRequire = False
        Me.txtErrorRout.Location = New System.Drawing.Point(104, 256)
        Me.txtErrorRout.MaxLength = 3000
        Me.txtErrorRout.Multiline = True
        Me.txtErrorRout.Name = "txtErrorRout"
        Me.txtErrorRout.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtErrorRout.SetBackColorChange = True
        Me.txtErrorRout.Size = New System.Drawing.Size(554, 99)
        Me.txtErrorRout.TabIndex = 12
        Me.txtErrorRout.TextDefault = ""
        '
        'txtRequest
        '
        Me.txtRequest.AcceptsReturn = True
        Me.txtRequest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRequest.BackColor = System.Drawing.Color.White
        Me.txtRequest.fnSetEnterToTabTF = False
        Me.txtRequest.ForeColor = System.Drawing.Color.Black
        Me.txtRequest.InputAutoComma = False
        Me.txtRequest.InputDecimalPoint = False
        Me.txtRequest.InputMinus = False
        Me.txtRequest.InputNumber = False
        Me.txtRequest.InputPlus = False
        Me.txtRequest.InputRequire = False
        Me.txtRequest.Location = New System.Drawing.Point(104, 112)
        Me.txtRequest.MaxLength = 3000
        Me.txtRequest.Multiline = True
        Me.txtRequest.Name = "txtRequest"
        Me.txtRequest.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRequest.SetBackColorChange = True
        Me.txtRequest.Size = New System.Drawing.Size(554, 136)
        Me.txtRequest.TabIndex = 10
        Me.txtRequest.TextDefault = ""
        '
        'txtRequester
        '
        Me.txtRequester.BackColor = System.Drawing.Color.White
        Me.txtRequester.fnSetEnterToTabTF = False
        Me.txtRequester.ForeColor = System.Drawing.Color.Black
        Me.txtRequester.InputAutoComma = False
        Me.txtRequester.InputDecimalPoint = False
        Me.txtRequester.InputMinus = False
        Me.txtRequester.InputNumber = False
        Me.txtRequester.InputPlus = False
        Me.txtRequester.InputRequire = False
        Me.txtRequester.Location = New System.Drawing.Point(104, 49)
        Me.txtRequester.MaxLength = 100
        Me.txtRequester.Name = "txtRequester"
        Me.txtRequester.SetBackColorChange = True
        Me.txtRequester.Size = New System.Drawing.Size(120, 21)
        Me.txtRequester.TabIndex = 2
        Me.txtRequester.TextDefault = ""
        '
        'btnFeedBack
        '
        Me.btnFeedBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFeedBack.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnFeedBack.Location = New System.Drawing.Point(8, 612)
        Me.btnFeedBack.Name = "btnFeedBack"
        Me.btnFeedBack.SetImageXGap = 0
        Me.btnFeedBack.SetImageYGap = 0
        Me.btnFeedBack.SetXGap = 0
        Me.btnFeedBack.SetYGap = 0
        Me.btnFeedBack.Size = New System.Drawing.Size(88, 24)
        Me.btnFeedBack.TabIndex = 3
        Me.btnFeedBack.Text = "메시지"
        Me.btnFeedBack.UseVisualStyleBackColor = True
        Me.btnFeedBack.Visible = False
        '
        'VistaPanel7
        '
        Me.VistaPanel7.Controls.Add(Me.cboStatus)
        Me.VistaPanel7.Controls.Add(Me.Label8)
        Me.VistaPanel7.Controls.Add(Me.cboLevel)
        Me.VistaPanel7.Controls.Add(Me.Label7)
        Me.VistaPanel7.Controls.Add(Me.Label3)
        Me.VistaPanel7.Controls.Add(Me.Label2)
        Me.VistaPanel7.Controls.Add(Me.txtFormText)
        Me.VistaPanel7.Controls.Add(Me.txtTitle)
        Me.VistaPanel7.Controls.Add(Me.Label11)
        Me.VistaPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaPanel7.Location = New System.Drawing.Point(0, 0)
        Me.VistaPanel7.Name = "VistaPanel7"
        Me.VistaPanel7.Size = New System.Drawing.Size(674, 120)
        Me.VistaPanel7.Style3D = True
        Me.VistaPanel7.StyleNo = False
        Me.VistaPanel7.StyleNoOutLine = False
        Me.VistaPanel7.StyleToolBar = False
        Me.VistaPanel7.TabIndex = 0
        '
        'cboStatus
        '
        Me.cboStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboStatus.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(538, 49)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(120, 21)
        Me.cboStatus.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(466, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "상태:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLevel
        '
        Me.cboLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboLevel.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboLevel.FormattingEnabled = True
        Me.cboLevel.Location = New System.Drawing.Point(538, 81)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(120, 21)
        Me.cboLevel.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(466, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "우선순위:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "폼 이름:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "제목:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFormText
        '
        Me.txtFormText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFormText.BackColor = System.Drawing.Color.White
        Me.txtFormText.fnSetEnterToTabTF = False
        Me.txtFormText.ForeColor = System.Drawing.Color.Black
        Me.txtFormText.InputAutoComma = False
        Me.txtFormText.InputDecimalPoint = False
        Me.txtFormText.InputMinus = False
        Me.txtFormText.InputNumber = False
        Me.txtFormText.InputPlus = False
        Me.txtFormText.InputRequire = False
        Me.txtFormText.Location = New System.Drawing.Point(104, 81)
        Me.txtFormText.MaxLength = 100
        Me.txtFormText.Name = "txtFormText"
        Me.txtFormText.SetBackColorChange = True
        Me.txtFormText.Size = New System.Drawing.Size(354, 21)
        Me.txtFormText.TabIndex = 6
        Me.txtFormText.TextDefault = ""
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.BackColor = System.Drawing.Color.White
        Me.txtTitle.fnSetEnterToTabTF = False
        Me.txtTitle.ForeColor = System.Drawing.Color.Black
        Me.txtTitle.InputAutoComma = False
        Me.txtTitle.InputDecimalPoint = False
        Me.txtTitle.InputMinus = False
        Me.txtTitle.InputNumber = False
        Me.txtTitle.InputPlus = False
        Me.txtTitle.InputRequire = False
        Me.txtTitle.Location = New System.Drawing.Point(104, 49)
        Me.txtTitle.MaxLength = 100
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.SetBackColorChange = True
        Me.txtTitle.Size = New System.Drawing.Size(354, 21)
        Me.txtTitle.TabIndex = 2
        Me.txtTitle.TextDefault = ""
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "요청 사항 정보"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(594, 616)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetImageXGap = 0
        Me.btnCancel.SetImageYGap = 0
        Me.btnCancel.SetXGap = 0
        Me.btnCancel.SetYGap = 0
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "닫기"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnOK.Location = New System.Drawing.Point(498, 616)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.SetImageXGap = 0
        Me.btnOK.SetImageYGap = 0
        Me.btnOK.SetXGap = 0
        Me.btnOK.SetYGap = 0
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'pn
        '
        Me.pn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pn.BackColor = System.Drawing.Color.Transparent
        Me.pn.Controls.Add(Me.pnFeedBack)
        Me.pn.Controls.Add(Me.Splitter1)
        Me.pn.Controls.Add(Me.VistaPanel7)
        Me.pn.Location = New System.Drawing.Point(8, 8)
        Me.pn.Name = "pn"
        Me.pn.Size = New System.Drawing.Size(674, 598)
        Me.pn.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 120)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(674, 8)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'btnStatusUpdate
        '
        Me.btnStatusUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStatusUpdate.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnStatusUpdate.Location = New System.Drawing.Point(104, 612)
        Me.btnStatusUpdate.Name = "btnStatusUpdate"
        Me.btnStatusUpdate.SetImageXGap = 0
        Me.btnStatusUpdate.SetImageYGap = 0
        Me.btnStatusUpdate.SetXGap = 0
        Me.btnStatusUpdate.SetYGap = 0
        Me.btnStatusUpdate.Size = New System.Drawing.Size(88, 24)
        Me.btnStatusUpdate.TabIndex = 3
        Me.btnStatusUpdate.Text = "업데이트예정"
        Me.btnStatusUpdate.UseVisualStyleBackColor = True
        Me.btnStatusUpdate.Visible = False
        '
        'frmJobRequestInfoDetailReg
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(688, 646)
        Me.Controls.Add(Me.btnStatusUpdate)
        Me.Controls.Add(Me.btnFeedBack)
        Me.Controls.Add(Me.pn)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(702, 668)
        Me.Name = "frmJobRequestInfoDetailReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "요청사항 메모 추가"
        Me.pnFeedBack.ResumeLayout(False)
        Me.pnFeedBack.PerformLayout()
        Me.VistaPanel7.ResumeLayout(False)
        Me.VistaPanel7.PerformLayout()
        Me.pn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend pnFeedBack As VistaControls.VistaPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend txtRequest As VistaControls.VistaBox
    Friend VistaPanel7 As VistaControls.VistaPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtRequester As VistaControls.VistaBox
    Friend txtFormText As VistaControls.VistaBox
    Friend txtTitle As VistaControls.VistaBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend txtFeedBack As VistaControls.VistaBox
    Public WithEvents btnCancel As VistaControls.VistaButton
    Public WithEvents btnOK As VistaControls.VistaButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblAnswer As System.Windows.Forms.Label
    Friend txtAnswer As VistaControls.VistaBox
    Friend WithEvents lblTargetVersion As System.Windows.Forms.Label
    Friend txtTargetVersion As VistaControls.VistaBox
    Public WithEvents btnFeedBack As VistaControls.VistaButton
    Friend WithEvents pn As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend txtTargetMember As VistaControls.VistaBox
    Friend txtErrorRout As VistaControls.VistaBox
    Friend WithEvents rdoTestD As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTestC As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTestB As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTestA As System.Windows.Forms.RadioButton
    Public WithEvents btnStatusUpdate As VistaControls.VistaButton

End Class
