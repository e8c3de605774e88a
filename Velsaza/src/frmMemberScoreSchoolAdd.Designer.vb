<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberScoreSchoolAdd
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
    Friend WithEvents cboExampleSchool As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtExampleName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpExampleDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotalScore As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAvgScore As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGrade As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRanking As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTotalMember As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboExampleSchool = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtExampleName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpExampleDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTotalScore = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAvgScore = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtGrade = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRanking = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTotalMember = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "학교"
        '
        'cboExampleSchool
        '
        Me.cboExampleSchool.Location = New System.Drawing.Point(112, 12)
        Me.cboExampleSchool.Name = "cboExampleSchool"
        Me.cboExampleSchool.Size = New System.Drawing.Size(284, 21)
        Me.cboExampleSchool.TabIndex = 1
        Me.cboExampleSchool.Items.AddRange(New Object() {"초등학교", "중학교", "고등학교"})
        Me.cboExampleSchool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "시험명"
        '
        'txtExampleName
        '
        Me.txtExampleName.Location = New System.Drawing.Point(112, 41)
        Me.txtExampleName.Name = "txtExampleName"
        Me.txtExampleName.Size = New System.Drawing.Size(284, 21)
        Me.txtExampleName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "시험일자"
        '
        'dtpExampleDate
        '
        Me.dtpExampleDate.Location = New System.Drawing.Point(112, 70)
        Me.dtpExampleDate.Name = "dtpExampleDate"
        Me.dtpExampleDate.Size = New System.Drawing.Size(284, 21)
        Me.dtpExampleDate.TabIndex = 5
        Me.dtpExampleDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "총점"
        '
        'txtTotalScore
        '
        Me.txtTotalScore.Location = New System.Drawing.Point(112, 99)
        Me.txtTotalScore.Name = "txtTotalScore"
        Me.txtTotalScore.Size = New System.Drawing.Size(284, 21)
        Me.txtTotalScore.TabIndex = 7
        Me.txtTotalScore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.Text = "평균"
        '
        'txtAvgScore
        '
        Me.txtAvgScore.Location = New System.Drawing.Point(112, 128)
        Me.txtAvgScore.Name = "txtAvgScore"
        Me.txtAvgScore.Size = New System.Drawing.Size(284, 21)
        Me.txtAvgScore.TabIndex = 9
        Me.txtAvgScore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.Text = "평어"
        '
        'txtGrade
        '
        Me.txtGrade.Location = New System.Drawing.Point(112, 157)
        Me.txtGrade.Name = "txtGrade"
        Me.txtGrade.Size = New System.Drawing.Size(284, 21)
        Me.txtGrade.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.Text = "등수"
        '
        'txtRanking
        '
        Me.txtRanking.Location = New System.Drawing.Point(112, 186)
        Me.txtRanking.Name = "txtRanking"
        Me.txtRanking.Size = New System.Drawing.Size(284, 21)
        Me.txtRanking.TabIndex = 13
        Me.txtRanking.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.Text = "재적"
        '
        'txtTotalMember
        '
        Me.txtTotalMember.Location = New System.Drawing.Point(112, 215)
        Me.txtTotalMember.Name = "txtTotalMember"
        Me.txtTotalMember.Size = New System.Drawing.Size(284, 21)
        Me.txtTotalMember.TabIndex = 15
        Me.txtTotalMember.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'frmMemberScoreSchoolAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(420, 288)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboExampleSchool)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtExampleName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpExampleDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTotalScore)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAvgScore)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtGrade)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtRanking)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtTotalMember)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberScoreSchoolAdd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "학교 성적"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
