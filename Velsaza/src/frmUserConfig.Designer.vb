<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserConfig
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
    Friend WithEvents chkEnd As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnGiveTake As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents lvList_col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col7 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.chkEnd = New System.Windows.Forms.CheckBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnModify = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnGiveTake = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lvList = New System.Windows.Forms.ListView
        Me.lvList_col0 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col1 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col2 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col3 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col4 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col5 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col6 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col7 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(700, 36)
        Me.pnlTop.TabIndex = 0
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        '
        'chkEnd
        '
        Me.chkEnd.Location = New System.Drawing.Point(8, 9)
        Me.chkEnd.Name = "chkEnd"
        Me.chkEnd.Size = New System.Drawing.Size(120, 20)
        Me.chkEnd.TabIndex = 1
        Me.chkEnd.Text = "퇴직자 포함"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(300, 6)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(60, 24)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "추가"
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(364, 6)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(60, 24)
        Me.btnModify.TabIndex = 3
        Me.btnModify.Text = "수정"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(428, 6)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(60, 24)
        Me.btnRemove.TabIndex = 4
        Me.btnRemove.Text = "퇴직"
        '
        'btnGiveTake
        '
        Me.btnGiveTake.Location = New System.Drawing.Point(492, 6)
        Me.btnGiveTake.Name = "btnGiveTake"
        Me.btnGiveTake.Size = New System.Drawing.Size(90, 24)
        Me.btnGiveTake.TabIndex = 5
        Me.btnGiveTake.Text = "인수인계"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(630, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "닫기"
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4, Me.lvList_col5, Me.lvList_col6, Me.lvList_col7})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(700, 384)
        Me.lvList.TabIndex = 7
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.MultiSelect = False
        Me.lvList_col0.Text = "아이디"
        Me.lvList_col0.Width = 90
        Me.lvList_col1.Text = "이름"
        Me.lvList_col1.Width = 90
        Me.lvList_col2.Text = "권한"
        Me.lvList_col2.Width = 80
        Me.lvList_col3.Text = "구분"
        Me.lvList_col3.Width = 80
        Me.lvList_col4.Text = "휴대폰"
        Me.lvList_col4.Width = 110
        Me.lvList_col5.Text = "상태"
        Me.lvList_col5.Width = 60
        Me.lvList_col6.Text = "출근 규정"
        Me.lvList_col6.Width = 70
        Me.lvList_col7.Text = "퇴근 규정"
        Me.lvList_col7.Width = 70
        '
        'frmUserConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(700, 420)
        Me.Controls.Add(Me.lvList)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnGiveTake)
        Me.pnlTop.Controls.Add(Me.btnRemove)
        Me.pnlTop.Controls.Add(Me.btnModify)
        Me.pnlTop.Controls.Add(Me.btnAdd)
        Me.pnlTop.Controls.Add(Me.chkEnd)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmUserConfig"
        Me.Text = "사용자 설정"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
