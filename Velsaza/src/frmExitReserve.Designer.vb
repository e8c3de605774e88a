<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExitReserve
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkReserve = New System.Windows.Forms.CheckBox
        Me.dtpTime = New System.Windows.Forms.DateTimePicker
        Me.chkSystem = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.chkReserve.Location = New System.Drawing.Point(16, 16)
        Me.chkReserve.Name = "chkReserve"
        Me.chkReserve.Size = New System.Drawing.Size(160, 24)
        Me.chkReserve.Text = "예약 종료 사용"
        Me.dtpTime.Location = New System.Drawing.Point(184, 16)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.Size = New System.Drawing.Size(96, 21)
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime.CustomFormat = "HH:mm"
        Me.dtpTime.ShowUpDown = True
        Me.chkSystem.Location = New System.Drawing.Point(16, 48)
        Me.chkSystem.Name = "chkSystem"
        Me.chkSystem.Size = New System.Drawing.Size(264, 24)
        Me.chkSystem.Text = "종료할 때 컴퓨터도 끄기"
        Me.btnOK.Location = New System.Drawing.Point(96, 84)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.Text = "확인"
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancel.Location = New System.Drawing.Point(192, 84)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(Me.chkReserve)
        Me.Controls.Add(Me.dtpTime)
        Me.Controls.Add(Me.chkSystem)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        '
        'frmExitReserve
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(296, 120)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmExitReserve"
        Me.Text = "예약 종료"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkReserve As System.Windows.Forms.CheckBox
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkSystem As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
