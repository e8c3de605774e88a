<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhotoTake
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
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picPhoto = New System.Windows.Forms.PictureBox
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'picPhoto
        '
        Me.picPhoto.Location = New System.Drawing.Point(12, 12)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(264, 220)
        Me.picPhoto.TabIndex = 0
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(28, 246)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(80, 26)
        Me.btnLoad.TabIndex = 1
        Me.btnLoad.Text = "불러오기"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(112, 246)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(80, 26)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "삭제"
        Me.btnRemove.DialogResult = System.Windows.Forms.DialogResult.Abort
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(196, 246)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "확인"
        '
        'frmPhotoTake
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(300, 284)
        Me.AcceptButton = Me.btnOK
        Me.Controls.Add(Me.picPhoto)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPhotoTake"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사진 등록"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
