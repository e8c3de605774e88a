<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMobileAddressBook
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMobileAddressBook))
        Me.cboMaker = New System.Windows.Forms.ComboBox
        Me.lvMember = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.imgEmoticon = New System.Windows.Forms.ImageList(Me.components)
        Me.Line = New System.Windows.Forms.Label
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.ucClose = New ValreTra.NControlButtons
        Me.ucRefresh = New ValreTra.NControlButtons
        Me.ucMemberAdd = New ValreTra.NControlButtons
        Me.grpOption1 = New System.Windows.Forms.GroupBox
        Me.chkSeperate = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.lblMemberDiv = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboMemberDiv = New System.Windows.Forms.ComboBox
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.saveFileName = New System.Windows.Forms.SaveFileDialog
        Me.pnlToolbar.SuspendLayout()
        Me.grpOption1.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboMaker
        '
        Me.cboMaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaker.Items.AddRange(New Object() {"삼성애니콜", "LG싸이언", "모토로라", "스카이"})
        Me.cboMaker.Location = New System.Drawing.Point(568, 50)
        Me.cboMaker.Name = "cboMaker"
        Me.cboMaker.Size = New System.Drawing.Size(160, 20)
        Me.cboMaker.TabIndex = 1
        '
        'lvMember
        '
        Me.lvMember.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.Location = New System.Drawing.Point(8, 160)
        Me.lvMember.MultiSelect = False
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(926, 352)
        Me.lvMember.SmallImageList = Me.imgEmoticon
        Me.lvMember.TabIndex = 11
        Me.lvMember.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "구분"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "이름"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "집 전화번호"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "학생 휴대폰"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "학부모 휴대폰"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "이메일 주소"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 150
        '
        'imgEmoticon
        '
        Me.imgEmoticon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgEmoticon.ImageSize = New System.Drawing.Size(20, 20)
        Me.imgEmoticon.ImageStream = CType(resources.GetObject("imgEmoticon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgEmoticon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(944, 2)
        Me.Line.TabIndex = 13
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Controls.Add(Me.ucMemberAdd)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(944, 56)
        Me.pnlToolbar.TabIndex = 12
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = 4
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(136, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 71
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = 1
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(8, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 70
        '
        'ucMemberAdd
        '
        Me.ucMemberAdd.ButtonStyle = 1
        Me.ucMemberAdd.ButtonText = "내보내기"
        Me.ucMemberAdd.Location = New System.Drawing.Point(72, 8)
        Me.ucMemberAdd.Name = "ucMemberAdd"
        Me.ucMemberAdd.Size = New System.Drawing.Size(56, 44)
        Me.ucMemberAdd.TabIndex = 69
        '
        'grpOption1
        '
        Me.grpOption1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpOption1.Controls.Add(Me.chkSeperate)
        Me.grpOption1.Controls.Add(Me.Label2)
        Me.grpOption1.Controls.Add(Me.lblSubject)
        Me.grpOption1.Controls.Add(Me.lblMemberDiv)
        Me.grpOption1.Controls.Add(Me.Label1)
        Me.grpOption1.Controls.Add(Me.cboMemberDiv)
        Me.grpOption1.Controls.Add(Me.cboSubject)
        Me.grpOption1.Controls.Add(Me.cboLevel)
        Me.grpOption1.Controls.Add(Me.cboMaker)
        Me.grpOption1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOption1.Location = New System.Drawing.Point(8, 64)
        Me.grpOption1.Name = "grpOption1"
        Me.grpOption1.Size = New System.Drawing.Size(926, 88)
        Me.grpOption1.TabIndex = 58
        Me.grpOption1.TabStop = False
        Me.grpOption1.Text = "기본 검색"
        '
        'chkSeperate
        '
        Me.chkSeperate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSeperate.Location = New System.Drawing.Point(768, 48)
        Me.chkSeperate.Name = "chkSeperate"
        Me.chkSeperate.Size = New System.Drawing.Size(152, 24)
        Me.chkSeperate.TabIndex = 58
        Me.chkSeperate.Text = "학생·학부모 구분"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(568, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "제조사:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(168, 24)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.TabIndex = 53
        Me.lblSubject.Text = "수강과목:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMemberDiv
        '
        Me.lblMemberDiv.Location = New System.Drawing.Point(16, 24)
        Me.lblMemberDiv.Name = "lblMemberDiv"
        Me.lblMemberDiv.Size = New System.Drawing.Size(72, 23)
        Me.lblMemberDiv.TabIndex = 52
        Me.lblMemberDiv.Text = "등록상태:"
        Me.lblMemberDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(424, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "등급:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMemberDiv
        '
        Me.cboMemberDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMemberDiv.DropDownWidth = 144
        Me.cboMemberDiv.Items.AddRange(New Object() {"전체 수강생", "정상 수강생", "미등록 수강생"})
        Me.cboMemberDiv.Location = New System.Drawing.Point(16, 50)
        Me.cboMemberDiv.Name = "cboMemberDiv"
        Me.cboMemberDiv.Size = New System.Drawing.Size(144, 20)
        Me.cboMemberDiv.TabIndex = 52
        '
        'cboSubject
        '
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject.DropDownWidth = 200
        Me.cboSubject.Location = New System.Drawing.Point(168, 50)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(248, 20)
        Me.cboSubject.TabIndex = 51
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.Items.AddRange(New Object() {"등급선택"})
        Me.cboLevel.Location = New System.Drawing.Point(424, 50)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(136, 20)
        Me.cboLevel.TabIndex = 56
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 520)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(944, 22)
        Me.StatusBar.TabIndex = 59
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Width = 398
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Width = 140
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Width = 140
        '
        'StatusBarPanel4
        '
        Me.StatusBarPanel4.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.StatusBarPanel4.Width = 250
        '
        'saveFileName
        '
        Me.saveFileName.DefaultExt = "CSV"
        Me.saveFileName.Filter = "주소록 파일|*.CSV"
        Me.saveFileName.Title = "주소록 변환"
        '
        'frmMobileAddressBook
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(944, 542)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.grpOption1)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.lvMember)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMobileAddressBook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "폰북 내보내기"
        Me.pnlToolbar.ResumeLayout(False)
        Me.grpOption1.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboMaker As System.Windows.Forms.ComboBox
    Friend WithEvents lvMember As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents grpOption1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblMemberDiv As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents imgEmoticon As System.Windows.Forms.ImageList
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents saveFileName As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkSeperate As System.Windows.Forms.CheckBox
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
    Friend WithEvents ucMemberAdd As ValreTra.NControlButtons
    Friend WithEvents ucClose As ValreTra.NControlButtons
End Class
