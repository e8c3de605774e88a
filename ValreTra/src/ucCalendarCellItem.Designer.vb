<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCalendarCellItem
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 데 사용되는 Dispose를 재정의합니다.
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

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblItemImage = New System.Windows.Forms.Label
        Me.lblItemName = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblItemImage
        '
        Me.lblItemImage.BackColor = System.Drawing.Color.White
        Me.lblItemImage.Location = New System.Drawing.Point(2, 2)
        Me.lblItemImage.Name = "lblItemImage"
        Me.lblItemImage.Size = New System.Drawing.Size(16, 16)
        Me.lblItemImage.TabIndex = 0
        '
        'lblItemName
        '
        Me.lblItemName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblItemName.Location = New System.Drawing.Point(0, 0)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(150, 22)
        Me.lblItemName.TabIndex = 1
        Me.lblItemName.Text = "     "
        Me.lblItemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucCalendarCellItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblItemImage)
        Me.Controls.Add(Me.lblItemName)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "ucCalendarCellItem"
        Me.Size = New System.Drawing.Size(150, 20)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblItemImage As System.Windows.Forms.Label
    Friend WithEvents lblItemName As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
