<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlKeyboard
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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

    'Windows 폼 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows 폼 디자이너에 필요합니다.
    '수정하려면 Windows 폼 디자이너를 사용하십시오.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblA01 = New System.Windows.Forms.Label()
        Me.lblB01 = New System.Windows.Forms.Label()
        Me.lblC01 = New System.Windows.Forms.Label()
        Me.lblA08 = New System.Windows.Forms.Label()
        Me.lblA15 = New System.Windows.Forms.Label()
        Me.lblD01 = New System.Windows.Forms.Label()
        Me.lblE02 = New System.Windows.Forms.Label()
        Me.lblA14 = New System.Windows.Forms.Label()
        Me.lblB08 = New System.Windows.Forms.Label()
        Me.lblB13 = New System.Windows.Forms.Label()
        Me.lblC08 = New System.Windows.Forms.Label()
        Me.lblA13 = New System.Windows.Forms.Label()
        Me.lblD08 = New System.Windows.Forms.Label()
        Me.lblD12 = New System.Windows.Forms.Label()
        Me.lblA02 = New System.Windows.Forms.Label()
        Me.lblC12 = New System.Windows.Forms.Label()
        Me.lblB02 = New System.Windows.Forms.Label()
        Me.lblB12 = New System.Windows.Forms.Label()
        Me.lblC02 = New System.Windows.Forms.Label()
        Me.lblA12 = New System.Windows.Forms.Label()
        Me.lblD02 = New System.Windows.Forms.Label()
        Me.lblD11 = New System.Windows.Forms.Label()
        Me.lblA09 = New System.Windows.Forms.Label()
        Me.lblC11 = New System.Windows.Forms.Label()
        Me.lblB09 = New System.Windows.Forms.Label()
        Me.lblB11 = New System.Windows.Forms.Label()
        Me.lblC09 = New System.Windows.Forms.Label()
        Me.lblA11 = New System.Windows.Forms.Label()
        Me.lblE01 = New System.Windows.Forms.Label()
        Me.lblD09 = New System.Windows.Forms.Label()
        Me.lblD10 = New System.Windows.Forms.Label()
        Me.lblA03 = New System.Windows.Forms.Label()
        Me.lblC10 = New System.Windows.Forms.Label()
        Me.lblB03 = New System.Windows.Forms.Label()
        Me.lblB10 = New System.Windows.Forms.Label()
        Me.lblC03 = New System.Windows.Forms.Label()
        Me.lblA10 = New System.Windows.Forms.Label()
        Me.lblD03 = New System.Windows.Forms.Label()
        Me.lblD07 = New System.Windows.Forms.Label()
        Me.lblA04 = New System.Windows.Forms.Label()
        Me.lblC07 = New System.Windows.Forms.Label()
        Me.lblB04 = New System.Windows.Forms.Label()
        Me.lblB07 = New System.Windows.Forms.Label()
        Me.lblC04 = New System.Windows.Forms.Label()
        Me.lblA07 = New System.Windows.Forms.Label()
        Me.lblD04 = New System.Windows.Forms.Label()
        Me.lblD06 = New System.Windows.Forms.Label()
        Me.lblA05 = New System.Windows.Forms.Label()
        Me.lblC06 = New System.Windows.Forms.Label()
        Me.lblB05 = New System.Windows.Forms.Label()
        Me.lblB06 = New System.Windows.Forms.Label()
        Me.lblC05 = New System.Windows.Forms.Label()
        Me.lblA06 = New System.Windows.Forms.Label()
        Me.lblD05 = New System.Windows.Forms.Label()
        Me.lblB14 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblA01)
        Me.Panel1.Controls.Add(Me.lblB01)
        Me.Panel1.Controls.Add(Me.lblC01)
        Me.Panel1.Controls.Add(Me.lblA08)
        Me.Panel1.Controls.Add(Me.lblA15)
        Me.Panel1.Controls.Add(Me.lblD01)
        Me.Panel1.Controls.Add(Me.lblE02)
        Me.Panel1.Controls.Add(Me.lblA14)
        Me.Panel1.Controls.Add(Me.lblB08)
        Me.Panel1.Controls.Add(Me.lblB13)
        Me.Panel1.Controls.Add(Me.lblC08)
        Me.Panel1.Controls.Add(Me.lblA13)
        Me.Panel1.Controls.Add(Me.lblD08)
        Me.Panel1.Controls.Add(Me.lblD12)
        Me.Panel1.Controls.Add(Me.lblA02)
        Me.Panel1.Controls.Add(Me.lblC12)
        Me.Panel1.Controls.Add(Me.lblB02)
        Me.Panel1.Controls.Add(Me.lblB12)
        Me.Panel1.Controls.Add(Me.lblC02)
        Me.Panel1.Controls.Add(Me.lblA12)
        Me.Panel1.Controls.Add(Me.lblD02)
        Me.Panel1.Controls.Add(Me.lblD11)
        Me.Panel1.Controls.Add(Me.lblA09)
        Me.Panel1.Controls.Add(Me.lblC11)
        Me.Panel1.Controls.Add(Me.lblB09)
        Me.Panel1.Controls.Add(Me.lblB11)
        Me.Panel1.Controls.Add(Me.lblC09)
        Me.Panel1.Controls.Add(Me.lblA11)
        Me.Panel1.Controls.Add(Me.lblE01)
        Me.Panel1.Controls.Add(Me.lblD09)
        Me.Panel1.Controls.Add(Me.lblD10)
        Me.Panel1.Controls.Add(Me.lblA03)
        Me.Panel1.Controls.Add(Me.lblC10)
        Me.Panel1.Controls.Add(Me.lblB03)
        Me.Panel1.Controls.Add(Me.lblB10)
        Me.Panel1.Controls.Add(Me.lblC03)
        Me.Panel1.Controls.Add(Me.lblA10)
        Me.Panel1.Controls.Add(Me.lblD03)
        Me.Panel1.Controls.Add(Me.lblD07)
        Me.Panel1.Controls.Add(Me.lblA04)
        Me.Panel1.Controls.Add(Me.lblC07)
        Me.Panel1.Controls.Add(Me.lblB04)
        Me.Panel1.Controls.Add(Me.lblB07)
        Me.Panel1.Controls.Add(Me.lblC04)
        Me.Panel1.Controls.Add(Me.lblA07)
        Me.Panel1.Controls.Add(Me.lblD04)
        Me.Panel1.Controls.Add(Me.lblD06)
        Me.Panel1.Controls.Add(Me.lblA05)
        Me.Panel1.Controls.Add(Me.lblC06)
        Me.Panel1.Controls.Add(Me.lblB05)
        Me.Panel1.Controls.Add(Me.lblB06)
        Me.Panel1.Controls.Add(Me.lblC05)
        Me.Panel1.Controls.Add(Me.lblA06)
        Me.Panel1.Controls.Add(Me.lblD05)
        Me.Panel1.Controls.Add(Me.lblB14)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(728, 208)
        Me.Panel1.TabIndex = 1
        '
        'lblA01
        '
        Me.lblA01.BackColor = System.Drawing.Color.White
        Me.lblA01.Location = New System.Drawing.Point(8, 8)
        Me.lblA01.Name = "lblA01"
        Me.lblA01.Size = New System.Drawing.Size(40, 32)
        Me.lblA01.TabIndex = 0
        Me.lblA01.Text = "~"
        Me.lblA01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB01
        '
        Me.lblB01.BackColor = System.Drawing.Color.White
        Me.lblB01.Location = New System.Drawing.Point(8, 48)
        Me.lblB01.Name = "lblB01"
        Me.lblB01.Size = New System.Drawing.Size(56, 32)
        Me.lblB01.TabIndex = 15
        Me.lblB01.Text = "Tab"
        Me.lblB01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC01
        '
        Me.lblC01.BackColor = System.Drawing.Color.White
        Me.lblC01.Location = New System.Drawing.Point(8, 88)
        Me.lblC01.Name = "lblC01"
        Me.lblC01.Size = New System.Drawing.Size(72, 32)
        Me.lblC01.TabIndex = 29
        Me.lblC01.Text = "Caps Lock"
        Me.lblC01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA08
        '
        Me.lblA08.BackColor = System.Drawing.Color.White
        Me.lblA08.Location = New System.Drawing.Point(344, 8)
        Me.lblA08.Name = "lblA08"
        Me.lblA08.Size = New System.Drawing.Size(40, 32)
        Me.lblA08.TabIndex = 7
        Me.lblA08.Text = "7"
        Me.lblA08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA15
        '
        Me.lblA15.BackColor = System.Drawing.Color.White
        Me.lblA15.Location = New System.Drawing.Point(680, 8)
        Me.lblA15.Name = "lblA15"
        Me.lblA15.Size = New System.Drawing.Size(40, 32)
        Me.lblA15.TabIndex = 14
        Me.lblA15.Text = "←"
        Me.lblA15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD01
        '
        Me.lblD01.BackColor = System.Drawing.Color.White
        Me.lblD01.Location = New System.Drawing.Point(8, 128)
        Me.lblD01.Name = "lblD01"
        Me.lblD01.Size = New System.Drawing.Size(96, 32)
        Me.lblD01.TabIndex = 41
        Me.lblD01.Text = "Shift"
        Me.lblD01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblE02
        '
        Me.lblE02.BackColor = System.Drawing.Color.White
        Me.lblE02.Location = New System.Drawing.Point(192, 168)
        Me.lblE02.Name = "lblE02"
        Me.lblE02.Size = New System.Drawing.Size(328, 32)
        Me.lblE02.TabIndex = 53
        Me.lblE02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA14
        '
        Me.lblA14.BackColor = System.Drawing.Color.White
        Me.lblA14.Location = New System.Drawing.Point(632, 8)
        Me.lblA14.Name = "lblA14"
        Me.lblA14.Size = New System.Drawing.Size(40, 32)
        Me.lblA14.TabIndex = 13
        Me.lblA14.Text = "\"
        Me.lblA14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB08
        '
        Me.lblB08.BackColor = System.Drawing.Color.White
        Me.lblB08.Location = New System.Drawing.Point(360, 48)
        Me.lblB08.Name = "lblB08"
        Me.lblB08.Size = New System.Drawing.Size(40, 32)
        Me.lblB08.TabIndex = 22
        Me.lblB08.Text = "ㅕ"
        Me.lblB08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB13
        '
        Me.lblB13.BackColor = System.Drawing.Color.White
        Me.lblB13.Location = New System.Drawing.Point(600, 48)
        Me.lblB13.Name = "lblB13"
        Me.lblB13.Size = New System.Drawing.Size(40, 32)
        Me.lblB13.TabIndex = 27
        Me.lblB13.Text = "]"
        Me.lblB13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC08
        '
        Me.lblC08.BackColor = System.Drawing.Color.White
        Me.lblC08.Location = New System.Drawing.Point(376, 88)
        Me.lblC08.Name = "lblC08"
        Me.lblC08.Size = New System.Drawing.Size(40, 32)
        Me.lblC08.TabIndex = 36
        Me.lblC08.Text = "ㅓ"
        Me.lblC08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA13
        '
        Me.lblA13.BackColor = System.Drawing.Color.White
        Me.lblA13.Location = New System.Drawing.Point(584, 8)
        Me.lblA13.Name = "lblA13"
        Me.lblA13.Size = New System.Drawing.Size(40, 32)
        Me.lblA13.TabIndex = 12
        Me.lblA13.Text = "="
        Me.lblA13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD08
        '
        Me.lblD08.BackColor = System.Drawing.Color.White
        Me.lblD08.Location = New System.Drawing.Point(400, 128)
        Me.lblD08.Name = "lblD08"
        Me.lblD08.Size = New System.Drawing.Size(40, 32)
        Me.lblD08.TabIndex = 48
        Me.lblD08.Text = "ㅡ"
        Me.lblD08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD12
        '
        Me.lblD12.BackColor = System.Drawing.Color.White
        Me.lblD12.Location = New System.Drawing.Point(592, 128)
        Me.lblD12.Name = "lblD12"
        Me.lblD12.Size = New System.Drawing.Size(128, 32)
        Me.lblD12.TabIndex = 52
        Me.lblD12.Text = "Shift"
        Me.lblD12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA02
        '
        Me.lblA02.BackColor = System.Drawing.Color.White
        Me.lblA02.Location = New System.Drawing.Point(56, 8)
        Me.lblA02.Name = "lblA02"
        Me.lblA02.Size = New System.Drawing.Size(40, 32)
        Me.lblA02.TabIndex = 1
        Me.lblA02.Text = "1"
        Me.lblA02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC12
        '
        Me.lblC12.BackColor = System.Drawing.Color.White
        Me.lblC12.Location = New System.Drawing.Point(568, 88)
        Me.lblC12.Name = "lblC12"
        Me.lblC12.Size = New System.Drawing.Size(40, 32)
        Me.lblC12.TabIndex = 40
        Me.lblC12.Text = "'"
        Me.lblC12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB02
        '
        Me.lblB02.BackColor = System.Drawing.Color.White
        Me.lblB02.Location = New System.Drawing.Point(72, 48)
        Me.lblB02.Name = "lblB02"
        Me.lblB02.Size = New System.Drawing.Size(40, 32)
        Me.lblB02.TabIndex = 16
        Me.lblB02.Text = "ㅂ"
        Me.lblB02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB12
        '
        Me.lblB12.BackColor = System.Drawing.Color.White
        Me.lblB12.Location = New System.Drawing.Point(552, 48)
        Me.lblB12.Name = "lblB12"
        Me.lblB12.Size = New System.Drawing.Size(40, 32)
        Me.lblB12.TabIndex = 26
        Me.lblB12.Text = "["
        Me.lblB12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC02
        '
        Me.lblC02.BackColor = System.Drawing.Color.White
        Me.lblC02.Location = New System.Drawing.Point(88, 88)
        Me.lblC02.Name = "lblC02"
        Me.lblC02.Size = New System.Drawing.Size(40, 32)
        Me.lblC02.TabIndex = 30
        Me.lblC02.Text = "ㅁ"
        Me.lblC02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA12
        '
        Me.lblA12.BackColor = System.Drawing.Color.White
        Me.lblA12.Location = New System.Drawing.Point(536, 8)
        Me.lblA12.Name = "lblA12"
        Me.lblA12.Size = New System.Drawing.Size(40, 32)
        Me.lblA12.TabIndex = 11
        Me.lblA12.Text = "-"
        Me.lblA12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD02
        '
        Me.lblD02.BackColor = System.Drawing.Color.White
        Me.lblD02.Location = New System.Drawing.Point(112, 128)
        Me.lblD02.Name = "lblD02"
        Me.lblD02.Size = New System.Drawing.Size(40, 32)
        Me.lblD02.TabIndex = 42
        Me.lblD02.Text = "ㅋ"
        Me.lblD02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD11
        '
        Me.lblD11.BackColor = System.Drawing.Color.White
        Me.lblD11.Location = New System.Drawing.Point(544, 128)
        Me.lblD11.Name = "lblD11"
        Me.lblD11.Size = New System.Drawing.Size(40, 32)
        Me.lblD11.TabIndex = 51
        Me.lblD11.Text = "/"
        Me.lblD11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA09
        '
        Me.lblA09.BackColor = System.Drawing.Color.White
        Me.lblA09.Location = New System.Drawing.Point(392, 8)
        Me.lblA09.Name = "lblA09"
        Me.lblA09.Size = New System.Drawing.Size(40, 32)
        Me.lblA09.TabIndex = 8
        Me.lblA09.Text = "8"
        Me.lblA09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC11
        '
        Me.lblC11.BackColor = System.Drawing.Color.White
        Me.lblC11.Location = New System.Drawing.Point(520, 88)
        Me.lblC11.Name = "lblC11"
        Me.lblC11.Size = New System.Drawing.Size(40, 32)
        Me.lblC11.TabIndex = 39
        Me.lblC11.Text = ";"
        Me.lblC11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB09
        '
        Me.lblB09.BackColor = System.Drawing.Color.White
        Me.lblB09.Location = New System.Drawing.Point(408, 48)
        Me.lblB09.Name = "lblB09"
        Me.lblB09.Size = New System.Drawing.Size(40, 32)
        Me.lblB09.TabIndex = 23
        Me.lblB09.Text = "ㅑ"
        Me.lblB09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB11
        '
        Me.lblB11.BackColor = System.Drawing.Color.White
        Me.lblB11.Location = New System.Drawing.Point(504, 48)
        Me.lblB11.Name = "lblB11"
        Me.lblB11.Size = New System.Drawing.Size(40, 32)
        Me.lblB11.TabIndex = 25
        Me.lblB11.Text = "ㅔ"
        Me.lblB11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC09
        '
        Me.lblC09.BackColor = System.Drawing.Color.White
        Me.lblC09.Location = New System.Drawing.Point(424, 88)
        Me.lblC09.Name = "lblC09"
        Me.lblC09.Size = New System.Drawing.Size(40, 32)
        Me.lblC09.TabIndex = 37
        Me.lblC09.Text = "ㅏ"
        Me.lblC09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA11
        '
        Me.lblA11.BackColor = System.Drawing.Color.White
        Me.lblA11.Location = New System.Drawing.Point(488, 8)
        Me.lblA11.Name = "lblA11"
        Me.lblA11.Size = New System.Drawing.Size(40, 32)
        Me.lblA11.TabIndex = 10
        Me.lblA11.Text = "0"
        Me.lblA11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblE01
        '
        Me.lblE01.BackColor = System.Drawing.Color.White
        Me.lblE01.Location = New System.Drawing.Point(8, 168)
        Me.lblE01.Name = "lblE01"
        Me.lblE01.Size = New System.Drawing.Size(96, 32)
        Me.lblE01.TabIndex = 49
        Me.lblE01.Text = "한/영"
        Me.lblE01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD09
        '
        Me.lblD09.BackColor = System.Drawing.Color.White
        Me.lblD09.Location = New System.Drawing.Point(448, 128)
        Me.lblD09.Name = "lblD09"
        Me.lblD09.Size = New System.Drawing.Size(40, 32)
        Me.lblD09.TabIndex = 49
        Me.lblD09.Text = ","
        Me.lblD09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD10
        '
        Me.lblD10.BackColor = System.Drawing.Color.White
        Me.lblD10.Location = New System.Drawing.Point(496, 128)
        Me.lblD10.Name = "lblD10"
        Me.lblD10.Size = New System.Drawing.Size(40, 32)
        Me.lblD10.TabIndex = 50
        Me.lblD10.Text = "."
        Me.lblD10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA03
        '
        Me.lblA03.BackColor = System.Drawing.Color.White
        Me.lblA03.Location = New System.Drawing.Point(104, 8)
        Me.lblA03.Name = "lblA03"
        Me.lblA03.Size = New System.Drawing.Size(40, 32)
        Me.lblA03.TabIndex = 2
        Me.lblA03.Text = "2"
        Me.lblA03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC10
        '
        Me.lblC10.BackColor = System.Drawing.Color.White
        Me.lblC10.Location = New System.Drawing.Point(472, 88)
        Me.lblC10.Name = "lblC10"
        Me.lblC10.Size = New System.Drawing.Size(40, 32)
        Me.lblC10.TabIndex = 38
        Me.lblC10.Text = "ㅣ"
        Me.lblC10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB03
        '
        Me.lblB03.BackColor = System.Drawing.Color.White
        Me.lblB03.Location = New System.Drawing.Point(120, 48)
        Me.lblB03.Name = "lblB03"
        Me.lblB03.Size = New System.Drawing.Size(40, 32)
        Me.lblB03.TabIndex = 17
        Me.lblB03.Text = "ㅈ"
        Me.lblB03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB10
        '
        Me.lblB10.BackColor = System.Drawing.Color.White
        Me.lblB10.Location = New System.Drawing.Point(456, 48)
        Me.lblB10.Name = "lblB10"
        Me.lblB10.Size = New System.Drawing.Size(40, 32)
        Me.lblB10.TabIndex = 24
        Me.lblB10.Text = "ㅐ"
        Me.lblB10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC03
        '
        Me.lblC03.BackColor = System.Drawing.Color.White
        Me.lblC03.Location = New System.Drawing.Point(136, 88)
        Me.lblC03.Name = "lblC03"
        Me.lblC03.Size = New System.Drawing.Size(40, 32)
        Me.lblC03.TabIndex = 31
        Me.lblC03.Text = "ㄴ"
        Me.lblC03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA10
        '
        Me.lblA10.BackColor = System.Drawing.Color.White
        Me.lblA10.Location = New System.Drawing.Point(440, 8)
        Me.lblA10.Name = "lblA10"
        Me.lblA10.Size = New System.Drawing.Size(40, 32)
        Me.lblA10.TabIndex = 9
        Me.lblA10.Text = "9"
        Me.lblA10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD03
        '
        Me.lblD03.BackColor = System.Drawing.Color.White
        Me.lblD03.Location = New System.Drawing.Point(160, 128)
        Me.lblD03.Name = "lblD03"
        Me.lblD03.Size = New System.Drawing.Size(40, 32)
        Me.lblD03.TabIndex = 43
        Me.lblD03.Text = "ㅌ"
        Me.lblD03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD07
        '
        Me.lblD07.BackColor = System.Drawing.Color.White
        Me.lblD07.Location = New System.Drawing.Point(352, 128)
        Me.lblD07.Name = "lblD07"
        Me.lblD07.Size = New System.Drawing.Size(40, 32)
        Me.lblD07.TabIndex = 47
        Me.lblD07.Text = "ㅜ"
        Me.lblD07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA04
        '
        Me.lblA04.BackColor = System.Drawing.Color.White
        Me.lblA04.Location = New System.Drawing.Point(152, 8)
        Me.lblA04.Name = "lblA04"
        Me.lblA04.Size = New System.Drawing.Size(40, 32)
        Me.lblA04.TabIndex = 3
        Me.lblA04.Text = "3"
        Me.lblA04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC07
        '
        Me.lblC07.BackColor = System.Drawing.Color.White
        Me.lblC07.Location = New System.Drawing.Point(328, 88)
        Me.lblC07.Name = "lblC07"
        Me.lblC07.Size = New System.Drawing.Size(40, 32)
        Me.lblC07.TabIndex = 35
        Me.lblC07.Text = "ㅗ"
        Me.lblC07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB04
        '
        Me.lblB04.BackColor = System.Drawing.Color.White
        Me.lblB04.Location = New System.Drawing.Point(168, 48)
        Me.lblB04.Name = "lblB04"
        Me.lblB04.Size = New System.Drawing.Size(40, 32)
        Me.lblB04.TabIndex = 18
        Me.lblB04.Text = "ㄷ"
        Me.lblB04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB07
        '
        Me.lblB07.BackColor = System.Drawing.Color.White
        Me.lblB07.Location = New System.Drawing.Point(312, 48)
        Me.lblB07.Name = "lblB07"
        Me.lblB07.Size = New System.Drawing.Size(40, 32)
        Me.lblB07.TabIndex = 21
        Me.lblB07.Text = "ㅛ"
        Me.lblB07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC04
        '
        Me.lblC04.BackColor = System.Drawing.Color.White
        Me.lblC04.Location = New System.Drawing.Point(184, 88)
        Me.lblC04.Name = "lblC04"
        Me.lblC04.Size = New System.Drawing.Size(40, 32)
        Me.lblC04.TabIndex = 32
        Me.lblC04.Text = "ㅇ"
        Me.lblC04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA07
        '
        Me.lblA07.BackColor = System.Drawing.Color.White
        Me.lblA07.Location = New System.Drawing.Point(296, 8)
        Me.lblA07.Name = "lblA07"
        Me.lblA07.Size = New System.Drawing.Size(40, 32)
        Me.lblA07.TabIndex = 6
        Me.lblA07.Text = "6"
        Me.lblA07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD04
        '
        Me.lblD04.BackColor = System.Drawing.Color.White
        Me.lblD04.Location = New System.Drawing.Point(208, 128)
        Me.lblD04.Name = "lblD04"
        Me.lblD04.Size = New System.Drawing.Size(40, 32)
        Me.lblD04.TabIndex = 44
        Me.lblD04.Text = "ㅊ"
        Me.lblD04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD06
        '
        Me.lblD06.BackColor = System.Drawing.Color.White
        Me.lblD06.Location = New System.Drawing.Point(304, 128)
        Me.lblD06.Name = "lblD06"
        Me.lblD06.Size = New System.Drawing.Size(40, 32)
        Me.lblD06.TabIndex = 46
        Me.lblD06.Text = "ㅠ"
        Me.lblD06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA05
        '
        Me.lblA05.BackColor = System.Drawing.Color.White
        Me.lblA05.Location = New System.Drawing.Point(200, 8)
        Me.lblA05.Name = "lblA05"
        Me.lblA05.Size = New System.Drawing.Size(40, 32)
        Me.lblA05.TabIndex = 4
        Me.lblA05.Text = "4"
        Me.lblA05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC06
        '
        Me.lblC06.BackColor = System.Drawing.Color.White
        Me.lblC06.Location = New System.Drawing.Point(280, 88)
        Me.lblC06.Name = "lblC06"
        Me.lblC06.Size = New System.Drawing.Size(40, 32)
        Me.lblC06.TabIndex = 34
        Me.lblC06.Text = "ㅎ"
        Me.lblC06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB05
        '
        Me.lblB05.BackColor = System.Drawing.Color.White
        Me.lblB05.Location = New System.Drawing.Point(216, 48)
        Me.lblB05.Name = "lblB05"
        Me.lblB05.Size = New System.Drawing.Size(40, 32)
        Me.lblB05.TabIndex = 19
        Me.lblB05.Text = "ㄱ"
        Me.lblB05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB06
        '
        Me.lblB06.BackColor = System.Drawing.Color.White
        Me.lblB06.Location = New System.Drawing.Point(264, 48)
        Me.lblB06.Name = "lblB06"
        Me.lblB06.Size = New System.Drawing.Size(40, 32)
        Me.lblB06.TabIndex = 20
        Me.lblB06.Text = "ㅅ"
        Me.lblB06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblC05
        '
        Me.lblC05.BackColor = System.Drawing.Color.White
        Me.lblC05.Location = New System.Drawing.Point(232, 88)
        Me.lblC05.Name = "lblC05"
        Me.lblC05.Size = New System.Drawing.Size(40, 32)
        Me.lblC05.TabIndex = 33
        Me.lblC05.Text = "ㄹ"
        Me.lblC05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA06
        '
        Me.lblA06.BackColor = System.Drawing.Color.White
        Me.lblA06.Location = New System.Drawing.Point(248, 8)
        Me.lblA06.Name = "lblA06"
        Me.lblA06.Size = New System.Drawing.Size(40, 32)
        Me.lblA06.TabIndex = 5
        Me.lblA06.Text = "5"
        Me.lblA06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblD05
        '
        Me.lblD05.BackColor = System.Drawing.Color.White
        Me.lblD05.Location = New System.Drawing.Point(256, 128)
        Me.lblD05.Name = "lblD05"
        Me.lblD05.Size = New System.Drawing.Size(40, 32)
        Me.lblD05.TabIndex = 45
        Me.lblD05.Text = "ㅍ"
        Me.lblD05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblB14
        '
        Me.lblB14.BackColor = System.Drawing.Color.White
        Me.lblB14.Location = New System.Drawing.Point(648, 48)
        Me.lblB14.Name = "lblB14"
        Me.lblB14.Size = New System.Drawing.Size(72, 72)
        Me.lblB14.TabIndex = 28
        Me.lblB14.Text = "입력완료"
        Me.lblB14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NControlKeyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "NControlKeyboard"
        Me.Size = New System.Drawing.Size(728, 208)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblA01 As System.Windows.Forms.Label
    Friend WithEvents lblB01 As System.Windows.Forms.Label
    Friend WithEvents lblC01 As System.Windows.Forms.Label
    Friend WithEvents lblA08 As System.Windows.Forms.Label
    Friend WithEvents lblA15 As System.Windows.Forms.Label
    Friend WithEvents lblD01 As System.Windows.Forms.Label
    Friend WithEvents lblE02 As System.Windows.Forms.Label
    Friend WithEvents lblA14 As System.Windows.Forms.Label
    Friend WithEvents lblB08 As System.Windows.Forms.Label
    Friend WithEvents lblB13 As System.Windows.Forms.Label
    Friend WithEvents lblC08 As System.Windows.Forms.Label
    Friend WithEvents lblA13 As System.Windows.Forms.Label
    Friend WithEvents lblD08 As System.Windows.Forms.Label
    Friend WithEvents lblD12 As System.Windows.Forms.Label
    Friend WithEvents lblA02 As System.Windows.Forms.Label
    Friend WithEvents lblC12 As System.Windows.Forms.Label
    Friend WithEvents lblB02 As System.Windows.Forms.Label
    Friend WithEvents lblB12 As System.Windows.Forms.Label
    Friend WithEvents lblC02 As System.Windows.Forms.Label
    Friend WithEvents lblA12 As System.Windows.Forms.Label
    Friend WithEvents lblD02 As System.Windows.Forms.Label
    Friend WithEvents lblD11 As System.Windows.Forms.Label
    Friend WithEvents lblA09 As System.Windows.Forms.Label
    Friend WithEvents lblC11 As System.Windows.Forms.Label
    Friend WithEvents lblB09 As System.Windows.Forms.Label
    Friend WithEvents lblB11 As System.Windows.Forms.Label
    Friend WithEvents lblC09 As System.Windows.Forms.Label
    Friend WithEvents lblA11 As System.Windows.Forms.Label
    Friend WithEvents lblE01 As System.Windows.Forms.Label
    Friend WithEvents lblD09 As System.Windows.Forms.Label
    Friend WithEvents lblD10 As System.Windows.Forms.Label
    Friend WithEvents lblA03 As System.Windows.Forms.Label
    Friend WithEvents lblC10 As System.Windows.Forms.Label
    Friend WithEvents lblB03 As System.Windows.Forms.Label
    Friend WithEvents lblB10 As System.Windows.Forms.Label
    Friend WithEvents lblC03 As System.Windows.Forms.Label
    Friend WithEvents lblA10 As System.Windows.Forms.Label
    Friend WithEvents lblD03 As System.Windows.Forms.Label
    Friend WithEvents lblD07 As System.Windows.Forms.Label
    Friend WithEvents lblA04 As System.Windows.Forms.Label
    Friend WithEvents lblC07 As System.Windows.Forms.Label
    Friend WithEvents lblB04 As System.Windows.Forms.Label
    Friend WithEvents lblB07 As System.Windows.Forms.Label
    Friend WithEvents lblC04 As System.Windows.Forms.Label
    Friend WithEvents lblA07 As System.Windows.Forms.Label
    Friend WithEvents lblD04 As System.Windows.Forms.Label
    Friend WithEvents lblD06 As System.Windows.Forms.Label
    Friend WithEvents lblA05 As System.Windows.Forms.Label
    Friend WithEvents lblC06 As System.Windows.Forms.Label
    Friend WithEvents lblB05 As System.Windows.Forms.Label
    Friend WithEvents lblB06 As System.Windows.Forms.Label
    Friend WithEvents lblC05 As System.Windows.Forms.Label
    Friend WithEvents lblA06 As System.Windows.Forms.Label
    Friend WithEvents lblD05 As System.Windows.Forms.Label
    Friend WithEvents lblB14 As System.Windows.Forms.Label

End Class
