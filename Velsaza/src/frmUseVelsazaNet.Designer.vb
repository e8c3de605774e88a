<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUseVelsazaNet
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAcademyName As System.Windows.Forms.TextBox
    Friend WithEvents txtAcademyImageFile As System.Windows.Forms.TextBox
    Friend WithEvents btnFileFind As System.Windows.Forms.Button
    Friend WithEvents txtAcademyIntro As System.Windows.Forms.TextBox
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUseVelsazaNet))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtAcademyIntro = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnFileFind = New System.Windows.Forms.Button
        Me.txtAcademyImageFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAcademyName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtAcademyIntro)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnFileFind)
        Me.GroupBox1.Controls.Add(Me.txtAcademyImageFile)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtAcademyName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 248)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "에듀그램넷 설정"
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label33.Location = New System.Drawing.Point(128, 88)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(288, 16)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "(학원 검색시 나타날 이미지를 등록하여 주세요.)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAcademyIntro
        '
        Me.txtAcademyIntro.AcceptsReturn = True
        Me.txtAcademyIntro.Location = New System.Drawing.Point(128, 120)
        Me.txtAcademyIntro.MaxLength = 200
        Me.txtAcademyIntro.Multiline = True
        Me.txtAcademyIntro.Name = "txtAcademyIntro"
        Me.txtAcademyIntro.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAcademyIntro.Size = New System.Drawing.Size(360, 112)
        Me.txtAcademyIntro.TabIndex = 7
        Me.txtAcademyIntro.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "학원 소개:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFileFind
        '
        Me.btnFileFind.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFileFind.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnFileFind.Location = New System.Drawing.Point(400, 55)
        Me.btnFileFind.Name = "btnFileFind"
        Me.btnFileFind.Size = New System.Drawing.Size(88, 24)
        Me.btnFileFind.TabIndex = 4
        Me.btnFileFind.Text = "파일 찾기..."
        '
        'txtAcademyImageFile
        '
        Me.txtAcademyImageFile.BackColor = System.Drawing.Color.White
        Me.txtAcademyImageFile.Location = New System.Drawing.Point(128, 57)
        Me.txtAcademyImageFile.Name = "txtAcademyImageFile"
        Me.txtAcademyImageFile.ReadOnly = True
        Me.txtAcademyImageFile.Size = New System.Drawing.Size(264, 21)
        Me.txtAcademyImageFile.TabIndex = 3
        Me.txtAcademyImageFile.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "학원 이미지:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAcademyName
        '
        Me.txtAcademyName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAcademyName.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAcademyName.Location = New System.Drawing.Point(128, 28)
        Me.txtAcademyName.Name = "txtAcademyName"
        Me.txtAcademyName.ReadOnly = True
        Me.txtAcademyName.Size = New System.Drawing.Size(264, 14)
        Me.txtAcademyName.TabIndex = 1
        Me.txtAcademyName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "학원명:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(328, 320)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(424, 320)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "창 닫기"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 264)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(504, 40)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "기타 연락처 및 주소등의 학원 정보는 현재 에듀그램에 등록된 정보로 등록이 됩니다." & _
            ""
        '
        'frmUseVelsazaNet
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(522, 352)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUseVelsazaNet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "에듀그램넷 설정"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
