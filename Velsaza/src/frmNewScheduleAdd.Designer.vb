<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewScheduleAdd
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
    Friend WithEvents cboDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtContents As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudAlert As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSms As System.Windows.Forms.CheckBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents chkOpen As System.Windows.Forms.CheckBox
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboDiv = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.dtpTime = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtContents = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudAlert = New System.Windows.Forms.NumericUpDown
        Me.chkSms = New System.Windows.Forms.CheckBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.chkOpen = New System.Windows.Forms.CheckBox
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "구분"
        '
        'cboDiv
        '
        Me.cboDiv.Location = New System.Drawing.Point(90, 12)
        Me.cboDiv.Name = "cboDiv"
        Me.cboDiv.Size = New System.Drawing.Size(120, 20)
        Me.cboDiv.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "제목"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(90, 39)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(318, 21)
        Me.txtTitle.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "일시"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(90, 66)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(120, 21)
        Me.dtpDate.TabIndex = 5
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'dtpTime
        '
        Me.dtpTime.Location = New System.Drawing.Point(216, 66)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.Size = New System.Drawing.Size(100, 21)
        Me.dtpTime.TabIndex = 6
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTime.ShowUpDown = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "내용"
        '
        'txtContents
        '
        Me.txtContents.Location = New System.Drawing.Point(90, 93)
        Me.txtContents.Name = "txtContents"
        Me.txtContents.Size = New System.Drawing.Size(318, 120)
        Me.txtContents.TabIndex = 8
        Me.txtContents.Multiline = True
        Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "알림(분 전)"
        '
        'nudAlert
        '
        Me.nudAlert.Location = New System.Drawing.Point(90, 219)
        Me.nudAlert.Name = "nudAlert"
        Me.nudAlert.Size = New System.Drawing.Size(60, 21)
        Me.nudAlert.TabIndex = 10
        Me.nudAlert.Maximum = 1440
        '
        'chkSms
        '
        Me.chkSms.Location = New System.Drawing.Point(160, 219)
        Me.chkSms.Name = "chkSms"
        Me.chkSms.Size = New System.Drawing.Size(110, 20)
        Me.chkSms.TabIndex = 11
        Me.chkSms.Text = "문자 알림"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(276, 219)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(132, 21)
        Me.txtPhone.TabIndex = 12
        '
        'chkOpen
        '
        Me.chkOpen.Location = New System.Drawing.Point(90, 246)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(200, 20)
        Me.chkOpen.TabIndex = 13
        Me.chkOpen.Text = "모든 사용자에게 공개"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(12, 294)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 25)
        Me.btnRemove.TabIndex = 14
        Me.btnRemove.Text = "삭제"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(252, 294)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(333, 294)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmNewScheduleAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.chkOpen)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.chkSms)
        Me.Controls.Add(Me.nudAlert)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtContents)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpTime)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboDiv)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmNewScheduleAdd"
        Me.Text = "일정 등록"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
