<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewAutoSmsConfig
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents imgSmsType As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents ucClose As ValreTra.NControlButtons
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
    Friend WithEvents lvSmsList As System.Windows.Forms.ListView
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ucUnuseSms As ValreTra.NControlButtons
    Friend WithEvents ucUserSms As ValreTra.NControlButtons
    Friend WithEvents ucSmsModify As ValreTra.NControlButtons
    Friend WithEvents ucChargeSms As ValreTra.NControlButtons
    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNewAutoSmsConfig))
        Me.imgSmsType = New System.Windows.Forms.ImageList(Me.components)
        Me.lvSmsList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.Line = New System.Windows.Forms.Label()
        Me.pnlToolbar = New System.Windows.Forms.Panel()
        Me.ucChargeSms = New ValreTra.NControlButtons()
        Me.ucUnuseSms = New ValreTra.NControlButtons()
        Me.ucUserSms = New ValreTra.NControlButtons()
        Me.ucSmsModify = New ValreTra.NControlButtons()
        Me.ucClose = New ValreTra.NControlButtons()
        Me.ucRefresh = New ValreTra.NControlButtons()
        Me.StatusBar = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel()
        Me.pnlToolbar.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgSmsType
        '
        Me.imgSmsType.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgSmsType.ImageSize = New System.Drawing.Size(28, 28)
        Me.imgSmsType.ImageStream = CType(resources.GetObject("imgSmsType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSmsType.TransparentColor = System.Drawing.Color.Transparent
        '
        'lvSmsList
        '
        Me.lvSmsList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSmsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvSmsList.FullRowSelect = True
        Me.lvSmsList.GridLines = True
        Me.lvSmsList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvSmsList.HideSelection = False
        Me.lvSmsList.Location = New System.Drawing.Point(8, 64)
        Me.lvSmsList.MultiSelect = False
        Me.lvSmsList.Name = "lvSmsList"
        Me.lvSmsList.Size = New System.Drawing.Size(936, 440)
        Me.lvSmsList.SmallImageList = Me.imgSmsType
        Me.lvSmsList.TabIndex = 14
        Me.lvSmsList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "구분"
        Me.ColumnHeader1.Width = 140
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "div"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "메시지 내용"
        Me.ColumnHeader3.Width = 550
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "사용"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "전송시간"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 160
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(952, 2)
        Me.Line.TabIndex = 16
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucChargeSms)
        Me.pnlToolbar.Controls.Add(Me.ucUnuseSms)
        Me.pnlToolbar.Controls.Add(Me.ucUserSms)
        Me.pnlToolbar.Controls.Add(Me.ucSmsModify)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(952, 56)
        Me.pnlToolbar.TabIndex = 15
        '
        'ucChargeSms
        '
        Me.ucChargeSms.ButtonStyle = CType(3, Short)
        Me.ucChargeSms.ButtonText = "SMS충전"
        Me.ucChargeSms.Location = New System.Drawing.Point(264, 8)
        Me.ucChargeSms.Name = "ucChargeSms"
        Me.ucChargeSms.Size = New System.Drawing.Size(56, 44)
        Me.ucChargeSms.TabIndex = 32
        '
        'ucUnuseSms
        '
        Me.ucUnuseSms.ButtonStyle = CType(2, Short)
        Me.ucUnuseSms.ButtonText = "사용안함"
        Me.ucUnuseSms.Location = New System.Drawing.Point(200, 8)
        Me.ucUnuseSms.Name = "ucUnuseSms"
        Me.ucUnuseSms.Size = New System.Drawing.Size(56, 44)
        Me.ucUnuseSms.TabIndex = 31
        '
        'ucUserSms
        '
        Me.ucUserSms.ButtonStyle = CType(2, Short)
        Me.ucUserSms.ButtonText = "사용"
        Me.ucUserSms.Location = New System.Drawing.Point(136, 8)
        Me.ucUserSms.Name = "ucUserSms"
        Me.ucUserSms.Size = New System.Drawing.Size(56, 44)
        Me.ucUserSms.TabIndex = 30
        '
        'ucSmsModify
        '
        Me.ucSmsModify.ButtonStyle = CType(1, Short)
        Me.ucSmsModify.ButtonText = "수정"
        Me.ucSmsModify.Location = New System.Drawing.Point(72, 8)
        Me.ucSmsModify.Name = "ucSmsModify"
        Me.ucSmsModify.Size = New System.Drawing.Size(56, 44)
        Me.ucSmsModify.TabIndex = 29
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(328, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 26
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = CType(1, Short)
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(8, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 28
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 512)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel5})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(952, 22)
        Me.StatusBar.TabIndex = 24
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Width = 400
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Width = 150
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel3.Width = 150
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel5.Width = 236
        '
        'frmNewAutoSmsConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(952, 534)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.lvSmsList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNewAutoSmsConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS 발신 설정"
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
