<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateInfo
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
    Friend WithEvents ucDetail As ValreTra.ucUpdateInfoDetail
    Friend WithEvents ucList As ValreTra.ucUpdateList

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.ucDetail = New ValreTra.ucUpdateInfoDetail
        Me.ucList = New ValreTra.ucUpdateList
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(760, 36)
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
        Me.btnClose.Location = New System.Drawing.Point(690, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "닫기"
        '
        'ucDetail
        '
        Me.ucDetail.Location = New System.Drawing.Point(0, 300)
        Me.ucDetail.Name = "ucDetail"
        Me.ucDetail.Size = New System.Drawing.Size(760, 180)
        Me.ucDetail.TabIndex = 6
        Me.ucDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'ucList
        '
        Me.ucList.Location = New System.Drawing.Point(0, 36)
        Me.ucList.Name = "ucList"
        Me.ucList.Size = New System.Drawing.Size(760, 264)
        Me.ucList.TabIndex = 7
        Me.ucList.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'frmUpdateInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.ucList)
        Me.Controls.Add(Me.ucDetail)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.dtpEnd)
        Me.pnlTop.Controls.Add(Me.dtpStart)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmUpdateInfo"
        Me.Text = "업데이트 정보"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
