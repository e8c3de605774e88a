<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPollStart
    Inherits frm0ShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '필수 구성 요소입니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows 폼 디자이너에 필요합니다.
    '수정하려면 Windows 폼 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel1 = New VistaControls.VistaPanel
        Me.txtPollInfo = New System.Windows.Forms.Label
        Me.txtPollTitle = New System.Windows.Forms.Label
        Me.VistaPanel2 = New VistaControls.VistaPanel
        Me.lblPollProduct = New System.Windows.Forms.Label
        Me.txtPollProduct = New VistaControls.VistaBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPollContents = New VistaControls.VistaBox
        Me.btnPollDeny = New VistaControls.VistaButton
        Me.VistaPanel1.SuspendLayout()
        Me.VistaPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 368)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(632, 368)
        Me.btnCancel.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(536, 368)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "설문 시작"
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.txtPollInfo)
        Me.VistaPanel1.Controls.Add(Me.txtPollTitle)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(712, 80)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'txtPollInfo
        '
        Me.txtPollInfo.BackColor = System.Drawing.Color.Transparent
        Me.txtPollInfo.Location = New System.Drawing.Point(16, 44)
        Me.txtPollInfo.Name = "txtPollInfo"
        Me.txtPollInfo.Size = New System.Drawing.Size(352, 23)
        Me.txtPollInfo.TabIndex = 1
        Me.txtPollInfo.Text = "설문 문항, 설문 기간"
        Me.txtPollInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPollTitle
        '
        Me.txtPollTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtPollTitle.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPollTitle.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtPollTitle.Location = New System.Drawing.Point(16, 12)
        Me.txtPollTitle.Name = "txtPollTitle"
        Me.txtPollTitle.Size = New System.Drawing.Size(512, 32)
        Me.txtPollTitle.TabIndex = 0
        Me.txtPollTitle.Text = "설문 제목"
        Me.txtPollTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.lblPollProduct)
        Me.VistaPanel2.Controls.Add(Me.txtPollProduct)
        Me.VistaPanel2.Controls.Add(Me.Label1)
        Me.VistaPanel2.Controls.Add(Me.txtPollContents)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 96)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(712, 264)
        Me.VistaPanel2.Style3D = False
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 1
        '
        'lblPollProduct
        '
        Me.lblPollProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblPollProduct.Location = New System.Drawing.Point(16, 176)
        Me.lblPollProduct.Name = "lblPollProduct"
        Me.lblPollProduct.Size = New System.Drawing.Size(184, 23)
        Me.lblPollProduct.TabIndex = 2
        Me.lblPollProduct.Text = "설문 참가자 경품 안내:"
        Me.lblPollProduct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPollProduct
        '
        Me.txtPollProduct.AcceptsReturn = True
        Me.txtPollProduct.BackColor = System.Drawing.Color.White
        Me.txtPollProduct.ForeColor = System.Drawing.Color.Black
        Me.txtPollProduct.InputAutoComma = False
        Me.txtPollProduct.InputDecimalPoint = False
        Me.txtPollProduct.InputMinus = False
        Me.txtPollProduct.InputNumber = False
        Me.txtPollProduct.InputPlus = False
        Me.txtPollProduct.InputRequire = False
        Me.txtPollProduct.Location = New System.Drawing.Point(16, 200)
        Me.txtPollProduct.MaxLength = 100
        Me.txtPollProduct.Multiline = True
        Me.txtPollProduct.Name = "txtPollProduct"
        Me.txtPollProduct.ReadOnly = True
        Me.txtPollProduct.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPollProduct.SetBackColorChange = True
        Me.txtPollProduct.Size = New System.Drawing.Size(680, 48)
        Me.txtPollProduct.TabIndex = 3
        Me.txtPollProduct.TabStop = False
        Me.txtPollProduct.TextDefault = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "설문 안내:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPollContents
        '
        Me.txtPollContents.AcceptsReturn = True
        Me.txtPollContents.BackColor = System.Drawing.Color.White
        Me.txtPollContents.ForeColor = System.Drawing.Color.Black
        Me.txtPollContents.InputAutoComma = False
        Me.txtPollContents.InputDecimalPoint = False
        Me.txtPollContents.InputMinus = False
        Me.txtPollContents.InputNumber = False
        Me.txtPollContents.InputPlus = False
        Me.txtPollContents.InputRequire = False
        Me.txtPollContents.Location = New System.Drawing.Point(16, 40)
        Me.txtPollContents.MaxLength = 100
        Me.txtPollContents.Multiline = True
        Me.txtPollContents.Name = "txtPollContents"
        Me.txtPollContents.ReadOnly = True
        Me.txtPollContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPollContents.SetBackColorChange = True
        Me.txtPollContents.Size = New System.Drawing.Size(680, 128)
        Me.txtPollContents.TabIndex = 1
        Me.txtPollContents.TabStop = False
        Me.txtPollContents.TextDefault = ""
        '
        'btnPollDeny
        '
        Me.btnPollDeny.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnPollDeny.Location = New System.Drawing.Point(8, 368)
        Me.btnPollDeny.Name = "btnPollDeny"
        Me.btnPollDeny.SetImageXGap = 0
        Me.btnPollDeny.SetImageYGap = 0
        Me.btnPollDeny.SetXGap = 0
        Me.btnPollDeny.SetYGap = 0
        Me.btnPollDeny.Size = New System.Drawing.Size(152, 24)
        Me.btnPollDeny.TabIndex = 4
        Me.btnPollDeny.Text = "이 설문을 다시 보지 않음"
        Me.btnPollDeny.UseVisualStyleBackColor = True
        '
        'frmPollStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(728, 400)
        Me.Controls.Add(Me.btnPollDeny)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Name = "frmPollStart"
        Me.Text = "설문 조사"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel1, 0)
        Me.Controls.SetChildIndex(Me.VistaPanel2, 0)
        Me.Controls.SetChildIndex(Me.btnPollDeny, 0)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VistaPanel1 As VistaControls.VistaPanel
    Friend WithEvents txtPollTitle As System.Windows.Forms.Label
    Friend WithEvents VistaPanel2 As VistaControls.VistaPanel
    Friend WithEvents txtPollInfo As System.Windows.Forms.Label
    Friend WithEvents lblPollProduct As System.Windows.Forms.Label
    Friend WithEvents txtPollProduct As VistaControls.VistaBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPollContents As VistaControls.VistaBox
    Public WithEvents btnPollDeny As VistaControls.VistaButton
End Class
