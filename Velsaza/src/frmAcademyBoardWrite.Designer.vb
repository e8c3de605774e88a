<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcademyBoardWrite
    Inherits Velsaza.frmAnParentShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBoardTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblBoardTitle As System.Windows.Forms.Label
    Friend WithEvents txtBoardWriter As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboBoardHeader As System.Windows.Forms.ComboBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents chkSecret As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotify As System.Windows.Forms.CheckBox
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmSize4 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSize6 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSize8 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSize10 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSize12 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSize16 As System.Windows.Forms.MenuItem
    Friend WithEvents opdAttach As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pgbUpLoad As System.Windows.Forms.ProgressBar
    Friend WithEvents txtContents As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlUpload As System.Windows.Forms.Panel
    Friend WithEvents lblCurrentFilename As System.Windows.Forms.Label
    Friend WithEvents lblRemaindFileSize As System.Windows.Forms.Label
    Friend WithEvents lblUseFileSize As System.Windows.Forms.Label
    Friend WithEvents lblUseGraph As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcademyBoardWrite))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkSecret = New System.Windows.Forms.CheckBox
        Me.cboBoardHeader = New System.Windows.Forms.ComboBox
        Me.txtBoardTitle = New System.Windows.Forms.TextBox
        Me.lblBoardTitle = New System.Windows.Forms.Label
        Me.txtBoardWriter = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkNotify = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblUseGraph = New System.Windows.Forms.Label
        Me.lblUseFileSize = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnOpen = New System.Windows.Forms.Button
        Me.lblRemaindFileSize = New System.Windows.Forms.Label
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu
        Me.cmSize4 = New System.Windows.Forms.MenuItem
        Me.cmSize6 = New System.Windows.Forms.MenuItem
        Me.cmSize8 = New System.Windows.Forms.MenuItem
        Me.cmSize10 = New System.Windows.Forms.MenuItem
        Me.cmSize12 = New System.Windows.Forms.MenuItem
        Me.cmSize16 = New System.Windows.Forms.MenuItem
        Me.opdAttach = New System.Windows.Forms.OpenFileDialog
        Me.pgbUpLoad = New System.Windows.Forms.ProgressBar
        Me.txtContents = New System.Windows.Forms.TextBox
        Me.pnlUpload = New System.Windows.Forms.Panel
        Me.lblCurrentFilename = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlUpload.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(520, 576)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 4
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(616, 576)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.chkSecret)
        Me.GroupBox1.Controls.Add(Me.cboBoardHeader)
        Me.GroupBox1.Controls.Add(Me.txtBoardTitle)
        Me.GroupBox1.Controls.Add(Me.lblBoardTitle)
        Me.GroupBox1.Controls.Add(Me.txtBoardWriter)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkNotify)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(696, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "글쓰기"
        '
        'txtPassword
        '
        Me.txtPassword.Enabled = False
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtPassword.Location = New System.Drawing.Point(304, 121)
        Me.txtPassword.MaxLength = 10
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = "●"c
        Me.txtPassword.Size = New System.Drawing.Size(112, 21)
        Me.txtPassword.TabIndex = 10
        Me.txtPassword.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "옵션:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "말머리:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSecret
        '
        Me.chkSecret.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSecret.Location = New System.Drawing.Point(216, 119)
        Me.chkSecret.Name = "chkSecret"
        Me.chkSecret.Size = New System.Drawing.Size(80, 24)
        Me.chkSecret.TabIndex = 6
        Me.chkSecret.Text = "비밀글"
        '
        'cboBoardHeader
        '
        Me.cboBoardHeader.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoardHeader.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboBoardHeader.Location = New System.Drawing.Point(112, 24)
        Me.cboBoardHeader.Name = "cboBoardHeader"
        Me.cboBoardHeader.Size = New System.Drawing.Size(152, 20)
        Me.cboBoardHeader.TabIndex = 2
        '
        'txtBoardTitle
        '
        Me.txtBoardTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBoardTitle.Location = New System.Drawing.Point(112, 56)
        Me.txtBoardTitle.MaxLength = 40
        Me.txtBoardTitle.Name = "txtBoardTitle"
        Me.txtBoardTitle.Size = New System.Drawing.Size(568, 21)
        Me.txtBoardTitle.TabIndex = 1
        Me.txtBoardTitle.Text = ""
        '
        'lblBoardTitle
        '
        Me.lblBoardTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblBoardTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBoardTitle.Location = New System.Drawing.Point(16, 56)
        Me.lblBoardTitle.Name = "lblBoardTitle"
        Me.lblBoardTitle.Size = New System.Drawing.Size(88, 23)
        Me.lblBoardTitle.TabIndex = 0
        Me.lblBoardTitle.Text = "제목:"
        Me.lblBoardTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBoardWriter
        '
        Me.txtBoardWriter.AutoSize = True
        Me.txtBoardWriter.BackColor = System.Drawing.Color.Transparent
        Me.txtBoardWriter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtBoardWriter.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBoardWriter.Location = New System.Drawing.Point(112, 91)
        Me.txtBoardWriter.Name = "txtBoardWriter"
        Me.txtBoardWriter.Size = New System.Drawing.Size(54, 17)
        Me.txtBoardWriter.TabIndex = 5
        Me.txtBoardWriter.Text = "[작성자]"
        Me.txtBoardWriter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "글쓴이:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkNotify
        '
        Me.chkNotify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNotify.Location = New System.Drawing.Point(112, 119)
        Me.chkNotify.Name = "chkNotify"
        Me.chkNotify.Size = New System.Drawing.Size(96, 24)
        Me.chkNotify.TabIndex = 7
        Me.chkNotify.Text = "공지사항"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblUseGraph)
        Me.GroupBox2.Controls.Add(Me.lblUseFileSize)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtFileName)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.btnOpen)
        Me.GroupBox2.Controls.Add(Me.lblRemaindFileSize)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 472)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(696, 96)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "첨부파일"
        '
        'lblUseGraph
        '
        Me.lblUseGraph.Image = CType(resources.GetObject("lblUseGraph.Image"), System.Drawing.Image)
        Me.lblUseGraph.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUseGraph.Location = New System.Drawing.Point(192, 25)
        Me.lblUseGraph.Name = "lblUseGraph"
        Me.lblUseGraph.Size = New System.Drawing.Size(224, 20)
        Me.lblUseGraph.TabIndex = 6
        Me.lblUseGraph.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUseFileSize
        '
        Me.lblUseFileSize.BackColor = System.Drawing.Color.Transparent
        Me.lblUseFileSize.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUseFileSize.ForeColor = System.Drawing.Color.Green
        Me.lblUseFileSize.Location = New System.Drawing.Point(112, 24)
        Me.lblUseFileSize.Name = "lblUseFileSize"
        Me.lblUseFileSize.Size = New System.Drawing.Size(72, 23)
        Me.lblUseFileSize.TabIndex = 5
        Me.lblUseFileSize.Text = "10,123"
        Me.lblUseFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.Location = New System.Drawing.Point(192, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(400, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "남은 용량:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFileName
        '
        Me.txtFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileName.BackColor = System.Drawing.Color.White
        Me.txtFileName.Location = New System.Drawing.Point(112, 57)
        Me.txtFileName.MaxLength = 50
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(472, 21)
        Me.txtFileName.TabIndex = 1
        Me.txtFileName.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "파일:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOpen
        '
        Me.btnOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpen.Location = New System.Drawing.Point(592, 55)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(88, 24)
        Me.btnOpen.TabIndex = 2
        Me.btnOpen.Text = "찾아보기..."
        '
        'lblRemaindFileSize
        '
        Me.lblRemaindFileSize.BackColor = System.Drawing.Color.Transparent
        Me.lblRemaindFileSize.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRemaindFileSize.Location = New System.Drawing.Point(600, 24)
        Me.lblRemaindFileSize.Name = "lblRemaindFileSize"
        Me.lblRemaindFileSize.Size = New System.Drawing.Size(80, 23)
        Me.lblRemaindFileSize.TabIndex = 3
        Me.lblRemaindFileSize.Text = "10,123"
        Me.lblRemaindFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmSize4, Me.cmSize6, Me.cmSize8, Me.cmSize10, Me.cmSize12, Me.cmSize16})
        '
        'cmSize4
        '
        Me.cmSize4.Index = 0
        Me.cmSize4.Text = "4"
        '
        'cmSize6
        '
        Me.cmSize6.Index = 1
        Me.cmSize6.Text = "6"
        '
        'cmSize8
        '
        Me.cmSize8.Index = 2
        Me.cmSize8.Text = "8"
        '
        'cmSize10
        '
        Me.cmSize10.Index = 3
        Me.cmSize10.Text = "10"
        '
        'cmSize12
        '
        Me.cmSize12.Index = 4
        Me.cmSize12.Text = "12"
        '
        'cmSize16
        '
        Me.cmSize16.Index = 5
        Me.cmSize16.Text = "16"
        '
        'pgbUpLoad
        '
        Me.pgbUpLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pgbUpLoad.Location = New System.Drawing.Point(32, 48)
        Me.pgbUpLoad.Name = "pgbUpLoad"
        Me.pgbUpLoad.Size = New System.Drawing.Size(352, 23)
        Me.pgbUpLoad.TabIndex = 3
        '
        'txtContents
        '
        Me.txtContents.AcceptsReturn = True
        Me.txtContents.Location = New System.Drawing.Point(8, 176)
        Me.txtContents.MaxLength = 4000
        Me.txtContents.Multiline = True
        Me.txtContents.Name = "txtContents"
        Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContents.Size = New System.Drawing.Size(696, 288)
        Me.txtContents.TabIndex = 1
        Me.txtContents.Text = ""
        '
        'pnlUpload
        '
        Me.pnlUpload.BackColor = System.Drawing.Color.White
        Me.pnlUpload.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUpload.Controls.Add(Me.lblCurrentFilename)
        Me.pnlUpload.Controls.Add(Me.pgbUpLoad)
        Me.pnlUpload.Location = New System.Drawing.Point(153, 248)
        Me.pnlUpload.Name = "pnlUpload"
        Me.pnlUpload.Size = New System.Drawing.Size(408, 100)
        Me.pnlUpload.TabIndex = 7
        Me.pnlUpload.Visible = False
        '
        'lblCurrentFilename
        '
        Me.lblCurrentFilename.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCurrentFilename.Location = New System.Drawing.Point(24, 24)
        Me.lblCurrentFilename.Name = "lblCurrentFilename"
        Me.lblCurrentFilename.Size = New System.Drawing.Size(360, 23)
        Me.lblCurrentFilename.TabIndex = 0
        Me.lblCurrentFilename.Text = "파일 업로드중입니다. 잠시만 기다리세요."
        Me.lblCurrentFilename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAcademyBoardWrite
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(714, 608)
        Me.Controls.Add(Me.pnlUpload)
        Me.Controls.Add(Me.txtContents)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frmAcademyBoardWrite"
        Me.Text = "글쓰기"
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.txtContents, 0)
        Me.Controls.SetChildIndex(Me.pnlUpload, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pnlUpload.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
