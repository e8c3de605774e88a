Imports Velsaza

' Accounting > 일일 마감: an income entered through the close-out shows in its list and totals.
Public Class MenuTodayTotal
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub EnteredIncomeShowsInTheCloseOut()
        ' IsIncome is set before frmIncomeAdd_Load, so the load runs with it already true.
        Dim add As New frmIncomeAdd
        add.IsIncome = True
        Run(add, "frmIncomeAdd_Load")
        Ctl(Of ComboBox)(add, "cboTitle").Text = "교재비"
        ' The price is typed with a thousands comma. The close-out shows it back as 12,000 in the
        ' list, and the book total contains the same text.
        Ctl(Of TextBox)(add, "txtPrice").Text = "12,000"
        Ctl(Of TextBox)(add, "txtMemo").Text = Tag
        Run(add, "btnOK_Click")
        ' DialogResult OK shows that btnOK_Click accepted the entry rather than stopping on a
        ' check.
        Assert.Equal(DialogResult.OK, add.DialogResult)

        Dim frm As New frmTodayTotal
        Run(frm, "frmTodayTotal_Load")
        ' Column 3 of lvIncome holds the memo, so Tag picks this entry out of the day's others.
        Dim row As ListViewItem = Assert.Single(ItemsWith(Ctl(Of ListView)(frm, "lvIncome").Items, 3, Tag))
        Assert.Equal("교재비", row.SubItems(2).Text)
        Assert.Equal("12,000", row.SubItems(4).Text)
        Assert.Contains("12,000", Ctl(Of TextBox)(frm, "txtPayBook").Text)
    End Sub
End Class
