<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoticeView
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

    Friend VistaPanel2 As VistaControls.VistaPanel
    Friend WithEvents txtNoticeTitle As System.Windows.Forms.Label
    Friend txtNoticeContents As VistaControls.VistaBox
    Friend WithEvents txtRegDate As Label

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel2 = New VistaControls.VistaPanel
        Me.txtRegDate = New System.Windows.Forms.Label
        Me.txtNoticeTitle = New System.Windows.Forms.Label
        Me.txtNoticeContents = New VistaControls.VistaBox
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 352)
        Me.btnErrorReports.TabIndex = 3
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(600, 352)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "창 닫기"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(504, 352)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Visible = False
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaPanel2.Controls.Add(Me.txtRegDate)
        Me.VistaPanel2.Controls.Add(Me.txtNoticeTitle)
        Me.VistaPanel2.Controls.Add(Me.txtNoticeContents)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel2.Size = New System.Drawing.Size(680, 336)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 0
        '
        'txtRegDate
        '
        Me.txtRegDate.BackColor = System.Drawing.Color.Transparent
        Me.txtRegDate.Location = New System.Drawing.Point(560, 24)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(104, 23)
        Me.txtRegDate.TabIndex = 1
        Me.txtRegDate.Text = "2013-01-17"
        Me.txtRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNoticeTitle
        '
        Me.txtNoticeTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtNoticeTitle.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNoticeTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtNoticeTitle.Location = New System.Drawing.Point(8, 16)
        Me.txtNoticeTitle.Name = "txtNoticeTitle"
        Me.txtNoticeTitle.Size = New System.Drawing.Size(544, 40)
        Me.txtNoticeTitle.TabIndex = 0
        Me.txtNoticeTitle.Text = "[제목]"
        Me.txtNoticeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNoticeContents
        '
        Me.txtNoticeContents.AcceptsReturn = True
        Me.txtNoticeContents.BackColor = System.Drawing.Color.White
        Me.txtNoticeContents.fnSetEnterToTabTF = False
        Me.txtNoticeContents.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNoticeContents.ForeColor = System.Drawing.Color.Black
        Me.txtNoticeContents.InputAutoComma = False
        Me.txtNoticeContents.InputDecimalPoint = False
        Me.txtNoticeContents.InputMinus = False
        Me.txtNoticeContents.InputNumber = False
        Me.txtNoticeContents.InputPlus = False
        Me.txtNoticeContents.InputRequire = False
        Me.txtNoticeContents.Location = New System.Drawing.Point(16, 64)
        Me.txtNoticeContents.MaxLength = 100
        Me.txtNoticeContents.Multiline = True
        Me.txtNoticeContents.Name = "txtNoticeContents"
        Me.txtNoticeContents.ReadOnly = True
        Me.txtNoticeContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoticeContents.SetBackColorChange = True
        Me.txtNoticeContents.Size = New System.Drawing.Size(648, 256)
        Me.txtNoticeContents.TabIndex = 2
        Me.txtNoticeContents.TabStop = False
        Me.txtNoticeContents.Text = "공지 사항 내용"
        Me.txtNoticeContents.TextDefault = ""
        '
        'frmNoticeView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(696, 384)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "frmNoticeView"
        Me.Text = "엔그램 공지사항"
        Me.TopMost = True
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
