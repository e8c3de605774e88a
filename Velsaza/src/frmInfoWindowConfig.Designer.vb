<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoWindowConfig
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkToday = New System.Windows.Forms.CheckBox
        Me.chkNotice = New System.Windows.Forms.CheckBox
        Me.chkMember = New System.Windows.Forms.CheckBox
        Me.chkNews = New System.Windows.Forms.CheckBox
        Me.chkMemo = New System.Windows.Forms.CheckBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblInfo.Location = New System.Drawing.Point(16, 8)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(200, 20)
        Me.lblInfo.Text = "정보창에서 펼쳐 둘 항목:"
        Me.chkToday.Location = New System.Drawing.Point(24, 32)
        Me.chkToday.Name = "chkToday"
        Me.chkToday.Size = New System.Drawing.Size(192, 24)
        Me.chkToday.Text = "오늘의 일정"
        Me.chkNotice.Location = New System.Drawing.Point(24, 58)
        Me.chkNotice.Name = "chkNotice"
        Me.chkNotice.Size = New System.Drawing.Size(192, 24)
        Me.chkNotice.Text = "업무 알림"
        Me.chkMember.Location = New System.Drawing.Point(24, 84)
        Me.chkMember.Name = "chkMember"
        Me.chkMember.Size = New System.Drawing.Size(192, 24)
        Me.chkMember.Text = "출입 수강생"
        Me.chkNews.Location = New System.Drawing.Point(24, 110)
        Me.chkNews.Name = "chkNews"
        Me.chkNews.Size = New System.Drawing.Size(192, 24)
        Me.chkNews.Text = "새 소식"
        Me.chkMemo.Location = New System.Drawing.Point(24, 136)
        Me.chkMemo.Name = "chkMemo"
        Me.chkMemo.Size = New System.Drawing.Size(192, 24)
        Me.chkMemo.Text = "메모"
        Me.btnOK.Location = New System.Drawing.Point(40, 168)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.Text = "확인"
        Me.btnCancel.Location = New System.Drawing.Point(128, 168)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.chkToday)
        Me.Controls.Add(Me.chkNotice)
        Me.Controls.Add(Me.chkMember)
        Me.Controls.Add(Me.chkNews)
        Me.Controls.Add(Me.chkMemo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        '
        'frmInfoWindowConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(232, 204)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmInfoWindowConfig"
        Me.Text = "정보창 설정"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkToday As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotice As System.Windows.Forms.CheckBox
    Friend WithEvents chkMember As System.Windows.Forms.CheckBox
    Friend WithEvents chkNews As System.Windows.Forms.CheckBox
    Friend WithEvents chkMemo As System.Windows.Forms.CheckBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
