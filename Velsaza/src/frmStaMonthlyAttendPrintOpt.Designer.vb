<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaMonthlyAttendPrintOpt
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
    Friend WithEvents chkTel As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobile1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobile2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmStaMonthlyAttendPrintOpt))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkTel = New System.Windows.Forms.CheckBox
        Me.chkMobile1 = New System.Windows.Forms.CheckBox
        Me.chkMobile2 = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkTel)
        Me.GroupBox1.Controls.Add(Me.chkMobile1)
        Me.GroupBox1.Controls.Add(Me.chkMobile2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 72)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "출력 전화번호 선택"
        '
        'chkTel
        '
        Me.chkTel.Checked = True
        Me.chkTel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTel.Location = New System.Drawing.Point(16, 32)
        Me.chkTel.Name = "chkTel"
        Me.chkTel.TabIndex = 6
        Me.chkTel.Text = "전화번호"
        '
        'chkMobile1
        '
        Me.chkMobile1.Checked = True
        Me.chkMobile1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMobile1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMobile1.Location = New System.Drawing.Point(128, 32)
        Me.chkMobile1.Name = "chkMobile1"
        Me.chkMobile1.TabIndex = 6
        Me.chkMobile1.Text = "학생 휴대폰"
        '
        'chkMobile2
        '
        Me.chkMobile2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMobile2.Location = New System.Drawing.Point(240, 32)
        Me.chkMobile2.Name = "chkMobile2"
        Me.chkMobile2.TabIndex = 6
        Me.chkMobile2.Text = "부모님 휴대폰"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(184, 88)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(280, 88)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "창 닫기"
        '
        'frmStaMonthlyAttendPrintOpt
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(376, 122)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStaMonthlyAttendPrintOpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "출력 옵션"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
