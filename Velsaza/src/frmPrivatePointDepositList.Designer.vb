<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrivatePointDepositList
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
    Friend WithEvents lvPoint As System.Windows.Forms.ListView
    Friend WithEvents lvPoint_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPoint_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPoint_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lvPoint = New System.Windows.Forms.ListView
        Me.lvPoint_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvPoint_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvPoint_ch2 = New System.Windows.Forms.ColumnHeader
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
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
        Me.txtCode.Size = New System.Drawing.Size(384, 21)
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
        Me.txtName.Size = New System.Drawing.Size(384, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.ReadOnly = True
        Me.txtName.TabStop = False
        '
        'lvPoint
        '
        Me.lvPoint.Location = New System.Drawing.Point(12, 70)
        Me.lvPoint.Name = "lvPoint"
        Me.lvPoint.Size = New System.Drawing.Size(484, 260)
        Me.lvPoint.TabIndex = 4
        Me.lvPoint.FullRowSelect = True
        Me.lvPoint.GridLines = True
        Me.lvPoint.HideSelection = False
        Me.lvPoint.View = System.Windows.Forms.View.Details
        Me.lvPoint.UseCompatibleStateImageBehavior = False
        Me.lvPoint.MultiSelect = False
        Me.lvPoint.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvPoint_ch0, Me.lvPoint_ch1, Me.lvPoint_ch2})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 343)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "합계"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(112, 340)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(384, 21)
        Me.txtTotal.TabIndex = 6
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.TabStop = False
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(416, 375)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 26)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvPoint_ch0
        '
        Me.lvPoint_ch0.Text = "일자"
        Me.lvPoint_ch0.Width = 110
        '
        'lvPoint_ch1
        '
        Me.lvPoint_ch1.Text = "포인트"
        Me.lvPoint_ch1.Width = 80
        '
        'lvPoint_ch2
        '
        Me.lvPoint_ch2.Text = "내용"
        Me.lvPoint_ch2.Width = 260
        '
        'frmPrivatePointDepositList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 413)
        Me.CancelButton = Me.btnClose
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lvPoint)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrivatePointDepositList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "포인트 내역"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
