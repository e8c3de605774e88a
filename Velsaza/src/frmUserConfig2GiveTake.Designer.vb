<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserConfig2GiveTake
    Inherits Velsaza.frmAnParentShowDialog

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

    Friend WithEvents grpHelp As System.Windows.Forms.GroupBox
    Friend WithEvents lblMoveOption As System.Windows.Forms.Label
    Friend WithEvents cboOldTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboNewTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents chkTimeTable As System.Windows.Forms.CheckBox
    Friend WithEvents chkMemberSubject As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubject As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Windows Form 디자이너에서는 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpHelp = New System.Windows.Forms.GroupBox
        Me.chkTimeTable = New System.Windows.Forms.CheckBox
        Me.cboOldTeacher = New System.Windows.Forms.ComboBox
        Me.lblMoveOption = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboNewTeacher = New System.Windows.Forms.ComboBox
        Me.chkSubject = New System.Windows.Forms.CheckBox
        Me.chkMemberSubject = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.grpHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(392, 184)
        Me.btnCancel.Name = "btnCancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(296, 184)
        Me.btnOK.Name = "btnOK"
        '
        'grpHelp
        '
        Me.grpHelp.Controls.Add(Me.Label3)
        Me.grpHelp.Controls.Add(Me.Label2)
        Me.grpHelp.Controls.Add(Me.chkTimeTable)
        Me.grpHelp.Controls.Add(Me.cboOldTeacher)
        Me.grpHelp.Controls.Add(Me.lblMoveOption)
        Me.grpHelp.Controls.Add(Me.Label1)
        Me.grpHelp.Controls.Add(Me.cboNewTeacher)
        Me.grpHelp.Controls.Add(Me.chkSubject)
        Me.grpHelp.Controls.Add(Me.chkMemberSubject)
        Me.grpHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpHelp.Location = New System.Drawing.Point(8, 8)
        Me.grpHelp.Name = "grpHelp"
        Me.grpHelp.Size = New System.Drawing.Size(472, 168)
        Me.grpHelp.TabIndex = 7
        Me.grpHelp.TabStop = False
        Me.grpHelp.Text = "인수인계 설정"
        '
        'chkTimeTable
        '
        Me.chkTimeTable.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTimeTable.Location = New System.Drawing.Point(152, 127)
        Me.chkTimeTable.Name = "chkTimeTable"
        Me.chkTimeTable.Size = New System.Drawing.Size(72, 24)
        Me.chkTimeTable.TabIndex = 6
        Me.chkTimeTable.Text = "시간표"
        '
        'cboOldTeacher
        '
        Me.cboOldTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOldTeacher.Location = New System.Drawing.Point(152, 65)
        Me.cboOldTeacher.Name = "cboOldTeacher"
        Me.cboOldTeacher.Size = New System.Drawing.Size(136, 20)
        Me.cboOldTeacher.TabIndex = 5
        '
        'lblMoveOption
        '
        Me.lblMoveOption.Location = New System.Drawing.Point(16, 64)
        Me.lblMoveOption.Name = "lblMoveOption"
        Me.lblMoveOption.Size = New System.Drawing.Size(128, 23)
        Me.lblMoveOption.TabIndex = 4
        Me.lblMoveOption.Text = "인계(변경전) 선생님:"
        Me.lblMoveOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "인수(변경후) 선생님:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboNewTeacher
        '
        Me.cboNewTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNewTeacher.Location = New System.Drawing.Point(152, 97)
        Me.cboNewTeacher.Name = "cboNewTeacher"
        Me.cboNewTeacher.Size = New System.Drawing.Size(136, 20)
        Me.cboNewTeacher.TabIndex = 5
        '
        'chkSubject
        '
        Me.chkSubject.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSubject.Location = New System.Drawing.Point(232, 127)
        Me.chkSubject.Name = "chkSubject"
        Me.chkSubject.Size = New System.Drawing.Size(96, 24)
        Me.chkSubject.TabIndex = 6
        Me.chkSubject.Text = "수업설정"
        '
        'chkMemberSubject
        '
        Me.chkMemberSubject.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMemberSubject.Location = New System.Drawing.Point(336, 127)
        Me.chkMemberSubject.Name = "chkMemberSubject"
        Me.chkMemberSubject.Size = New System.Drawing.Size(112, 24)
        Me.chkMemberSubject.TabIndex = 6
        Me.chkMemberSubject.Text = "학생등록수업"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "변경 항목:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(16, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(440, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "선생님이 변경될 경우 해당하는 정보를 모두 변경할 수 있습니다."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmUserConfig2GiveTake
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(490, 216)
        Me.Controls.Add(Me.grpHelp)
        Me.Name = "frmUserConfig2GiveTake"
        Me.Text = "인수인계"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.grpHelp, 0)
        Me.grpHelp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
