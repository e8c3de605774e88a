<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsListSend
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboReceiver As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCallback As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblByte As System.Windows.Forms.Label
    Friend WithEvents btnSavedMessage As System.Windows.Forms.Button
    Friend WithEvents chkReserve As System.Windows.Forms.CheckBox
    Friend WithEvents dtpReserve As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents lvMember As System.Windows.Forms.ListView
    Friend WithEvents lvMember_col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvMember_col5 As System.Windows.Forms.ColumnHeader

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtKeyword = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboReceiver = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCallback = New System.Windows.Forms.TextBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.lblByte = New System.Windows.Forms.Label
        Me.btnSavedMessage = New System.Windows.Forms.Button
        Me.chkReserve = New System.Windows.Forms.CheckBox
        Me.dtpReserve = New System.Windows.Forms.DateTimePicker
        Me.lblTarget = New System.Windows.Forms.Label
        Me.btnSend = New System.Windows.Forms.Button
        Me.lvMember = New System.Windows.Forms.ListView
        Me.lvMember_col0 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col1 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col2 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col3 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col4 = New System.Windows.Forms.ColumnHeader
        Me.lvMember_col5 = New System.Windows.Forms.ColumnHeader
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
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "상태"
        '
        'cboStatus
        '
        Me.cboStatus.Location = New System.Drawing.Point(50, 7)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(90, 20)
        Me.cboStatus.TabIndex = 2
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(148, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "과목"
        '
        'cboSubject
        '
        Me.cboSubject.Location = New System.Drawing.Point(190, 7)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(120, 20)
        Me.cboSubject.TabIndex = 4
        Me.cboSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(318, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "이름"
        '
        'txtKeyword
        '
        Me.txtKeyword.Location = New System.Drawing.Point(360, 7)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(100, 21)
        Me.txtKeyword.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(466, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(60, 24)
        Me.btnSearch.TabIndex = 7
        Me.btnSearch.Text = "검색"
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(540, 9)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(90, 20)
        Me.chkAll.TabIndex = 8
        Me.chkAll.Text = "전체 선택"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(710, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "닫기"
        '
        'pnlRight
        '
        Me.pnlRight.Location = New System.Drawing.Point(520, 36)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(260, 444)
        Me.pnlRight.TabIndex = 10
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "받는 사람"
        '
        'cboReceiver
        '
        Me.cboReceiver.Location = New System.Drawing.Point(90, 5)
        Me.cboReceiver.Name = "cboReceiver"
        Me.cboReceiver.Size = New System.Drawing.Size(160, 20)
        Me.cboReceiver.TabIndex = 12
        Me.cboReceiver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "보내는 번호"
        '
        'txtCallback
        '
        Me.txtCallback.Location = New System.Drawing.Point(90, 31)
        Me.txtCallback.Name = "txtCallback"
        Me.txtCallback.Size = New System.Drawing.Size(160, 21)
        Me.txtCallback.TabIndex = 14
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(8, 60)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(242, 150)
        Me.txtMessage.TabIndex = 15
        Me.txtMessage.Multiline = True
        '
        'lblByte
        '
        Me.lblByte.Location = New System.Drawing.Point(8, 214)
        Me.lblByte.Name = "lblByte"
        Me.lblByte.Size = New System.Drawing.Size(120, 20)
        Me.lblByte.TabIndex = 16
        Me.lblByte.Text = "0 / 80 Byte"
        '
        'btnSavedMessage
        '
        Me.btnSavedMessage.Location = New System.Drawing.Point(150, 212)
        Me.btnSavedMessage.Name = "btnSavedMessage"
        Me.btnSavedMessage.Size = New System.Drawing.Size(100, 24)
        Me.btnSavedMessage.TabIndex = 17
        Me.btnSavedMessage.Text = "저장 메시지"
        '
        'chkReserve
        '
        Me.chkReserve.Location = New System.Drawing.Point(8, 244)
        Me.chkReserve.Name = "chkReserve"
        Me.chkReserve.Size = New System.Drawing.Size(80, 20)
        Me.chkReserve.TabIndex = 18
        Me.chkReserve.Text = "예약"
        '
        'dtpReserve
        '
        Me.dtpReserve.Location = New System.Drawing.Point(90, 242)
        Me.dtpReserve.Name = "dtpReserve"
        Me.dtpReserve.Size = New System.Drawing.Size(160, 21)
        Me.dtpReserve.TabIndex = 19
        Me.dtpReserve.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserve.CustomFormat = "yyyy-MM-dd HH:mm"
        '
        'lblTarget
        '
        Me.lblTarget.Location = New System.Drawing.Point(8, 274)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(242, 20)
        Me.lblTarget.TabIndex = 20
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(150, 300)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(100, 28)
        Me.btnSend.TabIndex = 21
        Me.btnSend.Text = "보내기"
        '
        'lvMember
        '
        Me.lvMember.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvMember_col0, Me.lvMember_col1, Me.lvMember_col2, Me.lvMember_col3, Me.lvMember_col4, Me.lvMember_col5})
        Me.lvMember.Location = New System.Drawing.Point(0, 36)
        Me.lvMember.Name = "lvMember"
        Me.lvMember.Size = New System.Drawing.Size(520, 444)
        Me.lvMember.TabIndex = 22
        Me.lvMember.FullRowSelect = True
        Me.lvMember.GridLines = True
        Me.lvMember.HideSelection = False
        Me.lvMember.View = System.Windows.Forms.View.Details
        Me.lvMember.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvMember.CheckBoxes = True
        Me.lvMember_col0.Text = "학생번호"
        Me.lvMember_col0.Width = 70
        Me.lvMember_col1.Text = "이름"
        Me.lvMember_col1.Width = 80
        Me.lvMember_col2.Text = "상태"
        Me.lvMember_col2.Width = 50
        Me.lvMember_col3.Text = "학생폰"
        Me.lvMember_col3.Width = 110
        Me.lvMember_col4.Text = "학부모폰"
        Me.lvMember_col4.Width = 110
        Me.lvMember_col5.Text = "학교"
        Me.lvMember_col5.Width = 90
        '
        'frmSmsListSend
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(780, 480)
        Me.Controls.Add(Me.lvMember)
        Me.pnlRight.Controls.Add(Me.btnSend)
        Me.pnlRight.Controls.Add(Me.lblTarget)
        Me.pnlRight.Controls.Add(Me.dtpReserve)
        Me.pnlRight.Controls.Add(Me.chkReserve)
        Me.pnlRight.Controls.Add(Me.btnSavedMessage)
        Me.pnlRight.Controls.Add(Me.lblByte)
        Me.pnlRight.Controls.Add(Me.txtMessage)
        Me.pnlRight.Controls.Add(Me.txtCallback)
        Me.pnlRight.Controls.Add(Me.Label5)
        Me.pnlRight.Controls.Add(Me.cboReceiver)
        Me.pnlRight.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlRight)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Controls.Add(Me.chkAll)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.txtKeyword)
        Me.pnlTop.Controls.Add(Me.Label3)
        Me.pnlTop.Controls.Add(Me.cboSubject)
        Me.pnlTop.Controls.Add(Me.Label2)
        Me.pnlTop.Controls.Add(Me.cboStatus)
        Me.pnlTop.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmSmsListSend"
        Me.Text = "문자 단체 발송"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
