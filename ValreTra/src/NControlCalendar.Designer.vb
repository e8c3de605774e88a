<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlCalendar
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.pnlCalendarContents = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'pnlCalendarContents
        '
        Me.pnlCalendarContents.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlCalendarContents.Location = New System.Drawing.Point(8, 8)
        Me.pnlCalendarContents.Name = "pnlCalendarContents"
        Me.pnlCalendarContents.Size = New System.Drawing.Size(776, 400)
        Me.pnlCalendarContents.TabIndex = 1
        '
        'NControlCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlCalendarContents)
        Me.Name = "NControlCalendar"
        Me.Size = New System.Drawing.Size(866, 473)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCalendarContents As System.Windows.Forms.Panel

End Class
