<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcademyBoardArticleDiv
    Inherits Velsaza.frmAnParentShowDialog

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents imgSubjectIcon As System.Windows.Forms.ImageList

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer
    'Windows Form 디자이너를 사용하려면 Windows Form 형식을 사용하여 수정합니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcademyBoardArticleDiv))
        Me.lvList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.imgSubjectIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnModify = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(448, 344)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "닫기"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(8, 344)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Visible = False
        '
        'lvList
        '
        Me.lvList.AllowColumnReorder = True
        Me.lvList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(8, 8)
        Me.lvList.MultiSelect = False
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(528, 328)
        Me.lvList.SmallImageList = Me.imgSubjectIcon
        Me.lvList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvList.TabIndex = 9
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "말머리"
        Me.ColumnHeader1.Width = 450
        '
        'imgSubjectIcon
        '
        Me.imgSubjectIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgSubjectIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgSubjectIcon.ImageStream = CType(resources.GetObject("imgSubjectIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgSubjectIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnDelete
        '
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDelete.Location = New System.Drawing.Point(352, 344)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(88, 24)
        Me.btnDelete.TabIndex = 92
        Me.btnDelete.Text = "삭제"
        '
        'btnModify
        '
        Me.btnModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnModify.Location = New System.Drawing.Point(256, 344)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(88, 24)
        Me.btnModify.TabIndex = 92
        Me.btnModify.Text = "수정"
        '
        'btnAdd
        '
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAdd.Location = New System.Drawing.Point(160, 344)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnAdd.TabIndex = 92
        Me.btnAdd.Text = "추가"
        '
        'frmAcademyBoardArticleDiv
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(546, 376)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lvList)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.btnAdd)
        Me.Name = "frmAcademyBoardArticleDiv"
        Me.Text = "게시판 말머리 설정"
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.btnModify, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.lvList, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
