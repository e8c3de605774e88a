<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookSelect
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
    Friend WithEvents lvBook As System.Windows.Forms.ListView
    Friend WithEvents lvBook_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBook_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBook_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvBook = New System.Windows.Forms.ListView
        Me.lvBook_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvBook_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvBook_ch2 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvBook
        '
        Me.lvBook.Location = New System.Drawing.Point(12, 12)
        Me.lvBook.Name = "lvBook"
        Me.lvBook.Size = New System.Drawing.Size(424, 260)
        Me.lvBook.TabIndex = 0
        Me.lvBook.FullRowSelect = True
        Me.lvBook.GridLines = True
        Me.lvBook.HideSelection = False
        Me.lvBook.View = System.Windows.Forms.View.Details
        Me.lvBook.UseCompatibleStateImageBehavior = False
        Me.lvBook.CheckBoxes = True
        Me.lvBook.MultiSelect = False
        Me.lvBook.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvBook_ch0, Me.lvBook_ch1, Me.lvBook_ch2})
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 285)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "합계"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(112, 282)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(324, 21)
        Me.txtTotal.TabIndex = 2
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.TabStop = False
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(272, 317)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(356, 317)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvBook_ch0
        '
        Me.lvBook_ch0.Text = "교재명"
        Me.lvBook_ch0.Width = 240
        '
        'lvBook_ch1
        '
        Me.lvBook_ch1.Text = "교재비"
        Me.lvBook_ch1.Width = 90
        '
        'lvBook_ch2
        '
        Me.lvBook_ch2.Text = "재고"
        Me.lvBook_ch2.Width = 60
        '
        'frmBookSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(460, 355)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.lvBook)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBookSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "교재 선택"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
