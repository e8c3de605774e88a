<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberTable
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
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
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
        Me.pnlTop.Size = New System.Drawing.Size(560, 36)
        Me.pnlTop.TabIndex = 0
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "과목"
        '
        'cboSubject
        '
        Me.cboSubject.Location = New System.Drawing.Point(50, 7)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(160, 20)
        Me.cboSubject.TabIndex = 2
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btnTimetable
        '
        Me.btnTimetable.Location = New System.Drawing.Point(220, 6)
        Me.btnTimetable.Name = "btnTimetable"
        Me.btnTimetable.Size = New System.Drawing.Size(80, 24)
        Me.btnTimetable.TabIndex = 3
        Me.btnTimetable.Text = "시간표"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(490, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "닫기"
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(560, 384)
        Me.lvList.TabIndex = 5
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList_col0.Text = "학생번호"
        Me.lvList_col0.Width = 80
        Me.lvList_col1.Text = "이름"
        Me.lvList_col1.Width = 100
        Me.lvList_col2.Text = "상태"
        Me.lvList_col2.Width = 60
        Me.lvList_col3.Text = "담당"
        Me.lvList_col3.Width = 100
        Me.lvList_col4.Text = "반"
        Me.lvList_col4.Width = 100
        '
        'frmMemberTable
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(560, 420)
        Me.Controls.Add(Me.lvList)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnTimetable)
        Me.pnlTop.Controls.Add(Me.cboSubject)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmMemberTable"
        Me.Text = "학생 시간표"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
