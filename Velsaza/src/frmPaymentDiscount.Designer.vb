<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentDiscount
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
    Friend WithEvents rdoRate As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMoney As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDiscount As System.Windows.Forms.TextBox
    Friend WithEvents chkSubjectOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkThousandCut As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rdoRate = New System.Windows.Forms.RadioButton
        Me.rdoMoney = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDiscount = New System.Windows.Forms.TextBox
        Me.chkSubjectOnly = New System.Windows.Forms.CheckBox
        Me.chkThousandCut = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'rdoRate
        '
        Me.rdoRate.Location = New System.Drawing.Point(12, 12)
        Me.rdoRate.Name = "rdoRate"
        Me.rdoRate.Size = New System.Drawing.Size(324, 21)
        Me.rdoRate.TabIndex = 0
        Me.rdoRate.Text = "할인율(%)"
        '
        'rdoMoney
        '
        Me.rdoMoney.Location = New System.Drawing.Point(12, 41)
        Me.rdoMoney.Name = "rdoMoney"
        Me.rdoMoney.Size = New System.Drawing.Size(324, 21)
        Me.rdoMoney.TabIndex = 1
        Me.rdoMoney.Text = "할인 금액(원)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "할인"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(112, 70)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(224, 21)
        Me.txtDiscount.TabIndex = 3
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkSubjectOnly
        '
        Me.chkSubjectOnly.Location = New System.Drawing.Point(112, 99)
        Me.chkSubjectOnly.Name = "chkSubjectOnly"
        Me.chkSubjectOnly.Size = New System.Drawing.Size(324, 21)
        Me.chkSubjectOnly.TabIndex = 4
        Me.chkSubjectOnly.Text = "수강료에만 적용"
        '
        'chkThousandCut
        '
        Me.chkThousandCut.Location = New System.Drawing.Point(112, 128)
        Me.chkThousandCut.Name = "chkThousandCut"
        Me.chkThousandCut.Size = New System.Drawing.Size(324, 21)
        Me.chkThousandCut.TabIndex = 5
        Me.chkThousandCut.Text = "백원 단위 올림"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(172, 163)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(256, 163)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "취소"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'frmPaymentDiscount
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(360, 201)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.rdoRate)
        Me.Controls.Add(Me.rdoMoney)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDiscount)
        Me.Controls.Add(Me.chkSubjectOnly)
        Me.Controls.Add(Me.chkThousandCut)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPaymentDiscount"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "할인"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
