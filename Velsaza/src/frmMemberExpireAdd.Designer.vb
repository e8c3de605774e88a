<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberExpireAdd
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
    Friend WithEvents cboMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboExpDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboExpDiv = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "대상"
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.Location = New System.Drawing.Point(112, 12)
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(284, 21)
        Me.cboMemberDiv.TabIndex = 1
        Me.cboMemberDiv.Items.AddRange(New Object() {"선택한 수강생", "모든 수강생"})
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "구분"
        '
        'cboExpDiv
        '
        Me.cboExpDiv.Location = New System.Drawing.Point(112, 41)
        Me.cboExpDiv.Name = "cboExpDiv"
        Me.cboExpDiv.Size = New System.Drawing.Size(284, 21)
        Me.cboExpDiv.TabIndex = 3
        Me.cboExpDiv.Items.AddRange(New Object() {"연기", "연장"})
        Me.cboExpDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "학생번호"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(112, 70)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(284, 21)
        Me.txtCode.TabIndex = 5
        Me.txtCode.ReadOnly = True
        Me.txtCode.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "학생명"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(112, 99)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(284, 21)
        Me.txtName.TabIndex = 7
        Me.txtName.ReadOnly = True
        Me.txtName.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.Text = "수강과목"
        '
        'cboSubject
        '
        Me.cboSubject.Location = New System.Drawing.Point(112, 128)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(284, 21)
        Me.cboSubject.TabIndex = 9
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.Text = "시작일"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Location = New System.Drawing.Point(112, 157)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(284, 21)
        Me.dtpStartDate.TabIndex = 11
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.Text = "종료일"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Location = New System.Drawing.Point(112, 186)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(284, 21)
        Me.dtpEndDate.TabIndex = 13
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.Text = "사유"
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(112, 215)
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(284, 21)
        Me.txtReason.TabIndex = 15
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(232, 250)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(316, 250)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmMemberExpireAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(420, 288)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboMemberDiv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboExpDiv)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboSubject)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dtpEndDate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberExpireAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "연기/연장 신청"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
