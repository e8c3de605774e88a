<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoCredit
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

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpInfo4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAutoName As System.Windows.Forms.TextBox
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents lblAcount As System.Windows.Forms.Label
    Friend WithEvents txtAutoNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAutoNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents web As AxSHDocVw.AxWebBrowser
    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAutoCredit))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpInfo4 = New System.Windows.Forms.GroupBox()
        Me.txtAutoNumber2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAutoNumber1 = New System.Windows.Forms.TextBox()
        Me.txtAutoName = New System.Windows.Forms.TextBox()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.lblAcount = New System.Windows.Forms.Label()
        Me.web = New AxSHDocVw.AxWebBrowser()
        Me.grpInfo4.SuspendLayout()
        CType(Me.web, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(232, 144)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(328, 144)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'grpInfo4
        '
        Me.grpInfo4.Controls.Add(Me.txtAutoNumber2)
        Me.grpInfo4.Controls.Add(Me.Label1)
        Me.grpInfo4.Controls.Add(Me.txtAutoNumber1)
        Me.grpInfo4.Controls.Add(Me.txtAutoName)
        Me.grpInfo4.Controls.Add(Me.lblBank)
        Me.grpInfo4.Controls.Add(Me.lblAcount)
        Me.grpInfo4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpInfo4.Location = New System.Drawing.Point(8, 8)
        Me.grpInfo4.Name = "grpInfo4"
        Me.grpInfo4.Size = New System.Drawing.Size(408, 128)
        Me.grpInfo4.TabIndex = 0
        Me.grpInfo4.TabStop = False
        Me.grpInfo4.Text = "자동이체 신청정보"
        '
        'txtAutoNumber2
        '
        Me.txtAutoNumber2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoNumber2.Location = New System.Drawing.Point(216, 89)
        Me.txtAutoNumber2.MaxLength = 7
        Me.txtAutoNumber2.Name = "txtAutoNumber2"
        Me.txtAutoNumber2.Size = New System.Drawing.Size(104, 21)
        Me.txtAutoNumber2.TabIndex = 5
        Me.txtAutoNumber2.Text = ""
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "신용카드의 승인 요청일은 매달 15일 입니다."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAutoNumber1
        '
        Me.txtAutoNumber1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAutoNumber1.Location = New System.Drawing.Point(120, 89)
        Me.txtAutoNumber1.MaxLength = 6
        Me.txtAutoNumber1.Name = "txtAutoNumber1"
        Me.txtAutoNumber1.Size = New System.Drawing.Size(88, 21)
        Me.txtAutoNumber1.TabIndex = 4
        Me.txtAutoNumber1.Text = ""
        '
        'txtAutoName
        '
        Me.txtAutoName.BackColor = System.Drawing.Color.White
        Me.txtAutoName.Location = New System.Drawing.Point(120, 57)
        Me.txtAutoName.MaxLength = 10
        Me.txtAutoName.Name = "txtAutoName"
        Me.txtAutoName.Size = New System.Drawing.Size(136, 21)
        Me.txtAutoName.TabIndex = 2
        Me.txtAutoName.TabStop = False
        Me.txtAutoName.Text = ""
        '
        'lblBank
        '
        Me.lblBank.Location = New System.Drawing.Point(16, 56)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(104, 23)
        Me.lblBank.TabIndex = 1
        Me.lblBank.Text = "카드주:"
        Me.lblBank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAcount
        '
        Me.lblAcount.Location = New System.Drawing.Point(16, 88)
        Me.lblAcount.Name = "lblAcount"
        Me.lblAcount.Size = New System.Drawing.Size(104, 23)
        Me.lblAcount.TabIndex = 3
        Me.lblAcount.Text = "주민등록번호:"
        Me.lblAcount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'web
        '
        Me.web.Enabled = True
        Me.web.Location = New System.Drawing.Point(8, 144)
        Me.web.OcxState = CType(resources.GetObject("web.OcxState"), System.Windows.Forms.AxHost.State)
        Me.web.Size = New System.Drawing.Size(48, 24)
        Me.web.TabIndex = 3
        Me.web.Visible = False
        '
        'frmAutoCredit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(426, 176)
        Me.Controls.Add(Me.web)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpInfo4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAutoCredit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "신용카드 자동이체"
        Me.grpInfo4.ResumeLayout(False)
        CType(Me.web, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
