<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcademyBoardFileList
    Inherits frmAnParentShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblUseGraph As System.Windows.Forms.Label
    Friend WithEvents lblUseFileSize As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRemaindFileSize As System.Windows.Forms.Label
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmUnselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmInvertAll As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents dtpSDate As System.Windows.Forms.DateTimePicker

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcademyBoardFileList))
        Me.lvList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.MyContextMenu = New System.Windows.Forms.ContextMenu
        Me.cmSelectAll = New System.Windows.Forms.MenuItem
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem
        Me.cmInvertAll = New System.Windows.Forms.MenuItem
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.dtpSDate = New System.Windows.Forms.DateTimePicker
        Me.lblUseGraph = New System.Windows.Forms.Label
        Me.lblUseFileSize = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblRemaindFileSize = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(720, 536)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "파일 삭제"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(816, 536)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "닫기"
        '
        'lvList
        '
        Me.lvList.AllowColumnReorder = True
        Me.lvList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvList.CheckBoxes = True
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvList.ContextMenu = Me.MyContextMenu
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(8, 80)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(896, 448)
        Me.lvList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvList.TabIndex = 9
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "말머리"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "제목"
        Me.ColumnHeader2.Width = 250
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "작성자"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "작성일"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "파일명"
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "용량"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "덧글"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 70
        '
        'MyContextMenu
        '
        Me.MyContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll})
        '
        'cmSelectAll
        '
        Me.cmSelectAll.Index = 0
        Me.cmSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.cmSelectAll.Text = "전체 선택(&A)"
        '
        'cmUnselectAll
        '
        Me.cmUnselectAll.Index = 1
        Me.cmUnselectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        Me.cmUnselectAll.Text = "전체 해제(&U)"
        '
        'cmInvertAll
        '
        Me.cmInvertAll.Index = 2
        Me.cmInvertAll.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.cmInvertAll.Text = "선택 반전(&I)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrev)
        Me.GroupBox2.Controls.Add(Me.dtpSDate)
        Me.GroupBox2.Controls.Add(Me.lblUseGraph)
        Me.GroupBox2.Controls.Add(Me.lblUseFileSize)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblRemaindFileSize)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(896, 64)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "첨부파일"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Location = New System.Drawing.Point(168, 24)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 9
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrev.Location = New System.Drawing.Point(120, 24)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnPrev.TabIndex = 8
        '
        'dtpSDate
        '
        Me.dtpSDate.CustomFormat = "yyyy년"
        Me.dtpSDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpSDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSDate.Location = New System.Drawing.Point(16, 26)
        Me.dtpSDate.Name = "dtpSDate"
        Me.dtpSDate.ShowUpDown = True
        Me.dtpSDate.Size = New System.Drawing.Size(96, 21)
        Me.dtpSDate.TabIndex = 7
        '
        'lblUseGraph
        '
        Me.lblUseGraph.Image = CType(resources.GetObject("lblUseGraph.Image"), System.Drawing.Image)
        Me.lblUseGraph.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUseGraph.Location = New System.Drawing.Point(392, 26)
        Me.lblUseGraph.Name = "lblUseGraph"
        Me.lblUseGraph.Size = New System.Drawing.Size(224, 20)
        Me.lblUseGraph.TabIndex = 6
        Me.lblUseGraph.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUseFileSize
        '
        Me.lblUseFileSize.BackColor = System.Drawing.Color.Transparent
        Me.lblUseFileSize.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUseFileSize.ForeColor = System.Drawing.Color.Green
        Me.lblUseFileSize.Location = New System.Drawing.Point(312, 25)
        Me.lblUseFileSize.Name = "lblUseFileSize"
        Me.lblUseFileSize.Size = New System.Drawing.Size(72, 23)
        Me.lblUseFileSize.TabIndex = 5
        Me.lblUseFileSize.Text = "10,123"
        Me.lblUseFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.Location = New System.Drawing.Point(392, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(400, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(216, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "남은 용량:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRemaindFileSize
        '
        Me.lblRemaindFileSize.BackColor = System.Drawing.Color.Transparent
        Me.lblRemaindFileSize.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRemaindFileSize.Location = New System.Drawing.Point(800, 25)
        Me.lblRemaindFileSize.Name = "lblRemaindFileSize"
        Me.lblRemaindFileSize.Size = New System.Drawing.Size(80, 23)
        Me.lblRemaindFileSize.TabIndex = 3
        Me.lblRemaindFileSize.Text = "10,123"
        Me.lblRemaindFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAcademyBoardFileList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(914, 568)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lvList)
        Me.Name = "frmAcademyBoardFileList"
        Me.Text = "용량관리"
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.lvList, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
