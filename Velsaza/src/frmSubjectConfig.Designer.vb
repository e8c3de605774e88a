<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubjectConfig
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
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnTimetable As System.Windows.Forms.Button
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
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnModify = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnTimetable = New System.Windows.Forms.Button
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
        Me.pnlTop.Size = New System.Drawing.Size(600, 36)
        Me.pnlTop.TabIndex = 0
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(240, 6)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(60, 24)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "추가"
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(304, 6)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(60, 24)
        Me.btnModify.TabIndex = 2
        Me.btnModify.Text = "수정"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(368, 6)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(60, 24)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "삭제"
        '
        'btnTimetable
        '
        Me.btnTimetable.Location = New System.Drawing.Point(432, 6)
        Me.btnTimetable.Name = "btnTimetable"
        Me.btnTimetable.Size = New System.Drawing.Size(90, 24)
        Me.btnTimetable.TabIndex = 4
        Me.btnTimetable.Text = "시간표"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(530, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "닫기"
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(600, 384)
        Me.lvList.TabIndex = 6
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.MultiSelect = False
        Me.lvList_col0.Text = "수업"
        Me.lvList_col0.Width = 160
        Me.lvList_col1.Text = "담당"
        Me.lvList_col1.Width = 100
        Me.lvList_col2.Text = "반"
        Me.lvList_col2.Width = 100
        Me.lvList_col3.Text = "교시 구분"
        Me.lvList_col3.Width = 90
        Me.lvList_col4.Text = "수강생"
        Me.lvList_col4.Width = 70
        '
        'frmSubjectConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(600, 420)
        Me.Controls.Add(Me.lvList)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnTimetable)
        Me.pnlTop.Controls.Add(Me.btnRemove)
        Me.pnlTop.Controls.Add(Me.btnModify)
        Me.pnlTop.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmSubjectConfig"
        Me.Text = "수업 설정"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
