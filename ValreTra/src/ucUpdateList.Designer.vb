<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUpdateList
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucUpdateList))
        Me.imgJobIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.lvUpdateList = New VistaControls.VistaList
        Me.chProgram = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.chUserName = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'imgJobIcon
        '
        Me.imgJobIcon.ImageStream = CType(resources.GetObject("imgJobIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgJobIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgJobIcon.Images.SetKeyName(0, "i_new.gif")
        Me.imgJobIcon.Images.SetKeyName(1, "i_error.gif")
        Me.imgJobIcon.Images.SetKeyName(2, "i_update.gif")
        '
        'lvUpdateList
        '
        Me.lvUpdateList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvUpdateList.AutoSizeColumn = True
        Me.lvUpdateList.AutoSort = True
        Me.lvUpdateList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chProgram, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.chUserName})
        Me.lvUpdateList.FullRowSelect = True
        Me.lvUpdateList.GridLines = True
        Me.lvUpdateList.HideSelection = False
        Me.lvUpdateList.Location = New System.Drawing.Point(8, 8)
        Me.lvUpdateList.Name = "lvUpdateList"
        Me.lvUpdateList.Size = New System.Drawing.Size(784, 496)
        Me.lvUpdateList.SmallImageList = Me.imgJobIcon
        Me.lvUpdateList.TabIndex = 3
        Me.lvUpdateList.UseCompatibleStateImageBehavior = False
        Me.lvUpdateList.vcCurrentIndex = -1
        Me.lvUpdateList.vcCurrentListItemKey = ""
        Me.lvUpdateList.vcSelectedIndex = -1
        Me.lvUpdateList.View = System.Windows.Forms.View.Details
        '
        'chProgram
        '
        Me.chProgram.Text = "프로그램"
        Me.chProgram.Width = 107
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "구분"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 64
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "창"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 107
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "제목"
        Me.ColumnHeader4.Width = 267
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "등록일자"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 107
        '
        'chUserName
        '
        Me.chUserName.Text = "담당자"
        Me.chUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chUserName.Width = 107
        '
        'ucUpdateList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lvUpdateList)
        Me.Name = "ucUpdateList"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvUpdateList As VistaControls.VistaList
    Friend WithEvents chProgram As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chUserName As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgJobIcon As System.Windows.Forms.ImageList

End Class
