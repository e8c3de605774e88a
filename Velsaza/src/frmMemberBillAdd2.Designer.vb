<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberBillAdd2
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
    Friend WithEvents dtpBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvBillDetail As System.Windows.Forms.ListView
    Friend WithEvents lvBillDetail_ch0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBillDetail_ch1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBillDetail_ch2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBillDetail_ch3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBillDetail_ch4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBillDetail_ch5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBillDetail_ch6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents chkIsPrintBill As System.Windows.Forms.CheckBox
    Friend WithEvents btnDetailAdd As System.Windows.Forms.Button
    Friend WithEvents btnDetailRemove As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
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
        Me.dtpBillDate = New System.Windows.Forms.DateTimePicker
        Me.lvBillDetail = New System.Windows.Forms.ListView
        Me.lvBillDetail_ch0 = New System.Windows.Forms.ColumnHeader
        Me.lvBillDetail_ch1 = New System.Windows.Forms.ColumnHeader
        Me.lvBillDetail_ch2 = New System.Windows.Forms.ColumnHeader
        Me.lvBillDetail_ch3 = New System.Windows.Forms.ColumnHeader
        Me.lvBillDetail_ch4 = New System.Windows.Forms.ColumnHeader
        Me.lvBillDetail_ch5 = New System.Windows.Forms.ColumnHeader
        Me.lvBillDetail_ch6 = New System.Windows.Forms.ColumnHeader
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.chkIsPrintBill = New System.Windows.Forms.CheckBox
        Me.btnDetailAdd = New System.Windows.Forms.Button
        Me.btnDetailRemove = New System.Windows.Forms.Button
        Me.btnYes = New System.Windows.Forms.Button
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
        Me.txtCode.Size = New System.Drawing.Size(424, 21)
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
        Me.txtName.Size = New System.Drawing.Size(424, 21)
        Me.txtName.TabIndex = 3
        Me.txtName.ReadOnly = True
        Me.txtName.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "청구일자"
        '
        'dtpBillDate
        '
        Me.dtpBillDate.Location = New System.Drawing.Point(112, 70)
        Me.dtpBillDate.Name = "dtpBillDate"
        Me.dtpBillDate.Size = New System.Drawing.Size(424, 21)
        Me.dtpBillDate.TabIndex = 5
        Me.dtpBillDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'lvBillDetail
        '
        Me.lvBillDetail.Location = New System.Drawing.Point(12, 99)
        Me.lvBillDetail.Name = "lvBillDetail"
        Me.lvBillDetail.Size = New System.Drawing.Size(524, 160)
        Me.lvBillDetail.TabIndex = 6
        Me.lvBillDetail.FullRowSelect = True
        Me.lvBillDetail.GridLines = True
        Me.lvBillDetail.HideSelection = False
        Me.lvBillDetail.View = System.Windows.Forms.View.Details
        Me.lvBillDetail.UseCompatibleStateImageBehavior = False
        Me.lvBillDetail.MultiSelect = False
        Me.lvBillDetail.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvBillDetail_ch0, Me.lvBillDetail_ch1, Me.lvBillDetail_ch2, Me.lvBillDetail_ch3, Me.lvBillDetail_ch4, Me.lvBillDetail_ch5, Me.lvBillDetail_ch6})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "합계"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(112, 269)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(424, 21)
        Me.txtTotal.TabIndex = 8
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.TabStop = False
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkIsPrintBill
        '
        Me.chkIsPrintBill.Location = New System.Drawing.Point(112, 298)
        Me.chkIsPrintBill.Name = "chkIsPrintBill"
        Me.chkIsPrintBill.Size = New System.Drawing.Size(524, 21)
        Me.chkIsPrintBill.TabIndex = 9
        Me.chkIsPrintBill.Text = "청구서 출력"
        '
        'btnDetailAdd
        '
        Me.btnDetailAdd.Location = New System.Drawing.Point(120, 333)
        Me.btnDetailAdd.Name = "btnDetailAdd"
        Me.btnDetailAdd.Size = New System.Drawing.Size(80, 26)
        Me.btnDetailAdd.TabIndex = 10
        Me.btnDetailAdd.Text = "항목 추가"
        '
        'btnDetailRemove
        '
        Me.btnDetailRemove.Location = New System.Drawing.Point(204, 333)
        Me.btnDetailRemove.Name = "btnDetailRemove"
        Me.btnDetailRemove.Size = New System.Drawing.Size(80, 26)
        Me.btnDetailRemove.TabIndex = 11
        Me.btnDetailRemove.Text = "항목 삭제"
        '
        'btnYes
        '
        Me.btnYes.Location = New System.Drawing.Point(288, 333)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(80, 26)
        Me.btnYes.TabIndex = 12
        Me.btnYes.Text = "모두 적용"
        Me.btnYes.DialogResult = System.Windows.Forms.DialogResult.Yes
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(372, 333)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(456, 333)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'lvBillDetail_ch0
        '
        Me.lvBillDetail_ch0.Text = "구분"
        Me.lvBillDetail_ch0.Width = 70
        '
        'lvBillDetail_ch1
        '
        Me.lvBillDetail_ch1.Text = "항목명"
        Me.lvBillDetail_ch1.Width = 130
        '
        'lvBillDetail_ch2
        '
        Me.lvBillDetail_ch2.Text = "청구금액"
        Me.lvBillDetail_ch2.Width = 80
        '
        'lvBillDetail_ch3
        '
        Me.lvBillDetail_ch3.Text = "년"
        Me.lvBillDetail_ch3.Width = 50
        '
        'lvBillDetail_ch4
        '
        Me.lvBillDetail_ch4.Text = "월"
        Me.lvBillDetail_ch4.Width = 40
        '
        'lvBillDetail_ch5
        '
        Me.lvBillDetail_ch5.Text = "시작"
        Me.lvBillDetail_ch5.Width = 80
        '
        'lvBillDetail_ch6
        '
        Me.lvBillDetail_ch6.Text = "종료"
        Me.lvBillDetail_ch6.Width = 80
        '
        'frmMemberBillAdd2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(560, 371)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpBillDate)
        Me.Controls.Add(Me.lvBillDetail)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.chkIsPrintBill)
        Me.Controls.Add(Me.btnDetailAdd)
        Me.Controls.Add(Me.btnDetailRemove)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberBillAdd2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "청구서"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
