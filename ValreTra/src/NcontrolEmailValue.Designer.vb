<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NcontrolEmailValue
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
    '코드 편집기에는 이 함수를 수정하여 사용하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboEmail2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEmail3 = New VistaControls.VistaBox()
        Me.txtEmail1 = New VistaControls.VistaBox()
        Me.SuspendLayout()
        '
        'cboEmail2
        '
        Me.cboEmail2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmail2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboEmail2.FormattingEnabled = True
        Me.cboEmail2.Location = New System.Drawing.Point(128, 0)
        Me.cboEmail2.Name = "cboEmail2"
        Me.cboEmail2.Size = New System.Drawing.Size(104, 21)
        Me.cboEmail2.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(104, -1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 23)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "@"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEmail3
        '
        Me.txtEmail3.BackColor = System.Drawing.Color.White
        Me.txtEmail3.fnSetEnterToTabTF = False
        Me.txtEmail3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEmail3.ForeColor = System.Drawing.Color.Black
        Me.txtEmail3.InputAutoComma = False
        Me.txtEmail3.InputDecimalPoint = False
        Me.txtEmail3.InputMinus = False
        Me.txtEmail3.InputNumber = False
        Me.txtEmail3.InputPlus = False
        Me.txtEmail3.InputRequire = False
        Me.txtEmail3.Location = New System.Drawing.Point(240, 0)
        Me.txtEmail3.MaxLength = 20
        Me.txtEmail3.Name = "txtEmail3"
        Me.txtEmail3.SetBackColorChange = True
        Me.txtEmail3.Size = New System.Drawing.Size(104, 21)
        Me.txtEmail3.TabIndex = 26
        Me.txtEmail3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEmail3.TextDefault = ""
        Me.txtEmail3.Visible = False
        '
        'txtEmail1
        '
        Me.txtEmail1.BackColor = System.Drawing.Color.White
        Me.txtEmail1.fnSetEnterToTabTF = False
        Me.txtEmail1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEmail1.ForeColor = System.Drawing.Color.Black
        Me.txtEmail1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtEmail1.InputAutoComma = False
        Me.txtEmail1.InputDecimalPoint = False
        Me.txtEmail1.InputMinus = False
        Me.txtEmail1.InputNumber = False
        Me.txtEmail1.InputPlus = False
        Me.txtEmail1.InputRequire = False
        Me.txtEmail1.Location = New System.Drawing.Point(0, 0)
        Me.txtEmail1.MaxLength = 20
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.SetBackColorChange = True
        Me.txtEmail1.Size = New System.Drawing.Size(104, 21)
        Me.txtEmail1.TabIndex = 23
        Me.txtEmail1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtEmail1.TextDefault = ""
        '
        'NcontrolEmailValue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.cboEmail2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtEmail3)
        Me.Controls.Add(Me.txtEmail1)
        Me.Name = "NcontrolEmailValue"
        Me.Size = New System.Drawing.Size(347, 22)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboEmail2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEmail3 As VistaControls.VistaBox
    Friend WithEvents txtEmail1 As VistaControls.VistaBox

End Class
