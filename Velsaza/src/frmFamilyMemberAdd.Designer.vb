<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFamilyMemberAdd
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboRelation As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFamilyName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBirthday As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboMobile1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtMobile2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtJob As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboRelation = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFamilyName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBirthday = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboMobile1 = New System.Windows.Forms.ComboBox
        Me.txtMobile2 = New System.Windows.Forms.TextBox
        Me.txtMobile3 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtJob = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "학생번호"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(112, 12)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(284, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.ReadOnly = True
        Me.txtCode.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "학생명"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(112, 41)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(284, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.ReadOnly = True
        Me.txtName.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "관계"
        '
        'cboRelation
        '
        Me.cboRelation.Location = New System.Drawing.Point(112, 70)
        Me.cboRelation.Name = "cboRelation"
        Me.cboRelation.Size = New System.Drawing.Size(284, 21)
        Me.cboRelation.TabIndex = 5
        Me.cboRelation.Items.AddRange(New Object() {"부", "모", "형제", "자매", "조부", "조모", "기타"})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "성명"
        '
        'txtFamilyName
        '
        Me.txtFamilyName.Location = New System.Drawing.Point(112, 99)
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.Size = New System.Drawing.Size(284, 21)
        Me.txtFamilyName.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.Text = "생년월일"
        '
        'txtBirthday
        '
        Me.txtBirthday.Location = New System.Drawing.Point(112, 128)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.Size = New System.Drawing.Size(284, 21)
        Me.txtBirthday.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.Text = "연락처"
        '
        'cboMobile1
        '
        Me.cboMobile1.Location = New System.Drawing.Point(112, 157)
        Me.cboMobile1.Name = "cboMobile1"
        Me.cboMobile1.Size = New System.Drawing.Size(70, 21)
        Me.cboMobile1.TabIndex = 11
        Me.cboMobile1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019", "02"})
        '
        'txtMobile2
        '
        Me.txtMobile2.Location = New System.Drawing.Point(190, 157)
        Me.txtMobile2.Name = "txtMobile2"
        Me.txtMobile2.Size = New System.Drawing.Size(70, 21)
        Me.txtMobile2.TabIndex = 12
        '
        'txtMobile3
        '
        Me.txtMobile3.Location = New System.Drawing.Point(268, 157)
        Me.txtMobile3.Name = "txtMobile3"
        Me.txtMobile3.Size = New System.Drawing.Size(70, 21)
        Me.txtMobile3.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.Text = "직업"
        '
        'txtJob
        '
        Me.txtJob.Location = New System.Drawing.Point(112, 186)
        Me.txtJob.Name = "txtJob"
        Me.txtJob.Size = New System.Drawing.Size(284, 21)
        Me.txtJob.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.Text = "이메일"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(112, 215)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(284, 21)
        Me.txtEmail.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.Text = "메모"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(112, 244)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(284, 21)
        Me.txtMemo.TabIndex = 19
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(232, 279)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(316, 279)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmFamilyMemberAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(420, 317)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboRelation)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtFamilyName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBirthday)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboMobile1)
        Me.Controls.Add(Me.txtMobile2)
        Me.Controls.Add(Me.txtMobile3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtJob)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFamilyMemberAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "가족 정보"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
