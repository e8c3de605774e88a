<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSubjectAdd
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
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lvSubject As System.Windows.Forms.ListView
    Friend WithEvents lvSubject_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSubject_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSubject_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSubject_ch3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSubject_ch4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvSubject_ch5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lvSubject = New System.Windows.Forms.ListView
        Me.lvSubject_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvSubject_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvSubject_ch2 = New System.Windows.Forms.ColumnHeader
        Me.lvSubject_ch3 = New System.Windows.Forms.ColumnHeader
        Me.lvSubject_ch4 = New System.Windows.Forms.ColumnHeader
        Me.lvSubject_ch5 = New System.Windows.Forms.ColumnHeader
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpPayDate = New System.Windows.Forms.DateTimePicker
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "학생번호"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(112, 12)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(424, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.ReadOnly = True
        Me.txtCode.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "학생명"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(112, 41)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(424, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.ReadOnly = True
        Me.txtName.TabStop = False
        '
        'lvSubject
        '
        Me.lvSubject.Location = New System.Drawing.Point(12, 70)
        Me.lvSubject.Name = "lvSubject"
        Me.lvSubject.Size = New System.Drawing.Size(524, 220)
        Me.lvSubject.TabIndex = 4
        Me.lvSubject.FullRowSelect = True
        Me.lvSubject.GridLines = True
        Me.lvSubject.HideSelection = False
        Me.lvSubject.View = System.Windows.Forms.View.Details
        Me.lvSubject.UseCompatibleStateImageBehavior = False
        Me.lvSubject.CheckBoxes = True
        Me.lvSubject.MultiSelect = False
        Me.lvSubject.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvSubject_ch0, Me.lvSubject_ch1, Me.lvSubject_ch2, Me.lvSubject_ch3, Me.lvSubject_ch4, Me.lvSubject_ch5})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 303)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "첫 납부일"
        '
        'dtpPayDate
        '
        Me.dtpPayDate.Location = New System.Drawing.Point(112, 300)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Size = New System.Drawing.Size(424, 21)
        Me.dtpPayDate.TabIndex = 6
        Me.dtpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(372, 335)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(456, 335)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvSubject_ch0
        '
        Me.lvSubject_ch0.Text = "수강과목"
        Me.lvSubject_ch0.Width = 140
        '
        'lvSubject_ch1
        '
        Me.lvSubject_ch1.Text = "강의실"
        Me.lvSubject_ch1.Width = 80
        '
        'lvSubject_ch2
        '
        Me.lvSubject_ch2.Text = "선생님"
        Me.lvSubject_ch2.Width = 80
        '
        'lvSubject_ch3
        '
        Me.lvSubject_ch3.Text = "수강료"
        Me.lvSubject_ch3.Width = 80
        '
        'lvSubject_ch4
        '
        Me.lvSubject_ch4.Text = "구분"
        Me.lvSubject_ch4.Width = 60
        '
        'lvSubject_ch5
        '
        Me.lvSubject_ch5.Text = "수강인원"
        Me.lvSubject_ch5.Width = 70
        '
        'frmMemberSubjectAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(560, 373)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lvSubject)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpPayDate)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberSubjectAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "수강 과목 등록"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
