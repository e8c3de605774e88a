<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCallingAdd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpReceiver As System.Windows.Forms.GroupBox
    Friend WithEvents grpCaller As System.Windows.Forms.GroupBox
    Friend WithEvents txtCallTitle As System.Windows.Forms.Label
    Friend WithEvents lblCallTitle As System.Windows.Forms.Label
    Friend WithEvents txtCallPhone As System.Windows.Forms.Label
    Friend WithEvents lblCallPhone As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents chkCollect2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollect4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollect6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollect5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollect3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCollect1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblCollect As System.Windows.Forms.Label
    Friend WithEvents txtReceiver As System.Windows.Forms.TextBox
    Friend WithEvents lblReceiver As System.Windows.Forms.Label
    Friend WithEvents txtCalldate As System.Windows.Forms.Label
    Friend WithEvents lblCalldate As System.Windows.Forms.Label
    Friend WithEvents btnSearchNumber As System.Windows.Forms.Button
    Friend WithEvents btnNumberAdd As System.Windows.Forms.Button
    Friend WithEvents txtRecentMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRecentCalldate As System.Windows.Forms.Label
    Friend WithEvents grpRecentInfo As System.Windows.Forms.GroupBox

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCallingAdd))
        Me.grpReceiver = New System.Windows.Forms.GroupBox
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.lblMemo = New System.Windows.Forms.Label
        Me.chkCollect2 = New System.Windows.Forms.CheckBox
        Me.chkCollect4 = New System.Windows.Forms.CheckBox
        Me.chkCollect6 = New System.Windows.Forms.CheckBox
        Me.chkCollect5 = New System.Windows.Forms.CheckBox
        Me.chkCollect3 = New System.Windows.Forms.CheckBox
        Me.chkCollect1 = New System.Windows.Forms.CheckBox
        Me.lblCollect = New System.Windows.Forms.Label
        Me.txtReceiver = New System.Windows.Forms.TextBox
        Me.lblReceiver = New System.Windows.Forms.Label
        Me.grpCaller = New System.Windows.Forms.GroupBox
        Me.txtCalldate = New System.Windows.Forms.Label
        Me.lblCalldate = New System.Windows.Forms.Label
        Me.txtCallTitle = New System.Windows.Forms.Label
        Me.lblCallTitle = New System.Windows.Forms.Label
        Me.txtCallPhone = New System.Windows.Forms.Label
        Me.lblCallPhone = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSearchNumber = New System.Windows.Forms.Button
        Me.btnNumberAdd = New System.Windows.Forms.Button
        Me.txtRecentMemo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpRecentInfo = New System.Windows.Forms.GroupBox
        Me.txtRecentCalldate = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpReceiver.SuspendLayout()
        Me.grpCaller.SuspendLayout()
        Me.grpRecentInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpReceiver
        '
        Me.grpReceiver.Controls.Add(Me.txtMemo)
        Me.grpReceiver.Controls.Add(Me.lblMemo)
        Me.grpReceiver.Controls.Add(Me.chkCollect2)
        Me.grpReceiver.Controls.Add(Me.chkCollect4)
        Me.grpReceiver.Controls.Add(Me.chkCollect6)
        Me.grpReceiver.Controls.Add(Me.chkCollect5)
        Me.grpReceiver.Controls.Add(Me.chkCollect3)
        Me.grpReceiver.Controls.Add(Me.chkCollect1)
        Me.grpReceiver.Controls.Add(Me.lblCollect)
        Me.grpReceiver.Controls.Add(Me.txtReceiver)
        Me.grpReceiver.Controls.Add(Me.lblReceiver)
        Me.grpReceiver.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpReceiver.Location = New System.Drawing.Point(8, 144)
        Me.grpReceiver.Name = "grpReceiver"
        Me.grpReceiver.Size = New System.Drawing.Size(512, 272)
        Me.grpReceiver.TabIndex = 1
        Me.grpReceiver.TabStop = False
        Me.grpReceiver.Text = "수신 정보"
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtMemo.Location = New System.Drawing.Point(128, 56)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(368, 120)
        Me.txtMemo.TabIndex = 4
        Me.txtMemo.Text = ""
        '
        'lblMemo
        '
        Me.lblMemo.Location = New System.Drawing.Point(16, 56)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.TabIndex = 3
        Me.lblMemo.Text = "통화 메모(&M):"
        Me.lblMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCollect2
        '
        Me.chkCollect2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCollect2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCollect2.Location = New System.Drawing.Point(320, 184)
        Me.chkCollect2.Name = "chkCollect2"
        Me.chkCollect2.Size = New System.Drawing.Size(184, 24)
        Me.chkCollect2.TabIndex = 6
        Me.chkCollect2.Text = "수강료 문의 전화(&2)"
        '
        'chkCollect4
        '
        Me.chkCollect4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCollect4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCollect4.Location = New System.Drawing.Point(320, 208)
        Me.chkCollect4.Name = "chkCollect4"
        Me.chkCollect4.Size = New System.Drawing.Size(184, 24)
        Me.chkCollect4.TabIndex = 8
        Me.chkCollect4.Text = "학부모 전화(&4)"
        '
        'chkCollect6
        '
        Me.chkCollect6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCollect6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCollect6.Location = New System.Drawing.Point(320, 232)
        Me.chkCollect6.Name = "chkCollect6"
        Me.chkCollect6.Size = New System.Drawing.Size(184, 24)
        Me.chkCollect6.TabIndex = 10
        Me.chkCollect6.Text = "광고 전화(&6)"
        '
        'chkCollect5
        '
        Me.chkCollect5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCollect5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCollect5.Location = New System.Drawing.Point(128, 232)
        Me.chkCollect5.Name = "chkCollect5"
        Me.chkCollect5.Size = New System.Drawing.Size(184, 24)
        Me.chkCollect5.TabIndex = 9
        Me.chkCollect5.Text = "전화 요망(&5)"
        '
        'chkCollect3
        '
        Me.chkCollect3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCollect3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCollect3.Location = New System.Drawing.Point(128, 208)
        Me.chkCollect3.Name = "chkCollect3"
        Me.chkCollect3.Size = New System.Drawing.Size(184, 24)
        Me.chkCollect3.TabIndex = 7
        Me.chkCollect3.Text = "학생 전화(&3)"
        '
        'chkCollect1
        '
        Me.chkCollect1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCollect1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCollect1.Location = New System.Drawing.Point(128, 184)
        Me.chkCollect1.Name = "chkCollect1"
        Me.chkCollect1.Size = New System.Drawing.Size(184, 24)
        Me.chkCollect1.TabIndex = 5
        Me.chkCollect1.Text = "수강과목 문의 전화(&1)"
        '
        'lblCollect
        '
        Me.lblCollect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCollect.Location = New System.Drawing.Point(16, 184)
        Me.lblCollect.Name = "lblCollect"
        Me.lblCollect.TabIndex = 2
        Me.lblCollect.Text = "통화 내용:"
        Me.lblCollect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReceiver
        '
        Me.txtReceiver.Location = New System.Drawing.Point(128, 24)
        Me.txtReceiver.Name = "txtReceiver"
        Me.txtReceiver.Size = New System.Drawing.Size(184, 21)
        Me.txtReceiver.TabIndex = 1
        Me.txtReceiver.Text = ""
        '
        'lblReceiver
        '
        Me.lblReceiver.Location = New System.Drawing.Point(16, 24)
        Me.lblReceiver.Name = "lblReceiver"
        Me.lblReceiver.TabIndex = 0
        Me.lblReceiver.Text = "수신자(&R):"
        Me.lblReceiver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpCaller
        '
        Me.grpCaller.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCaller.Controls.Add(Me.txtCalldate)
        Me.grpCaller.Controls.Add(Me.lblCalldate)
        Me.grpCaller.Controls.Add(Me.txtCallTitle)
        Me.grpCaller.Controls.Add(Me.lblCallTitle)
        Me.grpCaller.Controls.Add(Me.txtCallPhone)
        Me.grpCaller.Controls.Add(Me.lblCallPhone)
        Me.grpCaller.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpCaller.Location = New System.Drawing.Point(8, 8)
        Me.grpCaller.Name = "grpCaller"
        Me.grpCaller.Size = New System.Drawing.Size(512, 128)
        Me.grpCaller.TabIndex = 0
        Me.grpCaller.TabStop = False
        Me.grpCaller.Text = "발신 정보"
        '
        'txtCalldate
        '
        Me.txtCalldate.Location = New System.Drawing.Point(128, 88)
        Me.txtCalldate.Name = "txtCalldate"
        Me.txtCalldate.Size = New System.Drawing.Size(360, 23)
        Me.txtCalldate.TabIndex = 0
        Me.txtCalldate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalldate
        '
        Me.lblCalldate.Location = New System.Drawing.Point(16, 88)
        Me.lblCalldate.Name = "lblCalldate"
        Me.lblCalldate.TabIndex = 5
        Me.lblCalldate.Text = "시간:"
        Me.lblCalldate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCallTitle
        '
        Me.txtCallTitle.Location = New System.Drawing.Point(128, 56)
        Me.txtCallTitle.Name = "txtCallTitle"
        Me.txtCallTitle.Size = New System.Drawing.Size(360, 23)
        Me.txtCallTitle.TabIndex = 4
        Me.txtCallTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCallTitle
        '
        Me.lblCallTitle.Location = New System.Drawing.Point(16, 56)
        Me.lblCallTitle.Name = "lblCallTitle"
        Me.lblCallTitle.TabIndex = 3
        Me.lblCallTitle.Text = "발신처:"
        Me.lblCallTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCallPhone
        '
        Me.txtCallPhone.Location = New System.Drawing.Point(128, 24)
        Me.txtCallPhone.Name = "txtCallPhone"
        Me.txtCallPhone.Size = New System.Drawing.Size(360, 23)
        Me.txtCallPhone.TabIndex = 2
        Me.txtCallPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCallPhone
        '
        Me.lblCallPhone.Location = New System.Drawing.Point(16, 24)
        Me.lblCallPhone.Name = "lblCallPhone"
        Me.lblCallPhone.TabIndex = 0
        Me.lblCallPhone.Text = "발신번호:"
        Me.lblCallPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(336, 568)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "저장"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(432, 568)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "창 닫기"
        '
        'btnSearchNumber
        '
        Me.btnSearchNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSearchNumber.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSearchNumber.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSearchNumber.Location = New System.Drawing.Point(8, 568)
        Me.btnSearchNumber.Name = "btnSearchNumber"
        Me.btnSearchNumber.Size = New System.Drawing.Size(88, 24)
        Me.btnSearchNumber.TabIndex = 5
        Me.btnSearchNumber.Text = "발신정보"
        '
        'btnNumberAdd
        '
        Me.btnNumberAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNumberAdd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnNumberAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNumberAdd.Location = New System.Drawing.Point(104, 568)
        Me.btnNumberAdd.Name = "btnNumberAdd"
        Me.btnNumberAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnNumberAdd.TabIndex = 6
        Me.btnNumberAdd.Text = "번호저장"
        '
        'txtRecentMemo
        '
        Me.txtRecentMemo.AcceptsReturn = True
        Me.txtRecentMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRecentMemo.BackColor = System.Drawing.SystemColors.Info
        Me.txtRecentMemo.Location = New System.Drawing.Point(128, 56)
        Me.txtRecentMemo.Multiline = True
        Me.txtRecentMemo.Name = "txtRecentMemo"
        Me.txtRecentMemo.ReadOnly = True
        Me.txtRecentMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRecentMemo.Size = New System.Drawing.Size(368, 64)
        Me.txtRecentMemo.TabIndex = 3
        Me.txtRecentMemo.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "최근 통화 메모:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpRecentInfo
        '
        Me.grpRecentInfo.Controls.Add(Me.txtRecentCalldate)
        Me.grpRecentInfo.Controls.Add(Me.Label2)
        Me.grpRecentInfo.Controls.Add(Me.txtRecentMemo)
        Me.grpRecentInfo.Controls.Add(Me.Label1)
        Me.grpRecentInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpRecentInfo.Location = New System.Drawing.Point(8, 424)
        Me.grpRecentInfo.Name = "grpRecentInfo"
        Me.grpRecentInfo.Size = New System.Drawing.Size(512, 136)
        Me.grpRecentInfo.TabIndex = 2
        Me.grpRecentInfo.TabStop = False
        Me.grpRecentInfo.Text = "최근 통화 기록"
        '
        'txtRecentCalldate
        '
        Me.txtRecentCalldate.Location = New System.Drawing.Point(128, 24)
        Me.txtRecentCalldate.Name = "txtRecentCalldate"
        Me.txtRecentCalldate.Size = New System.Drawing.Size(360, 23)
        Me.txtRecentCalldate.TabIndex = 1
        Me.txtRecentCalldate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "통화 시간:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCallingAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(530, 600)
        Me.Controls.Add(Me.btnNumberAdd)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSearchNumber)
        Me.Controls.Add(Me.grpRecentInfo)
        Me.Controls.Add(Me.grpCaller)
        Me.Controls.Add(Me.grpReceiver)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(538, 634)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(538, 634)
        Me.Name = "frmCallingAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수신정보 저장"
        Me.grpReceiver.ResumeLayout(False)
        Me.grpCaller.ResumeLayout(False)
        Me.grpRecentInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
