<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCardOrderList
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
    Friend WithEvents lvAcademy As System.Windows.Forms.ListView
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents ucSmsRecharge As ValreTra.NControlButtons
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
    Friend WithEvents ucClose As ValreTra.NControlButtons
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ucFindLogis As ValreTra.NControlButtons
    Friend WithEvents NControlButtons1 As ValreTra.NControlButtons
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ucCreditRequest As ValreTra.NControlButtons

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCardOrderList))
        Me.lvAcademy = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Line = New System.Windows.Forms.Label
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.NControlButtons1 = New ValreTra.NControlButtons
        Me.ucFindLogis = New ValreTra.NControlButtons
        Me.ucSmsRecharge = New ValreTra.NControlButtons
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker
        Me.ucRefresh = New ValreTra.NControlButtons
        Me.ucClose = New ValreTra.NControlButtons
        Me.ucCreditRequest = New ValreTra.NControlButtons
        Me.pnlToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvAcademy
        '
        Me.lvAcademy.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvAcademy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader8, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvAcademy.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvAcademy.FullRowSelect = True
        Me.lvAcademy.GridLines = True
        Me.lvAcademy.HideSelection = False
        Me.lvAcademy.Location = New System.Drawing.Point(8, 64)
        Me.lvAcademy.MultiSelect = False
        Me.lvAcademy.Name = "lvAcademy"
        Me.lvAcademy.Size = New System.Drawing.Size(904, 480)
        Me.lvAcademy.SmallImageList = Me.imgIcon
        Me.lvAcademy.TabIndex = 47
        Me.lvAcademy.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "신청일자"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "진행단계"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "신청 내용"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "수량"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "납부방법"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "금액"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "택배"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "운송장"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 120
        '
        'imgIcon
        '
        Me.imgIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(920, 2)
        Me.Line.TabIndex = 127
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucCreditRequest)
        Me.pnlToolbar.Controls.Add(Me.NControlButtons1)
        Me.pnlToolbar.Controls.Add(Me.ucFindLogis)
        Me.pnlToolbar.Controls.Add(Me.ucSmsRecharge)
        Me.pnlToolbar.Controls.Add(Me.btnNext)
        Me.pnlToolbar.Controls.Add(Me.btnPrev)
        Me.pnlToolbar.Controls.Add(Me.dtpRegDate)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(920, 56)
        Me.pnlToolbar.TabIndex = 126
        '
        'NControlButtons1
        '
        Me.NControlButtons1.ButtonStyle = CType(2, Short)
        Me.NControlButtons1.ButtonText = "전표확인"
        Me.NControlButtons1.Location = New System.Drawing.Point(472, 8)
        Me.NControlButtons1.Name = "NControlButtons1"
        Me.NControlButtons1.Size = New System.Drawing.Size(56, 44)
        Me.NControlButtons1.TabIndex = 130
        '
        'ucFindLogis
        '
        Me.ucFindLogis.ButtonStyle = CType(2, Short)
        Me.ucFindLogis.ButtonText = "택배조회"
        Me.ucFindLogis.Location = New System.Drawing.Point(408, 8)
        Me.ucFindLogis.Name = "ucFindLogis"
        Me.ucFindLogis.Size = New System.Drawing.Size(56, 44)
        Me.ucFindLogis.TabIndex = 129
        '
        'ucSmsRecharge
        '
        Me.ucSmsRecharge.ButtonStyle = CType(1, Short)
        Me.ucSmsRecharge.ButtonText = "장비신청"
        Me.ucSmsRecharge.Location = New System.Drawing.Point(280, 8)
        Me.ucSmsRecharge.Name = "ucSmsRecharge"
        Me.ucSmsRecharge.Size = New System.Drawing.Size(56, 44)
        Me.ucSmsRecharge.TabIndex = 128
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Location = New System.Drawing.Point(168, 16)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 54
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrev.Location = New System.Drawing.Point(120, 16)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnPrev.TabIndex = 53
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CustomFormat = "yyyy년"
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(16, 18)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(96, 21)
        Me.dtpRegDate.TabIndex = 52
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = CType(1, Short)
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(216, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 126
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(536, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 127
        '
        'ucCreditRequest
        '
        Me.ucCreditRequest.ButtonStyle = CType(1, Short)
        Me.ucCreditRequest.ButtonText = "카드결제"
        Me.ucCreditRequest.Location = New System.Drawing.Point(344, 8)
        Me.ucCreditRequest.Name = "ucCreditRequest"
        Me.ucCreditRequest.Size = New System.Drawing.Size(56, 44)
        Me.ucCreditRequest.TabIndex = 131
        '
        'frmCardOrderList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.lvAcademy)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCardOrderList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "부가장비 신청 현황"
        Me.pnlToolbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
