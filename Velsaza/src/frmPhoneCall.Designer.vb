<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneCall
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

    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents btnCall As System.Windows.Forms.Button
    Friend WithEvents lvTel As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTel As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblSay As System.Windows.Forms.Label
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents AxMulticid2 As AxMULTICIDLib.AxMulticid
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPhoneCall))
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.btnCall = New System.Windows.Forms.Button()
        Me.lblSay = New System.Windows.Forms.Label()
        Me.lvTel = New System.Windows.Forms.ListView()
        Me.chName = New System.Windows.Forms.ColumnHeader()
        Me.chTel = New System.Windows.Forms.ColumnHeader()
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.AxMulticid2 = New AxMULTICIDLib.AxMulticid()
        CType(Me.AxMulticid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer
        '
        Me.Timer.Interval = 5000
        '
        'btnCall
        '
        Me.btnCall.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCall.Location = New System.Drawing.Point(24, 200)
        Me.btnCall.Name = "btnCall"
        Me.btnCall.Size = New System.Drawing.Size(88, 24)
        Me.btnCall.TabIndex = 1
        Me.btnCall.Text = "바로걸기(&S)"
        Me.btnCall.Visible = False
        '
        'lblSay
        '
        Me.lblSay.BackColor = System.Drawing.Color.White
        Me.lblSay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSay.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSay.ForeColor = System.Drawing.Color.Blue
        Me.lblSay.Location = New System.Drawing.Point(8, 168)
        Me.lblSay.Name = "lblSay"
        Me.lblSay.Size = New System.Drawing.Size(368, 24)
        Me.lblSay.TabIndex = 3
        Me.lblSay.Text = "통화할 전화번호를 선택하고, 수화기를 들면 연결됩니다."
        Me.lblSay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvTel
        '
        Me.lvTel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chTel})
        Me.lvTel.FullRowSelect = True
        Me.lvTel.GridLines = True
        Me.lvTel.HideSelection = False
        Me.lvTel.Location = New System.Drawing.Point(8, 8)
        Me.lvTel.MultiSelect = False
        Me.lvTel.Name = "lvTel"
        Me.lvTel.Size = New System.Drawing.Size(368, 152)
        Me.lvTel.SmallImageList = Me.imgIcon
        Me.lvTel.TabIndex = 0
        Me.lvTel.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "구분"
        Me.chName.Width = 160
        '
        'chTel
        '
        Me.chTel.Text = "전화번호"
        Me.chTel.Width = 180
        '
        'imgIcon
        '
        Me.imgIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgIcon.ImageSize = New System.Drawing.Size(20, 20)
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(148, 200)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'AxMulticid2
        '
        Me.AxMulticid2.Enabled = True
        Me.AxMulticid2.Location = New System.Drawing.Point(320, 208)
        Me.AxMulticid2.Name = "AxMulticid2"
        Me.AxMulticid2.OcxState = CType(resources.GetObject("AxMulticid2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMulticid2.Size = New System.Drawing.Size(24, 16)
        Me.AxMulticid2.TabIndex = 4
        Me.AxMulticid2.Visible = False
        '
        'frmPhoneCall
        '
        Me.AcceptButton = Me.btnCall
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(384, 232)
        Me.Controls.Add(Me.AxMulticid2)
        Me.Controls.Add(Me.lvTel)
        Me.Controls.Add(Me.lblSay)
        Me.Controls.Add(Me.btnCall)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPhoneCall"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "전화걸기"
        CType(Me.AxMulticid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
