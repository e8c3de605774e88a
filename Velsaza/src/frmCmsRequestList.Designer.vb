<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCmsRequestList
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
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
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
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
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
        Me.Label1.Size = New System.Drawing.Size(50, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "출금일"
        '
        'dtpStart
        '
        Me.dtpStart.Location = New System.Drawing.Point(60, 7)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(110, 21)
        Me.dtpStart.TabIndex = 2
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'dtpEnd
        '
        Me.dtpEnd.Location = New System.Drawing.Point(176, 7)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(110, 21)
        Me.dtpEnd.TabIndex = 3
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'cboStatus
        '
        Me.cboStatus.Location = New System.Drawing.Point(294, 7)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(110, 20)
        Me.cboStatus.TabIndex = 4
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(410, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 24)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "조회"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(476, 6)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(80, 24)
        Me.btnRemove.TabIndex = 6
        Me.btnRemove.Text = "신청 취소"
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(580, 6)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(60, 24)
        Me.btnExcel.TabIndex = 7
        Me.btnExcel.Text = "엑셀"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(650, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "닫기"
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(0, 438)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(720, 22)
        Me.lblTotal.TabIndex = 9
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4, Me.lvList_col5, Me.lvList_col6})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(720, 402)
        Me.lvList.TabIndex = 10
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.MultiSelect = False
        Me.lvList_col0.Text = "출금일"
        Me.lvList_col0.Width = 90
        Me.lvList_col1.Text = "학생번호"
        Me.lvList_col1.Width = 70
        Me.lvList_col2.Text = "이름"
        Me.lvList_col2.Width = 80
        Me.lvList_col3.Text = "요청액"
        Me.lvList_col3.Width = 80
        Me.lvList_col4.Text = "출금액"
        Me.lvList_col4.Width = 80
        Me.lvList_col5.Text = "상태"
        Me.lvList_col5.Width = 70
        Me.lvList_col6.Text = "일련번호"
        Me.lvList_col6.Width = 70
        '
        'frmCmsRequestList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(720, 460)
        Me.Controls.Add(Me.lvList)
        Me.Controls.Add(Me.lblTotal)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnExcel)
        Me.pnlTop.Controls.Add(Me.btnRemove)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.cboStatus)
        Me.pnlTop.Controls.Add(Me.dtpEnd)
        Me.pnlTop.Controls.Add(Me.dtpStart)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmCmsRequestList"
        Me.Text = "CMS 출금 현황"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
