Partial Class frmAcademyBoard
    Inherits frmAnParentMdiChilde

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnWrite As ValreTra.NControlButtons
    Friend WithEvents btnDelete As ValreTra.NControlButtons
    Friend WithEvents btnModify As ValreTra.NControlButtons
    Friend WithEvents cboBoardHeader As System.Windows.Forms.ComboBox
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents btnView As ValreTra.NControlButtons
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnSearch1 As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents dtpSDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblStatus1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblStatus4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnToday As System.Windows.Forms.Button
    Friend WithEvents imgBoardIcon As System.Windows.Forms.ImageList
    Friend WithEvents ucBoardArticleDiv As ValreTra.NControlButtons
    Friend WithEvents btnFileControl As ValreTra.NControlButtons

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcademyBoard))
        Me.btnWrite = New ValreTra.NControlButtons
        Me.btnDelete = New ValreTra.NControlButtons
        Me.btnModify = New ValreTra.NControlButtons
        Me.cboTeacher = New System.Windows.Forms.ComboBox
        Me.cboBoardHeader = New System.Windows.Forms.ComboBox
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.btnView = New ValreTra.NControlButtons
        Me.StatusBar = New System.Windows.Forms.StatusBar
        Me.lblStatus1 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus2 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus3 = New System.Windows.Forms.StatusBarPanel
        Me.lblStatus4 = New System.Windows.Forms.StatusBarPanel
        Me.imgBoardIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnSearch1 = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.dtpSDate = New System.Windows.Forms.DateTimePicker
        Me.btnToday = New System.Windows.Forms.Button
        Me.ucBoardArticleDiv = New ValreTra.NControlButtons
        Me.btnFileControl = New ValreTra.NControlButtons
        Me.pnlToolbar.SuspendLayout()
        Me.grpOption.SuspendLayout()
        CType(Me.lblStatus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.CheckBoxes = False
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader7, Me.ColumnHeader5})
        Me.lvList.Name = "lvList"
        Me.lvList.SmallImageList = Me.imgBoardIcon
        Me.lvList.TabIndex = 0
        '
        'Line
        '
        Me.Line.Name = "Line"
        '
        'pnlToolbar
        '
        Me.pnlToolbar.Controls.Add(Me.btnFileControl)
        Me.pnlToolbar.Controls.Add(Me.ucBoardArticleDiv)
        Me.pnlToolbar.Controls.Add(Me.btnWrite)
        Me.pnlToolbar.Controls.Add(Me.btnDelete)
        Me.pnlToolbar.Controls.Add(Me.btnModify)
        Me.pnlToolbar.Controls.Add(Me.btnView)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.TabIndex = 0
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnView, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnClose, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnExcelOutput, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnModify, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnWrite, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.ucBoardArticleDiv, 0)
        Me.pnlToolbar.Controls.SetChildIndex(Me.btnFileControl, 0)
        '
        'btnRefresh
        '
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.TabIndex = 0
        '
        'btnExcelOutput
        '
        Me.btnExcelOutput.Location = New System.Drawing.Point(456, 8)
        Me.btnExcelOutput.Name = "btnExcelOutput"
        Me.btnExcelOutput.TabIndex = 5
        '
        'grpOption
        '
        Me.grpOption.Controls.Add(Me.btnToday)
        Me.grpOption.Controls.Add(Me.btnSearch1)
        Me.grpOption.Controls.Add(Me.txtKeyword)
        Me.grpOption.Controls.Add(Me.btnNext)
        Me.grpOption.Controls.Add(Me.btnPrev)
        Me.grpOption.Controls.Add(Me.cboTeacher)
        Me.grpOption.Controls.Add(Me.cboBoardHeader)
        Me.grpOption.Controls.Add(Me.dtpSDate)
        Me.grpOption.Name = "grpOption"
        Me.grpOption.TabIndex = 4
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(584, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 7
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(520, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 6
        '
        'btnWrite
        '
        Me.btnWrite.ButtonStyle = 2
        Me.btnWrite.ButtonText = "글쓰기"
        Me.btnWrite.Location = New System.Drawing.Point(136, 8)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(56, 44)
        Me.btnWrite.TabIndex = 2
        '
        'btnDelete
        '
        Me.btnDelete.ButtonStyle = 2
        Me.btnDelete.ButtonText = "삭제"
        Me.btnDelete.Location = New System.Drawing.Point(264, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(56, 44)
        Me.btnDelete.TabIndex = 4
        '
        'btnModify
        '
        Me.btnModify.ButtonStyle = 2
        Me.btnModify.ButtonText = "수정"
        Me.btnModify.Location = New System.Drawing.Point(200, 8)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(56, 44)
        Me.btnModify.TabIndex = 3
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboTeacher.Location = New System.Drawing.Point(392, 27)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(120, 20)
        Me.cboTeacher.TabIndex = 5
        '
        'cboBoardHeader
        '
        Me.cboBoardHeader.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBoardHeader.Items.AddRange(New Object() {"선생님 선택"})
        Me.cboBoardHeader.Location = New System.Drawing.Point(264, 27)
        Me.cboBoardHeader.Name = "cboBoardHeader"
        Me.cboBoardHeader.Size = New System.Drawing.Size(120, 20)
        Me.cboBoardHeader.TabIndex = 4
        '
        'txtKeyword
        '
        Me.txtKeyword.BackColor = System.Drawing.SystemColors.Window
        Me.txtKeyword.Location = New System.Drawing.Point(520, 27)
        Me.txtKeyword.MaxLength = 10
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(136, 21)
        Me.txtKeyword.TabIndex = 6
        Me.txtKeyword.Text = ""
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "제목"
        Me.ColumnHeader1.Width = 400
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "작성자"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "작성일자"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 140
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "첨부"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "조회"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "말머리"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "덧글"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnView
        '
        Me.btnView.ButtonStyle = 1
        Me.btnView.ButtonText = "글보기"
        Me.btnView.Location = New System.Drawing.Point(72, 8)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(56, 44)
        Me.btnView.TabIndex = 1
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 544)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.lblStatus1, Me.lblStatus2, Me.lblStatus3, Me.lblStatus4})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(992, 22)
        Me.StatusBar.TabIndex = 1
        '
        'lblStatus1
        '
        Me.lblStatus1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.lblStatus1.Width = 426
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
        'imgBoardIcon
        '
        Me.imgBoardIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBoardIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgBoardIcon.ImageStream = CType(resources.GetObject("imgBoardIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBoardIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrev.Location = New System.Drawing.Point(120, 25)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnPrev.TabIndex = 1
        '
        'btnSearch1
        '
        Me.btnSearch1.BackColor = System.Drawing.SystemColors.Control
        Me.btnSearch1.BackgroundImage = CType(resources.GetObject("btnSearch1.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSearch1.Location = New System.Drawing.Point(664, 25)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Size = New System.Drawing.Size(40, 24)
        Me.btnSearch1.TabIndex = 7
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Location = New System.Drawing.Point(168, 25)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 2
        '
        'dtpSDate
        '
        Me.dtpSDate.CustomFormat = "yyyy년 MM월"
        Me.dtpSDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSDate.Location = New System.Drawing.Point(16, 27)
        Me.dtpSDate.Name = "dtpSDate"
        Me.dtpSDate.Size = New System.Drawing.Size(96, 21)
        Me.dtpSDate.TabIndex = 0
        '
        'btnToday
        '
        Me.btnToday.BackColor = System.Drawing.SystemColors.Control
        Me.btnToday.BackgroundImage = CType(resources.GetObject("btnToday.BackgroundImage"), System.Drawing.Image)
        Me.btnToday.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToday.Location = New System.Drawing.Point(216, 25)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(40, 24)
        Me.btnToday.TabIndex = 3
        '
        'ucBoardArticleDiv
        '
        Me.ucBoardArticleDiv.ButtonStyle = 3
        Me.ucBoardArticleDiv.ButtonText = "말머리"
        Me.ucBoardArticleDiv.Location = New System.Drawing.Point(392, 8)
        Me.ucBoardArticleDiv.Name = "ucBoardArticleDiv"
        Me.ucBoardArticleDiv.Size = New System.Drawing.Size(56, 44)
        Me.ucBoardArticleDiv.TabIndex = 8
        '
        'btnFileControl
        '
        Me.btnFileControl.ButtonStyle = 3
        Me.btnFileControl.ButtonText = "용량관리"
        Me.btnFileControl.Location = New System.Drawing.Point(328, 8)
        Me.btnFileControl.Name = "btnFileControl"
        Me.btnFileControl.Size = New System.Drawing.Size(56, 44)
        Me.btnFileControl.TabIndex = 9
        '
        'frmAcademyBoard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.StatusBar)
        Me.Name = "frmAcademyBoard"
        Me.Text = "학원 게시판"
        Me.Controls.SetChildIndex(Me.pnlToolbar, 0)
        Me.Controls.SetChildIndex(Me.Line, 0)
        Me.Controls.SetChildIndex(Me.lvList, 0)
        Me.Controls.SetChildIndex(Me.grpOption, 0)
        Me.Controls.SetChildIndex(Me.StatusBar, 0)
        Me.pnlToolbar.ResumeLayout(False)
        Me.grpOption.ResumeLayout(False)
        CType(Me.lblStatus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
