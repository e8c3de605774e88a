<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewMap
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewMap))
        Me.Label1 = New System.Windows.Forms.Label
        Me.VistaPanel2 = New VistaControls.VistaPanel
        Me.webMap = New System.Windows.Forms.WebBrowser
        Me.VistaPanel1 = New VistaControls.VistaPanel
        Me.btnSearch = New ValreTra.NControlMiniButton
        Me.btnZip = New ValreTra.NControlMiniButton
        Me.txtAddress2 = New VistaControls.VistaBox
        Me.txtAddress1 = New VistaControls.VistaBox
        Me.btnViewDoad = New VistaControls.VistaButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnCancel = New VistaControls.VistaButton
        Me.rdoViewNaver = New System.Windows.Forms.RadioButton
        Me.rdoViewDaum = New System.Windows.Forms.RadioButton
        Me.rdoViewDaumRoad = New System.Windows.Forms.RadioButton
        Me.VistaPanel2.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(8, 608)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Powered by 네이버, 다음 OPEN API"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.webMap)
        Me.VistaPanel2.Location = New System.Drawing.Point(8, 104)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.VistaPanel2.Size = New System.Drawing.Size(832, 496)
        Me.VistaPanel2.Style3D = True
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 4
        '
        'webMap
        '
        Me.webMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webMap.Location = New System.Drawing.Point(1, 1)
        Me.webMap.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webMap.Name = "webMap"
        Me.webMap.Size = New System.Drawing.Size(830, 494)
        Me.webMap.TabIndex = 0
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnSearch)
        Me.VistaPanel1.Controls.Add(Me.btnZip)
        Me.VistaPanel1.Controls.Add(Me.txtAddress2)
        Me.VistaPanel1.Controls.Add(Me.txtAddress1)
        Me.VistaPanel1.Controls.Add(Me.btnViewDoad)
        Me.VistaPanel1.Controls.Add(Me.Label2)
        Me.VistaPanel1.Controls.Add(Me.Label11)
        Me.VistaPanel1.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(832, 88)
        Me.VistaPanel1.Style3D = True
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = False
        Me.VistaPanel1.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = ValreTra.NControlMiniButton.ButtonTypes.CLOSE
        Me.btnSearch.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeOK
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(776, 49)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 5
        '
        'btnZip
        '
        Me.btnZip.BackColor = System.Drawing.SystemColors.Control
        Me.btnZip.BackgroundImage = CType(resources.GetObject("btnZip.BackgroundImage"), System.Drawing.Image)
        Me.btnZip.ButtonEnabled = True
        Me.btnZip.ButtonType = ValreTra.NControlMiniButton.ButtonTypes.ZIP
        Me.btnZip.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeSearch
        Me.btnZip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZip.Location = New System.Drawing.Point(514, 49)
        Me.btnZip.Name = "btnZip"
        Me.btnZip.Size = New System.Drawing.Size(40, 21)
        Me.btnZip.TabIndex = 3
        '
        'txtAddress2
        '
        Me.txtAddress2.fnSetEnterToTabTF = False
        Me.txtAddress2.ForeColor = System.Drawing.Color.Black
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAddress2.InputAutoComma = False
        Me.txtAddress2.InputDecimalPoint = False
        Me.txtAddress2.InputMinus = True
        Me.txtAddress2.InputNumber = True
        Me.txtAddress2.InputPlus = False
        Me.txtAddress2.InputRequire = False
        Me.txtAddress2.Location = New System.Drawing.Point(553, 49)
        Me.txtAddress2.MaxLength = 15
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.SetBackColorChange = True
        Me.txtAddress2.Size = New System.Drawing.Size(231, 21)
        Me.txtAddress2.TabIndex = 4
        Me.txtAddress2.TextDefault = ""
        '
        'txtAddress1
        '
        Me.txtAddress1.fnSetEnterToTabTF = False
        Me.txtAddress1.ForeColor = System.Drawing.Color.Black
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAddress1.InputAutoComma = False
        Me.txtAddress1.InputDecimalPoint = False
        Me.txtAddress1.InputMinus = True
        Me.txtAddress1.InputNumber = True
        Me.txtAddress1.InputPlus = False
        Me.txtAddress1.InputRequire = False
        Me.txtAddress1.Location = New System.Drawing.Point(88, 49)
        Me.txtAddress1.MaxLength = 15
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.SetBackColorChange = True
        Me.txtAddress1.Size = New System.Drawing.Size(427, 21)
        Me.txtAddress1.TabIndex = 2
        Me.txtAddress1.TextDefault = ""
        '
        'btnViewDoad
        '
        Me.btnViewDoad.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnViewDoad.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnViewDoad.Location = New System.Drawing.Point(728, 47)
        Me.btnViewDoad.Name = "btnViewDoad"
        Me.btnViewDoad.SetImageXGap = 0
        Me.btnViewDoad.SetImageYGap = 0
        Me.btnViewDoad.SetXGap = 0
        Me.btnViewDoad.SetYGap = 0
        Me.btnViewDoad.Size = New System.Drawing.Size(88, 24)
        Me.btnViewDoad.TabIndex = 7
        Me.btnViewDoad.Text = "로드뷰"
        Me.btnViewDoad.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "주소:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(800, 23)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "오픈 API 지도 보기"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(752, 608)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetImageXGap = 0
        Me.btnCancel.SetImageYGap = 0
        Me.btnCancel.SetXGap = 0
        Me.btnCancel.SetYGap = 0
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "창 닫기"
        '
        'rdoViewNaver
        '
        Me.rdoViewNaver.AutoSize = True
        Me.rdoViewNaver.Checked = True
        Me.rdoViewNaver.Location = New System.Drawing.Point(656, 612)
        Me.rdoViewNaver.Name = "rdoViewNaver"
        Me.rdoViewNaver.Size = New System.Drawing.Size(87, 16)
        Me.rdoViewNaver.TabIndex = 4
        Me.rdoViewNaver.TabStop = True
        Me.rdoViewNaver.Text = "네이버 지도"
        Me.rdoViewNaver.UseVisualStyleBackColor = True
        '
        'rdoViewDaum
        '
        Me.rdoViewDaum.AutoSize = True
        Me.rdoViewDaum.Location = New System.Drawing.Point(568, 612)
        Me.rdoViewDaum.Name = "rdoViewDaum"
        Me.rdoViewDaum.Size = New System.Drawing.Size(75, 16)
        Me.rdoViewDaum.TabIndex = 3
        Me.rdoViewDaum.Text = "다음 지도"
        Me.rdoViewDaum.UseVisualStyleBackColor = True
        '
        'rdoViewDaumRoad
        '
        Me.rdoViewDaumRoad.AutoSize = True
        Me.rdoViewDaumRoad.Location = New System.Drawing.Point(464, 612)
        Me.rdoViewDaumRoad.Name = "rdoViewDaumRoad"
        Me.rdoViewDaumRoad.Size = New System.Drawing.Size(87, 16)
        Me.rdoViewDaumRoad.TabIndex = 2
        Me.rdoViewDaumRoad.Text = "다음 로드뷰"
        Me.rdoViewDaumRoad.UseVisualStyleBackColor = True
        Me.rdoViewDaumRoad.Visible = False
        '
        'frmViewMap
        '
        Me.AcceptButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(848, 640)
        Me.Controls.Add(Me.rdoViewDaumRoad)
        Me.Controls.Add(Me.rdoViewDaum)
        Me.Controls.Add(Me.rdoViewNaver)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.VistaPanel2)
        Me.Controls.Add(Me.VistaPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmViewMap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "지도 보기"
        Me.VistaPanel2.ResumeLayout(False)
        Me.VistaPanel1.ResumeLayout(False)
        Me.VistaPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VistaPanel2 As VistaControls.VistaPanel
    Friend WithEvents webMap As System.Windows.Forms.WebBrowser
    Friend WithEvents VistaPanel1 As VistaControls.VistaPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As VistaControls.VistaButton
    Friend WithEvents rdoViewNaver As System.Windows.Forms.RadioButton
    Friend WithEvents rdoViewDaum As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As ValreTra.NControlMiniButton
    Friend WithEvents btnZip As ValreTra.NControlMiniButton
    Friend WithEvents txtAddress2 As VistaControls.VistaBox
    Friend WithEvents txtAddress1 As VistaControls.VistaBox
    Friend WithEvents rdoViewDaumRoad As System.Windows.Forms.RadioButton
    Friend WithEvents btnViewDoad As VistaControls.VistaButton
End Class
