<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaUncollectMemo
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
    Friend WithEvents lvMemo As System.Windows.Forms.ListView
    Friend WithEvents lvMemo_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMemo_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMemo_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lvMemo = New System.Windows.Forms.ListView
        Me.lvMemo_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvMemo_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvMemo_ch2 = New System.Windows.Forms.ColumnHeader
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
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
        Me.txtCode.Size = New System.Drawing.Size(324, 21)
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
        Me.txtName.Size = New System.Drawing.Size(324, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.ReadOnly = True
        Me.txtName.TabStop = False
        '
        'lvMemo
        '
        Me.lvMemo.Location = New System.Drawing.Point(12, 70)
        Me.lvMemo.Name = "lvMemo"
        Me.lvMemo.Size = New System.Drawing.Size(424, 160)
        Me.lvMemo.TabIndex = 4
        Me.lvMemo.FullRowSelect = True
        Me.lvMemo.GridLines = True
        Me.lvMemo.HideSelection = False
        Me.lvMemo.View = System.Windows.Forms.View.Details
        Me.lvMemo.UseCompatibleStateImageBehavior = False
        Me.lvMemo.MultiSelect = False
        Me.lvMemo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvMemo_ch0, Me.lvMemo_ch1, Me.lvMemo_ch2})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 243)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "메모"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(112, 240)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(324, 21)
        Me.txtMemo.TabIndex = 6
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(272, 275)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 26)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "추가"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(356, 275)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 26)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvMemo_ch0
        '
        Me.lvMemo_ch0.Text = "일자"
        Me.lvMemo_ch0.Width = 100
        '
        'lvMemo_ch1
        '
        Me.lvMemo_ch1.Text = "메모"
        Me.lvMemo_ch1.Width = 260
        '
        'lvMemo_ch2
        '
        Me.lvMemo_ch2.Text = "작성자"
        Me.lvMemo_ch2.Width = 60
        '
        'frmStaUncollectMemo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(460, 313)
        Me.CancelButton = Me.btnClose
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lvMemo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStaUncollectMemo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "미납 메모"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
