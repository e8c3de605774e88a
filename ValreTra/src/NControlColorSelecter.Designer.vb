<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NcontrolColorSelecter
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnItem = New VistaControls.VistaButton
        Me.pnColor = New System.Windows.Forms.Panel
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SuspendLayout()
        '
        'btnItem
        '
        Me.btnItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnItem.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnItem.Location = New System.Drawing.Point(0, 0)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.SetImageXGap = 0
        Me.btnItem.SetImageYGap = 0
        Me.btnItem.SetXGap = 0
        Me.btnItem.SetYGap = 0
        Me.btnItem.Size = New System.Drawing.Size(88, 24)
        Me.btnItem.TabIndex = 72
        Me.btnItem.Text = "              | ▼"
        Me.btnItem.UseVisualStyleBackColor = True
        '
        'pnColor
        '
        Me.pnColor.BackColor = System.Drawing.Color.Black
        Me.pnColor.Location = New System.Drawing.Point(8, 7)
        Me.pnColor.Name = "pnColor"
        Me.pnColor.Size = New System.Drawing.Size(48, 10)
        Me.pnColor.TabIndex = 73
        '
        'NcontrolColorSelecter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnColor)
        Me.Controls.Add(Me.btnItem)
        Me.Name = "NcontrolColorSelecter"
        Me.Size = New System.Drawing.Size(88, 24)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents btnItem As VistaControls.VistaButton
    Friend WithEvents pnColor As System.Windows.Forms.Panel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

End Class
