<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreWizardSelectExample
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpScoreDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMainExampleName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboExampleDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgSubjectIcon As System.Windows.Forms.ImageList
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lvExample As System.Windows.Forms.ListView
    Friend WithEvents svExampleDifficulty As ValreTra.NControlStarValue
    Friend WithEvents chkPublicMember As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkPublicAcademy As System.Windows.Forms.CheckBox
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기로 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmScoreWizardSelectExample))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkPublicMember = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkPublicAcademy = New System.Windows.Forms.CheckBox
        Me.svExampleDifficulty = New ValreTra.NControlStarValue
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboExampleDiv = New System.Windows.Forms.ComboBox
        Me.dtpScoreDate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMainExampleName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.lvExample = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.imgSubjectIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtMemo)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.chkPublicMember)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.chkPublicAcademy)
        Me.GroupBox1.Controls.Add(Me.svExampleDifficulty)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboExampleDiv)
        Me.GroupBox1.Controls.Add(Me.dtpScoreDate)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtMainExampleName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 264)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "시험 종류 선택"
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Location = New System.Drawing.Point(128, 184)
        Me.txtMemo.MaxLength = 400
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(400, 64)
        Me.txtMemo.TabIndex = 12
        Me.txtMemo.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "메모:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPublicMember
        '
        Me.chkPublicMember.Checked = True
        Me.chkPublicMember.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPublicMember.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPublicMember.Location = New System.Drawing.Point(272, 152)
        Me.chkPublicMember.Name = "chkPublicMember"
        Me.chkPublicMember.Size = New System.Drawing.Size(152, 24)
        Me.chkPublicMember.TabIndex = 10
        Me.chkPublicMember.Text = "온라인 커뮤니티 연동"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "공개설정:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPublicAcademy
        '
        Me.chkPublicAcademy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPublicAcademy.Location = New System.Drawing.Point(128, 152)
        Me.chkPublicAcademy.Name = "chkPublicAcademy"
        Me.chkPublicAcademy.Size = New System.Drawing.Size(128, 24)
        Me.chkPublicAcademy.TabIndex = 9
        Me.chkPublicAcademy.Text = "모든 선생님 공개"
        '
        'svExampleDifficulty
        '
        Me.svExampleDifficulty.Location = New System.Drawing.Point(128, 119)
        Me.svExampleDifficulty.Name = "svExampleDifficulty"
        Me.svExampleDifficulty.Size = New System.Drawing.Size(152, 24)
        Me.svExampleDifficulty.TabIndex = 7
        Me.svExampleDifficulty.Tag = ""
        Me.svExampleDifficulty.Value = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "시험난이도:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboExampleDiv
        '
        Me.cboExampleDiv.BackColor = System.Drawing.SystemColors.Window
        Me.cboExampleDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExampleDiv.Location = New System.Drawing.Point(128, 25)
        Me.cboExampleDiv.Name = "cboExampleDiv"
        Me.cboExampleDiv.Size = New System.Drawing.Size(160, 20)
        Me.cboExampleDiv.TabIndex = 1
        '
        'dtpScoreDate
        '
        Me.dtpScoreDate.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpScoreDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpScoreDate.Location = New System.Drawing.Point(128, 89)
        Me.dtpScoreDate.Name = "dtpScoreDate"
        Me.dtpScoreDate.Size = New System.Drawing.Size(160, 21)
        Me.dtpScoreDate.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "시험일자:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainExampleName
        '
        Me.txtMainExampleName.Location = New System.Drawing.Point(128, 57)
        Me.txtMainExampleName.MaxLength = 50
        Me.txtMainExampleName.Name = "txtMainExampleName"
        Me.txtMainExampleName.Size = New System.Drawing.Size(272, 21)
        Me.txtMainExampleName.TabIndex = 3
        Me.txtMainExampleName.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "시험명:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "시험종류:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(464, 424)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "창 닫기"
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Location = New System.Drawing.Point(368, 424)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(88, 24)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "다음"
        '
        'lvExample
        '
        Me.lvExample.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvExample.BackColor = System.Drawing.SystemColors.Window
        Me.lvExample.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvExample.FullRowSelect = True
        Me.lvExample.Location = New System.Drawing.Point(8, 312)
        Me.lvExample.MultiSelect = False
        Me.lvExample.Name = "lvExample"
        Me.lvExample.Size = New System.Drawing.Size(544, 104)
        Me.lvExample.SmallImageList = Me.imgSubjectIcon
        Me.lvExample.TabIndex = 2
        Me.lvExample.View = System.Windows.Forms.View.SmallIcon
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "과목명"
        Me.ColumnHeader1.Width = 180
        '
        'imgSubjectIcon
        '
        Me.imgSubjectIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgSubjectIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgSubjectIcon.ImageStream = CType(resources.GetObject("imgSubjectIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "선택한 시험의 과목 미리보기:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmScoreWizardSelectExample
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(562, 456)
        Me.Controls.Add(Me.lvExample)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScoreWizardSelectExample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "성적 입력 마법사 - 2단계"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
