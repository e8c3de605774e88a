<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAttendRuleTime
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents lvList_col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkIn As System.Windows.Forms.CheckBox
    Friend WithEvents dtpIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkOut As System.Windows.Forms.CheckBox
    Friend WithEvents dtpOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvList = New System.Windows.Forms.ListView
        Me.lvList_col0 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col1 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col2 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col3 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col4 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col5 = New System.Windows.Forms.ColumnHeader
        Me.chkIn = New System.Windows.Forms.CheckBox
        Me.dtpIn = New System.Windows.Forms.DateTimePicker
        Me.chkOut = New System.Windows.Forms.CheckBox
        Me.dtpOut = New System.Windows.Forms.DateTimePicker
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4, Me.lvList_col5})
        Me.lvList.Location = New System.Drawing.Point(12, 12)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(496, 260)
        Me.lvList.TabIndex = 0
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.MultiSelect = False
        Me.lvList_col0.Text = "아이디"
        Me.lvList_col0.Width = 90
        Me.lvList_col1.Text = "이름"
        Me.lvList_col1.Width = 90
        Me.lvList_col2.Text = "출근"
        Me.lvList_col2.Width = 70
        Me.lvList_col3.Text = "확인"
        Me.lvList_col3.Width = 50
        Me.lvList_col4.Text = "퇴근"
        Me.lvList_col4.Width = 70
        Me.lvList_col5.Text = "확인"
        Me.lvList_col5.Width = 50
        '
        'chkIn
        '
        Me.chkIn.Location = New System.Drawing.Point(12, 284)
        Me.chkIn.Name = "chkIn"
        Me.chkIn.Size = New System.Drawing.Size(90, 20)
        Me.chkIn.TabIndex = 1
        Me.chkIn.Text = "출근 확인"
        '
        'dtpIn
        '
        Me.dtpIn.Location = New System.Drawing.Point(104, 282)
        Me.dtpIn.Name = "dtpIn"
        Me.dtpIn.Size = New System.Drawing.Size(90, 21)
        Me.dtpIn.TabIndex = 2
        Me.dtpIn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIn.CustomFormat = "HH:mm"
        Me.dtpIn.ShowUpDown = True
        '
        'chkOut
        '
        Me.chkOut.Location = New System.Drawing.Point(212, 284)
        Me.chkOut.Name = "chkOut"
        Me.chkOut.Size = New System.Drawing.Size(90, 20)
        Me.chkOut.TabIndex = 3
        Me.chkOut.Text = "퇴근 확인"
        '
        'dtpOut
        '
        Me.dtpOut.Location = New System.Drawing.Point(304, 282)
        Me.dtpOut.Name = "dtpOut"
        Me.dtpOut.Size = New System.Drawing.Size(90, 21)
        Me.dtpOut.TabIndex = 4
        Me.dtpOut.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOut.CustomFormat = "HH:mm"
        Me.dtpOut.ShowUpDown = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(352, 342)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "저장"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(433, 342)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmUserAttendRuleTime
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 380)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.dtpOut)
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.dtpIn)
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.lvList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmUserAttendRuleTime"
        Me.Text = "사용자 규정 시간"
        Me.CancelButton = Me.btnClose
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
