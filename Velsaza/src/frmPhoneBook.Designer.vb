<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneBook
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents lvList_col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col4 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnModify = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lvList = New System.Windows.Forms.ListView
        Me.lvList_col0 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col1 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col2 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col3 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col4 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(640, 36)
        Me.pnlTop.TabIndex = 0
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "검색"
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(60, 7)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(160, 21)
        Me.txtKeyword.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(226, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 24)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "검색"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(380, 6)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(60, 24)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "추가"
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(444, 6)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(60, 24)
        Me.btnModify.TabIndex = 5
        Me.btnModify.Text = "수정"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(508, 6)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(60, 24)
        Me.btnRemove.TabIndex = 6
        Me.btnRemove.Text = "삭제"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(572, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "닫기"
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(640, 384)
        Me.lvList.TabIndex = 8
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.MultiSelect = False
        Me.lvList_col0.Text = "번호"
        Me.lvList_col0.Width = 50
        Me.lvList_col1.Text = "이름(업체)"
        Me.lvList_col1.Width = 180
        Me.lvList_col2.Text = "휴대폰"
        Me.lvList_col2.Width = 120
        Me.lvList_col3.Text = "전화"
        Me.lvList_col3.Width = 120
        Me.lvList_col4.Text = "팩스"
        Me.lvList_col4.Width = 120
        '
        'frmPhoneBook
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.lvList)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnRemove)
        Me.pnlTop.Controls.Add(Me.btnModify)
        Me.pnlTop.Controls.Add(Me.btnAdd)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.txtKeyword)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmPhoneBook"
        Me.Text = "전화번호부"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
