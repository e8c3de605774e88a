Partial Class frmCarAdd
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpCarInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblPoint3 As System.Windows.Forms.Label
    Friend WithEvents lblPoint2 As System.Windows.Forms.Label
    Friend WithEvents txtPoint3 As System.Windows.Forms.TextBox
    Friend WithEvents cboCarMobile1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtCarMobile2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCarMobile3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCarMobile As System.Windows.Forms.Label
    Friend WithEvents txtCarDriver As System.Windows.Forms.TextBox
    Friend WithEvents lblCarDriver As System.Windows.Forms.Label
    Friend WithEvents txtPoint2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPoint1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPoint1 As System.Windows.Forms.Label
    Friend WithEvents txtCarNum As System.Windows.Forms.TextBox
    Friend WithEvents lblCarNum As System.Windows.Forms.Label
    Friend WithEvents txtCarDiv As System.Windows.Forms.TextBox
    Friend WithEvents lblCarDiv As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCarAdd))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpCarInfo = New System.Windows.Forms.GroupBox
        Me.lblPoint3 = New System.Windows.Forms.Label
        Me.lblPoint2 = New System.Windows.Forms.Label
        Me.txtPoint3 = New System.Windows.Forms.TextBox
        Me.cboCarMobile1 = New System.Windows.Forms.ComboBox
        Me.txtCarMobile2 = New System.Windows.Forms.TextBox
        Me.txtCarMobile3 = New System.Windows.Forms.TextBox
        Me.lblCarMobile = New System.Windows.Forms.Label
        Me.txtCarDriver = New System.Windows.Forms.TextBox
        Me.lblCarDriver = New System.Windows.Forms.Label
        Me.txtPoint2 = New System.Windows.Forms.TextBox
        Me.txtPoint1 = New System.Windows.Forms.TextBox
        Me.lblPoint1 = New System.Windows.Forms.Label
        Me.txtCarNum = New System.Windows.Forms.TextBox
        Me.lblCarNum = New System.Windows.Forms.Label
        Me.txtCarDiv = New System.Windows.Forms.TextBox
        Me.lblCarDiv = New System.Windows.Forms.Label
        Me.grpCarInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(216, 304)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(312, 304)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'grpCarInfo
        '
        Me.grpCarInfo.Controls.Add(Me.lblPoint3)
        Me.grpCarInfo.Controls.Add(Me.lblPoint2)
        Me.grpCarInfo.Controls.Add(Me.txtPoint3)
        Me.grpCarInfo.Controls.Add(Me.cboCarMobile1)
        Me.grpCarInfo.Controls.Add(Me.txtCarMobile2)
        Me.grpCarInfo.Controls.Add(Me.txtCarMobile3)
        Me.grpCarInfo.Controls.Add(Me.lblCarMobile)
        Me.grpCarInfo.Controls.Add(Me.txtCarDriver)
        Me.grpCarInfo.Controls.Add(Me.lblCarDriver)
        Me.grpCarInfo.Controls.Add(Me.txtPoint2)
        Me.grpCarInfo.Controls.Add(Me.txtPoint1)
        Me.grpCarInfo.Controls.Add(Me.lblPoint1)
        Me.grpCarInfo.Controls.Add(Me.txtCarNum)
        Me.grpCarInfo.Controls.Add(Me.lblCarNum)
        Me.grpCarInfo.Controls.Add(Me.txtCarDiv)
        Me.grpCarInfo.Controls.Add(Me.lblCarDiv)
        Me.grpCarInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCarInfo.Location = New System.Drawing.Point(8, 8)
        Me.grpCarInfo.Name = "grpCarInfo"
        Me.grpCarInfo.Size = New System.Drawing.Size(392, 288)
        Me.grpCarInfo.TabIndex = 3
        Me.grpCarInfo.TabStop = False
        Me.grpCarInfo.Text = "차량 관리"
        '
        'lblPoint3
        '
        Me.lblPoint3.Location = New System.Drawing.Point(16, 160)
        Me.lblPoint3.Name = "lblPoint3"
        Me.lblPoint3.Size = New System.Drawing.Size(80, 23)
        Me.lblPoint3.TabIndex = 10
        Me.lblPoint3.Text = "주요경유지3:"
        Me.lblPoint3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPoint2
        '
        Me.lblPoint2.Location = New System.Drawing.Point(16, 128)
        Me.lblPoint2.Name = "lblPoint2"
        Me.lblPoint2.Size = New System.Drawing.Size(80, 23)
        Me.lblPoint2.TabIndex = 7
        Me.lblPoint2.Text = "주요경유지2:"
        Me.lblPoint2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPoint3
        '
        Me.txtPoint3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPoint3.Location = New System.Drawing.Point(104, 161)
        Me.txtPoint3.MaxLength = 15
        Me.txtPoint3.Name = "txtPoint3"
        Me.txtPoint3.Size = New System.Drawing.Size(168, 21)
        Me.txtPoint3.TabIndex = 11
        Me.txtPoint3.Text = ""
        '
        'cboCarMobile1
        '
        Me.cboCarMobile1.BackColor = System.Drawing.SystemColors.Window
        Me.cboCarMobile1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCarMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019"})
        Me.cboCarMobile1.Location = New System.Drawing.Point(104, 249)
        Me.cboCarMobile1.Name = "cboCarMobile1"
        Me.cboCarMobile1.Size = New System.Drawing.Size(72, 20)
        Me.cboCarMobile1.TabIndex = 19
        '
        'txtCarMobile2
        '
        Me.txtCarMobile2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarMobile2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCarMobile2.Location = New System.Drawing.Point(184, 249)
        Me.txtCarMobile2.MaxLength = 4
        Me.txtCarMobile2.Name = "txtCarMobile2"
        Me.txtCarMobile2.Size = New System.Drawing.Size(64, 21)
        Me.txtCarMobile2.TabIndex = 20
        Me.txtCarMobile2.Text = ""
        '
        'txtCarMobile3
        '
        Me.txtCarMobile3.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarMobile3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCarMobile3.Location = New System.Drawing.Point(256, 249)
        Me.txtCarMobile3.MaxLength = 4
        Me.txtCarMobile3.Name = "txtCarMobile3"
        Me.txtCarMobile3.Size = New System.Drawing.Size(64, 21)
        Me.txtCarMobile3.TabIndex = 21
        Me.txtCarMobile3.Text = ""
        '
        'lblCarMobile
        '
        Me.lblCarMobile.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCarMobile.Location = New System.Drawing.Point(16, 248)
        Me.lblCarMobile.Name = "lblCarMobile"
        Me.lblCarMobile.Size = New System.Drawing.Size(80, 23)
        Me.lblCarMobile.TabIndex = 18
        Me.lblCarMobile.Text = "연락처:"
        Me.lblCarMobile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCarDriver
        '
        Me.txtCarDriver.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarDriver.Location = New System.Drawing.Point(104, 217)
        Me.txtCarDriver.MaxLength = 10
        Me.txtCarDriver.Name = "txtCarDriver"
        Me.txtCarDriver.Size = New System.Drawing.Size(168, 21)
        Me.txtCarDriver.TabIndex = 17
        Me.txtCarDriver.Text = ""
        '
        'lblCarDriver
        '
        Me.lblCarDriver.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCarDriver.Location = New System.Drawing.Point(16, 216)
        Me.lblCarDriver.Name = "lblCarDriver"
        Me.lblCarDriver.Size = New System.Drawing.Size(80, 23)
        Me.lblCarDriver.TabIndex = 16
        Me.lblCarDriver.Text = "운행 기사:"
        Me.lblCarDriver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPoint2
        '
        Me.txtPoint2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPoint2.Location = New System.Drawing.Point(104, 129)
        Me.txtPoint2.MaxLength = 15
        Me.txtPoint2.Name = "txtPoint2"
        Me.txtPoint2.Size = New System.Drawing.Size(168, 21)
        Me.txtPoint2.TabIndex = 8
        Me.txtPoint2.Text = ""
        '
        'txtPoint1
        '
        Me.txtPoint1.BackColor = System.Drawing.SystemColors.Window
        Me.txtPoint1.Location = New System.Drawing.Point(104, 97)
        Me.txtPoint1.MaxLength = 15
        Me.txtPoint1.Name = "txtPoint1"
        Me.txtPoint1.Size = New System.Drawing.Size(168, 21)
        Me.txtPoint1.TabIndex = 5
        Me.txtPoint1.Text = ""
        '
        'lblPoint1
        '
        Me.lblPoint1.Location = New System.Drawing.Point(16, 96)
        Me.lblPoint1.Name = "lblPoint1"
        Me.lblPoint1.Size = New System.Drawing.Size(80, 23)
        Me.lblPoint1.TabIndex = 4
        Me.lblPoint1.Text = "주요경유지1:"
        Me.lblPoint1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCarNum
        '
        Me.txtCarNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarNum.Location = New System.Drawing.Point(104, 57)
        Me.txtCarNum.MaxLength = 10
        Me.txtCarNum.Name = "txtCarNum"
        Me.txtCarNum.Size = New System.Drawing.Size(168, 21)
        Me.txtCarNum.TabIndex = 3
        Me.txtCarNum.Text = ""
        '
        'lblCarNum
        '
        Me.lblCarNum.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCarNum.Location = New System.Drawing.Point(16, 56)
        Me.lblCarNum.Name = "lblCarNum"
        Me.lblCarNum.Size = New System.Drawing.Size(80, 23)
        Me.lblCarNum.TabIndex = 2
        Me.lblCarNum.Text = "차 번호:"
        Me.lblCarNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCarDiv
        '
        Me.txtCarDiv.BackColor = System.Drawing.SystemColors.Window
        Me.txtCarDiv.Location = New System.Drawing.Point(104, 25)
        Me.txtCarDiv.MaxLength = 20
        Me.txtCarDiv.Name = "txtCarDiv"
        Me.txtCarDiv.Size = New System.Drawing.Size(168, 21)
        Me.txtCarDiv.TabIndex = 1
        Me.txtCarDiv.Text = ""
        '
        'lblCarDiv
        '
        Me.lblCarDiv.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCarDiv.Location = New System.Drawing.Point(16, 24)
        Me.lblCarDiv.Name = "lblCarDiv"
        Me.lblCarDiv.Size = New System.Drawing.Size(80, 23)
        Me.lblCarDiv.TabIndex = 0
        Me.lblCarDiv.Text = "차량 구분:"
        Me.lblCarDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCarAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(410, 336)
        Me.Controls.Add(Me.grpCarInfo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCarAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "기초자료 설정"
        Me.grpCarInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
