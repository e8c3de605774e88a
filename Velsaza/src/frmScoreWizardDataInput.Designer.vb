<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreWizardDataInput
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
    Friend WithEvents txtExampleName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpExampleDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvScore As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtExampleName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpExampleDate = New System.Windows.Forms.DateTimePicker
        Me.dgvScore = New System.Windows.Forms.DataGridView
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "시험명"
        '
        'txtExampleName
        '
        Me.txtExampleName.Location = New System.Drawing.Point(74, 9)
        Me.txtExampleName.Name = "txtExampleName"
        Me.txtExampleName.Size = New System.Drawing.Size(260, 21)
        Me.txtExampleName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(342, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "일자"
        '
        'dtpExampleDate
        '
        Me.dtpExampleDate.Location = New System.Drawing.Point(384, 9)
        Me.dtpExampleDate.Name = "dtpExampleDate"
        Me.dtpExampleDate.Size = New System.Drawing.Size(124, 21)
        Me.dtpExampleDate.TabIndex = 3
        Me.dtpExampleDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'dgvScore
        '
        Me.dgvScore.Location = New System.Drawing.Point(12, 38)
        Me.dgvScore.Name = "dgvScore"
        Me.dgvScore.Size = New System.Drawing.Size(496, 338)
        Me.dgvScore.TabIndex = 4
        Me.dgvScore.AllowUserToAddRows = False
        Me.dgvScore.AllowUserToDeleteRows = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(352, 384)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "저장"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(433, 384)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmScoreWizardDataInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 420)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.dgvScore)
        Me.Controls.Add(Me.dtpExampleDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtExampleName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmScoreWizardDataInput"
        Me.Text = "성적 입력"
        Me.CancelButton = Me.btnClose
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
