<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreInputWizard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoNewExample As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTest As System.Windows.Forms.RadioButton
    Friend WithEvents rdoClose As System.Windows.Forms.RadioButton
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdoNewExample = New System.Windows.Forms.RadioButton
        Me.rdoTest = New System.Windows.Forms.RadioButton
        Me.rdoClose = New System.Windows.Forms.RadioButton
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "성적 입력 방법을 선택하세요."
        '
        'rdoNewExample
        '
        Me.rdoNewExample.Location = New System.Drawing.Point(24, 40)
        Me.rdoNewExample.Name = "rdoNewExample"
        Me.rdoNewExample.Size = New System.Drawing.Size(300, 22)
        Me.rdoNewExample.TabIndex = 1
        Me.rdoNewExample.Text = "새 시험 성적 입력"
        Me.rdoNewExample.Checked = True
        '
        'rdoTest
        '
        Me.rdoTest.Location = New System.Drawing.Point(24, 66)
        Me.rdoTest.Name = "rdoTest"
        Me.rdoTest.Size = New System.Drawing.Size(300, 22)
        Me.rdoTest.TabIndex = 2
        Me.rdoTest.Text = "입력한 시험 선택(수정)"
        '
        'rdoClose
        '
        Me.rdoClose.Location = New System.Drawing.Point(24, 92)
        Me.rdoClose.Name = "rdoClose"
        Me.rdoClose.Size = New System.Drawing.Size(300, 22)
        Me.rdoClose.TabIndex = 3
        Me.rdoClose.Text = "마법사 닫기"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(192, 132)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 25)
        Me.btnNext.TabIndex = 4
        Me.btnNext.Text = "다음"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(273, 132)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmScoreInputWizard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(360, 170)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.rdoClose)
        Me.Controls.Add(Me.rdoTest)
        Me.Controls.Add(Me.rdoNewExample)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmScoreInputWizard"
        Me.Text = "성적 입력 마법사"
        Me.AcceptButton = Me.btnNext
        Me.CancelButton = Me.btnCancel
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
