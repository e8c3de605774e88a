<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaUncollect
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
    Friend WithEvents btnSms As System.Windows.Forms.Button
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents lvList_col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col6 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnSms = New System.Windows.Forms.Button
        Me.btnExcel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lvList = New System.Windows.Forms.ListView
        Me.lvList_col0 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col1 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col2 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col3 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col4 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col5 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col6 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(720, 36)
        Me.pnlTop.TabIndex = 0
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "이름"
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(50, 7)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(100, 21)
        Me.txtKeyword.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(156, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 24)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "조회"
        '
        'btnSms
        '
        Me.btnSms.Location = New System.Drawing.Point(440, 6)
        Me.btnSms.Name = "btnSms"
        Me.btnSms.Size = New System.Drawing.Size(90, 24)
        Me.btnSms.TabIndex = 4
        Me.btnSms.Text = "미납 안내 문자"
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(580, 6)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(60, 24)
        Me.btnExcel.TabIndex = 5
        Me.btnExcel.Text = "엑셀"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(650, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "닫기"
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(0, 438)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(720, 22)
        Me.lblTotal.TabIndex = 7
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4, Me.lvList_col5, Me.lvList_col6})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(720, 402)
        Me.lvList.TabIndex = 8
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.CheckBoxes = True
        Me.lvList_col0.Text = "학생번호"
        Me.lvList_col0.Width = 70
        Me.lvList_col1.Text = "이름"
        Me.lvList_col1.Width = 90
        Me.lvList_col2.Text = "상태"
        Me.lvList_col2.Width = 60
        Me.lvList_col3.Text = "미납 과목"
        Me.lvList_col3.Width = 200
        Me.lvList_col4.Text = "미납액"
        Me.lvList_col4.Width = 90
        Me.lvList_col5.Text = "학생폰"
        Me.lvList_col5.Width = 110
        Me.lvList_col6.Text = "학부모폰"
        Me.lvList_col6.Width = 110
        '
        'frmStaUncollect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(720, 460)
        Me.Controls.Add(Me.lvList)
        Me.Controls.Add(Me.lblTotal)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnExcel)
        Me.pnlTop.Controls.Add(Me.btnSms)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.txtKeyword)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmStaUncollect"
        Me.Text = "미납 현황"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
