<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCalendarMiniCell
    Inherits System.Windows.Forms.UserControl

    'UserControl은(는) Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlItems = New System.Windows.Forms.Panel
        Me.lblDays = New System.Windows.Forms.Label
        Me.pnlCurrItem = New System.Windows.Forms.Panel
        Me.lblCurrItemName = New System.Windows.Forms.Label
        Me.lblCurrItemImage = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlItems.SuspendLayout()
        Me.pnlCurrItem.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlItems
        '
        Me.pnlItems.BackColor = System.Drawing.Color.Transparent
        Me.pnlItems.Controls.Add(Me.lblDays)
        Me.pnlItems.Controls.Add(Me.pnlCurrItem)
        Me.pnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlItems.ForeColor = System.Drawing.Color.Black
        Me.pnlItems.Location = New System.Drawing.Point(0, 0)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(120, 120)
        Me.pnlItems.TabIndex = 4
        '
        'lblDays
        '
        Me.lblDays.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDays.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDays.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDays.ForeColor = System.Drawing.Color.Black
        Me.lblDays.Location = New System.Drawing.Point(0, 0)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(20, 14)
        Me.lblDays.TabIndex = 1
        Me.lblDays.Text = "15"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlCurrItem
        '
        Me.pnlCurrItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlCurrItem.BackColor = System.Drawing.Color.Transparent
        Me.pnlCurrItem.Controls.Add(Me.lblCurrItemName)
        Me.pnlCurrItem.Controls.Add(Me.lblCurrItemImage)
        Me.pnlCurrItem.Location = New System.Drawing.Point(16, 50)
        Me.pnlCurrItem.Name = "pnlCurrItem"
        Me.pnlCurrItem.Size = New System.Drawing.Size(88, 20)
        Me.pnlCurrItem.TabIndex = 4
        '
        'lblCurrItemName
        '
        Me.lblCurrItemName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrItemName.Location = New System.Drawing.Point(18, 2)
        Me.lblCurrItemName.Name = "lblCurrItemName"
        Me.lblCurrItemName.Size = New System.Drawing.Size(126, 20)
        Me.lblCurrItemName.TabIndex = 2
        Me.lblCurrItemName.Text = "등원"
        Me.lblCurrItemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrItemImage
        '
        Me.lblCurrItemImage.Location = New System.Drawing.Point(0, 2)
        Me.lblCurrItemImage.Name = "lblCurrItemImage"
        Me.lblCurrItemImage.Size = New System.Drawing.Size(16, 16)
        Me.lblCurrItemImage.TabIndex = 3
        '
        'ucCalendarMiniCell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlItems)
        Me.Name = "ucCalendarMiniCell"
        Me.Size = New System.Drawing.Size(120, 120)
        Me.pnlItems.ResumeLayout(False)
        Me.pnlCurrItem.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents lblCurrItemName As System.Windows.Forms.Label
    Friend WithEvents lblCurrItemImage As System.Windows.Forms.Label
    Friend WithEvents pnlCurrItem As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
