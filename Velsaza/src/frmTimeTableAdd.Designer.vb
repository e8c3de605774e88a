<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeTableAdd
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents lvTime As System.Windows.Forms.ListView
    Friend WithEvents lvTime_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTime_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTime_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.lvTime = New System.Windows.Forms.ListView
        Me.lvTime_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvTime_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvTime_ch2 = New System.Windows.Forms.ColumnHeader
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "수강과목"
        '
        'cboSubject
        '
        Me.cboSubject.Location = New System.Drawing.Point(112, 12)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(324, 21)
        Me.cboSubject.TabIndex = 1
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lvTime
        '
        Me.lvTime.Location = New System.Drawing.Point(12, 41)
        Me.lvTime.Name = "lvTime"
        Me.lvTime.Size = New System.Drawing.Size(424, 180)
        Me.lvTime.TabIndex = 2
        Me.lvTime.FullRowSelect = True
        Me.lvTime.GridLines = True
        Me.lvTime.HideSelection = False
        Me.lvTime.View = System.Windows.Forms.View.Details
        Me.lvTime.UseCompatibleStateImageBehavior = False
        Me.lvTime.CheckBoxes = True
        Me.lvTime.MultiSelect = False
        Me.lvTime.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvTime_ch0, Me.lvTime_ch1, Me.lvTime_ch2})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "등원 시각"
        '
        'dtpStart
        '
        Me.dtpStart.Location = New System.Drawing.Point(112, 231)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(324, 21)
        Me.dtpStart.TabIndex = 4
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.CustomFormat = "HH:mm"
        Me.dtpStart.ShowUpDown = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 263)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "귀가 시각"
        '
        'dtpEnd
        '
        Me.dtpEnd.Location = New System.Drawing.Point(112, 260)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(324, 21)
        Me.dtpEnd.TabIndex = 6
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.CustomFormat = "HH:mm"
        Me.dtpEnd.ShowUpDown = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(272, 295)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(356, 295)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvTime_ch0
        '
        Me.lvTime_ch0.Text = "요일"
        Me.lvTime_ch0.Width = 100
        '
        'lvTime_ch1
        '
        Me.lvTime_ch1.Text = "등원"
        Me.lvTime_ch1.Width = 100
        '
        'lvTime_ch2
        '
        Me.lvTime_ch2.Text = "귀가"
        Me.lvTime_ch2.Width = 100
        '
        'frmTimeTableAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(460, 333)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboSubject)
        Me.Controls.Add(Me.lvTime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimeTableAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "시간표"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
