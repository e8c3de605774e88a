<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeacherAdd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTel3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTelHome As System.Windows.Forms.Label
    Friend WithEvents cboTel1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTeacher As System.Windows.Forms.TextBox
    Friend WithEvents txtTeacherMajor As System.Windows.Forms.TextBox

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTeacherAdd))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtTeacher = New System.Windows.Forms.TextBox
        Me.txtTeacherMajor = New System.Windows.Forms.TextBox
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.txtTel3 = New System.Windows.Forms.TextBox
        Me.lblTelHome = New System.Windows.Forms.Label
        Me.cboTel1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(216, 168)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(312, 168)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "창 닫기"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtTeacher)
        Me.GroupBox1.Controls.Add(Me.txtTeacherMajor)
        Me.GroupBox1.Controls.Add(Me.txtTel2)
        Me.GroupBox1.Controls.Add(Me.txtTel3)
        Me.GroupBox1.Controls.Add(Me.lblTelHome)
        Me.GroupBox1.Controls.Add(Me.cboTel1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 152)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "선생님 정보"
        '
        'txtTeacher
        '
        Me.txtTeacher.BackColor = System.Drawing.SystemColors.Window
        Me.txtTeacher.Location = New System.Drawing.Point(128, 25)
        Me.txtTeacher.MaxLength = 10
        Me.txtTeacher.Name = "txtTeacher"
        Me.txtTeacher.Size = New System.Drawing.Size(136, 21)
        Me.txtTeacher.TabIndex = 1
        Me.txtTeacher.Text = ""
        '
        'txtTeacherMajor
        '
        Me.txtTeacherMajor.BackColor = System.Drawing.SystemColors.Window
        Me.txtTeacherMajor.Location = New System.Drawing.Point(128, 57)
        Me.txtTeacherMajor.MaxLength = 10
        Me.txtTeacherMajor.Name = "txtTeacherMajor"
        Me.txtTeacherMajor.Size = New System.Drawing.Size(200, 21)
        Me.txtTeacherMajor.TabIndex = 3
        Me.txtTeacherMajor.Text = ""
        '
        'txtTel2
        '
        Me.txtTel2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel2.Location = New System.Drawing.Point(208, 89)
        Me.txtTel2.MaxLength = 4
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Size = New System.Drawing.Size(56, 21)
        Me.txtTel2.TabIndex = 6
        Me.txtTel2.Text = ""
        '
        'txtTel3
        '
        Me.txtTel3.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel3.Location = New System.Drawing.Point(272, 89)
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
        Me.lblTelHome.Size = New System.Drawing.Size(104, 23)
        Me.lblTelHome.TabIndex = 4
        Me.lblTelHome.Text = "전화번호:"
        Me.lblTelHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTel1
        '
        Me.cboTel1.BackColor = System.Drawing.SystemColors.Window
        Me.cboTel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTel1.Items.AddRange(New Object() {"010", "011", "016", "017", "018", "019", "02", "031", "032", "033", "041", "042", "043", "051", "052", "053", "054", "055", "061", "062", "063", "064"})
        Me.cboTel1.Location = New System.Drawing.Point(128, 89)
        Me.cboTel1.Name = "cboTel1"
        Me.cboTel1.Size = New System.Drawing.Size(72, 20)
        Me.cboTel1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "전공:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "선생님 이름:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTeacherAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(410, 200)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTeacherAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "선생님 설정"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
