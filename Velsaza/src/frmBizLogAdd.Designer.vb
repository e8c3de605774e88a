<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBizLogAdd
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
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpRegdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtBizID As System.Windows.Forms.Label
    Friend WithEvents txtBizContents As System.Windows.Forms.TextBox
    Friend WithEvents txtBizPlan As System.Windows.Forms.TextBox
    Friend WithEvents cboBizDiv As System.Windows.Forms.ComboBox
    Friend WithEvents btnUsers As System.Windows.Forms.Button
    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정하십시오. 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBizLogAdd))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnUsers = New System.Windows.Forms.Button
        Me.cboBizDiv = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBizPlan = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBizContents = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtBizID = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpRegdate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnUsers)
        Me.GroupBox1.Controls.Add(Me.cboBizDiv)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtBizPlan)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtBizContents)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtBizID)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpRegdate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 448)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "업무일지"
        '
        'btnUsers
        '
        Me.btnUsers.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUsers.Location = New System.Drawing.Point(296, 55)
        Me.btnUsers.Name = "btnUsers"
        Me.btnUsers.Size = New System.Drawing.Size(88, 24)
        Me.btnUsers.TabIndex = 12
        Me.btnUsers.Text = "사용자 선택"
        '
        'cboBizDiv
        '
        Me.cboBizDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBizDiv.Items.AddRange(New Object() {"업무 기록", "업무 전달", "회의 기록", "보고서"})
        Me.cboBizDiv.Location = New System.Drawing.Point(128, 57)
        Me.cboBizDiv.Name = "cboBizDiv"
        Me.cboBizDiv.Size = New System.Drawing.Size(160, 20)
        Me.cboBizDiv.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "문서구분:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBizPlan
        '
        Me.txtBizPlan.AcceptsReturn = True
        Me.txtBizPlan.Location = New System.Drawing.Point(16, 328)
        Me.txtBizPlan.MaxLength = 2000
        Me.txtBizPlan.Multiline = True
        Me.txtBizPlan.Name = "txtBizPlan"
        Me.txtBizPlan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBizPlan.Size = New System.Drawing.Size(584, 104)
        Me.txtBizPlan.TabIndex = 10
        Me.txtBizPlan.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 304)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "예정사항:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBizContents
        '
        Me.txtBizContents.AcceptsReturn = True
        Me.txtBizContents.Location = New System.Drawing.Point(16, 144)
        Me.txtBizContents.MaxLength = 2000
        Me.txtBizContents.Multiline = True
        Me.txtBizContents.Name = "txtBizContents"
        Me.txtBizContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBizContents.Size = New System.Drawing.Size(584, 152)
        Me.txtBizContents.TabIndex = 8
        Me.txtBizContents.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "실시사항:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBizID
        '
        Me.txtBizID.Location = New System.Drawing.Point(128, 88)
        Me.txtBizID.Name = "txtBizID"
        Me.txtBizID.Size = New System.Drawing.Size(160, 23)
        Me.txtBizID.TabIndex = 6
        Me.txtBizID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "작성자:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpRegdate
        '
        Me.dtpRegdate.Location = New System.Drawing.Point(128, 25)
        Me.dtpRegdate.Name = "dtpRegdate"
        Me.dtpRegdate.Size = New System.Drawing.Size(160, 21)
        Me.dtpRegdate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "일자:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(440, 464)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(536, 464)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "창 닫기"
        '
        'frmBizLogAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(634, 496)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBizLogAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "업무일지 작성"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
