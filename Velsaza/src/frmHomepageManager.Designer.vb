Partial Class frmHomepageManager
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents ucMessageRemove As ValreTra.NControlButtons
    Friend WithEvents ucBoardWrite As ValreTra.NControlButtons
    Friend WithEvents ucPrev As ValreTra.NControlButtons
    Friend WithEvents ucDetail As ValreTra.NControlButtons
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
    Friend WithEvents ucMessageWrite As ValreTra.NControlButtons
    Friend WithEvents ucBoardRemove As ValreTra.NControlButtons
    Friend WithEvents ucNext As ValreTra.NControlButtons
    Friend WithEvents ucSMS As ValreTra.NControlButtons
    Friend WithEvents ucPhoneCall As ValreTra.NControlButtons
    Friend WithEvents ucClose As ValreTra.NControlButtons
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lvSubjectCounsel As System.Windows.Forms.ListView
    Friend WithEvents grpOption1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkYearlyViewTF1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDateNext As System.Windows.Forms.Button
    Friend WithEvents btnDatePrev As System.Windows.Forms.Button
    Friend WithEvents dtpRegdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmHomepageManager))
        Me.Line = New System.Windows.Forms.Label
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.ucMessageRemove = New ValreTra.NControlButtons
        Me.ucBoardWrite = New ValreTra.NControlButtons
        Me.ucPrev = New ValreTra.NControlButtons
        Me.ucDetail = New ValreTra.NControlButtons
        Me.ucRefresh = New ValreTra.NControlButtons
        Me.ucMessageWrite = New ValreTra.NControlButtons
        Me.ucBoardRemove = New ValreTra.NControlButtons
        Me.ucNext = New ValreTra.NControlButtons
        Me.ucSMS = New ValreTra.NControlButtons
        Me.ucPhoneCall = New ValreTra.NControlButtons
        Me.ucClose = New ValreTra.NControlButtons
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lvSubjectCounsel = New System.Windows.Forms.ListView
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel4 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel5 = New System.Windows.Forms.StatusBarPanel
        Me.grpOption1 = New System.Windows.Forms.GroupBox
        Me.chkYearlyViewTF1 = New System.Windows.Forms.CheckBox
        Me.btnDateNext = New System.Windows.Forms.Button
        Me.btnDatePrev = New System.Windows.Forms.Button
        Me.dtpRegdate = New System.Windows.Forms.DateTimePicker
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.pnlToolbar.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOption1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(992, 2)
        Me.Line.TabIndex = 12
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.ucMessageRemove)
        Me.pnlToolbar.Controls.Add(Me.ucBoardWrite)
        Me.pnlToolbar.Controls.Add(Me.ucPrev)
        Me.pnlToolbar.Controls.Add(Me.ucDetail)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Controls.Add(Me.ucMessageWrite)
        Me.pnlToolbar.Controls.Add(Me.ucBoardRemove)
        Me.pnlToolbar.Controls.Add(Me.ucNext)
        Me.pnlToolbar.Controls.Add(Me.ucSMS)
        Me.pnlToolbar.Controls.Add(Me.ucPhoneCall)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(992, 56)
        Me.pnlToolbar.TabIndex = 11
        '
        'ucMessageRemove
        '
        Me.ucMessageRemove.ButtonStyle = 2
        Me.ucMessageRemove.ButtonText = "쪽지삭제"
        Me.ucMessageRemove.Location = New System.Drawing.Point(328, 8)
        Me.ucMessageRemove.Name = "ucMessageRemove"
        Me.ucMessageRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucMessageRemove.TabIndex = 41
        '
        'ucBoardWrite
        '
        Me.ucBoardWrite.ButtonStyle = 2
        Me.ucBoardWrite.ButtonText = "글 쓰기"
        Me.ucBoardWrite.Location = New System.Drawing.Point(392, 8)
        Me.ucBoardWrite.Name = "ucBoardWrite"
        Me.ucBoardWrite.Size = New System.Drawing.Size(56, 44)
        Me.ucBoardWrite.TabIndex = 42
        '
        'ucPrev
        '
        Me.ucPrev.ButtonStyle = 1
        Me.ucPrev.ButtonText = "< 이전"
        Me.ucPrev.Location = New System.Drawing.Point(136, 8)
        Me.ucPrev.Name = "ucPrev"
        Me.ucPrev.Size = New System.Drawing.Size(56, 44)
        Me.ucPrev.TabIndex = 37
        '
        'ucDetail
        '
        Me.ucDetail.ButtonStyle = 1
        Me.ucDetail.ButtonText = "학생정보"
        Me.ucDetail.Location = New System.Drawing.Point(8, 8)
        Me.ucDetail.Name = "ucDetail"
        Me.ucDetail.Size = New System.Drawing.Size(56, 44)
        Me.ucDetail.TabIndex = 36
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = 1
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(72, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 39
        '
        'ucMessageWrite
        '
        Me.ucMessageWrite.ButtonStyle = 2
        Me.ucMessageWrite.ButtonText = "쪽지쓰기"
        Me.ucMessageWrite.Location = New System.Drawing.Point(264, 8)
        Me.ucMessageWrite.Name = "ucMessageWrite"
        Me.ucMessageWrite.Size = New System.Drawing.Size(56, 44)
        Me.ucMessageWrite.TabIndex = 40
        '
        'ucBoardRemove
        '
        Me.ucBoardRemove.ButtonStyle = 2
        Me.ucBoardRemove.ButtonText = "글 삭제"
        Me.ucBoardRemove.Location = New System.Drawing.Point(456, 8)
        Me.ucBoardRemove.Name = "ucBoardRemove"
        Me.ucBoardRemove.Size = New System.Drawing.Size(56, 44)
        Me.ucBoardRemove.TabIndex = 43
        '
        'ucNext
        '
        Me.ucNext.ButtonStyle = 1
        Me.ucNext.ButtonText = "다음 >"
        Me.ucNext.Location = New System.Drawing.Point(200, 8)
        Me.ucNext.Name = "ucNext"
        Me.ucNext.Size = New System.Drawing.Size(56, 44)
        Me.ucNext.TabIndex = 38
        '
        'ucSMS
        '
        Me.ucSMS.ButtonStyle = 3
        Me.ucSMS.ButtonText = "SMS"
        Me.ucSMS.Location = New System.Drawing.Point(520, 8)
        Me.ucSMS.Name = "ucSMS"
        Me.ucSMS.Size = New System.Drawing.Size(56, 44)
        Me.ucSMS.TabIndex = 45
        '
        'ucPhoneCall
        '
        Me.ucPhoneCall.ButtonStyle = 3
        Me.ucPhoneCall.ButtonText = "전화걸기"
        Me.ucPhoneCall.Location = New System.Drawing.Point(584, 8)
        Me.ucPhoneCall.Name = "ucPhoneCall"
        Me.ucPhoneCall.Size = New System.Drawing.Size(56, 44)
        Me.ucPhoneCall.TabIndex = 46
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = 4
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(648, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 44
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Location = New System.Drawing.Point(8, 64)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(976, 472)
        Me.TabControl.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.grpOption1)
        Me.TabPage1.Controls.Add(Me.lvSubjectCounsel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(968, 447)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "메시지함"
        '
        'lvSubjectCounsel
        '
        Me.lvSubjectCounsel.AllowColumnReorder = True
        Me.lvSubjectCounsel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvSubjectCounsel.CheckBoxes = True
        Me.lvSubjectCounsel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvSubjectCounsel.FullRowSelect = True
        Me.lvSubjectCounsel.GridLines = True
        Me.lvSubjectCounsel.HideSelection = False
        Me.lvSubjectCounsel.Location = New System.Drawing.Point(8, 80)
        Me.lvSubjectCounsel.MultiSelect = False
        Me.lvSubjectCounsel.Name = "lvSubjectCounsel"
        Me.lvSubjectCounsel.Size = New System.Drawing.Size(952, 360)
        Me.lvSubjectCounsel.TabIndex = 35
        Me.lvSubjectCounsel.View = System.Windows.Forms.View.Details
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 544)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3, Me.StatusBarPanel4, Me.StatusBarPanel5})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(992, 22)
        Me.StatusBar.TabIndex = 36
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Width = 350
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
        Me.StatusBarPanel4.Width = 140
        '
        'StatusBarPanel5
        '
        Me.StatusBarPanel5.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel5.Width = 206
        '
        'grpOption1
        '
        Me.grpOption1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpOption1.Controls.Add(Me.chkYearlyViewTF1)
        Me.grpOption1.Controls.Add(Me.btnDateNext)
        Me.grpOption1.Controls.Add(Me.btnDatePrev)
        Me.grpOption1.Controls.Add(Me.dtpRegdate)
        Me.grpOption1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpOption1.Location = New System.Drawing.Point(8, 8)
        Me.grpOption1.Name = "grpOption1"
        Me.grpOption1.Size = New System.Drawing.Size(952, 64)
        Me.grpOption1.TabIndex = 36
        Me.grpOption1.TabStop = False
        Me.grpOption1.Text = "기본 검색"
        '
        'chkYearlyViewTF1
        '
        Me.chkYearlyViewTF1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkYearlyViewTF1.Location = New System.Drawing.Point(16, 24)
        Me.chkYearlyViewTF1.Name = "chkYearlyViewTF1"
        Me.chkYearlyViewTF1.Size = New System.Drawing.Size(80, 24)
        Me.chkYearlyViewTF1.TabIndex = 0
        Me.chkYearlyViewTF1.Text = "연별 보기"
        '
        'btnDateNext
        '
        Me.btnDateNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnDateNext.BackgroundImage = CType(resources.GetObject("btnDateNext.BackgroundImage"), System.Drawing.Image)
        Me.btnDateNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDateNext.Location = New System.Drawing.Point(272, 24)
        Me.btnDateNext.Name = "btnDateNext"
        Me.btnDateNext.Size = New System.Drawing.Size(40, 24)
        Me.btnDateNext.TabIndex = 3
        '
        'btnDatePrev
        '
        Me.btnDatePrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnDatePrev.BackgroundImage = CType(resources.GetObject("btnDatePrev.BackgroundImage"), System.Drawing.Image)
        Me.btnDatePrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDatePrev.Location = New System.Drawing.Point(224, 24)
        Me.btnDatePrev.Name = "btnDatePrev"
        Me.btnDatePrev.Size = New System.Drawing.Size(40, 24)
        Me.btnDatePrev.TabIndex = 2
        '
        'dtpRegdate
        '
        Me.dtpRegdate.CustomFormat = "yyyy년 MM월"
        Me.dtpRegdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegdate.Location = New System.Drawing.Point(104, 26)
        Me.dtpRegdate.Name = "dtpRegdate"
        Me.dtpRegdate.Size = New System.Drawing.Size(112, 21)
        Me.dtpRegdate.TabIndex = 1
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "접수일자"
        Me.ColumnHeader1.Width = 100
        '
        'frmHomepageManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHomepageManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "홈페이지 관리"
        Me.pnlToolbar.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOption1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
