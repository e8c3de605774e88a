<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZip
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
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZip))
        Me.imgTag = New System.Windows.Forms.ImageList(Me.components)
        Me.lvZip = New VistaControls.VistaList()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.VistaPanel16 = New VistaControls.VistaPanel()
        Me.txtZipName = New VistaControls.VistaBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSearch = New VistaControls.VistaButton()
        Me.cboAddressType = New System.Windows.Forms.ComboBox()
        Me.cboDefaultLocation = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOk = New VistaControls.VistaButton()
        Me.btnCancel = New VistaControls.VistaButton()
        Me.VistaPanel16.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgTag
        '
        Me.imgTag.ImageStream = CType(resources.GetObject("imgTag.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTag.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTag.Images.SetKeyName(0, "tag_blue.gif")
        '
        'lvZip
        '
        Me.lvZip.AllowColumnReorder = True
        Me.lvZip.AutoSizeColumn = False
        Me.lvZip.AutoSort = True
        Me.lvZip.AutoSortEndUpdate = True
        Me.lvZip.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvZip.fnSetColumnSizeSaveTF = True
        Me.lvZip.FullRowSelect = True
        Me.lvZip.GridLines = True
        Me.lvZip.HideSelection = False
        Me.lvZip.Location = New System.Drawing.Point(8, 104)
        Me.lvZip.MultiSelect = False
        Me.lvZip.Name = "lvZip"
        Me.lvZip.Size = New System.Drawing.Size(576, 352)
        Me.lvZip.SmallImageList = Me.imgTag
        Me.lvZip.TabIndex = 1
        Me.lvZip.UseCompatibleStateImageBehavior = False
        Me.lvZip.vcCurrentIndex = -1
        Me.lvZip.vcCurrentListItemKey = ""
        Me.lvZip.vcSelectedIndex = -1
        Me.lvZip.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "우편번호"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "주소"
        Me.ColumnHeader2.Width = 300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "번지"
        Me.ColumnHeader3.Width = 150
        '
        'VistaPanel16
        '
        Me.VistaPanel16.Controls.Add(Me.txtZipName)
        Me.VistaPanel16.Controls.Add(Me.Label2)
        Me.VistaPanel16.Controls.Add(Me.btnSearch)
        Me.VistaPanel16.Controls.Add(Me.cboAddressType)
        Me.VistaPanel16.Controls.Add(Me.cboDefaultLocation)
        Me.VistaPanel16.Controls.Add(Me.Label1)
        Me.VistaPanel16.Location = New System.Drawing.Point(8, 8)
        Me.VistaPanel16.Name = "VistaPanel16"
        Me.VistaPanel16.Size = New System.Drawing.Size(576, 88)
        Me.VistaPanel16.Style3D = True
        Me.VistaPanel16.StyleNo = False
        Me.VistaPanel16.StyleNoOutLine = False
        Me.VistaPanel16.StyleToolBar = False
        Me.VistaPanel16.TabIndex = 0
        '
        'txtZipName
        '
        Me.txtZipName.fnSetEnterToTabTF = False
        Me.txtZipName.ForeColor = System.Drawing.Color.Black
        Me.txtZipName.InputAutoComma = False
        Me.txtZipName.InputDecimalPoint = False
        Me.txtZipName.InputMinus = False
        Me.txtZipName.InputNumber = False
        Me.txtZipName.InputPlus = False
        Me.txtZipName.InputRequire = False
        Me.txtZipName.Location = New System.Drawing.Point(294, 25)
        Me.txtZipName.MaxLength = 10
        Me.txtZipName.Name = "txtZipName"
        Me.txtZipName.SetBackColorChange = True
        Me.txtZipName.Size = New System.Drawing.Size(144, 21)
        Me.txtZipName.TabIndex = 2
        Me.txtZipName.TextDefault = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(152, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "예) 여의도, 사당, 을지로3가, 광희빌딩"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearch
        '
        Me.btnSearch.ButtonColorType = VistaControls.VistaButton.ColorType.Gray
        Me.btnSearch.Location = New System.Drawing.Point(446, 23)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.SetImageXGap = 0
        Me.btnSearch.SetImageYGap = 0
        Me.btnSearch.SetXGap = 0
        Me.btnSearch.SetYGap = 0
        Me.btnSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "찾기"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboAddressType
        '
        Me.cboAddressType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAddressType.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboAddressType.FormattingEnabled = True
        Me.cboAddressType.Location = New System.Drawing.Point(42, 24)
        Me.cboAddressType.Name = "cboAddressType"
        Me.cboAddressType.Size = New System.Drawing.Size(117, 21)
        Me.cboAddressType.TabIndex = 1
        '
        'cboDefaultLocation
        '
        Me.cboDefaultLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDefaultLocation.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cboDefaultLocation.FormattingEnabled = True
        Me.cboDefaultLocation.Location = New System.Drawing.Point(170, 25)
        Me.cboDefaultLocation.Name = "cboDefaultLocation"
        Me.cboDefaultLocation.Size = New System.Drawing.Size(117, 21)
        Me.cboDefaultLocation.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(32, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "우편번호 검색:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'btnOk
        '
        Me.btnOk.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnOk.Location = New System.Drawing.Point(400, 464)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.SetImageXGap = 0
        Me.btnOk.SetImageYGap = 0
        Me.btnOk.SetXGap = 0
        Me.btnOk.SetYGap = 0
        Me.btnOk.Size = New System.Drawing.Size(88, 24)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.ButtonColorType = VistaControls.VistaButton.ColorType.Blue
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(496, 464)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetImageXGap = 0
        Me.btnCancel.SetImageYGap = 0
        Me.btnCancel.SetXGap = 0
        Me.btnCancel.SetYGap = 0
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "창 닫기"
        '
        'frmZip
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(592, 496)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.VistaPanel16)
        Me.Controls.Add(Me.lvZip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZip"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "우편번호 검색"
        Me.VistaPanel16.ResumeLayout(False)
        Me.VistaPanel16.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgTag As System.Windows.Forms.ImageList
    Friend WithEvents lvZip As VistaControls.VistaList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents VistaPanel16 As VistaControls.VistaPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As VistaControls.VistaButton
    Friend WithEvents cboDefaultLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtZipName As VistaControls.VistaBox
    Friend WithEvents btnOk As VistaControls.VistaButton
    Friend WithEvents btnCancel As VistaControls.VistaButton
    Friend WithEvents cboAddressType As System.Windows.Forms.ComboBox
End Class
