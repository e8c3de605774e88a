<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBizLogDetail
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDiv As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblRecogn As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtContents As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPlan As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFeedBack As System.Windows.Forms.TextBox
    Friend WithEvents btnAgree As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDiv = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblRecogn = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtContents = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPlan = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtFeedBack = New System.Windows.Forms.TextBox
        Me.btnAgree = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "일자"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(90, 15)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(120, 20)
        Me.lblDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(220, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "구분"
        '
        'lblDiv
        '
        Me.lblDiv.Location = New System.Drawing.Point(270, 15)
        Me.lblDiv.Name = "lblDiv"
        Me.lblDiv.Size = New System.Drawing.Size(150, 20)
        Me.lblDiv.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "작성자"
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(90, 40)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(120, 20)
        Me.lblID.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(220, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "확인"
        '
        'lblRecogn
        '
        Me.lblRecogn.Location = New System.Drawing.Point(270, 40)
        Me.lblRecogn.Name = "lblRecogn"
        Me.lblRecogn.Size = New System.Drawing.Size(150, 20)
        Me.lblRecogn.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "실시사항"
        '
        'txtContents
        '
        Me.txtContents.Location = New System.Drawing.Point(90, 63)
        Me.txtContents.Name = "txtContents"
        Me.txtContents.Size = New System.Drawing.Size(338, 110)
        Me.txtContents.TabIndex = 9
        Me.txtContents.Multiline = True
        Me.txtContents.ReadOnly = True
        Me.txtContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "계획"
        '
        'txtPlan
        '
        Me.txtPlan.Location = New System.Drawing.Point(90, 179)
        Me.txtPlan.Name = "txtPlan"
        Me.txtPlan.Size = New System.Drawing.Size(338, 80)
        Me.txtPlan.TabIndex = 11
        Me.txtPlan.Multiline = True
        Me.txtPlan.ReadOnly = True
        Me.txtPlan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 268)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "의견"
        '
        'txtFeedBack
        '
        Me.txtFeedBack.Location = New System.Drawing.Point(90, 265)
        Me.txtFeedBack.Name = "txtFeedBack"
        Me.txtFeedBack.Size = New System.Drawing.Size(338, 70)
        Me.txtFeedBack.TabIndex = 13
        Me.txtFeedBack.Multiline = True
        Me.txtFeedBack.ReadOnly = True
        Me.txtFeedBack.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'btnAgree
        '
        Me.btnAgree.Location = New System.Drawing.Point(272, 346)
        Me.btnAgree.Name = "btnAgree"
        Me.btnAgree.Size = New System.Drawing.Size(75, 25)
        Me.btnAgree.TabIndex = 14
        Me.btnAgree.Text = "확인 처리"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(353, 346)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "닫기"
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmBizLogDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(440, 380)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnAgree)
        Me.Controls.Add(Me.txtFeedBack)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtPlan)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtContents)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblRecogn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblDiv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmBizLogDetail"
        Me.Text = "업무일지 보기"
        Me.CancelButton = Me.btnClose
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
