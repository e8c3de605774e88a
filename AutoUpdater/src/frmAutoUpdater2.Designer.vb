<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoUpdater2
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

    Friend WithEvents pnlDownload As System.Windows.Forms.Panel
    Friend WithEvents grpDownload As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblAllSize As System.Windows.Forms.Label
    Friend WithEvents lblFileSize As System.Windows.Forms.Label
    Public WithEvents pgbFile As System.Windows.Forms.ProgressBar
    Public WithEvents pgbAll As System.Windows.Forms.ProgressBar
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lblAll As System.Windows.Forms.Label
    Friend WithEvents lblMent As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAutoStartMent As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents strVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents strPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents strName As System.Windows.Forms.ColumnHeader
    Friend WithEvents strSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents strSizeView As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgDown As System.Windows.Forms.ImageList
    Friend WithEvents btnUpdateStart As System.Windows.Forms.Button
    Friend WithEvents Timer_Display As System.Windows.Forms.Timer
    Friend WithEvents lvUpdateFiles As System.Windows.Forms.ListView
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAutoUpdater2))
        Me.pnlDownload = New System.Windows.Forms.Panel
        Me.grpDownload = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblAllSize = New System.Windows.Forms.Label
        Me.lblFileSize = New System.Windows.Forms.Label
        Me.pgbFile = New System.Windows.Forms.ProgressBar
        Me.pgbAll = New System.Windows.Forms.ProgressBar
        Me.lblFile = New System.Windows.Forms.Label
        Me.lblAll = New System.Windows.Forms.Label
        Me.lblMent = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblAutoStartMent = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnExit = New System.Windows.Forms.Button
        Me.strVersion = New System.Windows.Forms.ColumnHeader
        Me.strPath = New System.Windows.Forms.ColumnHeader
        Me.lvUpdateFiles = New System.Windows.Forms.ListView
        Me.strName = New System.Windows.Forms.ColumnHeader
        Me.strSize = New System.Windows.Forms.ColumnHeader
        Me.strSizeView = New System.Windows.Forms.ColumnHeader
        Me.imgDown = New System.Windows.Forms.ImageList(Me.components)
        Me.btnUpdateStart = New System.Windows.Forms.Button
        Me.Timer_Display = New System.Windows.Forms.Timer(Me.components)
        Me.pnlDownload.SuspendLayout()
        Me.grpDownload.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDownload
        '
        Me.pnlDownload.Controls.Add(Me.grpDownload)
        Me.pnlDownload.Location = New System.Drawing.Point(8, 192)
        Me.pnlDownload.Name = "pnlDownload"
        Me.pnlDownload.Size = New System.Drawing.Size(504, 128)
        Me.pnlDownload.TabIndex = 25
        '
        'grpDownload
        '
        Me.grpDownload.Controls.Add(Me.Label1)
        Me.grpDownload.Controls.Add(Me.Label2)
        Me.grpDownload.Controls.Add(Me.lblAllSize)
        Me.grpDownload.Controls.Add(Me.lblFileSize)
        Me.grpDownload.Controls.Add(Me.pgbFile)
        Me.grpDownload.Controls.Add(Me.pgbAll)
        Me.grpDownload.Controls.Add(Me.lblFile)
        Me.grpDownload.Controls.Add(Me.lblAll)
        Me.grpDownload.Controls.Add(Me.lblMent)
        Me.grpDownload.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDownload.Location = New System.Drawing.Point(0, 0)
        Me.grpDownload.Name = "grpDownload"
        Me.grpDownload.Size = New System.Drawing.Size(504, 120)
        Me.grpDownload.TabIndex = 11
        Me.grpDownload.TabStop = False
        Me.grpDownload.Text = "다운로드"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(464, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 23)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "KB"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(464, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 23)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "KB"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAllSize
        '
        Me.lblAllSize.BackColor = System.Drawing.Color.Transparent
        Me.lblAllSize.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblAllSize.ForeColor = System.Drawing.Color.Blue
        Me.lblAllSize.Location = New System.Drawing.Point(392, 80)
        Me.lblAllSize.Name = "lblAllSize"
        Me.lblAllSize.Size = New System.Drawing.Size(72, 23)
        Me.lblAllSize.TabIndex = 14
        Me.lblAllSize.Text = "0"
        Me.lblAllSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFileSize
        '
        Me.lblFileSize.BackColor = System.Drawing.Color.Transparent
        Me.lblFileSize.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblFileSize.ForeColor = System.Drawing.Color.Red
        Me.lblFileSize.Location = New System.Drawing.Point(392, 56)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(72, 23)
        Me.lblFileSize.TabIndex = 13
        Me.lblFileSize.Text = "0"
        Me.lblFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pgbFile
        '
        Me.pgbFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.pgbFile.Location = New System.Drawing.Point(64, 59)
        Me.pgbFile.Maximum = 0
        Me.pgbFile.Name = "pgbFile"
        Me.pgbFile.Size = New System.Drawing.Size(320, 17)
        Me.pgbFile.Step = 1
        Me.pgbFile.TabIndex = 5
        '
        'pgbAll
        '
        Me.pgbAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbAll.Location = New System.Drawing.Point(64, 83)
        Me.pgbAll.Maximum = 0
        Me.pgbAll.Name = "pgbAll"
        Me.pgbAll.Size = New System.Drawing.Size(320, 17)
        Me.pgbAll.Step = 1
        Me.pgbAll.TabIndex = 6
        '
        'lblFile
        '
        Me.lblFile.BackColor = System.Drawing.Color.Transparent
        Me.lblFile.ForeColor = System.Drawing.Color.Red
        Me.lblFile.Location = New System.Drawing.Point(16, 56)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(48, 23)
        Me.lblFile.TabIndex = 7
        Me.lblFile.Text = "파일"
        Me.lblFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAll
        '
        Me.lblAll.BackColor = System.Drawing.Color.Transparent
        Me.lblAll.ForeColor = System.Drawing.Color.Blue
        Me.lblAll.Location = New System.Drawing.Point(16, 80)
        Me.lblAll.Name = "lblAll"
        Me.lblAll.Size = New System.Drawing.Size(48, 23)
        Me.lblAll.TabIndex = 8
        Me.lblAll.Text = "전체"
        Me.lblAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMent
        '
        Me.lblMent.BackColor = System.Drawing.Color.Transparent
        Me.lblMent.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblMent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMent.Location = New System.Drawing.Point(16, 24)
        Me.lblMent.Name = "lblMent"
        Me.lblMent.Size = New System.Drawing.Size(392, 23)
        Me.lblMent.TabIndex = 10
        Me.lblMent.Text = "elvetia 자동 업데이터"
        Me.lblMent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(520, 70)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'lblAutoStartMent
        '
        Me.lblAutoStartMent.ForeColor = System.Drawing.Color.Red
        Me.lblAutoStartMent.Location = New System.Drawing.Point(8, 328)
        Me.lblAutoStartMent.Name = "lblAutoStartMent"
        Me.lblAutoStartMent.Size = New System.Drawing.Size(240, 23)
        Me.lblAutoStartMent.TabIndex = 26
        Me.lblAutoStartMent.Text = "*10초후 자동으로 업데이트가 시작됩니다."
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'btnExit
        '
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(424, 320)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(88, 24)
        Me.btnExit.TabIndex = 23
        Me.btnExit.Text = "종료"
        '
        'strVersion
        '
        Me.strVersion.Text = "버전"
        Me.strVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.strVersion.Width = 100
        '
        'strPath
        '
        Me.strPath.Text = "경로"
        Me.strPath.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.strPath.Width = 80
        '
        'lvUpdateFiles
        '
        Me.lvUpdateFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.strName, Me.strVersion, Me.strPath, Me.strSize, Me.strSizeView})
        Me.lvUpdateFiles.FullRowSelect = True
        Me.lvUpdateFiles.Location = New System.Drawing.Point(8, 80)
        Me.lvUpdateFiles.Name = "lvUpdateFiles"
        Me.lvUpdateFiles.Size = New System.Drawing.Size(504, 104)
        Me.lvUpdateFiles.SmallImageList = Me.imgDown
        Me.lvUpdateFiles.TabIndex = 21
        Me.lvUpdateFiles.View = System.Windows.Forms.View.Details
        '
        'strName
        '
        Me.strName.Text = "파일이름"
        Me.strName.Width = 200
        '
        'strSize
        '
        Me.strSize.Text = "사이즈"
        Me.strSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.strSize.Width = 0
        '
        'strSizeView
        '
        Me.strSizeView.Text = "파일 사이즈"
        Me.strSizeView.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.strSizeView.Width = 100
        '
        'imgDown
        '
        Me.imgDown.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgDown.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgDown.ImageStream = CType(resources.GetObject("imgDown.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgDown.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnUpdateStart
        '
        Me.btnUpdateStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUpdateStart.Location = New System.Drawing.Point(304, 320)
        Me.btnUpdateStart.Name = "btnUpdateStart"
        Me.btnUpdateStart.Size = New System.Drawing.Size(112, 24)
        Me.btnUpdateStart.TabIndex = 22
        Me.btnUpdateStart.Text = "업데이트 시작"
        '
        'frmAutoUpdater2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(520, 350)
        Me.Controls.Add(Me.lblAutoStartMent)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lvUpdateFiles)
        Me.Controls.Add(Me.btnUpdateStart)
        Me.Controls.Add(Me.pnlDownload)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAutoUpdater2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "elvetia 자동업데이터"
        Me.pnlDownload.ResumeLayout(False)
        Me.grpDownload.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
