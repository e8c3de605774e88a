<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCalendarCell
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents lblHoliday As System.Windows.Forms.Label
    Friend WithEvents lvScheduleList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하면 안됩니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucCalendarCell))
        Me.lblDays = New System.Windows.Forms.Label
        Me.lblHoliday = New System.Windows.Forms.Label
        Me.lvScheduleList = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'lblDays
        '
        Me.lblDays.BackColor = System.Drawing.Color.Transparent
        Me.lblDays.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDays.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDays.Location = New System.Drawing.Point(0, 0)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(24, 16)
        Me.lblDays.TabIndex = 0
        Me.lblDays.Text = "33"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblHoliday
        '
        Me.lblHoliday.BackColor = System.Drawing.Color.Transparent
        Me.lblHoliday.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHoliday.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHoliday.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblHoliday.ForeColor = System.Drawing.Color.Red
        Me.lblHoliday.Location = New System.Drawing.Point(0, 0)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(96, 16)
        Me.lblHoliday.TabIndex = 1
        Me.lblHoliday.Text = "빨간날"
        Me.lblHoliday.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lvScheduleList
        '
        Me.lvScheduleList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvScheduleList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvScheduleList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvScheduleList.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lvScheduleList.FullRowSelect = True
        Me.lvScheduleList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvScheduleList.Location = New System.Drawing.Point(0, 16)
        Me.lvScheduleList.MultiSelect = False
        Me.lvScheduleList.Name = "lvScheduleList"
        Me.lvScheduleList.Scrollable = False
        Me.lvScheduleList.Size = New System.Drawing.Size(96, 72)
        Me.lvScheduleList.SmallImageList = Me.imgIcon
        Me.lvScheduleList.TabIndex = 2
        Me.lvScheduleList.TabStop = False
        Me.lvScheduleList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "스케줄"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "idx"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 0
        '
        'imgIcon
        '
        Me.imgIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'ucCalendarCell
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.lvScheduleList)
        Me.Controls.Add(Me.lblDays)
        Me.Controls.Add(Me.lblHoliday)
        Me.Name = "ucCalendarCell"
        Me.Size = New System.Drawing.Size(96, 88)
        Me.ResumeLayout(False)

    End Sub

End Class
