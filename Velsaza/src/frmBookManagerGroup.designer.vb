<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookManagerGroup
    Inherits Velsaza.frmAnParentMdiChilde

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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBookManagerGroup))
        Me.btnModify = New ValreTra.NControlButtons
        Me.btnDel = New ValreTra.NControlButtons
        Me.btnAdd = New ValreTra.NControlButtons
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.lblStatus1 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus2 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus3 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus4 = New System.Windows.Forms.StatusBarPanel
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.imgBookIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlToolbar.SuspendLayout()
        CType(Me.lblStatus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.CheckBoxes = False
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvList.Location = New System.Drawing.Point(8, 64)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(368, 376)
        Me.lvList.SmallImageList = Me.imgBookIcon
        '
        'grpOption
        '
        Me.grpOption.Location = New System.Drawing.Point(32, 64)
        Me.grpOption.Name = "grpOption"
        Me.grpOption.Size = New System.Drawing.Size(0, 48)
        Me.grpOption.Visible = False
        '
        'pnlToolbar
        '
        Me.pnlToolbar.Controls.Add(Me.btnModify)
        Me.pnlToolbar.Controls.Add(Me.btnDel)
        Me.pnlToolbar.Controls.Add(Me.btnAdd)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(384, 56)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnClose, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnExcelOutput, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnDel, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnModify, 0)
        '
        'btnRefresh
        '
        Me.btnRefresh.Name = "btnRefresh"
        '
        'Line
        '
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(384, 2)
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(512, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Visible = False
        '
        'btnExcelOutput
        '
        Me.btnExcelOutput.Location = New System.Drawing.Point(448, 8)
        Me.btnExcelOutput.Name = "btnExcelOutput"
        Me.btnExcelOutput.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(264, 8)
        Me.btnClose.Name = "btnClose"
        '
        'btnModify
        '
        Me.btnModify.ButtonStyle = CType(1, Short)
        Me.btnModify.ButtonText = "수정"
        Me.btnModify.Location = New System.Drawing.Point(136, 8)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(56, 44)
        Me.btnModify.TabIndex = 32
        '
        'btnDel
        '
        Me.btnDel.ButtonStyle = CType(1, Short)
        Me.btnDel.ButtonText = "삭제"
        Me.btnDel.Location = New System.Drawing.Point(200, 8)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(56, 44)
        Me.btnDel.TabIndex = 34
        '
        'btnAdd
        '
        Me.btnAdd.ButtonStyle = CType(1, Short)
        Me.btnAdd.ButtonText = "입력"
        Me.btnAdd.Location = New System.Drawing.Point(72, 8)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(56, 44)
        Me.btnAdd.TabIndex = 33
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 448)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.lblStatus1, Me.lblStatus2, Me.lblStatus3, Me.lblStatus4})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(384, 22)
        Me.StatusBar.TabIndex = 81
        '
        'lblStatus1
        '
        Me.lblStatus1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.lblStatus1.Width = 10
        '
        'lblStatus2
        '
        Me.lblStatus2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblStatus2.Width = 150
        '
        'lblStatus3
        '
        Me.lblStatus3.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblStatus3.Width = 150
        '
        'lblStatus4
        '
        Me.lblStatus4.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.lblStatus4.Width = 250
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "그룹명"
        Me.ColumnHeader1.Width = 300
        '
        'imgBookIcon
        '
        Me.imgBookIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBookIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgBookIcon.ImageStream = CType(resources.GetObject("imgBookIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBookIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmBookManagerGroup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(384, 470)
        Me.Controls.Add(Me.StatusBar)
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "frmBookManagerGroup"
        Me.Text = "교재그룹"
        Me.Controls.SetChildIndex(Me.grpOption, 0)
        Me.Controls.SetChildIndex(Me.pnlToolbar, 0)
        Me.Controls.SetChildIndex(Me.lvList, 0)
        Me.Controls.SetChildIndex(Me.Line, 0)
        Me.Controls.SetChildIndex(Me.StatusBar, 0)
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.lblStatus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnModify As ValreTra.NControlButtons
    Friend WithEvents btnDel As ValreTra.NControlButtons
    Friend WithEvents btnAdd As ValreTra.NControlButtons
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents lblStatus1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgBookIcon As System.Windows.Forms.ImageList
End Class
