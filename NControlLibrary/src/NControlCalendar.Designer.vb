Partial Class NControlCalendar
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlContent As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlRealContent As System.Windows.Forms.Panel

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오. 
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlContent = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlRealContent = New System.Windows.Forms.Panel
        Me.pnlContent.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlContent
        '
        Me.pnlContent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContent.AutoScroll = True
        Me.pnlContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnlContent.Controls.Add(Me.Panel1)
        Me.pnlContent.DockPadding.All = CType(1, Short)
        Me.pnlContent.Location = New System.Drawing.Point(8, 8)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Size = New System.Drawing.Size(760, 432)
        Me.pnlContent.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel1.Controls.Add(Me.pnlRealContent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.DockPadding.All = CType(1, Short)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(758, 430)
        Me.Panel1.TabIndex = 0
        '
        'pnlRealContent
        '
        Me.pnlRealContent.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRealContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRealContent.Location = New System.Drawing.Point(1, 1)
        Me.pnlRealContent.Name = "pnlRealContent"
        Me.pnlRealContent.Size = New System.Drawing.Size(756, 428)
        Me.pnlRealContent.TabIndex = 0
        '
        'NControlCalendar
        '
        Me.Controls.Add(Me.pnlContent)
        Me.Name = "NControlCalendar"
        Me.Size = New System.Drawing.Size(800, 472)
        Me.pnlContent.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
