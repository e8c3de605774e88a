<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPollContents
    Inherits ValreTra.frm0ShowDialog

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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel1 = New VistaControls.VistaPanel
        Me.txtPollTitle = New System.Windows.Forms.Label
        Me.UcPollItem1 = New ValreTra.ucPollItem
        Me.txtCurrentInfo = New System.Windows.Forms.Label
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 248)
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(80, 248)
        Me.btnCancel.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(704, 248)
        Me.btnOK.Text = "다음으로"
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.txtCurrentInfo)
        Me.VistaPanel1.Controls.Add(Me.txtPollTitle)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(784, 72)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 8
        '
        'txtPollTitle
        '
        Me.txtPollTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtPollTitle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPollTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtPollTitle.Location = New System.Drawing.Point(16, 16)
        Me.txtPollTitle.Name = "txtPollTitle"
        Me.txtPollTitle.Size = New System.Drawing.Size(512, 23)
        Me.txtPollTitle.TabIndex = 0
        Me.txtPollTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UcPollItem1
        '
        Me.UcPollItem1.Location = New System.Drawing.Point(8, 88)
        Me.UcPollItem1.Name = "UcPollItem1"
        Me.UcPollItem1.Size = New System.Drawing.Size(784, 153)
        Me.UcPollItem1.TabIndex = 9
        '
        'txtCurrentInfo
        '
        Me.txtCurrentInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtCurrentInfo.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCurrentInfo.ForeColor = System.Drawing.Color.Black
        Me.txtCurrentInfo.Location = New System.Drawing.Point(696, 40)
        Me.txtCurrentInfo.Name = "txtCurrentInfo"
        Me.txtCurrentInfo.Size = New System.Drawing.Size(80, 23)
        Me.txtCurrentInfo.TabIndex = 2
        Me.txtCurrentInfo.Text = "(1 / 10)"
        Me.txtCurrentInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPollContents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(800, 280)
        Me.Controls.Add(Me.UcPollItem1)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmPollContents"
        Me.Text = "설문 조사"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.UcPollItem1, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel1 As VistaControls.VistaPanel
    Friend WithEvents txtPollTitle As System.Windows.Forms.Label
    Friend WithEvents UcPollItem1 As ValreTra.ucPollItem
    Friend WithEvents txtCurrentInfo As System.Windows.Forms.Label
End Class
