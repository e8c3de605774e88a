<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSatPrePrice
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPrePrice As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chMonth As System.Windows.Forms.ColumnHeader
    Friend WithEvents chInComePrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents chRate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCurrentRate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chOutPutPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents chOutRate As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents lvMonth As System.Windows.Forms.ListView
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents imgPointIcon As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSatPrePrice))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPrePrice = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lvMonth = New System.Windows.Forms.ListView
        Me.chMonth = New System.Windows.Forms.ColumnHeader
        Me.chInComePrice = New System.Windows.Forms.ColumnHeader
        Me.chRate = New System.Windows.Forms.ColumnHeader
        Me.chCurrentRate = New System.Windows.Forms.ColumnHeader
        Me.chOutPutPrice = New System.Windows.Forms.ColumnHeader
        Me.chOutRate = New System.Windows.Forms.ColumnHeader
        Me.imgPointIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "받을금액:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrePrice
        '
        Me.txtPrePrice.BackColor = System.Drawing.Color.White
        Me.txtPrePrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPrePrice.ForeColor = System.Drawing.Color.Blue
        Me.txtPrePrice.Location = New System.Drawing.Point(96, 57)
        Me.txtPrePrice.Name = "txtPrePrice"
        Me.txtPrePrice.ReadOnly = True
        Me.txtPrePrice.Size = New System.Drawing.Size(120, 21)
        Me.txtPrePrice.TabIndex = 1
        Me.txtPrePrice.TabStop = False
        Me.txtPrePrice.Text = ""
        Me.txtPrePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(216, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "원"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRate
        '
        Me.txtRate.BackColor = System.Drawing.Color.White
        Me.txtRate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtRate.ForeColor = System.Drawing.Color.Black
        Me.txtRate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRate.Location = New System.Drawing.Point(344, 25)
        Me.txtRate.MaxLength = 3
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(64, 21)
        Me.txtRate.TabIndex = 1
        Me.txtRate.Text = "90"
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(264, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "수납율(%):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPrice)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtRate)
        Me.GroupBox1.Controls.Add(Me.txtPrePrice)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtTotal)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 96)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "예상정보"
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.White
        Me.txtPrice.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.Location = New System.Drawing.Point(344, 57)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.ReadOnly = True
        Me.txtPrice.Size = New System.Drawing.Size(120, 21)
        Me.txtPrice.TabIndex = 4
        Me.txtPrice.TabStop = False
        Me.txtPrice.Text = ""
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(464, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "원"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(264, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "받은금액:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.White
        Me.txtTotal.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.Blue
        Me.txtTotal.Location = New System.Drawing.Point(96, 25)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(120, 21)
        Me.txtTotal.TabIndex = 1
        Me.txtTotal.TabStop = False
        Me.txtTotal.Text = ""
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(216, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "예상수입:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvMonth
        '
        Me.lvMonth.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMonth, Me.chInComePrice, Me.chRate, Me.chCurrentRate, Me.chOutPutPrice, Me.chOutRate})
        Me.lvMonth.FullRowSelect = True
        Me.lvMonth.GridLines = True
        Me.lvMonth.Location = New System.Drawing.Point(8, 112)
        Me.lvMonth.Name = "lvMonth"
        Me.lvMonth.Size = New System.Drawing.Size(504, 280)
        Me.lvMonth.SmallImageList = Me.imgPointIcon
        Me.lvMonth.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lvMonth.TabIndex = 3
        Me.lvMonth.View = System.Windows.Forms.View.Details
        '
        'chMonth
        '
        Me.chMonth.Text = "년월"
        Me.chMonth.Width = 100
        '
        'chInComePrice
        '
        Me.chInComePrice.Text = "수입"
        Me.chInComePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chInComePrice.Width = 90
        '
        'chRate
        '
        Me.chRate.Text = "등락율"
        Me.chRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chCurrentRate
        '
        Me.chCurrentRate.Text = "예상대비"
        Me.chCurrentRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chCurrentRate.Width = 80
        '
        'chOutPutPrice
        '
        Me.chOutPutPrice.Text = "지출"
        Me.chOutPutPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chOutPutPrice.Width = 90
        '
        'chOutRate
        '
        Me.chOutRate.Text = "등락율"
        Me.chOutRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'imgPointIcon
        '
        Me.imgPointIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgPointIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgPointIcon.ImageStream = CType(resources.GetObject("imgPointIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPointIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(424, 400)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "창 닫기"
        '
        'frmSatPrePrice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(522, 432)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lvMonth)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSatPrePrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "예상수입"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
