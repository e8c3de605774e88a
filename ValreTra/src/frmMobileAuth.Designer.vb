<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMobileAuth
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
        Me.components = New System.ComponentModel.Container
        Me.txtPhone = New ValreTra.NControlPhoneValue
        Me.btnAuthSend = New VistaControls.VistaButton
        Me.txtAuth = New VistaControls.VistaBox
        Me.btnOK = New VistaControls.VistaButton
        Me.Timer1Second = New System.Windows.Forms.Timer(Me.components)
        Me.lblMessage = New System.Windows.Forms.Label
        Me.btnCancel = New VistaControls.VistaButton
        Me.VistaPanel1 = New VistaControls.VistaPanel
        Me.lblRemindTime = New System.Windows.Forms.Label
        Me.lblAuthNum = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPhone2 = New ValreTra.NControlPhoneValue
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone.fnNumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtPhone.fnReadOnly = False
        Me.txtPhone.fnSetEnterToTabTF = False
        Me.txtPhone.fnSetLocalCodeDirectTF = False
        Me.txtPhone.fnSetNumber = "010--"
        Me.txtPhone.Location = New System.Drawing.Point(120, 48)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.NumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtPhone.SetNumber = "010--"
        Me.txtPhone.Size = New System.Drawing.Size(232, 23)
        Me.txtPhone.TabIndex = 2
        '
        'btnAuthSend
        '
        Me.btnAuthSend.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnAuthSend.Location = New System.Drawing.Point(360, 47)
        Me.btnAuthSend.Name = "btnAuthSend"
        Me.btnAuthSend.SetImageXGap = 0
        Me.btnAuthSend.SetImageYGap = 0
        Me.btnAuthSend.SetXGap = 0
        Me.btnAuthSend.SetYGap = 0
        Me.btnAuthSend.Size = New System.Drawing.Size(120, 24)
        Me.btnAuthSend.TabIndex = 3
        Me.btnAuthSend.Text = "인증번호 받기"
        Me.btnAuthSend.UseVisualStyleBackColor = True
        '
        'txtAuth
        '
        Me.txtAuth.fnSetEnterToTabTF = False
        Me.txtAuth.ForeColor = System.Drawing.Color.Black
        Me.txtAuth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAuth.InputAutoComma = False
        Me.txtAuth.InputDecimalPoint = False
        Me.txtAuth.InputMinus = False
        Me.txtAuth.InputNumber = True
        Me.txtAuth.InputPlus = False
        Me.txtAuth.InputRequire = False
        Me.txtAuth.Location = New System.Drawing.Point(120, 81)
        Me.txtAuth.MaxLength = 10
        Me.txtAuth.Name = "txtAuth"
        Me.txtAuth.SetBackColorChange = True
        Me.txtAuth.Size = New System.Drawing.Size(152, 21)
        Me.txtAuth.TabIndex = 5
        Me.txtAuth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAuth.TextDefault = ""
        '
        'btnOK
        '
        Me.btnOK.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnOK.Location = New System.Drawing.Point(328, 176)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.SetImageXGap = 0
        Me.btnOK.SetImageYGap = 0
        Me.btnOK.SetXGap = 0
        Me.btnOK.SetYGap = 0
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "확인"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Timer1Second
        '
        Me.Timer1Second.Interval = 1000
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Location = New System.Drawing.Point(8, 144)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(352, 23)
        Me.lblMessage.TabIndex = 1
        Me.lblMessage.Text = "통신사 사정에 따라서 최대 30초정도 소요될 수 있습니다."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(424, 176)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetImageXGap = 0
        Me.btnCancel.SetImageYGap = 0
        Me.btnCancel.SetXGap = 0
        Me.btnCancel.SetYGap = 0
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "창 닫기"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel1.Controls.Add(Me.lblRemindTime)
        Me.VistaPanel1.Controls.Add(Me.lblAuthNum)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Controls.Add(Me.Label1)
        Me.VistaPanel1.Controls.Add(Me.btnAuthSend)
        Me.VistaPanel1.Controls.Add(Me.txtAuth)
        Me.VistaPanel1.Controls.Add(Me.txtPhone)
        Me.VistaPanel1.Controls.Add(Me.txtPhone2)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(504, 128)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'lblRemindTime
        '
        Me.lblRemindTime.ForeColor = System.Drawing.Color.Red
        Me.lblRemindTime.Location = New System.Drawing.Point(280, 80)
        Me.lblRemindTime.Name = "lblRemindTime"
        Me.lblRemindTime.Size = New System.Drawing.Size(200, 23)
        Me.lblRemindTime.TabIndex = 6
        Me.lblRemindTime.Text = "(제한 시간: 03분 00초)"
        Me.lblRemindTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAuthNum
        '
        Me.lblAuthNum.Location = New System.Drawing.Point(24, 80)
        Me.lblAuthNum.Name = "lblAuthNum"
        Me.lblAuthNum.Size = New System.Drawing.Size(84, 23)
        Me.lblAuthNum.TabIndex = 4
        Me.lblAuthNum.Text = "인증번호:"
        Me.lblAuthNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "휴대전화:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "휴대전화 번호를 입력후, 전송된 인증번호를 입력하여 주세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone2
        '
        Me.txtPhone2.BackColor = System.Drawing.Color.Transparent
        Me.txtPhone2.fnNumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtPhone2.fnReadOnly = False
        Me.txtPhone2.fnSetEnterToTabTF = False
        Me.txtPhone2.fnSetLocalCodeDirectTF = False
        Me.txtPhone2.fnSetNumber = "010--"
        Me.txtPhone2.Location = New System.Drawing.Point(120, 80)
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.NumberType = ValreTra.NControlPhoneValue.InputType.Mobile
        Me.txtPhone2.SetNumber = "010--"
        Me.txtPhone2.Size = New System.Drawing.Size(232, 23)
        Me.txtPhone2.TabIndex = 7
        Me.txtPhone2.Visible = False
        '
        'frmMobileAuth
        '
        Me.AcceptButton = Me.btnAuthSend
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(520, 208)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMobileAuth"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "휴대전화 인증"
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPhone As NControlPhoneValue
    Public WithEvents btnAuthSend As VistaControls.VistaButton
    Friend WithEvents txtAuth As VistaControls.VistaBox
    Public WithEvents btnOK As VistaControls.VistaButton
    Friend WithEvents Timer1Second As System.Windows.Forms.Timer
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Public WithEvents btnCancel As VistaControls.VistaButton
    Friend VistaPanel1 As VistaControls.VistaPanel
    Friend WithEvents lblAuthNum As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRemindTime As System.Windows.Forms.Label
    Friend WithEvents txtPhone2 As NControlPhoneValue
End Class
