<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCmsOrCredit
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

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    Friend WithEvents grpInfo4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rdoAuto1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAuto2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCmsOrCredit))
        Me.grpInfo4 = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rdoAuto1 = New System.Windows.Forms.RadioButton()
        Me.rdoAuto2 = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grpInfo4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpInfo4
        '
        Me.grpInfo4.Controls.Add(Me.rdoAuto2)
        Me.grpInfo4.Controls.Add(Me.rdoAuto1)
        Me.grpInfo4.Controls.Add(Me.Label7)
        Me.grpInfo4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo4.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo4.Name = "grpInfo4"
        Me.grpInfo4.Size = New System.Drawing.Size(424, 152)
        Me.grpInfo4.TabIndex = 0
        Me.grpInfo4.TabStop = False
        Me.grpInfo4.Text = "자동이체신청"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(344, 168)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(392, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "자동 납부 방법을 신청하여 주세요."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoAuto1
        '
        Me.rdoAuto1.Checked = True
        Me.rdoAuto1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoAuto1.Location = New System.Drawing.Point(72, 80)
        Me.rdoAuto1.Name = "rdoAuto1"
        Me.rdoAuto1.Size = New System.Drawing.Size(136, 24)
        Me.rdoAuto1.TabIndex = 1
        Me.rdoAuto1.TabStop = True
        Me.rdoAuto1.Text = "은행 계좌 이체"
        '
        'rdoAuto2
        '
        Me.rdoAuto2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoAuto2.Location = New System.Drawing.Point(216, 80)
        Me.rdoAuto2.Name = "rdoAuto2"
        Me.rdoAuto2.Size = New System.Drawing.Size(136, 24)
        Me.rdoAuto2.TabIndex = 2
        Me.rdoAuto2.Text = "신용 카드 결제"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(248, 168)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'frmCmsOrCredit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(442, 200)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpInfo4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmsOrCredit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "자동이체신청"
        Me.grpInfo4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
