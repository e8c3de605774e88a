<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlJumin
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
        Me.txtJumin1 = New VistaControls.VistaBox
        Me.lblDash = New System.Windows.Forms.Label
        Me.txtJumin2 = New VistaControls.VistaBox
        Me.btnRealName = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtJumin1
        '
        Me.txtJumin1.fnSetEnterToTabTF = False
        Me.txtJumin1.InputNumber = True
        Me.txtJumin1.Location = New System.Drawing.Point(0, 1)
        Me.txtJumin1.MaxLength = 6
        Me.txtJumin1.Name = "txtJumin1"
        Me.txtJumin1.Size = New System.Drawing.Size(64, 21)
        Me.txtJumin1.TabIndex = 0
        Me.txtJumin1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDash
        '
        Me.lblDash.Location = New System.Drawing.Point(64, 4)
        Me.lblDash.Name = "lblDash"
        Me.lblDash.Size = New System.Drawing.Size(12, 16)
        Me.lblDash.Text = "-"
        Me.lblDash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtJumin2
        '
        Me.txtJumin2.fnSetEnterToTabTF = False
        Me.txtJumin2.InputNumber = True
        Me.txtJumin2.Location = New System.Drawing.Point(76, 1)
        Me.txtJumin2.MaxLength = 7
        Me.txtJumin2.Name = "txtJumin2"
        Me.txtJumin2.Size = New System.Drawing.Size(72, 21)
        Me.txtJumin2.TabIndex = 1
        Me.txtJumin2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRealName
        '
        Me.btnRealName.Location = New System.Drawing.Point(154, 0)
        Me.btnRealName.Name = "btnRealName"
        Me.btnRealName.Size = New System.Drawing.Size(72, 23)
        Me.btnRealName.TabIndex = 2
        Me.btnRealName.Text = "실명확인"
        Me.btnRealName.UseVisualStyleBackColor = True
        '
        'NControlJumin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnRealName)
        Me.Controls.Add(Me.txtJumin2)
        Me.Controls.Add(Me.lblDash)
        Me.Controls.Add(Me.txtJumin1)
        Me.Name = "NControlJumin"
        Me.Size = New System.Drawing.Size(242, 24)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtJumin1 As VistaControls.VistaBox
    Friend WithEvents lblDash As System.Windows.Forms.Label
    Friend WithEvents txtJumin2 As VistaControls.VistaBox
    Friend WithEvents btnRealName As System.Windows.Forms.Button

End Class
