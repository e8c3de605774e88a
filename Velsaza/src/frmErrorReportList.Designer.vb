<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErrorReportList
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
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtTrace As System.Windows.Forms.TextBox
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
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtTrace = New System.Windows.Forms.TextBox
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
        Me.pnlTop.Size = New System.Drawing.Size(700, 36)
        Me.pnlTop.TabIndex = 0
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "기간"
        '
        'dtpStart
        '
        Me.dtpStart.Location = New System.Drawing.Point(50, 7)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(110, 21)
        Me.dtpStart.TabIndex = 2
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'dtpEnd
        '
        Me.dtpEnd.Location = New System.Drawing.Point(170, 7)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(110, 21)
        Me.dtpEnd.TabIndex = 3
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(290, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 24)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "조회"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(630, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "닫기"
        '
        'txtTrace
        '
        Me.txtTrace.Location = New System.Drawing.Point(0, 330)
        Me.txtTrace.Name = "txtTrace"
        Me.txtTrace.Size = New System.Drawing.Size(700, 110)
        Me.txtTrace.TabIndex = 6
        Me.txtTrace.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtTrace.Multiline = True
        Me.txtTrace.ReadOnly = True
        Me.txtTrace.ScrollBars = System.Windows.Forms.ScrollBars.Both
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(700, 294)
        Me.lvList.TabIndex = 7
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.MultiSelect = False
        Me.lvList_col0.Text = "일시"
        Me.lvList_col0.Width = 130
        Me.lvList_col1.Text = "보고자"
        Me.lvList_col1.Width = 80
        Me.lvList_col2.Text = "화면"
        Me.lvList_col2.Width = 150
        Me.lvList_col3.Text = "내용"
        Me.lvList_col3.Width = 300
        Me.lvList_col4.Text = "버전"
        Me.lvList_col4.Width = 120
        '
        'frmErrorReportList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(700, 440)
        Me.Controls.Add(Me.lvList)
        Me.Controls.Add(Me.txtTrace)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.dtpEnd)
        Me.pnlTop.Controls.Add(Me.dtpStart)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmErrorReportList"
        Me.Text = "오류 보고 내역"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
