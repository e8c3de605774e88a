<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimetablePreview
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

    Friend WithEvents pnlContent As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlRealContent As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ttSubjectName As System.Windows.Forms.ToolTip
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents rdoClass As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTeacher As System.Windows.Forms.RadioButton
    Friend WithEvents btnTimeTableAdd As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTimetablePreview))
        Me.pnlContent = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlRealContent = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.ttSubjectName = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnPrint = New System.Windows.Forms.Button
        Me.rdoClass = New System.Windows.Forms.RadioButton
        Me.rdoTeacher = New System.Windows.Forms.RadioButton
        Me.btnTimeTableAdd = New System.Windows.Forms.Button
        Me.pnlContent.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContent
        '
        Me.pnlContent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlContent.AutoScroll = True
        Me.pnlContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnlContent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlContent.Controls.Add(Me.Panel1)
        Me.pnlContent.DockPadding.All = 1
        Me.pnlContent.Location = New System.Drawing.Point(8, 8)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Size = New System.Drawing.Size(746, 474)
        Me.pnlContent.TabIndex = 30
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel1.Controls.Add(Me.pnlRealContent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(740, 468)
        Me.Panel1.TabIndex = 0
        '
        'pnlRealContent
        '
        Me.pnlRealContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRealContent.Location = New System.Drawing.Point(0, 0)
        Me.pnlRealContent.Name = "pnlRealContent"
        Me.pnlRealContent.Size = New System.Drawing.Size(528, 456)
        Me.pnlRealContent.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(664, 488)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 31
        Me.btnOK.Text = "창 닫기"
        '
        'ttSubjectName
        '
        Me.ttSubjectName.ShowAlways = True
        '
        'btnPrint
        '
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Location = New System.Drawing.Point(568, 488)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(88, 24)
        Me.btnPrint.TabIndex = 32
        Me.btnPrint.Text = "출력하기"
        '
        'rdoClass
        '
        Me.rdoClass.Checked = True
        Me.rdoClass.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoClass.Location = New System.Drawing.Point(8, 488)
        Me.rdoClass.Name = "rdoClass"
        Me.rdoClass.TabIndex = 33
        Me.rdoClass.TabStop = True
        Me.rdoClass.Text = "강의실 표시"
        '
        'rdoTeacher
        '
        Me.rdoTeacher.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoTeacher.Location = New System.Drawing.Point(112, 488)
        Me.rdoTeacher.Name = "rdoTeacher"
        Me.rdoTeacher.TabIndex = 34
        Me.rdoTeacher.Text = "선생님 표시"
        '
        'btnTimeTableAdd
        '
        Me.btnTimeTableAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTimeTableAdd.Location = New System.Drawing.Point(472, 488)
        Me.btnTimeTableAdd.Name = "btnTimeTableAdd"
        Me.btnTimeTableAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnTimeTableAdd.TabIndex = 32
        Me.btnTimeTableAdd.Text = "시간표 설정"
        '
        'frmTimetablePreview
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(762, 520)
        Me.Controls.Add(Me.rdoTeacher)
        Me.Controls.Add(Me.rdoClass)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlContent)
        Me.Controls.Add(Me.btnTimeTableAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimetablePreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "시간표 확인"
        Me.pnlContent.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
