''' <summary>
''' 수납 할인: 할인율(%) 또는 할인 금액, 수강료에만 적용할지, 백원 단위로 올릴지.
''' </summary>
Public Class frmPaymentDiscount
    Public SelectedThousandCut As Boolean = False
    Public SelectedSubjectOnly As Boolean = False
    ''' <summary>
    ''' True means SelectedDiscountRate holds a percentage (rdoRate); False means it holds a
    ''' discount amount.
    ''' </summary>
    Public SelectedRateType As Boolean = True
    Public SelectedDiscountRate As Single = 0

    Private Sub frmPaymentDiscount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoRate.Checked = True
        chkSubjectOnly.Checked = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim v As String = txtDiscount.Text.Replace(",", "").Trim
        ' Commas are stripped before the check, so "1,500" is read as 1500. Zero, negative or
        ' non-numeric input is refused and the dialog stays open.
        If Not IsNumeric(v) OrElse CSng(v) <= 0 Then MsgBox("할인을 입력하세요.", MsgBoxStyle.Exclamation) : txtDiscount.Focus() : Exit Sub
        ' The under-100 limit applies only in rate mode, so an amount of 5000 passes while a rate
        ' of 100 is refused.
        If rdoRate.Checked AndAlso CSng(v) >= 100 Then MsgBox("할인율은 100보다 작아야 합니다.", MsgBoxStyle.Exclamation) : txtDiscount.Focus() : Exit Sub
        ' The Selected* fields are assigned only on this path, so a dialog closed any other way
        ' leaves their defaults.
        SelectedRateType = rdoRate.Checked
        SelectedDiscountRate = CSng(v)
        SelectedSubjectOnly = chkSubjectOnly.Checked
        SelectedThousandCut = chkThousandCut.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
