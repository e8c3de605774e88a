<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSubjectTop
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucSubjectTop))
        Me.tvSubject = New System.Windows.Forms.TreeView()
        Me.imgTreeview = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'tvSubject
        '
        Me.tvSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvSubject.FullRowSelect = True
        Me.tvSubject.HideSelection = False
        Me.tvSubject.ImageIndex = 1
        Me.tvSubject.ImageList = Me.imgTreeview
        Me.tvSubject.Location = New System.Drawing.Point(0, 2)
        Me.tvSubject.Name = "tvSubject"
        Me.tvSubject.Size = New System.Drawing.Size(232, 294)
        Me.tvSubject.TabIndex = 0
        '
        'imgTreeview
        '
        Me.imgTreeview.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgTreeview.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgTreeview.ImageStream = CType(resources.GetObject("imgTreeview.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTreeview.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 2)
        Me.Label1.TabIndex = 2
        '
        'ucSubjectTop
        '
        Me.Controls.Add(Me.tvSubject)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ucSubjectTop"
        Me.Size = New System.Drawing.Size(232, 296)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents imgTreeview As System.Windows.Forms.ImageList
    Friend WithEvents tvSubject As System.Windows.Forms.TreeView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
