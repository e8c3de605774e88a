<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlBirthday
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
        Me.cboBirthDay = New System.Windows.Forms.ComboBox
        Me.cboBirthMonth = New System.Windows.Forms.ComboBox
        Me.cboBirthYear = New System.Windows.Forms.ComboBox
        Me.cboSunTF = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cboBirthDay
        '
        Me.cboBirthDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthDay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBirthDay.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboBirthDay.FormattingEnabled = True
        Me.cboBirthDay.Location = New System.Drawing.Point(124, 0)
        Me.cboBirthDay.Name = "cboBirthDay"
        Me.cboBirthDay.Size = New System.Drawing.Size(44, 21)
        Me.cboBirthDay.TabIndex = 2
        '
        'cboBirthMonth
        '
        Me.cboBirthMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthMonth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBirthMonth.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboBirthMonth.FormattingEnabled = True
        Me.cboBirthMonth.Location = New System.Drawing.Point(72, 0)
        Me.cboBirthMonth.Name = "cboBirthMonth"
        Me.cboBirthMonth.Size = New System.Drawing.Size(44, 21)
        Me.cboBirthMonth.TabIndex = 1
        '
        'cboBirthYear
        '
        Me.cboBirthYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirthYear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBirthYear.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboBirthYear.FormattingEnabled = True
        Me.cboBirthYear.Location = New System.Drawing.Point(0, 0)
        Me.cboBirthYear.Name = "cboBirthYear"
        Me.cboBirthYear.Size = New System.Drawing.Size(64, 21)
        Me.cboBirthYear.TabIndex = 0
        '
        'cboSunTF
        '
        Me.cboSunTF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSunTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSunTF.Font = New System.Drawing.Font("굴림", 10.0!)
        Me.cboSunTF.FormattingEnabled = True
        Me.cboSunTF.Location = New System.Drawing.Point(176, 0)
        Me.cboSunTF.Name = "cboSunTF"
        Me.cboSunTF.Size = New System.Drawing.Size(56, 21)
        Me.cboSunTF.TabIndex = 3
        '
        'NControlBirthday
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.cboBirthDay)
        Me.Controls.Add(Me.cboBirthMonth)
        Me.Controls.Add(Me.cboBirthYear)
        Me.Controls.Add(Me.cboSunTF)
        Me.Name = "NControlBirthday"
        Me.Size = New System.Drawing.Size(232, 21)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboBirthDay As System.Windows.Forms.ComboBox
    Friend WithEvents cboBirthMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cboBirthYear As System.Windows.Forms.ComboBox
    Friend WithEvents cboSunTF As System.Windows.Forms.ComboBox

End Class
