<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookLend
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
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboBook As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboLendDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBookPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboPayStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboPayDiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtpPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboBook = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboLendDiv = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBookPrice = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboPayStatus = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboPayDiv = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.dtpPayDate = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "학생번호"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(112, 12)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(284, 21)
        Me.txtCode.TabIndex = 1
        Me.txtCode.ReadOnly = True
        Me.txtCode.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "학생명"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(112, 41)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(284, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.ReadOnly = True
        Me.txtName.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "교재명"
        '
        'cboBook
        '
        Me.cboBook.Location = New System.Drawing.Point(112, 70)
        Me.cboBook.Name = "cboBook"
        Me.cboBook.Size = New System.Drawing.Size(284, 21)
        Me.cboBook.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "구분"
        '
        'cboLendDiv
        '
        Me.cboLendDiv.Location = New System.Drawing.Point(112, 99)
        Me.cboLendDiv.Name = "cboLendDiv"
        Me.cboLendDiv.Size = New System.Drawing.Size(284, 21)
        Me.cboLendDiv.TabIndex = 7
        Me.cboLendDiv.Items.AddRange(New Object() {"판매", "대여"})
        Me.cboLendDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.Text = "교재비"
        '
        'txtBookPrice
        '
        Me.txtBookPrice.Location = New System.Drawing.Point(112, 128)
        Me.txtBookPrice.Name = "txtBookPrice"
        Me.txtBookPrice.Size = New System.Drawing.Size(284, 21)
        Me.txtBookPrice.TabIndex = 9
        Me.txtBookPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.Text = "납부상태"
        '
        'cboPayStatus
        '
        Me.cboPayStatus.Location = New System.Drawing.Point(112, 157)
        Me.cboPayStatus.Name = "cboPayStatus"
        Me.cboPayStatus.Size = New System.Drawing.Size(284, 21)
        Me.cboPayStatus.TabIndex = 11
        Me.cboPayStatus.Items.AddRange(New Object() {"완납", "미납"})
        Me.cboPayStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.Text = "납부방법"
        '
        'cboPayDiv
        '
        Me.cboPayDiv.Location = New System.Drawing.Point(112, 186)
        Me.cboPayDiv.Name = "cboPayDiv"
        Me.cboPayDiv.Size = New System.Drawing.Size(284, 21)
        Me.cboPayDiv.TabIndex = 13
        Me.cboPayDiv.Items.AddRange(New Object() {"현금 결제", "카드 결제", "계좌 이체", "CMS 입금"})
        Me.cboPayDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.Text = "대여판매일자"
        '
        'dtpRegDate
        '
        Me.dtpRegDate.Location = New System.Drawing.Point(112, 215)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(284, 21)
        Me.dtpRegDate.TabIndex = 15
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.Text = "납부일자"
        '
        'dtpPayDate
        '
        Me.dtpPayDate.Location = New System.Drawing.Point(112, 244)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Size = New System.Drawing.Size(284, 21)
        Me.dtpPayDate.TabIndex = 17
        Me.dtpPayDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 276)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.Text = "메모"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(112, 273)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(284, 21)
        Me.txtMemo.TabIndex = 19
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(232, 308)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(316, 308)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmBookLend
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(420, 346)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboBook)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboLendDiv)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBookPrice)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboPayStatus)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboPayDiv)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtpRegDate)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dtpPayDate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBookLend"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "교재 판매/대여"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
