<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcademyBoardView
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
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblWriter = New System.Windows.Forms.Label
        Me.txtContents = New System.Windows.Forms.TextBox
        Me.lnkFile = New System.Windows.Forms.LinkLabel
        Me.lvComment = New System.Windows.Forms.ListView
        Me.chCommentUser = New System.Windows.Forms.ColumnHeader
        Me.chComment = New System.Windows.Forms.ColumnHeader
        Me.chCommentDate = New System.Windows.Forms.ColumnHeader
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.btnComment = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(560, 22)
        Me.lblTitle.Text = ""
        Me.lblTitle.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblWriter.Location = New System.Drawing.Point(12, 38)
        Me.lblWriter.Name = "lblWriter"
        Me.lblWriter.Size = New System.Drawing.Size(560, 18)
        Me.lblWriter.Text = ""
        Me.txtContents.Location = New System.Drawing.Point(12, 60)
        Me.txtContents.Name = "txtContents"
        Me.txtContents.Size = New System.Drawing.Size(560, 220)
        Me.txtContents.Multiline = True
        Me.txtContents.ReadOnly = True
        Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lnkFile.Location = New System.Drawing.Point(12, 288)
        Me.lnkFile.Name = "lnkFile"
        Me.lnkFile.Size = New System.Drawing.Size(560, 18)
        Me.lnkFile.Text = ""
        Me.lvComment.Location = New System.Drawing.Point(12, 312)
        Me.lvComment.Name = "lvComment"
        Me.lvComment.Size = New System.Drawing.Size(560, 110)
        Me.lvComment.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCommentUser, Me.chComment, Me.chCommentDate})
        Me.lvComment.FullRowSelect = True
        Me.lvComment.GridLines = True
        Me.lvComment.View = System.Windows.Forms.View.Details
        Me.chCommentUser.Text = "작성자"
        Me.chCommentUser.Width = 100
        Me.chComment.Text = "덧글"
        Me.chComment.Width = 330
        Me.chCommentDate.Text = "작성일"
        Me.chCommentDate.Width = 110
        Me.txtComment.Location = New System.Drawing.Point(12, 430)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(468, 21)
        Me.txtComment.MaxLength = 200
        Me.btnComment.Location = New System.Drawing.Point(488, 429)
        Me.btnComment.Name = "btnComment"
        Me.btnComment.Size = New System.Drawing.Size(84, 24)
        Me.btnComment.Text = "덧글 쓰기"
        Me.btnClose.Location = New System.Drawing.Point(488, 464)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(84, 24)
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblWriter)
        Me.Controls.Add(Me.txtContents)
        Me.Controls.Add(Me.lnkFile)
        Me.Controls.Add(Me.lvComment)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.btnComment)
        Me.Controls.Add(Me.btnClose)
        Me.CancelButton = Me.btnClose
        '
        'frmAcademyBoardView
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(584, 500)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmAcademyBoardView"
        Me.Text = "게시물 보기"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWriter As System.Windows.Forms.Label
    Friend WithEvents txtContents As System.Windows.Forms.TextBox
    Friend WithEvents lnkFile As System.Windows.Forms.LinkLabel
    Friend WithEvents lvComment As System.Windows.Forms.ListView
    Friend WithEvents chCommentUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents chComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCommentDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents btnComment As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
