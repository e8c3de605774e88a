<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlMoneyBox
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtMoney = New System.Windows.Forms.TextBox
        Me.lblWon = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtMoney
        '
        Me.txtMoney.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMoney.Location = New System.Drawing.Point(0, 0)
        Me.txtMoney.MaxLength = 11
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.Size = New System.Drawing.Size(136, 21)
        Me.txtMoney.TabIndex = 0
        Me.txtMoney.Text = "0"
        Me.txtMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblWon
        '
        Me.lblWon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWon.Location = New System.Drawing.Point(138, 4)
        Me.lblWon.Name = "lblWon"
        Me.lblWon.Size = New System.Drawing.Size(20, 14)
        Me.lblWon.TabIndex = 1
        Me.lblWon.Text = "원"
        '
        'NControlMoneyBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblWon)
        Me.Controls.Add(Me.txtMoney)
        Me.Name = "NControlMoneyBox"
        Me.Size = New System.Drawing.Size(160, 21)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMoney As System.Windows.Forms.TextBox
    Friend WithEvents lblWon As System.Windows.Forms.Label

End Class
