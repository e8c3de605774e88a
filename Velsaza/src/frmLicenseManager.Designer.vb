<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenseManager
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
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents chkOnlyPass As System.Windows.Forms.CheckBox
    Friend WithEvents lvLicense As System.Windows.Forms.ListView
    Friend WithEvents lvLicense_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLicense_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLicense_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLicense_ch3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLicense_ch4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLicense_ch5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLicense_ch6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvLicense_ch7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.chkOnlyPass = New System.Windows.Forms.CheckBox
        Me.lvLicense = New System.Windows.Forms.ListView
        Me.lvLicense_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvLicense_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvLicense_ch2 = New System.Windows.Forms.ColumnHeader
        Me.lvLicense_ch3 = New System.Windows.Forms.ColumnHeader
        Me.lvLicense_ch4 = New System.Windows.Forms.ColumnHeader
        Me.lvLicense_ch5 = New System.Windows.Forms.ColumnHeader
        Me.lvLicense_ch6 = New System.Windows.Forms.ColumnHeader
        Me.lvLicense_ch7 = New System.Windows.Forms.ColumnHeader
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnExcel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "검색어"
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(112, 12)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(584, 21)
        Me.txtKeyword.TabIndex = 1
        '
        'chkOnlyPass
        '
        Me.chkOnlyPass.Location = New System.Drawing.Point(112, 41)
        Me.chkOnlyPass.Name = "chkOnlyPass"
        Me.chkOnlyPass.Size = New System.Drawing.Size(684, 21)
        Me.chkOnlyPass.TabIndex = 2
        Me.chkOnlyPass.Text = "합격한 자격증만"
        '
        'lvLicense
        '
        Me.lvLicense.Location = New System.Drawing.Point(12, 70)
        Me.lvLicense.Name = "lvLicense"
        Me.lvLicense.Size = New System.Drawing.Size(684, 360)
        Me.lvLicense.TabIndex = 3
        Me.lvLicense.FullRowSelect = True
        Me.lvLicense.GridLines = True
        Me.lvLicense.HideSelection = False
        Me.lvLicense.View = System.Windows.Forms.View.Details
        Me.lvLicense.UseCompatibleStateImageBehavior = False
        Me.lvLicense.MultiSelect = False
        Me.lvLicense.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvLicense_ch0, Me.lvLicense_ch1, Me.lvLicense_ch2, Me.lvLicense_ch3, Me.lvLicense_ch4, Me.lvLicense_ch5, Me.lvLicense_ch6, Me.lvLicense_ch7})
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(448, 446)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "검색"
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(532, 446)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(80, 26)
        Me.btnExcel.TabIndex = 5
        Me.btnExcel.Text = "엑셀"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(616, 446)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 26)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvLicense_ch0
        '
        Me.lvLicense_ch0.Text = "학생번호"
        Me.lvLicense_ch0.Width = 80
        '
        'lvLicense_ch1
        '
        Me.lvLicense_ch1.Text = "학생명"
        Me.lvLicense_ch1.Width = 80
        '
        'lvLicense_ch2
        '
        Me.lvLicense_ch2.Text = "구분"
        Me.lvLicense_ch2.Width = 70
        '
        'lvLicense_ch3
        '
        Me.lvLicense_ch3.Text = "자격증 종목"
        Me.lvLicense_ch3.Width = 150
        '
        'lvLicense_ch4
        '
        Me.lvLicense_ch4.Text = "합격여부"
        Me.lvLicense_ch4.Width = 70
        '
        'lvLicense_ch5
        '
        Me.lvLicense_ch5.Text = "접수일자"
        Me.lvLicense_ch5.Width = 85
        '
        'lvLicense_ch6
        '
        Me.lvLicense_ch6.Text = "시험일자"
        Me.lvLicense_ch6.Width = 85
        '
        'lvLicense_ch7
        '
        Me.lvLicense_ch7.Text = "발표일자"
        Me.lvLicense_ch7.Width = 85
        '
        'frmLicenseManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(720, 484)
        Me.CancelButton = Me.btnClose
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtKeyword)
        Me.Controls.Add(Me.chkOnlyPass)
        Me.Controls.Add(Me.lvLicense)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicenseManager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "자격증 관리"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
