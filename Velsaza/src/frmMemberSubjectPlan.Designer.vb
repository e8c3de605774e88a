<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberSubjectPlan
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
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lvPlan As System.Windows.Forms.ListView
    Friend WithEvents lvPlan_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPlan_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPlan_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPlan_ch3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.lvPlan = New System.Windows.Forms.ListView
        Me.lvPlan_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvPlan_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvPlan_ch2 = New System.Windows.Forms.ColumnHeader
        Me.lvPlan_ch3 = New System.Windows.Forms.ColumnHeader
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "수강과목"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(112, 12)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(464, 21)
        Me.txtSubject.TabIndex = 1
        Me.txtSubject.ReadOnly = True
        Me.txtSubject.TabStop = False
        '
        'lvPlan
        '
        Me.lvPlan.Location = New System.Drawing.Point(12, 41)
        Me.lvPlan.Name = "lvPlan"
        Me.lvPlan.Size = New System.Drawing.Size(564, 300)
        Me.lvPlan.TabIndex = 2
        Me.lvPlan.FullRowSelect = True
        Me.lvPlan.GridLines = True
        Me.lvPlan.HideSelection = False
        Me.lvPlan.View = System.Windows.Forms.View.Details
        Me.lvPlan.UseCompatibleStateImageBehavior = False
        Me.lvPlan.MultiSelect = False
        Me.lvPlan.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvPlan_ch0, Me.lvPlan_ch1, Me.lvPlan_ch2, Me.lvPlan_ch3})
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(496, 357)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 26)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvPlan_ch0
        '
        Me.lvPlan_ch0.Text = "일자"
        Me.lvPlan_ch0.Width = 90
        '
        'lvPlan_ch1
        '
        Me.lvPlan_ch1.Text = "제목"
        Me.lvPlan_ch1.Width = 160
        '
        'lvPlan_ch2
        '
        Me.lvPlan_ch2.Text = "내용"
        Me.lvPlan_ch2.Width = 230
        '
        'lvPlan_ch3
        '
        Me.lvPlan_ch3.Text = "교재"
        Me.lvPlan_ch3.Width = 80
        '
        'frmMemberSubjectPlan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(600, 395)
        Me.CancelButton = Me.btnClose
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.lvPlan)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberSubjectPlan"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "강의 계획"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
