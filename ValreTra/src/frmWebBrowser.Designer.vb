<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebBrowser
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.webPage = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'webPage
        '
        Me.webPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webPage.Location = New System.Drawing.Point(0, 0)
        Me.webPage.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webPage.Name = "webPage"
        Me.webPage.Size = New System.Drawing.Size(784, 562)
        Me.webPage.TabIndex = 0
        '
        'frmWebBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.webPage)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWebBrowser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "알림"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents webPage As System.Windows.Forms.WebBrowser
End Class
