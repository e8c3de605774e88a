<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm1MdiChildeParent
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm1MdiChildeParent))
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlSearch = New VistaControls.VistaPanel()
        Me.btnSearch = New ValreTra.NControlMiniButton()
        Me.txtKeyword = New VistaControls.VistaBox()
        Me.VistaPanel1 = New VistaControls.VistaPanel()
        Me.btnRefresh = New ValreTra.NControlButtons()
        Me.btnExcel = New ValreTra.NControlButtons()
        Me.btnPrint = New ValreTra.NControlButtons()
        Me.btnClose = New ValreTra.NControlButtons()
        Me.pnlContents = New System.Windows.Forms.Panel()
        Me.lvList = New VistaControls.VistaList()
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.pnlContents.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgList.Images.SetKeyName(0, "tag_blue.gif")
        Me.imgList.Images.SetKeyName(1, "tag_red.gif")
        Me.imgList.Images.SetKeyName(2, "tag_violet.gif")
        Me.imgList.Images.SetKeyName(3, "i_1.gif")
        Me.imgList.Images.SetKeyName(4, "sh1.gif")
        Me.imgList.Images.SetKeyName(5, "sh2.gif")
        Me.imgList.Images.SetKeyName(6, "sh3.gif")
        Me.imgList.Images.SetKeyName(7, "subject1.gif")
        Me.imgList.Images.SetKeyName(8, "subject2.gif")
        Me.imgList.Images.SetKeyName(9, "subject3.gif")
        Me.imgList.Images.SetKeyName(10, "attend1.gif")
        Me.imgList.Images.SetKeyName(11, "attend2.gif")
        Me.imgList.Images.SetKeyName(12, "book1.gif")
        Me.imgList.Images.SetKeyName(13, "book3.gif")
        Me.imgList.Images.SetKeyName(14, "cash1.gif")
        Me.imgList.Images.SetKeyName(15, "cash2.gif")
        '
        'pnlSearch
        '
        Me.pnlSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSearch.BackColor = System.Drawing.Color.White
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.txtKeyword)
        Me.pnlSearch.Location = New System.Drawing.Point(8, 56)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(976, 56)
        Me.pnlSearch.Style3D = True
        Me.pnlSearch.StyleNo = False
        Me.pnlSearch.StyleNoOutLine = False
        Me.pnlSearch.StyleToolBar = False
        Me.pnlSearch.TabIndex = 3
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.ButtonEnabled = True
        Me.btnSearch.ButtonType = ValreTra.NControlMiniButton.ButtonTypes.TextNormal
        Me.btnSearch.ButtonType2 = ValreTra.NControlMiniButton.ButonTypeText.TypeSearch
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Location = New System.Drawing.Point(312, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(40, 21)
        Me.btnSearch.TabIndex = 2
        '
        'txtKeyword
        '
        Me.txtKeyword.fnSetEnterToTabTF = False
        Me.txtKeyword.InputAutoComma = False
        Me.txtKeyword.InputDecimalPoint = False
        Me.txtKeyword.InputMinus = False
        Me.txtKeyword.InputNumber = False
        Me.txtKeyword.InputPlus = False
        Me.txtKeyword.InputRequire = False
        Me.txtKeyword.Location = New System.Drawing.Point(184, 16)
        Me.txtKeyword.MaxLength = 100
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.SetBackColorChange = True
        Me.txtKeyword.Size = New System.Drawing.Size(129, 21)
        Me.txtKeyword.TabIndex = 15
        Me.txtKeyword.TextDefault = ""
        '
        'VistaPanel1
        '
        Me.VistaPanel1.BackColor = System.Drawing.Color.White
        Me.VistaPanel1.Controls.Add(Me.btnRefresh)
        Me.VistaPanel1.Controls.Add(Me.btnExcel)
        Me.VistaPanel1.Controls.Add(Me.btnPrint)
        Me.VistaPanel1.Controls.Add(Me.btnClose)
        Me.VistaPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaPanel1.Location = New System.Drawing.Point(0, 0)
        Me.VistaPanel1.Name = "VistaPanel1"
        Me.VistaPanel1.Size = New System.Drawing.Size(992, 48)
        Me.VistaPanel1.Style3D = False
        Me.VistaPanel1.StyleNo = False
        Me.VistaPanel1.StyleNoOutLine = False
        Me.VistaPanel1.StyleToolBar = True
        Me.VistaPanel1.TabIndex = 2
        '
        'btnRefresh
        '
        Me.btnRefresh.ButtonStyle = 1
        Me.btnRefresh.ButtonText = "새로고침"
        Me.btnRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(56, 32)
        Me.btnRefresh.TabIndex = 0
        '
        'btnExcel
        '
        Me.btnExcel.ButtonStyle = 4
        Me.btnExcel.ButtonText = "엑셀출력"
        Me.btnExcel.Location = New System.Drawing.Point(136, 8)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(56, 32)
        Me.btnExcel.TabIndex = 2
        '
        'btnPrint
        '
        Me.btnPrint.ButtonStyle = 4
        Me.btnPrint.ButtonText = "출력"
        Me.btnPrint.Location = New System.Drawing.Point(72, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(56, 32)
        Me.btnPrint.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.ButtonStyle = 4
        Me.btnClose.ButtonText = "창 닫기"
        Me.btnClose.Location = New System.Drawing.Point(200, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(56, 32)
        Me.btnClose.TabIndex = 3
        '
        'pnlContents
        '
        Me.pnlContents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContents.Controls.Add(Me.lvList)
        Me.pnlContents.Location = New System.Drawing.Point(8, 120)
        Me.pnlContents.Name = "pnlContents"
        Me.pnlContents.Size = New System.Drawing.Size(976, 416)
        Me.pnlContents.TabIndex = 4
        '
        'lvList
        '
        Me.lvList.AllowColumnReorder = True
        Me.lvList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvList.AutoSizeColumn = False
        Me.lvList.AutoSort = True
        Me.lvList.CheckBoxes = True
        Me.lvList.fnSetColumnSizeSaveTF = True
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(0, 0)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(976, 416)
        Me.lvList.TabIndex = 1
        Me.lvList.UseCompatibleStateImageBehavior = False
        Me.lvList.vcCurrentIndex = -1
        Me.lvList.vcCurrentListItemKey = ""
        Me.lvList.vcSelectedIndex = -1
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'frm1MdiChildeParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.VistaPanel1)
        Me.Controls.Add(Me.pnlContents)
        Me.MinimumSize = New System.Drawing.Size(798, 600)
        Me.Name = "frm1MdiChildeParent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm1MdiChildeParent"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.pnlContents.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents imgList As System.Windows.Forms.ImageList
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Protected pnlSearch As VistaControls.VistaPanel
    Public WithEvents btnSearch As ValreTra.NControlMiniButton
    Public WithEvents txtKeyword As VistaControls.VistaBox
    Protected VistaPanel1 As VistaControls.VistaPanel
    Public WithEvents btnRefresh As ValreTra.NControlButtons
    Public WithEvents btnExcel As ValreTra.NControlButtons
    Public WithEvents btnPrint As ValreTra.NControlButtons
    Public WithEvents btnClose As ValreTra.NControlButtons
    Public WithEvents pnlContents As System.Windows.Forms.Panel
    Public WithEvents lvList As VistaControls.VistaList
End Class
