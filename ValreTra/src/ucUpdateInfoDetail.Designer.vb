<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucUpdateInfoDetail
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리합니다.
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
    'UserControl 코드 편집기를 사용하여 이 코드를 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtJobContents = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtJobTitle = New System.Windows.Forms.Label
        Me.txtJobDiv = New System.Windows.Forms.Label
        Me.txtFormNameHan = New System.Windows.Forms.Label
        Me.txtProgramNameHan = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.Label
        Me.txtRegDate = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "프로그램:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "창:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "구분:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "제목:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "세부 내용:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJobContents
        '
        Me.txtJobContents.AcceptsTab = True
        Me.txtJobContents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJobContents.BackColor = System.Drawing.Color.White
        Me.txtJobContents.Location = New System.Drawing.Point(120, 136)
        Me.txtJobContents.Multiline = True
        Me.txtJobContents.Name = "txtJobContents"
        Me.txtJobContents.ReadOnly = True
        Me.txtJobContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtJobContents.Size = New System.Drawing.Size(432, 104)
        Me.txtJobContents.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "수정일자:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "담당자:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJobTitle
        '
        Me.txtJobTitle.Location = New System.Drawing.Point(120, 8)
        Me.txtJobTitle.Name = "txtJobTitle"
        Me.txtJobTitle.Size = New System.Drawing.Size(424, 23)
        Me.txtJobTitle.TabIndex = 22
        Me.txtJobTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtJobDiv
        '
        Me.txtJobDiv.Location = New System.Drawing.Point(120, 104)
        Me.txtJobDiv.Name = "txtJobDiv"
        Me.txtJobDiv.Size = New System.Drawing.Size(424, 23)
        Me.txtJobDiv.TabIndex = 21
        Me.txtJobDiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFormNameHan
        '
        Me.txtFormNameHan.Location = New System.Drawing.Point(120, 72)
        Me.txtFormNameHan.Name = "txtFormNameHan"
        Me.txtFormNameHan.Size = New System.Drawing.Size(424, 23)
        Me.txtFormNameHan.TabIndex = 20
        Me.txtFormNameHan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProgramNameHan
        '
        Me.txtProgramNameHan.Location = New System.Drawing.Point(120, 40)
        Me.txtProgramNameHan.Name = "txtProgramNameHan"
        Me.txtProgramNameHan.Size = New System.Drawing.Size(424, 23)
        Me.txtProgramNameHan.TabIndex = 19
        Me.txtProgramNameHan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(120, 280)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(216, 23)
        Me.txtUserName.TabIndex = 24
        Me.txtUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegDate
        '
        Me.txtRegDate.Location = New System.Drawing.Point(120, 248)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(216, 23)
        Me.txtRegDate.TabIndex = 23
        Me.txtRegDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucUpdateInfoDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtRegDate)
        Me.Controls.Add(Me.txtJobTitle)
        Me.Controls.Add(Me.txtJobDiv)
        Me.Controls.Add(Me.txtFormNameHan)
        Me.Controls.Add(Me.txtProgramNameHan)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtJobContents)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ucUpdateInfoDetail"
        Me.Size = New System.Drawing.Size(563, 314)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtJobContents As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtJobTitle As System.Windows.Forms.Label
    Friend WithEvents txtJobDiv As System.Windows.Forms.Label
    Friend WithEvents txtFormNameHan As System.Windows.Forms.Label
    Friend WithEvents txtProgramNameHan As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.Label
    Friend WithEvents txtRegDate As System.Windows.Forms.Label

End Class
