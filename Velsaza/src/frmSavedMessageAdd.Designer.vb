<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSavedMessageAdd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
    Friend WithEvents grpMessage As System.Windows.Forms.GroupBox
    Friend WithEvents txtSavedTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblSavedTitle As System.Windows.Forms.Label
    Friend WithEvents cboSavedDiv As System.Windows.Forms.ComboBox
    Friend WithEvents lblSavedDiv As System.Windows.Forms.Label
    Friend WithEvents txtSavedMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblSavedMessage As System.Windows.Forms.Label
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSavedMessageAdd))
        Me.grpMessage = New System.Windows.Forms.GroupBox
        Me.txtSavedTitle = New System.Windows.Forms.TextBox
        Me.lblSavedTitle = New System.Windows.Forms.Label
        Me.cboSavedDiv = New System.Windows.Forms.ComboBox
        Me.lblSavedDiv = New System.Windows.Forms.Label
        Me.txtSavedMessage = New System.Windows.Forms.TextBox
        Me.lblSavedMessage = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMessage
        '
        Me.grpMessage.Controls.Add(Me.txtSavedTitle)
        Me.grpMessage.Controls.Add(Me.lblSavedTitle)
        Me.grpMessage.Controls.Add(Me.cboSavedDiv)
        Me.grpMessage.Controls.Add(Me.lblSavedDiv)
        Me.grpMessage.Controls.Add(Me.txtSavedMessage)
        Me.grpMessage.Controls.Add(Me.lblSavedMessage)
        Me.grpMessage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpMessage.Location = New System.Drawing.Point(8, 8)
        Me.grpMessage.Name = "grpMessage"
        Me.grpMessage.Size = New System.Drawing.Size(496, 160)
        Me.grpMessage.TabIndex = 0
        Me.grpMessage.TabStop = False
        Me.grpMessage.Text = "저장 메시지"
        '
        'txtSavedTitle
        '
        Me.txtSavedTitle.Location = New System.Drawing.Point(128, 57)
        Me.txtSavedTitle.MaxLength = 20
        Me.txtSavedTitle.Name = "txtSavedTitle"
        Me.txtSavedTitle.Size = New System.Drawing.Size(352, 21)
        Me.txtSavedTitle.TabIndex = 3
        Me.txtSavedTitle.Text = ""
        '
        'lblSavedTitle
        '
        Me.lblSavedTitle.Location = New System.Drawing.Point(16, 56)
        Me.lblSavedTitle.Name = "lblSavedTitle"
        Me.lblSavedTitle.TabIndex = 2
        Me.lblSavedTitle.Text = "제목:"
        Me.lblSavedTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSavedDiv
        '
        Me.cboSavedDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSavedDiv.Items.AddRange(New Object() {"문자메시지", "지도의견", "기타"})
        Me.cboSavedDiv.Location = New System.Drawing.Point(128, 25)
        Me.cboSavedDiv.Name = "cboSavedDiv"
        Me.cboSavedDiv.Size = New System.Drawing.Size(160, 20)
        Me.cboSavedDiv.TabIndex = 1
        '
        'lblSavedDiv
        '
        Me.lblSavedDiv.Location = New System.Drawing.Point(16, 24)
        Me.lblSavedDiv.Name = "lblSavedDiv"
        Me.lblSavedDiv.TabIndex = 0
        Me.lblSavedDiv.Text = "구분:"
        Me.lblSavedDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSavedMessage
        '
        Me.txtSavedMessage.Location = New System.Drawing.Point(128, 89)
        Me.txtSavedMessage.MaxLength = 200
        Me.txtSavedMessage.Multiline = True
        Me.txtSavedMessage.Name = "txtSavedMessage"
        Me.txtSavedMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSavedMessage.Size = New System.Drawing.Size(352, 55)
        Me.txtSavedMessage.TabIndex = 5
        Me.txtSavedMessage.Text = ""
        '
        'lblSavedMessage
        '
        Me.lblSavedMessage.Location = New System.Drawing.Point(16, 88)
        Me.lblSavedMessage.Name = "lblSavedMessage"
        Me.lblSavedMessage.TabIndex = 4
        Me.lblSavedMessage.Text = "내용:"
        Me.lblSavedMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(320, 176)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "저장"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(416, 176)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'frmSavedMessageAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(512, 208)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.grpMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSavedMessageAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "새 저장 메시지"
        Me.grpMessage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
