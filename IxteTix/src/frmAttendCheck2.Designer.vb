<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttendCheck2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblClock As System.Windows.Forms.Label
    Friend WithEvents pnlShow As System.Windows.Forms.Panel
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents lblPoint As System.Windows.Forms.Label
    Friend WithEvents lblCardNumber As System.Windows.Forms.Label
    Friend WithEvents lblMind As System.Windows.Forms.Label
    Friend WithEvents lblNotice1 As System.Windows.Forms.Label
    Friend WithEvents lblNotice2 As System.Windows.Forms.Label
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents lblInputHelp As System.Windows.Forms.Label
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnConfig As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tmrClock As System.Windows.Forms.Timer
    Friend WithEvents tmrFinger As System.Windows.Forms.Timer
    Friend WithEvents tmrSkin As System.Windows.Forms.Timer
    Friend WithEvents tmrClear As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblClock = New System.Windows.Forms.Label()
        Me.pnlShow = New System.Windows.Forms.Panel()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.lblPoint = New System.Windows.Forms.Label()
        Me.lblCardNumber = New System.Windows.Forms.Label()
        Me.lblMind = New System.Windows.Forms.Label()
        Me.lblNotice1 = New System.Windows.Forms.Label()
        Me.lblNotice2 = New System.Windows.Forms.Label()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.lblInputHelp = New System.Windows.Forms.Label()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnConfig = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFinger = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSkin = New System.Windows.Forms.Timer(Me.components)
        Me.tmrClear = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTop.SuspendLayout()
        Me.pnlShow.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Transparent
        Me.pnlTop.Controls.Add(Me.lblTitle)
        Me.pnlTop.Controls.Add(Me.lblClock)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1024, 96)
        Me.pnlTop.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("돋움", 28.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(16, 0, 0, 0)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "elvetia"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClock
        '
        Me.lblClock.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblClock.Font = New System.Drawing.Font("돋움", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Size = New System.Drawing.Size(300, 96)
        Me.lblClock.TabIndex = 1
        Me.lblClock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlShow
        '
        Me.pnlShow.BackColor = System.Drawing.Color.Transparent
        Me.pnlShow.Controls.Add(Me.picPhoto)
        Me.pnlShow.Controls.Add(Me.lblName)
        Me.pnlShow.Controls.Add(Me.lblResult)
        Me.pnlShow.Controls.Add(Me.lblMessage)
        Me.pnlShow.Controls.Add(Me.lblClass)
        Me.pnlShow.Controls.Add(Me.lblPoint)
        Me.pnlShow.Controls.Add(Me.lblCardNumber)
        Me.pnlShow.Controls.Add(Me.lblMind)
        Me.pnlShow.Controls.Add(Me.lblNotice1)
        Me.pnlShow.Controls.Add(Me.lblNotice2)
        Me.pnlShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlShow.Name = "pnlShow"
        Me.pnlShow.TabIndex = 1
        '
        'picPhoto
        '
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPhoto.Location = New System.Drawing.Point(48, 24)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(200, 240)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto.TabIndex = 0
        Me.picPhoto.TabStop = False
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("돋움", 36.0!, System.Drawing.FontStyle.Bold)
        Me.lblName.Location = New System.Drawing.Point(280, 24)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(700, 80)
        Me.lblName.TabIndex = 1
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResult
        '
        Me.lblResult.Font = New System.Drawing.Font("돋움", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblResult.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblResult.Location = New System.Drawing.Point(280, 112)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(700, 48)
        Me.lblResult.TabIndex = 2
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("돋움", 18.0!)
        Me.lblMessage.Location = New System.Drawing.Point(280, 168)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(700, 64)
        Me.lblMessage.TabIndex = 3
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClass
        '
        Me.lblClass.Font = New System.Drawing.Font("돋움", 14.0!)
        Me.lblClass.Location = New System.Drawing.Point(280, 240)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(460, 32)
        Me.lblClass.TabIndex = 4
        Me.lblClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPoint
        '
        Me.lblPoint.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblPoint.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblPoint.Location = New System.Drawing.Point(748, 240)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.Size = New System.Drawing.Size(232, 32)
        Me.lblPoint.TabIndex = 5
        Me.lblPoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCardNumber
        '
        Me.lblCardNumber.Font = New System.Drawing.Font("돋움", 12.0!)
        Me.lblCardNumber.Location = New System.Drawing.Point(48, 272)
        Me.lblCardNumber.Name = "lblCardNumber"
        Me.lblCardNumber.Size = New System.Drawing.Size(200, 24)
        Me.lblCardNumber.TabIndex = 6
        Me.lblCardNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMind
        '
        Me.lblMind.Font = New System.Drawing.Font("돋움", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblMind.Location = New System.Drawing.Point(48, 320)
        Me.lblMind.Name = "lblMind"
        Me.lblMind.Size = New System.Drawing.Size(932, 32)
        Me.lblMind.TabIndex = 7
        Me.lblMind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNotice1
        '
        Me.lblNotice1.Font = New System.Drawing.Font("돋움", 12.0!)
        Me.lblNotice1.Location = New System.Drawing.Point(48, 360)
        Me.lblNotice1.Name = "lblNotice1"
        Me.lblNotice1.Size = New System.Drawing.Size(932, 24)
        Me.lblNotice1.TabIndex = 8
        '
        'lblNotice2
        '
        Me.lblNotice2.Font = New System.Drawing.Font("돋움", 12.0!)
        Me.lblNotice2.Location = New System.Drawing.Point(48, 388)
        Me.lblNotice2.Name = "lblNotice2"
        Me.lblNotice2.Size = New System.Drawing.Size(932, 24)
        Me.lblNotice2.TabIndex = 9
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.Color.Transparent
        Me.pnlInput.Controls.Add(Me.lblInputHelp)
        Me.pnlInput.Controls.Add(Me.txtInput)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(1024, 64)
        Me.pnlInput.TabIndex = 2
        '
        'lblInputHelp
        '
        Me.lblInputHelp.Font = New System.Drawing.Font("돋움", 12.0!)
        Me.lblInputHelp.Location = New System.Drawing.Point(16, 12)
        Me.lblInputHelp.Name = "lblInputHelp"
        Me.lblInputHelp.Size = New System.Drawing.Size(360, 40)
        Me.lblInputHelp.TabIndex = 0
        Me.lblInputHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInput
        '
        Me.txtInput.Font = New System.Drawing.Font("돋움", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtInput.Location = New System.Drawing.Point(384, 12)
        Me.txtInput.MaxLength = 20
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(260, 38)
        Me.txtInput.TabIndex = 1
        Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Transparent
        Me.pnlButtons.Controls.Add(Me.lblStatus)
        Me.pnlButtons.Controls.Add(Me.btnConfig)
        Me.pnlButtons.Controls.Add(Me.btnExit)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1024, 40)
        Me.pnlButtons.TabIndex = 3
        '
        'lblStatus
        '
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnConfig
        '
        Me.btnConfig.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Size = New System.Drawing.Size(96, 40)
        Me.btnConfig.TabIndex = 1
        Me.btnConfig.TabStop = False
        Me.btnConfig.Text = "환경설정"
        '
        'btnExit
        '
        Me.btnExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(96, 40)
        Me.btnExit.TabIndex = 2
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "종료"
        '
        'tmrClock
        '
        Me.tmrClock.Interval = 500
        '
        'tmrFinger
        '
        Me.tmrFinger.Interval = 500
        '
        'tmrClear
        '
        Me.tmrClear.Interval = 5000
        '
        'frmAttendCheck2
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.pnlShow)
        Me.Controls.Add(Me.pnlTop)
        Me.Controls.Add(Me.pnlInput)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmAttendCheck2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "출입 매니져"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlShow.ResumeLayout(False)
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
