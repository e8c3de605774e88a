<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttendCheckMini
    Inherits frmAttendCheck2

    Friend WithEvents lvAttend As System.Windows.Forms.ListView
    Friend WithEvents colTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents trkOpacity As System.Windows.Forms.TrackBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvAttend = New System.Windows.Forms.ListView()
        Me.colTime = New System.Windows.Forms.ColumnHeader()
        Me.colName = New System.Windows.Forms.ColumnHeader()
        Me.colResult = New System.Windows.Forms.ColumnHeader()
        Me.trkOpacity = New System.Windows.Forms.TrackBar()
        CType(Me.trkOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvAttend
        '
        Me.lvAttend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTime, Me.colName, Me.colResult})
        Me.lvAttend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAttend.FullRowSelect = True
        Me.lvAttend.GridLines = True
        Me.lvAttend.Name = "lvAttend"
        Me.lvAttend.TabIndex = 4
        Me.lvAttend.TabStop = False
        Me.lvAttend.View = System.Windows.Forms.View.Details
        '
        'colTime
        '
        Me.colTime.Text = "시각"
        Me.colTime.Width = 80
        '
        'colName
        '
        Me.colName.Text = "이름"
        Me.colName.Width = 160
        '
        'colResult
        '
        Me.colResult.Text = "구분"
        Me.colResult.Width = 100
        '
        'trkOpacity
        '
        Me.trkOpacity.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.trkOpacity.Maximum = 100
        Me.trkOpacity.Minimum = 30
        Me.trkOpacity.Name = "trkOpacity"
        Me.trkOpacity.TabIndex = 5
        Me.trkOpacity.TabStop = False
        Me.trkOpacity.TickFrequency = 10
        Me.trkOpacity.Value = 100
        '
        'frmAttendCheckMini
        '
        Me.ClientSize = New System.Drawing.Size(420, 480)
        Me.Controls.Add(Me.trkOpacity)
        Me.Controls.Add(Me.lvAttend)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "frmAttendCheckMini"
        Me.Text = "출입 매니져 (미니)"
        CType(Me.trkOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
