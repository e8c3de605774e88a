<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlPhoneValue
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
        Me.cboNum1 = New System.Windows.Forms.ComboBox
        Me.txtNum3 = New VistaControls.VistaBox
        Me.txtNum2 = New VistaControls.VistaBox
        Me.txtReadOlny = New VistaControls.VistaBox
        Me.txtNum1 = New VistaControls.VistaBox
        Me.SuspendLayout()
        '
        'cboNum1
        '
        Me.cboNum1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboNum1.FormattingEnabled = True
        Me.cboNum1.Location = New System.Drawing.Point(0, 1)
        Me.cboNum1.Name = "cboNum1"
        Me.cboNum1.Size = New System.Drawing.Size(72, 21)
        Me.cboNum1.TabIndex = 0
        '
        'txtNum3
        '
        Me.txtNum3.fnSetEnterToTabTF = False
        Me.txtNum3.ForeColor = System.Drawing.Color.Black
        Me.txtNum3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNum3.InputAutoComma = False
        Me.txtNum3.InputDecimalPoint = False
        Me.txtNum3.InputMinus = False
        Me.txtNum3.InputNumber = True
        Me.txtNum3.InputPlus = False
        Me.txtNum3.InputRequire = False
        Me.txtNum3.Location = New System.Drawing.Point(160, 1)
        Me.txtNum3.MaxLength = 4
        Me.txtNum3.Name = "txtNum3"
        Me.txtNum3.SetBackColorChange = True
        Me.txtNum3.Size = New System.Drawing.Size(72, 21)
        Me.txtNum3.TabIndex = 2
        Me.txtNum3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNum3.TextDefault = ""
        '
        'txtNum2
        '
        Me.txtNum2.fnSetEnterToTabTF = False
        Me.txtNum2.ForeColor = System.Drawing.Color.Black
        Me.txtNum2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNum2.InputAutoComma = False
        Me.txtNum2.InputDecimalPoint = False
        Me.txtNum2.InputMinus = False
        Me.txtNum2.InputNumber = True
        Me.txtNum2.InputPlus = False
        Me.txtNum2.InputRequire = False
        Me.txtNum2.Location = New System.Drawing.Point(80, 1)
        Me.txtNum2.MaxLength = 4
        Me.txtNum2.Name = "txtNum2"
        Me.txtNum2.SetBackColorChange = True
        Me.txtNum2.Size = New System.Drawing.Size(72, 21)
        Me.txtNum2.TabIndex = 1
        Me.txtNum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNum2.TextDefault = ""
        '
        'txtReadOlny
        '
        Me.txtReadOlny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReadOlny.BackColor = System.Drawing.Color.White
        Me.txtReadOlny.fnSetEnterToTabTF = False
        Me.txtReadOlny.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.txtReadOlny.ForeColor = System.Drawing.Color.Black
        Me.txtReadOlny.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtReadOlny.InputAutoComma = False
        Me.txtReadOlny.InputDecimalPoint = False
        Me.txtReadOlny.InputMinus = False
        Me.txtReadOlny.InputNumber = True
        Me.txtReadOlny.InputPlus = False
        Me.txtReadOlny.InputRequire = False
        Me.txtReadOlny.Location = New System.Drawing.Point(0, 0)
        Me.txtReadOlny.MaxLength = 4
        Me.txtReadOlny.Name = "txtReadOlny"
        Me.txtReadOlny.ReadOnly = True
        Me.txtReadOlny.SetBackColorChange = True
        Me.txtReadOlny.Size = New System.Drawing.Size(232, 23)
        Me.txtReadOlny.TabIndex = 0
        Me.txtReadOlny.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtReadOlny.TextDefault = ""
        Me.txtReadOlny.Visible = False
        '
        'txtNum1
        '
        Me.txtNum1.fnSetEnterToTabTF = False
        Me.txtNum1.ForeColor = System.Drawing.Color.Black
        Me.txtNum1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNum1.InputAutoComma = False
        Me.txtNum1.InputDecimalPoint = False
        Me.txtNum1.InputMinus = False
        Me.txtNum1.InputNumber = True
        Me.txtNum1.InputPlus = False
        Me.txtNum1.InputRequire = False
        Me.txtNum1.Location = New System.Drawing.Point(0, 1)
        Me.txtNum1.MaxLength = 4
        Me.txtNum1.Name = "txtNum1"
        Me.txtNum1.SetBackColorChange = True
        Me.txtNum1.Size = New System.Drawing.Size(72, 21)
        Me.txtNum1.TabIndex = 0
        Me.txtNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNum1.TextDefault = ""
        Me.txtNum1.Visible = False
        '
        'NControlPhoneValue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.txtReadOlny)
        Me.Controls.Add(Me.txtNum3)
        Me.Controls.Add(Me.txtNum2)
        Me.Controls.Add(Me.cboNum1)
        Me.Controls.Add(Me.txtNum1)
        Me.Name = "NControlPhoneValue"
        Me.Size = New System.Drawing.Size(232, 23)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboNum1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtNum2 As VistaControls.VistaBox
    Friend WithEvents txtNum3 As VistaControls.VistaBox
    Friend WithEvents txtReadOlny As VistaControls.VistaBox
    Friend WithEvents txtNum1 As VistaControls.VistaBox

End Class
