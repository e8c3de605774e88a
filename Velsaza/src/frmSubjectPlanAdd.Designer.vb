<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubjectPlanAdd
    Inherits System.Windows.Forms.Form

#Region "Windows Form 디자이너에 필요합니다."
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtSubject As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtHomework As System.Windows.Forms.TextBox
    Friend WithEvents lblHomework As System.Windows.Forms.Label
    Friend WithEvents txtBookPage As System.Windows.Forms.TextBox
    Friend WithEvents lblBookPage As System.Windows.Forms.Label
    Friend WithEvents cboBook As System.Windows.Forms.ComboBox
    Friend WithEvents lblBook As System.Windows.Forms.Label
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cboTermDiv As System.Windows.Forms.ComboBox
    Friend WithEvents txtTerm As System.Windows.Forms.TextBox
    Friend WithEvents lblTerm As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSubjectPlanAdd))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSubject = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.txtHomework = New System.Windows.Forms.TextBox
        Me.lblHomework = New System.Windows.Forms.Label
        Me.txtBookPage = New System.Windows.Forms.TextBox
        Me.lblBookPage = New System.Windows.Forms.Label
        Me.cboBook = New System.Windows.Forms.ComboBox
        Me.lblBook = New System.Windows.Forms.Label
        Me.txtDetail = New System.Windows.Forms.TextBox
        Me.lblDetail = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.cboTermDiv = New System.Windows.Forms.ComboBox
        Me.txtTerm = New System.Windows.Forms.TextBox
        Me.lblTerm = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSubject)
        Me.GroupBox1.Controls.Add(Me.lblSubject)
        Me.GroupBox1.Controls.Add(Me.txtHomework)
        Me.GroupBox1.Controls.Add(Me.lblHomework)
        Me.GroupBox1.Controls.Add(Me.txtBookPage)
        Me.GroupBox1.Controls.Add(Me.lblBookPage)
        Me.GroupBox1.Controls.Add(Me.cboBook)
        Me.GroupBox1.Controls.Add(Me.lblBook)
        Me.GroupBox1.Controls.Add(Me.txtDetail)
        Me.GroupBox1.Controls.Add(Me.lblDetail)
        Me.GroupBox1.Controls.Add(Me.txtTitle)
        Me.GroupBox1.Controls.Add(Me.lblTitle)
        Me.GroupBox1.Controls.Add(Me.cboTermDiv)
        Me.GroupBox1.Controls.Add(Me.txtTerm)
        Me.GroupBox1.Controls.Add(Me.lblTerm)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "강의계획 설정"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(128, 24)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(296, 23)
        Me.txtSubject.TabIndex = 1
        Me.txtSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(16, 24)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.TabIndex = 0
        Me.lblSubject.Text = "수업:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHomework
        '
        Me.txtHomework.Location = New System.Drawing.Point(128, 217)
        Me.txtHomework.MaxLength = 20
        Me.txtHomework.Name = "txtHomework"
        Me.txtHomework.Size = New System.Drawing.Size(288, 21)
        Me.txtHomework.TabIndex = 14
        Me.txtHomework.Text = ""
        '
        'lblHomework
        '
        Me.lblHomework.Location = New System.Drawing.Point(16, 216)
        Me.lblHomework.Name = "lblHomework"
        Me.lblHomework.TabIndex = 13
        Me.lblHomework.Text = "과제:"
        Me.lblHomework.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBookPage
        '
        Me.txtBookPage.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBookPage.Location = New System.Drawing.Point(128, 185)
        Me.txtBookPage.MaxLength = 5
        Me.txtBookPage.Name = "txtBookPage"
        Me.txtBookPage.TabIndex = 12
        Me.txtBookPage.Text = ""
        '
        'lblBookPage
        '
        Me.lblBookPage.Location = New System.Drawing.Point(16, 184)
        Me.lblBookPage.Name = "lblBookPage"
        Me.lblBookPage.TabIndex = 11
        Me.lblBookPage.Text = "페이지:"
        Me.lblBookPage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBook
        '
        Me.cboBook.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBook.Items.AddRange(New Object() {"관련 교재 없음"})
        Me.cboBook.Location = New System.Drawing.Point(128, 153)
        Me.cboBook.Name = "cboBook"
        Me.cboBook.Size = New System.Drawing.Size(208, 20)
        Me.cboBook.TabIndex = 10
        '
        'lblBook
        '
        Me.lblBook.Location = New System.Drawing.Point(16, 152)
        Me.lblBook.Name = "lblBook"
        Me.lblBook.TabIndex = 9
        Me.lblBook.Text = "교재:"
        Me.lblBook.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDetail
        '
        Me.txtDetail.Location = New System.Drawing.Point(128, 121)
        Me.txtDetail.MaxLength = 30
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.Size = New System.Drawing.Size(288, 21)
        Me.txtDetail.TabIndex = 8
        Me.txtDetail.Text = ""
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(16, 120)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.TabIndex = 7
        Me.lblDetail.Text = "세단원:"
        Me.lblDetail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(128, 89)
        Me.txtTitle.MaxLength = 30
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(288, 21)
        Me.txtTitle.TabIndex = 6
        Me.txtTitle.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(16, 88)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 5
        Me.lblTitle.Text = "단원:"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTermDiv
        '
        Me.cboTermDiv.Items.AddRange(New Object() {"일", "주", "월", "회", "기", "단계", "차시"})
        Me.cboTermDiv.Location = New System.Drawing.Point(240, 57)
        Me.cboTermDiv.Name = "cboTermDiv"
        Me.cboTermDiv.Size = New System.Drawing.Size(96, 20)
        Me.cboTermDiv.TabIndex = 4
        '
        'txtTerm
        '
        Me.txtTerm.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTerm.Location = New System.Drawing.Point(128, 57)
        Me.txtTerm.MaxLength = 5
        Me.txtTerm.Name = "txtTerm"
        Me.txtTerm.TabIndex = 3
        Me.txtTerm.Text = ""
        '
        'lblTerm
        '
        Me.lblTerm.Location = New System.Drawing.Point(16, 56)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.TabIndex = 2
        Me.lblTerm.Text = "기간:"
        Me.lblTerm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(256, 272)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인(&O)"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(352, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소(&C)"
        '
        'frmSubjectPlanAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(448, 304)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubjectPlanAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "강의계획 입력 및 수정"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
