<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCmsManager
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents cboCmsStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpJobDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents btnRequest As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblMember As System.Windows.Forms.Label
    Friend WithEvents cboBank As System.Windows.Forms.ComboBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents txtOwner As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents lvList_col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvList_col6 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.cboCmsStatus = New System.Windows.Forms.ComboBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpJobDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.btnRequest = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.lblMember = New System.Windows.Forms.Label
        Me.cboBank = New System.Windows.Forms.ComboBox
        Me.txtAccount = New System.Windows.Forms.TextBox
        Me.txtOwner = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.lvList = New System.Windows.Forms.ListView
        Me.lvList_col0 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col1 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col2 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col3 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col4 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col5 = New System.Windows.Forms.ColumnHeader
        Me.lvList_col6 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(780, 36)
        Me.pnlTop.TabIndex = 0
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        '
        'cboCmsStatus
        '
        Me.cboCmsStatus.Location = New System.Drawing.Point(8, 7)
        Me.cboCmsStatus.Name = "cboCmsStatus"
        Me.cboCmsStatus.Size = New System.Drawing.Size(120, 20)
        Me.cboCmsStatus.TabIndex = 1
        Me.cboCmsStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(134, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 24)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "조회"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(210, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "출금일"
        '
        'dtpJobDate
        '
        Me.dtpJobDate.Location = New System.Drawing.Point(262, 7)
        Me.dtpJobDate.Name = "dtpJobDate"
        Me.dtpJobDate.Size = New System.Drawing.Size(110, 21)
        Me.dtpJobDate.TabIndex = 4
        Me.dtpJobDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(380, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "금액"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(420, 7)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(80, 21)
        Me.txtPrice.TabIndex = 6
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnRequest
        '
        Me.btnRequest.Location = New System.Drawing.Point(506, 6)
        Me.btnRequest.Name = "btnRequest"
        Me.btnRequest.Size = New System.Drawing.Size(90, 24)
        Me.btnRequest.TabIndex = 7
        Me.btnRequest.Text = "출금 신청"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(710, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "닫기"
        '
        'pnlBottom
        '
        Me.pnlBottom.Location = New System.Drawing.Point(0, 440)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(780, 40)
        Me.pnlBottom.TabIndex = 9
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'lblMember
        '
        Me.lblMember.Location = New System.Drawing.Point(8, 12)
        Me.lblMember.Name = "lblMember"
        Me.lblMember.Size = New System.Drawing.Size(120, 20)
        Me.lblMember.TabIndex = 10
        '
        'cboBank
        '
        Me.cboBank.Location = New System.Drawing.Point(130, 9)
        Me.cboBank.Name = "cboBank"
        Me.cboBank.Size = New System.Drawing.Size(120, 20)
        Me.cboBank.TabIndex = 11
        Me.cboBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(256, 9)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(150, 21)
        Me.txtAccount.TabIndex = 12
        '
        'txtOwner
        '
        Me.txtOwner.Location = New System.Drawing.Point(412, 9)
        Me.txtOwner.Name = "txtOwner"
        Me.txtOwner.Size = New System.Drawing.Size(90, 21)
        Me.txtOwner.TabIndex = 13
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(508, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 24)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "계좌 등록"
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvList_col0, Me.lvList_col1, Me.lvList_col2, Me.lvList_col3, Me.lvList_col4, Me.lvList_col5, Me.lvList_col6})
        Me.lvList.Location = New System.Drawing.Point(0, 36)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(780, 404)
        Me.lvList.TabIndex = 15
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.View = System.Windows.Forms.View.Details
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.CheckBoxes = True
        Me.lvList.MultiSelect = False
        Me.lvList_col0.Text = "학생번호"
        Me.lvList_col0.Width = 70
        Me.lvList_col1.Text = "이름"
        Me.lvList_col1.Width = 80
        Me.lvList_col2.Text = "은행"
        Me.lvList_col2.Width = 90
        Me.lvList_col3.Text = "계좌번호"
        Me.lvList_col3.Width = 130
        Me.lvList_col4.Text = "예금주"
        Me.lvList_col4.Width = 80
        Me.lvList_col5.Text = "CMS 상태"
        Me.lvList_col5.Width = 80
        Me.lvList_col6.Text = "미출금액"
        Me.lvList_col6.Width = 80
        '
        'frmCmsManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(780, 480)
        Me.Controls.Add(Me.lvList)
        Me.pnlBottom.Controls.Add(Me.btnSave)
        Me.pnlBottom.Controls.Add(Me.txtOwner)
        Me.pnlBottom.Controls.Add(Me.txtAccount)
        Me.pnlBottom.Controls.Add(Me.cboBank)
        Me.pnlBottom.Controls.Add(Me.lblMember)
        Me.Controls.Add(Me.pnlBottom)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.btnRequest)
        Me.pnlTop.Controls.Add(Me.txtPrice)
        Me.pnlTop.Controls.Add(Me.Label2)
        Me.pnlTop.Controls.Add(Me.dtpJobDate)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.cboCmsStatus)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmCmsManager"
        Me.Text = "CMS 자동이체 관리"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
