Imports Velsaza

' Accounting > CMS 자동이체 관리 / CMS 출금 현황: a student's registered account gets a debit request, listed
' under its debit date and owed until the bank answers.
Public Class MenuCms
    Implements IDisposable

    Public Sub New()
        ' Login, then tagged leftovers are cleared and the test student is added fresh.
        Login() : CleanUp() : AddStudent()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub RegisteredAccountGetsADebitRequest()
        Dim frm As New frmCmsManager
        frm.Show()
        ' The test student's row is found by its code in column 0.
        Dim item As ListViewItem = Assert.Single(ItemsWith(Ctl(Of ListView)(frm, "lvList").Items, 0, CStr(Code)))
        item.Selected = True
        ' Setting Selected does not raise the event here, so the handler is run by hand to load
        ' the student into the edit boxes.
        Run(frm, "lvList_SelectedIndexChanged")
        Ctl(Of ComboBox)(frm, "cboBank").SelectedIndex = 1
        Ctl(Of TextBox)(frm, "txtAccount").Text = "123-456-7890"
        Ctl(Of TextBox)(frm, "txtOwner").Text = Tag
        Run(frm, "btnSave_Click")
        item = Assert.Single(ItemsWith(Ctl(Of ListView)(frm, "lvList").Items, 0, CStr(Code)))
        ' After the save, column 5 must show '정상'.
        Assert.Equal("정상", item.SubItems(5).Text)
        item.Checked = True
        ' The amount is typed with a comma; 50000 must be stored as owed.
        Ctl(Of TextBox)(frm, "txtPrice").Text = "50,000"
        Run(frm, "btnRequest_Click")
        Assert.Equal(50000, CInt(Sql("SELECT CmsUncollect FROM Member_CMS_Info WHERE Code='" & Code & "'")))

        Dim list As New frmCmsRequestList
        Run(list, "frmCmsRequestList_Load")
        ' The search range ends a week after today.
        Ctl(Of DateTimePicker)(list, "dtpEnd").Value = Today.AddDays(7)
        Run(list, "btnSearch_Click")
        Dim req As ListViewItem = Assert.Single(ItemsWith(Ctl(Of ListView)(list, "lvList").Items, 1, CStr(Code)))
        Assert.Equal("50,000", req.SubItems(3).Text)
        ' Column 3 shows the amount with commas, and column 5 '신청중' until the bank answers.
        Assert.Equal("신청중", req.SubItems(5).Text)
        frm.Close()
    End Sub
End Class
