<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSubjectMove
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

    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSubjectName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents lblLecture As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtPayDate As System.Windows.Forms.Label
    Friend WithEvents cboTargetSubject As System.Windows.Forms.ComboBox
    
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberSubjectMove))
        Me.grpInfo2 = New System.Windows.Forms.GroupBox
        Me.txtPayDate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSubjectName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.Label
        Me.lblLecture = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.cboTargetSubject = New System.Windows.Forms.ComboBox
        Me.lblClass = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpInfo2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo2
        '
        Me.grpInfo2.Controls.Add(Me.txtPayDate)
        Me.grpInfo2.Controls.Add(Me.Label1)
        Me.grpInfo2.Controls.Add(Me.txtSubjectName)
        Me.grpInfo2.Controls.Add(Me.txtName)
        Me.grpInfo2.Controls.Add(Me.lblLecture)
        Me.grpInfo2.Controls.Add(Me.lblName)
        Me.grpInfo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo2.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo2.Name = "grpInfo2"
        Me.grpInfo2.Size = New System.Drawing.Size(480, 128)
        Me.grpInfo2.TabIndex = 0
        Me.grpInfo2.TabStop = False
        Me.grpInfo2.Text = "수강 정보"
        '
        'txtPayDate
        '
        Me.txtPayDate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPayDate.Location = New System.Drawing.Point(128, 88)
        Me.txtPayDate.Name = "txtPayDate"
        Me.txtPayDate.Size = New System.Drawing.Size(304, 23)
        Me.txtPayDate.TabIndex = 5
        Me.txtPayDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "다음납부일:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubjectName
        '
        Me.txtSubjectName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSubjectName.ForeColor = System.Drawing.Color.Blue
        Me.txtSubjectName.Location = New System.Drawing.Point(128, 56)
        Me.txtSubjectName.Name = "txtSubjectName"
        Me.txtSubjectName.Size = New System.Drawing.Size(304, 23)
        Me.txtSubjectName.TabIndex = 3
        Me.txtSubjectName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Blue
        Me.txtName.Location = New System.Drawing.Point(128, 24)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(104, 23)
        Me.txtName.TabIndex = 1
        Me.txtName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLecture
        '
        Me.lblLecture.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLecture.Location = New System.Drawing.Point(16, 56)
        Me.lblLecture.Name = "lblLecture"
        Me.lblLecture.Size = New System.Drawing.Size(104, 23)
        Me.lblLecture.TabIndex = 2
        Me.lblLecture.Text = "수강과목:"
        Me.lblLecture.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblName.Location = New System.Drawing.Point(16, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(104, 23)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "학생명:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTargetSubject
        '
        Me.cboTargetSubject.BackColor = System.Drawing.SystemColors.Window
        Me.cboTargetSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTargetSubject.Location = New System.Drawing.Point(128, 25)
        Me.cboTargetSubject.Name = "cboTargetSubject"
        Me.cboTargetSubject.Size = New System.Drawing.Size(304, 20)
        Me.cboTargetSubject.TabIndex = 1
        '
        'lblClass
        '
        Me.lblClass.Location = New System.Drawing.Point(16, 24)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(104, 23)
        Me.lblClass.TabIndex = 0
        Me.lblClass.Text = "변경할 수강과목:"
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboTargetSubject)
        Me.GroupBox1.Controls.Add(Me.lblClass)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 64)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "변경 정보"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(304, 216)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(400, 216)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "창 닫기"
        '
        'frmMemberSubjectMove
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(498, 248)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpInfo2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberSubjectMove"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수강과목 변경"
        Me.grpInfo2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
