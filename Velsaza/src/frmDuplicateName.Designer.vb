<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDuplicateName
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSearchDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents lvMember As System.Windows.Forms.ListView
    Friend WithEvents lvMember_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_ch3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_ch4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSearchDiv = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.lvMember = New System.Windows.Forms.ListView
        Me.lvMember_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_ch2 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_ch3 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_ch4 = New System.Windows.Forms.ColumnHeader
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "검색구분"
        '
        'cboSearchDiv
        '
        Me.cboSearchDiv.Location = New System.Drawing.Point(112, 12)
        Me.cboSearchDiv.Name = "cboSearchDiv"
        Me.cboSearchDiv.Size = New System.Drawing.Size(384, 21)
        Me.cboSearchDiv.TabIndex = 1
        Me.cboSearchDiv.Items.AddRange(New Object() {"학생명", "학생번호", "휴대폰번호"})
        Me.cboSearchDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "검색어"
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(112, 41)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(384, 21)
        Me.txtKeyword.TabIndex = 3
        '
        'lvMember
        '
        Me.lvMember.Location = New System.Drawing.Point(12, 70)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(484, 220)
        Me.lvMember.TabIndex = 4
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        Me.lvMember.UseCompatibleStateImageBehavior = False
        Me.lvMember.MultiSelect = False
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvMember_ch0, Me.lvMember_ch1, Me.lvMember_ch2, Me.lvMember_ch3, Me.lvMember_ch4})
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(248, 306)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 26)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "검색"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(332, 306)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(416, 306)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvMember_ch0
        '
        Me.lvMember_ch0.Text = "학생번호"
        Me.lvMember_ch0.Width = 80
        '
        'lvMember_ch1
        '
        Me.lvMember_ch1.Text = "학생명"
        Me.lvMember_ch1.Width = 80
        '
        'lvMember_ch2
        '
        Me.lvMember_ch2.Text = "상태"
        Me.lvMember_ch2.Width = 60
        '
        'lvMember_ch3
        '
        Me.lvMember_ch3.Text = "학생폰"
        Me.lvMember_ch3.Width = 110
        '
        'lvMember_ch4
        '
        Me.lvMember_ch4.Text = "학부모폰"
        Me.lvMember_ch4.Width = 110
        '
        'frmDuplicateName
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(520, 344)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboSearchDiv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtKeyword)
        Me.Controls.Add(Me.lvMember)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDuplicateName"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "수강생 선택"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
