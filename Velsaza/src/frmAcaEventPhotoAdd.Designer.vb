<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcaEventPhotoAdd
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

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents btnPhotoAdd As System.Windows.Forms.Button
    Friend WithEvents btnPhotoRemove As System.Windows.Forms.Button
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlUpload As System.Windows.Forms.Panel
    Friend WithEvents pgbFile As System.Windows.Forms.ProgressBar
    Friend WithEvents lblCurrentFilename As System.Windows.Forms.Label
    Friend WithEvents rdoViewDiv2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoViewDiv1 As System.Windows.Forms.RadioButton
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcaEventPhotoAdd))
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.lvFiles = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.imgIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnPhotoAdd = New System.Windows.Forms.Button
        Me.btnPhotoRemove = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.pnlUpload = New System.Windows.Forms.Panel
        Me.lblCurrentFilename = New System.Windows.Forms.Label
        Me.pgbFile = New System.Windows.Forms.ProgressBar
        Me.rdoViewDiv2 = New System.Windows.Forms.RadioButton
        Me.rdoViewDiv1 = New System.Windows.Forms.RadioButton
        Me.pnlUpload.SuspendLayout()
        Me.SuspendLayout()
        '
        'picPreview
        '
        Me.picPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPreview.BackColor = System.Drawing.Color.White
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPreview.Location = New System.Drawing.Point(8, 32)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(648, 328)
        Me.picPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPreview.TabIndex = 0
        Me.picPreview.TabStop = False
        '
        'lvFiles
        '
        Me.lvFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvFiles.FullRowSelect = True
        Me.lvFiles.GridLines = True
        Me.lvFiles.HideSelection = False
        Me.lvFiles.Location = New System.Drawing.Point(8, 368)
        Me.lvFiles.MultiSelect = False
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(648, 160)
        Me.lvFiles.SmallImageList = Me.imgIcon
        Me.lvFiles.TabIndex = 7
        Me.lvFiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "파일명"
        Me.ColumnHeader1.Width = 620
        '
        'imgIcon
        '
        Me.imgIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(472, 536)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(568, 536)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "창 닫기"
        '
        'btnPhotoAdd
        '
        Me.btnPhotoAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPhotoAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPhotoAdd.Location = New System.Drawing.Point(8, 536)
        Me.btnPhotoAdd.Name = "btnPhotoAdd"
        Me.btnPhotoAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnPhotoAdd.TabIndex = 0
        Me.btnPhotoAdd.Text = "사진 추가"
        '
        'btnPhotoRemove
        '
        Me.btnPhotoRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPhotoRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPhotoRemove.Location = New System.Drawing.Point(104, 536)
        Me.btnPhotoRemove.Name = "btnPhotoRemove"
        Me.btnPhotoRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnPhotoRemove.TabIndex = 1
        Me.btnPhotoRemove.Text = "사진 제거"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "이미지 파일(*.gif; *.jpg)|*.gif; *.jpg"
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.Title = "이미지 추가"
        '
        'pnlUpload
        '
        Me.pnlUpload.BackColor = System.Drawing.Color.White
        Me.pnlUpload.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUpload.Controls.Add(Me.lblCurrentFilename)
        Me.pnlUpload.Controls.Add(Me.pgbFile)
        Me.pnlUpload.Location = New System.Drawing.Point(129, 234)
        Me.pnlUpload.Name = "pnlUpload"
        Me.pnlUpload.Size = New System.Drawing.Size(408, 100)
        Me.pnlUpload.TabIndex = 6
        Me.pnlUpload.Visible = False
        '
        'lblCurrentFilename
        '
        Me.lblCurrentFilename.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblCurrentFilename.Location = New System.Drawing.Point(24, 24)
        Me.lblCurrentFilename.Name = "lblCurrentFilename"
        Me.lblCurrentFilename.Size = New System.Drawing.Size(360, 23)
        Me.lblCurrentFilename.TabIndex = 0
        Me.lblCurrentFilename.Text = "파일 업로드중입니다. 잠시만 기다리세요."
        Me.lblCurrentFilename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pgbFile
        '
        Me.pgbFile.Location = New System.Drawing.Point(32, 48)
        Me.pgbFile.Maximum = 0
        Me.pgbFile.Name = "pgbFile"
        Me.pgbFile.Size = New System.Drawing.Size(352, 23)
        Me.pgbFile.Step = 1
        Me.pgbFile.TabIndex = 1
        '
        'rdoViewDiv2
        '
        Me.rdoViewDiv2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewDiv2.Location = New System.Drawing.Point(128, 8)
        Me.rdoViewDiv2.Name = "rdoViewDiv2"
        Me.rdoViewDiv2.Size = New System.Drawing.Size(88, 24)
        Me.rdoViewDiv2.TabIndex = 5
        Me.rdoViewDiv2.Text = "원본 이미지"
        '
        'rdoViewDiv1
        '
        Me.rdoViewDiv1.Checked = True
        Me.rdoViewDiv1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoViewDiv1.Location = New System.Drawing.Point(8, 8)
        Me.rdoViewDiv1.Name = "rdoViewDiv1"
        Me.rdoViewDiv1.Size = New System.Drawing.Size(112, 24)
        Me.rdoViewDiv1.TabIndex = 4
        Me.rdoViewDiv1.TabStop = True
        Me.rdoViewDiv1.Text = "창 크기에 맞게"
        '
        'frmAcaEventPhotoAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(666, 568)
        Me.Controls.Add(Me.rdoViewDiv1)
        Me.Controls.Add(Me.rdoViewDiv2)
        Me.Controls.Add(Me.pnlUpload)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lvFiles)
        Me.Controls.Add(Me.picPreview)
        Me.Controls.Add(Me.btnPhotoRemove)
        Me.Controls.Add(Me.btnPhotoAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAcaEventPhotoAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "사진 추가/삭제"
        Me.pnlUpload.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
