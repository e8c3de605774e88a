<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmToolMove
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents cboFrom As System.Windows.Forms.ComboBox
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents cboTo As System.Windows.Forms.ComboBox
    Friend WithEvents nudDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFrom = New System.Windows.Forms.Label
        Me.cboFrom = New System.Windows.Forms.ComboBox
        Me.lblTo = New System.Windows.Forms.Label
        Me.cboTo = New System.Windows.Forms.ComboBox
        Me.nudDays = New System.Windows.Forms.NumericUpDown
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(12, 18)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(100, 20)
        Me.lblFrom.TabIndex = 0
        Me.lblFrom.Text = "변경 전"
        '
        'cboFrom
        '
        Me.cboFrom.Location = New System.Drawing.Point(118, 15)
        Me.cboFrom.Name = "cboFrom"
        Me.cboFrom.Size = New System.Drawing.Size(250, 20)
        Me.cboFrom.TabIndex = 1
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(12, 48)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(100, 20)
        Me.lblTo.TabIndex = 2
        Me.lblTo.Text = "변경 후"
        '
        'cboTo
        '
        Me.cboTo.Location = New System.Drawing.Point(118, 45)
        Me.cboTo.Name = "cboTo"
        Me.cboTo.Size = New System.Drawing.Size(250, 20)
        Me.cboTo.TabIndex = 3
        '
        'nudDays
        '
        Me.nudDays.Location = New System.Drawing.Point(118, 45)
        Me.nudDays.Name = "nudDays"
        Me.nudDays.Size = New System.Drawing.Size(80, 21)
        Me.nudDays.TabIndex = 4
        Me.nudDays.Minimum = -365
        Me.nudDays.Maximum = 365
        Me.nudDays.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 80)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(356, 70)
        Me.lblInfo.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(212, 162)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "변경"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(293, 162)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "닫기"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmToolMove
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(380, 200)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.nudDays)
        Me.Controls.Add(Me.cboTo)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.cboFrom)
        Me.Controls.Add(Me.lblFrom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmToolMove"
        Me.Text = "일괄 변경"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
