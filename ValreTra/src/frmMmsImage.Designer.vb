<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMmsImage
    Inherits ValreTra.frm0ShowDialog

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
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 0)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 2)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 3)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("", 4)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMmsImage))
        Me.lvSmsGroup = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.imgConfigType = New System.Windows.Forms.ImageList(Me.components)
        Me.lvImage = New System.Windows.Forms.ListView
        Me.imgMMS = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'btnErrorReports
        '
        Me.btnErrorReports.Location = New System.Drawing.Point(8, 432)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(736, 432)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(640, 432)
        '
        'lvSmsGroup
        '
        Me.lvSmsGroup.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvSmsGroup.FullRowSelect = True
        Me.lvSmsGroup.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvSmsGroup.HideSelection = False
        Me.lvSmsGroup.Location = New System.Drawing.Point(8, 8)
        Me.lvSmsGroup.Name = "lvSmsGroup"
        Me.lvSmsGroup.Size = New System.Drawing.Size(144, 416)
        Me.lvSmsGroup.SmallImageList = Me.imgConfigType
        Me.lvSmsGroup.TabIndex = 8
        Me.lvSmsGroup.UseCompatibleStateImageBehavior = False
        Me.lvSmsGroup.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "설정"
        Me.ColumnHeader1.Width = 124
        '
        'imgConfigType
        '
        Me.imgConfigType.ImageStream = CType(resources.GetObject("imgConfigType.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgConfigType.TransparentColor = System.Drawing.Color.Transparent
        Me.imgConfigType.Images.SetKeyName(0, "i_defaultitem.gif")
        Me.imgConfigType.Images.SetKeyName(1, "i_defaultitem2.gif")
        Me.imgConfigType.Images.SetKeyName(2, "i_defaultitem3.gif")
        Me.imgConfigType.Images.SetKeyName(3, "i_defaultitem4.gif")
        '
        'lvImage
        '
        Me.lvImage.FullRowSelect = True
        Me.lvImage.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvImage.HideSelection = False
        Me.lvImage.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5})
        Me.lvImage.LargeImageList = Me.imgMMS
        Me.lvImage.Location = New System.Drawing.Point(160, 8)
        Me.lvImage.MultiSelect = False
        Me.lvImage.Name = "lvImage"
        Me.lvImage.Size = New System.Drawing.Size(664, 416)
        Me.lvImage.TabIndex = 8
        Me.lvImage.UseCompatibleStateImageBehavior = False
        '
        'imgMMS
        '
        Me.imgMMS.ImageStream = CType(resources.GetObject("imgMMS.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMMS.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMMS.Images.SetKeyName(0, "BirthDay1.jpg")
        Me.imgMMS.Images.SetKeyName(1, "BirthDay2.jpg")
        Me.imgMMS.Images.SetKeyName(2, "Chuseok1.jpg")
        Me.imgMMS.Images.SetKeyName(3, "Chuseok2.jpg")
        Me.imgMMS.Images.SetKeyName(4, "Entrance1.jpg")
        Me.imgMMS.Images.SetKeyName(5, "Entrance2.jpg")
        Me.imgMMS.Images.SetKeyName(6, "Graduate1.jpg")
        Me.imgMMS.Images.SetKeyName(7, "Graduate2.jpg")
        Me.imgMMS.Images.SetKeyName(8, "NewYear1.jpg")
        Me.imgMMS.Images.SetKeyName(9, "NewYear2.jpg")
        Me.imgMMS.Images.SetKeyName(10, "Open1.jpg")
        Me.imgMMS.Images.SetKeyName(11, "Summer1.jpg")
        Me.imgMMS.Images.SetKeyName(12, "Winter1.jpg")
        Me.imgMMS.Images.SetKeyName(13, "XMas1.jpg")
        Me.imgMMS.Images.SetKeyName(14, "XMas2.jpg")
        Me.imgMMS.Images.SetKeyName(15, "BirthDay3.jpg")
        Me.imgMMS.Images.SetKeyName(16, "BirthDay4.jpg")
        Me.imgMMS.Images.SetKeyName(17, "CancelLecture1.jpg")
        Me.imgMMS.Images.SetKeyName(18, "CancelLecture2.jpg")
        Me.imgMMS.Images.SetKeyName(19, "Entrance3.jpg")
        Me.imgMMS.Images.SetKeyName(20, "Entrance4.jpg")
        Me.imgMMS.Images.SetKeyName(21, "NewReg1.jpg")
        Me.imgMMS.Images.SetKeyName(22, "NewReg2.jpg")
        Me.imgMMS.Images.SetKeyName(23, "Open2.jpg")
        Me.imgMMS.Images.SetKeyName(24, "Open3.jpg")
        Me.imgMMS.Images.SetKeyName(25, "SpecialLecture1.jpg")
        Me.imgMMS.Images.SetKeyName(26, "SpecialLecture2.jpg")
        Me.imgMMS.Images.SetKeyName(27, "Summer2.jpg")
        Me.imgMMS.Images.SetKeyName(28, "Summer3.jpg")
        Me.imgMMS.Images.SetKeyName(29, "Summer4.jpg")
        '
        'frmMmsImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(832, 464)
        Me.Controls.Add(Me.lvImage)
        Me.Controls.Add(Me.lvSmsGroup)
        Me.Name = "frmMmsImage"
        Me.Text = "MMS 이미지 선택"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnErrorReports, 0)
        Me.Controls.SetChildIndex(Me.lvSmsGroup, 0)
        Me.Controls.SetChildIndex(Me.lvImage, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvSmsGroup As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvImage As System.Windows.Forms.ListView
    Friend WithEvents imgConfigType As System.Windows.Forms.ImageList
    Friend WithEvents imgMMS As System.Windows.Forms.ImageList

End Class
