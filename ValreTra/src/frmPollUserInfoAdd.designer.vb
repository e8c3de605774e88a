<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPollUserInfoAdd
    Inherits ValreTra.frm0ShowDialog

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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기로는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPollUserInfoAdd))
        Me.VistaPanel1 = New VistaControls.VistaPanel
        Me.lblAddress = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.VistaPanel2 = New VistaControls.VistaPanel
        Me.lblNotify = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAddress1 = New VistaControls.VistaBox
        Me.txtAddress2 = New VistaControls.VistaBox
        Me.txtZip = New VistaControls.VistaBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblZip = New System.Windows.Forms.Label
        Me.btnSearchZip = New ValreTra.NControlMiniButton
        Me.rdoMale = New System.Windows.Forms.RadioButton
        Me.rdoFemale = New System.Windows.Forms.RadioButton
        Me.cboAge = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUserName = New VistaControls.VistaBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUserMobile = New ValreTra.NControlPhoneValue
        Me.Label6 = New System.Windows.Forms.Label
        Me.VistaPanel1.SuspendLayout()
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 360)
        Me.btnErrorReports.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(496, 360)
        Me.btnCancel.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(400, 360)
        Me.btnOK.TabIndex = 2
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.lblAddress)
        Me.VistaPanel1.Controls.Add(Me.Label11)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(576, 72)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.Black
        Me.lblAddress.Location = New System.Drawing.Point(16, 40)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(512, 23)
        Me.lblAddress.TabIndex = 1
        Me.lblAddress.Text = "본격적인 설문에 앞서 아래의 설문자 정보를 입력하여 주세요."
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(512, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "설문에 응해주셔서 대단히 감사합니다."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.lblNotify)
        Me.VistaPanel2.Controls.Add(Me.Label5)
        Me.VistaPanel2.Controls.Add(Me.txtAddress1)
        Me.VistaPanel2.Controls.Add(Me.txtAddress2)
        Me.VistaPanel2.Controls.Add(Me.txtZip)
        Me.VistaPanel2.Controls.Add(Me.Label4)
        Me.VistaPanel2.Controls.Add(Me.lblZip)
        Me.VistaPanel2.Controls.Add(Me.btnSearchZip)
        Me.VistaPanel2.Controls.Add(Me.rdoMale)
        Me.VistaPanel2.Controls.Add(Me.rdoFemale)
        Me.VistaPanel2.Controls.Add(Me.cboAge)
        Me.VistaPanel2.Controls.Add(Me.Label3)
        Me.VistaPanel2.Controls.Add(Me.Label2)
        Me.VistaPanel2.Controls.Add(Me.txtUserName)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.txtUserMobile)
        Me.VistaPanel2.Controls.Add(Me.Label6)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 88)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(576, 264)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'lblNotify
        '
        Me.lblNotify.BackColor = System.Drawing.Color.Transparent
        Me.lblNotify.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNotify.ForeColor = System.Drawing.Color.Gray
        Me.lblNotify.Location = New System.Drawing.Point(16, 232)
        Me.lblNotify.Name = "lblNotify"
        Me.lblNotify.Size = New System.Drawing.Size(544, 23)
        Me.lblNotify.TabIndex = 16
        Me.lblNotify.Text = "*입력한 주소는 경품 배송을 위하여 활용됩니다."
        Me.lblNotify.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(16, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(544, 23)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "*(주)샘플소프트는 설문과 관련하여 유선상의 연락은 하지않습니다."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress1.ForeColor = System.Drawing.Color.Black
        Me.txtAddress1.InputAutoComma = False
        Me.txtAddress1.InputDecimalPoint = False
        Me.txtAddress1.InputMinus = False
        Me.txtAddress1.InputNumber = False
        Me.txtAddress1.InputPlus = False
        Me.txtAddress1.InputRequire = False
        Me.txtAddress1.Location = New System.Drawing.Point(253, 145)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.SetBackColorChange = True
        Me.txtAddress1.Size = New System.Drawing.Size(307, 21)
        Me.txtAddress1.TabIndex = 12
        Me.txtAddress1.TextDefault = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress2.InputAutoComma = False
        Me.txtAddress2.InputDecimalPoint = False
        Me.txtAddress2.InputMinus = False
        Me.txtAddress2.InputNumber = False
        Me.txtAddress2.InputPlus = False
        Me.txtAddress2.InputRequire = False
        Me.txtAddress2.Location = New System.Drawing.Point(112, 177)
        Me.txtAddress2.MaxLength = 40
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.SetBackColorChange = True
        Me.txtAddress2.Size = New System.Drawing.Size(448, 21)
        Me.txtAddress2.TabIndex = 14
        Me.txtAddress2.TextDefault = ""
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.Color.White
        Me.txtZip.ForeColor = System.Drawing.Color.Black
        Me.txtZip.InputAutoComma = False
        Me.txtZip.InputDecimalPoint = False
        Me.txtZip.InputMinus = False
        Me.txtZip.InputNumber = False
        Me.txtZip.InputPlus = False
        Me.txtZip.InputRequire = False
        Me.txtZip.Location = New System.Drawing.Point(112, 145)
        Me.txtZip.MaxLength = 7
        Me.txtZip.Name = "txtZip"
        Me.txtZip.ReadOnly = True
        Me.txtZip.SetBackColorChange = True
        Me.txtZip.Size = New System.Drawing.Size(104, 21)
        Me.txtZip.TabIndex = 10
        Me.txtZip.TabStop = False
        Me.txtZip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtZip.TextDefault = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "주소:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZip
        '
        Me.lblZip.BackColor = System.Drawing.Color.Transparent
        Me.lblZip.Location = New System.Drawing.Point(16, 144)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(88, 23)
        Me.lblZip.TabIndex = 9
        Me.lblZip.Text = "우편번호:"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearchZip
        '
        Me.btnSearchZip.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearchZip.BackgroundImage = CType(resources.GetObject("btnSearchZip.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchZip.ButtonEnabled = True
        Me.btnSearchZip.ButtonType = 0
        Me.btnSearchZip.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeSearch
        Me.btnSearchZip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchZip.Location = New System.Drawing.Point(214, 145)
        Me.btnSearchZip.Name = "btnSearchZip"
        Me.btnSearchZip.Size = New System.Drawing.Size(40, 21)
        Me.btnSearchZip.TabIndex = 11
        '
        'rdoMale
        '
        Me.rdoMale.BackColor = System.Drawing.Color.Transparent
        Me.rdoMale.Checked = True
        Me.rdoMale.Location = New System.Drawing.Point(112, 79)
        Me.rdoMale.Name = "rdoMale"
        Me.rdoMale.Size = New System.Drawing.Size(64, 24)
        Me.rdoMale.TabIndex = 5
        Me.rdoMale.TabStop = True
        Me.rdoMale.Text = "남성"
        Me.rdoMale.UseVisualStyleBackColor = False
        '
        'rdoFemale
        '
        Me.rdoFemale.BackColor = System.Drawing.Color.Transparent
        Me.rdoFemale.Location = New System.Drawing.Point(184, 79)
        Me.rdoFemale.Name = "rdoFemale"
        Me.rdoFemale.Size = New System.Drawing.Size(64, 24)
        Me.rdoFemale.TabIndex = 6
        Me.rdoFemale.Text = "여성"
        Me.rdoFemale.UseVisualStyleBackColor = False
        '
        'cboAge
        '
        Me.cboAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboAge.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboAge.FormattingEnabled = True
        Me.cboAge.Location = New System.Drawing.Point(112, 113)
        Me.cboAge.Name = "cboAge"
        Me.cboAge.Size = New System.Drawing.Size(120, 21)
        Me.cboAge.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "연령대:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "성별:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.InputAutoComma = False
        Me.txtUserName.InputDecimalPoint = False
        Me.txtUserName.InputMinus = False
        Me.txtUserName.InputNumber = False
        Me.txtUserName.InputPlus = False
        Me.txtUserName.InputRequire = False
        Me.txtUserName.Location = New System.Drawing.Point(112, 17)
        Me.txtUserName.MaxLength = 10
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.SetBackColorChange = True
        Me.txtUserName.Size = New System.Drawing.Size(120, 21)
        Me.txtUserName.TabIndex = 1
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUserName.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "이름:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserMobile
        '
        Me.txtUserMobile.BackColor = System.Drawing.Color.Transparent
        Me.txtUserMobile.fnNumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtUserMobile.fnReadOnly = False
        Me.txtUserMobile.fnSetNumber = "010--"
        Me.txtUserMobile.Location = New System.Drawing.Point(112, 48)
        Me.txtUserMobile.Name = "txtUserMobile"
        Me.txtUserMobile.NumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtUserMobile.SetNumber = "010--"
        Me.txtUserMobile.Size = New System.Drawing.Size(232, 23)
        Me.txtUserMobile.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "휴대폰번호:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPollUserInfoAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(592, 392)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmPollUserInfoAdd"
        Me.Text = "설문자 정보 입력"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As VistaControls.VistaPanel
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend VistaPanel2 As VistaControls.VistaPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUserMobile As ValreTra.NControlPhoneValue
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend txtUserName As VistaControls.VistaBox
    Friend WithEvents cboAge As System.Windows.Forms.ComboBox
    Friend WithEvents rdoMale As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFemale As System.Windows.Forms.RadioButton
    Friend WithEvents lblNotify As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtAddress1 As VistaControls.VistaBox
    Friend txtAddress2 As VistaControls.VistaBox
    Friend txtZip As VistaControls.VistaBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents btnSearchZip As ValreTra.NControlMiniButton
End Class
