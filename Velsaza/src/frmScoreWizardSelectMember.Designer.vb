<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreWizardSelectMember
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
    Friend WithEvents txtSchoolName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSchoolGrade As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lvMember As System.Windows.Forms.ListView
    Friend WithEvents lvMember_col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSchoolName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSchoolGrade = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lvMember = New System.Windows.Forms.ListView
        Me.lvMember_col0 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col1 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col2 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col3 = New System.Windows.Forms.ColumnHeader
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "학교"
        '
        'txtSchoolName
        '
        Me.txtSchoolName.Location = New System.Drawing.Point(54, 12)
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.Size = New System.Drawing.Size(110, 21)
        Me.txtSchoolName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(172, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "학년"
        '
        'txtSchoolGrade
        '
        Me.txtSchoolGrade.Location = New System.Drawing.Point(214, 12)
        Me.txtSchoolGrade.Name = "txtSchoolGrade"
        Me.txtSchoolGrade.Size = New System.Drawing.Size(60, 21)
        Me.txtSchoolGrade.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(282, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "과목"
        '
        'cboSubject
        '
        Me.cboSubject.Location = New System.Drawing.Point(324, 12)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(110, 20)
        Me.cboSubject.TabIndex = 5
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(440, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(68, 24)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "검색"
        '
        'lvMember
        '
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvMember_col0, Me.lvMember_col1, Me.lvMember_col2, Me.lvMember_col3})
        Me.lvMember.Location = New System.Drawing.Point(12, 42)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(496, 314)
        Me.lvMember.TabIndex = 7
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        Me.lvMember.CheckBoxes = True
        Me.lvMember_col0.Text = "학생번호"
        Me.lvMember_col0.Width = 80
        Me.lvMember_col1.Text = "이름"
        Me.lvMember_col1.Width = 100
        Me.lvMember_col2.Text = "학교"
        Me.lvMember_col2.Width = 120
        Me.lvMember_col3.Text = "학년"
        Me.lvMember_col3.Width = 60
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(12, 366)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(100, 20)
        Me.chkAll.TabIndex = 8
        Me.chkAll.Text = "전체 선택"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(352, 364)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 25)
        Me.btnNext.TabIndex = 9
        Me.btnNext.Text = "다음"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(433, 364)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmScoreWizardSelectMember
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.chkAll)
        Me.Controls.Add(Me.lvMember)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.cboSubject)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSchoolGrade)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSchoolName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmScoreWizardSelectMember"
        Me.Text = "학생 선택"
        Me.AcceptButton = Me.btnNext
        Me.CancelButton = Me.btnCancel
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
